''' <summary>
''' Shows the stored download and update links for editing, then writes both back to application
''' settings, saves them and closes the form.
''' </summary>
Public Class frmUpdateLink

    Private Sub frmUpdateLink_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtDownloadlink.Text = My.Settings.DownloadLink
        txtUpdatelink.Text = My.Settings.UpdateLink

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        My.Settings.UpdateLink = txtUpdatelink.Text
        My.Settings.DownloadLink = txtDownloadlink.Text
        ' Without Save the new links would only last until the application exits.
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
