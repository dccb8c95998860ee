<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUpload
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
        Me.ProgressULBar = New System.Windows.Forms.ProgressBar()
        Me.labProgress = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.labStep = New System.Windows.Forms.Label()
        Me.BackgroundWorkerUpload = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'ProgressULBar
        '
        Me.ProgressULBar.Location = New System.Drawing.Point(17, 55)
        Me.ProgressULBar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ProgressULBar.Name = "ProgressULBar"
        Me.ProgressULBar.Size = New System.Drawing.Size(365, 31)
        Me.ProgressULBar.TabIndex = 0
        '
        'labProgress
        '
        Me.labProgress.AutoSize = True
        Me.labProgress.Location = New System.Drawing.Point(182, 13)
        Me.labProgress.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labProgress.Name = "labProgress"
        Me.labProgress.Size = New System.Drawing.Size(48, 13)
        Me.labProgress.TabIndex = 1
        Me.labProgress.Text = "Progress"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(146, 89)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 34)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'labStep
        '
        Me.labStep.AutoSize = True
        Me.labStep.Location = New System.Drawing.Point(182, 33)
        Me.labStep.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labStep.Name = "labStep"
        Me.labStep.Size = New System.Drawing.Size(48, 13)
        Me.labStep.TabIndex = 3
        Me.labStep.Text = "Progress"
        '
        'BackgroundWorkerUpload
        '
        Me.BackgroundWorkerUpload.WorkerReportsProgress = True
        Me.BackgroundWorkerUpload.WorkerSupportsCancellation = True
        '
        'frmUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 137)
        Me.Controls.Add(Me.labStep)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.labProgress)
        Me.Controls.Add(Me.ProgressULBar)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "frmUpload"
        Me.Text = "A-Script Upload"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressULBar As ProgressBar
    Friend WithEvents labProgress As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents labStep As Label
    Friend WithEvents BackgroundWorkerUpload As System.ComponentModel.BackgroundWorker
End Class
