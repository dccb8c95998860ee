''' <summary>Terminal panel: a command typed and sent with Enter, shown with its reply.</summary>
Public Class frmTerminal
    Inherits Form
    Friend WithEvents txtCommand As New TextBox With {.Location = New Point(6, 6), .Size = New Size(308, 20)}
    Friend WithEvents rtbTerminal As New RichTextBox With {.Location = New Point(6, 32), .Size = New Size(308, 160), .ReadOnly = True}

    Public Sub New()
        Me.Text = "Terminal"
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ClientSize = New Size(320, 198)
        Me.Controls.Add(txtCommand)
        Me.Controls.Add(rtbTerminal)
    End Sub

    Private Sub txtCommand_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCommand.KeyDown
        ' Keys other than Enter, and Enter on an empty box, send nothing.
        If e.KeyCode <> Keys.Enter OrElse txtCommand.Text = "" Then Exit Sub
        frmMain.CMDComments = "Terminal"
        ' The command is sent while the text is being built, before the box is cleared. The log
        ' shows "> " and the command, then the reply, each ending in a line feed.
        rtbTerminal.AppendText("> " & txtCommand.Text & vbLf & SendReceiveCommander(txtCommand.Text) & vbLf)
        txtCommand.Text = ""
    End Sub
End Class
