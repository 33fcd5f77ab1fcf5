Partial Class frmRollGenerator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tabRollType As System.Windows.Forms.TabControl
    Friend WithEvents tabRange As System.Windows.Forms.TabPage
    Friend WithEvents tabDice As System.Windows.Forms.TabPage
    Friend WithEvents tabFormula As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStart As System.Windows.Forms.TextBox
    Friend WithEvents txtEnd As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents btnRoll As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tip As System.Windows.Forms.ToolTip
    Friend WithEvents ilstDice As System.Windows.Forms.ImageList
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFormula As System.Windows.Forms.TextBox
    Friend WithEvents lstDiceSize As System.Windows.Forms.ListView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNumberOfRolls As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesDelimiter As System.Windows.Forms.TextBox
    Friend WithEvents lblSeriesDelimiter As System.Windows.Forms.Label
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lnkJALDETIA As System.Windows.Forms.LinkLabel
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents tabAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optDivide As System.Windows.Forms.RadioButton
    Friend WithEvents optMultiply As System.Windows.Forms.RadioButton
    Friend WithEvents optSubtract As System.Windows.Forms.RadioButton
    Friend WithEvents optAdd As System.Windows.Forms.RadioButton
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents optNone As System.Windows.Forms.RadioButton
    Friend WithEvents rb5d6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3d6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4d6 As System.Windows.Forms.RadioButton
    Friend WithEvents cbDropLowest As System.Windows.Forms.CheckBox
    Friend WithEvents cbReroll1s As System.Windows.Forms.CheckBox
    Friend WithEvents cbReroll2s As System.Windows.Forms.CheckBox
    Friend WithEvents btnWealth As System.Windows.Forms.Button
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d4"}, 1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d6"}, 2, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d8"}, 3, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d10"}, 4, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d12"}, 5, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d20"}, 6, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d30"}, 7, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRollGenerator))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabRollType = New System.Windows.Forms.TabControl()
        Me.tabRange = New System.Windows.Forms.TabPage()
        Me.txtEnd = New System.Windows.Forms.TextBox()
        Me.txtStart = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabFormula = New System.Windows.Forms.TabPage()
        Me.txtFormula = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tabDice = New System.Windows.Forms.TabPage()
        Me.lstDiceSize = New System.Windows.Forms.ListView()
        Me.ilstDice = New System.Windows.Forms.ImageList(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabAdvanced = New System.Windows.Forms.TabPage()
        Me.cbReroll2s = New System.Windows.Forms.CheckBox()
        Me.cbReroll1s = New System.Windows.Forms.CheckBox()
        Me.cbDropLowest = New System.Windows.Forms.CheckBox()
        Me.rb5d6 = New System.Windows.Forms.RadioButton()
        Me.rb3d6 = New System.Windows.Forms.RadioButton()
        Me.rb4d6 = New System.Windows.Forms.RadioButton()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lnkJALDETIA = New System.Windows.Forms.LinkLabel()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.btnRoll = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNumberOfRolls = New System.Windows.Forms.TextBox()
        Me.txtSeriesDelimiter = New System.Windows.Forms.TextBox()
        Me.lblSeriesDelimiter = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optDivide = New System.Windows.Forms.RadioButton()
        Me.optMultiply = New System.Windows.Forms.RadioButton()
        Me.optSubtract = New System.Windows.Forms.RadioButton()
        Me.optAdd = New System.Windows.Forms.RadioButton()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optNone = New System.Windows.Forms.RadioButton()
        Me.btnWealth = New System.Windows.Forms.Button()
        Me.tabRollType.SuspendLayout()
        Me.tabRange.SuspendLayout()
        Me.tabFormula.SuspendLayout()
        Me.tabDice.SuspendLayout()
        Me.tabAdvanced.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Result:"
        '
        'tabRollType
        '
        Me.tabRollType.Controls.Add(Me.tabRange)
        Me.tabRollType.Controls.Add(Me.tabFormula)
        Me.tabRollType.Controls.Add(Me.tabDice)
        Me.tabRollType.Controls.Add(Me.tabAdvanced)
        Me.tabRollType.Controls.Add(Me.tabAbout)
        Me.tabRollType.Location = New System.Drawing.Point(0, 0)
        Me.tabRollType.Name = "tabRollType"
        Me.tabRollType.SelectedIndex = 0
        Me.tabRollType.Size = New System.Drawing.Size(248, 136)
        Me.tabRollType.TabIndex = 0
        '
        'tabRange
        '
        Me.tabRange.Controls.Add(Me.txtEnd)
        Me.tabRange.Controls.Add(Me.txtStart)
        Me.tabRange.Controls.Add(Me.Label2)
        Me.tabRange.Controls.Add(Me.Label1)
        Me.tabRange.Location = New System.Drawing.Point(4, 22)
        Me.tabRange.Name = "tabRange"
        Me.tabRange.Size = New System.Drawing.Size(240, 110)
        Me.tabRange.TabIndex = 0
        Me.tabRange.Text = "Range"
        '
        'txtEnd
        '
        Me.txtEnd.Location = New System.Drawing.Point(72, 56)
        Me.txtEnd.MaxLength = 5
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(80, 20)
        Me.txtEnd.TabIndex = 5
        Me.txtEnd.Text = ""
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(72, 16)
        Me.txtStart.MaxLength = 4
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Size = New System.Drawing.Size(80, 20)
        Me.txtStart.TabIndex = 4
        Me.txtStart.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "End:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Start:"
        '
        'tabFormula
        '
        Me.tabFormula.Controls.Add(Me.txtFormula)
        Me.tabFormula.Controls.Add(Me.Label5)
        Me.tabFormula.Location = New System.Drawing.Point(4, 22)
        Me.tabFormula.Name = "tabFormula"
        Me.tabFormula.Size = New System.Drawing.Size(240, 110)
        Me.tabFormula.TabIndex = 2
        Me.tabFormula.Text = "Formula"
        '
        'txtFormula
        '
        Me.txtFormula.Location = New System.Drawing.Point(8, 32)
        Me.txtFormula.MaxLength = 30
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(216, 20)
        Me.txtFormula.TabIndex = 8
        Me.txtFormula.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Formula:"
        '
        'tabDice
        '
        Me.tabDice.Controls.Add(Me.lstDiceSize)
        Me.tabDice.Controls.Add(Me.Label7)
        Me.tabDice.Controls.Add(Me.txtQuantity)
        Me.tabDice.Controls.Add(Me.Label4)
        Me.tabDice.Location = New System.Drawing.Point(4, 22)
        Me.tabDice.Name = "tabDice"
        Me.tabDice.Size = New System.Drawing.Size(240, 110)
        Me.tabDice.TabIndex = 1
        Me.tabDice.Text = "Dice"
        '
        'lstDiceSize
        '
        Me.lstDiceSize.HideSelection = False
        ListViewItem1.Checked = True
        ListViewItem1.StateImageIndex = 1
        ListViewItem2.Checked = True
        ListViewItem2.StateImageIndex = 2
        ListViewItem3.Checked = True
        ListViewItem3.StateImageIndex = 3
        ListViewItem4.Checked = True
        ListViewItem4.StateImageIndex = 4
        ListViewItem5.Checked = True
        ListViewItem5.StateImageIndex = 5
        ListViewItem6.Checked = True
        ListViewItem6.StateImageIndex = 6
        ListViewItem7.Checked = True
        ListViewItem7.StateImageIndex = 7
        Me.lstDiceSize.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7})
        Me.lstDiceSize.LargeImageList = Me.ilstDice
        Me.lstDiceSize.Location = New System.Drawing.Point(72, 8)
        Me.lstDiceSize.Name = "lstDiceSize"
        Me.lstDiceSize.Size = New System.Drawing.Size(152, 96)
        Me.lstDiceSize.SmallImageList = Me.ilstDice
        Me.lstDiceSize.TabIndex = 9
        Me.lstDiceSize.View = System.Windows.Forms.View.SmallIcon
        '
        'ilstDice
        '
        Me.ilstDice.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilstDice.ImageStream = CType(resources.GetObject("ilstDice.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilstDice.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Dice Type:"
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(8, 80)
        Me.txtQuantity.MaxLength = 4
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(56, 20)
        Me.txtQuantity.TabIndex = 6
        Me.txtQuantity.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Quantity:"
        '
        'tabAdvanced
        '
        Me.tabAdvanced.Controls.Add(Me.btnWealth)
        Me.tabAdvanced.Controls.Add(Me.cbReroll2s)
        Me.tabAdvanced.Controls.Add(Me.cbReroll1s)
        Me.tabAdvanced.Controls.Add(Me.cbDropLowest)
        Me.tabAdvanced.Controls.Add(Me.rb5d6)
        Me.tabAdvanced.Controls.Add(Me.rb3d6)
        Me.tabAdvanced.Controls.Add(Me.rb4d6)
        Me.tabAdvanced.Location = New System.Drawing.Point(4, 22)
        Me.tabAdvanced.Name = "tabAdvanced"
        Me.tabAdvanced.Size = New System.Drawing.Size(240, 110)
        Me.tabAdvanced.TabIndex = 4
        Me.tabAdvanced.Text = "Advanced"
        '
        'cbReroll2s
        '
        Me.cbReroll2s.Location = New System.Drawing.Point(112, 56)
        Me.cbReroll2s.Name = "cbReroll2s"
        Me.cbReroll2s.TabIndex = 6
        Me.cbReroll2s.Text = "Reroll 2s"
        '
        'cbReroll1s
        '
        Me.cbReroll1s.Location = New System.Drawing.Point(112, 32)
        Me.cbReroll1s.Name = "cbReroll1s"
        Me.cbReroll1s.TabIndex = 5
        Me.cbReroll1s.Text = "Reroll 1s"
        '
        'cbDropLowest
        '
        Me.cbDropLowest.Checked = True
        Me.cbDropLowest.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDropLowest.Location = New System.Drawing.Point(112, 8)
        Me.cbDropLowest.Name = "cbDropLowest"
        Me.cbDropLowest.TabIndex = 4
        Me.cbDropLowest.Text = "Drop Lowest"
        '
        'rb5d6
        '
        Me.rb5d6.Location = New System.Drawing.Point(8, 56)
        Me.rb5d6.Name = "rb5d6"
        Me.rb5d6.TabIndex = 3
        Me.rb5d6.Text = "5d6"
        '
        'rb3d6
        '
        Me.rb3d6.Checked = True
        Me.rb3d6.Location = New System.Drawing.Point(8, 8)
        Me.rb3d6.Name = "rb3d6"
        Me.rb3d6.TabIndex = 2
        Me.rb3d6.TabStop = True
        Me.rb3d6.Text = "3d6"
        '
        'rb4d6
        '
        Me.rb4d6.Location = New System.Drawing.Point(8, 32)
        Me.rb4d6.Name = "rb4d6"
        Me.rb4d6.TabIndex = 0
        Me.rb4d6.Text = "4d6"
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.lblVersion)
        Me.tabAbout.Controls.Add(Me.lblProduct)
        Me.tabAbout.Controls.Add(Me.lblCopyright)
        Me.tabAbout.Controls.Add(Me.lnkJALDETIA)
        Me.tabAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Size = New System.Drawing.Size(240, 110)
        Me.tabAbout.TabIndex = 3
        Me.tabAbout.Text = "About"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(8, 32)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(216, 24)
        Me.lblVersion.TabIndex = 3
        '
        'lblProduct
        '
        Me.lblProduct.Location = New System.Drawing.Point(8, 8)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(216, 24)
        Me.lblProduct.TabIndex = 2
        '
        'lblCopyright
        '
        Me.lblCopyright.Location = New System.Drawing.Point(8, 56)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(216, 23)
        Me.lblCopyright.TabIndex = 1
        '
        'lnkJALDETIA
        '
        Me.lnkJALDETIA.Location = New System.Drawing.Point(8, 80)
        Me.lnkJALDETIA.Name = "lnkJALDETIA"
        Me.lnkJALDETIA.Size = New System.Drawing.Size(216, 23)
        Me.lnkJALDETIA.TabIndex = 0
        Me.lnkJALDETIA.TabStop = True
        Me.lnkJALDETIA.Text = "JALDETIA"
        Me.lnkJALDETIA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtResult
        '
        Me.txtResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult.Location = New System.Drawing.Point(64, 192)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(352, 88)
        Me.txtResult.TabIndex = 9
        Me.txtResult.Text = ""
        '
        'btnRoll
        '
        Me.btnRoll.Location = New System.Drawing.Point(256, 152)
        Me.btnRoll.Name = "btnRoll"
        Me.btnRoll.TabIndex = 10
        Me.btnRoll.Text = "Roll"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(344, 152)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 23)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Number of Rolls in Series:"
        '
        'txtNumberOfRolls
        '
        Me.txtNumberOfRolls.Location = New System.Drawing.Point(144, 144)
        Me.txtNumberOfRolls.MaxLength = 4
        Me.txtNumberOfRolls.Name = "txtNumberOfRolls"
        Me.txtNumberOfRolls.Size = New System.Drawing.Size(48, 20)
        Me.txtNumberOfRolls.TabIndex = 26
        Me.txtNumberOfRolls.Text = "1"
        '
        'txtSeriesDelimiter
        '
        Me.txtSeriesDelimiter.Location = New System.Drawing.Point(144, 168)
        Me.txtSeriesDelimiter.MaxLength = 3
        Me.txtSeriesDelimiter.Name = "txtSeriesDelimiter"
        Me.txtSeriesDelimiter.Size = New System.Drawing.Size(48, 20)
        Me.txtSeriesDelimiter.TabIndex = 28
        Me.txtSeriesDelimiter.Text = ","
        '
        'lblSeriesDelimiter
        '
        Me.lblSeriesDelimiter.Location = New System.Drawing.Point(8, 168)
        Me.lblSeriesDelimiter.Name = "lblSeriesDelimiter"
        Me.lblSeriesDelimiter.Size = New System.Drawing.Size(104, 23)
        Me.lblSeriesDelimiter.TabIndex = 27
        Me.lblSeriesDelimiter.Text = "Series Delimiter:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optDivide)
        Me.GroupBox1.Controls.Add(Me.optMultiply)
        Me.GroupBox1.Controls.Add(Me.optSubtract)
        Me.GroupBox1.Controls.Add(Me.optAdd)
        Me.GroupBox1.Controls.Add(Me.txtValue)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.optNone)
        Me.GroupBox1.Location = New System.Drawing.Point(256, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 144)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modifier"
        '
        'optDivide
        '
        Me.optDivide.Location = New System.Drawing.Point(8, 112)
        Me.optDivide.Name = "optDivide"
        Me.optDivide.Size = New System.Drawing.Size(80, 24)
        Me.optDivide.TabIndex = 30
        Me.optDivide.Text = "Divide (/)"
        '
        'optMultiply
        '
        Me.optMultiply.Location = New System.Drawing.Point(8, 88)
        Me.optMultiply.Name = "optMultiply"
        Me.optMultiply.Size = New System.Drawing.Size(80, 24)
        Me.optMultiply.TabIndex = 29
        Me.optMultiply.Text = "Multiply (*)"
        '
        'optSubtract
        '
        Me.optSubtract.Location = New System.Drawing.Point(8, 64)
        Me.optSubtract.Name = "optSubtract"
        Me.optSubtract.Size = New System.Drawing.Size(80, 24)
        Me.optSubtract.TabIndex = 28
        Me.optSubtract.Text = "Subtract (-)"
        '
        'optAdd
        '
        Me.optAdd.Location = New System.Drawing.Point(8, 40)
        Me.optAdd.Name = "optAdd"
        Me.optAdd.Size = New System.Drawing.Size(80, 24)
        Me.optAdd.TabIndex = 27
        Me.optAdd.Text = "Add (+)"
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(88, 40)
        Me.txtValue.MaxLength = 4
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(56, 20)
        Me.txtValue.TabIndex = 26
        Me.txtValue.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(88, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Value:"
        '
        'optNone
        '
        Me.optNone.Location = New System.Drawing.Point(8, 16)
        Me.optNone.Name = "optNone"
        Me.optNone.Size = New System.Drawing.Size(80, 24)
        Me.optNone.TabIndex = 24
        Me.optNone.Text = "None"
        '
        'btnWealth
        '
        Me.btnWealth.Location = New System.Drawing.Point(112, 80)
        Me.btnWealth.Name = "btnWealth"
        Me.btnWealth.Size = New System.Drawing.Size(56, 23)
        Me.btnWealth.TabIndex = 31
        Me.btnWealth.Text = "Wealth"
        Me.tip.SetToolTip(Me.btnWealth, "D20 Wealth Check Advancement")
        '
        'frmRollGenerator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 285)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtSeriesDelimiter)
        Me.Controls.Add(Me.lblSeriesDelimiter)
        Me.Controls.Add(Me.txtNumberOfRolls)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRoll)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.tabRollType)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRollGenerator"
        Me.Text = "Roll Generator .NET"
        Me.tabRollType.ResumeLayout(False)
        Me.tabRange.ResumeLayout(False)
        Me.tabFormula.ResumeLayout(False)
        Me.tabDice.ResumeLayout(False)
        Me.tabAdvanced.ResumeLayout(False)
        Me.tabAbout.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
