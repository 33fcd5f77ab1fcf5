Partial Class frmRollWealth
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWisdomScore As System.Windows.Forms.TextBox
    Friend WithEvents txtStartingRanksInProfession As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStartingCharacterLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWealthBonusForOccupation As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbBoxProgressProfession As System.Windows.Forms.CheckBox
    Friend WithEvents txtProgressToCharacterLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtStartingWealth As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnRollStartingWealth As System.Windows.Forms.Button
    Friend WithEvents lstWealthRoll As System.Windows.Forms.ListBox
    Friend WithEvents txtWealth As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCalculateWealth As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtWisdomScore = New System.Windows.Forms.TextBox()
        Me.txtStartingRanksInProfession = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStartingCharacterLevel = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWealthBonusForOccupation = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbBoxProgressProfession = New System.Windows.Forms.CheckBox()
        Me.txtProgressToCharacterLevel = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtStartingWealth = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnRollStartingWealth = New System.Windows.Forms.Button()
        Me.lstWealthRoll = New System.Windows.Forms.ListBox()
        Me.txtWealth = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCalculateWealth = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wisdom Score:"
        '
        'txtWisdomScore
        '
        Me.txtWisdomScore.Location = New System.Drawing.Point(152, 40)
        Me.txtWisdomScore.MaxLength = 2
        Me.txtWisdomScore.Name = "txtWisdomScore"
        Me.txtWisdomScore.Size = New System.Drawing.Size(32, 20)
        Me.txtWisdomScore.TabIndex = 1
        Me.txtWisdomScore.Text = "10"
        '
        'txtStartingRanksInProfession
        '
        Me.txtStartingRanksInProfession.Location = New System.Drawing.Point(152, 72)
        Me.txtStartingRanksInProfession.MaxLength = 2
        Me.txtStartingRanksInProfession.Name = "txtStartingRanksInProfession"
        Me.txtStartingRanksInProfession.Size = New System.Drawing.Size(32, 20)
        Me.txtStartingRanksInProfession.TabIndex = 3
        Me.txtStartingRanksInProfession.Text = "4"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Starting ranks in Profession:"
        '
        'txtStartingCharacterLevel
        '
        Me.txtStartingCharacterLevel.Location = New System.Drawing.Point(152, 8)
        Me.txtStartingCharacterLevel.MaxLength = 2
        Me.txtStartingCharacterLevel.Name = "txtStartingCharacterLevel"
        Me.txtStartingCharacterLevel.Size = New System.Drawing.Size(32, 20)
        Me.txtStartingCharacterLevel.TabIndex = 5
        Me.txtStartingCharacterLevel.Text = "1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Starting Character Level:"
        '
        'txtWealthBonusForOccupation
        '
        Me.txtWealthBonusForOccupation.Location = New System.Drawing.Point(152, 104)
        Me.txtWealthBonusForOccupation.MaxLength = 2
        Me.txtWealthBonusForOccupation.Name = "txtWealthBonusForOccupation"
        Me.txtWealthBonusForOccupation.Size = New System.Drawing.Size(32, 20)
        Me.txtWealthBonusForOccupation.TabIndex = 7
        Me.txtWealthBonusForOccupation.Text = "1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Wealth Bonus for Occupation:"
        '
        'cbBoxProgressProfession
        '
        Me.cbBoxProgressProfession.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbBoxProgressProfession.Location = New System.Drawing.Point(0, 128)
        Me.cbBoxProgressProfession.Name = "cbBoxProgressProfession"
        Me.cbBoxProgressProfession.Size = New System.Drawing.Size(176, 24)
        Me.cbBoxProgressProfession.TabIndex = 8
        Me.cbBoxProgressProfession.Text = "Progress Profession"
        '
        'txtProgressToCharacterLevel
        '
        Me.txtProgressToCharacterLevel.Location = New System.Drawing.Point(152, 160)
        Me.txtProgressToCharacterLevel.MaxLength = 2
        Me.txtProgressToCharacterLevel.Name = "txtProgressToCharacterLevel"
        Me.txtProgressToCharacterLevel.Size = New System.Drawing.Size(32, 20)
        Me.txtProgressToCharacterLevel.TabIndex = 10
        Me.txtProgressToCharacterLevel.Text = "15"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Progress to Character Level:"
        '
        'txtStartingWealth
        '
        Me.txtStartingWealth.Location = New System.Drawing.Point(152, 192)
        Me.txtStartingWealth.MaxLength = 2
        Me.txtStartingWealth.Name = "txtStartingWealth"
        Me.txtStartingWealth.Size = New System.Drawing.Size(32, 20)
        Me.txtStartingWealth.TabIndex = 12
        Me.txtStartingWealth.Text = "0"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Starting Wealth:"
        '
        'btnRollStartingWealth
        '
        Me.btnRollStartingWealth.Location = New System.Drawing.Point(88, 192)
        Me.btnRollStartingWealth.Name = "btnRollStartingWealth"
        Me.btnRollStartingWealth.Size = New System.Drawing.Size(48, 24)
        Me.btnRollStartingWealth.TabIndex = 13
        Me.btnRollStartingWealth.Text = "Roll"
        Me.ToolTip1.SetToolTip(Me.btnRollStartingWealth, "Roll for Starting Wealth Bonus")
        '
        'lstWealthRoll
        '
        Me.lstWealthRoll.HorizontalScrollbar = True
        Me.lstWealthRoll.Location = New System.Drawing.Point(208, 8)
        Me.lstWealthRoll.Name = "lstWealthRoll"
        Me.lstWealthRoll.ScrollAlwaysVisible = True
        Me.lstWealthRoll.Size = New System.Drawing.Size(296, 212)
        Me.lstWealthRoll.TabIndex = 14
        '
        'txtWealth
        '
        Me.txtWealth.Location = New System.Drawing.Point(208, 224)
        Me.txtWealth.Name = "txtWealth"
        Me.txtWealth.ReadOnly = True
        Me.txtWealth.Size = New System.Drawing.Size(144, 20)
        Me.txtWealth.TabIndex = 16
        Me.txtWealth.Text = "0"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 272)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        '
        'btnCalculateWealth
        '
        Me.btnCalculateWealth.Location = New System.Drawing.Point(88, 224)
        Me.btnCalculateWealth.Name = "btnCalculateWealth"
        Me.btnCalculateWealth.Size = New System.Drawing.Size(104, 23)
        Me.btnCalculateWealth.TabIndex = 18
        Me.btnCalculateWealth.Text = "Calculate Wealth"
        Me.ToolTip1.SetToolTip(Me.btnCalculateWealth, "Start calculating Wealth for each Level")
        '
        'frmRollWealth
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 301)
        Me.Controls.Add(Me.btnCalculateWealth)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtWealth)
        Me.Controls.Add(Me.lstWealthRoll)
        Me.Controls.Add(Me.btnRollStartingWealth)
        Me.Controls.Add(Me.txtStartingWealth)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtProgressToCharacterLevel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbBoxProgressProfession)
        Me.Controls.Add(Me.txtWealthBonusForOccupation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtStartingCharacterLevel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtStartingRanksInProfession)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWisdomScore)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmRollWealth"
        Me.Text = "Roll Wealth"
        Me.ResumeLayout(False)

    End Sub

End Class
