''' <summary>
''' Hosts an echo terminal in a rich text box that can be reset to a "&gt; " prompt or saved as an
''' RTF file. Loading the form sets frmMain.CMDEcho and closing it clears that flag. The two radio
''' buttons write frmMain.CMDtimerEcho, which Load reads first to restore their checked states.
''' </summary>
Public Class frmEcho

    Public Property EchoCommand As String = "XXX"
    Public Property EchoReply As String = "XXX"

    Private Sub ClrTermWin_Click(sender As Object, e As EventArgs) Handles ClrTermWin.Click
        rtbEcho.Text = "> "
    End Sub

    Private Sub PerformStore_Click(sender As Object, e As EventArgs) Handles PerformStore.Click
        SettingsSaveDialog.FileName = "*.rtf"
        SettingsSaveDialog.Filter = "Echo File (*.rtf)|*.rtf"
        ' Any exception from the dialog or the save ends in an error box instead of leaving the
        ' handler.
        Try
            If SettingsSaveDialog.ShowDialog() = DialogResult.OK Then
                rtbEcho.SaveFile(SettingsSaveDialog.FileName)
                Me.Text = SettingsSaveDialog.FileName
                ' The modified flag is cleared only after the file is written.
                rtbEcho.Modified = False
            End If
        Catch ex As Exception
            MsgBox("The file cannot be saved", MsgBoxStyle.Critical, "Save")
        End Try
    End Sub


    Private Sub frmEcho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rtbEcho.Text = "> "
        rtbEcho.ScrollToCaret()
        rtbEcho.SelectionColor = Color.Blue
        frmMain.CMDEcho = True
        If frmMain.CMDtimerEcho = True Then
            rbEchoAllCmd.Checked = True
            rbEchoComSent.Checked = False
        Else
            rbEchoComSent.Checked = True
            rbEchoAllCmd.Checked = False
        End If

    End Sub

    Private Sub frmEcho_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frmMain.CMDEcho = False
    End Sub

    Private Sub rbEchoComSent_CheckedChanged(sender As Object, e As EventArgs) Handles rbEchoComSent.CheckedChanged
        ' CheckedChanged also fires when this button becomes unchecked, so any change to this
        ' button writes False.
        frmMain.CMDtimerEcho = False
    End Sub

    Private Sub rbEchoAllCmd_CheckedChanged(sender As Object, e As EventArgs) Handles rbEchoAllCmd.CheckedChanged
        frmMain.CMDtimerEcho = True
    End Sub
End Class
