Public Class frmAnalogIO
    Inherits Form
    Friend WithEvents TimerAIO As New Timer

    Public Sub New()
        Me.Text = "Analog Inputs"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
