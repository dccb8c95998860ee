Imports Ionic.Zip

''' <summary>
''' Shown when frmDownloadUpdate has downloaded the update: unpacks the downloaded archive into
''' the same folder and says so.
''' </summary>
Public Class frmExcract
    Inherits Form
    Friend WithEvents lblExtract As New Label
    Friend WithEvents btnOK As New Button

    Public Sub New()
        Me.Text = "Extract Update"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(360, 110)
        lblExtract.Location = New Point(12, 12)
        lblExtract.Size = New Size(336, 55)
        btnOK.Text = "OK"
        btnOK.Location = New Point(273, 75)
        Me.Controls.Add(lblExtract)
        Me.Controls.Add(btnOK)
    End Sub

    Private Sub frmExcract_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The archive path is built by joining whereToSave and strFile directly, so whereToSave
        ' must end with a path separator for the archive to be found.
        Dim folder As String = frmDownloadUpdate.whereToSave
        Try
            ' The Using block disposes the archive even when ExtractAll throws, so the archive
            ' file is not left open.
            Using zip As ZipFile = ZipFile.Read(folder & frmDownloadUpdate.strFile)
                ' Files already in the folder with the same names are replaced without any prompt.
                zip.ExtractAll(folder, ExtractExistingFileAction.OverwriteSilently)
            End Using
            lblExtract.Text = "The update has been extracted to " & folder
        Catch ex As Exception
            ' Any exception from reading or extracting is caught here, so the dialog still opens
            ' and shows the message.
            lblExtract.Text = "The update could not be extracted: " & ex.Message
        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
