' Runs one controller flash job on a BackgroundWorker while the form shows progress: either
' erasing every flash address or writing the compiled lines read from CompileOut.txt. Load sizes
' the buffers and starts the worker. DoWork sends one "SA<address>=<code>" command per address
' through SendReceiveCommander, sets labels through UpdateLabel, and reports progress whose target
' bar depends on the shared CurrentTaskBar flag. Every path out of the worker reaches
' ExitDownloader, which writes DownloadOut.txt from downloadDone and ErrMsg and then closes the
' form on the UI thread after restarting the timers.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.IO

Public Class frmAscriptDownload
    Public totalLine As Long
    ''' <summary>
    ''' Count of addresses sent in the current pass; after the write loop it equals totalLine + 1,
    ''' the first address the clearing loop blanks.
    ''' </summary>
    Public flash_index As Long ' last flash index
    Public ErrMsg As String
    Public widthDload = 50
    Public heightDload = 50

    ''' <summary>
    ''' Last address touched in the current pass: maxLines - 1 when erasing, or the end of the
    ''' 85-line page holding the last written line.
    ''' </summary>
    Private flashBoundary As Long
    Private timerCount As Long
    ''' <summary>
    ''' Trimmed code lines, packed with no gaps; Load resizes it to 3,000,001 slots so
    ''' LoadDownloadFile can fill indices 0 to 3000000.
    ''' </summary>
    Private downloadlistArray(1) As String
    Private downloadbyteArray(1, 1) As Byte
    Private downloadlistCount As Long
    ''' <summary>
    ''' Routes each progress report: True drives the per-task bar, False bumps the overall bar.
    ''' </summary>
    Private CurrentTaskBar As Boolean = False

    Private Sub frmAscriptDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReDim downloadlistArray(3000000)
        ReDim downloadbyteArray(3000000, 8)
        downloadlistCount = 0
        timerCount = 0

        flash_index = 0

        UpdateLabel(Tasklabel, "")
        ' Everything after this runs on a worker thread, so label and close calls made from it go
        ' through Invoke.
        BackgroundWorkerDownload.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Called from DoWork on the worker thread and from RunWorkerCompleted on the UI thread, hence
    ''' the InvokeRequired check before closing.
    ''' </summary>
    Private Sub ExitDownloader()
        SaveDownloadOut()
        If BackgroundWorkerDownload.IsBusy Then
            If BackgroundWorkerDownload.WorkerSupportsCancellation Then
                BackgroundWorkerDownload.CancelAsync()
            End If
        End If
        ' Nothing may read the buffers after this point.
        downloadlistArray = Nothing
        downloadbyteArray = Nothing
        viewDownloadControl = False
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf CloseMe))
        Else
            CloseMe()
        End If
    End Sub

    Private Sub CloseMe()
        StartAllTimers()
        Me.Close()
    End Sub

    Private Sub SaveDownloadOut()
        Dim downloadOutLocation As String

        downloadOutLocation = frmMain.AppData + My.Settings.AscriptSettingsLocation + "DownloadOut.txt"
        'Save Download Out
        On Error GoTo L0
        ' Any error from here on jumps to L0, so the status file is silently left unwritten or
        ' partial.
        Dim sw As StreamWriter
        ' False overwrites the status left by a previous run.
        sw = My.Computer.FileSystem.OpenTextFileWriter(downloadOutLocation, False)
        If downloadDone = True Then
            sw.WriteLine("DOWNLOAD SUCCESS!")
            sw.Close()
        Else
            sw.WriteLine("DOWNLOAD FAILED!")
            sw.WriteLine(ErrMsg)
            sw.Close()
        End If
L0:
    End Sub

    ''' <summary>
    ''' Returns 1 after loading, or -1 with ErrMsg set when the file is missing or too long.
    ''' </summary>
    Public Function LoadDownloadFile() As Integer
        Dim filepath As String = frmMain.AppData + My.Settings.AscriptSettingsLocation + "CompileOut.txt"

        UpdateLabel(ProgressLabel, "Loading File to Memory ...")

        If File.Exists(filepath) = True Then ' if file exist
            Dim myreader As New StreamReader(filepath)
            Dim AryLines() As String = File.ReadAllLines(filepath)
            Dim MaxRows As Integer = AryLines.Length - 1
            Dim j As Integer
            myreader.Close()
            UpdateLabel(Tasklabel, "File imported")

            UpdateLabel(ProgressLabel, "Loading File to Memory ..." & MaxRows & " Lines")

            ' The limit matches the last index of downloadlistArray, so at most 3,000,001 lines
            ' fit.
            If MaxRows > 3000000 Then
                MessageBox.Show("Maximum line overflow!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ErrMsg = "Maximum line overflow!"
                LoadDownloadFile = -1
            Else
                For j = 0 To MaxRows
                    CurrentTaskBar = True
                    ' Percentage of file lines scanned. For example, 1000 lines means MaxRows 999,
                    ' and j = 499 reports 50.
                    BackgroundWorkerDownload.ReportProgress((j + 1) / (MaxRows + 1) * 100)
                    If AryLines(j).Trim() IsNot "" Then
                        UpdateLabel(Tasklabel, ("Line " & j) + " loaded " + AryLines(j).Trim())
                        ' Entries are packed, so an entry's index becomes its flash address, not
                        ' its file line number.
                        downloadlistArray(downloadlistCount) = AryLines(j).Trim()
                        downloadlistCount = downloadlistCount + 1
                    End If
                Next
                LoadDownloadFile = 1
            End If
        Else
            MessageBox.Show("File Does Not Exist")
            ErrMsg = "File Does Not Exist"
            LoadDownloadFile = -1
        End If
    End Function

    ''' <summary>
    ''' Closes without writing DownloadOut.txt; DoWork checks CancellationPending only before it
    ''' starts a pass.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If BackgroundWorkerDownload.IsBusy Then
            If BackgroundWorkerDownload.WorkerSupportsCancellation Then
                BackgroundWorkerDownload.CancelAsync()
            End If
        End If
        downloadDone = False
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf CloseMe))
        Else
            CloseMe()
        End If
    End Sub

    Private Sub BackgroundWorkerDownload_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerDownload.DoWork
        Dim i As Long
        Dim strDownload As String ' to display in Updatetasklabel
        Dim codes As String
        Dim bytesToWrite As Long

        ' Command echo is set back to True only after a clear or write pass that runs to the end.
        If frmMain.CMDtimerEcho = False Then
            frmMain.CMDEcho = False
        End If

        If BackgroundWorkerDownload.CancellationPending Then
            e.Cancel = True
        Else
            Threading.Thread.Sleep(100)
            Select Case clearCode
                Case True ' Clear Flash
                    UpdateLabel(ProgressLabel, "Erasing flash memory...")
                    System.Threading.Thread.Sleep(1000) ' let the display update before going into a busy loop

                    ' clear flash
                    flashBoundary = maxLines - 1

                    CurrentTaskBar = False
                    BackgroundWorkerDownload.ReportProgress(50)

                    flash_index = 0
                    For i = 0 To flashBoundary
                        strDownload = "SA" & i & "="
                        UpdateLabel(Tasklabel, strDownload)

                        SendReceiveCommander(strDownload)

                        flash_index = flash_index + 1

                        CurrentTaskBar = True

                        ' The +1 lifts the value above 100 so ProgressChanged subtracts 100 back:
                        ' flashBoundary 999 and flash_index 500 give about 150, shown as 50%.
                        BackgroundWorkerDownload.ReportProgress(((flash_index / (flashBoundary) + 1)) * 100)

                    Next

                    CurrentTaskBar = False
                    BackgroundWorkerDownload.ReportProgress(100)

                    ' Set before ExitDownloader so DownloadOut.txt records success.
                    downloadDone = True
                    downloadlistArray = Nothing
                    downloadbyteArray = Nothing
                    ExitDownloader()
                    MsgBox("FLASH CLEAR SUCCESS!")

                Case False ' write flash

                    UpdateLabel(ProgressLabel, "Loading file...")
                    CurrentTaskBar = False
                    BackgroundWorkerDownload.ReportProgress(0)

                    ' The ErrMsg set by LoadDownloadFile becomes the failure reason in
                    ' DownloadOut.txt.
                    If LoadDownloadFile() < 0 Then ' Load File
                        ExitDownloader()
                        Exit Sub
                    End If

                    ' The False report moves the overall bar; the True report resets the task bar
                    ' for the next phase.
                    CurrentTaskBar = False
                    BackgroundWorkerDownload.ReportProgress(0)
                    CurrentTaskBar = True
                    BackgroundWorkerDownload.ReportProgress(0)
                    totalLine = downloadlistCount - 1 ' labels are ignored. EPP address to use

                    ' Check to see if total no. of lines exceed the maximum
                    If totalLine > maxLines Then
                        ' Exiting here skips the CMDEcho reset at the end of DoWork.
                        ErrMsg = "Controller can only support up to" + Str(maxLines) + " lines of compiled code."
                        ExitDownloader()
                        Exit Sub
                    End If

                    bytesToWrite = 85 ' write maximum of 85 lines to flash at a time

                    ' Find the flash memory boundary from where the data is to be written.
                    For i = 0 To maxLines / bytesToWrite
                        ' Picks the first page end past totalLine: totalLine 100 fails at i = 1
                        ' (85) and matches at i = 2, giving flashBoundary 169, so addresses 101 to
                        ' 169 are blanked later. If no i matches, flashBoundary keeps its earlier
                        ' value.
                        If totalLine < (i * bytesToWrite) Then
                            flashBoundary = (i * bytesToWrite) - 1 ' This is the line no. to use for flashboundary
                            Exit For
                        End If
                    Next

                    UpdateLabel(ProgressLabel, "Downloading new code...")
                    flash_index = 0
                    For i = 0 To totalLine
                        codes = downloadlistArray(i)
                        ' Empty slots are sent as six spaces. This is the same filler used to
                        ' clear unused addresses.
                        If codes = "" Then codes = "      "
                        strDownload = "SA" & i & "=" & codes
                        UpdateLabel(Tasklabel, strDownload)

                        SendReceiveCommander(strDownload)

                        flash_index = flash_index + 1

                        CurrentTaskBar = True
                        ' Same +100 offset as the erase loop.
                        BackgroundWorkerDownload.ReportProgress((flash_index / (flashBoundary) + 1) * 100)
                    Next

                    CurrentTaskBar = False
                    BackgroundWorkerDownload.ReportProgress(0)
                    CurrentTaskBar = True
                    BackgroundWorkerDownload.ReportProgress(0)

                    UpdateLabel(ProgressLabel, "Clearing current page...")
                    ' flash_index starts at totalLine + 1 and rises with i, so it serves as the
                    ' address; with totalLine 84, flashBoundary is 84 and this loop sends nothing.
                    For i = flash_index To flashBoundary ' clear remaining memory space
                        strDownload = "SA" & flash_index & "=      "
                        UpdateLabel(Tasklabel, strDownload)

                        SendReceiveCommander(strDownload)

                        CurrentTaskBar = True
                        ' No offset here, so the value is already a 0 to 100 percentage.
                        BackgroundWorkerDownload.ReportProgress(flash_index / (flashBoundary) * 100)
                        flash_index = flash_index + 1
                    Next

                    CurrentTaskBar = False
                    BackgroundWorkerDownload.ReportProgress(0)

                    downloadDone = True
                    ExitDownloader()
                    MsgBox("DOWNLOAD SUCCESS!")

            End Select
            ' Reached only when neither early Exit Sub was taken.
            frmMain.CMDEcho = True
        End If
    End Sub

    Private Sub BackgroundWorkerDownload_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerDownload.RunWorkerCompleted
        ' Runs on the UI thread once DoWork returns, including after e.Cancel, so the status file
        ' and close also happen when DoWork ended without calling ExitDownloader.
        ExitDownloader()
    End Sub

    Delegate Sub SetLabelTextDelegate(ByVal label As Label, ByVal text As String)

    ''' <summary>
    ''' Re-enters itself through Invoke when called off the UI thread, so the Text assignment always
    ''' runs on the label's thread.
    ''' </summary>
    Private Sub UpdateLabel(ByVal label As Label, ByVal text As String)
        If label.InvokeRequired Then
            Dim SetLabelTextCallback As New SetLabelTextDelegate(AddressOf UpdateLabel)
            Me.Invoke(SetLabelTextCallback, New Object() {label, text})
        Else
            label.Text = text
        End If
    End Sub

    Private Sub BackgroundWorkerDownload_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerDownload.ProgressChanged
        Dim progress As Integer

        ' Values above 100 come from the erase and write loops, which add 100; anything still
        ' above 100 afterwards is capped.
        If e.ProgressPercentage > 100 Then
            progress = e.ProgressPercentage - 100
        ElseIf e.ProgressPercentage < 0 Then
            progress = 0
        Else
            progress = e.ProgressPercentage

        End If
        If progress > 100 Then progress = 100

        ' The flag is read when this handler runs on the UI thread, which can be after the worker
        ' has changed it again.
        If CurrentTaskBar = True Then
            CurrentTask.Value = progress
        Else
            ' Here the reported percentage is ignored: each event adds a fixed 20 to the overall
            ' bar.
            progress = ProgressDLBar.Value
            progress = progress + 20
            ProgressDLBar.Value = progress
        End If

    End Sub
End Class
