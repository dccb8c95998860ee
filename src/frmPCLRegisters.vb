Public Class frmPCLRegisters
    Inherits Form

    Public Sub New()
        Me.Text = "PCL Registers"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
