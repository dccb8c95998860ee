' This form moves three values (an auto-update flag, an update link and a download link) between
' the labels, the application's My.Settings and a three-line Settings.txt. Load fills the labels
' from My.Settings and builds the file path, which every file button needs. The file holds one
' value per line: auto-update first, then update link, then download link. The import button reads
' the file, stores the values in My.Settings, deletes the file and closes the form.
Imports System.IO

Public Class frmMySettings

    Private path As String
    Private settingsFile As String
    Private Sub frmMySettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblAutoupdate.Text = My.Settings.AutoUpdate
        lblUpdatelink.Text = My.Settings.UpdateLink
        lblDownloadLink.Text = My.Settings.DownloadLink

        'Logic for creating a new directory for the Settings.txt file
        path = Environment.GetFolderPath(Environment.SpecialFolder.CommonDocuments) & My.Settings.AscriptSettingsLocation
        settingsFile = path & "\Settings.txt"
        If Not Directory.Exists(path) Then
            Directory.CreateDirectory(path)
            ' The handler ignores its arguments, so passing Nothing works; it writes the values
            ' just read from My.Settings. This happens only when the folder is missing, so an
            ' existing folder with no file gets no new file.
            btnSave_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Logic for creating a new Settings.txt File inside the ascript directory
        Try
            ' The StreamWriter overwrites any existing file. If writing fails, the message is
            ' shown and the form closes.
            Dim sWriter As New System.IO.StreamWriter(settingsFile)
            sWriter.WriteLine(lblAutoupdate.Text)
            sWriter.WriteLine(lblUpdatelink.Text)
            sWriter.WriteLine(lblDownloadLink.Text)
            sWriter.Close()
        Catch ex As Exception
            MsgBox("Settings.txt could not be written: " & ex.Message, MsgBoxStyle.Exclamation)
            Me.Close()
        End Try
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        'Loading the Settings.txt file and loading every single line inside the file
        Dim line As String
        ' The counter maps line numbers to labels. Lines after the third are read but ignored, and
        ' a short file leaves later labels unchanged: a two-line file sets only auto-update and
        ' update link.
        Dim counter As Integer = 1
        If File.Exists(settingsFile) Then
            Dim sReader As New StreamReader(settingsFile)
            ' Peek returns -1 at end of stream, so an empty file changes nothing.
            While sReader.Peek() <> -1
                line = sReader.ReadLine()

                If counter = 1 Then
                    lblAutoupdate.Text = line
                End If
                If counter = 2 Then
                    lblUpdatelink.Text = line
                End If
                If counter = 3 Then
                    lblDownloadLink.Text = line
                End If

                counter += 1
            End While
            sReader.Close()
        Else
            MsgBox("File does notexist", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        'Deleteing the Settings.txt file from ascript directory
        If File.Exists(settingsFile) Then
            My.Computer.FileSystem.DeleteFile(settingsFile)
        Else
            MsgBox("The file is not existing!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnSaveToMySettings_Click(sender As Object, e As EventArgs) Handles btnSaveToMySettings.Click
        'Saving the information into My Settings
        My.Settings.AutoUpdate = lblAutoupdate.Text
        My.Settings.UpdateLink = lblUpdatelink.Text
        My.Settings.DownloadLink = lblDownloadLink.Text
        My.Settings.Save()

        MsgBox("Settings are saved!", MsgBoxStyle.Information)
    End Sub

    Private Sub btnLoadAndSave_Click(sender As Object, e As EventArgs) Handles btnLoadAndSave.Click
        'Loading the Settings.txt file and loading every single line inside the file
        Dim line As String
        Dim counter As Integer = 1
        ' If the file is missing, the message shows, but the current labels are still saved and
        ' the form closes.
        If File.Exists(settingsFile) Then
            Dim sReader As New StreamReader(settingsFile)
            While sReader.Peek() <> -1
                line = sReader.ReadLine()

                If counter = 1 Then
                    lblAutoupdate.Text = line
                End If
                If counter = 2 Then
                    lblUpdatelink.Text = line
                End If
                If counter = 3 Then
                    lblDownloadLink.Text = line
                End If

                counter += 1
            End While
            sReader.Close()
        Else
            MsgBox("File does notexist", MsgBoxStyle.Exclamation)
        End If

        'My Settings when loaded from file
        My.Settings.AutoUpdate = lblAutoupdate.Text
        My.Settings.UpdateLink = lblUpdatelink.Text
        My.Settings.DownloadLink = lblDownloadLink.Text
        My.Settings.Save()

        ' The file is removed only after its values are stored in My.Settings.
        If File.Exists(settingsFile) Then
            My.Computer.FileSystem.DeleteFile(settingsFile)
        End If

        Me.Close()
    End Sub
End Class
