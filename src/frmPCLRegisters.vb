''' <summary>
''' PCL Registers panel (Service menu, Ctrl+Shift+R). The program names nothing that it shows,
''' so it is a plain panel that the main window places and shows.
''' </summary>
Public Class frmPCLRegisters
    Inherits Form

    Public Sub New()
        Me.Text = "PCL Registers"
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Size = New Size(300, 200)
    End Sub
End Class
