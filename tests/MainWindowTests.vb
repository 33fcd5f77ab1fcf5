Imports System.IO
Imports System.Reflection
Imports RollGenerator.NET

' The main window, driven as a user drives it.
Public Class MainWindowTests
    ''' <summary>
    ''' The form is shown so that its Load handler has filled the About labels and added the link
    ''' before a test reads them; callers dispose it through Using.
    ''' </summary>
    Private Shared Function Shown() As frmRollGenerator
        Dim frm As New frmRollGenerator
        frm.Show()
        Return frm
    End Function

    ' Picks the tab, asks for a series and clicks Roll; returns the rolls shown in the Result box.
    Private Shared Function Roll(ByVal frm As frmRollGenerator, ByVal tab As TabPage, Optional ByVal iRolls As Integer = 20) As Integer()
        ' Selecting the tab matters because RollSeries picks the roll by the selected tab's
        ' caption.
        frm.tabRollType.SelectedTab = tab
        frm.txtNumberOfRolls.Text = CStr(iRolls)
        frm.btnRoll.PerformClick()
        ' Splitting on commas assumes the delimiter box holds a comma, since these tests leave it
        ' as the form opens.
        Return frm.txtResult.Text.Split(","c).Select(Function(s) CInt(s)).ToArray()
    End Function

    ''' <summary>
    ''' Assert.All checks every roll and reports each one outside the range, not only the first.
    ''' </summary>
    Private Shared Sub AllInRange(ByVal rolls As Integer(), ByVal low As Integer, ByVal high As Integer)
        Assert.All(rolls, Sub(r) Assert.InRange(r, low, high))
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindow()
        Dim sTitle As String = Nothing, sTab As String = Nothing, hasIcon As Boolean
        Dim items As ListViewItem() = Nothing, iImages As Integer
        ' The checks run from the Idle handler because Main blocks in Application.Run until the
        ' form closes; closing the form here is what lets Main return.
        Dim onIdle As EventHandler = Sub(sender, e)
                                         Dim frm = Application.OpenForms.OfType(Of frmRollGenerator)().Single()
                                         sTitle = frm.Text
                                         hasIcon = frm.Icon IsNot Nothing
                                         sTab = frm.tabRollType.SelectedTab.Text
                                         items = frm.lstDiceSize.Items.Cast(Of ListViewItem)().ToArray()
                                         iImages = frm.ilstDice.Images.Count
                                         frm.Close()
                                     End Sub
        ' The handler must be added before Main, as Idle first fires once the message loop is
        ' running with the form open.
        AddHandler Application.Idle, onIdle
        Try
            frmRollGenerator.Main()
        Finally
            ' Removing it in Finally keeps it from firing in later tests' message loops.
            RemoveHandler Application.Idle, onIdle
        End Try

        Assert.Equal("Roll Generator .NET", sTitle)
        Assert.True(hasIcon)
        Assert.Equal("Range", sTab)
        Assert.Equal({"d4", "d6", "d8", "d10", "d12", "d20", "d30"}, items.Select(Function(i) i.Text))
        ' Each item must use an image that exists in the list and is not the one at index 0.
        Assert.All(items, Sub(i) Assert.InRange(i.ImageIndex, 1, iImages - 1))
    End Sub

    ''' <summary>
    ''' Example: empty start and end give start 1, but the empty end skips RangeFormula, so every
    ''' roll stays 0.
    ''' </summary>
    <Theory>
    <InlineData("", "1", 1, 1)>
    <InlineData("", "", 0, 0)>
    <InlineData("2", "5", 2, 5)>
    <InlineData("300", "302", 300, 302)>
    Public Sub RangeRollsFromStartToEnd(ByVal sStart As String, ByVal sEnd As String, ByVal low As Integer, ByVal high As Integer)
        Using frm = Shown()
            frm.txtStart.Text = sStart
            frm.txtEnd.Text = sEnd
            AllInRange(Roll(frm, frm.tabRange), low, high)
        End Using
    End Sub

    ''' <summary>
    ''' Every case rolls the fixed range 4-4, so results are exact: multiply by 3 gives 12, subtract
    ''' 3 gives 1, divide by 2 gives 4\2 = 2, and divide by 0 becomes divide by 1, giving 4.
    ''' </summary>
    <Theory>
    <InlineData("optNone", "3", 4)>
    <InlineData("optAdd", "3", 7)>
    <InlineData("optSubtract", "3", 1)>
    <InlineData("optMultiply", "3", 12)>
    <InlineData("optDivide", "2", 2)>
    <InlineData("optDivide", "0", 4)>
    Public Sub ModifierAppliesToTheRoll(ByVal sOption As String, ByVal sValue As String, ByVal expected As Integer)
        Using frm = Shown()
            ' Options are found by name in GroupBox1's Controls, so the data strings must match
            ' the control names.
            CType(frm.GroupBox1.Controls(sOption), RadioButton).Checked = True
            frm.txtValue.Text = sValue
            frm.txtStart.Text = "4"
            frm.txtEnd.Text = "4"
            Assert.Equal({expected}, Roll(frm, frm.tabRange, 1))
        End Using
    End Sub

    ''' <summary>
    ''' Example: an empty quantity becomes 1 and no selected size becomes d20, giving 1 to 20; 300d4
    ''' gives 300 to 1200.
    ''' </summary>
    <Theory>
    <InlineData("2", "d4", 2, 8)>
    <InlineData("", "", 1, 20)>
    <InlineData("300", "d4", 300, 1200)>
    Public Sub DiceRollSumsTheQuantity(ByVal sQuantity As String, ByVal sSize As String, ByVal low As Integer, ByVal high As Integer)
        Using frm = Shown()
            frm.txtQuantity.Text = sQuantity
            ' Every item other than the match is deselected, so an empty size leaves nothing
            ' selected and the d20 default applies.
            For Each item As ListViewItem In frm.lstDiceSize.Items
                item.Selected = (item.Text = sSize)
            Next
            AllInRange(Roll(frm, frm.tabDice), low, high)
        End Using
    End Sub

    ''' <summary>
    ''' Examples: "1d20/H" becomes 1D20/2, and 1\2 = 0, so the low end is 0; "10-20/2" halves 10..20
    ''' to 5..10; "3d6+1d4" adds 3..18 and 1..4 for 4..22.
    ''' </summary>
    <Theory>
    <InlineData("3d6", 3, 18)>
    <InlineData("d%", 1, 100)>
    <InlineData("5-10", 5, 10)>
    <InlineData("7", 7, 7)>
    <InlineData("0", 0, 0)>
    <InlineData("3d6+2", 5, 20)>
    <InlineData("2d6-1", 1, 11)>
    <InlineData("1d8*2", 2, 16)>
    <InlineData("1d8x2", 2, 16)>
    <InlineData("10-20/2", 5, 10)>
    <InlineData("1d20/H", 0, 10)>
    <InlineData("1d6/D", 2, 12)>
    <InlineData("3d6+1d4", 4, 22)>
    Public Sub FormulaRollsTheFormula(ByVal sFormula As String, ByVal low As Integer, ByVal high As Integer)
        Using frm = Shown()
            frm.txtFormula.Text = sFormula
            AllInRange(Roll(frm, frm.tabFormula), low, high)
        End Using
    End Sub

    ''' <summary>
    ''' An empty formula skips the parser, so the roll stays at its initial 0.
    ''' </summary>
    <Fact>
    Public Sub EmptyFormulaMakesNoRoll()
        Using frm = Shown()
            frm.txtFormula.Text = ""
            Assert.Equal({0}, Roll(frm, frm.tabFormula, 1))
        End Using
    End Sub

    ''' <summary>
    ''' Examples: 4d6 at +100 per die makes each die 101 to 106, and keeping three gives 303 to 318;
    ''' 5d6 without dropping gives 505 to 530; rerolling 1s and 2s leaves 3 to 6 per die, so 3d6
    ''' gives 9 to 18.
    ''' </summary>
    <Theory>
    <InlineData("rb4d6", True, False, "optAdd", "100", 303, 318)>
    <InlineData("rb5d6", False, False, "optAdd", "100", 505, 530)>
    <InlineData("rb3d6", True, True, "optNone", "", 9, 18)>
    Public Sub AdvancedRollKeepsAndRerollsDice(ByVal sDice As String, ByVal bDropLowest As Boolean, ByVal bReroll As Boolean, ByVal sOption As String, ByVal sValue As String, ByVal low As Integer, ByVal high As Integer)
        Using frm = Shown()
            CType(frm.tabAdvanced.Controls(sDice), RadioButton).Checked = True
            frm.cbDropLowest.Checked = bDropLowest
            frm.cbReroll1s.Checked = bReroll
            frm.cbReroll2s.Checked = bReroll
            CType(frm.GroupBox1.Controls(sOption), RadioButton).Checked = True
            frm.txtValue.Text = sValue
            ' Fifty rolls give more chances for an out-of-range sum to show.
            AllInRange(Roll(frm, frm.tabAdvanced, 50), low, high)
        End Using
    End Sub

    ''' <summary>
    ''' Example: "x" rolls reads as 0 and is raised to one roll, so the result is a single "4"; an
    ''' empty delimiter runs the values together as "444".
    ''' </summary>
    <Theory>
    <InlineData("3", ";", "4;4;4")>
    <InlineData("3", "", "444")>
    <InlineData("x", ",", "4")>
    Public Sub SeriesJoinsTheRolls(ByVal sRolls As String, ByVal sDelimiter As String, ByVal expected As String)
        Using frm = Shown()
            frm.txtStart.Text = "4"
            frm.txtEnd.Text = "4"
            frm.txtNumberOfRolls.Text = sRolls
            frm.txtSeriesDelimiter.Text = sDelimiter
            ' No tab is set, so this relies on the form opening on the Range tab, as
            ' StartOpensTheMainWindow checks.
            frm.btnRoll.PerformClick()
            Assert.Equal(expected, frm.txtResult.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutTabShowsTheAssemblyAndRollsAByte()
        Using frm = Shown()
            Assert.Equal("Roll Generator .NET", frm.lblProduct.Text)
            Assert.Equal("v " & GetType(frmRollGenerator).Assembly.GetName().Version.ToString(), frm.lblVersion.Text)
            Assert.Equal("Copyright JALDETIA", frm.lblCopyright.Text)
            ' The About tab falls to the generator's byte roll, so each value lies from 0 to 255.
            AllInRange(Roll(frm, frm.tabAbout), 0, 255)
        End Using
    End Sub

    ' Debian's Mono 6.8 runs a URL handed to Process.Start as a program looked up on PATH, so a
    ' program named after the address stands in for the desktop's browser.
    <Fact>
    Public Sub AboutLinkHandsItsAddressToTheBrowser()
        ' A fresh random directory keeps the fake program and its marker file apart from other
        ' runs; Finally deletes it.
        Dim sBin As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim sBrowser As String = Path.Combine(sBin, "http:", "rollgen.example")
        Directory.CreateDirectory(Path.GetDirectoryName(sBrowser))
        ' The script only creates a marker file, which the test waits for below.
        File.WriteAllText(sBrowser, "#!/bin/sh" & vbLf & "touch """ & sBin & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & sBrowser).WaitForExit()
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        ' sBin goes first so the PATH lookup finds the fake program before any other; Finally
        ' restores PATH.
        Environment.SetEnvironmentVariable("PATH", sBin & ":" & sPath)
        Try
            Using frm = Shown()
                ' The last link is the one Load added over the label's whole text.
                Dim link As LinkLabel.Link = frm.lnkJALDETIA.Links(frm.lnkJALDETIA.Links.Count - 1)
                ' OnLinkClicked is not public, so reflection calls it to raise LinkClicked as a
                ' user click would.
                GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.lnkJALDETIA, {New LinkLabelLinkClickedEventArgs(link)})
                Assert.True(link.Visited)
            End Using
            ' Process.Start does not wait for the program, so the test polls for the marker for up
            ' to ten seconds.
            Dim deadline As Date = Date.Now.AddSeconds(10)
            While Not File.Exists(Path.Combine(sBin, "opened")) AndAlso Date.Now < deadline
                Threading.Thread.Sleep(50)
            End While
            Assert.True(File.Exists(Path.Combine(sBin, "opened")))
        Finally
            Environment.SetEnvironmentVariable("PATH", sPath)
            Directory.Delete(sBin, True)
        End Try
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        ' The form is not in Using because Close on a form opened with Show disposes it, which the
        ' assert checks.
        Dim frm = Shown()
        frm.btnClose.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub
End Class
