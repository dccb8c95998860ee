Partial Class frmControl
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControl))
        Me.HighSpeedCombo = New System.Windows.Forms.ComboBox()
        Me.LowSpeedCombo = New System.Windows.Forms.ComboBox()
        Me.DecelCombo = New System.Windows.Forms.ComboBox()
        Me.AccelCombo = New System.Windows.Forms.ComboBox()
        Me.HighSpeedText = New System.Windows.Forms.TextBox()
        Me.LowSpeedText = New System.Windows.Forms.TextBox()
        Me.AccelText = New System.Windows.Forms.TextBox()
        Me.DecelText = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ControlTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TargetMoveM = New System.Windows.Forms.Button()
        Me.TargetZeroMove = New System.Windows.Forms.Button()
        Me.JogMonMinusButton = New System.Windows.Forms.Button()
        Me.JogPlusButton = New System.Windows.Forms.Button()
        Me.StopDecelButton = New System.Windows.Forms.Button()
        Me.StopImmedButton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AdvancedControl = New System.Windows.Forms.Button()
        Me.PerformStore = New System.Windows.Forms.Button()
        Me.TargetMoveP = New System.Windows.Forms.Button()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.rbINC = New System.Windows.Forms.RadioButton()
        Me.rbABS = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnJogMinus = New System.Windows.Forms.Button()
        Me.btnJogPlus = New System.Windows.Forms.Button()
        Me.XCheckBox = New System.Windows.Forms.CheckBox()
        Me.YCheckBox = New System.Windows.Forms.CheckBox()
        Me.ZCheckBox = New System.Windows.Forms.CheckBox()
        Me.UCheckBox = New System.Windows.Forms.CheckBox()
        Me.XTarget = New System.Windows.Forms.TextBox()
        Me.YTarget = New System.Windows.Forms.TextBox()
        Me.ZTarget = New System.Windows.Forms.TextBox()
        Me.UTarget = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EO1 = New System.Windows.Forms.Panel()
        Me.EO2 = New System.Windows.Forms.Panel()
        Me.EO3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.EO4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SCVu = New System.Windows.Forms.Panel()
        Me.SCVz = New System.Windows.Forms.Panel()
        Me.SCVy = New System.Windows.Forms.Panel()
        Me.SCVx = New System.Windows.Forms.Panel()
        Me.OFTCTarget = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.OFTCAxis = New System.Windows.Forms.ComboBox()
        Me.PerformOFTC = New System.Windows.Forms.Button()
        Me.ZIndexCountsU = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ZIndexCountsZ = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ZIndexCountsY = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ZIndexCountsX = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ZCountDirection = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ZIndexMove = New System.Windows.Forms.Button()
        Me.HomeRoutine = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.HomeDirection = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.HomeMoveButton = New System.Windows.Forms.Button()
        Me.SSPDTarget = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SSPDMode = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SSPDAxis = New System.Windows.Forms.ComboBox()
        Me.PerformSSPD = New System.Windows.Forms.Button()
        Me.CIRSelect = New System.Windows.Forms.RadioButton()
        Me.ARCSelect = New System.Windows.Forms.RadioButton()
        Me.ArcAngle = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ArcCenter2 = New System.Windows.Forms.TextBox()
        Me.ArcDirection = New System.Windows.Forms.ComboBox()
        Me.ArcCenter1 = New System.Windows.Forms.TextBox()
        Me.ArcMoveButton = New System.Windows.Forms.Button()
        Me.EXSTEnable = New System.Windows.Forms.CheckBox()
        Me.EINTEnable = New System.Windows.Forms.CheckBox()
        Me.OutputModeU = New System.Windows.Forms.ComboBox()
        Me.OutputModeZ = New System.Windows.Forms.ComboBox()
        Me.OutputModeY = New System.Windows.Forms.ComboBox()
        Me.OutputModeX = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EnablePolHighU = New System.Windows.Forms.RadioButton()
        Me.EnablePolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.EnablePolHighZ = New System.Windows.Forms.RadioButton()
        Me.EnablePolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EnablePolHighY = New System.Windows.Forms.RadioButton()
        Me.EnablePolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EnablePolHighX = New System.Windows.Forms.RadioButton()
        Me.EnablePolLowX = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.EOBOOTU = New System.Windows.Forms.ComboBox()
        Me.EOBOOTZ = New System.Windows.Forms.ComboBox()
        Me.EOBOOTY = New System.Windows.Forms.ComboBox()
        Me.EOBOOTX = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.AutoSuggSSPDM = New System.Windows.Forms.CheckBox()
        Me.TargetMove = New System.Windows.Forms.Button()
        Me.ACCrate = New System.Windows.Forms.Label()
        Me.DECrate = New System.Windows.Forms.Label()
        Me.cbAutoSetSSPDM = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btneSTOP = New System.Windows.Forms.PictureBox()
        Me.btnProfileBuilder = New System.Windows.Forms.Button()
        Me.lblSoftLimit = New System.Windows.Forms.Label()
        Me.SFLx = New System.Windows.Forms.Panel()
        Me.SFLy = New System.Windows.Forms.Panel()
        Me.SFLz = New System.Windows.Forms.Panel()
        Me.SFLu = New System.Windows.Forms.Panel()
        Me.btnSoftLimit = New System.Windows.Forms.Button()
        Me.cbHomeLowSpeed = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CIRTSelect = New System.Windows.Forms.RadioButton()
        Me.ARCTSelect = New System.Windows.Forms.RadioButton()
        Me.lblHelixWarn = New System.Windows.Forms.Label()
        Me.Panel11.SuspendLayout()
        Me.EO3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btneSTOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'HighSpeedCombo
        '
        Me.HighSpeedCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.HighSpeedCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HighSpeedCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighSpeedCombo.FormattingEnabled = True
        Me.HighSpeedCombo.Location = New System.Drawing.Point(12, 27)
        Me.HighSpeedCombo.Margin = New System.Windows.Forms.Padding(2)
        Me.HighSpeedCombo.Name = "HighSpeedCombo"
        Me.HighSpeedCombo.Size = New System.Drawing.Size(128, 21)
        Me.HighSpeedCombo.TabIndex = 0
        '
        'LowSpeedCombo
        '
        Me.LowSpeedCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.LowSpeedCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LowSpeedCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LowSpeedCombo.FormattingEnabled = True
        Me.LowSpeedCombo.Location = New System.Drawing.Point(12, 68)
        Me.LowSpeedCombo.Margin = New System.Windows.Forms.Padding(2)
        Me.LowSpeedCombo.Name = "LowSpeedCombo"
        Me.LowSpeedCombo.Size = New System.Drawing.Size(128, 21)
        Me.LowSpeedCombo.TabIndex = 1
        '
        'DecelCombo
        '
        Me.DecelCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.DecelCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecelCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecelCombo.FormattingEnabled = True
        Me.DecelCombo.Location = New System.Drawing.Point(12, 131)
        Me.DecelCombo.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelCombo.Name = "DecelCombo"
        Me.DecelCombo.Size = New System.Drawing.Size(128, 21)
        Me.DecelCombo.TabIndex = 2
        '
        'AccelCombo
        '
        Me.AccelCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.AccelCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AccelCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccelCombo.FormattingEnabled = True
        Me.AccelCombo.Location = New System.Drawing.Point(12, 92)
        Me.AccelCombo.Margin = New System.Windows.Forms.Padding(2)
        Me.AccelCombo.Name = "AccelCombo"
        Me.AccelCombo.Size = New System.Drawing.Size(128, 21)
        Me.AccelCombo.TabIndex = 3
        '
        'HighSpeedText
        '
        Me.HighSpeedText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HighSpeedText.Location = New System.Drawing.Point(145, 27)
        Me.HighSpeedText.Margin = New System.Windows.Forms.Padding(2)
        Me.HighSpeedText.Name = "HighSpeedText"
        Me.HighSpeedText.Size = New System.Drawing.Size(76, 20)
        Me.HighSpeedText.TabIndex = 4
        '
        'LowSpeedText
        '
        Me.LowSpeedText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LowSpeedText.Location = New System.Drawing.Point(145, 68)
        Me.LowSpeedText.Margin = New System.Windows.Forms.Padding(2)
        Me.LowSpeedText.Name = "LowSpeedText"
        Me.LowSpeedText.Size = New System.Drawing.Size(76, 20)
        Me.LowSpeedText.TabIndex = 5
        '
        'AccelText
        '
        Me.AccelText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AccelText.Location = New System.Drawing.Point(145, 94)
        Me.AccelText.Margin = New System.Windows.Forms.Padding(2)
        Me.AccelText.Name = "AccelText"
        Me.AccelText.Size = New System.Drawing.Size(76, 20)
        Me.AccelText.TabIndex = 6
        '
        'DecelText
        '
        Me.DecelText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DecelText.Location = New System.Drawing.Point(145, 133)
        Me.DecelText.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelText.Name = "DecelText"
        Me.DecelText.Size = New System.Drawing.Size(76, 20)
        Me.DecelText.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(76, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Speed Settings"
        '
        'ControlTimer
        '
        Me.ControlTimer.Interval = 1
        '
        'TargetMoveM
        '
        Me.TargetMoveM.BackColor = System.Drawing.Color.LightGray
        Me.TargetMoveM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TargetMoveM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TargetMoveM.Location = New System.Drawing.Point(268, 245)
        Me.TargetMoveM.Margin = New System.Windows.Forms.Padding(2)
        Me.TargetMoveM.Name = "TargetMoveM"
        Me.TargetMoveM.Size = New System.Drawing.Size(82, 50)
        Me.TargetMoveM.TabIndex = 24
        Me.TargetMoveM.Text = "- Target Move"
        Me.TargetMoveM.UseVisualStyleBackColor = False
        '
        'TargetZeroMove
        '
        Me.TargetZeroMove.BackColor = System.Drawing.Color.LightGray
        Me.TargetZeroMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TargetZeroMove.Location = New System.Drawing.Point(268, 26)
        Me.TargetZeroMove.Margin = New System.Windows.Forms.Padding(2)
        Me.TargetZeroMove.Name = "TargetZeroMove"
        Me.TargetZeroMove.Size = New System.Drawing.Size(172, 50)
        Me.TargetZeroMove.TabIndex = 25
        Me.TargetZeroMove.Text = "Return to Zero"
        Me.TargetZeroMove.UseVisualStyleBackColor = False
        '
        'JogMonMinusButton
        '
        Me.JogMonMinusButton.BackColor = System.Drawing.Color.LightGray
        Me.JogMonMinusButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.JogMonMinusButton.Location = New System.Drawing.Point(268, 81)
        Me.JogMonMinusButton.Margin = New System.Windows.Forms.Padding(2)
        Me.JogMonMinusButton.Name = "JogMonMinusButton"
        Me.JogMonMinusButton.Size = New System.Drawing.Size(82, 50)
        Me.JogMonMinusButton.TabIndex = 26
        Me.JogMonMinusButton.Text = "- JOG  While Pressed"
        Me.JogMonMinusButton.UseVisualStyleBackColor = False
        '
        'JogPlusButton
        '
        Me.JogPlusButton.BackColor = System.Drawing.Color.LightGray
        Me.JogPlusButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.JogPlusButton.Location = New System.Drawing.Point(358, 81)
        Me.JogPlusButton.Margin = New System.Windows.Forms.Padding(2)
        Me.JogPlusButton.Name = "JogPlusButton"
        Me.JogPlusButton.Size = New System.Drawing.Size(82, 50)
        Me.JogPlusButton.TabIndex = 27
        Me.JogPlusButton.Text = "+ JOG While Pressed"
        Me.JogPlusButton.UseVisualStyleBackColor = False
        '
        'StopDecelButton
        '
        Me.StopDecelButton.BackColor = System.Drawing.Color.LightGray
        Me.StopDecelButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopDecelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopDecelButton.Location = New System.Drawing.Point(268, 191)
        Me.StopDecelButton.Margin = New System.Windows.Forms.Padding(2)
        Me.StopDecelButton.Name = "StopDecelButton"
        Me.StopDecelButton.Size = New System.Drawing.Size(172, 50)
        Me.StopDecelButton.TabIndex = 46
        Me.StopDecelButton.Text = "Ramp Stop"
        Me.StopDecelButton.UseVisualStyleBackColor = False
        '
        'StopImmedButton
        '
        Me.StopImmedButton.BackColor = System.Drawing.Color.LightGray
        Me.StopImmedButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopImmedButton.Location = New System.Drawing.Point(268, 299)
        Me.StopImmedButton.Margin = New System.Windows.Forms.Padding(2)
        Me.StopImmedButton.Name = "StopImmedButton"
        Me.StopImmedButton.Size = New System.Drawing.Size(172, 50)
        Me.StopImmedButton.TabIndex = 47
        Me.StopImmedButton.Text = "Abort"
        Me.StopImmedButton.UseVisualStyleBackColor = False
        '
        'AdvancedControl
        '
        Me.AdvancedControl.BackgroundImage = My.Resources.Resources.Settings
        Me.AdvancedControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AdvancedControl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AdvancedControl.Location = New System.Drawing.Point(446, 370)
        Me.AdvancedControl.Margin = New System.Windows.Forms.Padding(2)
        Me.AdvancedControl.Name = "AdvancedControl"
        Me.AdvancedControl.Size = New System.Drawing.Size(19, 20)
        Me.AdvancedControl.TabIndex = 128
        Me.ToolTip1.SetToolTip(Me.AdvancedControl, "Access Control Settings")
        Me.AdvancedControl.UseVisualStyleBackColor = True
        '
        'PerformStore
        '
        Me.PerformStore.BackColor = System.Drawing.Color.White
        Me.PerformStore.BackgroundImage = My.Resources.Resources.Save
        Me.PerformStore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PerformStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformStore.Location = New System.Drawing.Point(742, 419)
        Me.PerformStore.Margin = New System.Windows.Forms.Padding(2)
        Me.PerformStore.Name = "PerformStore"
        Me.PerformStore.Size = New System.Drawing.Size(20, 20)
        Me.PerformStore.TabIndex = 187
        Me.ToolTip1.SetToolTip(Me.PerformStore, "Save Settings to Flash")
        Me.PerformStore.UseVisualStyleBackColor = False
        '
        'TargetMoveP
        '
        Me.TargetMoveP.BackColor = System.Drawing.Color.LightGray
        Me.TargetMoveP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TargetMoveP.Location = New System.Drawing.Point(358, 245)
        Me.TargetMoveP.Margin = New System.Windows.Forms.Padding(2)
        Me.TargetMoveP.Name = "TargetMoveP"
        Me.TargetMoveP.Size = New System.Drawing.Size(82, 50)
        Me.TargetMoveP.TabIndex = 24
        Me.TargetMoveP.Text = "+ Target Move"
        Me.TargetMoveP.UseVisualStyleBackColor = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rbINC)
        Me.Panel11.Controls.Add(Me.rbABS)
        Me.Panel11.Location = New System.Drawing.Point(12, 310)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(124, 23)
        Me.Panel11.TabIndex = 109
        '
        'rbINC
        '
        Me.rbINC.AutoSize = True
        Me.rbINC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbINC.Location = New System.Drawing.Point(59, 3)
        Me.rbINC.Name = "rbINC"
        Me.rbINC.Size = New System.Drawing.Size(42, 17)
        Me.rbINC.TabIndex = 0
        Me.rbINC.Text = "INC"
        Me.rbINC.UseVisualStyleBackColor = True
        '
        'rbABS
        '
        Me.rbABS.AutoSize = True
        Me.rbABS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbABS.Location = New System.Drawing.Point(3, 3)
        Me.rbABS.Name = "rbABS"
        Me.rbABS.Size = New System.Drawing.Size(45, 17)
        Me.rbABS.TabIndex = 0
        Me.rbABS.Text = "ABS"
        Me.rbABS.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 294)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "Move Mode"
        '
        'btnJogMinus
        '
        Me.btnJogMinus.BackColor = System.Drawing.Color.LightGray
        Me.btnJogMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJogMinus.Location = New System.Drawing.Point(268, 136)
        Me.btnJogMinus.Margin = New System.Windows.Forms.Padding(2)
        Me.btnJogMinus.Name = "btnJogMinus"
        Me.btnJogMinus.Size = New System.Drawing.Size(82, 50)
        Me.btnJogMinus.TabIndex = 121
        Me.btnJogMinus.Text = "- JOG Until Stop"
        Me.btnJogMinus.UseVisualStyleBackColor = False
        '
        'btnJogPlus
        '
        Me.btnJogPlus.BackColor = System.Drawing.Color.LightGray
        Me.btnJogPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJogPlus.Location = New System.Drawing.Point(358, 136)
        Me.btnJogPlus.Margin = New System.Windows.Forms.Padding(2)
        Me.btnJogPlus.Name = "btnJogPlus"
        Me.btnJogPlus.Size = New System.Drawing.Size(82, 50)
        Me.btnJogPlus.TabIndex = 122
        Me.btnJogPlus.Text = "+ JOG Until Stop"
        Me.btnJogPlus.UseVisualStyleBackColor = False
        '
        'XCheckBox
        '
        Me.XCheckBox.AutoSize = True
        Me.XCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.XCheckBox.Location = New System.Drawing.Point(18, 198)
        Me.XCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.XCheckBox.Name = "XCheckBox"
        Me.XCheckBox.Size = New System.Drawing.Size(52, 17)
        Me.XCheckBox.TabIndex = 9
        Me.XCheckBox.Text = "X Axis"
        Me.XCheckBox.UseVisualStyleBackColor = True
        '
        'YCheckBox
        '
        Me.YCheckBox.AutoSize = True
        Me.YCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YCheckBox.Location = New System.Drawing.Point(18, 223)
        Me.YCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.YCheckBox.Name = "YCheckBox"
        Me.YCheckBox.Size = New System.Drawing.Size(52, 17)
        Me.YCheckBox.TabIndex = 10
        Me.YCheckBox.Text = "Y Axis"
        Me.YCheckBox.UseVisualStyleBackColor = True
        '
        'ZCheckBox
        '
        Me.ZCheckBox.AutoSize = True
        Me.ZCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZCheckBox.Location = New System.Drawing.Point(18, 247)
        Me.ZCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ZCheckBox.Name = "ZCheckBox"
        Me.ZCheckBox.Size = New System.Drawing.Size(52, 17)
        Me.ZCheckBox.TabIndex = 11
        Me.ZCheckBox.Text = "Z Axis"
        Me.ZCheckBox.UseVisualStyleBackColor = True
        '
        'UCheckBox
        '
        Me.UCheckBox.AutoSize = True
        Me.UCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UCheckBox.Location = New System.Drawing.Point(18, 271)
        Me.UCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.UCheckBox.Name = "UCheckBox"
        Me.UCheckBox.Size = New System.Drawing.Size(53, 17)
        Me.UCheckBox.TabIndex = 12
        Me.UCheckBox.Text = "U Axis"
        Me.UCheckBox.UseVisualStyleBackColor = True
        '
        'XTarget
        '
        Me.XTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XTarget.Location = New System.Drawing.Point(76, 197)
        Me.XTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.XTarget.Name = "XTarget"
        Me.XTarget.Size = New System.Drawing.Size(88, 20)
        Me.XTarget.TabIndex = 13
        '
        'YTarget
        '
        Me.YTarget.BackColor = System.Drawing.Color.White
        Me.YTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.YTarget.Location = New System.Drawing.Point(76, 221)
        Me.YTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.YTarget.Name = "YTarget"
        Me.YTarget.Size = New System.Drawing.Size(88, 20)
        Me.YTarget.TabIndex = 14
        '
        'ZTarget
        '
        Me.ZTarget.BackColor = System.Drawing.Color.White
        Me.ZTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZTarget.Location = New System.Drawing.Point(76, 247)
        Me.ZTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.ZTarget.Name = "ZTarget"
        Me.ZTarget.Size = New System.Drawing.Size(88, 20)
        Me.ZTarget.TabIndex = 15
        '
        'UTarget
        '
        Me.UTarget.BackColor = System.Drawing.Color.White
        Me.UTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UTarget.Location = New System.Drawing.Point(76, 271)
        Me.UTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.UTarget.Name = "UTarget"
        Me.UTarget.Size = New System.Drawing.Size(88, 20)
        Me.UTarget.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 177)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Move Select"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(79, 177)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Target Position"
        '
        'EO1
        '
        Me.EO1.BackColor = System.Drawing.Color.White
        Me.EO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EO1.Location = New System.Drawing.Point(179, 197)
        Me.EO1.Margin = New System.Windows.Forms.Padding(2)
        Me.EO1.Name = "EO1"
        Me.EO1.Size = New System.Drawing.Size(17, 17)
        Me.EO1.TabIndex = 19
        '
        'EO2
        '
        Me.EO2.BackColor = System.Drawing.Color.White
        Me.EO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EO2.Location = New System.Drawing.Point(179, 221)
        Me.EO2.Margin = New System.Windows.Forms.Padding(2)
        Me.EO2.Name = "EO2"
        Me.EO2.Size = New System.Drawing.Size(17, 17)
        Me.EO2.TabIndex = 20
        '
        'EO3
        '
        Me.EO3.BackColor = System.Drawing.Color.White
        Me.EO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EO3.Controls.Add(Me.Panel5)
        Me.EO3.Location = New System.Drawing.Point(179, 247)
        Me.EO3.Margin = New System.Windows.Forms.Padding(2)
        Me.EO3.Name = "EO3"
        Me.EO3.Size = New System.Drawing.Size(17, 17)
        Me.EO3.TabIndex = 21
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(17, -1)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(17, 17)
        Me.Panel5.TabIndex = 22
        '
        'EO4
        '
        Me.EO4.BackColor = System.Drawing.Color.White
        Me.EO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EO4.Location = New System.Drawing.Point(179, 271)
        Me.EO4.Margin = New System.Windows.Forms.Padding(2)
        Me.EO4.Name = "EO4"
        Me.EO4.Size = New System.Drawing.Size(17, 17)
        Me.EO4.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(167, 177)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Enable"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(211, 177)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "S-Curve"
        '
        'SCVu
        '
        Me.SCVu.BackColor = System.Drawing.Color.White
        Me.SCVu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SCVu.Location = New System.Drawing.Point(225, 271)
        Me.SCVu.Margin = New System.Windows.Forms.Padding(2)
        Me.SCVu.Name = "SCVu"
        Me.SCVu.Size = New System.Drawing.Size(17, 17)
        Me.SCVu.TabIndex = 126
        '
        'SCVz
        '
        Me.SCVz.BackColor = System.Drawing.Color.White
        Me.SCVz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SCVz.Location = New System.Drawing.Point(225, 247)
        Me.SCVz.Margin = New System.Windows.Forms.Padding(2)
        Me.SCVz.Name = "SCVz"
        Me.SCVz.Size = New System.Drawing.Size(17, 17)
        Me.SCVz.TabIndex = 125
        '
        'SCVy
        '
        Me.SCVy.BackColor = System.Drawing.Color.White
        Me.SCVy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SCVy.Location = New System.Drawing.Point(225, 222)
        Me.SCVy.Margin = New System.Windows.Forms.Padding(2)
        Me.SCVy.Name = "SCVy"
        Me.SCVy.Size = New System.Drawing.Size(17, 17)
        Me.SCVy.TabIndex = 124
        '
        'SCVx
        '
        Me.SCVx.BackColor = System.Drawing.Color.White
        Me.SCVx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SCVx.Location = New System.Drawing.Point(225, 197)
        Me.SCVx.Margin = New System.Windows.Forms.Padding(2)
        Me.SCVx.Name = "SCVx"
        Me.SCVx.Size = New System.Drawing.Size(17, 17)
        Me.SCVx.TabIndex = 123
        '
        'OFTCTarget
        '
        Me.OFTCTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OFTCTarget.Location = New System.Drawing.Point(624, 338)
        Me.OFTCTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.OFTCTarget.Name = "OFTCTarget"
        Me.OFTCTarget.Size = New System.Drawing.Size(67, 20)
        Me.OFTCTarget.TabIndex = 166
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(615, 321)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 13)
        Me.Label27.TabIndex = 165
        Me.Label27.Text = "Target Position"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(585, 321)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 164
        Me.Label28.Text = "Axis:"
        '
        'OFTCAxis
        '
        Me.OFTCAxis.BackColor = System.Drawing.SystemColors.Menu
        Me.OFTCAxis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OFTCAxis.FormattingEnabled = True
        Me.OFTCAxis.Location = New System.Drawing.Point(583, 336)
        Me.OFTCAxis.Margin = New System.Windows.Forms.Padding(2)
        Me.OFTCAxis.Name = "OFTCAxis"
        Me.OFTCAxis.Size = New System.Drawing.Size(38, 21)
        Me.OFTCAxis.TabIndex = 163
        '
        'PerformOFTC
        '
        Me.PerformOFTC.BackColor = System.Drawing.Color.LightGray
        Me.PerformOFTC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformOFTC.Location = New System.Drawing.Point(483, 315)
        Me.PerformOFTC.Margin = New System.Windows.Forms.Padding(2)
        Me.PerformOFTC.Name = "PerformOFTC"
        Me.PerformOFTC.Size = New System.Drawing.Size(90, 55)
        Me.PerformOFTC.TabIndex = 162
        Me.PerformOFTC.Text = "On-The-Fly Target Change"
        Me.PerformOFTC.UseVisualStyleBackColor = False
        '
        'ZIndexCountsU
        '
        Me.ZIndexCountsU.BackColor = System.Drawing.SystemColors.Menu
        Me.ZIndexCountsU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZIndexCountsU.FormattingEnabled = True
        Me.ZIndexCountsU.Location = New System.Drawing.Point(837, 110)
        Me.ZIndexCountsU.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexCountsU.Name = "ZIndexCountsU"
        Me.ZIndexCountsU.Size = New System.Drawing.Size(35, 21)
        Me.ZIndexCountsU.TabIndex = 161
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(822, 113)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 13)
        Me.Label24.TabIndex = 160
        Me.Label24.Text = "U:"
        '
        'ZIndexCountsZ
        '
        Me.ZIndexCountsZ.BackColor = System.Drawing.SystemColors.Menu
        Me.ZIndexCountsZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZIndexCountsZ.FormattingEnabled = True
        Me.ZIndexCountsZ.Location = New System.Drawing.Point(837, 88)
        Me.ZIndexCountsZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexCountsZ.Name = "ZIndexCountsZ"
        Me.ZIndexCountsZ.Size = New System.Drawing.Size(35, 21)
        Me.ZIndexCountsZ.TabIndex = 159
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(821, 91)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 13)
        Me.Label23.TabIndex = 158
        Me.Label23.Text = "Z:"
        '
        'ZIndexCountsY
        '
        Me.ZIndexCountsY.BackColor = System.Drawing.SystemColors.Menu
        Me.ZIndexCountsY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZIndexCountsY.FormattingEnabled = True
        Me.ZIndexCountsY.Location = New System.Drawing.Point(784, 110)
        Me.ZIndexCountsY.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexCountsY.Name = "ZIndexCountsY"
        Me.ZIndexCountsY.Size = New System.Drawing.Size(35, 21)
        Me.ZIndexCountsY.TabIndex = 157
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(767, 113)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 13)
        Me.Label22.TabIndex = 156
        Me.Label22.Text = "Y:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(765, 91)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 13)
        Me.Label16.TabIndex = 155
        Me.Label16.Text = "X:"
        '
        'ZIndexCountsX
        '
        Me.ZIndexCountsX.BackColor = System.Drawing.SystemColors.Menu
        Me.ZIndexCountsX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZIndexCountsX.FormattingEnabled = True
        Me.ZIndexCountsX.Location = New System.Drawing.Point(784, 88)
        Me.ZIndexCountsX.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexCountsX.Name = "ZIndexCountsX"
        Me.ZIndexCountsX.Size = New System.Drawing.Size(35, 21)
        Me.ZIndexCountsX.TabIndex = 154
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(787, 69)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 13)
        Me.Label21.TabIndex = 153
        Me.Label21.Text = "Z-Index Counts"
        '
        'ZCountDirection
        '
        Me.ZCountDirection.BackColor = System.Drawing.SystemColors.Menu
        Me.ZCountDirection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZCountDirection.FormattingEnabled = True
        Me.ZCountDirection.Location = New System.Drawing.Point(633, 107)
        Me.ZCountDirection.Margin = New System.Windows.Forms.Padding(2)
        Me.ZCountDirection.Name = "ZCountDirection"
        Me.ZCountDirection.Size = New System.Drawing.Size(46, 21)
        Me.ZCountDirection.TabIndex = 152
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(581, 110)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 151
        Me.Label20.Text = "Direction:"
        '
        'ZIndexMove
        '
        Me.ZIndexMove.BackColor = System.Drawing.Color.LightGray
        Me.ZIndexMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZIndexMove.Location = New System.Drawing.Point(483, 88)
        Me.ZIndexMove.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexMove.Name = "ZIndexMove"
        Me.ZIndexMove.Size = New System.Drawing.Size(90, 55)
        Me.ZIndexMove.TabIndex = 150
        Me.ZIndexMove.Text = "Z-Index Count Move"
        Me.ZIndexMove.UseVisualStyleBackColor = False
        '
        'HomeRoutine
        '
        Me.HomeRoutine.BackColor = System.Drawing.SystemColors.Menu
        Me.HomeRoutine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomeRoutine.FormattingEnabled = True
        Me.HomeRoutine.Location = New System.Drawing.Point(631, 25)
        Me.HomeRoutine.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeRoutine.Name = "HomeRoutine"
        Me.HomeRoutine.Size = New System.Drawing.Size(241, 21)
        Me.HomeRoutine.TabIndex = 149
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(577, 29)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 148
        Me.Label19.Text = "Routine:"
        '
        'HomeDirection
        '
        Me.HomeDirection.BackColor = System.Drawing.SystemColors.Menu
        Me.HomeDirection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomeDirection.FormattingEnabled = True
        Me.HomeDirection.Location = New System.Drawing.Point(631, 47)
        Me.HomeDirection.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeDirection.Name = "HomeDirection"
        Me.HomeDirection.Size = New System.Drawing.Size(48, 21)
        Me.HomeDirection.TabIndex = 147
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(577, 50)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 13)
        Me.Label18.TabIndex = 146
        Me.Label18.Text = "Direction:"
        '
        'HomeMoveButton
        '
        Me.HomeMoveButton.BackColor = System.Drawing.Color.LightGray
        Me.HomeMoveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomeMoveButton.Location = New System.Drawing.Point(483, 26)
        Me.HomeMoveButton.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeMoveButton.Name = "HomeMoveButton"
        Me.HomeMoveButton.Size = New System.Drawing.Size(90, 55)
        Me.HomeMoveButton.TabIndex = 145
        Me.HomeMoveButton.Text = "Home Routine Move"
        Me.HomeMoveButton.UseVisualStyleBackColor = False
        '
        'SSPDTarget
        '
        Me.SSPDTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSPDTarget.Location = New System.Drawing.Point(624, 271)
        Me.SSPDTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDTarget.Name = "SSPDTarget"
        Me.SSPDTarget.Size = New System.Drawing.Size(67, 20)
        Me.SSPDTarget.TabIndex = 144
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(621, 256)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "Target Speed"
        '
        'SSPDMode
        '
        Me.SSPDMode.BackColor = System.Drawing.SystemColors.Menu
        Me.SSPDMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SSPDMode.FormattingEnabled = True
        Me.SSPDMode.Location = New System.Drawing.Point(698, 271)
        Me.SSPDMode.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDMode.Name = "SSPDMode"
        Me.SSPDMode.Size = New System.Drawing.Size(46, 21)
        Me.SSPDMode.TabIndex = 142
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(701, 256)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 141
        Me.Label6.Text = "SSPDM"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(584, 256)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 140
        Me.Label7.Text = "Axis:"
        '
        'SSPDAxis
        '
        Me.SSPDAxis.BackColor = System.Drawing.SystemColors.Menu
        Me.SSPDAxis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SSPDAxis.FormattingEnabled = True
        Me.SSPDAxis.Location = New System.Drawing.Point(583, 271)
        Me.SSPDAxis.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDAxis.Name = "SSPDAxis"
        Me.SSPDAxis.Size = New System.Drawing.Size(38, 21)
        Me.SSPDAxis.TabIndex = 139
        '
        'PerformSSPD
        '
        Me.PerformSSPD.BackColor = System.Drawing.Color.LightGray
        Me.PerformSSPD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformSSPD.Location = New System.Drawing.Point(483, 253)
        Me.PerformSSPD.Margin = New System.Windows.Forms.Padding(2)
        Me.PerformSSPD.Name = "PerformSSPD"
        Me.PerformSSPD.Size = New System.Drawing.Size(90, 55)
        Me.PerformSSPD.TabIndex = 138
        Me.PerformSSPD.Text = "On-The-Fly Speed Change"
        Me.PerformSSPD.UseVisualStyleBackColor = False
        '
        'CIRSelect
        '
        Me.CIRSelect.AutoSize = True
        Me.CIRSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CIRSelect.Location = New System.Drawing.Point(4, 22)
        Me.CIRSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.CIRSelect.Name = "CIRSelect"
        Me.CIRSelect.Size = New System.Drawing.Size(50, 17)
        Me.CIRSelect.TabIndex = 137
        Me.CIRSelect.TabStop = True
        Me.CIRSelect.Text = "Circle"
        Me.CIRSelect.UseVisualStyleBackColor = True
        '
        'ARCSelect
        '
        Me.ARCSelect.AutoSize = True
        Me.ARCSelect.Checked = True
        Me.ARCSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ARCSelect.Location = New System.Drawing.Point(4, 2)
        Me.ARCSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.ARCSelect.Name = "ARCSelect"
        Me.ARCSelect.Size = New System.Drawing.Size(40, 17)
        Me.ARCSelect.TabIndex = 136
        Me.ARCSelect.TabStop = True
        Me.ARCSelect.Text = "Arc"
        Me.ARCSelect.UseVisualStyleBackColor = True
        '
        'ArcAngle
        '
        Me.ArcAngle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ArcAngle.Location = New System.Drawing.Point(719, 181)
        Me.ArcAngle.Margin = New System.Windows.Forms.Padding(2)
        Me.ArcAngle.Name = "ArcAngle"
        Me.ArcAngle.Size = New System.Drawing.Size(74, 20)
        Me.ArcAngle.TabIndex = 135
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(641, 182)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Target Angle"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(641, 160)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 133
        Me.Label11.Text = "Center Position"
        '
        'ArcCenter2
        '
        Me.ArcCenter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ArcCenter2.Location = New System.Drawing.Point(798, 159)
        Me.ArcCenter2.Margin = New System.Windows.Forms.Padding(2)
        Me.ArcCenter2.Name = "ArcCenter2"
        Me.ArcCenter2.Size = New System.Drawing.Size(74, 20)
        Me.ArcCenter2.TabIndex = 132
        '
        'ArcDirection
        '
        Me.ArcDirection.BackColor = System.Drawing.SystemColors.Menu
        Me.ArcDirection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ArcDirection.FormattingEnabled = True
        Me.ArcDirection.Location = New System.Drawing.Point(798, 179)
        Me.ArcDirection.Margin = New System.Windows.Forms.Padding(2)
        Me.ArcDirection.Name = "ArcDirection"
        Me.ArcDirection.Size = New System.Drawing.Size(74, 21)
        Me.ArcDirection.TabIndex = 131
        '
        'ArcCenter1
        '
        Me.ArcCenter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ArcCenter1.Location = New System.Drawing.Point(719, 159)
        Me.ArcCenter1.Margin = New System.Windows.Forms.Padding(2)
        Me.ArcCenter1.Name = "ArcCenter1"
        Me.ArcCenter1.Size = New System.Drawing.Size(74, 20)
        Me.ArcCenter1.TabIndex = 130
        '
        'ArcMoveButton
        '
        Me.ArcMoveButton.BackColor = System.Drawing.Color.LightGray
        Me.ArcMoveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ArcMoveButton.Location = New System.Drawing.Point(483, 149)
        Me.ArcMoveButton.Margin = New System.Windows.Forms.Padding(2)
        Me.ArcMoveButton.Name = "ArcMoveButton"
        Me.ArcMoveButton.Size = New System.Drawing.Size(90, 100)
        Me.ArcMoveButton.TabIndex = 129
        Me.ArcMoveButton.Text = "Arc/Circle Move"
        Me.ArcMoveButton.UseVisualStyleBackColor = False
        '
        'EXSTEnable
        '
        Me.EXSTEnable.AutoSize = True
        Me.EXSTEnable.CheckAlign = System.Drawing.ContentAlignment.TopRight
        Me.EXSTEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXSTEnable.Location = New System.Drawing.Point(481, 377)
        Me.EXSTEnable.Name = "EXSTEnable"
        Me.EXSTEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EXSTEnable.Size = New System.Drawing.Size(122, 17)
        Me.EXSTEnable.TabIndex = 189
        Me.EXSTEnable.Text = "Enable External Start"
        Me.EXSTEnable.UseVisualStyleBackColor = True
        '
        'EINTEnable
        '
        Me.EINTEnable.AutoSize = True
        Me.EINTEnable.CheckAlign = System.Drawing.ContentAlignment.TopRight
        Me.EINTEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EINTEnable.Location = New System.Drawing.Point(633, 377)
        Me.EINTEnable.Name = "EINTEnable"
        Me.EINTEnable.Size = New System.Drawing.Size(117, 17)
        Me.EINTEnable.TabIndex = 188
        Me.EINTEnable.Text = "Enable Interpolation"
        Me.EINTEnable.UseVisualStyleBackColor = True
        '
        'OutputModeU
        '
        Me.OutputModeU.BackColor = System.Drawing.SystemColors.Menu
        Me.OutputModeU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OutputModeU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputModeU.FormattingEnabled = True
        Me.OutputModeU.Location = New System.Drawing.Point(425, 446)
        Me.OutputModeU.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputModeU.Name = "OutputModeU"
        Me.OutputModeU.Size = New System.Drawing.Size(109, 21)
        Me.OutputModeU.TabIndex = 186
        '
        'OutputModeZ
        '
        Me.OutputModeZ.BackColor = System.Drawing.SystemColors.Menu
        Me.OutputModeZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OutputModeZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputModeZ.FormattingEnabled = True
        Me.OutputModeZ.Location = New System.Drawing.Point(425, 422)
        Me.OutputModeZ.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputModeZ.Name = "OutputModeZ"
        Me.OutputModeZ.Size = New System.Drawing.Size(109, 21)
        Me.OutputModeZ.TabIndex = 185
        '
        'OutputModeY
        '
        Me.OutputModeY.BackColor = System.Drawing.SystemColors.Menu
        Me.OutputModeY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OutputModeY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputModeY.FormattingEnabled = True
        Me.OutputModeY.Location = New System.Drawing.Point(65, 447)
        Me.OutputModeY.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputModeY.Name = "OutputModeY"
        Me.OutputModeY.Size = New System.Drawing.Size(109, 21)
        Me.OutputModeY.TabIndex = 184
        '
        'OutputModeX
        '
        Me.OutputModeX.BackColor = System.Drawing.SystemColors.Menu
        Me.OutputModeX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OutputModeX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputModeX.FormattingEnabled = True
        Me.OutputModeX.Location = New System.Drawing.Point(65, 423)
        Me.OutputModeX.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputModeX.Name = "OutputModeX"
        Me.OutputModeX.Size = New System.Drawing.Size(109, 21)
        Me.OutputModeX.TabIndex = 183
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(79, 404)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 182
        Me.Label17.Text = "Output Mode"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EnablePolHighU)
        Me.Panel4.Controls.Add(Me.EnablePolLowU)
        Me.Panel4.Location = New System.Drawing.Point(641, 445)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 18)
        Me.Panel4.TabIndex = 181
        '
        'EnablePolHighU
        '
        Me.EnablePolHighU.AutoSize = True
        Me.EnablePolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EnablePolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolHighU.Location = New System.Drawing.Point(34, 2)
        Me.EnablePolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolHighU.Name = "EnablePolHighU"
        Me.EnablePolHighU.Size = New System.Drawing.Size(32, 17)
        Me.EnablePolHighU.TabIndex = 32
        Me.EnablePolHighU.TabStop = True
        Me.EnablePolHighU.Text = "H"
        Me.EnablePolHighU.UseVisualStyleBackColor = True
        '
        'EnablePolLowU
        '
        Me.EnablePolLowU.AutoSize = True
        Me.EnablePolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolLowU.Location = New System.Drawing.Point(2, 2)
        Me.EnablePolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolLowU.Name = "EnablePolLowU"
        Me.EnablePolLowU.Size = New System.Drawing.Size(30, 17)
        Me.EnablePolLowU.TabIndex = 31
        Me.EnablePolLowU.TabStop = True
        Me.EnablePolLowU.Text = "L"
        Me.EnablePolLowU.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EnablePolHighZ)
        Me.Panel3.Controls.Add(Me.EnablePolLowZ)
        Me.Panel3.Location = New System.Drawing.Point(641, 420)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 18)
        Me.Panel3.TabIndex = 180
        '
        'EnablePolHighZ
        '
        Me.EnablePolHighZ.AutoSize = True
        Me.EnablePolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EnablePolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolHighZ.Location = New System.Drawing.Point(34, 2)
        Me.EnablePolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolHighZ.Name = "EnablePolHighZ"
        Me.EnablePolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.EnablePolHighZ.TabIndex = 32
        Me.EnablePolHighZ.TabStop = True
        Me.EnablePolHighZ.Text = "H"
        Me.EnablePolHighZ.UseVisualStyleBackColor = True
        '
        'EnablePolLowZ
        '
        Me.EnablePolLowZ.AutoSize = True
        Me.EnablePolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolLowZ.Location = New System.Drawing.Point(2, 2)
        Me.EnablePolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolLowZ.Name = "EnablePolLowZ"
        Me.EnablePolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.EnablePolLowZ.TabIndex = 31
        Me.EnablePolLowZ.TabStop = True
        Me.EnablePolLowZ.Text = "L"
        Me.EnablePolLowZ.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EnablePolHighY)
        Me.Panel2.Controls.Add(Me.EnablePolLowY)
        Me.Panel2.Location = New System.Drawing.Point(281, 447)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(64, 18)
        Me.Panel2.TabIndex = 179
        '
        'EnablePolHighY
        '
        Me.EnablePolHighY.AutoSize = True
        Me.EnablePolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EnablePolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolHighY.Location = New System.Drawing.Point(34, 2)
        Me.EnablePolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolHighY.Name = "EnablePolHighY"
        Me.EnablePolHighY.Size = New System.Drawing.Size(32, 17)
        Me.EnablePolHighY.TabIndex = 32
        Me.EnablePolHighY.TabStop = True
        Me.EnablePolHighY.Text = "H"
        Me.EnablePolHighY.UseVisualStyleBackColor = True
        '
        'EnablePolLowY
        '
        Me.EnablePolLowY.AutoSize = True
        Me.EnablePolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolLowY.Location = New System.Drawing.Point(2, 2)
        Me.EnablePolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolLowY.Name = "EnablePolLowY"
        Me.EnablePolLowY.Size = New System.Drawing.Size(30, 17)
        Me.EnablePolLowY.TabIndex = 31
        Me.EnablePolLowY.TabStop = True
        Me.EnablePolLowY.Text = "L"
        Me.EnablePolLowY.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EnablePolHighX)
        Me.Panel1.Controls.Add(Me.EnablePolLowX)
        Me.Panel1.Location = New System.Drawing.Point(281, 421)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 18)
        Me.Panel1.TabIndex = 178
        '
        'EnablePolHighX
        '
        Me.EnablePolHighX.AutoSize = True
        Me.EnablePolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EnablePolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolHighX.Location = New System.Drawing.Point(34, 2)
        Me.EnablePolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolHighX.Name = "EnablePolHighX"
        Me.EnablePolHighX.Size = New System.Drawing.Size(32, 17)
        Me.EnablePolHighX.TabIndex = 32
        Me.EnablePolHighX.TabStop = True
        Me.EnablePolHighX.Text = "H"
        Me.EnablePolHighX.UseVisualStyleBackColor = True
        '
        'EnablePolLowX
        '
        Me.EnablePolLowX.AutoSize = True
        Me.EnablePolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnablePolLowX.Location = New System.Drawing.Point(2, 2)
        Me.EnablePolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.EnablePolLowX.Name = "EnablePolLowX"
        Me.EnablePolLowX.Size = New System.Drawing.Size(30, 17)
        Me.EnablePolLowX.TabIndex = 31
        Me.EnablePolLowX.TabStop = True
        Me.EnablePolLowX.Text = "L"
        Me.EnablePolLowX.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(276, 404)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 13)
        Me.Label15.TabIndex = 177
        Me.Label15.Text = "Enable Polarity"
        '
        'EOBOOTU
        '
        Me.EOBOOTU.BackColor = System.Drawing.SystemColors.Menu
        Me.EOBOOTU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EOBOOTU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EOBOOTU.FormattingEnabled = True
        Me.EOBOOTU.Location = New System.Drawing.Point(545, 446)
        Me.EOBOOTU.Margin = New System.Windows.Forms.Padding(2)
        Me.EOBOOTU.Name = "EOBOOTU"
        Me.EOBOOTU.Size = New System.Drawing.Size(80, 21)
        Me.EOBOOTU.TabIndex = 176
        '
        'EOBOOTZ
        '
        Me.EOBOOTZ.BackColor = System.Drawing.SystemColors.Menu
        Me.EOBOOTZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EOBOOTZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EOBOOTZ.FormattingEnabled = True
        Me.EOBOOTZ.Location = New System.Drawing.Point(545, 422)
        Me.EOBOOTZ.Margin = New System.Windows.Forms.Padding(2)
        Me.EOBOOTZ.Name = "EOBOOTZ"
        Me.EOBOOTZ.Size = New System.Drawing.Size(80, 21)
        Me.EOBOOTZ.TabIndex = 175
        '
        'EOBOOTY
        '
        Me.EOBOOTY.BackColor = System.Drawing.SystemColors.Menu
        Me.EOBOOTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EOBOOTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EOBOOTY.FormattingEnabled = True
        Me.EOBOOTY.Location = New System.Drawing.Point(185, 447)
        Me.EOBOOTY.Margin = New System.Windows.Forms.Padding(2)
        Me.EOBOOTY.Name = "EOBOOTY"
        Me.EOBOOTY.Size = New System.Drawing.Size(80, 21)
        Me.EOBOOTY.TabIndex = 174
        '
        'EOBOOTX
        '
        Me.EOBOOTX.BackColor = System.Drawing.SystemColors.Menu
        Me.EOBOOTX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EOBOOTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EOBOOTX.FormattingEnabled = True
        Me.EOBOOTX.Location = New System.Drawing.Point(185, 423)
        Me.EOBOOTX.Margin = New System.Windows.Forms.Padding(2)
        Me.EOBOOTX.Name = "EOBOOTX"
        Me.EOBOOTX.Size = New System.Drawing.Size(80, 21)
        Me.EOBOOTX.TabIndex = 173
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(188, 404)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 172
        Me.Label14.Text = "Enable Boot"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(380, 449)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 171
        Me.Label13.Text = "U Axis"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(380, 424)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "Z Axis"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 450)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 13)
        Me.Label25.TabIndex = 169
        Me.Label25.Text = "Y Axis"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 426)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 13)
        Me.Label26.TabIndex = 168
        Me.Label26.Text = "X Axis"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(441, 404)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 13)
        Me.Label29.TabIndex = 192
        Me.Label29.Text = "Output Mode"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(635, 404)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 13)
        Me.Label30.TabIndex = 191
        Me.Label30.Text = "Enable Polarity"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(551, 404)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 13)
        Me.Label31.TabIndex = 190
        Me.Label31.Text = "Enable Boot"
        '
        'AutoSuggSSPDM
        '
        Me.AutoSuggSSPDM.AutoSize = True
        Me.AutoSuggSSPDM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AutoSuggSSPDM.Location = New System.Drawing.Point(585, 293)
        Me.AutoSuggSSPDM.Margin = New System.Windows.Forms.Padding(2)
        Me.AutoSuggSSPDM.Name = "AutoSuggSSPDM"
        Me.AutoSuggSSPDM.Size = New System.Drawing.Size(168, 17)
        Me.AutoSuggSSPDM.TabIndex = 195
        Me.AutoSuggSSPDM.Text = "Automatically Suggest SSPDM"
        Me.AutoSuggSSPDM.UseVisualStyleBackColor = True
        '
        'TargetMove
        '
        Me.TargetMove.BackColor = System.Drawing.Color.LightGray
        Me.TargetMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TargetMove.Location = New System.Drawing.Point(268, 245)
        Me.TargetMove.Margin = New System.Windows.Forms.Padding(2)
        Me.TargetMove.Name = "TargetMove"
        Me.TargetMove.Size = New System.Drawing.Size(172, 50)
        Me.TargetMove.TabIndex = 196
        Me.TargetMove.Text = "TargetMove"
        Me.TargetMove.UseVisualStyleBackColor = False
        '
        'ACCrate
        '
        Me.ACCrate.AutoSize = True
        Me.ACCrate.Location = New System.Drawing.Point(148, 116)
        Me.ACCrate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ACCrate.Name = "ACCrate"
        Me.ACCrate.Size = New System.Drawing.Size(28, 13)
        Me.ACCrate.TabIndex = 197
        Me.ACCrate.Text = "ACC"
        '
        'DECrate
        '
        Me.DECrate.AutoSize = True
        Me.DECrate.Location = New System.Drawing.Point(148, 155)
        Me.DECrate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.DECrate.Name = "DECrate"
        Me.DECrate.Size = New System.Drawing.Size(29, 13)
        Me.DECrate.TabIndex = 198
        Me.DECrate.Text = "DEC"
        '
        'cbAutoSetSSPDM
        '
        Me.cbAutoSetSSPDM.AutoSize = True
        Me.cbAutoSetSSPDM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAutoSetSSPDM.Location = New System.Drawing.Point(79, 48)
        Me.cbAutoSetSSPDM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAutoSetSSPDM.Name = "cbAutoSetSSPDM"
        Me.cbAutoSetSSPDM.Size = New System.Drawing.Size(145, 17)
        Me.cbAutoSetSSPDM.TabIndex = 199
        Me.cbAutoSetSSPDM.Text = "Automatically Set SSPDM"
        Me.cbAutoSetSSPDM.UseVisualStyleBackColor = True
        Me.cbAutoSetSSPDM.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(89, 155)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 200
        Me.Label32.Text = "DEC rate"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(89, 116)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 13)
        Me.Label33.TabIndex = 201
        Me.Label33.Text = "ACC rate"
        '
        'btneSTOP
        '
        Me.btneSTOP.BackgroundImage = CType(resources.GetObject("btneSTOP.BackgroundImage"), System.Drawing.Image)
        Me.btneSTOP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btneSTOP.Location = New System.Drawing.Point(164, 313)
        Me.btneSTOP.Name = "btneSTOP"
        Me.btneSTOP.Size = New System.Drawing.Size(89, 77)
        Me.btneSTOP.TabIndex = 203
        Me.btneSTOP.TabStop = False
        '
        'btnProfileBuilder
        '
        Me.btnProfileBuilder.BackColor = System.Drawing.Color.LightGray
        Me.btnProfileBuilder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileBuilder.Location = New System.Drawing.Point(12, 335)
        Me.btnProfileBuilder.Margin = New System.Windows.Forms.Padding(2)
        Me.btnProfileBuilder.Name = "btnProfileBuilder"
        Me.btnProfileBuilder.Size = New System.Drawing.Size(128, 55)
        Me.btnProfileBuilder.TabIndex = 204
        Me.btnProfileBuilder.Text = "Profile Builder"
        Me.btnProfileBuilder.UseVisualStyleBackColor = False
        '
        'lblSoftLimit
        '
        Me.lblSoftLimit.AutoSize = True
        Me.lblSoftLimit.Location = New System.Drawing.Point(183, 294)
        Me.lblSoftLimit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSoftLimit.Name = "lblSoftLimit"
        Me.lblSoftLimit.Size = New System.Drawing.Size(55, 13)
        Me.lblSoftLimit.TabIndex = 205
        Me.lblSoftLimit.Text = "Soft Limits"
        '
        'SFLx
        '
        Me.SFLx.BackColor = System.Drawing.Color.White
        Me.SFLx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SFLx.Location = New System.Drawing.Point(202, 197)
        Me.SFLx.Margin = New System.Windows.Forms.Padding(2)
        Me.SFLx.Name = "SFLx"
        Me.SFLx.Size = New System.Drawing.Size(17, 17)
        Me.SFLx.TabIndex = 20
        '
        'SFLy
        '
        Me.SFLy.BackColor = System.Drawing.Color.White
        Me.SFLy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SFLy.Location = New System.Drawing.Point(202, 221)
        Me.SFLy.Margin = New System.Windows.Forms.Padding(2)
        Me.SFLy.Name = "SFLy"
        Me.SFLy.Size = New System.Drawing.Size(17, 17)
        Me.SFLy.TabIndex = 21
        '
        'SFLz
        '
        Me.SFLz.BackColor = System.Drawing.Color.White
        Me.SFLz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SFLz.Location = New System.Drawing.Point(202, 247)
        Me.SFLz.Margin = New System.Windows.Forms.Padding(2)
        Me.SFLz.Name = "SFLz"
        Me.SFLz.Size = New System.Drawing.Size(17, 17)
        Me.SFLz.TabIndex = 206
        '
        'SFLu
        '
        Me.SFLu.BackColor = System.Drawing.Color.White
        Me.SFLu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SFLu.Location = New System.Drawing.Point(202, 271)
        Me.SFLu.Margin = New System.Windows.Forms.Padding(2)
        Me.SFLu.Name = "SFLu"
        Me.SFLu.Size = New System.Drawing.Size(17, 17)
        Me.SFLu.TabIndex = 207
        '
        'btnSoftLimit
        '
        Me.btnSoftLimit.BackColor = System.Drawing.Color.LightGray
        Me.btnSoftLimit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftLimit.Location = New System.Drawing.Point(268, 352)
        Me.btnSoftLimit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSoftLimit.Name = "btnSoftLimit"
        Me.btnSoftLimit.Size = New System.Drawing.Size(172, 38)
        Me.btnSoftLimit.TabIndex = 208
        Me.btnSoftLimit.Text = "Set Soft Limits"
        Me.btnSoftLimit.UseVisualStyleBackColor = False
        '
        'cbHomeLowSpeed
        '
        Me.cbHomeLowSpeed.AutoSize = True
        Me.cbHomeLowSpeed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbHomeLowSpeed.Location = New System.Drawing.Point(704, 51)
        Me.cbHomeLowSpeed.Margin = New System.Windows.Forms.Padding(2)
        Me.cbHomeLowSpeed.Name = "cbHomeLowSpeed"
        Me.cbHomeLowSpeed.Size = New System.Drawing.Size(121, 17)
        Me.cbHomeLowSpeed.TabIndex = 209
        Me.cbHomeLowSpeed.Text = "Home At Low Speed"
        Me.cbHomeLowSpeed.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label34)
        Me.Panel6.Controls.Add(Me.CIRTSelect)
        Me.Panel6.Controls.Add(Me.ARCTSelect)
        Me.Panel6.Controls.Add(Me.CIRSelect)
        Me.Panel6.Controls.Add(Me.ARCSelect)
        Me.Panel6.Location = New System.Drawing.Point(579, 151)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(62, 97)
        Me.Panel6.TabIndex = 210
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 41)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 13)
        Me.Label34.TabIndex = 140
        Me.Label34.Text = "Helix"
        '
        'CIRTSelect
        '
        Me.CIRTSelect.AutoSize = True
        Me.CIRTSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CIRTSelect.Location = New System.Drawing.Point(14, 73)
        Me.CIRTSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.CIRTSelect.Name = "CIRTSelect"
        Me.CIRTSelect.Size = New System.Drawing.Size(50, 17)
        Me.CIRTSelect.TabIndex = 139
        Me.CIRTSelect.TabStop = True
        Me.CIRTSelect.Text = "Circle"
        Me.CIRTSelect.UseVisualStyleBackColor = True
        '
        'ARCTSelect
        '
        Me.ARCTSelect.AutoSize = True
        Me.ARCTSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ARCTSelect.Location = New System.Drawing.Point(14, 56)
        Me.ARCTSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.ARCTSelect.Name = "ARCTSelect"
        Me.ARCTSelect.Size = New System.Drawing.Size(40, 17)
        Me.ARCTSelect.TabIndex = 138
        Me.ARCTSelect.Text = "Arc"
        Me.ARCTSelect.UseVisualStyleBackColor = True
        '
        'lblHelixWarn
        '
        Me.lblHelixWarn.AutoSize = True
        Me.lblHelixWarn.Location = New System.Drawing.Point(647, 210)
        Me.lblHelixWarn.Name = "lblHelixWarn"
        Me.lblHelixWarn.Size = New System.Drawing.Size(165, 13)
        Me.lblHelixWarn.TabIndex = 211
        Me.lblHelixWarn.Text = "Helix must uses X, Y, and Z axes."
        '
        'frmControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(881, 475)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblHelixWarn)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.cbHomeLowSpeed)
        Me.Controls.Add(Me.btnSoftLimit)
        Me.Controls.Add(Me.SFLu)
        Me.Controls.Add(Me.SFLz)
        Me.Controls.Add(Me.SFLy)
        Me.Controls.Add(Me.SFLx)
        Me.Controls.Add(Me.lblSoftLimit)
        Me.Controls.Add(Me.btnProfileBuilder)
        Me.Controls.Add(Me.btneSTOP)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.cbAutoSetSSPDM)
        Me.Controls.Add(Me.DECrate)
        Me.Controls.Add(Me.ACCrate)
        Me.Controls.Add(Me.TargetMove)
        Me.Controls.Add(Me.AutoSuggSSPDM)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.EXSTEnable)
        Me.Controls.Add(Me.EINTEnable)
        Me.Controls.Add(Me.PerformStore)
        Me.Controls.Add(Me.OutputModeU)
        Me.Controls.Add(Me.OutputModeZ)
        Me.Controls.Add(Me.OutputModeY)
        Me.Controls.Add(Me.OutputModeX)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.EOBOOTU)
        Me.Controls.Add(Me.EOBOOTZ)
        Me.Controls.Add(Me.EOBOOTY)
        Me.Controls.Add(Me.EOBOOTX)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.OFTCTarget)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.OFTCAxis)
        Me.Controls.Add(Me.PerformOFTC)
        Me.Controls.Add(Me.ZIndexCountsU)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ZIndexCountsZ)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ZIndexCountsY)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ZIndexCountsX)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ZCountDirection)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ZIndexMove)
        Me.Controls.Add(Me.HomeRoutine)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.HomeDirection)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.HomeMoveButton)
        Me.Controls.Add(Me.SSPDTarget)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.SSPDMode)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SSPDAxis)
        Me.Controls.Add(Me.PerformSSPD)
        Me.Controls.Add(Me.ArcAngle)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ArcCenter2)
        Me.Controls.Add(Me.ArcDirection)
        Me.Controls.Add(Me.ArcCenter1)
        Me.Controls.Add(Me.ArcMoveButton)
        Me.Controls.Add(Me.AdvancedControl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SCVu)
        Me.Controls.Add(Me.SCVz)
        Me.Controls.Add(Me.SCVy)
        Me.Controls.Add(Me.SCVx)
        Me.Controls.Add(Me.btnJogPlus)
        Me.Controls.Add(Me.btnJogMinus)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.StopImmedButton)
        Me.Controls.Add(Me.StopDecelButton)
        Me.Controls.Add(Me.JogPlusButton)
        Me.Controls.Add(Me.JogMonMinusButton)
        Me.Controls.Add(Me.TargetZeroMove)
        Me.Controls.Add(Me.TargetMoveP)
        Me.Controls.Add(Me.TargetMoveM)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EO4)
        Me.Controls.Add(Me.EO3)
        Me.Controls.Add(Me.EO2)
        Me.Controls.Add(Me.EO1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UTarget)
        Me.Controls.Add(Me.ZTarget)
        Me.Controls.Add(Me.YTarget)
        Me.Controls.Add(Me.XTarget)
        Me.Controls.Add(Me.UCheckBox)
        Me.Controls.Add(Me.ZCheckBox)
        Me.Controls.Add(Me.YCheckBox)
        Me.Controls.Add(Me.XCheckBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DecelText)
        Me.Controls.Add(Me.AccelText)
        Me.Controls.Add(Me.LowSpeedText)
        Me.Controls.Add(Me.HighSpeedText)
        Me.Controls.Add(Me.AccelCombo)
        Me.Controls.Add(Me.DecelCombo)
        Me.Controls.Add(Me.LowSpeedCombo)
        Me.Controls.Add(Me.HighSpeedCombo)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(897, 514)
        Me.MinimumSize = New System.Drawing.Size(485, 436)
        Me.Name = "frmControl"
        Me.Text = "Axis Control"
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.EO3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btneSTOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
