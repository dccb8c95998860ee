Public Class frmPulsar
    Inherits Form
    Friend WithEvents PulsarTimer As New Timer

    Public Sub New()
        Me.Text = "MPG Control"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
