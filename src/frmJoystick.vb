''' <summary>
''' Joystick control panel. The program names nothing that it shows, so it is a plain panel that
''' the main window places, shows and keeps in its layouts.
''' </summary>
Public Class frmJoystick
    Inherits Form

    Public Sub New()
        Me.Text = "Joystick Control"
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
