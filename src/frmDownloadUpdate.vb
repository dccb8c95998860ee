Imports System.IO
Imports System.Security.AccessControl
Imports System.Net
Imports System.ComponentModel

Public Class frmDownloadUpdate
    Public whereToSave As String
    Public strFile As String
    ''' <summary>
    ''' Progress in kilobytes, written by the polling loop in Download and read by TimerUpdate_Tick
    ''' to refresh the label and progress bar.
    ''' </summary>
    Dim amountDownloaded As Integer = 0
    Dim fileSize As Integer = 0
    ''' <summary>
    ''' This WebClient is shared at form level so that btnCancel_Click can call CancelAsync on the
    ''' same transfer that Download started.
    ''' </summary>
    Dim wc As New WebClient()
    Public link As String
    Private ReadOnly _oparationCancelled As Boolean
    Private ReadOnly nFilesCompleted As Integer
    Private ReadOnly totalEntriesToProcess As Integer
    Private ReadOnly _appCuKey As Microsoft.Win32.RegistryKey

    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
    Public Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)

    Private Sub frmDownloadUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim wc As New System.Net.WebClient
        ' The local version is built as Major.Minor plus the letter suffix, for example 2, 5 and
        ' "b" give "2.5b". It is compared exactly with the text of Version.txt, so any extra
        ' character in that file, such as a trailing newline, counts as a new version.
        Dim localVersion = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & frmMain.GUILetterVersion
        Dim onlineVersion As String = ""
        Dim DownloadNews As String = ""
        btnCancel.Enabled = False
        Try
            onlineVersion = wc.DownloadString(My.Settings.UpdateLink & "Version.txt")
            DownloadNews = wc.DownloadString(My.Settings.UpdateLink & "InfoNewUpdate.txt")
        Catch ex As WebException
            ' If either request fails, the download group is hidden and the update panels are left
            ' as they were.
            Me.grpDownload.Visible = False
            MessageBox.Show(ex.Message)
            Return
        End Try
        If localVersion = onlineVersion Then  'Kein Update vorhanden

            lblNewVersion.Visible = False
            lblLatestVersion.Text = "Latest Version:  " & localVersion
            Panel1.Visible = True
            lblUpToDate.Visible = True

            txtInfoNewUpdate.Visible = False
            Me.grpDownload.Visible = False
        Else
            lblNewVersion.Text = "New Version is:  " & onlineVersion
            lblLatestVersion.Visible = False
            Panel1.Visible = False
            lblUpToDate.Visible = False
            txtInfoNewUpdate.Text = DownloadNews
            Me.grpDownload.Visible = True
        End If
    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        ' The button disables itself because Download keeps running inside this click until the
        ' transfer ends, so a second click could otherwise start another download.
        btnDownload.Enabled = False
        btnCancel.Enabled = True
        TimerUpdate.Enabled = True
        strFile = (My.Settings.UpdateFile)
        ' The path is joined by plain concatenation, here and again with strFile, so the
        ' UpdateLocalStore setting must supply its own path separators.
        whereToSave = Environment.GetFolderPath(Environment.SpecialFolder.CommonDocuments) & My.Settings.UpdateLocalStore
        Call Download()
    End Sub

    Private Sub TimerUpdate_Tick(sender As Object, e As EventArgs) Handles TimerUpdate.Tick
        lblFileDownload.Text = CStr(amountDownloaded) & " KB"
        ' Setting Value above ProgressBar1.Maximum throws, so the kilobyte count must stay within
        ' the size that Download put into Maximum.
        ProgressBar1.Value = amountDownloaded
    End Sub

    Sub Download()
        If (Directory.Exists(whereToSave)) = False Then
            Directory.CreateDirectory(whereToSave)
        End If

        Dim everyone As String = SystemInformation.UserName
        Dim everyonesDirectory As DirectoryInfo = New DirectoryInfo(whereToSave)
        Dim directorySecurity As DirectorySecurity = New DirectorySecurity()
        ' Gives the current user Modify rights on the folder, passed down to its files and
        ' subfolders.
        Dim directoryAccessRule As FileSystemAccessRule = New FileSystemAccessRule(everyone, FileSystemRights.Modify, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow)
        ' Where the user has no Windows account (Mono), the folder keeps the rights it has.
        Try
            directorySecurity.AddAccessRule(directoryAccessRule)
            everyonesDirectory.SetAccessControl(directorySecurity)
        Catch ex As System.Security.Principal.IdentityNotMappedException
        End Try
        ' Only files directly inside the folder are removed, so older downloads do not remain
        ' beside the new one.
        DeleteFilesInsideFolder(whereToSave)

        If frmMain.GUIVersion = 64 Then
            link = My.Settings.DownloadLink64
        Else
            link = My.Settings.DownloadLink
        End If
        ' The first response is used only for its ContentLength header. Dividing by 1024 and
        ' storing the result back into an Integer rounds it, so 1,536 bytes becomes 1.5 and then 2
        ' KB.
        Dim wr As WebResponse = WebRequest.Create(link).GetResponse
        fileSize = CInt(wr.ContentLength)
        wr.Close()
        fileSize /= 1024
        ProgressBar1.Maximum = fileSize
        lblFileSize.Text = fileSize & " KB"
        wc.DownloadFileAsync(New Uri(link), whereToSave & strFile)
        ' Application.DoEvents keeps processing timer ticks and the Cancel click while the loop
        ' waits, and the file size is read again on each pass.
        While wc.IsBusy
            Application.DoEvents()
            Dim fi As New FileInfo(whereToSave & strFile)
            amountDownloaded = CInt(fi.Length)
            amountDownloaded /= 1024
        End While
        Call DownLoadFinished()
    End Sub

    ''' <summary>
    ''' Stops the progress updates and hands over to the extraction window.
    ''' </summary>
    Sub DownLoadFinished()
        TimerUpdate.Enabled = False
        frmExcract.Show()
        ' Closing, not only hiding, ends the dialog so the main window is enabled again (Mono).
        Close()
    End Sub
    ''' <summary>
    ''' Any file that cannot be deleted is skipped without a message, and subfolders are not
    ''' touched.
    ''' </summary>
    Public Sub DeleteFilesInsideFolder(ByVal target_folder_path As String)
        Dim old_files As String() = Directory.GetFiles(target_folder_path)
        For Each s As String In old_files
            Try
                File.Delete(s)
            Catch ex As Exception

            End Try

        Next s

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' CancelAsync stops the transfer that is running, and the form then closes through the
        ' same path used after a finished download.
        wc.CancelAsync()
        DownLoadFinished()
    End Sub
End Class
