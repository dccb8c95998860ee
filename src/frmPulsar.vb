''' <summary>
''' MPG control panel: per axis the manual pulse generator's enable (MPE), multiplier (MPM) and
''' divider (MPD), and its counter (MP), which PulsarTimer reads.
''' </summary>
Public Class frmPulsar
    Inherits Form
    ''' <summary>
    ''' The timer is created stopped and fires every 100 ms once enabled. Each tick reads the four
    ''' counters.
    ''' </summary>
    Friend WithEvents PulsarTimer As New Timer With {.Interval = 100}
    Private ReadOnly Axes() As String = {"X", "Y", "Z", "U"}
    ''' <summary>
    ''' MPE, MPM, MPD and MP hold one control per axis. Index 0 to 3 matches the order X, Y, Z, U in
    ''' Axes.
    ''' </summary>
    Friend ReadOnly MPE(3) As CheckBox
    Friend ReadOnly MPM(3), MPD(3) As TextBox
    Friend ReadOnly MP(3) As Label

    Public Sub New()
        Me.Text = "MPG Control"
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ClientSize = New Size(330, 130)
        Dim headings() As String = {"Enable", "Multiplier", "Divider", "Counter"}
        For c As Integer = 0 To 3
            Me.Controls.Add(New Label With {.Text = headings(c), .Location = New Point(40 + c * 72, 6), .AutoSize = True})
        Next
        For i As Integer = 0 To 3
            Dim y As Integer = 26 + i * 25
            Me.Controls.Add(New Label With {.Text = Axes(i), .Location = New Point(12, y + 3), .AutoSize = True})
            ' Each control's Tag holds its axis index, so the shared handlers below can tell which
            ' axis sent the event.
            MPE(i) = New CheckBox With {.Location = New Point(50, y), .Size = New Size(20, 20), .Tag = i}
            MPM(i) = New TextBox With {.Location = New Point(112, y), .Size = New Size(60, 20), .Tag = i}
            MPD(i) = New TextBox With {.Location = New Point(184, y), .Size = New Size(60, 20), .Tag = i}
            MP(i) = New Label With {.Location = New Point(256, y + 3), .AutoSize = True, .Text = "0"}
            AddHandler MPE(i).Click, AddressOf MPE_Click
            AddHandler MPM(i).KeyDown, AddressOf Setting_KeyDown
            AddHandler MPD(i).KeyDown, AddressOf Setting_KeyDown
            Me.Controls.AddRange({MPE(i), MPM(i), MPD(i), MP(i)})
        Next
    End Sub

    ''' <summary>Reads the settings when the panel opens.</summary>
    Private Sub frmPulsar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without a connection, the boxes keep their empty start values and the checkboxes stay
        ' unchecked.
        If Not ComStatus Then Exit Sub
        For i As Integer = 0 To 3
            ' Only the reply "1" checks the box. Any other reply, including an error text, leaves
            ' it unchecked.
            MPE(i).Checked = SendReceiveCommander("MPE" & Axes(i)) = "1"
            MPM(i).Text = SendReceiveCommander("MPM" & Axes(i))
            MPD(i).Text = SendReceiveCommander("MPD" & Axes(i))
        Next
    End Sub

    Private Sub MPE_Click(sender As Object, e As EventArgs)
        Dim i As Integer = CInt(CType(sender, CheckBox).Tag)
        ' CMDComments is set on frmMain before the command goes out, so it is in place during the
        ' send.
        frmMain.CMDComments = "Set MPG enable of the " & Axes(i) & " axis"
        SendReceiveCommander("MPE" & Axes(i) & "=" & If(MPE(i).Checked, "1", "0"))
    End Sub

    ''' <summary>Enter sends the multiplier or divider typed for the axis.</summary>
    Private Sub Setting_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim box As TextBox = CType(sender, TextBox)
        ' A box that is not in MPM is taken to be a divider box. These are the only two kinds of
        ' box wired to this handler.
        Dim name As String = If(MPM.Contains(box), "MPM", "MPD")
        frmMain.CMDComments = "Set MPG " & If(name = "MPM", "multiplier", "divider") & " of the " & Axes(CInt(box.Tag)) & " axis"
        ' The text is sent exactly as typed, with no check that it is a number.
        SendReceiveCommander(name & Axes(CInt(box.Tag)) & "=" & box.Text)
    End Sub

    Private Sub PulsarTimer_Tick(sender As Object, e As EventArgs) Handles PulsarTimer.Tick
        ' The timer is stopped for the four reads and restarted at the end. This restarts the 100
        ' ms count after the last reply.
        PulsarTimer.Enabled = False
        ' The echo is turned off for the polling reads unless CMDtimerEcho asks for them.
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False
        ' Any error in the loop jumps to skip. The timer is still restarted there, and counters
        ' not yet read keep their old text.
        On Error GoTo skip
        For i As Integer = 0 To 3
            MP(i).Text = SendReceiveCommander("MP" & Axes(i))
        Next
skip:
        PulsarTimer.Enabled = True
        ' CMDEcho is set to True here whatever its value was before the tick.
        frmMain.CMDEcho = True
    End Sub
End Class
