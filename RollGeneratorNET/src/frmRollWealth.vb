' Simulates a character's wealth over several levels on a Windows form. Starting wealth plus the
' occupation bonus seeds a running score. Each level gained can add a profession rank, makes a
' generator roll with ranks plus the wisdom modifier, and raises wealth when that roll meets the
' current score. Each level is logged as a tab-separated row, and a bad entry shows an error
' message instead.
Imports TalriRex
Public Class frmRollWealth
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A single generator instance serves both the starting-wealth button and the per-level rolls.
    ''' </summary>
    Dim oRG As New TalriRex.RollGenerator()

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub frmRollWealth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnRollStartingWealth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRollStartingWealth.Click
        txtStartingWealth.Text = CStr(oRG.FormulaParser("2d4"))
    End Sub

    Private Sub btnCalculateWealth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculateWealth.Click
        Dim wealth, profRanks, iLevel, iRoll, iStartingWealth, iWisdomBonus As Integer

        'sample output   Level	wealth	  prof	    roll         new wealth
        '                1           0       1         18             4
        Try
            lstWealthRoll.Items.Add("Level" + vbTab + "Wealth" + vbTab + "Prof" + vbTab + "Roll" + vbTab + "New Wealth")
            ' wealth holds the target each roll must meet, while iStartingWealth collects the
            ' gains and is copied back into wealth at the end of each loop pass.
            wealth = CInt(txtStartingWealth.Text) + CInt(txtWealthBonusForOccupation.Text)
            iStartingWealth = CInt(txtStartingWealth.Text) + CInt(txtWealthBonusForOccupation.Text)
            profRanks = CInt(txtStartingRanksInProfession.Text)
            iRoll = 0
            ' The ability modifier is rounded down, so wisdom 13 gives 1, 15 gives 2, 9 gives -1.
            iWisdomBonus = CInt(Math.Floor((CInt(txtWisdomScore.Text) - 10) / 2.0))

            iLevel = CInt(txtStartingCharacterLevel.Text)
            lstWealthRoll.Items.Add(iLevel.ToString() + vbTab + wealth.ToString + vbTab + profRanks.ToString + vbTab + iRoll.ToString + vbTab + CStr(iStartingWealth))

            ' If the target level is not above the starting level, the loop never runs and the
            ' result equals the seed.
            For level As Integer = iLevel + 1 To CInt(txtProgressToCharacterLevel.Text) Step 1
                If (cbBoxProgressProfession.Checked) Then
                    profRanks += 1
                End If

                iRoll = oRG.DiceFormula(1, 20, profRanks + iWisdomBonus, ModifierType.AdditionModifier)

                If iRoll >= wealth Then
                    iStartingWealth += 1
                    If (profRanks > 0) Then
                        ' With wealth 4, roll 18 and 1 rank, the gain is 1 + 1 + (14 \ 5 = 2) = 4,
                        ' giving 8. With no ranks, the gain is only 1.
                        iStartingWealth += 1 + ((iRoll - wealth) \ 5)
                    End If
                End If

                lstWealthRoll.Items.Add(level.ToString + vbTab + wealth.ToString + vbTab + profRanks.ToString + vbTab + iRoll.ToString + vbTab + CStr(iStartingWealth))
                wealth = iStartingWealth
            Next
            txtWealth.Text = CStr(iStartingWealth)
        Catch ex As Exception
            ' Rows already added to the list stay when a later entry fails to convert.
            txtWealth.Text = "Error in an entry."
        End Try
    End Sub
End Class
