<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAscriptDownload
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
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.CurrentTask = New System.Windows.Forms.ProgressBar()
        Me.ProgressDLBar = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tasklabel = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.BackgroundWorkerDownload = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.Location = New System.Drawing.Point(182, 13)
        Me.ProgressLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(48, 13)
        Me.ProgressLabel.TabIndex = 0
        Me.ProgressLabel.Text = "Progress"
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurrentTask
        '
        Me.CurrentTask.BackColor = System.Drawing.Color.White
        Me.CurrentTask.Cursor = System.Windows.Forms.Cursors.No
        Me.CurrentTask.Location = New System.Drawing.Point(18, 66)
        Me.CurrentTask.Margin = New System.Windows.Forms.Padding(2)
        Me.CurrentTask.Name = "CurrentTask"
        Me.CurrentTask.Size = New System.Drawing.Size(365, 31)
        Me.CurrentTask.TabIndex = 1
        '
        'ProgressDLBar
        '
        Me.ProgressDLBar.Location = New System.Drawing.Point(18, 119)
        Me.ProgressDLBar.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressDLBar.Name = "ProgressDLBar"
        Me.ProgressDLBar.Size = New System.Drawing.Size(365, 31)
        Me.ProgressDLBar.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Current Task:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 105)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Overall:"
        '
        'Tasklabel
        '
        Me.Tasklabel.AutoSize = True
        Me.Tasklabel.Location = New System.Drawing.Point(94, 50)
        Me.Tasklabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tasklabel.Name = "Tasklabel"
        Me.Tasklabel.Size = New System.Drawing.Size(28, 13)
        Me.Tasklabel.TabIndex = 5
        Me.Tasklabel.Text = "XXX"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(158, 167)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 36)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'BackgroundWorkerDownload
        '
        Me.BackgroundWorkerDownload.WorkerReportsProgress = True
        Me.BackgroundWorkerDownload.WorkerSupportsCancellation = True
        '
        'frmDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(407, 239)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Tasklabel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressDLBar)
        Me.Controls.Add(Me.CurrentTask)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(423, 278)
        Me.MinimumSize = New System.Drawing.Size(423, 278)
        Me.Name = "frmDownload"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A-Script Download"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ProgressLabel As Label
    Friend WithEvents CurrentTask As ProgressBar
    Friend WithEvents ProgressDLBar As ProgressBar
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Tasklabel As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents BackgroundWorkerDownload As System.ComponentModel.BackgroundWorker
End Class
