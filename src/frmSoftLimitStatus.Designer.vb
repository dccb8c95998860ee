<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoftLimitStatus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.uSLn = New System.Windows.Forms.TextBox()
        Me.zSLn = New System.Windows.Forms.TextBox()
        Me.ySLn = New System.Windows.Forms.TextBox()
        Me.xSLn = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SoftLimitStatusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.xSLp = New System.Windows.Forms.TextBox()
        Me.ySLp = New System.Windows.Forms.TextBox()
        Me.zSLp = New System.Windows.Forms.TextBox()
        Me.uSLp = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.enabledU = New System.Windows.Forms.Panel()
        Me.enabledZ = New System.Windows.Forms.Panel()
        Me.enabledY = New System.Windows.Forms.Panel()
        Me.enabledX = New System.Windows.Forms.Panel()
        Me.btnSoftLimit = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSourceX = New System.Windows.Forms.Label()
        Me.lblSourceY = New System.Windows.Forms.Label()
        Me.lblSourceZ = New System.Windows.Forms.Label()
        Me.lblSourceU = New System.Windows.Forms.Label()
        Me.lblStopU = New System.Windows.Forms.Label()
        Me.lblStopZ = New System.Windows.Forms.Label()
        Me.lblStopY = New System.Windows.Forms.Label()
        Me.lblStopX = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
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
        Me.Label6.Location = New System.Drawing.Point(35, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Soft Limit -"
        '
        'uSLn
        '
        Me.uSLn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uSLn.Location = New System.Drawing.Point(26, 105)
        Me.uSLn.Margin = New System.Windows.Forms.Padding(2)
        Me.uSLn.Name = "uSLn"
        Me.uSLn.Size = New System.Drawing.Size(75, 20)
        Me.uSLn.TabIndex = 21
        '
        'zSLn
        '
        Me.zSLn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zSLn.Location = New System.Drawing.Point(26, 79)
        Me.zSLn.Margin = New System.Windows.Forms.Padding(2)
        Me.zSLn.Name = "zSLn"
        Me.zSLn.Size = New System.Drawing.Size(75, 20)
        Me.zSLn.TabIndex = 20
        '
        'ySLn
        '
        Me.ySLn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ySLn.Location = New System.Drawing.Point(26, 53)
        Me.ySLn.Margin = New System.Windows.Forms.Padding(2)
        Me.ySLn.Name = "ySLn"
        Me.ySLn.Size = New System.Drawing.Size(75, 20)
        Me.ySLn.TabIndex = 19
        '
        'xSLn
        '
        Me.xSLn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xSLn.Location = New System.Drawing.Point(26, 27)
        Me.xSLn.Margin = New System.Windows.Forms.Padding(2)
        Me.xSLn.Name = "xSLn"
        Me.xSLn.Size = New System.Drawing.Size(75, 20)
        Me.xSLn.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(94, 6)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Enabled"
        '
        'xSLp
        '
        Me.xSLp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xSLp.Location = New System.Drawing.Point(133, 27)
        Me.xSLp.Margin = New System.Windows.Forms.Padding(2)
        Me.xSLp.Name = "xSLp"
        Me.xSLp.Size = New System.Drawing.Size(75, 20)
        Me.xSLp.TabIndex = 58
        '
        'ySLp
        '
        Me.ySLp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ySLp.Location = New System.Drawing.Point(133, 53)
        Me.ySLp.Margin = New System.Windows.Forms.Padding(2)
        Me.ySLp.Name = "ySLp"
        Me.ySLp.Size = New System.Drawing.Size(75, 20)
        Me.ySLp.TabIndex = 59
        '
        'zSLp
        '
        Me.zSLp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zSLp.Location = New System.Drawing.Point(133, 79)
        Me.zSLp.Margin = New System.Windows.Forms.Padding(2)
        Me.zSLp.Name = "zSLp"
        Me.zSLp.Size = New System.Drawing.Size(75, 20)
        Me.zSLp.TabIndex = 60
        '
        'uSLp
        '
        Me.uSLp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uSLp.Location = New System.Drawing.Point(133, 105)
        Me.uSLp.Margin = New System.Windows.Forms.Padding(2)
        Me.uSLp.Name = "uSLp"
        Me.uSLp.Size = New System.Drawing.Size(75, 20)
        Me.uSLp.TabIndex = 61
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(141, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Soft Limit +"
        '
        'enabledU
        '
        Me.enabledU.BackColor = System.Drawing.Color.White
        Me.enabledU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.enabledU.Location = New System.Drawing.Point(107, 105)
        Me.enabledU.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledU.Name = "enabledU"
        Me.enabledU.Size = New System.Drawing.Size(20, 20)
        Me.enabledU.TabIndex = 201
        '
        'enabledZ
        '
        Me.enabledZ.BackColor = System.Drawing.Color.White
        Me.enabledZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.enabledZ.Location = New System.Drawing.Point(107, 79)
        Me.enabledZ.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledZ.Name = "enabledZ"
        Me.enabledZ.Size = New System.Drawing.Size(20, 20)
        Me.enabledZ.TabIndex = 200
        '
        'enabledY
        '
        Me.enabledY.BackColor = System.Drawing.Color.White
        Me.enabledY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.enabledY.Location = New System.Drawing.Point(107, 53)
        Me.enabledY.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledY.Name = "enabledY"
        Me.enabledY.Size = New System.Drawing.Size(20, 20)
        Me.enabledY.TabIndex = 199
        '
        'enabledX
        '
        Me.enabledX.BackColor = System.Drawing.Color.White
        Me.enabledX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.enabledX.Location = New System.Drawing.Point(107, 27)
        Me.enabledX.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledX.Name = "enabledX"
        Me.enabledX.Size = New System.Drawing.Size(20, 20)
        Me.enabledX.TabIndex = 197
        '
        'btnSoftLimit
        '
        Me.btnSoftLimit.BackColor = System.Drawing.Color.LightGray
        Me.btnSoftLimit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftLimit.Location = New System.Drawing.Point(74, 130)
        Me.btnSoftLimit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSoftLimit.Name = "btnSoftLimit"
        Me.btnSoftLimit.Size = New System.Drawing.Size(86, 22)
        Me.btnSoftLimit.TabIndex = 218
        Me.btnSoftLimit.Text = "Set Soft Limits"
        Me.btnSoftLimit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSoftLimit.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(218, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 219
        Me.Label4.Text = "Source"
        '
        'lblSourceX
        '
        Me.lblSourceX.AutoSize = True
        Me.lblSourceX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceX.Location = New System.Drawing.Point(209, 29)
        Me.lblSourceX.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSourceX.Name = "lblSourceX"
        Me.lblSourceX.Size = New System.Drawing.Size(51, 13)
        Me.lblSourceX.TabIndex = 220
        Me.lblSourceX.Text = "Pulse out"
        '
        'lblSourceY
        '
        Me.lblSourceY.AutoSize = True
        Me.lblSourceY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceY.Location = New System.Drawing.Point(209, 55)
        Me.lblSourceY.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSourceY.Name = "lblSourceY"
        Me.lblSourceY.Size = New System.Drawing.Size(51, 13)
        Me.lblSourceY.TabIndex = 221
        Me.lblSourceY.Text = "Pulse out"
        '
        'lblSourceZ
        '
        Me.lblSourceZ.AutoSize = True
        Me.lblSourceZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceZ.Location = New System.Drawing.Point(209, 81)
        Me.lblSourceZ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSourceZ.Name = "lblSourceZ"
        Me.lblSourceZ.Size = New System.Drawing.Size(58, 13)
        Me.lblSourceZ.TabIndex = 222
        Me.lblSourceZ.Text = "Encoder in"
        '
        'lblSourceU
        '
        Me.lblSourceU.AutoSize = True
        Me.lblSourceU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceU.Location = New System.Drawing.Point(209, 107)
        Me.lblSourceU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSourceU.Name = "lblSourceU"
        Me.lblSourceU.Size = New System.Drawing.Size(58, 13)
        Me.lblSourceU.TabIndex = 223
        Me.lblSourceU.Text = "Encoder in"
        '
        'lblStopU
        '
        Me.lblStopU.AutoSize = True
        Me.lblStopU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStopU.Location = New System.Drawing.Point(274, 107)
        Me.lblStopU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStopU.Name = "lblStopU"
        Me.lblStopU.Size = New System.Drawing.Size(59, 13)
        Me.lblStopU.TabIndex = 228
        Me.lblStopU.Text = "Decelerate"
        '
        'lblStopZ
        '
        Me.lblStopZ.AutoSize = True
        Me.lblStopZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStopZ.Location = New System.Drawing.Point(274, 81)
        Me.lblStopZ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStopZ.Name = "lblStopZ"
        Me.lblStopZ.Size = New System.Drawing.Size(55, 13)
        Me.lblStopZ.TabIndex = 227
        Me.lblStopZ.Text = "Immediate"
        '
        'lblStopY
        '
        Me.lblStopY.AutoSize = True
        Me.lblStopY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStopY.Location = New System.Drawing.Point(274, 55)
        Me.lblStopY.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStopY.Name = "lblStopY"
        Me.lblStopY.Size = New System.Drawing.Size(59, 13)
        Me.lblStopY.TabIndex = 226
        Me.lblStopY.Text = "Decelerate"
        '
        'lblStopX
        '
        Me.lblStopX.AutoSize = True
        Me.lblStopX.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStopX.Location = New System.Drawing.Point(274, 29)
        Me.lblStopX.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStopX.Name = "lblStopX"
        Me.lblStopX.Size = New System.Drawing.Size(55, 13)
        Me.lblStopX.TabIndex = 225
        Me.lblStopX.Text = "Immediate"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(277, 9)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 224
        Me.Label17.Text = "Stop type"
        '
        'frmSoftLimitStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(338, 161)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStopU)
        Me.Controls.Add(Me.lblStopZ)
        Me.Controls.Add(Me.lblStopY)
        Me.Controls.Add(Me.lblStopX)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblSourceU)
        Me.Controls.Add(Me.lblSourceZ)
        Me.Controls.Add(Me.lblSourceY)
        Me.Controls.Add(Me.lblSourceX)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnSoftLimit)
        Me.Controls.Add(Me.enabledU)
        Me.Controls.Add(Me.enabledZ)
        Me.Controls.Add(Me.enabledY)
        Me.Controls.Add(Me.enabledX)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.uSLp)
        Me.Controls.Add(Me.zSLp)
        Me.Controls.Add(Me.ySLp)
        Me.Controls.Add(Me.xSLp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.uSLn)
        Me.Controls.Add(Me.zSLn)
        Me.Controls.Add(Me.ySLn)
        Me.Controls.Add(Me.xSLn)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimumSize = New System.Drawing.Size(243, 200)
        Me.Name = "frmSoftLimitStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Soft Limit Status"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents uSLn As System.Windows.Forms.TextBox
    Friend WithEvents zSLn As System.Windows.Forms.TextBox
    Friend WithEvents ySLn As System.Windows.Forms.TextBox
    Friend WithEvents xSLn As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SoftLimitStatusTimer As System.Windows.Forms.Timer
    Friend WithEvents xSLp As System.Windows.Forms.TextBox
    Friend WithEvents ySLp As System.Windows.Forms.TextBox
    Friend WithEvents zSLp As System.Windows.Forms.TextBox
    Friend WithEvents uSLp As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents enabledU As System.Windows.Forms.Panel
    Friend WithEvents enabledZ As System.Windows.Forms.Panel
    Friend WithEvents enabledY As System.Windows.Forms.Panel
    Friend WithEvents enabledX As System.Windows.Forms.Panel
    Friend WithEvents btnSoftLimit As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSourceX As System.Windows.Forms.Label
    Friend WithEvents lblSourceY As System.Windows.Forms.Label
    Friend WithEvents lblSourceZ As System.Windows.Forms.Label
    Friend WithEvents lblSourceU As System.Windows.Forms.Label
    Friend WithEvents lblStopU As System.Windows.Forms.Label
    Friend WithEvents lblStopZ As System.Windows.Forms.Label
    Friend WithEvents lblStopY As System.Windows.Forms.Label
    Friend WithEvents lblStopX As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
