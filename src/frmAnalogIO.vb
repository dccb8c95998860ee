''' <summary>
''' Analog Inputs panel: TimerAIO reads the two analog inputs (AI1, AI2) as the test window does.
''' </summary>
Public Class frmAnalogIO
    Inherits Form
    ''' <summary>
    ''' Ticks every 100 ms while enabled. SetAllTimers in CommanderModule enables it only when
    ''' viewAnalogIO is set.
    ''' </summary>
    Friend WithEvents TimerAIO As New Timer With {.Interval = 100}
    Friend WithEvents lblAI1 As New Label With {.Location = New Point(12, 12), .AutoSize = True, .Text = "AI1: 0"}
    Friend WithEvents lblAI2 As New Label With {.Location = New Point(12, 36), .AutoSize = True, .Text = "AI2: 0"}

    Public Sub New()
        Me.Text = "Analog Inputs"
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ClientSize = New Size(180, 64)
        Me.Controls.Add(lblAI1)
        Me.Controls.Add(lblAI2)
    End Sub

    Private Sub TimerAIO_Tick(sender As Object, e As EventArgs) Handles TimerAIO.Tick
        TimerAIO.Enabled = False
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False
        ' A failed exchange jumps to skip. The labels not yet updated keep their last text, and
        ' the timer and echo are still turned back on.
        On Error GoTo skip
        frmMain.CMDComments = "Request analog inputs"
        lblAI1.Text = "AI1: " & SendReceiveCommander("AI1")
        lblAI2.Text = "AI2: " & SendReceiveCommander("AI2")
skip:
        TimerAIO.Enabled = True
        ' This also replaces a False that CMDEcho held before the tick began.
        frmMain.CMDEcho = True
    End Sub
End Class
