Public Class frmTerminal
    Inherits Form

    Public Sub New()
        Me.Text = "Terminal"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
