''' <summary>
''' Standalone control panel: downloads the compiled program (CompileOut.txt in the Ascript
''' folder) to the controller, uploads it back (UploadOut.txt), or clears the program memory.
''' StandaloneTimer offers the buttons only while a controller is connected.
''' </summary>
Public Class frmStandalone
    Inherits Form
    Friend WithEvents StandaloneTimer As New Timer With {.Interval = 250}
    Friend WithEvents btnDownload As New Button With {.Text = "Download", .Location = New Point(12, 12), .Size = New Size(90, 25)}
    Friend WithEvents btnUpload As New Button With {.Text = "Upload", .Location = New Point(108, 12), .Size = New Size(90, 25)}
    Friend WithEvents btnClear As New Button With {.Text = "Clear", .Location = New Point(204, 12), .Size = New Size(90, 25)}

    Public Sub New()
        Me.Text = "Standalone Control"
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ClientSize = New Size(306, 49)
        Me.Controls.AddRange({btnDownload, btnUpload, btnClear})
    End Sub

    Private Sub StandaloneTimer_Tick(sender As Object, e As EventArgs) Handles StandaloneTimer.Tick
        btnDownload.Enabled = ComStatus
        btnUpload.Enabled = ComStatus
        btnClear.Enabled = ComStatus
    End Sub

    ''' <summary>A new download window each time, its report starting as failed; it restarts the timers when it closes.</summary>
    Private Sub Download(ByVal clear As Boolean)
        clearCode = clear
        downloadDone = False
        StopAllTimers()
        viewDownloadControl = True
        Using window As New frmAscriptDownload
            window.ShowDialog()
        End Using
    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        Download(False)
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Download(True)
    End Sub

    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        StopAllTimers()
        Using window As New frmUpload
            window.ShowDialog()
        End Using
        StartAllTimers()
    End Sub
End Class
