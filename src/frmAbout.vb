''' <summary>
''' Help > About: the product, its version and build, and the driver and firmware versions that
''' the main window has read.
''' </summary>
Public Class frmAbout
    Inherits Form
    Friend WithEvents lblAbout As New Label
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnHistory As New Button

    Public Sub New()
        Me.Text = "About"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' The client area leaves the label the top 90 pixels, from y = 12 to 102, and puts both
        ' buttons on the row at y = 112 below it.
        Me.ClientSize = New Size(320, 150)
        lblAbout.Location = New Point(12, 12)
        lblAbout.Size = New Size(296, 90)
        btnOK.Text = "OK"
        btnOK.Location = New Point(233, 112)
        ' With DialogResult set, a click closes the form when it is shown with ShowDialog.
        ' btnOK_Click's Close also closes it when it is shown modelessly.
        btnOK.DialogResult = DialogResult.OK
        Me.AcceptButton = btnOK
        btnHistory.Text = "Version History"
        btnHistory.Location = New Point(12, 112)
        btnHistory.AutoSize = True
        Me.Controls.Add(btnHistory)
        Me.Controls.Add(lblAbout)
        Me.Controls.Add(btnOK)
    End Sub

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The text is built on each Load from frmMain's default instance, so it shows the DLL and
        ' firmware versions that were read before the dialog opened. GUILetterVersion follows the
        ' minor number with no separator.
        lblAbout.Text = My.Application.Info.ProductName & vbCrLf &
            "Version: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & frmMain.GUILetterVersion & vbCrLf &
            "Build: " & GlobalBuildVersion & vbCrLf &
            "DLL version: " & frmMain.DLLVersion & vbCrLf &
            "Firmware version: " & frmMain.CMDFirmwareVer
    End Sub

    Private Sub btnHistory_Click(sender As Object, e As EventArgs) Handles btnHistory.Click
        frmHistory.ShowDialog(Me)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
