<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoftlimits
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
        Me.cbAxis = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtSFLN = New System.Windows.Forms.TextBox()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.txtSFLP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SetN = New System.Windows.Forms.Button()
        Me.Clear = New System.Windows.Forms.Button()
        Me.SetP = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbSource = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbMethod = New System.Windows.Forms.ComboBox()
        Me.TimerSL = New System.Windows.Forms.Timer(Me.components)
        Me.JogPlusButton = New System.Windows.Forms.Button()
        Me.JogMonMinusButton = New System.Windows.Forms.Button()
        Me.EO = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cbAxis
        '
        Me.cbAxis.BackColor = System.Drawing.SystemColors.Menu
        Me.cbAxis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.cbAxis.FormattingEnabled = True
        Me.cbAxis.Location = New System.Drawing.Point(58, 11)
        Me.cbAxis.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAxis.Name = "cbAxis"
        Me.cbAxis.Size = New System.Drawing.Size(38, 21)
        Me.cbAxis.TabIndex = 39
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label30.Location = New System.Drawing.Point(4, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "Axis:"
        '
        'txtSFLN
        '
        Me.txtSFLN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSFLN.Location = New System.Drawing.Point(214, 74)
        Me.txtSFLN.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSFLN.Name = "txtSFLN"
        Me.txtSFLN.Size = New System.Drawing.Size(80, 20)
        Me.txtSFLN.TabIndex = 43
        '
        'txtPosition
        '
        Me.txtPosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPosition.Location = New System.Drawing.Point(214, 43)
        Me.txtPosition.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(80, 20)
        Me.txtPosition.TabIndex = 42
        '
        'txtSFLP
        '
        Me.txtSFLP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSFLP.Location = New System.Drawing.Point(214, 12)
        Me.txtSFLP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSFLP.Name = "txtSFLP"
        Me.txtSFLP.Size = New System.Drawing.Size(80, 20)
        Me.txtSFLP.TabIndex = 41
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label1.Location = New System.Drawing.Point(153, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Soft Limit +"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label2.Location = New System.Drawing.Point(153, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Position"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label3.Location = New System.Drawing.Point(153, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Soft Limit -"
        '
        'SetN
        '
        Me.SetN.BackColor = System.Drawing.Color.LightGray
        Me.SetN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SetN.Location = New System.Drawing.Point(298, 74)
        Me.SetN.Margin = New System.Windows.Forms.Padding(2)
        Me.SetN.Name = "SetN"
        Me.SetN.Size = New System.Drawing.Size(20, 21)
        Me.SetN.TabIndex = 50
        Me.SetN.Text = "S"
        Me.SetN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SetN.UseVisualStyleBackColor = False
        '
        'Clear
        '
        Me.Clear.BackColor = System.Drawing.Color.LightGray
        Me.Clear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Clear.Location = New System.Drawing.Point(298, 43)
        Me.Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Clear.Name = "Clear"
        Me.Clear.Size = New System.Drawing.Size(20, 21)
        Me.Clear.TabIndex = 49
        Me.Clear.Text = "R"
        Me.Clear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Clear.UseVisualStyleBackColor = False
        '
        'SetP
        '
        Me.SetP.BackColor = System.Drawing.Color.LightGray
        Me.SetP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SetP.Location = New System.Drawing.Point(298, 12)
        Me.SetP.Margin = New System.Windows.Forms.Padding(2)
        Me.SetP.Name = "SetP"
        Me.SetP.Size = New System.Drawing.Size(20, 21)
        Me.SetP.TabIndex = 48
        Me.SetP.Text = "S"
        Me.SetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SetP.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label4.Location = New System.Drawing.Point(4, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Source:"
        '
        'cbSource
        '
        Me.cbSource.BackColor = System.Drawing.SystemColors.Menu
        Me.cbSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.cbSource.FormattingEnabled = True
        Me.cbSource.Location = New System.Drawing.Point(58, 42)
        Me.cbSource.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSource.Name = "cbSource"
        Me.cbSource.Size = New System.Drawing.Size(85, 21)
        Me.cbSource.TabIndex = 51
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.Label5.Location = New System.Drawing.Point(4, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Stop type:"
        '
        'cbMethod
        '
        Me.cbMethod.BackColor = System.Drawing.SystemColors.Menu
        Me.cbMethod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.cbMethod.FormattingEnabled = True
        Me.cbMethod.Location = New System.Drawing.Point(58, 73)
        Me.cbMethod.Margin = New System.Windows.Forms.Padding(2)
        Me.cbMethod.Name = "cbMethod"
        Me.cbMethod.Size = New System.Drawing.Size(85, 21)
        Me.cbMethod.TabIndex = 53
        '
        'TimerSL
        '
        '
        'JogPlusButton
        '
        Me.JogPlusButton.BackColor = System.Drawing.Color.LightGray
        Me.JogPlusButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.JogPlusButton.Location = New System.Drawing.Point(186, 99)
        Me.JogPlusButton.Margin = New System.Windows.Forms.Padding(2)
        Me.JogPlusButton.Name = "JogPlusButton"
        Me.JogPlusButton.Size = New System.Drawing.Size(132, 27)
        Me.JogPlusButton.TabIndex = 56
        Me.JogPlusButton.Text = "+ JOG While Pressed"
        Me.JogPlusButton.UseVisualStyleBackColor = False
        '
        'JogMonMinusButton
        '
        Me.JogMonMinusButton.BackColor = System.Drawing.Color.LightGray
        Me.JogMonMinusButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.JogMonMinusButton.Location = New System.Drawing.Point(8, 99)
        Me.JogMonMinusButton.Margin = New System.Windows.Forms.Padding(2)
        Me.JogMonMinusButton.Name = "JogMonMinusButton"
        Me.JogMonMinusButton.Size = New System.Drawing.Size(133, 27)
        Me.JogMonMinusButton.TabIndex = 55
        Me.JogMonMinusButton.Text = "- JOG  While Pressed"
        Me.JogMonMinusButton.UseVisualStyleBackColor = False
        '
        'EO
        '
        Me.EO.BackColor = System.Drawing.Color.White
        Me.EO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EO.Location = New System.Drawing.Point(156, 109)
        Me.EO.Margin = New System.Windows.Forms.Padding(2)
        Me.EO.Name = "EO"
        Me.EO.Size = New System.Drawing.Size(17, 17)
        Me.EO.TabIndex = 57
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(145, 95)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Enable"
        '
        'frmSoftlimits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(328, 131)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.EO)
        Me.Controls.Add(Me.JogPlusButton)
        Me.Controls.Add(Me.JogMonMinusButton)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbMethod)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbSource)
        Me.Controls.Add(Me.SetN)
        Me.Controls.Add(Me.Clear)
        Me.Controls.Add(Me.SetP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSFLN)
        Me.Controls.Add(Me.txtPosition)
        Me.Controls.Add(Me.txtSFLP)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cbAxis)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(344, 170)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(344, 170)
        Me.Name = "frmSoftlimits"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Soft limits"
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents cbAxis As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtSFLN As System.Windows.Forms.TextBox
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtSFLP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SetN As System.Windows.Forms.Button
    Friend WithEvents Clear As System.Windows.Forms.Button
    Friend WithEvents SetP As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbSource As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbMethod As System.Windows.Forms.ComboBox
    Friend WithEvents TimerSL As System.Windows.Forms.Timer
    Friend WithEvents JogPlusButton As System.Windows.Forms.Button
    Friend WithEvents JogMonMinusButton As System.Windows.Forms.Button
    Friend WithEvents EO As System.Windows.Forms.Panel
    Friend WithEvents Label6 As Label
End Class
