''' <summary>
''' Shows the soft-limit settings of four axes, X, Y, Z and U, by querying the controller through
''' SendReceiveCommander. On load it reads every axis's negative and positive limit, stop method and
''' source, then starts a timer that polls in four phases: enable flags for X and Y, values for
''' enabled X and Y, enable flags for Z and U, values for enabled Z and U. The timer then wraps back
''' to the first phase. Each query goes through SendCommandReadValue, which sets frmMain.CMDComments
''' before sending. Unless frmMain.CMDtimerEcho is set, frmMain.CMDEcho is cleared around each batch
''' of queries, and it is always set to True afterwards.
''' </summary>
Public Class frmSoftLimitStatus
    ''' <summary>
    ''' Polling phase from 0 to 3. The tick handler advances it by one per successful tick and
    ''' resets it to 0 on reaching 4.
    ''' </summary>
    Dim TimerStep As Integer
    Dim stepNLoopExpand As Boolean
    Public RatioHasFocus As Boolean = False
    Public ToleranceHasFocus As Boolean = False
    Public ErrorHasFocus As Boolean = False
    Public AttemptHasFocus As Boolean = False

    Private Sub frmSoftLimitStatus_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' CMDEcho is set back to True at the end of load whatever its earlier value was.
        If (frmMain.CMDtimerEcho = False) Then
            frmMain.CMDEcho = False
        End If

        ' These ByRef outputs are shared by all four axes, and each GetValuesfromCommander call
        ' overwrites them.
        Dim nlim, plim, stopType, sourceSL As Integer

        Try
        GetValuesfromCommander("X", nlim, plim, stopType, sourceSL)
        xSLn.Text = nlim
        xSLp.Text = plim
        ' A stop type of 0 shows Immediate and any other value shows Decelerate. A source of 0
        ' shows Pulse out and any other value shows Encoder in.
        If (stopType = 0) Then lblStopX.Text = "Immediate" Else lblStopX.Text = "Decelerate"
        If (sourceSL = 0) Then lblSourceX.Text = "Pulse out" Else lblSourceX.Text = "Encoder in"

        GetValuesfromCommander("Y", nlim, plim, stopType, sourceSL)
        ySLn.Text = nlim
        ySLp.Text = plim
        If (stopType = 0) Then lblStopY.Text = "Immediate" Else lblStopY.Text = "Decelerate"
        If (sourceSL = 0) Then lblSourceY.Text = "Pulse out" Else lblSourceY.Text = "Encoder in"

        GetValuesfromCommander("Z", nlim, plim, stopType, sourceSL)
        zSLn.Text = nlim
        zSLp.Text = plim
        If (stopType = 0) Then lblStopZ.Text = "Immediate" Else lblStopZ.Text = "Decelerate"
        If (sourceSL = 0) Then lblSourceZ.Text = "Pulse out" Else lblSourceZ.Text = "Encoder in"

        GetValuesfromCommander("U", nlim, plim, stopType, sourceSL)
        uSLn.Text = nlim
        uSLp.Text = plim
        If (stopType = 0) Then lblStopU.Text = "Immediate" Else lblStopU.Text = "Decelerate"
        If (sourceSL = 0) Then lblSourceU.Text = "Pulse out" Else lblSourceU.Text = "Encoder in"

        Catch ex As Exception
            ' A reply that cannot be converted leaves the remaining values unread; the timer still starts.
        End Try

        ' Polling starts with the X and Y enable flags.
        TimerStep = 0
        SoftLimitStatusTimer.Enabled = True
        frmMain.CMDEcho = True
    End Sub

    Private Sub SoftLimitStatusTimer_Tick(sender As Object, e As System.EventArgs) Handles SoftLimitStatusTimer.Tick
        ' The timer is stopped while querying and re-enabled at fin, so the next interval starts
        ' only after this tick's replies are handled.
        SoftLimitStatusTimer.Enabled = False
        If (frmMain.CMDtimerEcho = False) Then frmMain.CMDEcho = False
        Dim CommentStr As String
        Dim nlim, plim, stopType, sourceSL As Integer

        ' A runtime error, such as a reply that CBool or CInt cannot convert, jumps to fin and
        ' skips the TimerStep increment, so the same phase runs again on the next tick.
        On Error GoTo fin
        If (TimerStep = 0) Then
            CommentStr = "Request if Soft-Limit is enabled for the X axis"
            ' A nonzero or "True" reply colours the swatch blue and enables the limit boxes.
            ' Otherwise the swatch turns white and the boxes are disabled. The boxes' Enabled
            ' state is what phase 1 checks.
            If CBool(SendCommandReadValue("SFL", "X", CommentStr)) Then enabledX.BackColor = Color.Blue : xSLn.Enabled = True : xSLp.Enabled = True Else enabledX.BackColor = Color.White : xSLn.Enabled = False : xSLp.Enabled = False
            CommentStr = "Request if Soft-Limit is enabled for the Y axis"
            If CBool(SendCommandReadValue("SFL", "Y", CommentStr)) Then enabledY.BackColor = Color.Blue : ySLn.Enabled = True : ySLp.Enabled = True Else enabledY.BackColor = Color.White : ySLn.Enabled = False : ySLp.Enabled = False
            TimerStep += 1
        ElseIf (TimerStep = 1) Then
            ' Only axes found enabled in phase 0 are re-read. Disabled axes keep the values shown
            ' at load.
            If (xSLn.Enabled) Then
                GetValuesfromCommander("X", nlim, plim, stopType, sourceSL)
                xSLn.Text = nlim
                xSLp.Text = plim
                If (stopType = 0) Then lblStopX.Text = "Immediate" Else lblStopX.Text = "Decelerate"
                If (sourceSL = 0) Then lblSourceX.Text = "Pulse out" Else lblSourceX.Text = "Encoder in"
            End If
            If (ySLn.Enabled) Then
                GetValuesfromCommander("Y", nlim, plim, stopType, sourceSL)
                ySLn.Text = nlim
                ySLp.Text = plim
                If (stopType = 0) Then lblStopY.Text = "Immediate" Else lblStopY.Text = "Decelerate"
                If (sourceSL = 0) Then lblSourceY.Text = "Pulse out" Else lblSourceY.Text = "Encoder in"
            End If
            TimerStep += 1
        ElseIf (TimerStep = 2) Then
            ' These are the Z and U flags, which phase 3 uses in the same way.
            CommentStr = "Request if Soft-Limit is enabled for the Z axis"
            If CBool(SendCommandReadValue("SFL", "Z", CommentStr)) Then enabledZ.BackColor = Color.Blue : zSLn.Enabled = True : zSLp.Enabled = True Else enabledZ.BackColor = Color.White : zSLn.Enabled = False : zSLp.Enabled = False
            CommentStr = "Request if Soft-Limit is enabled for the U axis"
            If CBool(SendCommandReadValue("SFL", "U", CommentStr)) Then enabledU.BackColor = Color.Blue : uSLn.Enabled = True : uSLp.Enabled = True Else enabledU.BackColor = Color.White : uSLn.Enabled = False : uSLp.Enabled = False
            TimerStep += 1
        ElseIf (TimerStep = 3) Then
            If (zSLn.Enabled) Then
                GetValuesfromCommander("Z", nlim, plim, stopType, sourceSL)
                zSLn.Text = nlim
                zSLp.Text = plim
                If (stopType = 0) Then lblStopZ.Text = "Immediate" Else lblStopZ.Text = "Decelerate"
                If (sourceSL = 0) Then lblSourceZ.Text = "Pulse out" Else lblSourceZ.Text = "Encoder in"
            End If
            If (uSLn.Enabled) Then
                GetValuesfromCommander("U", nlim, plim, stopType, sourceSL)
                uSLn.Text = nlim
                uSLp.Text = plim
                If (stopType = 0) Then lblStopU.Text = "Immediate" Else lblStopU.Text = "Decelerate"
                If (sourceSL = 0) Then lblSourceU.Text = "Pulse out" Else lblSourceU.Text = "Encoder in"
            End If
            TimerStep += 1
        End If

        ' For example, the tick sequence runs 0, 1, 2, 3, and then 3 becomes 4 and is reset to 0.
        If (TimerStep = 4) Then
            TimerStep = 0
        End If
' This runs both after a normal step and after an error.
fin:    SoftLimitStatusTimer.Enabled = True
        frmMain.CMDEcho = True
    End Sub

    ''' <summary>
    ''' Sends four queries for the axis in the order SFLN, SFLP, SFLSD and SFLSO, converting each
    ''' reply with CInt. A reply that cannot be converted throws, leaving the later outputs as the
    ''' caller passed them.
    ''' </summary>
    Public Sub GetValuesfromCommander(ByVal axisStr As String, ByRef nlimInt As Integer, ByRef plimInt As Integer, ByRef stopTypeInt As Integer, ByRef sourceSLInt As Integer)
        Dim commentStr As String
        commentStr = "Request the negative Soft-Limit for the " + axisStr + " axis"
        nlimInt = CInt(SendCommandReadValue("SFLN", axisStr, commentStr))
        commentStr = "Request the posative Soft-Limit for the " + axisStr + " axis"
        plimInt = CInt(SendCommandReadValue("SFLP", axisStr, commentStr))
        commentStr = "Request the Soft-Limit stop method for the " + axisStr + " axis"
        stopTypeInt = CInt(SendCommandReadValue("SFLSD", axisStr, commentStr))
        commentStr = "Request the Soft-Limit source for the " + axisStr + " axis"
        sourceSLInt = CInt(SendCommandReadValue("SFLSO", axisStr, commentStr))
    End Sub

    Public Function SendCommandReadValue(ByVal CommandStr As String, ByVal AxisStr As String, ByVal CommentStr As String) As String
        frmMain.CMDComments = CommentStr
        ' The comment is stored before sending so it goes with this command. For example, ("SFLN",
        ' "X") sends "SFLNX".
        SendCommandReadValue = SendReceiveCommander(String.Format("{0}{1}", CommandStr, AxisStr))
    End Function
    Private Sub btnSoftLimit_Click(sender As Object, e As EventArgs) Handles btnSoftLimit.Click
        ' Opens the soft-limit editor modally. Values changed there show up here only through
        ' later polling of enabled axes.
        frmSoftlimits.ShowDialog()
    End Sub

End Class
