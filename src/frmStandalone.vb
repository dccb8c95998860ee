Public Class frmStandalone
    Inherits Form
    Friend WithEvents StandaloneTimer As New Timer

    Public Sub New()
        Me.Text = "Standalone Control"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
