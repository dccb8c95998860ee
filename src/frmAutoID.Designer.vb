<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAutoID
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
        Me.btnStepOne = New System.Windows.Forms.Button()
        Me.btnStepTwo = New System.Windows.Forms.Button()
        Me.ID0 = New System.Windows.Forms.TextBox()
        Me.ID4 = New System.Windows.Forms.TextBox()
        Me.ID3 = New System.Windows.Forms.TextBox()
        Me.ID2 = New System.Windows.Forms.TextBox()
        Me.ID1 = New System.Windows.Forms.TextBox()
        Me.ID9 = New System.Windows.Forms.TextBox()
        Me.ID8 = New System.Windows.Forms.TextBox()
        Me.ID7 = New System.Windows.Forms.TextBox()
        Me.ID6 = New System.Windows.Forms.TextBox()
        Me.ID5 = New System.Windows.Forms.TextBox()
        Me.cbxNewID0 = New System.Windows.Forms.ComboBox()
        Me.lblCurrent0 = New System.Windows.Forms.Label()
        Me.lblNew0 = New System.Windows.Forms.Label()
        Me.cbLED0 = New System.Windows.Forms.CheckBox()
        Me.lblLED0 = New System.Windows.Forms.Label()
        Me.cbLED1 = New System.Windows.Forms.CheckBox()
        Me.cbLED2 = New System.Windows.Forms.CheckBox()
        Me.cbLED3 = New System.Windows.Forms.CheckBox()
        Me.cbLED4 = New System.Windows.Forms.CheckBox()
        Me.cbLED5 = New System.Windows.Forms.CheckBox()
        Me.cbLED6 = New System.Windows.Forms.CheckBox()
        Me.cbLED7 = New System.Windows.Forms.CheckBox()
        Me.cbLED8 = New System.Windows.Forms.CheckBox()
        Me.cbLED9 = New System.Windows.Forms.CheckBox()
        Me.cbxNewID1 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID2 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID3 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID4 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID9 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID8 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID7 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID6 = New System.Windows.Forms.ComboBox()
        Me.cbxNewID5 = New System.Windows.Forms.ComboBox()
        Me.btnSet0 = New System.Windows.Forms.Button()
        Me.btnSet1 = New System.Windows.Forms.Button()
        Me.btnSet2 = New System.Windows.Forms.Button()
        Me.btnSet3 = New System.Windows.Forms.Button()
        Me.btnSet4 = New System.Windows.Forms.Button()
        Me.btnSet5 = New System.Windows.Forms.Button()
        Me.btnSet6 = New System.Windows.Forms.Button()
        Me.btnSet7 = New System.Windows.Forms.Button()
        Me.btnSet8 = New System.Windows.Forms.Button()
        Me.btnSet9 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnFinished = New System.Windows.Forms.Button()
        Me.TimerMultiID = New System.Windows.Forms.Timer(Me.components)
        Me.lblHID = New System.Windows.Forms.Label()
        Me.LBLStep3_1 = New System.Windows.Forms.Label()
        Me.lblSET0 = New System.Windows.Forms.Label()
        Me.lblSN0 = New System.Windows.Forms.Label()
        Me.txtSN9 = New System.Windows.Forms.TextBox()
        Me.txtSN8 = New System.Windows.Forms.TextBox()
        Me.txtSN7 = New System.Windows.Forms.TextBox()
        Me.txtSN6 = New System.Windows.Forms.TextBox()
        Me.txtSN5 = New System.Windows.Forms.TextBox()
        Me.txtSN4 = New System.Windows.Forms.TextBox()
        Me.txtSN3 = New System.Windows.Forms.TextBox()
        Me.txtSN2 = New System.Windows.Forms.TextBox()
        Me.txtSN1 = New System.Windows.Forms.TextBox()
        Me.txtSN0 = New System.Windows.Forms.TextBox()
        Me.LBLStep3_2 = New System.Windows.Forms.Label()
        Me.LBLStep3_3 = New System.Windows.Forms.Label()
        Me.LBLStep3_4 = New System.Windows.Forms.Label()
        Me.LBLStep3_5 = New System.Windows.Forms.Label()
        Me.lblOldStep3_4 = New System.Windows.Forms.Label()
        Me.lblOldStep3_3 = New System.Windows.Forms.Label()
        Me.lblOldStep3_2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOldRename = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnStepOne
        '
        Me.btnStepOne.BackColor = System.Drawing.Color.LightGray
        Me.btnStepOne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStepOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStepOne.Location = New System.Drawing.Point(30, 26)
        Me.btnStepOne.Margin = New System.Windows.Forms.Padding(2)
        Me.btnStepOne.Name = "btnStepOne"
        Me.btnStepOne.Size = New System.Drawing.Size(192, 27)
        Me.btnStepOne.TabIndex = 56
        Me.btnStepOne.Text = "Step one – detect all Commanders."
        Me.btnStepOne.UseVisualStyleBackColor = False
        '
        'btnStepTwo
        '
        Me.btnStepTwo.BackColor = System.Drawing.Color.LightGray
        Me.btnStepTwo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStepTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStepTwo.Location = New System.Drawing.Point(12, 61)
        Me.btnStepTwo.Margin = New System.Windows.Forms.Padding(2)
        Me.btnStepTwo.Name = "btnStepTwo"
        Me.btnStepTwo.Size = New System.Drawing.Size(376, 27)
        Me.btnStepTwo.TabIndex = 57
        Me.btnStepTwo.Text = "Step two – sets each commander to a random unique identification number."
        Me.btnStepTwo.UseVisualStyleBackColor = False
        '
        'ID0
        '
        Me.ID0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID0.Location = New System.Drawing.Point(23, 204)
        Me.ID0.Name = "ID0"
        Me.ID0.Size = New System.Drawing.Size(75, 19)
        Me.ID0.TabIndex = 58
        Me.ID0.Text = "CMD-4CR-01"
        Me.ID0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID4
        '
        Me.ID4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID4.Location = New System.Drawing.Point(23, 304)
        Me.ID4.Name = "ID4"
        Me.ID4.Size = New System.Drawing.Size(75, 19)
        Me.ID4.TabIndex = 63
        Me.ID4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID3
        '
        Me.ID3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID3.Location = New System.Drawing.Point(23, 279)
        Me.ID3.Name = "ID3"
        Me.ID3.Size = New System.Drawing.Size(75, 19)
        Me.ID3.TabIndex = 62
        Me.ID3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID2
        '
        Me.ID2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID2.Location = New System.Drawing.Point(23, 254)
        Me.ID2.Name = "ID2"
        Me.ID2.Size = New System.Drawing.Size(75, 19)
        Me.ID2.TabIndex = 61
        Me.ID2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID1
        '
        Me.ID1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID1.Location = New System.Drawing.Point(23, 229)
        Me.ID1.Name = "ID1"
        Me.ID1.Size = New System.Drawing.Size(75, 19)
        Me.ID1.TabIndex = 60
        Me.ID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID9
        '
        Me.ID9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID9.Location = New System.Drawing.Point(23, 429)
        Me.ID9.Name = "ID9"
        Me.ID9.Size = New System.Drawing.Size(75, 19)
        Me.ID9.TabIndex = 68
        Me.ID9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID8
        '
        Me.ID8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID8.Location = New System.Drawing.Point(23, 404)
        Me.ID8.Name = "ID8"
        Me.ID8.Size = New System.Drawing.Size(75, 19)
        Me.ID8.TabIndex = 67
        Me.ID8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID7
        '
        Me.ID7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID7.Location = New System.Drawing.Point(23, 379)
        Me.ID7.Name = "ID7"
        Me.ID7.Size = New System.Drawing.Size(75, 19)
        Me.ID7.TabIndex = 66
        Me.ID7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID6
        '
        Me.ID6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID6.Location = New System.Drawing.Point(23, 354)
        Me.ID6.Name = "ID6"
        Me.ID6.Size = New System.Drawing.Size(75, 19)
        Me.ID6.TabIndex = 65
        Me.ID6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ID5
        '
        Me.ID5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ID5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID5.Location = New System.Drawing.Point(23, 329)
        Me.ID5.Name = "ID5"
        Me.ID5.Size = New System.Drawing.Size(75, 19)
        Me.ID5.TabIndex = 64
        Me.ID5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbxNewID0
        '
        Me.cbxNewID0.BackColor = System.Drawing.Color.White
        Me.cbxNewID0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID0.FormattingEnabled = True
        Me.cbxNewID0.Location = New System.Drawing.Point(216, 203)
        Me.cbxNewID0.Name = "cbxNewID0"
        Me.cbxNewID0.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID0.TabIndex = 79
        Me.cbxNewID0.Text = "99"
        '
        'lblCurrent0
        '
        Me.lblCurrent0.AutoSize = True
        Me.lblCurrent0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent0.Location = New System.Drawing.Point(34, 187)
        Me.lblCurrent0.Name = "lblCurrent0"
        Me.lblCurrent0.Size = New System.Drawing.Size(52, 13)
        Me.lblCurrent0.TabIndex = 80
        Me.lblCurrent0.Text = "CurrentID"
        '
        'lblNew0
        '
        Me.lblNew0.AutoSize = True
        Me.lblNew0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNew0.Location = New System.Drawing.Point(217, 187)
        Me.lblNew0.Name = "lblNew0"
        Me.lblNew0.Size = New System.Drawing.Size(40, 13)
        Me.lblNew0.TabIndex = 82
        Me.lblNew0.Text = "NewID"
        '
        'cbLED0
        '
        Me.cbLED0.AutoSize = True
        Me.cbLED0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED0.Location = New System.Drawing.Point(197, 208)
        Me.cbLED0.Name = "cbLED0"
        Me.cbLED0.Size = New System.Drawing.Size(12, 11)
        Me.cbLED0.TabIndex = 83
        Me.cbLED0.UseVisualStyleBackColor = True
        '
        'lblLED0
        '
        Me.lblLED0.AutoSize = True
        Me.lblLED0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLED0.Location = New System.Drawing.Point(189, 187)
        Me.lblLED0.Name = "lblLED0"
        Me.lblLED0.Size = New System.Drawing.Size(28, 13)
        Me.lblLED0.TabIndex = 84
        Me.lblLED0.Text = "LED"
        '
        'cbLED1
        '
        Me.cbLED1.AutoSize = True
        Me.cbLED1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED1.Location = New System.Drawing.Point(197, 233)
        Me.cbLED1.Name = "cbLED1"
        Me.cbLED1.Size = New System.Drawing.Size(12, 11)
        Me.cbLED1.TabIndex = 85
        Me.cbLED1.UseVisualStyleBackColor = True
        '
        'cbLED2
        '
        Me.cbLED2.AutoSize = True
        Me.cbLED2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED2.Location = New System.Drawing.Point(197, 258)
        Me.cbLED2.Name = "cbLED2"
        Me.cbLED2.Size = New System.Drawing.Size(12, 11)
        Me.cbLED2.TabIndex = 86
        Me.cbLED2.UseVisualStyleBackColor = True
        '
        'cbLED3
        '
        Me.cbLED3.AutoSize = True
        Me.cbLED3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED3.Location = New System.Drawing.Point(197, 283)
        Me.cbLED3.Name = "cbLED3"
        Me.cbLED3.Size = New System.Drawing.Size(12, 11)
        Me.cbLED3.TabIndex = 87
        Me.cbLED3.UseVisualStyleBackColor = True
        '
        'cbLED4
        '
        Me.cbLED4.AutoSize = True
        Me.cbLED4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED4.Location = New System.Drawing.Point(197, 308)
        Me.cbLED4.Name = "cbLED4"
        Me.cbLED4.Size = New System.Drawing.Size(12, 11)
        Me.cbLED4.TabIndex = 88
        Me.cbLED4.UseVisualStyleBackColor = True
        '
        'cbLED5
        '
        Me.cbLED5.AutoSize = True
        Me.cbLED5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED5.Location = New System.Drawing.Point(197, 333)
        Me.cbLED5.Name = "cbLED5"
        Me.cbLED5.Size = New System.Drawing.Size(12, 11)
        Me.cbLED5.TabIndex = 89
        Me.cbLED5.UseVisualStyleBackColor = True
        '
        'cbLED6
        '
        Me.cbLED6.AutoSize = True
        Me.cbLED6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED6.Location = New System.Drawing.Point(197, 358)
        Me.cbLED6.Name = "cbLED6"
        Me.cbLED6.Size = New System.Drawing.Size(12, 11)
        Me.cbLED6.TabIndex = 90
        Me.cbLED6.UseVisualStyleBackColor = True
        '
        'cbLED7
        '
        Me.cbLED7.AutoSize = True
        Me.cbLED7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED7.Location = New System.Drawing.Point(197, 383)
        Me.cbLED7.Name = "cbLED7"
        Me.cbLED7.Size = New System.Drawing.Size(12, 11)
        Me.cbLED7.TabIndex = 91
        Me.cbLED7.UseVisualStyleBackColor = True
        '
        'cbLED8
        '
        Me.cbLED8.AutoSize = True
        Me.cbLED8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED8.Location = New System.Drawing.Point(197, 408)
        Me.cbLED8.Name = "cbLED8"
        Me.cbLED8.Size = New System.Drawing.Size(12, 11)
        Me.cbLED8.TabIndex = 92
        Me.cbLED8.UseVisualStyleBackColor = True
        '
        'cbLED9
        '
        Me.cbLED9.AutoSize = True
        Me.cbLED9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbLED9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLED9.Location = New System.Drawing.Point(197, 433)
        Me.cbLED9.Name = "cbLED9"
        Me.cbLED9.Size = New System.Drawing.Size(12, 11)
        Me.cbLED9.TabIndex = 93
        Me.cbLED9.UseVisualStyleBackColor = True
        '
        'cbxNewID1
        '
        Me.cbxNewID1.BackColor = System.Drawing.Color.White
        Me.cbxNewID1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID1.FormattingEnabled = True
        Me.cbxNewID1.Location = New System.Drawing.Point(216, 228)
        Me.cbxNewID1.Name = "cbxNewID1"
        Me.cbxNewID1.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID1.TabIndex = 94
        Me.cbxNewID1.Text = "99"
        '
        'cbxNewID2
        '
        Me.cbxNewID2.BackColor = System.Drawing.Color.White
        Me.cbxNewID2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID2.FormattingEnabled = True
        Me.cbxNewID2.Location = New System.Drawing.Point(216, 253)
        Me.cbxNewID2.Name = "cbxNewID2"
        Me.cbxNewID2.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID2.TabIndex = 95
        Me.cbxNewID2.Text = "99"
        '
        'cbxNewID3
        '
        Me.cbxNewID3.BackColor = System.Drawing.Color.White
        Me.cbxNewID3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID3.FormattingEnabled = True
        Me.cbxNewID3.Location = New System.Drawing.Point(216, 278)
        Me.cbxNewID3.Name = "cbxNewID3"
        Me.cbxNewID3.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID3.TabIndex = 96
        Me.cbxNewID3.Text = "99"
        '
        'cbxNewID4
        '
        Me.cbxNewID4.BackColor = System.Drawing.Color.White
        Me.cbxNewID4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID4.FormattingEnabled = True
        Me.cbxNewID4.Location = New System.Drawing.Point(216, 303)
        Me.cbxNewID4.Name = "cbxNewID4"
        Me.cbxNewID4.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID4.TabIndex = 97
        Me.cbxNewID4.Text = "99"
        '
        'cbxNewID9
        '
        Me.cbxNewID9.BackColor = System.Drawing.Color.White
        Me.cbxNewID9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID9.FormattingEnabled = True
        Me.cbxNewID9.Location = New System.Drawing.Point(216, 428)
        Me.cbxNewID9.Name = "cbxNewID9"
        Me.cbxNewID9.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID9.TabIndex = 98
        Me.cbxNewID9.Text = "99"
        '
        'cbxNewID8
        '
        Me.cbxNewID8.BackColor = System.Drawing.Color.White
        Me.cbxNewID8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID8.FormattingEnabled = True
        Me.cbxNewID8.Location = New System.Drawing.Point(216, 403)
        Me.cbxNewID8.Name = "cbxNewID8"
        Me.cbxNewID8.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID8.TabIndex = 99
        Me.cbxNewID8.Text = "99"
        '
        'cbxNewID7
        '
        Me.cbxNewID7.BackColor = System.Drawing.Color.White
        Me.cbxNewID7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID7.FormattingEnabled = True
        Me.cbxNewID7.Location = New System.Drawing.Point(216, 378)
        Me.cbxNewID7.Name = "cbxNewID7"
        Me.cbxNewID7.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID7.TabIndex = 100
        Me.cbxNewID7.Text = "99"
        '
        'cbxNewID6
        '
        Me.cbxNewID6.BackColor = System.Drawing.Color.White
        Me.cbxNewID6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID6.FormattingEnabled = True
        Me.cbxNewID6.Location = New System.Drawing.Point(216, 353)
        Me.cbxNewID6.Name = "cbxNewID6"
        Me.cbxNewID6.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID6.TabIndex = 101
        Me.cbxNewID6.Text = "99"
        '
        'cbxNewID5
        '
        Me.cbxNewID5.BackColor = System.Drawing.Color.White
        Me.cbxNewID5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxNewID5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxNewID5.FormattingEnabled = True
        Me.cbxNewID5.Location = New System.Drawing.Point(216, 328)
        Me.cbxNewID5.Name = "cbxNewID5"
        Me.cbxNewID5.Size = New System.Drawing.Size(42, 21)
        Me.cbxNewID5.TabIndex = 102
        Me.cbxNewID5.Text = "99"
        '
        'btnSet0
        '
        Me.btnSet0.BackColor = System.Drawing.Color.LightGray
        Me.btnSet0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet0.Location = New System.Drawing.Point(263, 203)
        Me.btnSet0.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet0.Name = "btnSet0"
        Me.btnSet0.Size = New System.Drawing.Size(20, 21)
        Me.btnSet0.TabIndex = 103
        Me.btnSet0.Text = "S"
        Me.btnSet0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet0.UseVisualStyleBackColor = False
        '
        'btnSet1
        '
        Me.btnSet1.BackColor = System.Drawing.Color.LightGray
        Me.btnSet1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet1.Location = New System.Drawing.Point(263, 228)
        Me.btnSet1.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet1.Name = "btnSet1"
        Me.btnSet1.Size = New System.Drawing.Size(20, 21)
        Me.btnSet1.TabIndex = 104
        Me.btnSet1.Text = "S"
        Me.btnSet1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet1.UseVisualStyleBackColor = False
        '
        'btnSet2
        '
        Me.btnSet2.BackColor = System.Drawing.Color.LightGray
        Me.btnSet2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet2.Location = New System.Drawing.Point(263, 253)
        Me.btnSet2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet2.Name = "btnSet2"
        Me.btnSet2.Size = New System.Drawing.Size(20, 21)
        Me.btnSet2.TabIndex = 105
        Me.btnSet2.Text = "S"
        Me.btnSet2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet2.UseVisualStyleBackColor = False
        '
        'btnSet3
        '
        Me.btnSet3.BackColor = System.Drawing.Color.LightGray
        Me.btnSet3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet3.Location = New System.Drawing.Point(263, 278)
        Me.btnSet3.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet3.Name = "btnSet3"
        Me.btnSet3.Size = New System.Drawing.Size(20, 21)
        Me.btnSet3.TabIndex = 106
        Me.btnSet3.Text = "S"
        Me.btnSet3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet3.UseVisualStyleBackColor = False
        '
        'btnSet4
        '
        Me.btnSet4.BackColor = System.Drawing.Color.LightGray
        Me.btnSet4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet4.Location = New System.Drawing.Point(263, 303)
        Me.btnSet4.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet4.Name = "btnSet4"
        Me.btnSet4.Size = New System.Drawing.Size(20, 21)
        Me.btnSet4.TabIndex = 107
        Me.btnSet4.Text = "S"
        Me.btnSet4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet4.UseVisualStyleBackColor = False
        '
        'btnSet5
        '
        Me.btnSet5.BackColor = System.Drawing.Color.LightGray
        Me.btnSet5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet5.Location = New System.Drawing.Point(263, 328)
        Me.btnSet5.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet5.Name = "btnSet5"
        Me.btnSet5.Size = New System.Drawing.Size(20, 21)
        Me.btnSet5.TabIndex = 108
        Me.btnSet5.Text = "S"
        Me.btnSet5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet5.UseVisualStyleBackColor = False
        '
        'btnSet6
        '
        Me.btnSet6.BackColor = System.Drawing.Color.LightGray
        Me.btnSet6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet6.Location = New System.Drawing.Point(263, 353)
        Me.btnSet6.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet6.Name = "btnSet6"
        Me.btnSet6.Size = New System.Drawing.Size(20, 21)
        Me.btnSet6.TabIndex = 109
        Me.btnSet6.Text = "S"
        Me.btnSet6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet6.UseVisualStyleBackColor = False
        '
        'btnSet7
        '
        Me.btnSet7.BackColor = System.Drawing.Color.LightGray
        Me.btnSet7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet7.Location = New System.Drawing.Point(263, 378)
        Me.btnSet7.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet7.Name = "btnSet7"
        Me.btnSet7.Size = New System.Drawing.Size(20, 21)
        Me.btnSet7.TabIndex = 110
        Me.btnSet7.Text = "S"
        Me.btnSet7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet7.UseVisualStyleBackColor = False
        '
        'btnSet8
        '
        Me.btnSet8.BackColor = System.Drawing.Color.LightGray
        Me.btnSet8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet8.Location = New System.Drawing.Point(263, 403)
        Me.btnSet8.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet8.Name = "btnSet8"
        Me.btnSet8.Size = New System.Drawing.Size(20, 21)
        Me.btnSet8.TabIndex = 111
        Me.btnSet8.Text = "S"
        Me.btnSet8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet8.UseVisualStyleBackColor = False
        '
        'btnSet9
        '
        Me.btnSet9.BackColor = System.Drawing.Color.LightGray
        Me.btnSet9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSet9.Location = New System.Drawing.Point(263, 428)
        Me.btnSet9.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet9.Name = "btnSet9"
        Me.btnSet9.Size = New System.Drawing.Size(20, 21)
        Me.btnSet9.TabIndex = 112
        Me.btnSet9.Text = "S"
        Me.btnSet9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet9.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(33, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(335, 13)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "This form assists you in setting each to a unique identification number."
        '
        'btnFinished
        '
        Me.btnFinished.BackColor = System.Drawing.Color.LightGray
        Me.btnFinished.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFinished.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinished.Location = New System.Drawing.Point(300, 191)
        Me.btnFinished.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFinished.Name = "btnFinished"
        Me.btnFinished.Size = New System.Drawing.Size(87, 83)
        Me.btnFinished.TabIndex = 118
        Me.btnFinished.Text = "Finished -  Return to app."
        Me.btnFinished.UseVisualStyleBackColor = False
        '
        'TimerMultiID
        '
        '
        'lblHID
        '
        Me.lblHID.AutoSize = True
        Me.lblHID.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHID.Location = New System.Drawing.Point(236, 33)
        Me.lblHID.Name = "lblHID"
        Me.lblHID.Size = New System.Drawing.Size(135, 13)
        Me.lblHID.TabIndex = 119
        Me.lblHID.Text = "Commanders Detected: XX"
        '
        'LBLStep3_1
        '
        Me.LBLStep3_1.AutoSize = True
        Me.LBLStep3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLStep3_1.Location = New System.Drawing.Point(12, 98)
        Me.LBLStep3_1.Name = "LBLStep3_1"
        Me.LBLStep3_1.Size = New System.Drawing.Size(164, 13)
        Me.LBLStep3_1.TabIndex = 120
        Me.LBLStep3_1.Text = "Step three – select the new ID(s)."
        '
        'lblSET0
        '
        Me.lblSET0.AutoSize = True
        Me.lblSET0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSET0.Location = New System.Drawing.Point(262, 188)
        Me.lblSET0.Name = "lblSET0"
        Me.lblSET0.Size = New System.Drawing.Size(23, 13)
        Me.lblSET0.TabIndex = 114
        Me.lblSET0.Text = "Set"
        '
        'lblSN0
        '
        Me.lblSN0.AutoSize = True
        Me.lblSN0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN0.Location = New System.Drawing.Point(104, 187)
        Me.lblSN0.Name = "lblSN0"
        Me.lblSN0.Size = New System.Drawing.Size(73, 13)
        Me.lblSN0.TabIndex = 131
        Me.lblSN0.Text = "Serial Number"
        '
        'txtSN9
        '
        Me.txtSN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN9.Location = New System.Drawing.Point(103, 429)
        Me.txtSN9.Name = "txtSN9"
        Me.txtSN9.Size = New System.Drawing.Size(75, 19)
        Me.txtSN9.TabIndex = 130
        '
        'txtSN8
        '
        Me.txtSN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN8.Location = New System.Drawing.Point(103, 404)
        Me.txtSN8.Name = "txtSN8"
        Me.txtSN8.Size = New System.Drawing.Size(75, 19)
        Me.txtSN8.TabIndex = 129
        '
        'txtSN7
        '
        Me.txtSN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN7.Location = New System.Drawing.Point(103, 379)
        Me.txtSN7.Name = "txtSN7"
        Me.txtSN7.Size = New System.Drawing.Size(75, 19)
        Me.txtSN7.TabIndex = 128
        '
        'txtSN6
        '
        Me.txtSN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN6.Location = New System.Drawing.Point(103, 354)
        Me.txtSN6.Name = "txtSN6"
        Me.txtSN6.Size = New System.Drawing.Size(75, 19)
        Me.txtSN6.TabIndex = 127
        '
        'txtSN5
        '
        Me.txtSN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN5.Location = New System.Drawing.Point(103, 329)
        Me.txtSN5.Name = "txtSN5"
        Me.txtSN5.Size = New System.Drawing.Size(75, 19)
        Me.txtSN5.TabIndex = 126
        '
        'txtSN4
        '
        Me.txtSN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN4.Location = New System.Drawing.Point(103, 304)
        Me.txtSN4.Name = "txtSN4"
        Me.txtSN4.Size = New System.Drawing.Size(75, 19)
        Me.txtSN4.TabIndex = 125
        '
        'txtSN3
        '
        Me.txtSN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN3.Location = New System.Drawing.Point(103, 279)
        Me.txtSN3.Name = "txtSN3"
        Me.txtSN3.Size = New System.Drawing.Size(75, 19)
        Me.txtSN3.TabIndex = 124
        '
        'txtSN2
        '
        Me.txtSN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN2.Location = New System.Drawing.Point(103, 254)
        Me.txtSN2.Name = "txtSN2"
        Me.txtSN2.Size = New System.Drawing.Size(75, 19)
        Me.txtSN2.TabIndex = 123
        '
        'txtSN1
        '
        Me.txtSN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN1.Location = New System.Drawing.Point(103, 229)
        Me.txtSN1.Name = "txtSN1"
        Me.txtSN1.Size = New System.Drawing.Size(75, 19)
        Me.txtSN1.TabIndex = 122
        '
        'txtSN0
        '
        Me.txtSN0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSN0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN0.Location = New System.Drawing.Point(103, 204)
        Me.txtSN0.Name = "txtSN0"
        Me.txtSN0.Size = New System.Drawing.Size(75, 19)
        Me.txtSN0.TabIndex = 121
        Me.txtSN0.Text = "854718DA033111E212925EF9CB3F70BF"
        Me.txtSN0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LBLStep3_2
        '
        Me.LBLStep3_2.AutoSize = True
        Me.LBLStep3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLStep3_2.Location = New System.Drawing.Point(20, 119)
        Me.LBLStep3_2.Name = "LBLStep3_2"
        Me.LBLStep3_2.Size = New System.Drawing.Size(169, 13)
        Me.LBLStep3_2.TabIndex = 132
        Me.LBLStep3_2.Text = "For each Commander listed below:"
        '
        'LBLStep3_3
        '
        Me.LBLStep3_3.AutoSize = True
        Me.LBLStep3_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLStep3_3.Location = New System.Drawing.Point(33, 135)
        Me.LBLStep3_3.Name = "LBLStep3_3"
        Me.LBLStep3_3.Size = New System.Drawing.Size(341, 13)
        Me.LBLStep3_3.TabIndex = 133
        Me.LBLStep3_3.Text = "1." & Global.Microsoft.VisualBasic.ChrW(9) & "Use the LED checkbox to flash the LED of the selected Commander."
        '
        'LBLStep3_4
        '
        Me.LBLStep3_4.AutoSize = True
        Me.LBLStep3_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLStep3_4.Location = New System.Drawing.Point(34, 152)
        Me.LBLStep3_4.Name = "LBLStep3_4"
        Me.LBLStep3_4.Size = New System.Drawing.Size(227, 13)
        Me.LBLStep3_4.TabIndex = 134
        Me.LBLStep3_4.Text = "2." & Global.Microsoft.VisualBasic.ChrW(9) & "Use the drop-down box to select the new ID."
        '
        'LBLStep3_5
        '
        Me.LBLStep3_5.AutoSize = True
        Me.LBLStep3_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLStep3_5.Location = New System.Drawing.Point(33, 167)
        Me.LBLStep3_5.Name = "LBLStep3_5"
        Me.LBLStep3_5.Size = New System.Drawing.Size(167, 13)
        Me.LBLStep3_5.TabIndex = 135
        Me.LBLStep3_5.Text = "3." & Global.Microsoft.VisualBasic.ChrW(9) & "Press the S button to set the ID."
        '
        'lblOldStep3_4
        '
        Me.lblOldStep3_4.AutoSize = True
        Me.lblOldStep3_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldStep3_4.Location = New System.Drawing.Point(34, 152)
        Me.lblOldStep3_4.Name = "lblOldStep3_4"
        Me.lblOldStep3_4.Size = New System.Drawing.Size(167, 13)
        Me.lblOldStep3_4.TabIndex = 140
        Me.lblOldStep3_4.Text = "2." & Global.Microsoft.VisualBasic.ChrW(9) & "Press the S button to set the ID."
        '
        'lblOldStep3_3
        '
        Me.lblOldStep3_3.AutoSize = True
        Me.lblOldStep3_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldStep3_3.Location = New System.Drawing.Point(34, 135)
        Me.lblOldStep3_3.Name = "lblOldStep3_3"
        Me.lblOldStep3_3.Size = New System.Drawing.Size(227, 13)
        Me.lblOldStep3_3.TabIndex = 139
        Me.lblOldStep3_3.Text = "1." & Global.Microsoft.VisualBasic.ChrW(9) & "Use the drop-down box to select the new ID."
        '
        'lblOldStep3_2
        '
        Me.lblOldStep3_2.AutoSize = True
        Me.lblOldStep3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldStep3_2.Location = New System.Drawing.Point(18, 119)
        Me.lblOldStep3_2.Name = "lblOldStep3_2"
        Me.lblOldStep3_2.Size = New System.Drawing.Size(186, 13)
        Me.lblOldStep3_2.TabIndex = 137
        Me.lblOldStep3_2.Text = "For each old Commander listed below:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(246, 13)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "3." & Global.Microsoft.VisualBasic.ChrW(9) & "Press ""Finished with old Commanders"" to Continue"
        '
        'btnOldRename
        '
        Me.btnOldRename.BackColor = System.Drawing.Color.LightGray
        Me.btnOldRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOldRename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOldRename.Location = New System.Drawing.Point(300, 192)
        Me.btnOldRename.Margin = New System.Windows.Forms.Padding(2)
        Me.btnOldRename.Name = "btnOldRename"
        Me.btnOldRename.Size = New System.Drawing.Size(87, 82)
        Me.btnOldRename.TabIndex = 142
        Me.btnOldRename.Text = "Finished with old Commanders"
        Me.btnOldRename.UseVisualStyleBackColor = False
        '
        'frmAutoID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(401, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOldRename)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblOldStep3_4)
        Me.Controls.Add(Me.lblOldStep3_3)
        Me.Controls.Add(Me.lblOldStep3_2)
        Me.Controls.Add(Me.LBLStep3_5)
        Me.Controls.Add(Me.LBLStep3_4)
        Me.Controls.Add(Me.LBLStep3_3)
        Me.Controls.Add(Me.LBLStep3_2)
        Me.Controls.Add(Me.lblSN0)
        Me.Controls.Add(Me.txtSN9)
        Me.Controls.Add(Me.txtSN8)
        Me.Controls.Add(Me.txtSN7)
        Me.Controls.Add(Me.txtSN6)
        Me.Controls.Add(Me.txtSN5)
        Me.Controls.Add(Me.txtSN4)
        Me.Controls.Add(Me.txtSN3)
        Me.Controls.Add(Me.txtSN2)
        Me.Controls.Add(Me.txtSN1)
        Me.Controls.Add(Me.txtSN0)
        Me.Controls.Add(Me.LBLStep3_1)
        Me.Controls.Add(Me.lblHID)
        Me.Controls.Add(Me.btnFinished)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblSET0)
        Me.Controls.Add(Me.btnSet9)
        Me.Controls.Add(Me.btnSet8)
        Me.Controls.Add(Me.btnSet7)
        Me.Controls.Add(Me.btnSet6)
        Me.Controls.Add(Me.btnSet5)
        Me.Controls.Add(Me.btnSet4)
        Me.Controls.Add(Me.btnSet3)
        Me.Controls.Add(Me.btnSet2)
        Me.Controls.Add(Me.btnSet1)
        Me.Controls.Add(Me.btnSet0)
        Me.Controls.Add(Me.cbxNewID5)
        Me.Controls.Add(Me.cbxNewID6)
        Me.Controls.Add(Me.cbxNewID7)
        Me.Controls.Add(Me.cbxNewID8)
        Me.Controls.Add(Me.cbxNewID9)
        Me.Controls.Add(Me.cbxNewID4)
        Me.Controls.Add(Me.cbxNewID3)
        Me.Controls.Add(Me.cbxNewID2)
        Me.Controls.Add(Me.cbxNewID1)
        Me.Controls.Add(Me.cbLED9)
        Me.Controls.Add(Me.cbLED8)
        Me.Controls.Add(Me.cbLED7)
        Me.Controls.Add(Me.cbLED6)
        Me.Controls.Add(Me.cbLED5)
        Me.Controls.Add(Me.cbLED4)
        Me.Controls.Add(Me.cbLED3)
        Me.Controls.Add(Me.cbLED2)
        Me.Controls.Add(Me.cbLED1)
        Me.Controls.Add(Me.lblLED0)
        Me.Controls.Add(Me.cbLED0)
        Me.Controls.Add(Me.lblNew0)
        Me.Controls.Add(Me.lblCurrent0)
        Me.Controls.Add(Me.cbxNewID0)
        Me.Controls.Add(Me.ID9)
        Me.Controls.Add(Me.ID8)
        Me.Controls.Add(Me.ID7)
        Me.Controls.Add(Me.ID6)
        Me.Controls.Add(Me.ID5)
        Me.Controls.Add(Me.ID4)
        Me.Controls.Add(Me.ID3)
        Me.Controls.Add(Me.ID2)
        Me.Controls.Add(Me.ID1)
        Me.Controls.Add(Me.ID0)
        Me.Controls.Add(Me.btnStepTwo)
        Me.Controls.Add(Me.btnStepOne)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximumSize = New System.Drawing.Size(417, 4000)
        Me.MinimumSize = New System.Drawing.Size(417, 39)
        Me.Name = "frmAutoID"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Multiple Commanders detected with the same ID."
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub

    Friend WithEvents btnStepOne As Button
    Friend WithEvents btnStepTwo As Button
    Friend WithEvents ID0 As TextBox
    Friend WithEvents ID4 As TextBox
    Friend WithEvents ID3 As TextBox
    Friend WithEvents ID2 As TextBox
    Friend WithEvents ID1 As TextBox
    Friend WithEvents ID9 As TextBox
    Friend WithEvents ID8 As TextBox
    Friend WithEvents ID7 As TextBox
    Friend WithEvents ID6 As TextBox
    Friend WithEvents ID5 As TextBox
    Friend WithEvents cbxNewID0 As ComboBox
    Friend WithEvents lblCurrent0 As Label
    Friend WithEvents lblNew0 As Label
    Friend WithEvents cbLED0 As CheckBox
    Friend WithEvents lblLED0 As Label
    Friend WithEvents cbLED1 As CheckBox
    Friend WithEvents cbLED2 As CheckBox
    Friend WithEvents cbLED3 As CheckBox
    Friend WithEvents cbLED4 As CheckBox
    Friend WithEvents cbLED5 As CheckBox
    Friend WithEvents cbLED6 As CheckBox
    Friend WithEvents cbLED7 As CheckBox
    Friend WithEvents cbLED8 As CheckBox
    Friend WithEvents cbLED9 As CheckBox
    Friend WithEvents cbxNewID1 As ComboBox
    Friend WithEvents cbxNewID2 As ComboBox
    Friend WithEvents cbxNewID3 As ComboBox
    Friend WithEvents cbxNewID4 As ComboBox
    Friend WithEvents cbxNewID9 As ComboBox
    Friend WithEvents cbxNewID8 As ComboBox
    Friend WithEvents cbxNewID7 As ComboBox
    Friend WithEvents cbxNewID6 As ComboBox
    Friend WithEvents cbxNewID5 As ComboBox
    Friend WithEvents btnSet0 As Button
    Friend WithEvents btnSet1 As Button
    Friend WithEvents btnSet2 As Button
    Friend WithEvents btnSet3 As Button
    Friend WithEvents btnSet4 As Button
    Friend WithEvents btnSet5 As Button
    Friend WithEvents btnSet6 As Button
    Friend WithEvents btnSet7 As Button
    Friend WithEvents btnSet8 As Button
    Friend WithEvents btnSet9 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents btnFinished As Button
    Friend WithEvents TimerMultiID As Timer
    Friend WithEvents lblHID As Label
    Friend WithEvents LBLStep3_1 As Label
    Friend WithEvents lblSET0 As Label
    Friend WithEvents lblSN0 As Label
    Friend WithEvents txtSN9 As TextBox
    Friend WithEvents txtSN8 As TextBox
    Friend WithEvents txtSN7 As TextBox
    Friend WithEvents txtSN6 As TextBox
    Friend WithEvents txtSN5 As TextBox
    Friend WithEvents txtSN4 As TextBox
    Friend WithEvents txtSN3 As TextBox
    Friend WithEvents txtSN2 As TextBox
    Friend WithEvents txtSN1 As TextBox
    Friend WithEvents txtSN0 As TextBox
    Friend WithEvents LBLStep3_2 As Label
    Friend WithEvents LBLStep3_3 As Label
    Friend WithEvents LBLStep3_4 As Label
    Friend WithEvents LBLStep3_5 As Label
    Friend WithEvents lblOldStep3_4 As Label
    Friend WithEvents lblOldStep3_3 As Label
    Friend WithEvents lblOldStep3_2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnOldRename As Button
End Class
