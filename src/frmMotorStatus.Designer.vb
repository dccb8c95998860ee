Partial Class frmMotorStatus
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PX = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PY = New System.Windows.Forms.TextBox()
        Me.PZ = New System.Windows.Forms.TextBox()
        Me.PU = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MSTX = New System.Windows.Forms.TextBox()
        Me.MSTY = New System.Windows.Forms.TextBox()
        Me.MSTZ = New System.Windows.Forms.TextBox()
        Me.MSTU = New System.Windows.Forms.TextBox()
        Me.PLimitX = New System.Windows.Forms.Panel()
        Me.HomeX = New System.Windows.Forms.Panel()
        Me.NLimitX = New System.Windows.Forms.Panel()
        Me.AlarmX = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PLimitY = New System.Windows.Forms.Panel()
        Me.HomeY = New System.Windows.Forms.Panel()
        Me.NLimitY = New System.Windows.Forms.Panel()
        Me.AlarmY = New System.Windows.Forms.Panel()
        Me.PLimitZ = New System.Windows.Forms.Panel()
        Me.HomeZ = New System.Windows.Forms.Panel()
        Me.NLimitZ = New System.Windows.Forms.Panel()
        Me.AlarmZ = New System.Windows.Forms.Panel()
        Me.PLimitU = New System.Windows.Forms.Panel()
        Me.HomeU = New System.Windows.Forms.Panel()
        Me.NLimitU = New System.Windows.Forms.Panel()
        Me.AlarmU = New System.Windows.Forms.Panel()
        Me.TimerMST = New System.Windows.Forms.Timer(Me.components)
        Me.PSU = New System.Windows.Forms.TextBox()
        Me.PSZ = New System.Windows.Forms.TextBox()
        Me.PSY = New System.Windows.Forms.TextBox()
        Me.PSX = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DecelU = New System.Windows.Forms.Panel()
        Me.DecelZ = New System.Windows.Forms.Panel()
        Me.DecelY = New System.Windows.Forms.Panel()
        Me.DecelX = New System.Windows.Forms.Panel()
        Me.PerformStore = New System.Windows.Forms.Button()
        Me.ExpandSettings = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LimPolHighU = New System.Windows.Forms.RadioButton()
        Me.LimPolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LimPolHighZ = New System.Windows.Forms.RadioButton()
        Me.LimPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LimPolHighY = New System.Windows.Forms.RadioButton()
        Me.LimPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LimPolHighX = New System.Windows.Forms.RadioButton()
        Me.LimPolLowX = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.HomePolHighU = New System.Windows.Forms.RadioButton()
        Me.HomePolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.HomePolHighZ = New System.Windows.Forms.RadioButton()
        Me.HomePolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.HomePolHighY = New System.Windows.Forms.RadioButton()
        Me.HomePolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.HomePolHighX = New System.Windows.Forms.RadioButton()
        Me.HomePolLowX = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.AlmPolHighU = New System.Windows.Forms.RadioButton()
        Me.AlmPolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.AlmPolHighZ = New System.Windows.Forms.RadioButton()
        Me.AlmPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.AlmPolHighY = New System.Windows.Forms.RadioButton()
        Me.AlmPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.AlmPolHighX = New System.Windows.Forms.RadioButton()
        Me.AlmPolLowX = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.DecPolHighU = New System.Windows.Forms.RadioButton()
        Me.DecPolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.DecPolHighZ = New System.Windows.Forms.RadioButton()
        Me.DecPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.DecPolHighY = New System.Windows.Forms.RadioButton()
        Me.DecPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.DecPolHighX = New System.Windows.Forms.RadioButton()
        Me.DecPolLowX = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ClearX = New System.Windows.Forms.Button()
        Me.ClearY = New System.Windows.Forms.Button()
        Me.ClearZ = New System.Windows.Forms.Button()
        Me.ClearU = New System.Windows.Forms.Button()
        Me.InPositionX = New System.Windows.Forms.Panel()
        Me.InPositionY = New System.Windows.Forms.Panel()
        Me.InPositionZ = New System.Windows.Forms.Panel()
        Me.InPositionU = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ClearOutX = New System.Windows.Forms.Panel()
        Me.ClearOutY = New System.Windows.Forms.Panel()
        Me.ClearOutZ = New System.Windows.Forms.Panel()
        Me.ClearOutU = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.INPPolHighX = New System.Windows.Forms.RadioButton()
        Me.INPPolLowX = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.INPPolHighY = New System.Windows.Forms.RadioButton()
        Me.INPPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.INPPolHighZ = New System.Windows.Forms.RadioButton()
        Me.INPPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.INPPolHighU = New System.Windows.Forms.RadioButton()
        Me.INPPolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.ERCPolHighX = New System.Windows.Forms.RadioButton()
        Me.ERCPolLowX = New System.Windows.Forms.RadioButton()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.ERCPolHighY = New System.Windows.Forms.RadioButton()
        Me.ERCPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.ERCPolHighZ = New System.Windows.Forms.RadioButton()
        Me.ERCPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.ERCPolHighU = New System.Windows.Forms.RadioButton()
        Me.ERCPolLowU = New System.Windows.Forms.RadioButton()
        Me.ExternalStart = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.EmergencyStop = New System.Windows.Forms.Panel()
        Me.ERCPXCombo = New System.Windows.Forms.ComboBox()
        Me.EnableINPX = New System.Windows.Forms.CheckBox()
        Me.Line1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ERCPYCombo = New System.Windows.Forms.ComboBox()
        Me.ERCPZCombo = New System.Windows.Forms.ComboBox()
        Me.ERCPUCombo = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ERCDXCombo = New System.Windows.Forms.ComboBox()
        Me.ERCDYCombo = New System.Windows.Forms.ComboBox()
        Me.ERCDZCombo = New System.Windows.Forms.ComboBox()
        Me.ERCDUCombo = New System.Windows.Forms.ComboBox()
        Me.txtMSTX = New System.Windows.Forms.TextBox()
        Me.txtMSTY = New System.Windows.Forms.TextBox()
        Me.txtMSTZ = New System.Windows.Forms.TextBox()
        Me.txtMSTU = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnClearX = New System.Windows.Forms.Button()
        Me.btnClearY = New System.Windows.Forms.Button()
        Me.btnClearZ = New System.Windows.Forms.Button()
        Me.btnClearU = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.EnableINPY = New System.Windows.Forms.CheckBox()
        Me.EnableINPZ = New System.Windows.Forms.CheckBox()
        Me.EnableINPU = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.EnableERCX = New System.Windows.Forms.ComboBox()
        Me.EnableERCY = New System.Windows.Forms.ComboBox()
        Me.EnableERCZ = New System.Windows.Forms.ComboBox()
        Me.EnableERCU = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DecelTypeComboX = New System.Windows.Forms.ComboBox()
        Me.DecelTypeComboY = New System.Windows.Forms.ComboBox()
        Me.DecelTypeComboZ = New System.Windows.Forms.ComboBox()
        Me.DecelTypeComboU = New System.Windows.Forms.ComboBox()
        Me.Line2 = New System.Windows.Forms.Button()
        Me.Line3 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.EnableSDU = New System.Windows.Forms.CheckBox()
        Me.EnableSDZ = New System.Windows.Forms.CheckBox()
        Me.EnableSDY = New System.Windows.Forms.CheckBox()
        Me.EnableSDX = New System.Windows.Forms.CheckBox()
        Me.LatchSDU = New System.Windows.Forms.CheckBox()
        Me.LatchSDZ = New System.Windows.Forms.CheckBox()
        Me.LatchSDY = New System.Windows.Forms.CheckBox()
        Me.LatchSDX = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.SSPDMU = New System.Windows.Forms.TextBox()
        Me.SSPDMZ = New System.Windows.Forms.TextBox()
        Me.SSPDMY = New System.Windows.Forms.TextBox()
        Me.SSPDMX = New System.Windows.Forms.TextBox()
        Me.btnSoftLimitSet = New System.Windows.Forms.Button()
        Me.lblSoftLimit = New System.Windows.Forms.Label()
        Me.btnSoftLimitStatus = New System.Windows.Forms.Button()
        Me.lblSoftLimitEnable = New System.Windows.Forms.Label()
        Me.cbTBD = New System.Windows.Forms.ComboBox()
        Me.lblTBD = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Button()
        Me.SFLu = New System.Windows.Forms.CheckBox()
        Me.SFLz = New System.Windows.Forms.CheckBox()
        Me.SFLy = New System.Windows.Forms.CheckBox()
        Me.SFLx = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Step Position"
        '
        'PX
        '
        Me.PX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PX.Location = New System.Drawing.Point(27, 25)
        Me.PX.Margin = New System.Windows.Forms.Padding(2)
        Me.PX.Name = "PX"
        Me.PX.Size = New System.Drawing.Size(62, 20)
        Me.PX.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "X"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 55)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Y"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 81)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Z"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 107)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "U"
        '
        'PY
        '
        Me.PY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PY.Location = New System.Drawing.Point(27, 51)
        Me.PY.Margin = New System.Windows.Forms.Padding(2)
        Me.PY.Name = "PY"
        Me.PY.Size = New System.Drawing.Size(62, 20)
        Me.PY.TabIndex = 13
        '
        'PZ
        '
        Me.PZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PZ.Location = New System.Drawing.Point(27, 77)
        Me.PZ.Margin = New System.Windows.Forms.Padding(2)
        Me.PZ.Name = "PZ"
        Me.PZ.Size = New System.Drawing.Size(62, 20)
        Me.PZ.TabIndex = 14
        '
        'PU
        '
        Me.PU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PU.Location = New System.Drawing.Point(27, 103)
        Me.PU.Margin = New System.Windows.Forms.Padding(2)
        Me.PU.Name = "PU"
        Me.PU.Size = New System.Drawing.Size(62, 20)
        Me.PU.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(200, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Status"
        '
        'MSTX
        '
        Me.MSTX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSTX.Location = New System.Drawing.Point(192, 25)
        Me.MSTX.Margin = New System.Windows.Forms.Padding(2)
        Me.MSTX.Name = "MSTX"
        Me.MSTX.Size = New System.Drawing.Size(62, 20)
        Me.MSTX.TabIndex = 20
        '
        'MSTY
        '
        Me.MSTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSTY.Location = New System.Drawing.Point(192, 51)
        Me.MSTY.Margin = New System.Windows.Forms.Padding(2)
        Me.MSTY.Name = "MSTY"
        Me.MSTY.Size = New System.Drawing.Size(62, 20)
        Me.MSTY.TabIndex = 21
        '
        'MSTZ
        '
        Me.MSTZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSTZ.Location = New System.Drawing.Point(192, 77)
        Me.MSTZ.Margin = New System.Windows.Forms.Padding(2)
        Me.MSTZ.Name = "MSTZ"
        Me.MSTZ.Size = New System.Drawing.Size(62, 20)
        Me.MSTZ.TabIndex = 22
        '
        'MSTU
        '
        Me.MSTU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSTU.Location = New System.Drawing.Point(192, 103)
        Me.MSTU.Margin = New System.Windows.Forms.Padding(2)
        Me.MSTU.Name = "MSTU"
        Me.MSTU.Size = New System.Drawing.Size(62, 20)
        Me.MSTU.TabIndex = 23
        '
        'PLimitX
        '
        Me.PLimitX.BackColor = System.Drawing.Color.White
        Me.PLimitX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PLimitX.Location = New System.Drawing.Point(361, 26)
        Me.PLimitX.Margin = New System.Windows.Forms.Padding(2)
        Me.PLimitX.Name = "PLimitX"
        Me.PLimitX.Size = New System.Drawing.Size(19, 18)
        Me.PLimitX.TabIndex = 24
        '
        'HomeX
        '
        Me.HomeX.BackColor = System.Drawing.Color.White
        Me.HomeX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HomeX.Location = New System.Drawing.Point(384, 26)
        Me.HomeX.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeX.Name = "HomeX"
        Me.HomeX.Size = New System.Drawing.Size(19, 18)
        Me.HomeX.TabIndex = 25
        '
        'NLimitX
        '
        Me.NLimitX.BackColor = System.Drawing.Color.White
        Me.NLimitX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NLimitX.Location = New System.Drawing.Point(407, 26)
        Me.NLimitX.Margin = New System.Windows.Forms.Padding(2)
        Me.NLimitX.Name = "NLimitX"
        Me.NLimitX.Size = New System.Drawing.Size(19, 18)
        Me.NLimitX.TabIndex = 26
        '
        'AlarmX
        '
        Me.AlarmX.BackColor = System.Drawing.Color.White
        Me.AlarmX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlarmX.Location = New System.Drawing.Point(430, 26)
        Me.AlarmX.Margin = New System.Windows.Forms.Padding(2)
        Me.AlarmX.Name = "AlarmX"
        Me.AlarmX.Size = New System.Drawing.Size(19, 18)
        Me.AlarmX.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(360, 6)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "+L"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(386, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "H"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(406, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "-L"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(421, 6)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Alarm"
        '
        'PLimitY
        '
        Me.PLimitY.BackColor = System.Drawing.Color.White
        Me.PLimitY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PLimitY.Location = New System.Drawing.Point(361, 52)
        Me.PLimitY.Margin = New System.Windows.Forms.Padding(2)
        Me.PLimitY.Name = "PLimitY"
        Me.PLimitY.Size = New System.Drawing.Size(19, 18)
        Me.PLimitY.TabIndex = 32
        '
        'HomeY
        '
        Me.HomeY.BackColor = System.Drawing.Color.White
        Me.HomeY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HomeY.Location = New System.Drawing.Point(384, 52)
        Me.HomeY.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeY.Name = "HomeY"
        Me.HomeY.Size = New System.Drawing.Size(19, 18)
        Me.HomeY.TabIndex = 33
        '
        'NLimitY
        '
        Me.NLimitY.BackColor = System.Drawing.Color.White
        Me.NLimitY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NLimitY.Location = New System.Drawing.Point(407, 52)
        Me.NLimitY.Margin = New System.Windows.Forms.Padding(2)
        Me.NLimitY.Name = "NLimitY"
        Me.NLimitY.Size = New System.Drawing.Size(19, 18)
        Me.NLimitY.TabIndex = 34
        '
        'AlarmY
        '
        Me.AlarmY.BackColor = System.Drawing.Color.White
        Me.AlarmY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlarmY.Location = New System.Drawing.Point(430, 52)
        Me.AlarmY.Margin = New System.Windows.Forms.Padding(2)
        Me.AlarmY.Name = "AlarmY"
        Me.AlarmY.Size = New System.Drawing.Size(19, 18)
        Me.AlarmY.TabIndex = 35
        '
        'PLimitZ
        '
        Me.PLimitZ.BackColor = System.Drawing.Color.White
        Me.PLimitZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PLimitZ.Location = New System.Drawing.Point(361, 78)
        Me.PLimitZ.Margin = New System.Windows.Forms.Padding(2)
        Me.PLimitZ.Name = "PLimitZ"
        Me.PLimitZ.Size = New System.Drawing.Size(19, 18)
        Me.PLimitZ.TabIndex = 36
        '
        'HomeZ
        '
        Me.HomeZ.BackColor = System.Drawing.Color.White
        Me.HomeZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HomeZ.Location = New System.Drawing.Point(384, 78)
        Me.HomeZ.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeZ.Name = "HomeZ"
        Me.HomeZ.Size = New System.Drawing.Size(19, 18)
        Me.HomeZ.TabIndex = 37
        '
        'NLimitZ
        '
        Me.NLimitZ.BackColor = System.Drawing.Color.White
        Me.NLimitZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NLimitZ.Location = New System.Drawing.Point(407, 78)
        Me.NLimitZ.Margin = New System.Windows.Forms.Padding(2)
        Me.NLimitZ.Name = "NLimitZ"
        Me.NLimitZ.Size = New System.Drawing.Size(19, 18)
        Me.NLimitZ.TabIndex = 38
        '
        'AlarmZ
        '
        Me.AlarmZ.BackColor = System.Drawing.Color.White
        Me.AlarmZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlarmZ.Location = New System.Drawing.Point(430, 78)
        Me.AlarmZ.Margin = New System.Windows.Forms.Padding(2)
        Me.AlarmZ.Name = "AlarmZ"
        Me.AlarmZ.Size = New System.Drawing.Size(19, 18)
        Me.AlarmZ.TabIndex = 39
        '
        'PLimitU
        '
        Me.PLimitU.BackColor = System.Drawing.Color.White
        Me.PLimitU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PLimitU.Location = New System.Drawing.Point(361, 104)
        Me.PLimitU.Margin = New System.Windows.Forms.Padding(2)
        Me.PLimitU.Name = "PLimitU"
        Me.PLimitU.Size = New System.Drawing.Size(19, 18)
        Me.PLimitU.TabIndex = 40
        '
        'HomeU
        '
        Me.HomeU.BackColor = System.Drawing.Color.White
        Me.HomeU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HomeU.Location = New System.Drawing.Point(384, 104)
        Me.HomeU.Margin = New System.Windows.Forms.Padding(2)
        Me.HomeU.Name = "HomeU"
        Me.HomeU.Size = New System.Drawing.Size(19, 18)
        Me.HomeU.TabIndex = 41
        '
        'NLimitU
        '
        Me.NLimitU.BackColor = System.Drawing.Color.White
        Me.NLimitU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NLimitU.Location = New System.Drawing.Point(407, 104)
        Me.NLimitU.Margin = New System.Windows.Forms.Padding(2)
        Me.NLimitU.Name = "NLimitU"
        Me.NLimitU.Size = New System.Drawing.Size(19, 18)
        Me.NLimitU.TabIndex = 42
        '
        'AlarmU
        '
        Me.AlarmU.BackColor = System.Drawing.Color.White
        Me.AlarmU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlarmU.Location = New System.Drawing.Point(430, 104)
        Me.AlarmU.Margin = New System.Windows.Forms.Padding(2)
        Me.AlarmU.Name = "AlarmU"
        Me.AlarmU.Size = New System.Drawing.Size(19, 18)
        Me.AlarmU.TabIndex = 43
        '
        'TimerMST
        '
        Me.TimerMST.Interval = 1
        '
        'PSU
        '
        Me.PSU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PSU.Location = New System.Drawing.Point(92, 103)
        Me.PSU.Margin = New System.Windows.Forms.Padding(2)
        Me.PSU.Name = "PSU"
        Me.PSU.Size = New System.Drawing.Size(62, 20)
        Me.PSU.TabIndex = 48
        '
        'PSZ
        '
        Me.PSZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PSZ.Location = New System.Drawing.Point(93, 77)
        Me.PSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.PSZ.Name = "PSZ"
        Me.PSZ.Size = New System.Drawing.Size(62, 20)
        Me.PSZ.TabIndex = 47
        '
        'PSY
        '
        Me.PSY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PSY.Location = New System.Drawing.Point(93, 51)
        Me.PSY.Margin = New System.Windows.Forms.Padding(2)
        Me.PSY.Name = "PSY"
        Me.PSY.Size = New System.Drawing.Size(62, 20)
        Me.PSY.TabIndex = 46
        '
        'PSX
        '
        Me.PSX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PSX.Location = New System.Drawing.Point(93, 25)
        Me.PSX.Margin = New System.Windows.Forms.Padding(2)
        Me.PSX.Name = "PSX"
        Me.PSX.Size = New System.Drawing.Size(62, 20)
        Me.PSX.TabIndex = 45
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(103, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Speed"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(452, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "SD"
        '
        'DecelU
        '
        Me.DecelU.BackColor = System.Drawing.Color.White
        Me.DecelU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DecelU.Location = New System.Drawing.Point(453, 104)
        Me.DecelU.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelU.Name = "DecelU"
        Me.DecelU.Size = New System.Drawing.Size(19, 18)
        Me.DecelU.TabIndex = 47
        '
        'DecelZ
        '
        Me.DecelZ.BackColor = System.Drawing.Color.White
        Me.DecelZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DecelZ.Location = New System.Drawing.Point(453, 78)
        Me.DecelZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelZ.Name = "DecelZ"
        Me.DecelZ.Size = New System.Drawing.Size(19, 18)
        Me.DecelZ.TabIndex = 46
        '
        'DecelY
        '
        Me.DecelY.BackColor = System.Drawing.Color.White
        Me.DecelY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DecelY.Location = New System.Drawing.Point(453, 52)
        Me.DecelY.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelY.Name = "DecelY"
        Me.DecelY.Size = New System.Drawing.Size(19, 18)
        Me.DecelY.TabIndex = 45
        '
        'DecelX
        '
        Me.DecelX.BackColor = System.Drawing.Color.White
        Me.DecelX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DecelX.Location = New System.Drawing.Point(453, 26)
        Me.DecelX.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelX.Name = "DecelX"
        Me.DecelX.Size = New System.Drawing.Size(19, 18)
        Me.DecelX.TabIndex = 44
        '
        'PerformStore
        '
        Me.PerformStore.BackColor = System.Drawing.Color.White
        Me.PerformStore.BackgroundImage = My.Resources.Resources.Save
        Me.PerformStore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PerformStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformStore.Location = New System.Drawing.Point(474, 144)
        Me.PerformStore.Margin = New System.Windows.Forms.Padding(2)
        Me.PerformStore.Name = "PerformStore"
        Me.PerformStore.Size = New System.Drawing.Size(20, 20)
        Me.PerformStore.TabIndex = 98
        Me.PerformStore.UseVisualStyleBackColor = False
        '
        'ExpandSettings
        '
        Me.ExpandSettings.BackgroundImage = My.Resources.Resources.Settings
        Me.ExpandSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExpandSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExpandSettings.Location = New System.Drawing.Point(498, 144)
        Me.ExpandSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.ExpandSettings.Name = "ExpandSettings"
        Me.ExpandSettings.Size = New System.Drawing.Size(19, 20)
        Me.ExpandSettings.TabIndex = 97
        Me.ExpandSettings.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LimPolHighU)
        Me.Panel3.Controls.Add(Me.LimPolLowU)
        Me.Panel3.Location = New System.Drawing.Point(542, 104)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(63, 19)
        Me.Panel3.TabIndex = 107
        '
        'LimPolHighU
        '
        Me.LimPolHighU.AutoSize = True
        Me.LimPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.LimPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolHighU.Location = New System.Drawing.Point(31, 0)
        Me.LimPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolHighU.Name = "LimPolHighU"
        Me.LimPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.LimPolHighU.TabIndex = 32
        Me.LimPolHighU.TabStop = True
        Me.LimPolHighU.Text = "H"
        Me.LimPolHighU.UseVisualStyleBackColor = True
        '
        'LimPolLowU
        '
        Me.LimPolLowU.AutoSize = True
        Me.LimPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolLowU.Location = New System.Drawing.Point(2, 0)
        Me.LimPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolLowU.Name = "LimPolLowU"
        Me.LimPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.LimPolLowU.TabIndex = 31
        Me.LimPolLowU.TabStop = True
        Me.LimPolLowU.Text = "L"
        Me.LimPolLowU.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LimPolHighZ)
        Me.Panel2.Controls.Add(Me.LimPolLowZ)
        Me.Panel2.Location = New System.Drawing.Point(542, 78)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(63, 19)
        Me.Panel2.TabIndex = 106
        '
        'LimPolHighZ
        '
        Me.LimPolHighZ.AutoSize = True
        Me.LimPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.LimPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolHighZ.Location = New System.Drawing.Point(31, 0)
        Me.LimPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolHighZ.Name = "LimPolHighZ"
        Me.LimPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.LimPolHighZ.TabIndex = 32
        Me.LimPolHighZ.TabStop = True
        Me.LimPolHighZ.Text = "H"
        Me.LimPolHighZ.UseVisualStyleBackColor = True
        '
        'LimPolLowZ
        '
        Me.LimPolLowZ.AutoSize = True
        Me.LimPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolLowZ.Location = New System.Drawing.Point(2, 0)
        Me.LimPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolLowZ.Name = "LimPolLowZ"
        Me.LimPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.LimPolLowZ.TabIndex = 31
        Me.LimPolLowZ.TabStop = True
        Me.LimPolLowZ.Text = "L"
        Me.LimPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LimPolHighY)
        Me.Panel1.Controls.Add(Me.LimPolLowY)
        Me.Panel1.Location = New System.Drawing.Point(542, 52)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(63, 19)
        Me.Panel1.TabIndex = 105
        '
        'LimPolHighY
        '
        Me.LimPolHighY.AutoSize = True
        Me.LimPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.LimPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolHighY.Location = New System.Drawing.Point(31, 0)
        Me.LimPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolHighY.Name = "LimPolHighY"
        Me.LimPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.LimPolHighY.TabIndex = 32
        Me.LimPolHighY.TabStop = True
        Me.LimPolHighY.Text = "H"
        Me.LimPolHighY.UseVisualStyleBackColor = True
        '
        'LimPolLowY
        '
        Me.LimPolLowY.AutoSize = True
        Me.LimPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolLowY.Location = New System.Drawing.Point(2, 0)
        Me.LimPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolLowY.Name = "LimPolLowY"
        Me.LimPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.LimPolLowY.TabIndex = 31
        Me.LimPolLowY.TabStop = True
        Me.LimPolLowY.Text = "L"
        Me.LimPolLowY.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LimPolHighX)
        Me.Panel5.Controls.Add(Me.LimPolLowX)
        Me.Panel5.Location = New System.Drawing.Point(542, 26)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(63, 19)
        Me.Panel5.TabIndex = 104
        '
        'LimPolHighX
        '
        Me.LimPolHighX.AutoSize = True
        Me.LimPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.LimPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolHighX.Location = New System.Drawing.Point(31, 0)
        Me.LimPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolHighX.Name = "LimPolHighX"
        Me.LimPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.LimPolHighX.TabIndex = 32
        Me.LimPolHighX.TabStop = True
        Me.LimPolHighX.Text = "H"
        Me.LimPolHighX.UseVisualStyleBackColor = True
        '
        'LimPolLowX
        '
        Me.LimPolLowX.AutoSize = True
        Me.LimPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimPolLowX.Location = New System.Drawing.Point(2, 0)
        Me.LimPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.LimPolLowX.Name = "LimPolLowX"
        Me.LimPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.LimPolLowX.TabIndex = 31
        Me.LimPolLowX.TabStop = True
        Me.LimPolLowX.Text = "L"
        Me.LimPolLowX.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(552, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Polarity"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.HomePolHighU)
        Me.Panel4.Controls.Add(Me.HomePolLowU)
        Me.Panel4.Location = New System.Drawing.Point(612, 104)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(63, 19)
        Me.Panel4.TabIndex = 112
        '
        'HomePolHighU
        '
        Me.HomePolHighU.AutoSize = True
        Me.HomePolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.HomePolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolHighU.Location = New System.Drawing.Point(31, 0)
        Me.HomePolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolHighU.Name = "HomePolHighU"
        Me.HomePolHighU.Size = New System.Drawing.Size(32, 17)
        Me.HomePolHighU.TabIndex = 32
        Me.HomePolHighU.TabStop = True
        Me.HomePolHighU.Text = "H"
        Me.HomePolHighU.UseVisualStyleBackColor = True
        '
        'HomePolLowU
        '
        Me.HomePolLowU.AutoSize = True
        Me.HomePolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolLowU.Location = New System.Drawing.Point(2, 0)
        Me.HomePolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolLowU.Name = "HomePolLowU"
        Me.HomePolLowU.Size = New System.Drawing.Size(30, 17)
        Me.HomePolLowU.TabIndex = 31
        Me.HomePolLowU.TabStop = True
        Me.HomePolLowU.Text = "L"
        Me.HomePolLowU.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.HomePolHighZ)
        Me.Panel6.Controls.Add(Me.HomePolLowZ)
        Me.Panel6.Location = New System.Drawing.Point(612, 78)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(63, 19)
        Me.Panel6.TabIndex = 111
        '
        'HomePolHighZ
        '
        Me.HomePolHighZ.AutoSize = True
        Me.HomePolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.HomePolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolHighZ.Location = New System.Drawing.Point(31, 0)
        Me.HomePolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolHighZ.Name = "HomePolHighZ"
        Me.HomePolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.HomePolHighZ.TabIndex = 32
        Me.HomePolHighZ.TabStop = True
        Me.HomePolHighZ.Text = "H"
        Me.HomePolHighZ.UseVisualStyleBackColor = True
        '
        'HomePolLowZ
        '
        Me.HomePolLowZ.AutoSize = True
        Me.HomePolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolLowZ.Location = New System.Drawing.Point(2, 0)
        Me.HomePolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolLowZ.Name = "HomePolLowZ"
        Me.HomePolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.HomePolLowZ.TabIndex = 31
        Me.HomePolLowZ.TabStop = True
        Me.HomePolLowZ.Text = "L"
        Me.HomePolLowZ.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.HomePolHighY)
        Me.Panel7.Controls.Add(Me.HomePolLowY)
        Me.Panel7.Location = New System.Drawing.Point(612, 52)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(63, 19)
        Me.Panel7.TabIndex = 110
        '
        'HomePolHighY
        '
        Me.HomePolHighY.AutoSize = True
        Me.HomePolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.HomePolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolHighY.Location = New System.Drawing.Point(31, 0)
        Me.HomePolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolHighY.Name = "HomePolHighY"
        Me.HomePolHighY.Size = New System.Drawing.Size(32, 17)
        Me.HomePolHighY.TabIndex = 32
        Me.HomePolHighY.TabStop = True
        Me.HomePolHighY.Text = "H"
        Me.HomePolHighY.UseVisualStyleBackColor = True
        '
        'HomePolLowY
        '
        Me.HomePolLowY.AutoSize = True
        Me.HomePolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolLowY.Location = New System.Drawing.Point(2, 0)
        Me.HomePolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolLowY.Name = "HomePolLowY"
        Me.HomePolLowY.Size = New System.Drawing.Size(30, 17)
        Me.HomePolLowY.TabIndex = 31
        Me.HomePolLowY.TabStop = True
        Me.HomePolLowY.Text = "L"
        Me.HomePolLowY.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.HomePolHighX)
        Me.Panel8.Controls.Add(Me.HomePolLowX)
        Me.Panel8.Location = New System.Drawing.Point(612, 26)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(63, 19)
        Me.Panel8.TabIndex = 109
        '
        'HomePolHighX
        '
        Me.HomePolHighX.AutoSize = True
        Me.HomePolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.HomePolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolHighX.Location = New System.Drawing.Point(31, 0)
        Me.HomePolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolHighX.Name = "HomePolHighX"
        Me.HomePolHighX.Size = New System.Drawing.Size(32, 17)
        Me.HomePolHighX.TabIndex = 32
        Me.HomePolHighX.TabStop = True
        Me.HomePolHighX.Text = "H"
        Me.HomePolHighX.UseVisualStyleBackColor = True
        '
        'HomePolLowX
        '
        Me.HomePolLowX.AutoSize = True
        Me.HomePolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HomePolLowX.Location = New System.Drawing.Point(2, 0)
        Me.HomePolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.HomePolLowX.Name = "HomePolLowX"
        Me.HomePolLowX.Size = New System.Drawing.Size(30, 17)
        Me.HomePolLowX.TabIndex = 31
        Me.HomePolLowX.TabStop = True
        Me.HomePolLowX.Text = "L"
        Me.HomePolLowX.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(619, 6)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Polarity"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.AlmPolHighU)
        Me.Panel9.Controls.Add(Me.AlmPolLowU)
        Me.Panel9.Location = New System.Drawing.Point(681, 104)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(63, 19)
        Me.Panel9.TabIndex = 117
        '
        'AlmPolHighU
        '
        Me.AlmPolHighU.AutoSize = True
        Me.AlmPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.AlmPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolHighU.Location = New System.Drawing.Point(31, 0)
        Me.AlmPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolHighU.Name = "AlmPolHighU"
        Me.AlmPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.AlmPolHighU.TabIndex = 32
        Me.AlmPolHighU.TabStop = True
        Me.AlmPolHighU.Text = "H"
        Me.AlmPolHighU.UseVisualStyleBackColor = True
        '
        'AlmPolLowU
        '
        Me.AlmPolLowU.AutoSize = True
        Me.AlmPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolLowU.Location = New System.Drawing.Point(2, 0)
        Me.AlmPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolLowU.Name = "AlmPolLowU"
        Me.AlmPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.AlmPolLowU.TabIndex = 31
        Me.AlmPolLowU.TabStop = True
        Me.AlmPolLowU.Text = "L"
        Me.AlmPolLowU.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.AlmPolHighZ)
        Me.Panel10.Controls.Add(Me.AlmPolLowZ)
        Me.Panel10.Location = New System.Drawing.Point(681, 78)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(63, 19)
        Me.Panel10.TabIndex = 116
        '
        'AlmPolHighZ
        '
        Me.AlmPolHighZ.AutoSize = True
        Me.AlmPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.AlmPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolHighZ.Location = New System.Drawing.Point(31, 0)
        Me.AlmPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolHighZ.Name = "AlmPolHighZ"
        Me.AlmPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.AlmPolHighZ.TabIndex = 32
        Me.AlmPolHighZ.TabStop = True
        Me.AlmPolHighZ.Text = "H"
        Me.AlmPolHighZ.UseVisualStyleBackColor = True
        '
        'AlmPolLowZ
        '
        Me.AlmPolLowZ.AutoSize = True
        Me.AlmPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolLowZ.Location = New System.Drawing.Point(2, 0)
        Me.AlmPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolLowZ.Name = "AlmPolLowZ"
        Me.AlmPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.AlmPolLowZ.TabIndex = 31
        Me.AlmPolLowZ.TabStop = True
        Me.AlmPolLowZ.Text = "L"
        Me.AlmPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.AlmPolHighY)
        Me.Panel11.Controls.Add(Me.AlmPolLowY)
        Me.Panel11.Location = New System.Drawing.Point(681, 52)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(63, 19)
        Me.Panel11.TabIndex = 115
        '
        'AlmPolHighY
        '
        Me.AlmPolHighY.AutoSize = True
        Me.AlmPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.AlmPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolHighY.Location = New System.Drawing.Point(31, 0)
        Me.AlmPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolHighY.Name = "AlmPolHighY"
        Me.AlmPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.AlmPolHighY.TabIndex = 32
        Me.AlmPolHighY.TabStop = True
        Me.AlmPolHighY.Text = "H"
        Me.AlmPolHighY.UseVisualStyleBackColor = True
        '
        'AlmPolLowY
        '
        Me.AlmPolLowY.AutoSize = True
        Me.AlmPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolLowY.Location = New System.Drawing.Point(2, 0)
        Me.AlmPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolLowY.Name = "AlmPolLowY"
        Me.AlmPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.AlmPolLowY.TabIndex = 31
        Me.AlmPolLowY.TabStop = True
        Me.AlmPolLowY.Text = "L"
        Me.AlmPolLowY.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.AlmPolHighX)
        Me.Panel12.Controls.Add(Me.AlmPolLowX)
        Me.Panel12.Location = New System.Drawing.Point(681, 26)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(63, 19)
        Me.Panel12.TabIndex = 114
        '
        'AlmPolHighX
        '
        Me.AlmPolHighX.AutoSize = True
        Me.AlmPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.AlmPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolHighX.Location = New System.Drawing.Point(31, 0)
        Me.AlmPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolHighX.Name = "AlmPolHighX"
        Me.AlmPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.AlmPolHighX.TabIndex = 32
        Me.AlmPolHighX.TabStop = True
        Me.AlmPolHighX.Text = "H"
        Me.AlmPolHighX.UseVisualStyleBackColor = True
        '
        'AlmPolLowX
        '
        Me.AlmPolLowX.AutoSize = True
        Me.AlmPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlmPolLowX.Location = New System.Drawing.Point(2, 0)
        Me.AlmPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmPolLowX.Name = "AlmPolLowX"
        Me.AlmPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.AlmPolLowX.TabIndex = 31
        Me.AlmPolLowX.TabStop = True
        Me.AlmPolLowX.Text = "L"
        Me.AlmPolLowX.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(691, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "Polarity"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.DecPolHighU)
        Me.Panel13.Controls.Add(Me.DecPolLowU)
        Me.Panel13.Location = New System.Drawing.Point(273, 274)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(64, 19)
        Me.Panel13.TabIndex = 122
        '
        'DecPolHighU
        '
        Me.DecPolHighU.AutoSize = True
        Me.DecPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.DecPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolHighU.Location = New System.Drawing.Point(34, 0)
        Me.DecPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolHighU.Name = "DecPolHighU"
        Me.DecPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.DecPolHighU.TabIndex = 32
        Me.DecPolHighU.TabStop = True
        Me.DecPolHighU.Text = "H"
        Me.DecPolHighU.UseVisualStyleBackColor = True
        '
        'DecPolLowU
        '
        Me.DecPolLowU.AutoSize = True
        Me.DecPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolLowU.Location = New System.Drawing.Point(5, 0)
        Me.DecPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolLowU.Name = "DecPolLowU"
        Me.DecPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.DecPolLowU.TabIndex = 31
        Me.DecPolLowU.TabStop = True
        Me.DecPolLowU.Text = "L"
        Me.DecPolLowU.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.DecPolHighZ)
        Me.Panel14.Controls.Add(Me.DecPolLowZ)
        Me.Panel14.Location = New System.Drawing.Point(273, 248)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(64, 19)
        Me.Panel14.TabIndex = 121
        '
        'DecPolHighZ
        '
        Me.DecPolHighZ.AutoSize = True
        Me.DecPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.DecPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolHighZ.Location = New System.Drawing.Point(34, 0)
        Me.DecPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolHighZ.Name = "DecPolHighZ"
        Me.DecPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.DecPolHighZ.TabIndex = 32
        Me.DecPolHighZ.TabStop = True
        Me.DecPolHighZ.Text = "H"
        Me.DecPolHighZ.UseVisualStyleBackColor = True
        '
        'DecPolLowZ
        '
        Me.DecPolLowZ.AutoSize = True
        Me.DecPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolLowZ.Location = New System.Drawing.Point(5, 0)
        Me.DecPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolLowZ.Name = "DecPolLowZ"
        Me.DecPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.DecPolLowZ.TabIndex = 31
        Me.DecPolLowZ.TabStop = True
        Me.DecPolLowZ.Text = "L"
        Me.DecPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.DecPolHighY)
        Me.Panel15.Controls.Add(Me.DecPolLowY)
        Me.Panel15.Location = New System.Drawing.Point(273, 222)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(64, 19)
        Me.Panel15.TabIndex = 120
        '
        'DecPolHighY
        '
        Me.DecPolHighY.AutoSize = True
        Me.DecPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.DecPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolHighY.Location = New System.Drawing.Point(34, 0)
        Me.DecPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolHighY.Name = "DecPolHighY"
        Me.DecPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.DecPolHighY.TabIndex = 32
        Me.DecPolHighY.TabStop = True
        Me.DecPolHighY.Text = "H"
        Me.DecPolHighY.UseVisualStyleBackColor = True
        '
        'DecPolLowY
        '
        Me.DecPolLowY.AutoSize = True
        Me.DecPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolLowY.Location = New System.Drawing.Point(5, 0)
        Me.DecPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolLowY.Name = "DecPolLowY"
        Me.DecPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.DecPolLowY.TabIndex = 31
        Me.DecPolLowY.TabStop = True
        Me.DecPolLowY.Text = "L"
        Me.DecPolLowY.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.DecPolHighX)
        Me.Panel16.Controls.Add(Me.DecPolLowX)
        Me.Panel16.Location = New System.Drawing.Point(273, 196)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(64, 19)
        Me.Panel16.TabIndex = 119
        '
        'DecPolHighX
        '
        Me.DecPolHighX.AutoSize = True
        Me.DecPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.DecPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolHighX.Location = New System.Drawing.Point(34, 0)
        Me.DecPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolHighX.Name = "DecPolHighX"
        Me.DecPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.DecPolHighX.TabIndex = 32
        Me.DecPolHighX.TabStop = True
        Me.DecPolHighX.Text = "H"
        Me.DecPolHighX.UseVisualStyleBackColor = True
        '
        'DecPolLowX
        '
        Me.DecPolLowX.AutoSize = True
        Me.DecPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecPolLowX.Location = New System.Drawing.Point(5, 0)
        Me.DecPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.DecPolLowX.Name = "DecPolLowX"
        Me.DecPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.DecPolLowX.TabIndex = 31
        Me.DecPolLowX.TabStop = True
        Me.DecPolLowX.Text = "L"
        Me.DecPolLowX.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(286, 182)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 13)
        Me.Label16.TabIndex = 118
        Me.Label16.Text = "Polarity"
        '
        'ClearX
        '
        Me.ClearX.BackColor = System.Drawing.Color.LightGray
        Me.ClearX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearX.Location = New System.Drawing.Point(309, 24)
        Me.ClearX.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearX.Name = "ClearX"
        Me.ClearX.Size = New System.Drawing.Size(20, 22)
        Me.ClearX.TabIndex = 123
        Me.ClearX.Text = "C"
        Me.ClearX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearX.UseVisualStyleBackColor = False
        '
        'ClearY
        '
        Me.ClearY.BackColor = System.Drawing.Color.LightGray
        Me.ClearY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearY.Location = New System.Drawing.Point(309, 50)
        Me.ClearY.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearY.Name = "ClearY"
        Me.ClearY.Size = New System.Drawing.Size(20, 22)
        Me.ClearY.TabIndex = 124
        Me.ClearY.Text = "C"
        Me.ClearY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearY.UseVisualStyleBackColor = False
        '
        'ClearZ
        '
        Me.ClearZ.BackColor = System.Drawing.Color.LightGray
        Me.ClearZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearZ.Location = New System.Drawing.Point(309, 76)
        Me.ClearZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearZ.Name = "ClearZ"
        Me.ClearZ.Size = New System.Drawing.Size(20, 22)
        Me.ClearZ.TabIndex = 125
        Me.ClearZ.Text = "C"
        Me.ClearZ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearZ.UseVisualStyleBackColor = False
        '
        'ClearU
        '
        Me.ClearU.BackColor = System.Drawing.Color.LightGray
        Me.ClearU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearU.Location = New System.Drawing.Point(309, 102)
        Me.ClearU.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearU.Name = "ClearU"
        Me.ClearU.Size = New System.Drawing.Size(20, 22)
        Me.ClearU.TabIndex = 126
        Me.ClearU.Text = "C"
        Me.ClearU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearU.UseVisualStyleBackColor = False
        '
        'InPositionX
        '
        Me.InPositionX.BackColor = System.Drawing.Color.White
        Me.InPositionX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InPositionX.Location = New System.Drawing.Point(476, 26)
        Me.InPositionX.Margin = New System.Windows.Forms.Padding(2)
        Me.InPositionX.Name = "InPositionX"
        Me.InPositionX.Size = New System.Drawing.Size(19, 18)
        Me.InPositionX.TabIndex = 127
        '
        'InPositionY
        '
        Me.InPositionY.BackColor = System.Drawing.Color.White
        Me.InPositionY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InPositionY.Location = New System.Drawing.Point(476, 52)
        Me.InPositionY.Margin = New System.Windows.Forms.Padding(2)
        Me.InPositionY.Name = "InPositionY"
        Me.InPositionY.Size = New System.Drawing.Size(19, 18)
        Me.InPositionY.TabIndex = 128
        '
        'InPositionZ
        '
        Me.InPositionZ.BackColor = System.Drawing.Color.White
        Me.InPositionZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InPositionZ.Location = New System.Drawing.Point(476, 78)
        Me.InPositionZ.Margin = New System.Windows.Forms.Padding(2)
        Me.InPositionZ.Name = "InPositionZ"
        Me.InPositionZ.Size = New System.Drawing.Size(19, 18)
        Me.InPositionZ.TabIndex = 129
        '
        'InPositionU
        '
        Me.InPositionU.BackColor = System.Drawing.Color.White
        Me.InPositionU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InPositionU.Location = New System.Drawing.Point(476, 104)
        Me.InPositionU.Margin = New System.Windows.Forms.Padding(2)
        Me.InPositionU.Name = "InPositionU"
        Me.InPositionU.Size = New System.Drawing.Size(19, 18)
        Me.InPositionU.TabIndex = 130
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(473, 6)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 13)
        Me.Label17.TabIndex = 131
        Me.Label17.Text = "INP"
        '
        'ClearOutX
        '
        Me.ClearOutX.BackColor = System.Drawing.Color.White
        Me.ClearOutX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearOutX.Location = New System.Drawing.Point(499, 26)
        Me.ClearOutX.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearOutX.Name = "ClearOutX"
        Me.ClearOutX.Size = New System.Drawing.Size(19, 18)
        Me.ClearOutX.TabIndex = 132
        '
        'ClearOutY
        '
        Me.ClearOutY.BackColor = System.Drawing.Color.White
        Me.ClearOutY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearOutY.Location = New System.Drawing.Point(499, 52)
        Me.ClearOutY.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearOutY.Name = "ClearOutY"
        Me.ClearOutY.Size = New System.Drawing.Size(19, 18)
        Me.ClearOutY.TabIndex = 133
        '
        'ClearOutZ
        '
        Me.ClearOutZ.BackColor = System.Drawing.Color.White
        Me.ClearOutZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearOutZ.Location = New System.Drawing.Point(499, 78)
        Me.ClearOutZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearOutZ.Name = "ClearOutZ"
        Me.ClearOutZ.Size = New System.Drawing.Size(19, 18)
        Me.ClearOutZ.TabIndex = 134
        '
        'ClearOutU
        '
        Me.ClearOutU.BackColor = System.Drawing.Color.White
        Me.ClearOutU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearOutU.Location = New System.Drawing.Point(499, 104)
        Me.ClearOutU.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearOutU.Name = "ClearOutU"
        Me.ClearOutU.Size = New System.Drawing.Size(19, 18)
        Me.ClearOutU.TabIndex = 135
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(496, 6)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 136
        Me.Label18.Text = "ERC"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(394, 182)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 137
        Me.Label19.Text = "Polarity"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(543, 182)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 138
        Me.Label20.Text = "Polarity"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.INPPolHighX)
        Me.Panel17.Controls.Add(Me.INPPolLowX)
        Me.Panel17.Location = New System.Drawing.Point(385, 196)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(64, 19)
        Me.Panel17.TabIndex = 139
        '
        'INPPolHighX
        '
        Me.INPPolHighX.AutoSize = True
        Me.INPPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.INPPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolHighX.Location = New System.Drawing.Point(31, 0)
        Me.INPPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolHighX.Name = "INPPolHighX"
        Me.INPPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.INPPolHighX.TabIndex = 32
        Me.INPPolHighX.TabStop = True
        Me.INPPolHighX.Text = "H"
        Me.INPPolHighX.UseVisualStyleBackColor = True
        '
        'INPPolLowX
        '
        Me.INPPolLowX.AutoSize = True
        Me.INPPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolLowX.Location = New System.Drawing.Point(2, 0)
        Me.INPPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolLowX.Name = "INPPolLowX"
        Me.INPPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.INPPolLowX.TabIndex = 31
        Me.INPPolLowX.TabStop = True
        Me.INPPolLowX.Text = "L"
        Me.INPPolLowX.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.INPPolHighY)
        Me.Panel18.Controls.Add(Me.INPPolLowY)
        Me.Panel18.Location = New System.Drawing.Point(385, 222)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(64, 19)
        Me.Panel18.TabIndex = 140
        '
        'INPPolHighY
        '
        Me.INPPolHighY.AutoSize = True
        Me.INPPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.INPPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolHighY.Location = New System.Drawing.Point(31, 0)
        Me.INPPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolHighY.Name = "INPPolHighY"
        Me.INPPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.INPPolHighY.TabIndex = 32
        Me.INPPolHighY.TabStop = True
        Me.INPPolHighY.Text = "H"
        Me.INPPolHighY.UseVisualStyleBackColor = True
        '
        'INPPolLowY
        '
        Me.INPPolLowY.AutoSize = True
        Me.INPPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolLowY.Location = New System.Drawing.Point(2, 0)
        Me.INPPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolLowY.Name = "INPPolLowY"
        Me.INPPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.INPPolLowY.TabIndex = 31
        Me.INPPolLowY.TabStop = True
        Me.INPPolLowY.Text = "L"
        Me.INPPolLowY.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.INPPolHighZ)
        Me.Panel19.Controls.Add(Me.INPPolLowZ)
        Me.Panel19.Location = New System.Drawing.Point(385, 248)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(64, 19)
        Me.Panel19.TabIndex = 141
        '
        'INPPolHighZ
        '
        Me.INPPolHighZ.AutoSize = True
        Me.INPPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.INPPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolHighZ.Location = New System.Drawing.Point(31, 0)
        Me.INPPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolHighZ.Name = "INPPolHighZ"
        Me.INPPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.INPPolHighZ.TabIndex = 32
        Me.INPPolHighZ.TabStop = True
        Me.INPPolHighZ.Text = "H"
        Me.INPPolHighZ.UseVisualStyleBackColor = True
        '
        'INPPolLowZ
        '
        Me.INPPolLowZ.AutoSize = True
        Me.INPPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolLowZ.Location = New System.Drawing.Point(2, 0)
        Me.INPPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolLowZ.Name = "INPPolLowZ"
        Me.INPPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.INPPolLowZ.TabIndex = 31
        Me.INPPolLowZ.TabStop = True
        Me.INPPolLowZ.Text = "L"
        Me.INPPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.INPPolHighU)
        Me.Panel20.Controls.Add(Me.INPPolLowU)
        Me.Panel20.Location = New System.Drawing.Point(385, 274)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(64, 19)
        Me.Panel20.TabIndex = 142
        '
        'INPPolHighU
        '
        Me.INPPolHighU.AutoSize = True
        Me.INPPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.INPPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolHighU.Location = New System.Drawing.Point(31, 0)
        Me.INPPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolHighU.Name = "INPPolHighU"
        Me.INPPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.INPPolHighU.TabIndex = 32
        Me.INPPolHighU.TabStop = True
        Me.INPPolHighU.Text = "H"
        Me.INPPolHighU.UseVisualStyleBackColor = True
        '
        'INPPolLowU
        '
        Me.INPPolLowU.AutoSize = True
        Me.INPPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INPPolLowU.Location = New System.Drawing.Point(2, 0)
        Me.INPPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.INPPolLowU.Name = "INPPolLowU"
        Me.INPPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.INPPolLowU.TabIndex = 31
        Me.INPPolLowU.TabStop = True
        Me.INPPolLowU.Text = "L"
        Me.INPPolLowU.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.ERCPolHighX)
        Me.Panel21.Controls.Add(Me.ERCPolLowX)
        Me.Panel21.Location = New System.Drawing.Point(532, 196)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(64, 19)
        Me.Panel21.TabIndex = 143
        '
        'ERCPolHighX
        '
        Me.ERCPolHighX.AutoSize = True
        Me.ERCPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ERCPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolHighX.Location = New System.Drawing.Point(34, 0)
        Me.ERCPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolHighX.Name = "ERCPolHighX"
        Me.ERCPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.ERCPolHighX.TabIndex = 32
        Me.ERCPolHighX.TabStop = True
        Me.ERCPolHighX.Text = "H"
        Me.ERCPolHighX.UseVisualStyleBackColor = True
        '
        'ERCPolLowX
        '
        Me.ERCPolLowX.AutoSize = True
        Me.ERCPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolLowX.Location = New System.Drawing.Point(5, 0)
        Me.ERCPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolLowX.Name = "ERCPolLowX"
        Me.ERCPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.ERCPolLowX.TabIndex = 31
        Me.ERCPolLowX.TabStop = True
        Me.ERCPolLowX.Text = "L"
        Me.ERCPolLowX.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.ERCPolHighY)
        Me.Panel22.Controls.Add(Me.ERCPolLowY)
        Me.Panel22.Location = New System.Drawing.Point(532, 222)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(64, 19)
        Me.Panel22.TabIndex = 144
        '
        'ERCPolHighY
        '
        Me.ERCPolHighY.AutoSize = True
        Me.ERCPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ERCPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolHighY.Location = New System.Drawing.Point(34, 0)
        Me.ERCPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolHighY.Name = "ERCPolHighY"
        Me.ERCPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.ERCPolHighY.TabIndex = 32
        Me.ERCPolHighY.TabStop = True
        Me.ERCPolHighY.Text = "H"
        Me.ERCPolHighY.UseVisualStyleBackColor = True
        '
        'ERCPolLowY
        '
        Me.ERCPolLowY.AutoSize = True
        Me.ERCPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolLowY.Location = New System.Drawing.Point(5, 0)
        Me.ERCPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolLowY.Name = "ERCPolLowY"
        Me.ERCPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.ERCPolLowY.TabIndex = 31
        Me.ERCPolLowY.TabStop = True
        Me.ERCPolLowY.Text = "L"
        Me.ERCPolLowY.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.ERCPolHighZ)
        Me.Panel23.Controls.Add(Me.ERCPolLowZ)
        Me.Panel23.Location = New System.Drawing.Point(532, 248)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(64, 19)
        Me.Panel23.TabIndex = 145
        '
        'ERCPolHighZ
        '
        Me.ERCPolHighZ.AutoSize = True
        Me.ERCPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ERCPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolHighZ.Location = New System.Drawing.Point(34, 0)
        Me.ERCPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolHighZ.Name = "ERCPolHighZ"
        Me.ERCPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.ERCPolHighZ.TabIndex = 32
        Me.ERCPolHighZ.TabStop = True
        Me.ERCPolHighZ.Text = "H"
        Me.ERCPolHighZ.UseVisualStyleBackColor = True
        '
        'ERCPolLowZ
        '
        Me.ERCPolLowZ.AutoSize = True
        Me.ERCPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolLowZ.Location = New System.Drawing.Point(5, 0)
        Me.ERCPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolLowZ.Name = "ERCPolLowZ"
        Me.ERCPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.ERCPolLowZ.TabIndex = 31
        Me.ERCPolLowZ.TabStop = True
        Me.ERCPolLowZ.Text = "L"
        Me.ERCPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.ERCPolHighU)
        Me.Panel24.Controls.Add(Me.ERCPolLowU)
        Me.Panel24.Location = New System.Drawing.Point(532, 274)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(64, 19)
        Me.Panel24.TabIndex = 146
        '
        'ERCPolHighU
        '
        Me.ERCPolHighU.AutoSize = True
        Me.ERCPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ERCPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolHighU.Location = New System.Drawing.Point(34, 0)
        Me.ERCPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolHighU.Name = "ERCPolHighU"
        Me.ERCPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.ERCPolHighU.TabIndex = 32
        Me.ERCPolHighU.TabStop = True
        Me.ERCPolHighU.Text = "H"
        Me.ERCPolHighU.UseVisualStyleBackColor = True
        '
        'ERCPolLowU
        '
        Me.ERCPolLowU.AutoSize = True
        Me.ERCPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPolLowU.Location = New System.Drawing.Point(5, 0)
        Me.ERCPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.ERCPolLowU.Name = "ERCPolLowU"
        Me.ERCPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.ERCPolLowU.TabIndex = 31
        Me.ERCPolLowU.TabStop = True
        Me.ERCPolLowU.Text = "L"
        Me.ERCPolLowU.UseVisualStyleBackColor = True
        '
        'ExternalStart
        '
        Me.ExternalStart.BackColor = System.Drawing.Color.White
        Me.ExternalStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExternalStart.Location = New System.Drawing.Point(152, 146)
        Me.ExternalStart.Margin = New System.Windows.Forms.Padding(2)
        Me.ExternalStart.Name = "ExternalStart"
        Me.ExternalStart.Size = New System.Drawing.Size(17, 17)
        Me.ExternalStart.TabIndex = 147
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(123, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "External Start"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(211, 129)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 13)
        Me.Label22.TabIndex = 148
        Me.Label22.Text = "Emergency Stop"
        '
        'EmergencyStop
        '
        Me.EmergencyStop.BackColor = System.Drawing.Color.White
        Me.EmergencyStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EmergencyStop.Location = New System.Drawing.Point(245, 146)
        Me.EmergencyStop.Margin = New System.Windows.Forms.Padding(2)
        Me.EmergencyStop.Name = "EmergencyStop"
        Me.EmergencyStop.Size = New System.Drawing.Size(17, 17)
        Me.EmergencyStop.TabIndex = 149
        '
        'ERCPXCombo
        '
        Me.ERCPXCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCPXCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPXCombo.FormattingEnabled = True
        Me.ERCPXCombo.Location = New System.Drawing.Point(605, 195)
        Me.ERCPXCombo.Name = "ERCPXCombo"
        Me.ERCPXCombo.Size = New System.Drawing.Size(70, 21)
        Me.ERCPXCombo.TabIndex = 152
        '
        'EnableINPX
        '
        Me.EnableINPX.AutoSize = True
        Me.EnableINPX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableINPX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableINPX.Location = New System.Drawing.Point(359, 200)
        Me.EnableINPX.Name = "EnableINPX"
        Me.EnableINPX.Size = New System.Drawing.Size(12, 11)
        Me.EnableINPX.TabIndex = 154
        Me.EnableINPX.UseVisualStyleBackColor = True
        '
        'Line1
        '
        Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line1.Location = New System.Drawing.Point(528, 0)
        Me.Line1.Margin = New System.Windows.Forms.Padding(2)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(10, 170)
        Me.Line1.TabIndex = 158
        Me.Line1.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(608, 182)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.TabIndex = 159
        Me.Label26.Text = "Pulse Width"
        '
        'ERCPYCombo
        '
        Me.ERCPYCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCPYCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPYCombo.FormattingEnabled = True
        Me.ERCPYCombo.Location = New System.Drawing.Point(605, 221)
        Me.ERCPYCombo.Name = "ERCPYCombo"
        Me.ERCPYCombo.Size = New System.Drawing.Size(70, 21)
        Me.ERCPYCombo.TabIndex = 160
        '
        'ERCPZCombo
        '
        Me.ERCPZCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCPZCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPZCombo.FormattingEnabled = True
        Me.ERCPZCombo.Location = New System.Drawing.Point(605, 247)
        Me.ERCPZCombo.Name = "ERCPZCombo"
        Me.ERCPZCombo.Size = New System.Drawing.Size(70, 21)
        Me.ERCPZCombo.TabIndex = 161
        '
        'ERCPUCombo
        '
        Me.ERCPUCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCPUCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCPUCombo.FormattingEnabled = True
        Me.ERCPUCombo.Location = New System.Drawing.Point(605, 273)
        Me.ERCPUCombo.Name = "ERCPUCombo"
        Me.ERCPUCombo.Size = New System.Drawing.Size(70, 21)
        Me.ERCPUCombo.TabIndex = 162
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(691, 182)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(51, 13)
        Me.Label27.TabIndex = 163
        Me.Label27.Text = "Off Delay"
        '
        'ERCDXCombo
        '
        Me.ERCDXCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCDXCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCDXCombo.FormattingEnabled = True
        Me.ERCDXCombo.Location = New System.Drawing.Point(684, 195)
        Me.ERCDXCombo.Name = "ERCDXCombo"
        Me.ERCDXCombo.Size = New System.Drawing.Size(65, 21)
        Me.ERCDXCombo.TabIndex = 164
        '
        'ERCDYCombo
        '
        Me.ERCDYCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCDYCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCDYCombo.FormattingEnabled = True
        Me.ERCDYCombo.Location = New System.Drawing.Point(684, 221)
        Me.ERCDYCombo.Name = "ERCDYCombo"
        Me.ERCDYCombo.Size = New System.Drawing.Size(65, 21)
        Me.ERCDYCombo.TabIndex = 165
        '
        'ERCDZCombo
        '
        Me.ERCDZCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCDZCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCDZCombo.FormattingEnabled = True
        Me.ERCDZCombo.Location = New System.Drawing.Point(684, 247)
        Me.ERCDZCombo.Name = "ERCDZCombo"
        Me.ERCDZCombo.Size = New System.Drawing.Size(65, 21)
        Me.ERCDZCombo.TabIndex = 166
        '
        'ERCDUCombo
        '
        Me.ERCDUCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.ERCDUCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ERCDUCombo.FormattingEnabled = True
        Me.ERCDUCombo.Location = New System.Drawing.Point(684, 273)
        Me.ERCDUCombo.Name = "ERCDUCombo"
        Me.ERCDUCombo.Size = New System.Drawing.Size(65, 21)
        Me.ERCDUCombo.TabIndex = 167
        '
        'txtMSTX
        '
        Me.txtMSTX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMSTX.Location = New System.Drawing.Point(258, 25)
        Me.txtMSTX.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMSTX.Name = "txtMSTX"
        Me.txtMSTX.Size = New System.Drawing.Size(47, 20)
        Me.txtMSTX.TabIndex = 20
        Me.txtMSTX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMSTY
        '
        Me.txtMSTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMSTY.Location = New System.Drawing.Point(258, 51)
        Me.txtMSTY.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMSTY.Name = "txtMSTY"
        Me.txtMSTY.Size = New System.Drawing.Size(47, 20)
        Me.txtMSTY.TabIndex = 20
        Me.txtMSTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMSTZ
        '
        Me.txtMSTZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMSTZ.Location = New System.Drawing.Point(258, 77)
        Me.txtMSTZ.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMSTZ.Name = "txtMSTZ"
        Me.txtMSTZ.Size = New System.Drawing.Size(47, 20)
        Me.txtMSTZ.TabIndex = 20
        Me.txtMSTZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMSTU
        '
        Me.txtMSTU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMSTU.Location = New System.Drawing.Point(258, 103)
        Me.txtMSTU.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMSTU.Name = "txtMSTU"
        Me.txtMSTU.Size = New System.Drawing.Size(47, 20)
        Me.txtMSTU.TabIndex = 20
        Me.txtMSTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(267, 6)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "MST"
        '
        'btnClearX
        '
        Me.btnClearX.BackColor = System.Drawing.Color.LightGray
        Me.btnClearX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearX.Location = New System.Drawing.Point(333, 24)
        Me.btnClearX.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClearX.Name = "btnClearX"
        Me.btnClearX.Size = New System.Drawing.Size(20, 22)
        Me.btnClearX.TabIndex = 126
        Me.btnClearX.Text = "R"
        Me.btnClearX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearX.UseVisualStyleBackColor = False
        '
        'btnClearY
        '
        Me.btnClearY.BackColor = System.Drawing.Color.LightGray
        Me.btnClearY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearY.Location = New System.Drawing.Point(333, 50)
        Me.btnClearY.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClearY.Name = "btnClearY"
        Me.btnClearY.Size = New System.Drawing.Size(20, 22)
        Me.btnClearY.TabIndex = 126
        Me.btnClearY.Text = "R"
        Me.btnClearY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearY.UseVisualStyleBackColor = False
        '
        'btnClearZ
        '
        Me.btnClearZ.BackColor = System.Drawing.Color.LightGray
        Me.btnClearZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearZ.Location = New System.Drawing.Point(333, 76)
        Me.btnClearZ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClearZ.Name = "btnClearZ"
        Me.btnClearZ.Size = New System.Drawing.Size(20, 22)
        Me.btnClearZ.TabIndex = 126
        Me.btnClearZ.Text = "R"
        Me.btnClearZ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearZ.UseVisualStyleBackColor = False
        '
        'btnClearU
        '
        Me.btnClearU.BackColor = System.Drawing.Color.LightGray
        Me.btnClearU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearU.Location = New System.Drawing.Point(333, 102)
        Me.btnClearU.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClearU.Name = "btnClearU"
        Me.btnClearU.Size = New System.Drawing.Size(20, 22)
        Me.btnClearU.TabIndex = 126
        Me.btnClearU.Text = "R"
        Me.btnClearU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearU.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(356, 299)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 13)
        Me.Label28.TabIndex = 172
        Me.Label28.Text = "In-position (INP)"
        '
        'EnableINPY
        '
        Me.EnableINPY.AutoSize = True
        Me.EnableINPY.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableINPY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableINPY.Location = New System.Drawing.Point(359, 226)
        Me.EnableINPY.Name = "EnableINPY"
        Me.EnableINPY.Size = New System.Drawing.Size(12, 11)
        Me.EnableINPY.TabIndex = 173
        Me.EnableINPY.UseVisualStyleBackColor = True
        '
        'EnableINPZ
        '
        Me.EnableINPZ.AutoSize = True
        Me.EnableINPZ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableINPZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableINPZ.Location = New System.Drawing.Point(359, 252)
        Me.EnableINPZ.Name = "EnableINPZ"
        Me.EnableINPZ.Size = New System.Drawing.Size(12, 11)
        Me.EnableINPZ.TabIndex = 174
        Me.EnableINPZ.UseVisualStyleBackColor = True
        '
        'EnableINPU
        '
        Me.EnableINPU.AutoSize = True
        Me.EnableINPU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableINPU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableINPU.Location = New System.Drawing.Point(359, 278)
        Me.EnableINPU.Name = "EnableINPU"
        Me.EnableINPU.Size = New System.Drawing.Size(12, 11)
        Me.EnableINPU.TabIndex = 175
        Me.EnableINPU.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(468, 182)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 176
        Me.Label29.Text = "Enable"
        '
        'EnableERCX
        '
        Me.EnableERCX.BackColor = System.Drawing.SystemColors.Menu
        Me.EnableERCX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableERCX.FormattingEnabled = True
        Me.EnableERCX.Location = New System.Drawing.Point(460, 195)
        Me.EnableERCX.Name = "EnableERCX"
        Me.EnableERCX.Size = New System.Drawing.Size(66, 21)
        Me.EnableERCX.TabIndex = 177
        '
        'EnableERCY
        '
        Me.EnableERCY.BackColor = System.Drawing.SystemColors.Menu
        Me.EnableERCY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableERCY.FormattingEnabled = True
        Me.EnableERCY.Location = New System.Drawing.Point(460, 221)
        Me.EnableERCY.Name = "EnableERCY"
        Me.EnableERCY.Size = New System.Drawing.Size(66, 21)
        Me.EnableERCY.TabIndex = 178
        '
        'EnableERCZ
        '
        Me.EnableERCZ.BackColor = System.Drawing.SystemColors.Menu
        Me.EnableERCZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableERCZ.FormattingEnabled = True
        Me.EnableERCZ.Location = New System.Drawing.Point(460, 247)
        Me.EnableERCZ.Name = "EnableERCZ"
        Me.EnableERCZ.Size = New System.Drawing.Size(66, 21)
        Me.EnableERCZ.TabIndex = 179
        '
        'EnableERCU
        '
        Me.EnableERCU.BackColor = System.Drawing.SystemColors.Menu
        Me.EnableERCU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableERCU.FormattingEnabled = True
        Me.EnableERCU.Location = New System.Drawing.Point(460, 273)
        Me.EnableERCU.Name = "EnableERCU"
        Me.EnableERCU.Size = New System.Drawing.Size(66, 21)
        Me.EnableERCU.TabIndex = 180
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(180, 299)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 13)
        Me.Label25.TabIndex = 184
        Me.Label25.Text = "Slow Down (SD)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(136, 182)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 13)
        Me.Label30.TabIndex = 185
        Me.Label30.Text = "Latch"
        '
        'DecelTypeComboX
        '
        Me.DecelTypeComboX.BackColor = System.Drawing.SystemColors.Menu
        Me.DecelTypeComboX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecelTypeComboX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecelTypeComboX.FormattingEnabled = True
        Me.DecelTypeComboX.Location = New System.Drawing.Point(172, 195)
        Me.DecelTypeComboX.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelTypeComboX.Name = "DecelTypeComboX"
        Me.DecelTypeComboX.Size = New System.Drawing.Size(98, 21)
        Me.DecelTypeComboX.TabIndex = 186
        '
        'DecelTypeComboY
        '
        Me.DecelTypeComboY.BackColor = System.Drawing.SystemColors.Menu
        Me.DecelTypeComboY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecelTypeComboY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecelTypeComboY.FormattingEnabled = True
        Me.DecelTypeComboY.Location = New System.Drawing.Point(172, 221)
        Me.DecelTypeComboY.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelTypeComboY.Name = "DecelTypeComboY"
        Me.DecelTypeComboY.Size = New System.Drawing.Size(98, 21)
        Me.DecelTypeComboY.TabIndex = 187
        '
        'DecelTypeComboZ
        '
        Me.DecelTypeComboZ.BackColor = System.Drawing.SystemColors.Menu
        Me.DecelTypeComboZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecelTypeComboZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecelTypeComboZ.FormattingEnabled = True
        Me.DecelTypeComboZ.Location = New System.Drawing.Point(172, 247)
        Me.DecelTypeComboZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelTypeComboZ.Name = "DecelTypeComboZ"
        Me.DecelTypeComboZ.Size = New System.Drawing.Size(98, 21)
        Me.DecelTypeComboZ.TabIndex = 188
        '
        'DecelTypeComboU
        '
        Me.DecelTypeComboU.BackColor = System.Drawing.SystemColors.Menu
        Me.DecelTypeComboU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecelTypeComboU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecelTypeComboU.FormattingEnabled = True
        Me.DecelTypeComboU.Location = New System.Drawing.Point(172, 273)
        Me.DecelTypeComboU.Margin = New System.Windows.Forms.Padding(2)
        Me.DecelTypeComboU.Name = "DecelTypeComboU"
        Me.DecelTypeComboU.Size = New System.Drawing.Size(98, 21)
        Me.DecelTypeComboU.TabIndex = 189
        '
        'Line2
        '
        Me.Line2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line2.Location = New System.Drawing.Point(342, 174)
        Me.Line2.Margin = New System.Windows.Forms.Padding(2)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(10, 130)
        Me.Line2.TabIndex = 190
        Me.Line2.UseVisualStyleBackColor = True
        '
        'Line3
        '
        Me.Line3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line3.Location = New System.Drawing.Point(449, 174)
        Me.Line3.Margin = New System.Windows.Forms.Padding(2)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(10, 130)
        Me.Line3.TabIndex = 191
        Me.Line3.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(303, 6)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 192
        Me.Label24.Text = "Error"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(329, 6)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 193
        Me.Label31.Text = "Count"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(198, 182)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 196
        Me.Label32.Text = "Decel"
        '
        'EnableSDU
        '
        Me.EnableSDU.AutoSize = True
        Me.EnableSDU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableSDU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableSDU.Location = New System.Drawing.Point(108, 278)
        Me.EnableSDU.Name = "EnableSDU"
        Me.EnableSDU.Size = New System.Drawing.Size(12, 11)
        Me.EnableSDU.TabIndex = 200
        Me.EnableSDU.UseVisualStyleBackColor = True
        '
        'EnableSDZ
        '
        Me.EnableSDZ.AutoSize = True
        Me.EnableSDZ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableSDZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableSDZ.Location = New System.Drawing.Point(108, 252)
        Me.EnableSDZ.Name = "EnableSDZ"
        Me.EnableSDZ.Size = New System.Drawing.Size(12, 11)
        Me.EnableSDZ.TabIndex = 199
        Me.EnableSDZ.UseVisualStyleBackColor = True
        '
        'EnableSDY
        '
        Me.EnableSDY.AutoSize = True
        Me.EnableSDY.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableSDY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableSDY.Location = New System.Drawing.Point(108, 226)
        Me.EnableSDY.Name = "EnableSDY"
        Me.EnableSDY.Size = New System.Drawing.Size(12, 11)
        Me.EnableSDY.TabIndex = 198
        Me.EnableSDY.UseVisualStyleBackColor = True
        '
        'EnableSDX
        '
        Me.EnableSDX.AutoSize = True
        Me.EnableSDX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableSDX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EnableSDX.Location = New System.Drawing.Point(108, 200)
        Me.EnableSDX.Name = "EnableSDX"
        Me.EnableSDX.Size = New System.Drawing.Size(12, 11)
        Me.EnableSDX.TabIndex = 197
        Me.EnableSDX.UseVisualStyleBackColor = True
        '
        'LatchSDU
        '
        Me.LatchSDU.AutoSize = True
        Me.LatchSDU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LatchSDU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchSDU.Location = New System.Drawing.Point(146, 278)
        Me.LatchSDU.Name = "LatchSDU"
        Me.LatchSDU.Size = New System.Drawing.Size(12, 11)
        Me.LatchSDU.TabIndex = 204
        Me.LatchSDU.UseVisualStyleBackColor = True
        '
        'LatchSDZ
        '
        Me.LatchSDZ.AutoSize = True
        Me.LatchSDZ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LatchSDZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchSDZ.Location = New System.Drawing.Point(146, 252)
        Me.LatchSDZ.Name = "LatchSDZ"
        Me.LatchSDZ.Size = New System.Drawing.Size(12, 11)
        Me.LatchSDZ.TabIndex = 203
        Me.LatchSDZ.UseVisualStyleBackColor = True
        '
        'LatchSDY
        '
        Me.LatchSDY.AutoSize = True
        Me.LatchSDY.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LatchSDY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchSDY.Location = New System.Drawing.Point(146, 226)
        Me.LatchSDY.Name = "LatchSDY"
        Me.LatchSDY.Size = New System.Drawing.Size(12, 11)
        Me.LatchSDY.TabIndex = 202
        Me.LatchSDY.UseVisualStyleBackColor = True
        '
        'LatchSDX
        '
        Me.LatchSDX.AutoSize = True
        Me.LatchSDX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LatchSDX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LatchSDX.Location = New System.Drawing.Point(146, 200)
        Me.LatchSDX.Name = "LatchSDX"
        Me.LatchSDX.Size = New System.Drawing.Size(12, 11)
        Me.LatchSDX.TabIndex = 201
        Me.LatchSDX.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(97, 182)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 13)
        Me.Label33.TabIndex = 205
        Me.Label33.Text = "Enable"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(350, 182)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 206
        Me.Label34.Text = "Enable"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(563, 299)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(87, 13)
        Me.Label35.TabIndex = 207
        Me.Label35.Text = "Error Clear (ERC)"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(694, 128)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 13)
        Me.Label36.TabIndex = 210
        Me.Label36.Text = "Alarm"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(622, 128)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 209
        Me.Label37.Text = "Home"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(555, 128)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(28, 13)
        Me.Label38.TabIndex = 208
        Me.Label38.Text = "Limit"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 159)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(739, 13)
        Me.Label39.TabIndex = 211
        Me.Label39.Text = "__________________________________________________________________________________________________________________________"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(152, 6)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 13)
        Me.Label40.TabIndex = 212
        Me.Label40.Text = "SSPDM"
        '
        'SSPDMU
        '
        Me.SSPDMU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSPDMU.Location = New System.Drawing.Point(159, 103)
        Me.SSPDMU.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDMU.Name = "SSPDMU"
        Me.SSPDMU.Size = New System.Drawing.Size(30, 20)
        Me.SSPDMU.TabIndex = 216
        '
        'SSPDMZ
        '
        Me.SSPDMZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSPDMZ.Location = New System.Drawing.Point(159, 77)
        Me.SSPDMZ.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDMZ.Name = "SSPDMZ"
        Me.SSPDMZ.Size = New System.Drawing.Size(30, 20)
        Me.SSPDMZ.TabIndex = 215
        '
        'SSPDMY
        '
        Me.SSPDMY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSPDMY.Location = New System.Drawing.Point(159, 51)
        Me.SSPDMY.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDMY.Name = "SSPDMY"
        Me.SSPDMY.Size = New System.Drawing.Size(30, 20)
        Me.SSPDMY.TabIndex = 214
        '
        'SSPDMX
        '
        Me.SSPDMX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSPDMX.Location = New System.Drawing.Point(159, 25)
        Me.SSPDMX.Margin = New System.Windows.Forms.Padding(2)
        Me.SSPDMX.Name = "SSPDMX"
        Me.SSPDMX.Size = New System.Drawing.Size(30, 20)
        Me.SSPDMX.TabIndex = 213
        '
        'btnSoftLimitSet
        '
        Me.btnSoftLimitSet.BackColor = System.Drawing.Color.LightGray
        Me.btnSoftLimitSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftLimitSet.Location = New System.Drawing.Point(38, 260)
        Me.btnSoftLimitSet.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSoftLimitSet.Name = "btnSoftLimitSet"
        Me.btnSoftLimitSet.Size = New System.Drawing.Size(50, 22)
        Me.btnSoftLimitSet.TabIndex = 217
        Me.btnSoftLimitSet.Text = "Set "
        Me.btnSoftLimitSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSoftLimitSet.UseVisualStyleBackColor = False
        '
        'lblSoftLimit
        '
        Me.lblSoftLimit.AutoSize = True
        Me.lblSoftLimit.Location = New System.Drawing.Point(26, 299)
        Me.lblSoftLimit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSoftLimit.Name = "lblSoftLimit"
        Me.lblSoftLimit.Size = New System.Drawing.Size(55, 13)
        Me.lblSoftLimit.TabIndex = 220
        Me.lblSoftLimit.Text = "Soft Limits"
        '
        'btnSoftLimitStatus
        '
        Me.btnSoftLimitStatus.BackColor = System.Drawing.Color.LightGray
        Me.btnSoftLimitStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftLimitStatus.Location = New System.Drawing.Point(38, 208)
        Me.btnSoftLimitStatus.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSoftLimitStatus.Name = "btnSoftLimitStatus"
        Me.btnSoftLimitStatus.Size = New System.Drawing.Size(50, 22)
        Me.btnSoftLimitStatus.TabIndex = 223
        Me.btnSoftLimitStatus.Text = "Status"
        Me.btnSoftLimitStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSoftLimitStatus.UseVisualStyleBackColor = False
        '
        'lblSoftLimitEnable
        '
        Me.lblSoftLimitEnable.AutoSize = True
        Me.lblSoftLimitEnable.Location = New System.Drawing.Point(4, 182)
        Me.lblSoftLimitEnable.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSoftLimitEnable.Name = "lblSoftLimitEnable"
        Me.lblSoftLimitEnable.Size = New System.Drawing.Size(40, 13)
        Me.lblSoftLimitEnable.TabIndex = 224
        Me.lblSoftLimitEnable.Text = "Enable"
        '
        'cbTBD
        '
        Me.cbTBD.BackColor = System.Drawing.SystemColors.Menu
        Me.cbTBD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbTBD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTBD.FormattingEnabled = True
        Me.cbTBD.Location = New System.Drawing.Point(29, 144)
        Me.cbTBD.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTBD.Name = "cbTBD"
        Me.cbTBD.Size = New System.Drawing.Size(76, 21)
        Me.cbTBD.TabIndex = 226
        '
        'lblTBD
        '
        Me.lblTBD.AutoSize = True
        Me.lblTBD.Location = New System.Drawing.Point(37, 129)
        Me.lblTBD.Name = "lblTBD"
        Me.lblTBD.Size = New System.Drawing.Size(60, 13)
        Me.lblTBD.TabIndex = 227
        Me.lblTBD.Text = "TBD µStep"
        '
        'Line4
        '
        Me.Line4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line4.Location = New System.Drawing.Point(91, 174)
        Me.Line4.Margin = New System.Windows.Forms.Padding(2)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(10, 130)
        Me.Line4.TabIndex = 228
        Me.Line4.UseVisualStyleBackColor = True
        '
        'SFLu
        '
        Me.SFLu.AutoSize = True
        Me.SFLu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SFLu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SFLu.Location = New System.Drawing.Point(13, 278)
        Me.SFLu.Name = "SFLu"
        Me.SFLu.Size = New System.Drawing.Size(12, 11)
        Me.SFLu.TabIndex = 233
        Me.SFLu.UseVisualStyleBackColor = True
        '
        'SFLz
        '
        Me.SFLz.AutoSize = True
        Me.SFLz.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SFLz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SFLz.Location = New System.Drawing.Point(13, 252)
        Me.SFLz.Name = "SFLz"
        Me.SFLz.Size = New System.Drawing.Size(12, 11)
        Me.SFLz.TabIndex = 232
        Me.SFLz.UseVisualStyleBackColor = True
        '
        'SFLy
        '
        Me.SFLy.AutoSize = True
        Me.SFLy.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SFLy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SFLy.Location = New System.Drawing.Point(13, 226)
        Me.SFLy.Name = "SFLy"
        Me.SFLy.Size = New System.Drawing.Size(12, 11)
        Me.SFLy.TabIndex = 231
        Me.SFLy.UseVisualStyleBackColor = True
        '
        'SFLx
        '
        Me.SFLx.AutoSize = True
        Me.SFLx.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SFLx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SFLx.Location = New System.Drawing.Point(13, 200)
        Me.SFLx.Name = "SFLx"
        Me.SFLx.Size = New System.Drawing.Size(12, 11)
        Me.SFLx.TabIndex = 230
        Me.SFLx.UseVisualStyleBackColor = True
        '
        'frmMotorStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(754, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.SFLu)
        Me.Controls.Add(Me.SFLz)
        Me.Controls.Add(Me.SFLy)
        Me.Controls.Add(Me.SFLx)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.lblTBD)
        Me.Controls.Add(Me.cbTBD)
        Me.Controls.Add(Me.lblSoftLimitEnable)
        Me.Controls.Add(Me.btnSoftLimitStatus)
        Me.Controls.Add(Me.lblSoftLimit)
        Me.Controls.Add(Me.btnSoftLimitSet)
        Me.Controls.Add(Me.SSPDMU)
        Me.Controls.Add(Me.SSPDMZ)
        Me.Controls.Add(Me.SSPDMY)
        Me.Controls.Add(Me.SSPDMX)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.LatchSDU)
        Me.Controls.Add(Me.LatchSDZ)
        Me.Controls.Add(Me.LatchSDY)
        Me.Controls.Add(Me.LatchSDX)
        Me.Controls.Add(Me.EnableSDU)
        Me.Controls.Add(Me.EnableSDZ)
        Me.Controls.Add(Me.EnableSDY)
        Me.Controls.Add(Me.EnableSDX)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.DecelTypeComboU)
        Me.Controls.Add(Me.DecelTypeComboZ)
        Me.Controls.Add(Me.DecelTypeComboY)
        Me.Controls.Add(Me.DecelTypeComboX)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.EnableERCU)
        Me.Controls.Add(Me.EnableERCZ)
        Me.Controls.Add(Me.EnableERCY)
        Me.Controls.Add(Me.EnableERCX)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.EnableINPU)
        Me.Controls.Add(Me.EnableINPZ)
        Me.Controls.Add(Me.EnableINPY)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.ERCDUCombo)
        Me.Controls.Add(Me.ERCDZCombo)
        Me.Controls.Add(Me.ERCDYCombo)
        Me.Controls.Add(Me.ERCDXCombo)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.ERCPUCombo)
        Me.Controls.Add(Me.ERCPZCombo)
        Me.Controls.Add(Me.ERCPYCombo)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.EnableINPX)
        Me.Controls.Add(Me.ERCPXCombo)
        Me.Controls.Add(Me.EmergencyStop)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ExternalStart)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ClearOutU)
        Me.Controls.Add(Me.ClearOutZ)
        Me.Controls.Add(Me.ClearOutY)
        Me.Controls.Add(Me.ClearOutX)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.InPositionU)
        Me.Controls.Add(Me.InPositionZ)
        Me.Controls.Add(Me.InPositionY)
        Me.Controls.Add(Me.InPositionX)
        Me.Controls.Add(Me.btnClearU)
        Me.Controls.Add(Me.btnClearZ)
        Me.Controls.Add(Me.btnClearY)
        Me.Controls.Add(Me.btnClearX)
        Me.Controls.Add(Me.ClearU)
        Me.Controls.Add(Me.ClearZ)
        Me.Controls.Add(Me.ClearY)
        Me.Controls.Add(Me.ClearX)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PerformStore)
        Me.Controls.Add(Me.ExpandSettings)
        Me.Controls.Add(Me.DecelU)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DecelZ)
        Me.Controls.Add(Me.PSU)
        Me.Controls.Add(Me.DecelY)
        Me.Controls.Add(Me.PSZ)
        Me.Controls.Add(Me.DecelX)
        Me.Controls.Add(Me.PSY)
        Me.Controls.Add(Me.PSX)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AlarmU)
        Me.Controls.Add(Me.NLimitU)
        Me.Controls.Add(Me.HomeU)
        Me.Controls.Add(Me.PLimitU)
        Me.Controls.Add(Me.AlarmZ)
        Me.Controls.Add(Me.NLimitZ)
        Me.Controls.Add(Me.HomeZ)
        Me.Controls.Add(Me.PLimitZ)
        Me.Controls.Add(Me.AlarmY)
        Me.Controls.Add(Me.NLimitY)
        Me.Controls.Add(Me.HomeY)
        Me.Controls.Add(Me.PLimitY)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.AlarmX)
        Me.Controls.Add(Me.NLimitX)
        Me.Controls.Add(Me.HomeX)
        Me.Controls.Add(Me.PLimitX)
        Me.Controls.Add(Me.MSTU)
        Me.Controls.Add(Me.MSTZ)
        Me.Controls.Add(Me.MSTY)
        Me.Controls.Add(Me.txtMSTU)
        Me.Controls.Add(Me.txtMSTZ)
        Me.Controls.Add(Me.txtMSTY)
        Me.Controls.Add(Me.txtMSTX)
        Me.Controls.Add(Me.MSTX)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PU)
        Me.Controls.Add(Me.PZ)
        Me.Controls.Add(Me.PY)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PX)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label39)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(770, 357)
        Me.MinimumSize = New System.Drawing.Size(541, 207)
        Me.Name = "frmMotorStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Motor Status"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
