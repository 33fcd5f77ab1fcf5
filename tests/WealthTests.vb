Imports RollGenerator.NET

' The wealth dialog.
Public Class WealthTests
    ''' <summary>
    ''' The dialog is shown modelessly here, unlike the main window's button, which uses ShowDialog.
    ''' </summary>
    Private Shared Function Shown() As frmRollWealth
        Dim frm As New frmRollWealth
        frm.Show()
        Return frm
    End Function

    ' Fills the dialog and clicks Calculate Wealth; returns the table's level rows, split in columns.
    Private Shared Function Calculate(ByVal frm As frmRollWealth, ByVal sWisdom As String, ByVal sWealth As String, ByVal sToLevel As String, ByVal bProgress As Boolean) As String()()
        ' Ranks, starting level and occupation bonus are fixed at 0, 1 and 0, so only wisdom,
        ' starting wealth, target level and progress vary between tests.
        frm.txtWisdomScore.Text = sWisdom
        frm.txtStartingRanksInProfession.Text = "0"
        frm.txtStartingCharacterLevel.Text = "1"
        frm.txtWealthBonusForOccupation.Text = "0"
        frm.txtStartingWealth.Text = sWealth
        frm.txtProgressToCharacterLevel.Text = sToLevel
        frm.cbBoxProgressProfession.Checked = bProgress
        frm.btnCalculateWealth.PerformClick()
        ' The first two list entries are not level rows and are skipped; each remaining row is
        ' split on tabs into its columns.
        Return frm.lstWealthRoll.Items.Cast(Of String)().Skip(2).Select(Function(s) s.Split(CChar(vbTab))).ToArray()
    End Function

    <Fact>
    Public Sub WealthButtonOpensADialog()
        Dim bModal As Boolean
        ' PerformClick blocks in ShowDialog, so the dialog is read and closed from Idle;
        ' FirstOrDefault allows for Idle firing before the dialog exists.
        Dim onIdle As EventHandler = Sub(sender, e)
                                         Dim dlg = Application.OpenForms.OfType(Of frmRollWealth)().FirstOrDefault()
                                         If dlg IsNot Nothing Then
                                             bModal = dlg.Modal
                                             dlg.btnClose.PerformClick()
                                         End If
                                     End Sub
        Using frm As New frmRollGenerator
            frm.Show()
            frm.tabRollType.SelectedTab = frm.tabAdvanced
            AddHandler Application.Idle, onIdle
            Try
                frm.btnWealth.PerformClick()
            Finally
                RemoveHandler Application.Idle, onIdle
            End Try
        End Using
        ' Modal is true only for a form opened with ShowDialog.
        Assert.True(bModal)
    End Sub

    <Fact>
    Public Sub RollGivesStartingWealthOf2d4()
        Using frm = Shown()
            ' 2d4 sums two dice of 1 to 4, so 2 to 8.
            frm.btnRollStartingWealth.PerformClick()
            Assert.InRange(CInt(frm.txtStartingWealth.Text), 2, 8)
        End Using
    End Sub

    ' Level 2 with ranks progressing from 0: the check d20 + 1 always meets wealth 0, so it adds
    ' 1, 1 for the ranks, and a fifth of the margin.
    <Fact>
    Public Sub CalculateWealthListsACheckPerLevel()
        Using frm = Shown()
            Dim rows = Calculate(frm, "10", "0", "2", True)
            ' Column 3 holds the check, d20 + 1, so 2 to 21.
            Dim iRoll As Integer = CInt(rows(0)(3))
            Assert.Equal(1, rows.Length)
            Assert.Equal({"2", "0", "1"}, rows(0).Take(3))
            Assert.InRange(iRoll, 2, 21)
            ' Example: a check of 13 gives 2 + 13\5 = 4.
            Assert.Equal(CStr(2 + iRoll \ 5), rows(0)(4))
            ' With a single level row, the wealth box shows that row's result.
            Assert.Equal(rows(0)(4), frm.txtWealth.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalculateWealthReportsANonNumericEntry()
        Using frm = Shown()
            ' Wisdom "x" is not a number.
            Calculate(frm, "x", "0", "2", False)
            Assert.Equal("Error in an entry.", frm.txtWealth.Text)
        End Using
    End Sub

    ' Wisdom 9 gives -1, so over many levels every check lies from 0 to 19.
    <Fact>
    Public Sub WisdomBonusRoundsDown()
        Using frm = Shown()
            ' Three hundred levels from wealth 1000 give many checks, so a check outside 0 to 19
            ' is likely to show.
            Dim rows = Calculate(frm, "9", "1000", "300", False)
            Assert.All(rows, Sub(r) Assert.InRange(CInt(r(3)), 0, 19))
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheDialog()
        Dim frm = Shown()
        frm.btnClose.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub
End Class
