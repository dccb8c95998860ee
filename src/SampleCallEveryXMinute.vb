''' <summary>
''' Checks the web connection every interval while frmMain is online, so that a lost connection
''' sets frmMain.OnlineBol to False and CommTimer shows the Offline button again.
''' </summary>
Public Class SampleCallEveryXMinute
    Private WithEvents SampleTimer As New Timer

    Public Sub New(ByVal interval As Integer)
        SampleTimer.Interval = interval
        SampleTimer.Enabled = True
    End Sub

    Private Sub SampleTimer_Tick(sender As Object, e As EventArgs) Handles SampleTimer.Tick
        If frmMain.OnlineBol Then
            frmMain.OnlineBol = ConnectionAvailable.IsConnectionAvailable
        End If
    End Sub
End Class
