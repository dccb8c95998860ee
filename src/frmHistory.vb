' Downloads the version history from the update link when the main form reports being online and
' shows it in the text box.
Imports System.Net

Public Class frmHistory

    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmMain.OnlineBol Then
            Dim s As String = Nothing
            Try
                Using client As WebClient = New WebClient()
                    s = client.DownloadString(My.Settings.UpdateLink & "VersionInfoHistory.txt")
                End Using
            Catch ex As WebException
                ' A failed download leaves the text box unchanged.
                Return
            End Try
            s = s.Replace(vbLf, vbCrLf)
            TextBox1.Text = s
        End If
    End Sub
End Class
