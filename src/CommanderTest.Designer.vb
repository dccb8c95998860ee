<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommanderTest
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
        Me.btnTest = New System.Windows.Forms.Button()
        Me.PassFailLight = New System.Windows.Forms.Panel()
        Me.PassFail = New System.Windows.Forms.Label()
        Me.CodeSpace = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(58, 35)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(212, 117)
        Me.btnTest.TabIndex = 1
        Me.btnTest.Text = "Test"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'PassFailLight
        '
        Me.PassFailLight.BackColor = System.Drawing.Color.White
        Me.PassFailLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PassFailLight.Location = New System.Drawing.Point(118, 177)
        Me.PassFailLight.Margin = New System.Windows.Forms.Padding(2)
        Me.PassFailLight.Name = "PassFailLight"
        Me.PassFailLight.Size = New System.Drawing.Size(92, 80)
        Me.PassFailLight.TabIndex = 198
        '
        'PassFail
        '
        Me.PassFail.AutoSize = True
        Me.PassFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassFail.Location = New System.Drawing.Point(110, 282)
        Me.PassFail.Name = "PassFail"
        Me.PassFail.Size = New System.Drawing.Size(109, 39)
        Me.PassFail.TabIndex = 199
        Me.PassFail.Text = "PASS"
        '
        'CodeSpace
        '
        Me.CodeSpace.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CodeSpace.Location = New System.Drawing.Point(315, 21)
        Me.CodeSpace.Name = "CodeSpace"
        Me.CodeSpace.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.CodeSpace.Size = New System.Drawing.Size(387, 417)
        Me.CodeSpace.TabIndex = 1
        Me.CodeSpace.Text = ":***************"
        Me.CodeSpace.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(58, 346)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(212, 71)
        Me.Button1.TabIndex = 200
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CommanderTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CodeSpace)
        Me.Controls.Add(Me.PassFail)
        Me.Controls.Add(Me.PassFailLight)
        Me.Controls.Add(Me.btnTest)
        Me.Name = "CommanderTest"
        Me.Text = "Commander Test Window"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents PassFailLight As System.Windows.Forms.Panel
    Friend WithEvents PassFail As System.Windows.Forms.Label
    Friend WithEvents CodeSpace As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As Button
End Class
