<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProfileBuilder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.crtProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnGlobal = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtHSPD = New System.Windows.Forms.TextBox()
        Me.lblHSPDactual = New System.Windows.Forms.Label()
        Me.txtJKA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLSPD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDistance = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtACC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDEC = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtJKD = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDECactual = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblConstantSpeedpps = New System.Windows.Forms.Label()
        Me.lblHSPD = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblLSPD = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblACC = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblDEC = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblSCV = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblJKA = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblJKD = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ldlDistince = New System.Windows.Forms.Label()
        Me.lblAxis = New System.Windows.Forms.Label()
        Me.AxisCombo = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnTestp = New System.Windows.Forms.Button()
        Me.btnAxis = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cbConstantSpeed = New System.Windows.Forms.CheckBox()
        Me.cbSCurve = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnTestn = New System.Windows.Forms.Button()
        Me.EO = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.crtProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'crtProfile
        '
        Me.crtProfile.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.Center
        Me.crtProfile.BackImageTransparentColor = System.Drawing.Color.White
        Me.crtProfile.BackSecondaryColor = System.Drawing.Color.White
        ChartArea9.AxisX.LabelStyle.Enabled = False
        ChartArea9.AxisX.LineColor = System.Drawing.SystemColors.Control
        ChartArea9.AxisX.MajorGrid.Enabled = False
        ChartArea9.AxisX.MajorTickMark.Enabled = False
        ChartArea9.AxisX.ScrollBar.LineColor = System.Drawing.SystemColors.Control
        ChartArea9.AxisX.TitleForeColor = System.Drawing.SystemColors.Control
        ChartArea9.AxisY.InterlacedColor = System.Drawing.SystemColors.ButtonShadow
        ChartArea9.AxisY.IsLabelAutoFit = False
        ChartArea9.AxisY.LabelStyle.Enabled = False
        ChartArea9.AxisY.LineColor = System.Drawing.SystemColors.Control
        ChartArea9.AxisY.MajorGrid.Enabled = False
        ChartArea9.AxisY.MajorTickMark.Enabled = False
        ChartArea9.BackColor = System.Drawing.Color.Transparent
        ChartArea9.Name = "ChartArea1"
        Me.crtProfile.ChartAreas.Add(ChartArea9)
        Me.crtProfile.Location = New System.Drawing.Point(129, 64)
        Me.crtProfile.Name = "crtProfile"
        Series9.BackImageTransparentColor = System.Drawing.SystemColors.Control
        Series9.BackSecondaryColor = System.Drawing.SystemColors.Control
        Series9.BorderColor = System.Drawing.SystemColors.Control
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Name = "Profile"
        Me.crtProfile.Series.Add(Series9)
        Me.crtProfile.Size = New System.Drawing.Size(424, 190)
        Me.crtProfile.TabIndex = 0
        Me.crtProfile.Text = "Chart1"
        '
        'btnGlobal
        '
        Me.btnGlobal.Location = New System.Drawing.Point(6, 61)
        Me.btnGlobal.Name = "btnGlobal"
        Me.btnGlobal.Size = New System.Drawing.Size(100, 40)
        Me.btnGlobal.TabIndex = 1
        Me.btnGlobal.Text = "Profile to Global"
        Me.btnGlobal.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label1.Location = New System.Drawing.Point(11, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "HSPD:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label2.Location = New System.Drawing.Point(10, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Actual:"
        '
        'txtHSPD
        '
        Me.txtHSPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtHSPD.Location = New System.Drawing.Point(57, 69)
        Me.txtHSPD.Name = "txtHSPD"
        Me.txtHSPD.Size = New System.Drawing.Size(66, 19)
        Me.txtHSPD.TabIndex = 4
        Me.txtHSPD.Text = "6553500"
        Me.txtHSPD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHSPDactual
        '
        Me.lblHSPDactual.AutoSize = True
        Me.lblHSPDactual.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblHSPDactual.Location = New System.Drawing.Point(56, 97)
        Me.lblHSPDactual.Name = "lblHSPDactual"
        Me.lblHSPDactual.Size = New System.Drawing.Size(42, 13)
        Me.lblHSPDactual.TabIndex = 5
        Me.lblHSPDactual.Text = "100pps"
        '
        'txtJKA
        '
        Me.txtJKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtJKA.Location = New System.Drawing.Point(68, 166)
        Me.txtJKA.Name = "txtJKA"
        Me.txtJKA.Size = New System.Drawing.Size(40, 19)
        Me.txtJKA.TabIndex = 7
        Me.txtJKA.Text = "100"
        Me.txtJKA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label4.Location = New System.Drawing.Point(10, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Jerk Acc:"
        '
        'txtLSPD
        '
        Me.txtLSPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtLSPD.Location = New System.Drawing.Point(57, 222)
        Me.txtLSPD.Name = "txtLSPD"
        Me.txtLSPD.Size = New System.Drawing.Size(51, 19)
        Me.txtLSPD.TabIndex = 9
        Me.txtLSPD.Text = "65535"
        Me.txtLSPD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label5.Location = New System.Drawing.Point(14, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "LSPD:"
        '
        'txtDistance
        '
        Me.txtDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtDistance.Location = New System.Drawing.Point(229, 17)
        Me.txtDistance.Name = "txtDistance"
        Me.txtDistance.Size = New System.Drawing.Size(102, 19)
        Me.txtDistance.TabIndex = 11
        Me.txtDistance.Text = "1000"
        Me.txtDistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label6.Location = New System.Drawing.Point(171, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Distance:"
        '
        'txtACC
        '
        Me.txtACC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtACC.Location = New System.Drawing.Point(147, 249)
        Me.txtACC.Name = "txtACC"
        Me.txtACC.Size = New System.Drawing.Size(50, 19)
        Me.txtACC.TabIndex = 13
        Me.txtACC.Text = "65535"
        Me.txtACC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label7.Location = New System.Drawing.Point(110, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "ACC:"
        '
        'txtDEC
        '
        Me.txtDEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtDEC.Location = New System.Drawing.Point(479, 249)
        Me.txtDEC.Name = "txtDEC"
        Me.txtDEC.Size = New System.Drawing.Size(48, 19)
        Me.txtDEC.TabIndex = 15
        Me.txtDEC.Text = "65535"
        Me.txtDEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label8.Location = New System.Drawing.Point(441, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "DEC:"
        '
        'txtJKD
        '
        Me.txtJKD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.txtJKD.Location = New System.Drawing.Point(592, 166)
        Me.txtJKD.Name = "txtJKD"
        Me.txtJKD.Size = New System.Drawing.Size(41, 19)
        Me.txtJKD.TabIndex = 17
        Me.txtJKD.Text = "100"
        Me.txtJKD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label9.Location = New System.Drawing.Point(533, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Jerk Dec:"
        '
        'lblDECactual
        '
        Me.lblDECactual.AutoSize = True
        Me.lblDECactual.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblDECactual.Location = New System.Drawing.Point(487, 275)
        Me.lblDECactual.Name = "lblDECactual"
        Me.lblDECactual.Size = New System.Drawing.Size(38, 13)
        Me.lblDECactual.TabIndex = 19
        Me.lblDECactual.Text = "100ms"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label11.Location = New System.Drawing.Point(441, 275)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Actual:"
        '
        'lblConstantSpeedpps
        '
        Me.lblConstantSpeedpps.AutoSize = True
        Me.lblConstantSpeedpps.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblConstantSpeedpps.Location = New System.Drawing.Point(171, 39)
        Me.lblConstantSpeedpps.Name = "lblConstantSpeedpps"
        Me.lblConstantSpeedpps.Size = New System.Drawing.Size(98, 13)
        Me.lblConstantSpeedpps.TabIndex = 20
        Me.lblConstantSpeedpps.Text = "Constant Speed for"
        '
        'lblHSPD
        '
        Me.lblHSPD.AutoSize = True
        Me.lblHSPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblHSPD.Location = New System.Drawing.Point(52, 16)
        Me.lblHSPD.Name = "lblHSPD"
        Me.lblHSPD.Size = New System.Drawing.Size(49, 13)
        Me.lblHSPD.TabIndex = 23
        Me.lblHSPD.Text = "6553500"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label15.Location = New System.Drawing.Point(5, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "HSPD="
        '
        'lblLSPD
        '
        Me.lblLSPD.AutoSize = True
        Me.lblLSPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblLSPD.Location = New System.Drawing.Point(52, 32)
        Me.lblLSPD.Name = "lblLSPD"
        Me.lblLSPD.Size = New System.Drawing.Size(40, 13)
        Me.lblLSPD.TabIndex = 25
        Me.lblLSPD.Text = "Actual:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label17.Location = New System.Drawing.Point(8, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "LSPD="
        '
        'lblACC
        '
        Me.lblACC.AutoSize = True
        Me.lblACC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblACC.Location = New System.Drawing.Point(52, 47)
        Me.lblACC.Name = "lblACC"
        Me.lblACC.Size = New System.Drawing.Size(40, 13)
        Me.lblACC.TabIndex = 27
        Me.lblACC.Text = "Actual:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label19.Location = New System.Drawing.Point(13, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "ACC="
        '
        'lblDEC
        '
        Me.lblDEC.AutoSize = True
        Me.lblDEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblDEC.Location = New System.Drawing.Point(52, 63)
        Me.lblDEC.Name = "lblDEC"
        Me.lblDEC.Size = New System.Drawing.Size(40, 13)
        Me.lblDEC.TabIndex = 29
        Me.lblDEC.Text = "Actual:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label21.Location = New System.Drawing.Point(13, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "DEC="
        '
        'lblSCV
        '
        Me.lblSCV.AutoSize = True
        Me.lblSCV.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblSCV.Location = New System.Drawing.Point(52, 82)
        Me.lblSCV.Name = "lblSCV"
        Me.lblSCV.Size = New System.Drawing.Size(40, 13)
        Me.lblSCV.TabIndex = 31
        Me.lblSCV.Text = "Actual:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label23.Location = New System.Drawing.Point(14, 82)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "SCV="
        '
        'lblJKA
        '
        Me.lblJKA.AutoSize = True
        Me.lblJKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblJKA.Location = New System.Drawing.Point(52, 97)
        Me.lblJKA.Name = "lblJKA"
        Me.lblJKA.Size = New System.Drawing.Size(40, 13)
        Me.lblJKA.TabIndex = 33
        Me.lblJKA.Text = "Actual:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label25.Location = New System.Drawing.Point(16, 97)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 13)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "JKA="
        '
        'lblJKD
        '
        Me.lblJKD.AutoSize = True
        Me.lblJKD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblJKD.Location = New System.Drawing.Point(52, 112)
        Me.lblJKD.Name = "lblJKD"
        Me.lblJKD.Size = New System.Drawing.Size(40, 13)
        Me.lblJKD.TabIndex = 35
        Me.lblJKD.Text = "Actual:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label27.Location = New System.Drawing.Point(15, 112)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 13)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "JKD="
        '
        'ldlDistince
        '
        Me.ldlDistince.AutoSize = True
        Me.ldlDistince.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ldlDistince.Location = New System.Drawing.Point(52, 127)
        Me.ldlDistince.Name = "ldlDistince"
        Me.ldlDistince.Size = New System.Drawing.Size(67, 13)
        Me.ldlDistince.TabIndex = 37
        Me.ldlDistince.Text = "2147483647"
        '
        'lblAxis
        '
        Me.lblAxis.AutoSize = True
        Me.lblAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblAxis.Location = New System.Drawing.Point(27, 127)
        Me.lblAxis.Name = "lblAxis"
        Me.lblAxis.Size = New System.Drawing.Size(20, 13)
        Me.lblAxis.TabIndex = 36
        Me.lblAxis.Text = "X="
        '
        'AxisCombo
        '
        Me.AxisCombo.BackColor = System.Drawing.Color.White
        Me.AxisCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AxisCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.AxisCombo.FormattingEnabled = True
        Me.AxisCombo.Location = New System.Drawing.Point(46, 9)
        Me.AxisCombo.Margin = New System.Windows.Forms.Padding(2)
        Me.AxisCombo.Name = "AxisCombo"
        Me.AxisCombo.Size = New System.Drawing.Size(46, 21)
        Me.AxisCombo.TabIndex = 38
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label30.Location = New System.Drawing.Point(12, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.TabIndex = 39
        Me.Label30.Text = "Axis:"
        '
        'btnTestp
        '
        Me.btnTestp.Location = New System.Drawing.Point(54, 61)
        Me.btnTestp.Name = "btnTestp"
        Me.btnTestp.Size = New System.Drawing.Size(44, 40)
        Me.btnTestp.TabIndex = 40
        Me.btnTestp.Text = "Move +"
        Me.btnTestp.UseVisualStyleBackColor = True
        '
        'btnAxis
        '
        Me.btnAxis.Location = New System.Drawing.Point(6, 15)
        Me.btnAxis.Name = "btnAxis"
        Me.btnAxis.Size = New System.Drawing.Size(100, 40)
        Me.btnAxis.TabIndex = 41
        Me.btnAxis.Text = "Profile to Axis"
        Me.btnAxis.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label3.Location = New System.Drawing.Point(203, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "ms"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label10.Location = New System.Drawing.Point(533, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "ms"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label31.Location = New System.Drawing.Point(114, 228)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 13)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "pps"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label32.Location = New System.Drawing.Point(129, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 13)
        Me.Label32.TabIndex = 45
        Me.Label32.Text = "pps"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label33.Location = New System.Drawing.Point(114, 169)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 46
        Me.Label33.Text = "%"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label34.Location = New System.Drawing.Point(639, 169)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 13)
        Me.Label34.TabIndex = 47
        Me.Label34.Text = "%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label35.Location = New System.Drawing.Point(337, 20)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 13)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "pulses"
        '
        'cbConstantSpeed
        '
        Me.cbConstantSpeed.AutoSize = True
        Me.cbConstantSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.cbConstantSpeed.Location = New System.Drawing.Point(14, 46)
        Me.cbConstantSpeed.Name = "cbConstantSpeed"
        Me.cbConstantSpeed.Size = New System.Drawing.Size(100, 17)
        Me.cbConstantSpeed.TabIndex = 49
        Me.cbConstantSpeed.Text = "Constant speed"
        Me.cbConstantSpeed.UseVisualStyleBackColor = True
        '
        'cbSCurve
        '
        Me.cbSCurve.AutoSize = True
        Me.cbSCurve.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.cbSCurve.Location = New System.Drawing.Point(580, 131)
        Me.cbSCurve.Name = "cbSCurve"
        Me.cbSCurve.Size = New System.Drawing.Size(64, 17)
        Me.cbSCurve.TabIndex = 50
        Me.cbSCurve.Text = "S-Curve"
        Me.cbSCurve.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ldlDistince)
        Me.GroupBox1.Controls.Add(Me.lblAxis)
        Me.GroupBox1.Controls.Add(Me.lblJKD)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.lblJKA)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.lblSCV)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.lblDEC)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.lblACC)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblLSPD)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lblHSPD)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Location = New System.Drawing.Point(660, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(143, 159)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Commander Settings"
        '
        'btnTestn
        '
        Me.btnTestn.Location = New System.Drawing.Point(6, 61)
        Me.btnTestn.Name = "btnTestn"
        Me.btnTestn.Size = New System.Drawing.Size(44, 40)
        Me.btnTestn.TabIndex = 51
        Me.btnTestn.Text = "Move -"
        Me.btnTestn.UseVisualStyleBackColor = True
        '
        'EO
        '
        Me.EO.BackColor = System.Drawing.Color.White
        Me.EO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EO.Location = New System.Drawing.Point(40, 27)
        Me.EO.Margin = New System.Windows.Forms.Padding(2)
        Me.EO.Name = "EO"
        Me.EO.Size = New System.Drawing.Size(17, 17)
        Me.EO.TabIndex = 59
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 12)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Enable"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnTestn)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.btnTestp)
        Me.GroupBox2.Controls.Add(Me.EO)
        Me.GroupBox2.Location = New System.Drawing.Point(580, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 106)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Test"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnGlobal)
        Me.GroupBox3.Controls.Add(Me.btnAxis)
        Me.GroupBox3.Location = New System.Drawing.Point(690, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(113, 106)
        Me.GroupBox3.TabIndex = 62
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Save"
        '
        'Timer1
        '
        '
        'frmProfileBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(811, 294)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbSCurve)
        Me.Controls.Add(Me.cbConstantSpeed)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.AxisCombo)
        Me.Controls.Add(Me.lblConstantSpeedpps)
        Me.Controls.Add(Me.lblDECactual)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtJKD)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtDEC)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtACC)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDistance)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtLSPD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtJKA)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblHSPDactual)
        Me.Controls.Add(Me.txtHSPD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.crtProfile)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(827, 333)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(827, 333)
        Me.Name = "frmProfileBuilder"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profile Builder"
        CType(Me.crtProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents crtProfile As DataVisualization.Charting.Chart
    Friend WithEvents btnGlobal As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtHSPD As TextBox
    Friend WithEvents lblHSPDactual As Label
    Friend WithEvents txtJKA As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtLSPD As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtDistance As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtACC As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtDEC As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtJKD As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents lblDECactual As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblConstantSpeedpps As Label
    Friend WithEvents lblHSPD As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents lblLSPD As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lblACC As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lblDEC As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents lblSCV As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents lblJKA As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents lblJKD As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents ldlDistince As Label
    Friend WithEvents lblAxis As Label
    Friend WithEvents AxisCombo As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents btnTestp As Button
    Friend WithEvents btnAxis As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents cbConstantSpeed As CheckBox
    Friend WithEvents cbSCurve As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnTestn As Button
    Friend WithEvents EO As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Timer1 As Timer
End Class
