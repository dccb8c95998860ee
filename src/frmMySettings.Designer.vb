<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMySettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAutoupdate = New System.Windows.Forms.Label()
        Me.lblUpdatelink = New System.Windows.Forms.Label()
        Me.lblDownloadLink = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSaveToMySettings = New System.Windows.Forms.Button()
        Me.btnLoadAndSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDownloadLink)
        Me.GroupBox1.Controls.Add(Me.lblUpdatelink)
        Me.GroupBox1.Controls.Add(Me.lblAutoupdate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(628, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Information:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Auto Update:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Update Link:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Download Link:"
        '
        'lblAutoupdate
        '
        Me.lblAutoupdate.AutoSize = True
        Me.lblAutoupdate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutoupdate.Location = New System.Drawing.Point(143, 27)
        Me.lblAutoupdate.Name = "lblAutoupdate"
        Me.lblAutoupdate.Size = New System.Drawing.Size(11, 15)
        Me.lblAutoupdate.TabIndex = 3
        Me.lblAutoupdate.Text = "-"
        '
        'lblUpdatelink
        '
        Me.lblUpdatelink.AutoSize = True
        Me.lblUpdatelink.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdatelink.Location = New System.Drawing.Point(143, 60)
        Me.lblUpdatelink.Name = "lblUpdatelink"
        Me.lblUpdatelink.Size = New System.Drawing.Size(11, 15)
        Me.lblUpdatelink.TabIndex = 4
        Me.lblUpdatelink.Text = "-"
        '
        'lblDownloadLink
        '
        Me.lblDownloadLink.AutoSize = True
        Me.lblDownloadLink.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadLink.Location = New System.Drawing.Point(143, 93)
        Me.lblDownloadLink.Name = "lblDownloadLink"
        Me.lblDownloadLink.Size = New System.Drawing.Size(11, 15)
        Me.lblDownloadLink.TabIndex = 5
        Me.lblDownloadLink.Text = "-"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(24, 145)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(180, 55)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save File"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.SystemColors.Control
        Me.btnLoad.Location = New System.Drawing.Point(210, 145)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(180, 55)
        Me.btnLoad.TabIndex = 2
        Me.btnLoad.Text = "Load Text File"
        Me.btnLoad.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(24, 206)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(180, 55)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete File"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnSaveToMySettings
        '
        Me.btnSaveToMySettings.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveToMySettings.Location = New System.Drawing.Point(210, 206)
        Me.btnSaveToMySettings.Name = "btnSaveToMySettings"
        Me.btnSaveToMySettings.Size = New System.Drawing.Size(180, 55)
        Me.btnSaveToMySettings.TabIndex = 4
        Me.btnSaveToMySettings.Text = "Save to My Settings"
        Me.btnSaveToMySettings.UseVisualStyleBackColor = False
        '
        'btnLoadAndSave
        '
        Me.btnLoadAndSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnLoadAndSave.Location = New System.Drawing.Point(472, 145)
        Me.btnLoadAndSave.Name = "btnLoadAndSave"
        Me.btnLoadAndSave.Size = New System.Drawing.Size(180, 116)
        Me.btnLoadAndSave.TabIndex = 5
        Me.btnLoadAndSave.Text = "Load and Save"
        Me.btnLoadAndSave.UseVisualStyleBackColor = False
        '
        'frmMySettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(676, 276)
        Me.Controls.Add(Me.btnLoadAndSave)
        Me.Controls.Add(Me.btnSaveToMySettings)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMySettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblDownloadLink As Label
    Friend WithEvents lblUpdatelink As Label
    Friend WithEvents lblAutoupdate As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents btnLoad As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnSaveToMySettings As Button
    Friend WithEvents btnLoadAndSave As Button
End Class
