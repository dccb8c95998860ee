Imports System.Net

Public Class frmHistory

    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmMain.OnlineBol Then
            Dim client As WebClient = New WebClient()
            Dim s As String = client.DownloadString(My.Settings.UpdateLink & "VersionInfoHistory.txt")
            ' The file arrives with bare line feeds, and a multiline TextBox breaks lines only on
            ' CR LF.
            s = s.Replace(Chr(10), vbCrLf)
            TextBox1.Text = s
        End If
    End Sub
End Class
