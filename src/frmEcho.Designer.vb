<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEcho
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
        Me.rtbEcho = New System.Windows.Forms.RichTextBox()
        Me.ClrTermWin = New System.Windows.Forms.Button()
        Me.PerformStore = New System.Windows.Forms.Button()
        Me.SettingsSaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbEchoAllCmd = New System.Windows.Forms.RadioButton()
        Me.rbEchoComSent = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbEcho
        '
        Me.rtbEcho.Location = New System.Drawing.Point(11, 10)
        Me.rtbEcho.Name = "rtbEcho"
        Me.rtbEcho.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbEcho.Size = New System.Drawing.Size(366, 436)
        Me.rtbEcho.TabIndex = 0
        Me.rtbEcho.Text = ""
        '
        'ClrTermWin
        '
        Me.ClrTermWin.Location = New System.Drawing.Point(184, 461)
        Me.ClrTermWin.Margin = New System.Windows.Forms.Padding(2)
        Me.ClrTermWin.Name = "ClrTermWin"
        Me.ClrTermWin.Size = New System.Drawing.Size(146, 35)
        Me.ClrTermWin.TabIndex = 5
        Me.ClrTermWin.Text = "Clear Window"
        Me.ClrTermWin.UseVisualStyleBackColor = True
        '
        'PerformStore
        '
        Me.PerformStore.BackColor = System.Drawing.Color.White
        Me.PerformStore.BackgroundImage = My.Resources.Resources.Save
        Me.PerformStore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PerformStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PerformStore.Location = New System.Drawing.Point(347, 468)
        Me.PerformStore.Margin = New System.Windows.Forms.Padding(2)
        Me.PerformStore.Name = "PerformStore"
        Me.PerformStore.Size = New System.Drawing.Size(20, 20)
        Me.PerformStore.TabIndex = 472
        Me.PerformStore.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbEchoAllCmd)
        Me.GroupBox1.Controls.Add(Me.rbEchoComSent)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 452)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(167, 54)
        Me.GroupBox1.TabIndex = 473
        Me.GroupBox1.TabStop = False
        '
        'rbEchoAllCmd
        '
        Me.rbEchoAllCmd.AutoSize = True
        Me.rbEchoAllCmd.Location = New System.Drawing.Point(6, 32)
        Me.rbEchoAllCmd.Name = "rbEchoAllCmd"
        Me.rbEchoAllCmd.Size = New System.Drawing.Size(137, 17)
        Me.rbEchoAllCmd.TabIndex = 2
        Me.rbEchoAllCmd.Text = "Echo all communication"
        Me.rbEchoAllCmd.UseVisualStyleBackColor = True
        '
        'rbEchoComSent
        '
        Me.rbEchoComSent.AutoSize = True
        Me.rbEchoComSent.Checked = True
        Me.rbEchoComSent.Location = New System.Drawing.Point(6, 9)
        Me.rbEchoComSent.Name = "rbEchoComSent"
        Me.rbEchoComSent.Size = New System.Drawing.Size(168, 17)
        Me.rbEchoComSent.TabIndex = 0
        Me.rbEchoComSent.TabStop = True
        Me.rbEchoComSent.Text = "Echo Button Press Commands"
        Me.rbEchoComSent.UseVisualStyleBackColor = True
        '
        'frmEcho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(389, 509)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PerformStore)
        Me.Controls.Add(Me.ClrTermWin)
        Me.Controls.Add(Me.rtbEcho)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEcho"
        Me.ShowIcon = False
        Me.Text = "Command Echo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rtbEcho As RichTextBox
    Friend WithEvents ClrTermWin As Button
    Friend WithEvents PerformStore As Button
    Friend WithEvents SettingsSaveDialog As SaveFileDialog
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbEchoAllCmd As RadioButton
    Friend WithEvents rbEchoComSent As RadioButton
End Class
