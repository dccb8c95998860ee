Public Class frmJoystick
    Inherits Form

    Public Sub New()
        Me.Text = "Joystick Control"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
