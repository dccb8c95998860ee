Partial Class frmConfigurableIO
    Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IO1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.IOBOOT1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IO2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.IOBOOT2 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.IO3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.IOBOOT3 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IO4 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.IOBOOT4 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.IO5 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.IOBOOT5 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.IO6 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.IOBOOT6 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.IO7 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.IOBOOT7 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.IO8 = New System.Windows.Forms.Panel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.IOBOOT8 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.IO9 = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.IOBOOT9 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.IO10 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.IOBOOT10 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.IO11 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.IOBOOT11 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.IO12 = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.IOBOOT12 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.IO13 = New System.Windows.Forms.Panel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.IOBOOT13 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.IO14 = New System.Windows.Forms.Panel()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.IOBOOT14 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.IO15 = New System.Windows.Forms.Panel()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.IOBOOT15 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.IO16 = New System.Windows.Forms.Panel()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.IOBOOT16 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.IO17 = New System.Windows.Forms.Panel()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.IOBOOT17 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.IO18 = New System.Windows.Forms.Panel()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.IOBOOT18 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.IO19 = New System.Windows.Forms.Panel()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.IOBOOT19 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.IO20 = New System.Windows.Forms.Panel()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.IOBOOT20 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.IO21 = New System.Windows.Forms.Panel()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.IOBOOT21 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.IO22 = New System.Windows.Forms.Panel()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.IOBOOT22 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.IO23 = New System.Windows.Forms.Panel()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.IOBOOT23 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.IO24 = New System.Windows.Forms.Panel()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.IOBOOT24 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.IO25 = New System.Windows.Forms.Panel()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.IOBOOT25 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.IO26 = New System.Windows.Forms.Panel()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.IOBOOT26 = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.IO27 = New System.Windows.Forms.Panel()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.IOBOOT27 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.IO28 = New System.Windows.Forms.Panel()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.IOBOOT28 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.IO29 = New System.Windows.Forms.Panel()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.IOBOOT29 = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.IO30 = New System.Windows.Forms.Panel()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.IOBOOT30 = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.IO31 = New System.Windows.Forms.Panel()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.IOBOOT31 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.IO32 = New System.Windows.Forms.Panel()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.IOBOOT32 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.InPolHigh = New System.Windows.Forms.RadioButton()
        Me.InPolLow = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OutPolHigh = New System.Windows.Forms.RadioButton()
        Me.OutPolLow = New System.Windows.Forms.RadioButton()
        Me.PerformStore = New System.Windows.Forms.Button()
        Me.Settings = New System.Windows.Forms.Button()
        Me.IOTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.Text = "IO1"
        '
        'IO1
        '
        Me.IO1.BackColor = System.Drawing.Color.White
        Me.IO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO1.Location = New System.Drawing.Point(42, 13)
        Me.IO1.Name = "IO1"
        Me.IO1.Size = New System.Drawing.Size(15, 15)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(60, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 22)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "I"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'IOBOOT1
        '
        Me.IOBOOT1.Location = New System.Drawing.Point(86, 14)
        Me.IOBOOT1.Name = "IOBOOT1"
        Me.IOBOOT1.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT1.TabIndex = 1
        Me.IOBOOT1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.Text = "IO2"
        '
        'IO2
        '
        Me.IO2.BackColor = System.Drawing.Color.White
        Me.IO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO2.Location = New System.Drawing.Point(42, 43)
        Me.IO2.Name = "IO2"
        Me.IO2.Size = New System.Drawing.Size(15, 15)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(60, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 22)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "I"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'IOBOOT2
        '
        Me.IOBOOT2.Location = New System.Drawing.Point(86, 44)
        Me.IOBOOT2.Name = "IOBOOT2"
        Me.IOBOOT2.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT2.TabIndex = 3
        Me.IOBOOT2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.Text = "IO3"
        '
        'IO3
        '
        Me.IO3.BackColor = System.Drawing.Color.White
        Me.IO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO3.Location = New System.Drawing.Point(42, 73)
        Me.IO3.Name = "IO3"
        Me.IO3.Size = New System.Drawing.Size(15, 15)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(60, 70)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 22)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "I"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'IOBOOT3
        '
        Me.IOBOOT3.Location = New System.Drawing.Point(86, 74)
        Me.IOBOOT3.Name = "IOBOOT3"
        Me.IOBOOT3.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT3.TabIndex = 5
        Me.IOBOOT3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.Text = "IO4"
        '
        'IO4
        '
        Me.IO4.BackColor = System.Drawing.Color.White
        Me.IO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO4.Location = New System.Drawing.Point(42, 103)
        Me.IO4.Name = "IO4"
        Me.IO4.Size = New System.Drawing.Size(15, 15)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(60, 100)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 22)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "I"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'IOBOOT4
        '
        Me.IOBOOT4.Location = New System.Drawing.Point(86, 104)
        Me.IOBOOT4.Name = "IOBOOT4"
        Me.IOBOOT4.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT4.TabIndex = 7
        Me.IOBOOT4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.Text = "IO5"
        '
        'IO5
        '
        Me.IO5.BackColor = System.Drawing.Color.White
        Me.IO5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO5.Location = New System.Drawing.Point(42, 133)
        Me.IO5.Name = "IO5"
        Me.IO5.Size = New System.Drawing.Size(15, 15)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(60, 130)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 22)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "I"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'IOBOOT5
        '
        Me.IOBOOT5.Location = New System.Drawing.Point(86, 134)
        Me.IOBOOT5.Name = "IOBOOT5"
        Me.IOBOOT5.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT5.TabIndex = 9
        Me.IOBOOT5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.Text = "IO6"
        '
        'IO6
        '
        Me.IO6.BackColor = System.Drawing.Color.White
        Me.IO6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO6.Location = New System.Drawing.Point(42, 163)
        Me.IO6.Name = "IO6"
        Me.IO6.Size = New System.Drawing.Size(15, 15)
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(60, 160)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 22)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "I"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'IOBOOT6
        '
        Me.IOBOOT6.Location = New System.Drawing.Point(86, 164)
        Me.IOBOOT6.Name = "IOBOOT6"
        Me.IOBOOT6.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT6.TabIndex = 11
        Me.IOBOOT6.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.Text = "IO7"
        '
        'IO7
        '
        Me.IO7.BackColor = System.Drawing.Color.White
        Me.IO7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO7.Location = New System.Drawing.Point(42, 193)
        Me.IO7.Name = "IO7"
        Me.IO7.Size = New System.Drawing.Size(15, 15)
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(60, 190)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 22)
        Me.Button7.TabIndex = 12
        Me.Button7.Text = "I"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'IOBOOT7
        '
        Me.IOBOOT7.Location = New System.Drawing.Point(86, 194)
        Me.IOBOOT7.Name = "IOBOOT7"
        Me.IOBOOT7.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT7.TabIndex = 13
        Me.IOBOOT7.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.Text = "IO8"
        '
        'IO8
        '
        Me.IO8.BackColor = System.Drawing.Color.White
        Me.IO8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO8.Location = New System.Drawing.Point(42, 223)
        Me.IO8.Name = "IO8"
        Me.IO8.Size = New System.Drawing.Size(15, 15)
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(60, 220)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 22)
        Me.Button8.TabIndex = 14
        Me.Button8.Text = "I"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'IOBOOT8
        '
        Me.IOBOOT8.Location = New System.Drawing.Point(86, 224)
        Me.IOBOOT8.Name = "IOBOOT8"
        Me.IOBOOT8.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT8.TabIndex = 15
        Me.IOBOOT8.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(100, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.Text = "IO9"
        '
        'IO9
        '
        Me.IO9.BackColor = System.Drawing.Color.White
        Me.IO9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO9.Location = New System.Drawing.Point(132, 13)
        Me.IO9.Name = "IO9"
        Me.IO9.Size = New System.Drawing.Size(15, 15)
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(150, 10)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 22)
        Me.Button9.TabIndex = 16
        Me.Button9.Text = "I"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'IOBOOT9
        '
        Me.IOBOOT9.Location = New System.Drawing.Point(176, 14)
        Me.IOBOOT9.Name = "IOBOOT9"
        Me.IOBOOT9.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT9.TabIndex = 17
        Me.IOBOOT9.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(100, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.Text = "IO10"
        '
        'IO10
        '
        Me.IO10.BackColor = System.Drawing.Color.White
        Me.IO10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO10.Location = New System.Drawing.Point(132, 43)
        Me.IO10.Name = "IO10"
        Me.IO10.Size = New System.Drawing.Size(15, 15)
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(150, 40)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 22)
        Me.Button10.TabIndex = 18
        Me.Button10.Text = "I"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'IOBOOT10
        '
        Me.IOBOOT10.Location = New System.Drawing.Point(176, 44)
        Me.IOBOOT10.Name = "IOBOOT10"
        Me.IOBOOT10.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT10.TabIndex = 19
        Me.IOBOOT10.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(100, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.Text = "IO11"
        '
        'IO11
        '
        Me.IO11.BackColor = System.Drawing.Color.White
        Me.IO11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO11.Location = New System.Drawing.Point(132, 73)
        Me.IO11.Name = "IO11"
        Me.IO11.Size = New System.Drawing.Size(15, 15)
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(150, 70)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(24, 22)
        Me.Button11.TabIndex = 20
        Me.Button11.Text = "I"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'IOBOOT11
        '
        Me.IOBOOT11.Location = New System.Drawing.Point(176, 74)
        Me.IOBOOT11.Name = "IOBOOT11"
        Me.IOBOOT11.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT11.TabIndex = 21
        Me.IOBOOT11.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(100, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.Text = "IO12"
        '
        'IO12
        '
        Me.IO12.BackColor = System.Drawing.Color.White
        Me.IO12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO12.Location = New System.Drawing.Point(132, 103)
        Me.IO12.Name = "IO12"
        Me.IO12.Size = New System.Drawing.Size(15, 15)
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(150, 100)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 22)
        Me.Button12.TabIndex = 22
        Me.Button12.Text = "I"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'IOBOOT12
        '
        Me.IOBOOT12.Location = New System.Drawing.Point(176, 104)
        Me.IOBOOT12.Name = "IOBOOT12"
        Me.IOBOOT12.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT12.TabIndex = 23
        Me.IOBOOT12.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(100, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.Text = "IO13"
        '
        'IO13
        '
        Me.IO13.BackColor = System.Drawing.Color.White
        Me.IO13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO13.Location = New System.Drawing.Point(132, 133)
        Me.IO13.Name = "IO13"
        Me.IO13.Size = New System.Drawing.Size(15, 15)
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(150, 130)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(24, 22)
        Me.Button13.TabIndex = 24
        Me.Button13.Text = "I"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'IOBOOT13
        '
        Me.IOBOOT13.Location = New System.Drawing.Point(176, 134)
        Me.IOBOOT13.Name = "IOBOOT13"
        Me.IOBOOT13.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT13.TabIndex = 25
        Me.IOBOOT13.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(100, 164)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.Text = "IO14"
        '
        'IO14
        '
        Me.IO14.BackColor = System.Drawing.Color.White
        Me.IO14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO14.Location = New System.Drawing.Point(132, 163)
        Me.IO14.Name = "IO14"
        Me.IO14.Size = New System.Drawing.Size(15, 15)
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(150, 160)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(24, 22)
        Me.Button14.TabIndex = 26
        Me.Button14.Text = "I"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'IOBOOT14
        '
        Me.IOBOOT14.Location = New System.Drawing.Point(176, 164)
        Me.IOBOOT14.Name = "IOBOOT14"
        Me.IOBOOT14.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT14.TabIndex = 27
        Me.IOBOOT14.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(100, 194)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.Text = "IO15"
        '
        'IO15
        '
        Me.IO15.BackColor = System.Drawing.Color.White
        Me.IO15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO15.Location = New System.Drawing.Point(132, 193)
        Me.IO15.Name = "IO15"
        Me.IO15.Size = New System.Drawing.Size(15, 15)
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(150, 190)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(24, 22)
        Me.Button15.TabIndex = 28
        Me.Button15.Text = "I"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'IOBOOT15
        '
        Me.IOBOOT15.Location = New System.Drawing.Point(176, 194)
        Me.IOBOOT15.Name = "IOBOOT15"
        Me.IOBOOT15.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT15.TabIndex = 29
        Me.IOBOOT15.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(100, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 13)
        Me.Label16.Text = "IO16"
        '
        'IO16
        '
        Me.IO16.BackColor = System.Drawing.Color.White
        Me.IO16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO16.Location = New System.Drawing.Point(132, 223)
        Me.IO16.Name = "IO16"
        Me.IO16.Size = New System.Drawing.Size(15, 15)
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(150, 220)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(24, 22)
        Me.Button16.TabIndex = 30
        Me.Button16.Text = "I"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'IOBOOT16
        '
        Me.IOBOOT16.Location = New System.Drawing.Point(176, 224)
        Me.IOBOOT16.Name = "IOBOOT16"
        Me.IOBOOT16.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT16.TabIndex = 31
        Me.IOBOOT16.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(190, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.Text = "IO17"
        '
        'IO17
        '
        Me.IO17.BackColor = System.Drawing.Color.White
        Me.IO17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO17.Location = New System.Drawing.Point(222, 13)
        Me.IO17.Name = "IO17"
        Me.IO17.Size = New System.Drawing.Size(15, 15)
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(240, 10)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(24, 22)
        Me.Button17.TabIndex = 32
        Me.Button17.Text = "I"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'IOBOOT17
        '
        Me.IOBOOT17.Location = New System.Drawing.Point(266, 14)
        Me.IOBOOT17.Name = "IOBOOT17"
        Me.IOBOOT17.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT17.TabIndex = 33
        Me.IOBOOT17.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(190, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.Text = "IO18"
        '
        'IO18
        '
        Me.IO18.BackColor = System.Drawing.Color.White
        Me.IO18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO18.Location = New System.Drawing.Point(222, 43)
        Me.IO18.Name = "IO18"
        Me.IO18.Size = New System.Drawing.Size(15, 15)
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(240, 40)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 22)
        Me.Button18.TabIndex = 34
        Me.Button18.Text = "I"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'IOBOOT18
        '
        Me.IOBOOT18.Location = New System.Drawing.Point(266, 44)
        Me.IOBOOT18.Name = "IOBOOT18"
        Me.IOBOOT18.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT18.TabIndex = 35
        Me.IOBOOT18.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(190, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.Text = "IO19"
        '
        'IO19
        '
        Me.IO19.BackColor = System.Drawing.Color.White
        Me.IO19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO19.Location = New System.Drawing.Point(222, 73)
        Me.IO19.Name = "IO19"
        Me.IO19.Size = New System.Drawing.Size(15, 15)
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(240, 70)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(24, 22)
        Me.Button19.TabIndex = 36
        Me.Button19.Text = "I"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'IOBOOT19
        '
        Me.IOBOOT19.Location = New System.Drawing.Point(266, 74)
        Me.IOBOOT19.Name = "IOBOOT19"
        Me.IOBOOT19.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT19.TabIndex = 37
        Me.IOBOOT19.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(190, 104)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.Text = "IO20"
        '
        'IO20
        '
        Me.IO20.BackColor = System.Drawing.Color.White
        Me.IO20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO20.Location = New System.Drawing.Point(222, 103)
        Me.IO20.Name = "IO20"
        Me.IO20.Size = New System.Drawing.Size(15, 15)
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(240, 100)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(24, 22)
        Me.Button20.TabIndex = 38
        Me.Button20.Text = "I"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'IOBOOT20
        '
        Me.IOBOOT20.Location = New System.Drawing.Point(266, 104)
        Me.IOBOOT20.Name = "IOBOOT20"
        Me.IOBOOT20.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT20.TabIndex = 39
        Me.IOBOOT20.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(190, 134)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 13)
        Me.Label21.Text = "IO21"
        '
        'IO21
        '
        Me.IO21.BackColor = System.Drawing.Color.White
        Me.IO21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO21.Location = New System.Drawing.Point(222, 133)
        Me.IO21.Name = "IO21"
        Me.IO21.Size = New System.Drawing.Size(15, 15)
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(240, 130)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(24, 22)
        Me.Button21.TabIndex = 40
        Me.Button21.Text = "I"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'IOBOOT21
        '
        Me.IOBOOT21.Location = New System.Drawing.Point(266, 134)
        Me.IOBOOT21.Name = "IOBOOT21"
        Me.IOBOOT21.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT21.TabIndex = 41
        Me.IOBOOT21.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(190, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.Text = "IO22"
        '
        'IO22
        '
        Me.IO22.BackColor = System.Drawing.Color.White
        Me.IO22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO22.Location = New System.Drawing.Point(222, 163)
        Me.IO22.Name = "IO22"
        Me.IO22.Size = New System.Drawing.Size(15, 15)
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(240, 160)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(24, 22)
        Me.Button22.TabIndex = 42
        Me.Button22.Text = "I"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'IOBOOT22
        '
        Me.IOBOOT22.Location = New System.Drawing.Point(266, 164)
        Me.IOBOOT22.Name = "IOBOOT22"
        Me.IOBOOT22.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT22.TabIndex = 43
        Me.IOBOOT22.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(190, 194)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.Text = "IO23"
        '
        'IO23
        '
        Me.IO23.BackColor = System.Drawing.Color.White
        Me.IO23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO23.Location = New System.Drawing.Point(222, 193)
        Me.IO23.Name = "IO23"
        Me.IO23.Size = New System.Drawing.Size(15, 15)
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(240, 190)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(24, 22)
        Me.Button23.TabIndex = 44
        Me.Button23.Text = "I"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'IOBOOT23
        '
        Me.IOBOOT23.Location = New System.Drawing.Point(266, 194)
        Me.IOBOOT23.Name = "IOBOOT23"
        Me.IOBOOT23.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT23.TabIndex = 45
        Me.IOBOOT23.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(190, 224)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 13)
        Me.Label24.Text = "IO24"
        '
        'IO24
        '
        Me.IO24.BackColor = System.Drawing.Color.White
        Me.IO24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO24.Location = New System.Drawing.Point(222, 223)
        Me.IO24.Name = "IO24"
        Me.IO24.Size = New System.Drawing.Size(15, 15)
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(240, 220)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(24, 22)
        Me.Button24.TabIndex = 46
        Me.Button24.Text = "I"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'IOBOOT24
        '
        Me.IOBOOT24.Location = New System.Drawing.Point(266, 224)
        Me.IOBOOT24.Name = "IOBOOT24"
        Me.IOBOOT24.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT24.TabIndex = 47
        Me.IOBOOT24.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(280, 14)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.Text = "IO25"
        '
        'IO25
        '
        Me.IO25.BackColor = System.Drawing.Color.White
        Me.IO25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO25.Location = New System.Drawing.Point(312, 13)
        Me.IO25.Name = "IO25"
        Me.IO25.Size = New System.Drawing.Size(15, 15)
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(330, 10)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(24, 22)
        Me.Button25.TabIndex = 48
        Me.Button25.Text = "I"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'IOBOOT25
        '
        Me.IOBOOT25.Location = New System.Drawing.Point(356, 14)
        Me.IOBOOT25.Name = "IOBOOT25"
        Me.IOBOOT25.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT25.TabIndex = 49
        Me.IOBOOT25.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(280, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 13)
        Me.Label32.Text = "IO26"
        '
        'IO26
        '
        Me.IO26.BackColor = System.Drawing.Color.White
        Me.IO26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO26.Location = New System.Drawing.Point(312, 43)
        Me.IO26.Name = "IO26"
        Me.IO26.Size = New System.Drawing.Size(15, 15)
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(330, 40)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(24, 22)
        Me.Button26.TabIndex = 50
        Me.Button26.Text = "I"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'IOBOOT26
        '
        Me.IOBOOT26.Location = New System.Drawing.Point(356, 44)
        Me.IOBOOT26.Name = "IOBOOT26"
        Me.IOBOOT26.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT26.TabIndex = 51
        Me.IOBOOT26.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(280, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 13)
        Me.Label25.Text = "IO27"
        '
        'IO27
        '
        Me.IO27.BackColor = System.Drawing.Color.White
        Me.IO27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO27.Location = New System.Drawing.Point(312, 73)
        Me.IO27.Name = "IO27"
        Me.IO27.Size = New System.Drawing.Size(15, 15)
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(330, 70)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(24, 22)
        Me.Button27.TabIndex = 52
        Me.Button27.Text = "I"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'IOBOOT27
        '
        Me.IOBOOT27.Location = New System.Drawing.Point(356, 74)
        Me.IOBOOT27.Name = "IOBOOT27"
        Me.IOBOOT27.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT27.TabIndex = 53
        Me.IOBOOT27.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(280, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.Text = "IO28"
        '
        'IO28
        '
        Me.IO28.BackColor = System.Drawing.Color.White
        Me.IO28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO28.Location = New System.Drawing.Point(312, 103)
        Me.IO28.Name = "IO28"
        Me.IO28.Size = New System.Drawing.Size(15, 15)
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(330, 100)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(24, 22)
        Me.Button28.TabIndex = 54
        Me.Button28.Text = "I"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'IOBOOT28
        '
        Me.IOBOOT28.Location = New System.Drawing.Point(356, 104)
        Me.IOBOOT28.Name = "IOBOOT28"
        Me.IOBOOT28.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT28.TabIndex = 55
        Me.IOBOOT28.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(280, 134)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.Text = "IO29"
        '
        'IO29
        '
        Me.IO29.BackColor = System.Drawing.Color.White
        Me.IO29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO29.Location = New System.Drawing.Point(312, 133)
        Me.IO29.Name = "IO29"
        Me.IO29.Size = New System.Drawing.Size(15, 15)
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(330, 130)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(24, 22)
        Me.Button29.TabIndex = 56
        Me.Button29.Text = "I"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'IOBOOT29
        '
        Me.IOBOOT29.Location = New System.Drawing.Point(356, 134)
        Me.IOBOOT29.Name = "IOBOOT29"
        Me.IOBOOT29.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT29.TabIndex = 57
        Me.IOBOOT29.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(280, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 13)
        Me.Label28.Text = "IO30"
        '
        'IO30
        '
        Me.IO30.BackColor = System.Drawing.Color.White
        Me.IO30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO30.Location = New System.Drawing.Point(312, 163)
        Me.IO30.Name = "IO30"
        Me.IO30.Size = New System.Drawing.Size(15, 15)
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(330, 160)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(24, 22)
        Me.Button30.TabIndex = 58
        Me.Button30.Text = "I"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'IOBOOT30
        '
        Me.IOBOOT30.Location = New System.Drawing.Point(356, 164)
        Me.IOBOOT30.Name = "IOBOOT30"
        Me.IOBOOT30.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT30.TabIndex = 59
        Me.IOBOOT30.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(280, 194)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 13)
        Me.Label29.Text = "IO31"
        '
        'IO31
        '
        Me.IO31.BackColor = System.Drawing.Color.White
        Me.IO31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO31.Location = New System.Drawing.Point(312, 193)
        Me.IO31.Name = "IO31"
        Me.IO31.Size = New System.Drawing.Size(15, 15)
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(330, 190)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(24, 22)
        Me.Button31.TabIndex = 60
        Me.Button31.Text = "I"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'IOBOOT31
        '
        Me.IOBOOT31.Location = New System.Drawing.Point(356, 194)
        Me.IOBOOT31.Name = "IOBOOT31"
        Me.IOBOOT31.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT31.TabIndex = 61
        Me.IOBOOT31.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(280, 224)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.Text = "IO32"
        '
        'IO32
        '
        Me.IO32.BackColor = System.Drawing.Color.White
        Me.IO32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IO32.Location = New System.Drawing.Point(312, 223)
        Me.IO32.Name = "IO32"
        Me.IO32.Size = New System.Drawing.Size(15, 15)
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(330, 220)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(24, 22)
        Me.Button32.TabIndex = 62
        Me.Button32.Text = "I"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'IOBOOT32
        '
        Me.IOBOOT32.Location = New System.Drawing.Point(356, 224)
        Me.IOBOOT32.Name = "IOBOOT32"
        Me.IOBOOT32.Size = New System.Drawing.Size(15, 15)
        Me.IOBOOT32.TabIndex = 63
        Me.IOBOOT32.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 259)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 13)
        Me.Label33.Text = "In Pol"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(50, 254)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(95, 24)
        '
        'InPolHigh
        '
        Me.InPolHigh.AutoSize = True
        Me.InPolHigh.Location = New System.Drawing.Point(3, 3)
        Me.InPolHigh.Name = "InPolHigh"
        Me.InPolHigh.Size = New System.Drawing.Size(45, 17)
        Me.InPolHigh.TabIndex = 64
        Me.InPolHigh.Text = "High"
        Me.InPolHigh.UseVisualStyleBackColor = True
        '
        'InPolLow
        '
        Me.InPolLow.AutoSize = True
        Me.InPolLow.Location = New System.Drawing.Point(50, 3)
        Me.InPolLow.Name = "InPolLow"
        Me.InPolLow.Size = New System.Drawing.Size(43, 17)
        Me.InPolLow.TabIndex = 65
        Me.InPolLow.Text = "Low"
        Me.InPolLow.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(150, 259)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.Text = "Out Pol"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(195, 254)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(95, 24)
        '
        'OutPolHigh
        '
        Me.OutPolHigh.AutoSize = True
        Me.OutPolHigh.Location = New System.Drawing.Point(3, 3)
        Me.OutPolHigh.Name = "OutPolHigh"
        Me.OutPolHigh.Size = New System.Drawing.Size(45, 17)
        Me.OutPolHigh.TabIndex = 66
        Me.OutPolHigh.Text = "High"
        Me.OutPolHigh.UseVisualStyleBackColor = True
        '
        'OutPolLow
        '
        Me.OutPolLow.AutoSize = True
        Me.OutPolLow.Location = New System.Drawing.Point(50, 3)
        Me.OutPolLow.Name = "OutPolLow"
        Me.OutPolLow.Size = New System.Drawing.Size(43, 17)
        Me.OutPolLow.TabIndex = 67
        Me.OutPolLow.Text = "Low"
        Me.OutPolLow.UseVisualStyleBackColor = True
        '
        'PerformStore
        '
        Me.PerformStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformStore.Location = New System.Drawing.Point(300, 253)
        Me.PerformStore.Name = "PerformStore"
        Me.PerformStore.Size = New System.Drawing.Size(25, 25)
        Me.PerformStore.TabIndex = 68
        Me.PerformStore.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.Settings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Settings.Location = New System.Drawing.Point(335, 253)
        Me.Settings.Name = "Settings"
        Me.Settings.Size = New System.Drawing.Size(25, 25)
        Me.Settings.TabIndex = 69
        Me.Settings.UseVisualStyleBackColor = True
        '
        'IOTimer
        '
        Me.IOTimer.Interval = 1
        Me.Panel5.Controls.Add(Me.InPolHigh)
        Me.Panel5.Controls.Add(Me.InPolLow)
        Me.Panel1.Controls.Add(Me.OutPolHigh)
        Me.Panel1.Controls.Add(Me.OutPolLow)
        '
        'frmConfigurableIO
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(366, 284)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.IO1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.IOBOOT1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.IO2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.IOBOOT2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.IO3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.IOBOOT3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.IO4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.IOBOOT4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.IO5)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.IOBOOT5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.IO6)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.IOBOOT6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.IO7)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.IOBOOT7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.IO8)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.IOBOOT8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.IO9)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.IOBOOT9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.IO10)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.IOBOOT10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.IO11)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.IOBOOT11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.IO12)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.IOBOOT12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.IO13)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.IOBOOT13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.IO14)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.IOBOOT14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.IO15)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.IOBOOT15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.IO16)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.IOBOOT16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.IO17)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.IOBOOT17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.IO18)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.IOBOOT18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.IO19)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.IOBOOT19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.IO20)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.IOBOOT20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.IO21)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.IOBOOT21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.IO22)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.IOBOOT22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.IO23)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.IOBOOT23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.IO24)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.IOBOOT24)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.IO25)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.IOBOOT25)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.IO26)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.IOBOOT26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.IO27)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.IOBOOT27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.IO28)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.IOBOOT28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.IO29)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.IOBOOT29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.IO30)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.IOBOOT30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.IO31)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.IOBOOT31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.IO32)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.IOBOOT32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PerformStore)
        Me.Controls.Add(Me.Settings)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmConfigurableIO"
        Me.Text = "Configurable IO"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents IO1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IO2 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IO3 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents IO4 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents IO5 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents IO6 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents IO7 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents IO8 As System.Windows.Forms.Panel
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents IO16 As System.Windows.Forms.Panel
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents IO15 As System.Windows.Forms.Panel
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents IO14 As System.Windows.Forms.Panel
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents IO13 As System.Windows.Forms.Panel
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents IO12 As System.Windows.Forms.Panel
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents IO11 As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents IO10 As System.Windows.Forms.Panel
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents IO9 As System.Windows.Forms.Panel
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents IO24 As System.Windows.Forms.Panel
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents IO23 As System.Windows.Forms.Panel
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents IO22 As System.Windows.Forms.Panel
End Class
