' Builds a text list of random roll results on a Windows Forms dialog that also starts the
' application. Clicking Roll clears a shared StringBuilder and calls RollSeries once per requested
' roll. Each call reads the option buttons and the selected tab, asks a TalriRex.RollGenerator for
' one value and appends it to that buffer. The click handler then copies the buffer into the
' result box. The Load handler fills the about labels from assembly attributes and sets the link
' target that is opened on click.
Imports TalriRex
Imports System.Reflection
Imports System.Text
Partial Public Class frmRollGenerator

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Private vars"
    ''' <summary>
    ''' Collects every result of one Roll click. It is created in btnRoll_Click, so RollSeries needs
    ''' that handler to run first or it has no buffer.
    ''' </summary>
    Private sResult As StringBuilder
#End Region

    ' The main entry point for the application.
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmRollGenerator)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region "Rolls"
    Private Sub btnRoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoll.Click
        ' Val reads the leading number and gives 0 for empty or non-numeric text, so Math.Max
        ' ensures at least one roll.
        Dim iTotalRolls As Integer = Math.Max(1, Val(txtNumberOfRolls.Text))

        txtResult.Text = ""
        sResult = New StringBuilder
        For i As Integer = 1 To iTotalRolls
            Me.RollSeries()
        Next

        txtResult.Text = sResult.ToString
    End Sub

    Public Sub RollSeries()
        Dim oRollGenerator As New TalriRex.RollGenerator
        Dim lResult As Long
        Dim sSeriesDelimiter As String
        Dim eModifier As ModifierType
        Dim iModifierValue As Integer = Val(txtValue.Text)

        If optAdd.Checked Then
            eModifier = ModifierType.AdditionModifier
        ElseIf optSubtract.Checked Then
            eModifier = ModifierType.SubtractionModifier
        ElseIf optMultiply.Checked Then
            eModifier = ModifierType.MultiplicationModifier
        ElseIf optDivide.Checked Then
            ' Keeps the Divide modifier from using 0, since an empty or zero value becomes 1.
            If iModifierValue = 0 Then
                iModifierValue = 1
            End If
            eModifier = ModifierType.DivisionModifier
        Else
            eModifier = ModifierType.NoModifier
        End If

        ' The branch is chosen by the tab's caption text, so renaming a tab sends it to Case Else.
        Select Case tabRollType.SelectedTab.Text
            Case "Range"
                Dim iRangeStart As Integer
                Dim iRangeEnd As Integer

                ' range syntax: #-#
                If txtStart.Text.Length = 0 Then
                    iRangeStart = 1
                Else
                    iRangeStart = Val(txtStart.Text)
                End If

                iRangeEnd = Val(txtEnd.Text)

                ' An empty end makes no roll, as an empty formula does.
                If txtEnd.Text.Length > 0 Then
                    lResult = oRollGenerator.RangeFormula(iRangeStart, iRangeEnd, iModifierValue, eModifier)
                End If
            Case "Dice"
                Dim iDiceQty As Integer
                Dim bDiceSize As Byte

                iDiceQty = Val(txtQuantity.Text)
                If iDiceQty = 0 Then
                    iDiceQty = 1
                End If

                If Me.lstDiceSize.SelectedItems.Count > 0 Then
                    ' A list item such as "d8" becomes 8 once the "d" is removed. With nothing
                    ' selected, the size falls back to 20 below.
                    bDiceSize = Val(Me.lstDiceSize.SelectedItems.Item(0).Text.Replace("d", ""))
                End If

                If bDiceSize = 0 Then
                    bDiceSize = 20
                End If

                lResult = oRollGenerator.DiceFormula(iDiceQty, bDiceSize, iModifierValue, eModifier)
            Case "Formula"
                ' check for empty formula
                If txtFormula.Text.Length > 0 Then
                    lResult = oRollGenerator.FormulaParser(txtFormula.Text)
                End If
            Case "Advanced"
                Dim iDiceQty As Integer = 3
                Dim ar As New ArrayList
                Dim lTotal As Integer, iDropAdjust As Integer

                lTotal = 0
                iDropAdjust = 0

                If Me.rb3d6.Checked Then
                    iDiceQty = 3
                ElseIf Me.rb4d6.Checked Then
                    iDiceQty = 4
                ElseIf Me.rb5d6.Checked Then
                    iDiceQty = 5
                End If

                ar.Clear()
                ' Draws single d6 values, each with the modifier applied. It discards a value of 1
                ' or 2 when the matching reroll box is checked, and loops until iDiceQty values
                ' are kept.
                While ar.Count < iDiceQty
                    lTotal = oRollGenerator.DiceFormula(1, 6, iModifierValue, eModifier)

                    If (Me.cbReroll2s.Checked And lTotal = 2) = False AndAlso (Me.cbReroll1s.Checked And lTotal = 1) = False Then
                        ar.Add(lTotal)
                    End If
                End While

                lResult = 0
                ' Sorting and then reversing orders the values from high to low, and iDropAdjust
                ' leaves out the last iDiceQty - 3 of them, so exactly three are summed. For
                ' example, 4d6 kept as 5, 2, 6, 3 becomes 6, 5, 3, 2 and totals 14. Without this
                ' box, every kept value is added.
                If Me.cbDropLowest.Checked Then
                    ar.Sort()
                    ar.Reverse()
                    iDropAdjust = iDiceQty - 3
                End If
                For i As Integer = 0 To ar.Count - iDropAdjust - 1
                    lResult += ar.Item(i)
                Next
            Case Else
                lResult = oRollGenerator.SimpleByteGenerator()
        End Select

        sSeriesDelimiter = Me.txtSeriesDelimiter.Text

        ' The delimiter is written only before results after the first, so "," with 3, 7 and 12
        ' gives "3,7,12".
        If Me.txtSeriesDelimiter.Text.Length > 0 Then
            If sResult.Length > 0 Then
                sResult.Append(sSeriesDelimiter & lResult.ToString)
            Else
                sResult.Append(lResult.ToString)
            End If
        Else
            sResult.Append(lResult.ToString)
        End If

        lstDiceSize.View = View.SmallIcon
    End Sub
#End Region

#Region "About"
    Private Sub frmRollGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cp As AssemblyCopyrightAttribute = CType(System.Attribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly(), GetType(AssemblyCopyrightAttribute)), AssemblyCopyrightAttribute)
        Dim prd As AssemblyProductAttribute = CType(System.Attribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly(), GetType(AssemblyProductAttribute)), AssemblyProductAttribute)

        Me.lblCopyright.Text = "Copyright " + cp.Copyright
        Me.lblProduct.Text = prd.Product
        Me.lblVersion.Text = "v " + System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        ' The link covers the whole label text, and its LinkData is the address the click handler
        ' starts.
        Me.lnkJALDETIA.Links.Add(0, Me.lnkJALDETIA.Text.Length, "http://rollgen.example")
    End Sub

    Private Sub lnkJALDETIA_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkJALDETIA.LinkClicked
        Me.lnkJALDETIA.Links(Me.lnkJALDETIA.Links.IndexOf(e.Link)).Visited = True
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub
#End Region

    Private Sub btnWealth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWealth.Click
        Dim frm As New frmRollWealth

        frm.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is released here.
        frm.Dispose()
    End Sub
End Class
