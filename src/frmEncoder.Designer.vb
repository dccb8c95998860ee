<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEncoder
    Inherits System.Windows.Forms.Form

    'Form replaces Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.EU = New System.Windows.Forms.TextBox()
        Me.EZ = New System.Windows.Forms.TextBox()
        Me.EY = New System.Windows.Forms.TextBox()
        Me.EX = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SLSU = New System.Windows.Forms.TextBox()
        Me.SLSZ = New System.Windows.Forms.TextBox()
        Me.SLSY = New System.Windows.Forms.TextBox()
        Me.SLSX = New System.Windows.Forms.TextBox()
        Me.ClearX = New System.Windows.Forms.Button()
        Me.ClearY = New System.Windows.Forms.Button()
        Me.ClearZ = New System.Windows.Forms.Button()
        Me.ClearU = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RatioX = New System.Windows.Forms.TextBox()
        Me.RatioY = New System.Windows.Forms.TextBox()
        Me.RatioZ = New System.Windows.Forms.TextBox()
        Me.RatioU = New System.Windows.Forms.TextBox()
        Me.ToleranceX = New System.Windows.Forms.TextBox()
        Me.ToleranceY = New System.Windows.Forms.TextBox()
        Me.ToleranceZ = New System.Windows.Forms.TextBox()
        Me.ToleranceU = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ErrorU = New System.Windows.Forms.TextBox()
        Me.ErrorZ = New System.Windows.Forms.TextBox()
        Me.ErrorY = New System.Windows.Forms.TextBox()
        Me.ErrorX = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AttemptU = New System.Windows.Forms.TextBox()
        Me.AttemptZ = New System.Windows.Forms.TextBox()
        Me.AttemptY = New System.Windows.Forms.TextBox()
        Me.AttemptX = New System.Windows.Forms.TextBox()
        Me.SNLEnableZ = New System.Windows.Forms.CheckBox()
        Me.SNLEnableY = New System.Windows.Forms.CheckBox()
        Me.SNLEnableX = New System.Windows.Forms.CheckBox()
        Me.SNLEnableU = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.EncoderTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DX = New System.Windows.Forms.TextBox()
        Me.DY = New System.Windows.Forms.TextBox()
        Me.DZ = New System.Windows.Forms.TextBox()
        Me.DU = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PerformStore = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExpandStepNLoop = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.EncPolHighX = New System.Windows.Forms.RadioButton()
        Me.EncPolLowX = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EncPolHighY = New System.Windows.Forms.RadioButton()
        Me.EncPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EncPolHighZ = New System.Windows.Forms.RadioButton()
        Me.EncPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.EncPolHighU = New System.Windows.Forms.RadioButton()
        Me.EncPolLowU = New System.Windows.Forms.RadioButton()
        Me.DecodeX = New System.Windows.Forms.ComboBox()
        Me.DecodeY = New System.Windows.Forms.ComboBox()
        Me.DecodeZ = New System.Windows.Forms.ComboBox()
        Me.DecodeU = New System.Windows.Forms.ComboBox()
        Me.Line = New System.Windows.Forms.Button()
        Me.btnClearX = New System.Windows.Forms.Button()
        Me.btnClearY = New System.Windows.Forms.Button()
        Me.btnClearZ = New System.Windows.Forms.Button()
        Me.btnClearU = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ZIndexU = New System.Windows.Forms.Panel()
        Me.ZIndexZ = New System.Windows.Forms.Panel()
        Me.ZIndexY = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ZIndexX = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ZPolHighU = New System.Windows.Forms.RadioButton()
        Me.ZPolLowU = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ZPolHighZ = New System.Windows.Forms.RadioButton()
        Me.ZPolLowZ = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ZPolHighY = New System.Windows.Forms.RadioButton()
        Me.ZPolLowY = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ZPolHighX = New System.Windows.Forms.RadioButton()
        Me.ZPolLowX = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 106)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "U"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Z"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 54)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Y"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "X"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Encoder Position"
        '
        'EU
        '
        Me.EU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EU.Location = New System.Drawing.Point(26, 105)
        Me.EU.Margin = New System.Windows.Forms.Padding(2)
        Me.EU.Name = "EU"
        Me.EU.Size = New System.Drawing.Size(80, 20)
        Me.EU.TabIndex = 21
        '
        'EZ
        '
        Me.EZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EZ.Location = New System.Drawing.Point(26, 79)
        Me.EZ.Margin = New System.Windows.Forms.Padding(2)
        Me.EZ.Name = "EZ"
        Me.EZ.Size = New System.Drawing.Size(80, 20)
        Me.EZ.TabIndex = 20
        '
        'EY
        '
        Me.EY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EY.Location = New System.Drawing.Point(26, 53)
        Me.EY.Margin = New System.Windows.Forms.Padding(2)
        Me.EY.Name = "EY"
        Me.EY.Size = New System.Drawing.Size(80, 20)
        Me.EY.TabIndex = 19
        '
        'EX
        '
        Me.EX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX.Location = New System.Drawing.Point(26, 28)
        Me.EX.Margin = New System.Windows.Forms.Padding(2)
        Me.EX.Name = "EX"
        Me.EX.Size = New System.Drawing.Size(80, 20)
        Me.EX.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(195, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "StepNLoop Status"
        '
        'SLSU
        '
        Me.SLSU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLSU.Location = New System.Drawing.Point(206, 105)
        Me.SLSU.Margin = New System.Windows.Forms.Padding(2)
        Me.SLSU.Name = "SLSU"
        Me.SLSU.Size = New System.Drawing.Size(84, 20)
        Me.SLSU.TabIndex = 27
        '
        'SLSZ
        '
        Me.SLSZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLSZ.Location = New System.Drawing.Point(206, 79)
        Me.SLSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.SLSZ.Name = "SLSZ"
        Me.SLSZ.Size = New System.Drawing.Size(84, 20)
        Me.SLSZ.TabIndex = 26
        '
        'SLSY
        '
        Me.SLSY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLSY.Location = New System.Drawing.Point(206, 53)
        Me.SLSY.Margin = New System.Windows.Forms.Padding(2)
        Me.SLSY.Name = "SLSY"
        Me.SLSY.Size = New System.Drawing.Size(84, 20)
        Me.SLSY.TabIndex = 25
        '
        'SLSX
        '
        Me.SLSX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLSX.Location = New System.Drawing.Point(206, 28)
        Me.SLSX.Margin = New System.Windows.Forms.Padding(2)
        Me.SLSX.Name = "SLSX"
        Me.SLSX.Size = New System.Drawing.Size(84, 20)
        Me.SLSX.TabIndex = 24
        '
        'ClearX
        '
        Me.ClearX.BackColor = System.Drawing.Color.LightGray
        Me.ClearX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearX.Location = New System.Drawing.Point(294, 27)
        Me.ClearX.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearX.Name = "ClearX"
        Me.ClearX.Size = New System.Drawing.Size(20, 21)
        Me.ClearX.TabIndex = 28
        Me.ClearX.Text = "C"
        Me.ClearX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearX.UseVisualStyleBackColor = False
        '
        'ClearY
        '
        Me.ClearY.BackColor = System.Drawing.Color.LightGray
        Me.ClearY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearY.Location = New System.Drawing.Point(294, 52)
        Me.ClearY.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearY.Name = "ClearY"
        Me.ClearY.Size = New System.Drawing.Size(20, 21)
        Me.ClearY.TabIndex = 29
        Me.ClearY.Text = "C"
        Me.ClearY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearY.UseVisualStyleBackColor = False
        '
        'ClearZ
        '
        Me.ClearZ.BackColor = System.Drawing.Color.LightGray
        Me.ClearZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearZ.Location = New System.Drawing.Point(294, 78)
        Me.ClearZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearZ.Name = "ClearZ"
        Me.ClearZ.Size = New System.Drawing.Size(20, 21)
        Me.ClearZ.TabIndex = 30
        Me.ClearZ.Text = "C"
        Me.ClearZ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearZ.UseVisualStyleBackColor = False
        '
        'ClearU
        '
        Me.ClearU.BackColor = System.Drawing.Color.LightGray
        Me.ClearU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearU.Location = New System.Drawing.Point(294, 104)
        Me.ClearU.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearU.Name = "ClearU"
        Me.ClearU.Size = New System.Drawing.Size(20, 21)
        Me.ClearU.TabIndex = 31
        Me.ClearU.Text = "C"
        Me.ClearU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ClearU.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(567, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Ratio"
        '
        'RatioX
        '
        Me.RatioX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RatioX.Location = New System.Drawing.Point(559, 26)
        Me.RatioX.Margin = New System.Windows.Forms.Padding(2)
        Me.RatioX.Name = "RatioX"
        Me.RatioX.Size = New System.Drawing.Size(42, 20)
        Me.RatioX.TabIndex = 34
        '
        'RatioY
        '
        Me.RatioY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RatioY.Location = New System.Drawing.Point(559, 51)
        Me.RatioY.Margin = New System.Windows.Forms.Padding(2)
        Me.RatioY.Name = "RatioY"
        Me.RatioY.Size = New System.Drawing.Size(42, 20)
        Me.RatioY.TabIndex = 35
        '
        'RatioZ
        '
        Me.RatioZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RatioZ.Location = New System.Drawing.Point(559, 77)
        Me.RatioZ.Margin = New System.Windows.Forms.Padding(2)
        Me.RatioZ.Name = "RatioZ"
        Me.RatioZ.Size = New System.Drawing.Size(42, 20)
        Me.RatioZ.TabIndex = 36
        '
        'RatioU
        '
        Me.RatioU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RatioU.Location = New System.Drawing.Point(559, 102)
        Me.RatioU.Margin = New System.Windows.Forms.Padding(2)
        Me.RatioU.Name = "RatioU"
        Me.RatioU.Size = New System.Drawing.Size(42, 20)
        Me.RatioU.TabIndex = 37
        '
        'ToleranceX
        '
        Me.ToleranceX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToleranceX.Location = New System.Drawing.Point(608, 26)
        Me.ToleranceX.Margin = New System.Windows.Forms.Padding(2)
        Me.ToleranceX.Name = "ToleranceX"
        Me.ToleranceX.Size = New System.Drawing.Size(54, 20)
        Me.ToleranceX.TabIndex = 38
        '
        'ToleranceY
        '
        Me.ToleranceY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToleranceY.Location = New System.Drawing.Point(608, 51)
        Me.ToleranceY.Margin = New System.Windows.Forms.Padding(2)
        Me.ToleranceY.Name = "ToleranceY"
        Me.ToleranceY.Size = New System.Drawing.Size(54, 20)
        Me.ToleranceY.TabIndex = 39
        '
        'ToleranceZ
        '
        Me.ToleranceZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToleranceZ.Location = New System.Drawing.Point(608, 77)
        Me.ToleranceZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ToleranceZ.Name = "ToleranceZ"
        Me.ToleranceZ.Size = New System.Drawing.Size(54, 20)
        Me.ToleranceZ.TabIndex = 40
        '
        'ToleranceU
        '
        Me.ToleranceU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToleranceU.Location = New System.Drawing.Point(608, 102)
        Me.ToleranceU.Margin = New System.Windows.Forms.Padding(2)
        Me.ToleranceU.Name = "ToleranceU"
        Me.ToleranceU.Size = New System.Drawing.Size(54, 20)
        Me.ToleranceU.TabIndex = 41
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(607, 5)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Tolerance"
        '
        'ErrorU
        '
        Me.ErrorU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorU.Location = New System.Drawing.Point(666, 102)
        Me.ErrorU.Margin = New System.Windows.Forms.Padding(2)
        Me.ErrorU.Name = "ErrorU"
        Me.ErrorU.Size = New System.Drawing.Size(57, 20)
        Me.ErrorU.TabIndex = 46
        '
        'ErrorZ
        '
        Me.ErrorZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorZ.Location = New System.Drawing.Point(666, 77)
        Me.ErrorZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ErrorZ.Name = "ErrorZ"
        Me.ErrorZ.Size = New System.Drawing.Size(57, 20)
        Me.ErrorZ.TabIndex = 45
        '
        'ErrorY
        '
        Me.ErrorY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorY.Location = New System.Drawing.Point(666, 51)
        Me.ErrorY.Margin = New System.Windows.Forms.Padding(2)
        Me.ErrorY.Name = "ErrorY"
        Me.ErrorY.Size = New System.Drawing.Size(57, 20)
        Me.ErrorY.TabIndex = 44
        '
        'ErrorX
        '
        Me.ErrorX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorX.Location = New System.Drawing.Point(666, 26)
        Me.ErrorX.Margin = New System.Windows.Forms.Padding(2)
        Me.ErrorX.Name = "ErrorX"
        Me.ErrorX.Size = New System.Drawing.Size(57, 20)
        Me.ErrorX.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(680, 5)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Error"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(732, 5)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Attempt"
        '
        'AttemptU
        '
        Me.AttemptU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AttemptU.Location = New System.Drawing.Point(726, 102)
        Me.AttemptU.Margin = New System.Windows.Forms.Padding(2)
        Me.AttemptU.Name = "AttemptU"
        Me.AttemptU.Size = New System.Drawing.Size(51, 20)
        Me.AttemptU.TabIndex = 51
        '
        'AttemptZ
        '
        Me.AttemptZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AttemptZ.Location = New System.Drawing.Point(726, 77)
        Me.AttemptZ.Margin = New System.Windows.Forms.Padding(2)
        Me.AttemptZ.Name = "AttemptZ"
        Me.AttemptZ.Size = New System.Drawing.Size(51, 20)
        Me.AttemptZ.TabIndex = 50
        '
        'AttemptY
        '
        Me.AttemptY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AttemptY.Location = New System.Drawing.Point(726, 51)
        Me.AttemptY.Margin = New System.Windows.Forms.Padding(2)
        Me.AttemptY.Name = "AttemptY"
        Me.AttemptY.Size = New System.Drawing.Size(51, 20)
        Me.AttemptY.TabIndex = 49
        '
        'AttemptX
        '
        Me.AttemptX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AttemptX.Location = New System.Drawing.Point(726, 26)
        Me.AttemptX.Margin = New System.Windows.Forms.Padding(2)
        Me.AttemptX.Name = "AttemptX"
        Me.AttemptX.Size = New System.Drawing.Size(51, 20)
        Me.AttemptX.TabIndex = 48
        '
        'SNLEnableZ
        '
        Me.SNLEnableZ.AutoSize = True
        Me.SNLEnableZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SNLEnableZ.Location = New System.Drawing.Point(794, 81)
        Me.SNLEnableZ.Margin = New System.Windows.Forms.Padding(2)
        Me.SNLEnableZ.Name = "SNLEnableZ"
        Me.SNLEnableZ.Size = New System.Drawing.Size(12, 11)
        Me.SNLEnableZ.TabIndex = 55
        Me.SNLEnableZ.UseVisualStyleBackColor = True
        '
        'SNLEnableY
        '
        Me.SNLEnableY.AutoSize = True
        Me.SNLEnableY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SNLEnableY.Location = New System.Drawing.Point(794, 55)
        Me.SNLEnableY.Margin = New System.Windows.Forms.Padding(2)
        Me.SNLEnableY.Name = "SNLEnableY"
        Me.SNLEnableY.Size = New System.Drawing.Size(12, 11)
        Me.SNLEnableY.TabIndex = 54
        Me.SNLEnableY.UseVisualStyleBackColor = True
        '
        'SNLEnableX
        '
        Me.SNLEnableX.AutoSize = True
        Me.SNLEnableX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SNLEnableX.Location = New System.Drawing.Point(794, 29)
        Me.SNLEnableX.Margin = New System.Windows.Forms.Padding(2)
        Me.SNLEnableX.Name = "SNLEnableX"
        Me.SNLEnableX.Size = New System.Drawing.Size(12, 11)
        Me.SNLEnableX.TabIndex = 53
        Me.SNLEnableX.UseVisualStyleBackColor = True
        '
        'SNLEnableU
        '
        Me.SNLEnableU.AutoSize = True
        Me.SNLEnableU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SNLEnableU.Location = New System.Drawing.Point(794, 107)
        Me.SNLEnableU.Margin = New System.Windows.Forms.Padding(2)
        Me.SNLEnableU.Name = "SNLEnableU"
        Me.SNLEnableU.Size = New System.Drawing.Size(12, 11)
        Me.SNLEnableU.TabIndex = 56
        Me.SNLEnableU.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(782, 5)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Enable"
        '
        'EncoderTimer
        '
        Me.EncoderTimer.Interval = 1
        '
        'DX
        '
        Me.DX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DX.Location = New System.Drawing.Point(132, 28)
        Me.DX.Margin = New System.Windows.Forms.Padding(2)
        Me.DX.Name = "DX"
        Me.DX.Size = New System.Drawing.Size(68, 20)
        Me.DX.TabIndex = 58
        '
        'DY
        '
        Me.DY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DY.Location = New System.Drawing.Point(132, 53)
        Me.DY.Margin = New System.Windows.Forms.Padding(2)
        Me.DY.Name = "DY"
        Me.DY.Size = New System.Drawing.Size(68, 20)
        Me.DY.TabIndex = 59
        '
        'DZ
        '
        Me.DZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DZ.Location = New System.Drawing.Point(132, 79)
        Me.DZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DZ.Name = "DZ"
        Me.DZ.Size = New System.Drawing.Size(68, 20)
        Me.DZ.TabIndex = 60
        '
        'DU
        '
        Me.DU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DU.Location = New System.Drawing.Point(132, 105)
        Me.DU.Margin = New System.Windows.Forms.Padding(2)
        Me.DU.Name = "DU"
        Me.DU.Size = New System.Drawing.Size(68, 20)
        Me.DU.TabIndex = 61
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(138, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Delta Error"
        '
        'PerformStore
        '
        Me.PerformStore.BackColor = System.Drawing.Color.White
        Me.PerformStore.BackgroundImage = My.Resources.Resources.Save
        Me.PerformStore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PerformStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformStore.Location = New System.Drawing.Point(294, 129)
        Me.PerformStore.Margin = New System.Windows.Forms.Padding(2)
        Me.PerformStore.Name = "PerformStore"
        Me.PerformStore.Size = New System.Drawing.Size(20, 19)
        Me.PerformStore.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.PerformStore, "Store Settings to Flash")
        Me.PerformStore.UseVisualStyleBackColor = False
        '
        'ExpandStepNLoop
        '
        Me.ExpandStepNLoop.BackgroundImage = My.Resources.Resources.Settings
        Me.ExpandStepNLoop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExpandStepNLoop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExpandStepNLoop.Location = New System.Drawing.Point(320, 131)
        Me.ExpandStepNLoop.Margin = New System.Windows.Forms.Padding(2)
        Me.ExpandStepNLoop.Name = "ExpandStepNLoop"
        Me.ExpandStepNLoop.Size = New System.Drawing.Size(19, 19)
        Me.ExpandStepNLoop.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.ExpandStepNLoop, "Access Encoder Settings")
        Me.ExpandStepNLoop.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(349, 6)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 97
        Me.Label13.Text = "Input Mode"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(413, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "Direction"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EncPolHighX)
        Me.Panel5.Controls.Add(Me.EncPolLowX)
        Me.Panel5.Location = New System.Drawing.Point(402, 28)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 18)
        Me.Panel5.TabIndex = 99
        '
        'EncPolHighX
        '
        Me.EncPolHighX.AutoSize = True
        Me.EncPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EncPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolHighX.Location = New System.Drawing.Point(34, 0)
        Me.EncPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolHighX.Name = "EncPolHighX"
        Me.EncPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.EncPolHighX.TabIndex = 32
        Me.EncPolHighX.TabStop = True
        Me.EncPolHighX.Text = "R"
        Me.EncPolHighX.UseVisualStyleBackColor = True
        '
        'EncPolLowX
        '
        Me.EncPolLowX.AutoSize = True
        Me.EncPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolLowX.Location = New System.Drawing.Point(2, 0)
        Me.EncPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolLowX.Name = "EncPolLowX"
        Me.EncPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.EncPolLowX.TabIndex = 31
        Me.EncPolLowX.TabStop = True
        Me.EncPolLowX.Text = "F"
        Me.EncPolLowX.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EncPolHighY)
        Me.Panel1.Controls.Add(Me.EncPolLowY)
        Me.Panel1.Location = New System.Drawing.Point(402, 53)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 18)
        Me.Panel1.TabIndex = 100
        '
        'EncPolHighY
        '
        Me.EncPolHighY.AutoSize = True
        Me.EncPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EncPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolHighY.Location = New System.Drawing.Point(34, 0)
        Me.EncPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolHighY.Name = "EncPolHighY"
        Me.EncPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.EncPolHighY.TabIndex = 32
        Me.EncPolHighY.TabStop = True
        Me.EncPolHighY.Text = "R"
        Me.EncPolHighY.UseVisualStyleBackColor = True
        '
        'EncPolLowY
        '
        Me.EncPolLowY.AutoSize = True
        Me.EncPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolLowY.Location = New System.Drawing.Point(2, 0)
        Me.EncPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolLowY.Name = "EncPolLowY"
        Me.EncPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.EncPolLowY.TabIndex = 31
        Me.EncPolLowY.TabStop = True
        Me.EncPolLowY.Text = "F"
        Me.EncPolLowY.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EncPolHighZ)
        Me.Panel2.Controls.Add(Me.EncPolLowZ)
        Me.Panel2.Location = New System.Drawing.Point(402, 79)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(64, 18)
        Me.Panel2.TabIndex = 101
        '
        'EncPolHighZ
        '
        Me.EncPolHighZ.AutoSize = True
        Me.EncPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EncPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolHighZ.Location = New System.Drawing.Point(34, 0)
        Me.EncPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolHighZ.Name = "EncPolHighZ"
        Me.EncPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.EncPolHighZ.TabIndex = 32
        Me.EncPolHighZ.TabStop = True
        Me.EncPolHighZ.Text = "R"
        Me.EncPolHighZ.UseVisualStyleBackColor = True
        '
        'EncPolLowZ
        '
        Me.EncPolLowZ.AutoSize = True
        Me.EncPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolLowZ.Location = New System.Drawing.Point(2, 0)
        Me.EncPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolLowZ.Name = "EncPolLowZ"
        Me.EncPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.EncPolLowZ.TabIndex = 31
        Me.EncPolLowZ.TabStop = True
        Me.EncPolLowZ.Text = "F"
        Me.EncPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EncPolHighU)
        Me.Panel3.Controls.Add(Me.EncPolLowU)
        Me.Panel3.Location = New System.Drawing.Point(402, 105)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 18)
        Me.Panel3.TabIndex = 102
        '
        'EncPolHighU
        '
        Me.EncPolHighU.AutoSize = True
        Me.EncPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.EncPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolHighU.Location = New System.Drawing.Point(34, 0)
        Me.EncPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolHighU.Name = "EncPolHighU"
        Me.EncPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.EncPolHighU.TabIndex = 32
        Me.EncPolHighU.TabStop = True
        Me.EncPolHighU.Text = "R"
        Me.EncPolHighU.UseVisualStyleBackColor = True
        '
        'EncPolLowU
        '
        Me.EncPolLowU.AutoSize = True
        Me.EncPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EncPolLowU.Location = New System.Drawing.Point(2, 0)
        Me.EncPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.EncPolLowU.Name = "EncPolLowU"
        Me.EncPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.EncPolLowU.TabIndex = 31
        Me.EncPolLowU.TabStop = True
        Me.EncPolLowU.Text = "F"
        Me.EncPolLowU.UseVisualStyleBackColor = True
        '
        'DecodeX
        '
        Me.DecodeX.BackColor = System.Drawing.SystemColors.Menu
        Me.DecodeX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecodeX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecodeX.FormattingEnabled = True
        Me.DecodeX.Location = New System.Drawing.Point(351, 27)
        Me.DecodeX.Margin = New System.Windows.Forms.Padding(2)
        Me.DecodeX.Name = "DecodeX"
        Me.DecodeX.Size = New System.Drawing.Size(40, 21)
        Me.DecodeX.TabIndex = 103
        '
        'DecodeY
        '
        Me.DecodeY.BackColor = System.Drawing.SystemColors.Menu
        Me.DecodeY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecodeY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecodeY.FormattingEnabled = True
        Me.DecodeY.Location = New System.Drawing.Point(351, 52)
        Me.DecodeY.Margin = New System.Windows.Forms.Padding(2)
        Me.DecodeY.Name = "DecodeY"
        Me.DecodeY.Size = New System.Drawing.Size(40, 21)
        Me.DecodeY.TabIndex = 104
        '
        'DecodeZ
        '
        Me.DecodeZ.BackColor = System.Drawing.SystemColors.Menu
        Me.DecodeZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecodeZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecodeZ.FormattingEnabled = True
        Me.DecodeZ.Location = New System.Drawing.Point(351, 78)
        Me.DecodeZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DecodeZ.Name = "DecodeZ"
        Me.DecodeZ.Size = New System.Drawing.Size(40, 21)
        Me.DecodeZ.TabIndex = 105
        '
        'DecodeU
        '
        Me.DecodeU.BackColor = System.Drawing.SystemColors.Menu
        Me.DecodeU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DecodeU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecodeU.FormattingEnabled = True
        Me.DecodeU.Location = New System.Drawing.Point(351, 104)
        Me.DecodeU.Margin = New System.Windows.Forms.Padding(2)
        Me.DecodeU.Name = "DecodeU"
        Me.DecodeU.Size = New System.Drawing.Size(40, 21)
        Me.DecodeU.TabIndex = 106
        '
        'Line
        '
        Me.Line.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line.Location = New System.Drawing.Point(544, 9)
        Me.Line.Margin = New System.Windows.Forms.Padding(2)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(8, 132)
        Me.Line.TabIndex = 107
        Me.Line.UseVisualStyleBackColor = True
        '
        'btnClearX
        '
        Me.btnClearX.BackColor = System.Drawing.Color.LightGray
        Me.btnClearX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearX.Location = New System.Drawing.Point(319, 27)
        Me.btnClearX.Name = "btnClearX"
        Me.btnClearX.Size = New System.Drawing.Size(20, 21)
        Me.btnClearX.TabIndex = 109
        Me.btnClearX.Text = "R"
        Me.btnClearX.UseVisualStyleBackColor = False
        '
        'btnClearY
        '
        Me.btnClearY.BackColor = System.Drawing.Color.LightGray
        Me.btnClearY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearY.Location = New System.Drawing.Point(319, 52)
        Me.btnClearY.Name = "btnClearY"
        Me.btnClearY.Size = New System.Drawing.Size(20, 21)
        Me.btnClearY.TabIndex = 109
        Me.btnClearY.Text = "R"
        Me.btnClearY.UseVisualStyleBackColor = False
        '
        'btnClearZ
        '
        Me.btnClearZ.BackColor = System.Drawing.Color.LightGray
        Me.btnClearZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearZ.Location = New System.Drawing.Point(319, 78)
        Me.btnClearZ.Name = "btnClearZ"
        Me.btnClearZ.Size = New System.Drawing.Size(20, 21)
        Me.btnClearZ.TabIndex = 109
        Me.btnClearZ.Text = "R"
        Me.btnClearZ.UseVisualStyleBackColor = False
        '
        'btnClearU
        '
        Me.btnClearU.BackColor = System.Drawing.Color.LightGray
        Me.btnClearU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearU.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClearU.Location = New System.Drawing.Point(319, 104)
        Me.btnClearU.Name = "btnClearU"
        Me.btnClearU.Size = New System.Drawing.Size(20, 21)
        Me.btnClearU.TabIndex = 109
        Me.btnClearU.Text = "R"
        Me.btnClearU.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(285, 6)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 193
        Me.Label24.Text = "Error"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(311, 6)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 194
        Me.Label31.Text = "Count"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(413, 131)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 195
        Me.Label15.Text = "Encoder"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(649, 131)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 196
        Me.Label16.Text = "StepNLoop"
        '
        'ZIndexU
        '
        Me.ZIndexU.BackColor = System.Drawing.Color.White
        Me.ZIndexU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZIndexU.Location = New System.Drawing.Point(109, 105)
        Me.ZIndexU.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexU.Name = "ZIndexU"
        Me.ZIndexU.Size = New System.Drawing.Size(19, 18)
        Me.ZIndexU.TabIndex = 201
        '
        'ZIndexZ
        '
        Me.ZIndexZ.BackColor = System.Drawing.Color.White
        Me.ZIndexZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZIndexZ.Location = New System.Drawing.Point(109, 79)
        Me.ZIndexZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexZ.Name = "ZIndexZ"
        Me.ZIndexZ.Size = New System.Drawing.Size(19, 18)
        Me.ZIndexZ.TabIndex = 200
        '
        'ZIndexY
        '
        Me.ZIndexY.BackColor = System.Drawing.Color.White
        Me.ZIndexY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZIndexY.Location = New System.Drawing.Point(109, 53)
        Me.ZIndexY.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexY.Name = "ZIndexY"
        Me.ZIndexY.Size = New System.Drawing.Size(19, 18)
        Me.ZIndexY.TabIndex = 199
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(110, 6)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 13)
        Me.Label17.TabIndex = 198
        Me.Label17.Text = "Z"
        '
        'ZIndexX
        '
        Me.ZIndexX.BackColor = System.Drawing.Color.White
        Me.ZIndexX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZIndexX.Location = New System.Drawing.Point(109, 28)
        Me.ZIndexX.Margin = New System.Windows.Forms.Padding(2)
        Me.ZIndexX.Name = "ZIndexX"
        Me.ZIndexX.Size = New System.Drawing.Size(19, 18)
        Me.ZIndexX.TabIndex = 197
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ZPolHighU)
        Me.Panel4.Controls.Add(Me.ZPolLowU)
        Me.Panel4.Location = New System.Drawing.Point(474, 105)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 18)
        Me.Panel4.TabIndex = 206
        '
        'ZPolHighU
        '
        Me.ZPolHighU.AutoSize = True
        Me.ZPolHighU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ZPolHighU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolHighU.Location = New System.Drawing.Point(34, 0)
        Me.ZPolHighU.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolHighU.Name = "ZPolHighU"
        Me.ZPolHighU.Size = New System.Drawing.Size(32, 17)
        Me.ZPolHighU.TabIndex = 32
        Me.ZPolHighU.TabStop = True
        Me.ZPolHighU.Text = "H"
        Me.ZPolHighU.UseVisualStyleBackColor = True
        '
        'ZPolLowU
        '
        Me.ZPolLowU.AutoSize = True
        Me.ZPolLowU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolLowU.Location = New System.Drawing.Point(2, 0)
        Me.ZPolLowU.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolLowU.Name = "ZPolLowU"
        Me.ZPolLowU.Size = New System.Drawing.Size(30, 17)
        Me.ZPolLowU.TabIndex = 31
        Me.ZPolLowU.TabStop = True
        Me.ZPolLowU.Text = "L"
        Me.ZPolLowU.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ZPolHighZ)
        Me.Panel6.Controls.Add(Me.ZPolLowZ)
        Me.Panel6.Location = New System.Drawing.Point(474, 79)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(64, 18)
        Me.Panel6.TabIndex = 205
        '
        'ZPolHighZ
        '
        Me.ZPolHighZ.AutoSize = True
        Me.ZPolHighZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ZPolHighZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolHighZ.Location = New System.Drawing.Point(34, 0)
        Me.ZPolHighZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolHighZ.Name = "ZPolHighZ"
        Me.ZPolHighZ.Size = New System.Drawing.Size(32, 17)
        Me.ZPolHighZ.TabIndex = 32
        Me.ZPolHighZ.TabStop = True
        Me.ZPolHighZ.Text = "H"
        Me.ZPolHighZ.UseVisualStyleBackColor = True
        '
        'ZPolLowZ
        '
        Me.ZPolLowZ.AutoSize = True
        Me.ZPolLowZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolLowZ.Location = New System.Drawing.Point(2, 0)
        Me.ZPolLowZ.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolLowZ.Name = "ZPolLowZ"
        Me.ZPolLowZ.Size = New System.Drawing.Size(30, 17)
        Me.ZPolLowZ.TabIndex = 31
        Me.ZPolLowZ.TabStop = True
        Me.ZPolLowZ.Text = "L"
        Me.ZPolLowZ.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ZPolHighY)
        Me.Panel7.Controls.Add(Me.ZPolLowY)
        Me.Panel7.Location = New System.Drawing.Point(474, 53)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(64, 18)
        Me.Panel7.TabIndex = 204
        '
        'ZPolHighY
        '
        Me.ZPolHighY.AutoSize = True
        Me.ZPolHighY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ZPolHighY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolHighY.Location = New System.Drawing.Point(34, 0)
        Me.ZPolHighY.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolHighY.Name = "ZPolHighY"
        Me.ZPolHighY.Size = New System.Drawing.Size(32, 17)
        Me.ZPolHighY.TabIndex = 32
        Me.ZPolHighY.TabStop = True
        Me.ZPolHighY.Text = "H"
        Me.ZPolHighY.UseVisualStyleBackColor = True
        '
        'ZPolLowY
        '
        Me.ZPolLowY.AutoSize = True
        Me.ZPolLowY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolLowY.Location = New System.Drawing.Point(2, 0)
        Me.ZPolLowY.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolLowY.Name = "ZPolLowY"
        Me.ZPolLowY.Size = New System.Drawing.Size(30, 17)
        Me.ZPolLowY.TabIndex = 31
        Me.ZPolLowY.TabStop = True
        Me.ZPolLowY.Text = "L"
        Me.ZPolLowY.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.ZPolHighX)
        Me.Panel8.Controls.Add(Me.ZPolLowX)
        Me.Panel8.Location = New System.Drawing.Point(474, 27)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(64, 18)
        Me.Panel8.TabIndex = 203
        '
        'ZPolHighX
        '
        Me.ZPolHighX.AutoSize = True
        Me.ZPolHighX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.ZPolHighX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolHighX.Location = New System.Drawing.Point(34, 0)
        Me.ZPolHighX.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolHighX.Name = "ZPolHighX"
        Me.ZPolHighX.Size = New System.Drawing.Size(32, 17)
        Me.ZPolHighX.TabIndex = 32
        Me.ZPolHighX.TabStop = True
        Me.ZPolHighX.Text = "H"
        Me.ZPolHighX.UseVisualStyleBackColor = True
        '
        'ZPolLowX
        '
        Me.ZPolLowX.AutoSize = True
        Me.ZPolLowX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZPolLowX.Location = New System.Drawing.Point(2, 0)
        Me.ZPolLowX.Margin = New System.Windows.Forms.Padding(2)
        Me.ZPolLowX.Name = "ZPolLowX"
        Me.ZPolLowX.Size = New System.Drawing.Size(30, 17)
        Me.ZPolLowX.TabIndex = 31
        Me.ZPolLowX.TabStop = True
        Me.ZPolLowX.Text = "L"
        Me.ZPolLowX.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(485, 6)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 202
        Me.Label18.Text = "Polarity"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(485, 131)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 207
        Me.Label19.Text = "Z-Index"
        '
        'frmEncoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(823, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ZIndexU)
        Me.Controls.Add(Me.ZIndexZ)
        Me.Controls.Add(Me.ZIndexY)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ZIndexX)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.btnClearU)
        Me.Controls.Add(Me.btnClearZ)
        Me.Controls.Add(Me.btnClearY)
        Me.Controls.Add(Me.btnClearX)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.DecodeU)
        Me.Controls.Add(Me.DecodeZ)
        Me.Controls.Add(Me.DecodeY)
        Me.Controls.Add(Me.DecodeX)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PerformStore)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DU)
        Me.Controls.Add(Me.DZ)
        Me.Controls.Add(Me.DY)
        Me.Controls.Add(Me.DX)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.SNLEnableU)
        Me.Controls.Add(Me.SNLEnableZ)
        Me.Controls.Add(Me.SNLEnableY)
        Me.Controls.Add(Me.SNLEnableX)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.AttemptU)
        Me.Controls.Add(Me.AttemptZ)
        Me.Controls.Add(Me.AttemptY)
        Me.Controls.Add(Me.AttemptX)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ErrorU)
        Me.Controls.Add(Me.ErrorZ)
        Me.Controls.Add(Me.ErrorY)
        Me.Controls.Add(Me.ErrorX)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ToleranceU)
        Me.Controls.Add(Me.ToleranceZ)
        Me.Controls.Add(Me.ToleranceY)
        Me.Controls.Add(Me.ToleranceX)
        Me.Controls.Add(Me.RatioU)
        Me.Controls.Add(Me.RatioZ)
        Me.Controls.Add(Me.RatioY)
        Me.Controls.Add(Me.RatioX)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ExpandStepNLoop)
        Me.Controls.Add(Me.ClearU)
        Me.Controls.Add(Me.ClearZ)
        Me.Controls.Add(Me.ClearY)
        Me.Controls.Add(Me.ClearX)
        Me.Controls.Add(Me.SLSU)
        Me.Controls.Add(Me.SLSZ)
        Me.Controls.Add(Me.SLSY)
        Me.Controls.Add(Me.SLSX)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EU)
        Me.Controls.Add(Me.EZ)
        Me.Controls.Add(Me.EY)
        Me.Controls.Add(Me.EX)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(839, 202)
        Me.MinimumSize = New System.Drawing.Size(360, 195)
        Me.Name = "frmEncoder"
        Me.Text = "Encoder Status"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EU As System.Windows.Forms.TextBox
    Friend WithEvents EZ As System.Windows.Forms.TextBox
    Friend WithEvents EY As System.Windows.Forms.TextBox
    Friend WithEvents EX As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SLSU As System.Windows.Forms.TextBox
    Friend WithEvents SLSZ As System.Windows.Forms.TextBox
    Friend WithEvents SLSY As System.Windows.Forms.TextBox
    Friend WithEvents SLSX As System.Windows.Forms.TextBox
    Friend WithEvents ClearX As System.Windows.Forms.Button
    Friend WithEvents ClearY As System.Windows.Forms.Button
    Friend WithEvents ClearZ As System.Windows.Forms.Button
    Friend WithEvents ClearU As System.Windows.Forms.Button
    Friend WithEvents ExpandStepNLoop As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RatioX As System.Windows.Forms.TextBox
    Friend WithEvents RatioY As System.Windows.Forms.TextBox
    Friend WithEvents RatioZ As System.Windows.Forms.TextBox
    Friend WithEvents RatioU As System.Windows.Forms.TextBox
    Friend WithEvents ToleranceX As System.Windows.Forms.TextBox
    Friend WithEvents ToleranceY As System.Windows.Forms.TextBox
    Friend WithEvents ToleranceZ As System.Windows.Forms.TextBox
    Friend WithEvents ToleranceU As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ErrorU As System.Windows.Forms.TextBox
    Friend WithEvents ErrorZ As System.Windows.Forms.TextBox
    Friend WithEvents ErrorY As System.Windows.Forms.TextBox
    Friend WithEvents ErrorX As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents AttemptU As System.Windows.Forms.TextBox
    Friend WithEvents AttemptZ As System.Windows.Forms.TextBox
    Friend WithEvents AttemptY As System.Windows.Forms.TextBox
    Friend WithEvents AttemptX As System.Windows.Forms.TextBox
    Friend WithEvents SNLEnableZ As System.Windows.Forms.CheckBox
    Friend WithEvents SNLEnableY As System.Windows.Forms.CheckBox
    Friend WithEvents SNLEnableX As System.Windows.Forms.CheckBox
    Friend WithEvents SNLEnableU As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents EncoderTimer As System.Windows.Forms.Timer
    Friend WithEvents DX As System.Windows.Forms.TextBox
    Friend WithEvents DY As System.Windows.Forms.TextBox
    Friend WithEvents DZ As System.Windows.Forms.TextBox
    Friend WithEvents DU As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PerformStore As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents EncPolHighX As RadioButton
    Friend WithEvents EncPolLowX As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents EncPolHighY As RadioButton
    Friend WithEvents EncPolLowY As RadioButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents EncPolHighZ As RadioButton
    Friend WithEvents EncPolLowZ As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents EncPolHighU As RadioButton
    Friend WithEvents EncPolLowU As RadioButton
    Friend WithEvents DecodeX As ComboBox
    Friend WithEvents DecodeY As ComboBox
    Friend WithEvents DecodeZ As ComboBox
    Friend WithEvents DecodeU As ComboBox
    Friend WithEvents Line As Button
    Friend WithEvents btnClearX As Button
    Friend WithEvents btnClearY As Button
    Friend WithEvents btnClearZ As Button
    Friend WithEvents btnClearU As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ZIndexU As Panel
    Friend WithEvents ZIndexZ As Panel
    Friend WithEvents ZIndexY As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents ZIndexX As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ZPolHighU As RadioButton
    Friend WithEvents ZPolLowU As RadioButton
    Friend WithEvents Panel6 As Panel
    Friend WithEvents ZPolHighZ As RadioButton
    Friend WithEvents ZPolLowZ As RadioButton
    Friend WithEvents Panel7 As Panel
    Friend WithEvents ZPolHighY As RadioButton
    Friend WithEvents ZPolLowY As RadioButton
    Friend WithEvents Panel8 As Panel
    Friend WithEvents ZPolHighX As RadioButton
    Friend WithEvents ZPolLowX As RadioButton
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
End Class
