' Reads a program back from the device. On load a background worker sends "SA" plus an index for
' each index from 0 up to maxLines and writes each reply, with null characters removed, to
' UploadOut.txt. The loop stops at the first reply that converts to an integer or is empty. The
' worker moves the progress bar as it goes and switches off frmMain.CMDEcho during the loop,
' setting it back to True when it finishes or is cancelled. Finishing, cancelling or completing
' the worker all go through ExitCompiler, which closes the form on the UI thread.
Imports System
Imports System.Threading
Imports System.IO

Public Class frmUpload
    Public compileMsg As String
    Public compileDone As Boolean
    Public decompileDone As Boolean
    Public compileLineNumber As Integer
    Public compiledProgram As String
    Public decompiledProgram As String
    Public program As String
    Public uploadIndex As Long
    Public linesComcounted As Long 'lines of program that contains commands
    Dim compileStep As Integer
    Public Delegate Sub SetLabelTextDelegate(ByVal label As Label, ByVal text As String)

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        decompileDone = False
        ExitCompiler()
    End Sub

    Public Sub ExitCompiler()
        ' This only requests cancellation; the worker sees it at the top of its next loop pass.
        If BackgroundWorkerUpload.IsBusy AndAlso BackgroundWorkerUpload.WorkerSupportsCancellation Then
            BackgroundWorkerUpload.CancelAsync()
        End If
        ' ExitCompiler is also called from the worker thread, so the close is marshalled onto the
        ' UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf CloseMe))
            Return
        End If

        CloseMe() ' direct call if not needed invoked cross threading
    End Sub

    Private Sub CloseMe()
        Me.Close()
    End Sub

    Private Sub frmUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        compileStep = 1 'start with compile first
        ProgressULBar.Maximum = maxLines
        labProgress.Text = "Uploading the program..."
        BackgroundWorkerUpload.RunWorkerAsync() 'start the compiling 
    End Sub

    Private Sub BackgroundWorkerUpload_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerUpload.DoWork
        Dim comCh As String = New String(vbNullChar, 63)
        Dim comReceived As String = New String(vbNullChar, 63)
        Dim resp As String
        Dim comTxt As String
        Dim fileOut As String
        Dim sw As StreamWriter

        fileOut = frmMain.AppData & My.Settings.AscriptSettingsLocation & "UploadOut.txt"
        sw = New StreamWriter(fileOut, False)

        ' Echo stays on only when CMDtimerEcho is set.
        If Not frmMain.CMDtimerEcho Then
            frmMain.CMDEcho = False
        End If

        ' The bounds are inclusive, so up to maxLines + 1 commands are sent.
        For a As Double = 0 To maxLines
            If BackgroundWorkerUpload.CancellationPending Then
                e.Cancel = True
                Try
                    sw.Close()
                    sw.Dispose()
                Catch ex As Exception
                End Try
                frmMain.CMDEcho = True
                Exit Sub
            End If
            ' For example, the eighth pass sends "SA7".
            comTxt = "SA" & a
            UpdateLabel(labStep, comTxt)
            resp = SendReceiveCommander(comTxt)
            resp = resp.Replace(vbNullChar, "")

            Try
                sw.WriteLine(resp)
            Catch ex As Exception
            End Try

            ' Progress is half the index. With maxLines at 100 the bar reaches at most 50 in the
            ' loop and 60 after it.
            BackgroundWorkerUpload.ReportProgress(a / 2)

            Try
                ' A reply that converts to an integer ends the loop after it has been written to
                ' the file. Non-numeric replies throw, are ignored, and the loop goes on.
                Dim respNumber As Integer = CInt(resp)
                Exit For
            Catch ex As Exception
            End Try

            ' An empty reply also throws in CInt, so this check is what ends the loop for it.
            If Len(resp) <= 0 Then
                Exit For
            End If

        Next
        BackgroundWorkerUpload.ReportProgress(maxLines * 0.6)
        Try
            sw.Close()
            sw.Dispose()
        Catch ex As Exception
        End Try
        decompileDone = True
        frmMain.CMDEcho = True
        ExitCompiler()
    End Sub

    Private Sub BackgroundWorkerUpload_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerUpload.ProgressChanged
        'Updates the progress bar with the values of where the program is in the compile.
        ProgressULBar.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorkerUpload_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerUpload.RunWorkerCompleted
        ' This is a second close request after the one made at the end of DoWork.
        ExitCompiler()
    End Sub

    Private Sub UpdateLabel(label As Label, text As String)
        ' Check if the invoke is required
        If label.InvokeRequired Then
            ' Calls this same method again through Invoke so that the label is set on the UI
            ' thread.
            Dim d As New SetLabelTextDelegate(AddressOf UpdateLabel)
            ' Invoke the method on the main UI thread
            Me.Invoke(d, New Object() {label, text})
        Else
            ' Update the label text directly if on the main UI thread
            label.Text = text
        End If
    End Sub
End Class
