<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuffer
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
        Me.BufferEnable = New System.Windows.Forms.CheckBox()
        Me.BufferTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BufferStart = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BufferEnd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BufferAvail = New System.Windows.Forms.TextBox()
        Me.BufferMoves = New System.Windows.Forms.TextBox()
        Me.BufferLoad = New System.Windows.Forms.Button()
        Me.BSTART = New System.Windows.Forms.Button()
        Me.BufferStop = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BufferEnable
        '
        Me.BufferEnable.AutoSize = True
        Me.BufferEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BufferEnable.Location = New System.Drawing.Point(9, 10)
        Me.BufferEnable.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferEnable.Name = "BufferEnable"
        Me.BufferEnable.Size = New System.Drawing.Size(12, 11)
        Me.BufferEnable.TabIndex = 0
        Me.BufferEnable.UseVisualStyleBackColor = True
        '
        'BufferTimer
        '
        Me.BufferTimer.Interval = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Buffer Start"
        '
        'BufferStart
        '
        Me.BufferStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BufferStart.Location = New System.Drawing.Point(71, 41)
        Me.BufferStart.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferStart.Name = "BufferStart"
        Me.BufferStart.Size = New System.Drawing.Size(25, 20)
        Me.BufferStart.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(107, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Buffer End"
        '
        'BufferEnd
        '
        Me.BufferEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BufferEnd.Location = New System.Drawing.Point(168, 41)
        Me.BufferEnd.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferEnd.Name = "BufferEnd"
        Me.BufferEnd.Size = New System.Drawing.Size(25, 20)
        Me.BufferEnd.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(206, 44)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Available"
        '
        'BufferAvail
        '
        Me.BufferAvail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BufferAvail.Location = New System.Drawing.Point(260, 41)
        Me.BufferAvail.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferAvail.Name = "BufferAvail"
        Me.BufferAvail.Size = New System.Drawing.Size(25, 20)
        Me.BufferAvail.TabIndex = 6
        '
        'BufferMoves
        '
        Me.BufferMoves.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BufferMoves.Location = New System.Drawing.Point(9, 72)
        Me.BufferMoves.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferMoves.Multiline = True
        Me.BufferMoves.Name = "BufferMoves"
        Me.BufferMoves.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BufferMoves.Size = New System.Drawing.Size(276, 137)
        Me.BufferMoves.TabIndex = 7
        '
        'BufferLoad
        '
        Me.BufferLoad.BackColor = System.Drawing.Color.LightGray
        Me.BufferLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BufferLoad.Location = New System.Drawing.Point(10, 213)
        Me.BufferLoad.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferLoad.Name = "BufferLoad"
        Me.BufferLoad.Size = New System.Drawing.Size(131, 28)
        Me.BufferLoad.TabIndex = 8
        Me.BufferLoad.Text = "Load Buffer Moves"
        Me.BufferLoad.UseVisualStyleBackColor = False
        '
        'BSTART
        '
        Me.BSTART.BackColor = System.Drawing.Color.LightGray
        Me.BSTART.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BSTART.Location = New System.Drawing.Point(153, 213)
        Me.BSTART.Margin = New System.Windows.Forms.Padding(2)
        Me.BSTART.Name = "BSTART"
        Me.BSTART.Size = New System.Drawing.Size(131, 28)
        Me.BSTART.TabIndex = 9
        Me.BSTART.Text = "Enable Motion"
        Me.BSTART.UseVisualStyleBackColor = False
        '
        'BufferStop
        '
        Me.BufferStop.BackColor = System.Drawing.Color.LightGray
        Me.BufferStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BufferStop.Location = New System.Drawing.Point(10, 246)
        Me.BufferStop.Margin = New System.Windows.Forms.Padding(2)
        Me.BufferStop.Name = "BufferStop"
        Me.BufferStop.Size = New System.Drawing.Size(274, 28)
        Me.BufferStop.TabIndex = 10
        Me.BufferStop.Text = "Stop Motion"
        Me.BufferStop.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 10)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Enable Buffer"
        '
        'frmBuffer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(296, 284)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BufferStop)
        Me.Controls.Add(Me.BSTART)
        Me.Controls.Add(Me.BufferLoad)
        Me.Controls.Add(Me.BufferMoves)
        Me.Controls.Add(Me.BufferAvail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BufferEnd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BufferStart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BufferEnable)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(312, 323)
        Me.MinimumSize = New System.Drawing.Size(312, 323)
        Me.Name = "frmBuffer"
        Me.Text = "Buffer Control"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BufferEnable As CheckBox
    Friend WithEvents BufferTimer As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents BufferStart As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents BufferEnd As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents BufferAvail As TextBox
    Friend WithEvents BufferMoves As TextBox
    Friend WithEvents BufferLoad As Button
    Friend WithEvents BSTART As Button
    Friend WithEvents BufferStop As Button
    Friend WithEvents Label4 As Label
End Class
