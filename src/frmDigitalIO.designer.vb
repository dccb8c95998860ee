Partial Class frmDigitalIO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DI4 = New System.Windows.Forms.Panel()
        Me.DI3 = New System.Windows.Forms.Panel()
        Me.DI2 = New System.Windows.Forms.Panel()
        Me.DI1 = New System.Windows.Forms.Panel()
        Me.DI_Latch = New System.Windows.Forms.Label()
        Me.DO4 = New System.Windows.Forms.Panel()
        Me.DO3 = New System.Windows.Forms.Panel()
        Me.DO2 = New System.Windows.Forms.Panel()
        Me.DO1 = New System.Windows.Forms.Panel()
        Me.DO_Sync = New System.Windows.Forms.Label()
        Me.TimerIO = New System.Windows.Forms.Timer(Me.components)
        Me.ExpandDigitalIO = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LatchEnableX = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LatchPosition = New System.Windows.Forms.Label()
        Me.LatchEncoder = New System.Windows.Forms.Label()
        Me.LatchStatusX = New System.Windows.Forms.TextBox()
        Me.LatchPositionX = New System.Windows.Forms.TextBox()
        Me.LatchEncoderX = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LatchStatusY = New System.Windows.Forms.TextBox()
        Me.LatchPositionY = New System.Windows.Forms.TextBox()
        Me.LatchEncoderY = New System.Windows.Forms.TextBox()
        Me.LatchPositionZ = New System.Windows.Forms.TextBox()
        Me.LatchEncoderZ = New System.Windows.Forms.TextBox()
        Me.LatchPositionU = New System.Windows.Forms.TextBox()
        Me.LatchEncoderU = New System.Windows.Forms.TextBox()
        Me.LatchStatusZ = New System.Windows.Forms.TextBox()
        Me.LatchStatusU = New System.Windows.Forms.TextBox()
        Me.LatchEnableY = New System.Windows.Forms.CheckBox()
        Me.LatchEnableZ = New System.Windows.Forms.CheckBox()
        Me.LatchEnableU = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.SyncPositionX = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SyncEnableX = New System.Windows.Forms.CheckBox()
        Me.SyncPositionY = New System.Windows.Forms.TextBox()
        Me.SyncPositionZ = New System.Windows.Forms.TextBox()
        Me.SyncPositionU = New System.Windows.Forms.TextBox()
        Me.SyncEnableY = New System.Windows.Forms.CheckBox()
        Me.SyncEnableZ = New System.Windows.Forms.CheckBox()
        Me.SyncEnableU = New System.Windows.Forms.CheckBox()
        Me.SyncSourceX = New System.Windows.Forms.ComboBox()
        Me.SyncSourceY = New System.Windows.Forms.ComboBox()
        Me.SyncSourceZ = New System.Windows.Forms.ComboBox()
        Me.SyncSourceU = New System.Windows.Forms.ComboBox()
        Me.SyncConfigX = New System.Windows.Forms.ComboBox()
        Me.SyncConfigY = New System.Windows.Forms.ComboBox()
        Me.SyncConfigZ = New System.Windows.Forms.ComboBox()
        Me.SyncConfigU = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DOBOOT4 = New System.Windows.Forms.Panel()
        Me.DOBOOT3 = New System.Windows.Forms.Panel()
        Me.DOBOOT2 = New System.Windows.Forms.Panel()
        Me.DOBOOT1 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PerformStore = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DOPPanel = New System.Windows.Forms.Panel()
        Me.DOPolHigh = New System.Windows.Forms.RadioButton()
        Me.DOPolLow = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DIPolHigh = New System.Windows.Forms.RadioButton()
        Me.DIPolLow = New System.Windows.Forms.RadioButton()
        Me.PWM2TrackBar = New System.Windows.Forms.TrackBar()
        Me.PWM1TrackBar = New System.Windows.Forms.TrackBar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.SYNCWOU = New System.Windows.Forms.CheckBox()
        Me.SYNCWOZ = New System.Windows.Forms.CheckBox()
        Me.SYNCWOY = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SYNCWOX = New System.Windows.Forms.CheckBox()
        Me.SYNMAXU = New System.Windows.Forms.TextBox()
        Me.SYNMINU = New System.Windows.Forms.TextBox()
        Me.SYNMAXZ = New System.Windows.Forms.TextBox()
        Me.SYNMINZ = New System.Windows.Forms.TextBox()
        Me.SYNMAXY = New System.Windows.Forms.TextBox()
        Me.SYNMINY = New System.Windows.Forms.TextBox()
        Me.SYNMAXX = New System.Windows.Forms.TextBox()
        Me.SYNMINX = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ModeOutX = New System.Windows.Forms.Label()
        Me.ModeInX = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ModeOutY = New System.Windows.Forms.Label()
        Me.ModeInY = New System.Windows.Forms.Label()
        Me.ModeOutU = New System.Windows.Forms.Label()
        Me.ModeOutZ = New System.Windows.Forms.Label()
        Me.ModeInU = New System.Windows.Forms.Label()
        Me.ModeInZ = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblPWM1 = New System.Windows.Forms.Label()
        Me.lblPWM2 = New System.Windows.Forms.Label()
        Me.DOPPanel.SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.PWM2TrackBar,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PWM1TrackBar,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'DI4
        '
        Me.DI4.BackColor = System.Drawing.Color.White
        Me.DI4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DI4.Location = New System.Drawing.Point(190, 55)
        Me.DI4.Name = "DI4"
        Me.DI4.Size = New System.Drawing.Size(25, 25)
        Me.DI4.TabIndex = 19
        '
        'DI3
        '
        Me.DI3.BackColor = System.Drawing.Color.White
        Me.DI3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DI3.Location = New System.Drawing.Point(153, 55)
        Me.DI3.Name = "DI3"
        Me.DI3.Size = New System.Drawing.Size(25, 25)
        Me.DI3.TabIndex = 18
        '
        'DI2
        '
        Me.DI2.BackColor = System.Drawing.Color.White
        Me.DI2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DI2.Location = New System.Drawing.Point(117, 55)
        Me.DI2.Name = "DI2"
        Me.DI2.Size = New System.Drawing.Size(25, 25)
        Me.DI2.TabIndex = 17
        '
        'DI1
        '
        Me.DI1.BackColor = System.Drawing.Color.White
        Me.DI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DI1.Location = New System.Drawing.Point(81, 55)
        Me.DI1.Name = "DI1"
        Me.DI1.Size = New System.Drawing.Size(25, 25)
        Me.DI1.TabIndex = 16
        '
        'DI_Latch
        '
        Me.DI_Latch.AutoSize = true
        Me.DI_Latch.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DI_Latch.Location = New System.Drawing.Point(16, 61)
        Me.DI_Latch.Name = "DI_Latch"
        Me.DI_Latch.Size = New System.Drawing.Size(48, 13)
        Me.DI_Latch.TabIndex = 15
        Me.DI_Latch.Text = "Digital In"
        '
        'DO4
        '
        Me.DO4.BackColor = System.Drawing.Color.White
        Me.DO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DO4.Location = New System.Drawing.Point(190, 7)
        Me.DO4.Name = "DO4"
        Me.DO4.Size = New System.Drawing.Size(25, 25)
        Me.DO4.TabIndex = 14
        '
        'DO3
        '
        Me.DO3.BackColor = System.Drawing.Color.White
        Me.DO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DO3.Location = New System.Drawing.Point(153, 7)
        Me.DO3.Name = "DO3"
        Me.DO3.Size = New System.Drawing.Size(25, 25)
        Me.DO3.TabIndex = 13
        '
        'DO2
        '
        Me.DO2.BackColor = System.Drawing.Color.White
        Me.DO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DO2.Location = New System.Drawing.Point(117, 7)
        Me.DO2.Name = "DO2"
        Me.DO2.Size = New System.Drawing.Size(25, 25)
        Me.DO2.TabIndex = 12
        '
        'DO1
        '
        Me.DO1.BackColor = System.Drawing.Color.White
        Me.DO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DO1.Location = New System.Drawing.Point(81, 7)
        Me.DO1.Name = "DO1"
        Me.DO1.Size = New System.Drawing.Size(25, 25)
        Me.DO1.TabIndex = 11
        '
        'DO_Sync
        '
        Me.DO_Sync.AutoSize = true
        Me.DO_Sync.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DO_Sync.Location = New System.Drawing.Point(8, 13)
        Me.DO_Sync.Name = "DO_Sync"
        Me.DO_Sync.Size = New System.Drawing.Size(56, 13)
        Me.DO_Sync.TabIndex = 10
        Me.DO_Sync.Text = "Digital Out"
        '
        'TimerIO
        '
        Me.TimerIO.Interval = 1
        '
        'ExpandDigitalIO
        '
        Me.ExpandDigitalIO.BackgroundImage = My.Resources.Resources.Settings
        Me.ExpandDigitalIO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExpandDigitalIO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExpandDigitalIO.Location = New System.Drawing.Point(245, 166)
        Me.ExpandDigitalIO.Name = "ExpandDigitalIO"
        Me.ExpandDigitalIO.Size = New System.Drawing.Size(25, 25)
        Me.ExpandDigitalIO.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.ExpandDigitalIO, "Access DIO Settings")
        Me.ExpandDigitalIO.UseVisualStyleBackColor = true
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(3, 359)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(371, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "-------------------------------------------------------------------------------------------"
        '
        'LatchEnableX
        '
        Me.LatchEnableX.AutoSize = true
        Me.LatchEnableX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchEnableX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEnableX.Location = New System.Drawing.Point(24, 235)
        Me.LatchEnableX.Name = "LatchEnableX"
        Me.LatchEnableX.Size = New System.Drawing.Size(12, 11)
        Me.LatchEnableX.TabIndex = 35
        Me.LatchEnableX.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(105, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Status"
        '
        'LatchPosition
        '
        Me.LatchPosition.AutoSize = true
        Me.LatchPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchPosition.Location = New System.Drawing.Point(187, 215)
        Me.LatchPosition.Name = "LatchPosition"
        Me.LatchPosition.Size = New System.Drawing.Size(73, 13)
        Me.LatchPosition.TabIndex = 37
        Me.LatchPosition.Text = "Pulse Position"
        '
        'LatchEncoder
        '
        Me.LatchEncoder.AutoSize = true
        Me.LatchEncoder.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEncoder.Location = New System.Drawing.Point(280, 215)
        Me.LatchEncoder.Name = "LatchEncoder"
        Me.LatchEncoder.Size = New System.Drawing.Size(87, 13)
        Me.LatchEncoder.TabIndex = 38
        Me.LatchEncoder.Text = "Encoder Position"
        '
        'LatchStatusX
        '
        Me.LatchStatusX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchStatusX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchStatusX.Location = New System.Drawing.Point(76, 235)
        Me.LatchStatusX.Name = "LatchStatusX"
        Me.LatchStatusX.Size = New System.Drawing.Size(94, 19)
        Me.LatchStatusX.TabIndex = 39
        '
        'LatchPositionX
        '
        Me.LatchPositionX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchPositionX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchPositionX.Location = New System.Drawing.Point(176, 235)
        Me.LatchPositionX.Name = "LatchPositionX"
        Me.LatchPositionX.Size = New System.Drawing.Size(94, 19)
        Me.LatchPositionX.TabIndex = 40
        Me.LatchPositionX.Text = "0"
        '
        'LatchEncoderX
        '
        Me.LatchEncoderX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchEncoderX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEncoderX.Location = New System.Drawing.Point(276, 235)
        Me.LatchEncoderX.Name = "LatchEncoderX"
        Me.LatchEncoderX.Size = New System.Drawing.Size(94, 19)
        Me.LatchEncoderX.TabIndex = 41
        Me.LatchEncoderX.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 215)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Enable"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.Location = New System.Drawing.Point(50, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "X"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(50, 263)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Y"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.Location = New System.Drawing.Point(50, 291)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Z"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.Location = New System.Drawing.Point(50, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "U"
        '
        'LatchStatusY
        '
        Me.LatchStatusY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchStatusY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchStatusY.Location = New System.Drawing.Point(76, 263)
        Me.LatchStatusY.Name = "LatchStatusY"
        Me.LatchStatusY.Size = New System.Drawing.Size(94, 19)
        Me.LatchStatusY.TabIndex = 51
        '
        'LatchPositionY
        '
        Me.LatchPositionY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchPositionY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchPositionY.Location = New System.Drawing.Point(176, 263)
        Me.LatchPositionY.Name = "LatchPositionY"
        Me.LatchPositionY.Size = New System.Drawing.Size(94, 19)
        Me.LatchPositionY.TabIndex = 52
        Me.LatchPositionY.Text = "0"
        '
        'LatchEncoderY
        '
        Me.LatchEncoderY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchEncoderY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEncoderY.Location = New System.Drawing.Point(276, 263)
        Me.LatchEncoderY.Name = "LatchEncoderY"
        Me.LatchEncoderY.Size = New System.Drawing.Size(94, 19)
        Me.LatchEncoderY.TabIndex = 53
        Me.LatchEncoderY.Text = "0"
        '
        'LatchPositionZ
        '
        Me.LatchPositionZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchPositionZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchPositionZ.Location = New System.Drawing.Point(176, 291)
        Me.LatchPositionZ.Name = "LatchPositionZ"
        Me.LatchPositionZ.Size = New System.Drawing.Size(94, 19)
        Me.LatchPositionZ.TabIndex = 54
        Me.LatchPositionZ.Text = "0"
        '
        'LatchEncoderZ
        '
        Me.LatchEncoderZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchEncoderZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEncoderZ.Location = New System.Drawing.Point(276, 291)
        Me.LatchEncoderZ.Name = "LatchEncoderZ"
        Me.LatchEncoderZ.Size = New System.Drawing.Size(94, 19)
        Me.LatchEncoderZ.TabIndex = 55
        Me.LatchEncoderZ.Text = "0"
        '
        'LatchPositionU
        '
        Me.LatchPositionU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchPositionU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchPositionU.Location = New System.Drawing.Point(176, 319)
        Me.LatchPositionU.Name = "LatchPositionU"
        Me.LatchPositionU.Size = New System.Drawing.Size(94, 19)
        Me.LatchPositionU.TabIndex = 56
        Me.LatchPositionU.Text = "0"
        '
        'LatchEncoderU
        '
        Me.LatchEncoderU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchEncoderU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEncoderU.Location = New System.Drawing.Point(276, 319)
        Me.LatchEncoderU.Name = "LatchEncoderU"
        Me.LatchEncoderU.Size = New System.Drawing.Size(94, 19)
        Me.LatchEncoderU.TabIndex = 57
        Me.LatchEncoderU.Text = "0"
        '
        'LatchStatusZ
        '
        Me.LatchStatusZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchStatusZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchStatusZ.Location = New System.Drawing.Point(76, 291)
        Me.LatchStatusZ.Name = "LatchStatusZ"
        Me.LatchStatusZ.Size = New System.Drawing.Size(94, 19)
        Me.LatchStatusZ.TabIndex = 58
        '
        'LatchStatusU
        '
        Me.LatchStatusU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatchStatusU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchStatusU.Location = New System.Drawing.Point(76, 319)
        Me.LatchStatusU.Name = "LatchStatusU"
        Me.LatchStatusU.Size = New System.Drawing.Size(94, 19)
        Me.LatchStatusU.TabIndex = 59
        '
        'LatchEnableY
        '
        Me.LatchEnableY.AutoSize = true
        Me.LatchEnableY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchEnableY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEnableY.Location = New System.Drawing.Point(24, 263)
        Me.LatchEnableY.Name = "LatchEnableY"
        Me.LatchEnableY.Size = New System.Drawing.Size(12, 11)
        Me.LatchEnableY.TabIndex = 60
        Me.LatchEnableY.UseVisualStyleBackColor = true
        '
        'LatchEnableZ
        '
        Me.LatchEnableZ.AutoSize = true
        Me.LatchEnableZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchEnableZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEnableZ.Location = New System.Drawing.Point(24, 291)
        Me.LatchEnableZ.Name = "LatchEnableZ"
        Me.LatchEnableZ.Size = New System.Drawing.Size(12, 11)
        Me.LatchEnableZ.TabIndex = 61
        Me.LatchEnableZ.UseVisualStyleBackColor = true
        '
        'LatchEnableU
        '
        Me.LatchEnableU.AutoSize = true
        Me.LatchEnableU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchEnableU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LatchEnableU.Location = New System.Drawing.Point(24, 319)
        Me.LatchEnableU.Name = "LatchEnableU"
        Me.LatchEnableU.Size = New System.Drawing.Size(12, 11)
        Me.LatchEnableU.TabIndex = 62
        Me.LatchEnableU.UseVisualStyleBackColor = true
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(8, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(371, 13)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "-------------------------------------------------------------------------------------------"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.Location = New System.Drawing.Point(464, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "U"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.Location = New System.Drawing.Point(464, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Z"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.Location = New System.Drawing.Point(464, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 13)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Y"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.Location = New System.Drawing.Point(464, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 13)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "X"
        '
        'SyncPositionX
        '
        Me.SyncPositionX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SyncPositionX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncPositionX.Location = New System.Drawing.Point(490, 34)
        Me.SyncPositionX.Name = "SyncPositionX"
        Me.SyncPositionX.Size = New System.Drawing.Size(66, 19)
        Me.SyncPositionX.TabIndex = 69
        Me.SyncPositionX.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.Location = New System.Drawing.Point(501, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "Position"
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.Location = New System.Drawing.Point(424, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "Enable"
        '
        'SyncEnableX
        '
        Me.SyncEnableX.AutoSize = true
        Me.SyncEnableX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncEnableX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncEnableX.Location = New System.Drawing.Point(438, 34)
        Me.SyncEnableX.Name = "SyncEnableX"
        Me.SyncEnableX.Size = New System.Drawing.Size(12, 11)
        Me.SyncEnableX.TabIndex = 70
        Me.SyncEnableX.UseVisualStyleBackColor = true
        '
        'SyncPositionY
        '
        Me.SyncPositionY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SyncPositionY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncPositionY.Location = New System.Drawing.Point(490, 62)
        Me.SyncPositionY.Name = "SyncPositionY"
        Me.SyncPositionY.Size = New System.Drawing.Size(66, 19)
        Me.SyncPositionY.TabIndex = 72
        Me.SyncPositionY.Text = "0"
        '
        'SyncPositionZ
        '
        Me.SyncPositionZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SyncPositionZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncPositionZ.Location = New System.Drawing.Point(490, 90)
        Me.SyncPositionZ.Name = "SyncPositionZ"
        Me.SyncPositionZ.Size = New System.Drawing.Size(66, 19)
        Me.SyncPositionZ.TabIndex = 73
        Me.SyncPositionZ.Text = "0"
        '
        'SyncPositionU
        '
        Me.SyncPositionU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SyncPositionU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncPositionU.Location = New System.Drawing.Point(490, 118)
        Me.SyncPositionU.Name = "SyncPositionU"
        Me.SyncPositionU.Size = New System.Drawing.Size(66, 19)
        Me.SyncPositionU.TabIndex = 74
        Me.SyncPositionU.Text = "0"
        '
        'SyncEnableY
        '
        Me.SyncEnableY.AutoSize = true
        Me.SyncEnableY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncEnableY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncEnableY.Location = New System.Drawing.Point(438, 62)
        Me.SyncEnableY.Name = "SyncEnableY"
        Me.SyncEnableY.Size = New System.Drawing.Size(12, 11)
        Me.SyncEnableY.TabIndex = 75
        Me.SyncEnableY.UseVisualStyleBackColor = true
        '
        'SyncEnableZ
        '
        Me.SyncEnableZ.AutoSize = true
        Me.SyncEnableZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncEnableZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncEnableZ.Location = New System.Drawing.Point(438, 90)
        Me.SyncEnableZ.Name = "SyncEnableZ"
        Me.SyncEnableZ.Size = New System.Drawing.Size(12, 11)
        Me.SyncEnableZ.TabIndex = 76
        Me.SyncEnableZ.UseVisualStyleBackColor = true
        '
        'SyncEnableU
        '
        Me.SyncEnableU.AutoSize = true
        Me.SyncEnableU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncEnableU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncEnableU.Location = New System.Drawing.Point(438, 118)
        Me.SyncEnableU.Name = "SyncEnableU"
        Me.SyncEnableU.Size = New System.Drawing.Size(12, 11)
        Me.SyncEnableU.TabIndex = 77
        Me.SyncEnableU.UseVisualStyleBackColor = true
        '
        'SyncSourceX
        '
        Me.SyncSourceX.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncSourceX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncSourceX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncSourceX.FormattingEnabled = true
        Me.SyncSourceX.Location = New System.Drawing.Point(562, 34)
        Me.SyncSourceX.Name = "SyncSourceX"
        Me.SyncSourceX.Size = New System.Drawing.Size(77, 21)
        Me.SyncSourceX.TabIndex = 78
        '
        'SyncSourceY
        '
        Me.SyncSourceY.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncSourceY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncSourceY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncSourceY.FormattingEnabled = true
        Me.SyncSourceY.Location = New System.Drawing.Point(562, 62)
        Me.SyncSourceY.Name = "SyncSourceY"
        Me.SyncSourceY.Size = New System.Drawing.Size(77, 21)
        Me.SyncSourceY.TabIndex = 79
        '
        'SyncSourceZ
        '
        Me.SyncSourceZ.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncSourceZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncSourceZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncSourceZ.FormattingEnabled = true
        Me.SyncSourceZ.Location = New System.Drawing.Point(562, 90)
        Me.SyncSourceZ.Name = "SyncSourceZ"
        Me.SyncSourceZ.Size = New System.Drawing.Size(77, 21)
        Me.SyncSourceZ.TabIndex = 80
        '
        'SyncSourceU
        '
        Me.SyncSourceU.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncSourceU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncSourceU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncSourceU.FormattingEnabled = true
        Me.SyncSourceU.Location = New System.Drawing.Point(562, 118)
        Me.SyncSourceU.Name = "SyncSourceU"
        Me.SyncSourceU.Size = New System.Drawing.Size(77, 21)
        Me.SyncSourceU.TabIndex = 81
        '
        'SyncConfigX
        '
        Me.SyncConfigX.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncConfigX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncConfigX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncConfigX.FormattingEnabled = true
        Me.SyncConfigX.Location = New System.Drawing.Point(645, 34)
        Me.SyncConfigX.Name = "SyncConfigX"
        Me.SyncConfigX.Size = New System.Drawing.Size(167, 21)
        Me.SyncConfigX.TabIndex = 82
        '
        'SyncConfigY
        '
        Me.SyncConfigY.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncConfigY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncConfigY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncConfigY.FormattingEnabled = true
        Me.SyncConfigY.Location = New System.Drawing.Point(645, 62)
        Me.SyncConfigY.Name = "SyncConfigY"
        Me.SyncConfigY.Size = New System.Drawing.Size(167, 21)
        Me.SyncConfigY.TabIndex = 83
        '
        'SyncConfigZ
        '
        Me.SyncConfigZ.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncConfigZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncConfigZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncConfigZ.FormattingEnabled = true
        Me.SyncConfigZ.Location = New System.Drawing.Point(645, 90)
        Me.SyncConfigZ.Name = "SyncConfigZ"
        Me.SyncConfigZ.Size = New System.Drawing.Size(167, 21)
        Me.SyncConfigZ.TabIndex = 84
        '
        'SyncConfigU
        '
        Me.SyncConfigU.BackColor = System.Drawing.SystemColors.Menu
        Me.SyncConfigU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SyncConfigU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SyncConfigU.FormattingEnabled = true
        Me.SyncConfigU.Location = New System.Drawing.Point(645, 118)
        Me.SyncConfigU.Name = "SyncConfigU"
        Me.SyncConfigU.Size = New System.Drawing.Size(167, 21)
        Me.SyncConfigU.TabIndex = 85
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.Location = New System.Drawing.Point(580, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "Source"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label18.Location = New System.Drawing.Point(680, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 13)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "Configuration"
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Location = New System.Drawing.Point(417, 158)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(403, 13)
        Me.Label19.TabIndex = 88
        Me.Label19.Text = "---------------------------------------------------------------------------------------------------"
        '
        'DOBOOT4
        '
        Me.DOBOOT4.BackColor = System.Drawing.Color.White
        Me.DOBOOT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DOBOOT4.Location = New System.Drawing.Point(357, 22)
        Me.DOBOOT4.Name = "DOBOOT4"
        Me.DOBOOT4.Size = New System.Drawing.Size(25, 25)
        Me.DOBOOT4.TabIndex = 93
        '
        'DOBOOT3
        '
        Me.DOBOOT3.BackColor = System.Drawing.Color.White
        Me.DOBOOT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DOBOOT3.Location = New System.Drawing.Point(326, 22)
        Me.DOBOOT3.Name = "DOBOOT3"
        Me.DOBOOT3.Size = New System.Drawing.Size(25, 25)
        Me.DOBOOT3.TabIndex = 92
        '
        'DOBOOT2
        '
        Me.DOBOOT2.BackColor = System.Drawing.Color.White
        Me.DOBOOT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DOBOOT2.Location = New System.Drawing.Point(295, 22)
        Me.DOBOOT2.Name = "DOBOOT2"
        Me.DOBOOT2.Size = New System.Drawing.Size(25, 25)
        Me.DOBOOT2.TabIndex = 91
        '
        'DOBOOT1
        '
        Me.DOBOOT1.BackColor = System.Drawing.Color.White
        Me.DOBOOT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DOBOOT1.Location = New System.Drawing.Point(264, 22)
        Me.DOBOOT1.Name = "DOBOOT1"
        Me.DOBOOT1.Size = New System.Drawing.Size(25, 25)
        Me.DOBOOT1.TabIndex = 90
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label20.Location = New System.Drawing.Point(263, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(121, 13)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "DO Status on Power Up"
        '
        'PerformStore
        '
        Me.PerformStore.BackColor = System.Drawing.Color.White
        Me.PerformStore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PerformStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformStore.Location = New System.Drawing.Point(276, 166)
        Me.PerformStore.Name = "PerformStore"
        Me.PerformStore.Size = New System.Drawing.Size(27, 25)
        Me.PerformStore.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.PerformStore, "Save Settings to Flash")
        Me.PerformStore.UseVisualStyleBackColor = false
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label21.Location = New System.Drawing.Point(323, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "DO Polarity"
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label22.Location = New System.Drawing.Point(324, 106)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "DI Polarity"
        '
        'DOPPanel
        '
        Me.DOPPanel.Controls.Add(Me.DOPolHigh)
        Me.DOPPanel.Controls.Add(Me.DOPolLow)
        Me.DOPPanel.Location = New System.Drawing.Point(296, 73)
        Me.DOPPanel.Name = "DOPPanel"
        Me.DOPPanel.Size = New System.Drawing.Size(86, 22)
        Me.DOPPanel.TabIndex = 100
        '
        'DOPolHigh
        '
        Me.DOPolHigh.AutoSize = true
        Me.DOPolHigh.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.DOPolHigh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DOPolHigh.Location = New System.Drawing.Point(50, 0)
        Me.DOPolHigh.Name = "DOPolHigh"
        Me.DOPolHigh.Size = New System.Drawing.Size(33, 17)
        Me.DOPolHigh.TabIndex = 32
        Me.DOPolHigh.TabStop = true
        Me.DOPolHigh.Text = "H"
        Me.DOPolHigh.UseVisualStyleBackColor = true
        '
        'DOPolLow
        '
        Me.DOPolLow.AutoSize = true
        Me.DOPolLow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DOPolLow.Location = New System.Drawing.Point(13, 0)
        Me.DOPolLow.Name = "DOPolLow"
        Me.DOPolLow.Size = New System.Drawing.Size(31, 17)
        Me.DOPolLow.TabIndex = 31
        Me.DOPolLow.TabStop = true
        Me.DOPolLow.Text = "L"
        Me.DOPolLow.UseVisualStyleBackColor = true
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DIPolHigh)
        Me.Panel1.Controls.Add(Me.DIPolLow)
        Me.Panel1.Location = New System.Drawing.Point(296, 122)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(86, 22)
        Me.Panel1.TabIndex = 101
        '
        'DIPolHigh
        '
        Me.DIPolHigh.AutoSize = true
        Me.DIPolHigh.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.DIPolHigh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DIPolHigh.Location = New System.Drawing.Point(50, 0)
        Me.DIPolHigh.Name = "DIPolHigh"
        Me.DIPolHigh.Size = New System.Drawing.Size(33, 17)
        Me.DIPolHigh.TabIndex = 32
        Me.DIPolHigh.TabStop = true
        Me.DIPolHigh.Text = "H"
        Me.DIPolHigh.UseVisualStyleBackColor = true
        '
        'DIPolLow
        '
        Me.DIPolLow.AutoSize = true
        Me.DIPolLow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DIPolLow.Location = New System.Drawing.Point(13, 0)
        Me.DIPolLow.Name = "DIPolLow"
        Me.DIPolLow.Size = New System.Drawing.Size(31, 17)
        Me.DIPolLow.TabIndex = 31
        Me.DIPolLow.TabStop = true
        Me.DIPolLow.Text = "L"
        Me.DIPolLow.UseVisualStyleBackColor = true
        '
        'PWM2TrackBar
        '
        Me.PWM2TrackBar.LargeChange = 1
        Me.PWM2TrackBar.Location = New System.Drawing.Point(66, 141)
        Me.PWM2TrackBar.Margin = New System.Windows.Forms.Padding(2)
        Me.PWM2TrackBar.Maximum = 99
        Me.PWM2TrackBar.Minimum = 1
        Me.PWM2TrackBar.Name = "PWM2TrackBar"
        Me.PWM2TrackBar.Size = New System.Drawing.Size(213, 45)
        Me.PWM2TrackBar.SmallChange = 10
        Me.PWM2TrackBar.TabIndex = 109
        Me.PWM2TrackBar.Value = 50
        '
        'PWM1TrackBar
        '
        Me.PWM1TrackBar.LargeChange = 1
        Me.PWM1TrackBar.Location = New System.Drawing.Point(66, 104)
        Me.PWM1TrackBar.Margin = New System.Windows.Forms.Padding(2)
        Me.PWM1TrackBar.Maximum = 99
        Me.PWM1TrackBar.Minimum = 1
        Me.PWM1TrackBar.Name = "PWM1TrackBar"
        Me.PWM1TrackBar.Size = New System.Drawing.Size(213, 45)
        Me.PWM1TrackBar.SmallChange = 10
        Me.PWM1TrackBar.TabIndex = 108
        Me.PWM1TrackBar.Value = 50
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 144)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "PWM 2 (%)"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 108)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 102
        Me.Label26.Text = "PWM 1 (%)"
        '
        'SYNCWOU
        '
        Me.SYNCWOU.AutoSize = true
        Me.SYNCWOU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SYNCWOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNCWOU.Location = New System.Drawing.Point(438, 282)
        Me.SYNCWOU.Name = "SYNCWOU"
        Me.SYNCWOU.Size = New System.Drawing.Size(12, 11)
        Me.SYNCWOU.TabIndex = 114
        Me.SYNCWOU.UseVisualStyleBackColor = true
        '
        'SYNCWOZ
        '
        Me.SYNCWOZ.AutoSize = true
        Me.SYNCWOZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SYNCWOZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNCWOZ.Location = New System.Drawing.Point(438, 254)
        Me.SYNCWOZ.Name = "SYNCWOZ"
        Me.SYNCWOZ.Size = New System.Drawing.Size(12, 11)
        Me.SYNCWOZ.TabIndex = 113
        Me.SYNCWOZ.UseVisualStyleBackColor = true
        '
        'SYNCWOY
        '
        Me.SYNCWOY.AutoSize = true
        Me.SYNCWOY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SYNCWOY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNCWOY.Location = New System.Drawing.Point(438, 226)
        Me.SYNCWOY.Name = "SYNCWOY"
        Me.SYNCWOY.Size = New System.Drawing.Size(12, 11)
        Me.SYNCWOY.TabIndex = 112
        Me.SYNCWOY.UseVisualStyleBackColor = true
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label23.Location = New System.Drawing.Point(464, 308)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 13)
        Me.Label23.TabIndex = 111
        Me.Label23.Text = "Sync Window"
        '
        'SYNCWOX
        '
        Me.SYNCWOX.AutoSize = true
        Me.SYNCWOX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SYNCWOX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNCWOX.Location = New System.Drawing.Point(438, 198)
        Me.SYNCWOX.Name = "SYNCWOX"
        Me.SYNCWOX.Size = New System.Drawing.Size(12, 11)
        Me.SYNCWOX.TabIndex = 110
        Me.SYNCWOX.UseVisualStyleBackColor = true
        '
        'SYNMAXU
        '
        Me.SYNMAXU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMAXU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMAXU.Location = New System.Drawing.Point(590, 282)
        Me.SYNMAXU.Name = "SYNMAXU"
        Me.SYNMAXU.Size = New System.Drawing.Size(94, 19)
        Me.SYNMAXU.TabIndex = 124
        Me.SYNMAXU.Text = "1000"
        '
        'SYNMINU
        '
        Me.SYNMINU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMINU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMINU.Location = New System.Drawing.Point(490, 282)
        Me.SYNMINU.Name = "SYNMINU"
        Me.SYNMINU.Size = New System.Drawing.Size(94, 19)
        Me.SYNMINU.TabIndex = 123
        Me.SYNMINU.Text = "0"
        '
        'SYNMAXZ
        '
        Me.SYNMAXZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMAXZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMAXZ.Location = New System.Drawing.Point(590, 254)
        Me.SYNMAXZ.Name = "SYNMAXZ"
        Me.SYNMAXZ.Size = New System.Drawing.Size(94, 19)
        Me.SYNMAXZ.TabIndex = 122
        Me.SYNMAXZ.Text = "1000"
        '
        'SYNMINZ
        '
        Me.SYNMINZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMINZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMINZ.Location = New System.Drawing.Point(490, 254)
        Me.SYNMINZ.Name = "SYNMINZ"
        Me.SYNMINZ.Size = New System.Drawing.Size(94, 19)
        Me.SYNMINZ.TabIndex = 121
        Me.SYNMINZ.Text = "0"
        '
        'SYNMAXY
        '
        Me.SYNMAXY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMAXY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMAXY.Location = New System.Drawing.Point(590, 226)
        Me.SYNMAXY.Name = "SYNMAXY"
        Me.SYNMAXY.Size = New System.Drawing.Size(94, 19)
        Me.SYNMAXY.TabIndex = 120
        Me.SYNMAXY.Text = "1000"
        '
        'SYNMINY
        '
        Me.SYNMINY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMINY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMINY.Location = New System.Drawing.Point(490, 226)
        Me.SYNMINY.Name = "SYNMINY"
        Me.SYNMINY.Size = New System.Drawing.Size(94, 19)
        Me.SYNMINY.TabIndex = 119
        Me.SYNMINY.Text = "0"
        '
        'SYNMAXX
        '
        Me.SYNMAXX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMAXX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMAXX.Location = New System.Drawing.Point(590, 198)
        Me.SYNMAXX.Name = "SYNMAXX"
        Me.SYNMAXX.Size = New System.Drawing.Size(94, 19)
        Me.SYNMAXX.TabIndex = 118
        Me.SYNMAXX.Text = "1000"
        '
        'SYNMINX
        '
        Me.SYNMINX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYNMINX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SYNMINX.Location = New System.Drawing.Point(490, 198)
        Me.SYNMINX.Name = "SYNMINX"
        Me.SYNMINX.Size = New System.Drawing.Size(94, 19)
        Me.SYNMINX.TabIndex = 117
        Me.SYNMINX.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label24.Location = New System.Drawing.Point(612, 178)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(51, 13)
        Me.Label24.TabIndex = 116
        Me.Label24.Text = "Maximum"
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label27.Location = New System.Drawing.Point(513, 178)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 115
        Me.Label27.Text = "Minimum"
        '
        'Label28
        '
        Me.Label28.AutoSize = true
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label28.Location = New System.Drawing.Point(50, 345)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 13)
        Me.Label28.TabIndex = 125
        Me.Label28.Text = "Latch Function"
        '
        'ModeOutX
        '
        Me.ModeOutX.AutoSize = true
        Me.ModeOutX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeOutX.Location = New System.Drawing.Point(74, 34)
        Me.ModeOutX.Name = "ModeOutX"
        Me.ModeOutX.Size = New System.Drawing.Size(39, 13)
        Me.ModeOutX.TabIndex = 126
        Me.ModeOutX.Text = "Output"
        Me.ModeOutX.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ModeInX
        '
        Me.ModeInX.AutoSize = true
        Me.ModeInX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeInX.Location = New System.Drawing.Point(76, 82)
        Me.ModeInX.Name = "ModeInX"
        Me.ModeInX.Size = New System.Drawing.Size(34, 13)
        Me.ModeInX.TabIndex = 127
        Me.ModeInX.Text = "Latch"
        '
        'Label29
        '
        Me.Label29.AutoSize = true
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label29.Location = New System.Drawing.Point(30, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 128
        Me.Label29.Text = "Mode"
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label30.Location = New System.Drawing.Point(30, 82)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 13)
        Me.Label30.TabIndex = 129
        Me.Label30.Text = "Mode"
        '
        'ModeOutY
        '
        Me.ModeOutY.AutoSize = true
        Me.ModeOutY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeOutY.Location = New System.Drawing.Point(110, 34)
        Me.ModeOutY.Name = "ModeOutY"
        Me.ModeOutY.Size = New System.Drawing.Size(39, 13)
        Me.ModeOutY.TabIndex = 130
        Me.ModeOutY.Text = "Output"
        Me.ModeOutY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ModeInY
        '
        Me.ModeInY.AutoSize = true
        Me.ModeInY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeInY.Location = New System.Drawing.Point(114, 82)
        Me.ModeInY.Name = "ModeInY"
        Me.ModeInY.Size = New System.Drawing.Size(31, 13)
        Me.ModeInY.TabIndex = 131
        Me.ModeInY.Text = "Input"
        '
        'ModeOutU
        '
        Me.ModeOutU.AutoSize = true
        Me.ModeOutU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeOutU.Location = New System.Drawing.Point(183, 34)
        Me.ModeOutU.Name = "ModeOutU"
        Me.ModeOutU.Size = New System.Drawing.Size(39, 13)
        Me.ModeOutU.TabIndex = 133
        Me.ModeOutU.Text = "Output"
        '
        'ModeOutZ
        '
        Me.ModeOutZ.AutoSize = true
        Me.ModeOutZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeOutZ.Location = New System.Drawing.Point(146, 34)
        Me.ModeOutZ.Name = "ModeOutZ"
        Me.ModeOutZ.Size = New System.Drawing.Size(39, 13)
        Me.ModeOutZ.TabIndex = 132
        Me.ModeOutZ.Text = "Output"
        Me.ModeOutZ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ModeInU
        '
        Me.ModeInU.AutoSize = true
        Me.ModeInU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeInU.Location = New System.Drawing.Point(187, 82)
        Me.ModeInU.Name = "ModeInU"
        Me.ModeInU.Size = New System.Drawing.Size(31, 13)
        Me.ModeInU.TabIndex = 135
        Me.ModeInU.Text = "Input"
        '
        'ModeInZ
        '
        Me.ModeInZ.AutoSize = true
        Me.ModeInZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ModeInZ.Location = New System.Drawing.Point(148, 82)
        Me.ModeInZ.Name = "ModeInZ"
        Me.ModeInZ.Size = New System.Drawing.Size(34, 13)
        Me.ModeInZ.TabIndex = 134
        Me.ModeInZ.Text = "Latch"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(464, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 136
        Me.Label3.Text = "Sync Function"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(424, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "Enable"
        '
        'Label31
        '
        Me.Label31.AutoSize = true
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label31.Location = New System.Drawing.Point(464, 281)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(15, 13)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "U"
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label32.Location = New System.Drawing.Point(464, 254)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 140
        Me.Label32.Text = "Z"
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label33.Location = New System.Drawing.Point(464, 226)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 13)
        Me.Label33.TabIndex = 139
        Me.Label33.Text = "Y"
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label34.Location = New System.Drawing.Point(464, 198)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 13)
        Me.Label34.TabIndex = 138
        Me.Label34.Text = "X"
        '
        'Line1
        '
        Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line1.Location = New System.Drawing.Point(400, 9)
        Me.Line1.Margin = New System.Windows.Forms.Padding(2)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(10, 349)
        Me.Line1.TabIndex = 159
        Me.Line1.UseVisualStyleBackColor = true
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.Location = New System.Drawing.Point(435, 359)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(371, 13)
        Me.Label35.TabIndex = 160
        Me.Label35.Text = "-------------------------------------------------------------------------------------------"
        '
        'lblPWM1
        '
        Me.lblPWM1.AutoSize = true
        Me.lblPWM1.Location = New System.Drawing.Point(28, 122)
        Me.lblPWM1.Name = "lblPWM1"
        Me.lblPWM1.Size = New System.Drawing.Size(30, 13)
        Me.lblPWM1.TabIndex = 161
        Me.lblPWM1.Text = "99%"
        '
        'lblPWM2
        '
        Me.lblPWM2.AutoSize = true
        Me.lblPWM2.Location = New System.Drawing.Point(28, 158)
        Me.lblPWM2.Name = "lblPWM2"
        Me.lblPWM2.Size = New System.Drawing.Size(30, 13)
        Me.lblPWM2.TabIndex = 162
        Me.lblPWM2.Text = "99%"
        '
        'frmDigitalIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(834, 361)
        Me.ControlBox = false
        Me.Controls.Add(Me.lblPWM2)
        Me.Controls.Add(Me.PerformStore)
        Me.Controls.Add(Me.ExpandDigitalIO)
        Me.Controls.Add(Me.PWM2TrackBar)
        Me.Controls.Add(Me.lblPWM1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ModeInU)
        Me.Controls.Add(Me.ModeInZ)
        Me.Controls.Add(Me.ModeOutU)
        Me.Controls.Add(Me.ModeOutZ)
        Me.Controls.Add(Me.ModeInY)
        Me.Controls.Add(Me.ModeOutY)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.ModeInX)
        Me.Controls.Add(Me.ModeOutX)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.SYNMAXU)
        Me.Controls.Add(Me.SYNMINU)
        Me.Controls.Add(Me.SYNMAXZ)
        Me.Controls.Add(Me.SYNMINZ)
        Me.Controls.Add(Me.SYNMAXY)
        Me.Controls.Add(Me.SYNMINY)
        Me.Controls.Add(Me.SYNMAXX)
        Me.Controls.Add(Me.SYNMINX)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.SYNCWOU)
        Me.Controls.Add(Me.SYNCWOZ)
        Me.Controls.Add(Me.SYNCWOY)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.SYNCWOX)
        Me.Controls.Add(Me.PWM1TrackBar)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DOPPanel)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.DOBOOT4)
        Me.Controls.Add(Me.DOBOOT3)
        Me.Controls.Add(Me.DOBOOT2)
        Me.Controls.Add(Me.DOBOOT1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.SyncConfigU)
        Me.Controls.Add(Me.SyncConfigZ)
        Me.Controls.Add(Me.SyncConfigY)
        Me.Controls.Add(Me.SyncConfigX)
        Me.Controls.Add(Me.SyncSourceU)
        Me.Controls.Add(Me.SyncSourceZ)
        Me.Controls.Add(Me.SyncSourceY)
        Me.Controls.Add(Me.SyncSourceX)
        Me.Controls.Add(Me.SyncEnableU)
        Me.Controls.Add(Me.SyncEnableZ)
        Me.Controls.Add(Me.SyncEnableY)
        Me.Controls.Add(Me.SyncPositionU)
        Me.Controls.Add(Me.SyncPositionZ)
        Me.Controls.Add(Me.SyncPositionY)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.SyncEnableX)
        Me.Controls.Add(Me.SyncPositionX)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LatchEnableU)
        Me.Controls.Add(Me.LatchEnableZ)
        Me.Controls.Add(Me.LatchEnableY)
        Me.Controls.Add(Me.LatchStatusU)
        Me.Controls.Add(Me.LatchStatusZ)
        Me.Controls.Add(Me.LatchEncoderU)
        Me.Controls.Add(Me.LatchPositionU)
        Me.Controls.Add(Me.LatchEncoderZ)
        Me.Controls.Add(Me.LatchPositionZ)
        Me.Controls.Add(Me.LatchEncoderY)
        Me.Controls.Add(Me.LatchPositionY)
        Me.Controls.Add(Me.LatchStatusY)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LatchEncoderX)
        Me.Controls.Add(Me.LatchPositionX)
        Me.Controls.Add(Me.LatchStatusX)
        Me.Controls.Add(Me.LatchEncoder)
        Me.Controls.Add(Me.LatchPosition)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LatchEnableX)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DI4)
        Me.Controls.Add(Me.DI3)
        Me.Controls.Add(Me.DI2)
        Me.Controls.Add(Me.DI1)
        Me.Controls.Add(Me.DI_Latch)
        Me.Controls.Add(Me.DO4)
        Me.Controls.Add(Me.DO3)
        Me.Controls.Add(Me.DO2)
        Me.Controls.Add(Me.DO1)
        Me.Controls.Add(Me.DO_Sync)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MaximumSize = New System.Drawing.Size(850, 400)
        Me.MinimumSize = New System.Drawing.Size(300, 239)
        Me.Name = "frmDigitalIO"
        Me.ShowIcon = false
        Me.Text = "Digital IO"
        Me.TopMost = true
        Me.DOPPanel.ResumeLayout(false)
        Me.DOPPanel.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        CType(Me.PWM2TrackBar,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PWM1TrackBar,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
