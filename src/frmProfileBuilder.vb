''' <summary>
''' A form that reads one axis's motion settings from the controller, lets the user edit them, and
''' charts the resulting speed-over-time profile as a straight ramp or an S-curve. The settings are
''' high and low speed, acceleration and deceleration times, jerk percentages and the S-curve flag.
''' On load or axis change, GetValuesfromCommander fills the fields and UpdateFormTextBoxes copies
''' them into the text boxes. Calculations derives speeds and slopes, Profile fills the 24-point
''' arrays, and DoChart plots them. Edits are clamped by the TestXxx functions and then run through
''' updateForm, which reloads the fields from the text boxes. The FormLoading flag keeps control
''' events from recalculating while the boxes are being filled. Buttons write the fields to one axis
''' or to every axis and then send STORE. A timer polls EO, and test moves save the controller's
''' values, apply the edited ones, move, and restore.
''' </summary>
Public Class frmProfileBuilder
    ''' <summary>
    ''' Clamping limits passed to TestTextEntered and TestRangeofTextEntered; distance may be
    ''' negative, while speeds and ramp times are forced positive.
    ''' </summary>
    Const MaxDistance As Integer = 2147483647
    Const MinDistance As Long = -2147483648
    Const MaxPossableSpeed As Integer = 6553500
    Const MaxACC_DEC As Integer = 65535

    ''' <summary>
    ''' A single series object is reused: DoChart empties it and re-adds it on every redraw instead
    ''' of creating a new one.
    ''' </summary>
    Dim S As DataVisualization.Charting.Series = New DataVisualization.Charting.Series("Profile")
    Dim Axis As String
    Dim HSPD As Integer
    ''' <summary>
    ''' The *temp fields hold the controller's own values, saved by TempRead before a test move and
    ''' written back by TempWrite afterwards.
    ''' </summary>
    Dim HSPDtemp As Integer
    Dim LSPD As Integer
    Dim LSPDtemp As Integer
    Dim ACC As Integer
    Dim DEC As Integer
    Dim JKA As Byte
    Dim JKD As Byte
    Dim Distance As Long
    Dim SCV As Boolean
    ''' <summary>
    ''' ACC_10 and DEC_10 are one tenth of the ramp time in seconds (ACC is in ms), because each
    ''' ramp is drawn as ten equal time steps.
    ''' </summary>
    Dim ACC_10 As Single, ACCtemp, DECtemp As Integer
    Dim JKAtemp, JKDtemp As Byte
    Dim SCVtemp As Boolean
    ''' <summary>
    ''' SACCseg and SDECseg count how many of the ten steps are curved at each end of a ramp, and
    ''' LACCseg and LDECseg count the straight steps between them. AMax and DMax are the slopes, in
    ''' pulses per second per second, of the straight part.
    ''' </summary>
    Dim SACCseg, LACCseg, SPD, AMax, SDECseg, LDECseg, DMax As Integer
    Dim DEC_10 As Single
    ''' <summary>
    ''' Seconds spent in each curved end (SACC, SDEC) and in the straight middle (LACC, LDEC) of the
    ''' acceleration and deceleration ramps.
    ''' </summary>
    Dim SACC, LACC, SDEC, LDEC As Single
    Dim MaxSpeed As Long
    Dim ConSPD As Boolean = False
    ''' <summary>
    ''' Pulses travelled at constant speed between the two ramps, shown in a label only.
    ''' </summary>
    Dim ConDist As Integer
    ''' <summary>
    ''' Chart points: index 0 is the origin, 1 is the jump to LSPD, 2 to 11 are the acceleration
    ''' ramp, 12 is the end of the plateau, 13 to 22 are the deceleration ramp, and 23 drops to
    ''' zero.
    ''' </summary>
    Dim ProfileSpeed(23) As Single
    Dim ProfileTime(23) As Single
    Dim FormLoading As Boolean = True
    Dim Dummy As String

    Public Sub DoChart()
        crtProfile.Series.Clear()
        S.Points.Clear()
        S.IsValueShownAsLabel = (False)
        S.ChartType = DataVisualization.Charting.SeriesChartType.Line

        crtProfile.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ' A slightly negative minimum keeps the vertical rise at time 0 (points 0 and 1 share that
        ' time) from sitting on the axis line.
        crtProfile.ChartAreas("ChartArea1").AxisX.Minimum = -0.01
        For i = 0 To 23
            S.Points.AddXY(ProfileTime(i), ProfileSpeed(i)) 'Time = X, speed = Y
        Next

        crtProfile.Series.Add(S)
    End Sub

    Private Sub frmProfileBuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbConstantSpeed.Checked = False
        cbConstantSpeed.Visible = False

        ' Older firmware has no jerk settings, so the jerk controls are hidden and JKA and JKD are
        ' fixed at 100. With those values Calculations makes the whole ramp curved (SACCseg = 5,
        ' LACCseg = 0) whenever SCV is set.
        If frmMain.CMDFirmwareVerNum < 201 Then
            Label4.Visible = False
            Label9.Visible = False
            txtJKA.Visible = False
            txtJKD.Visible = False
            Label33.Visible = False
            Label34.Visible = False
            JKA = 100
            JKD = 100
        End If

        AxisCombo.Items.Clear()
        AxisCombo.Items.Add("X")
        AxisCombo.Items.Add("Y")
        AxisCombo.Items.Add("Z")
        AxisCombo.Items.Add("U")
        AxisCombo.DropDownStyle = ComboBoxStyle.DropDownList
        ' Changing SelectedIndex from -1 after Clear raises AxisCombo_SelectedIndexChanged, and
        ' that handler sets Axis before the reads below use it as the command suffix.
        AxisCombo.SelectedIndex = 0
        GetValuesfromCommander()
        UpdateCommanderSettingsDisplay()
        UpdateFormTextBoxes()
        Calculations()
        Profile()
        DoChart()
        ' The timer starts only once the first profile is drawn. FormLoading is cleared last so
        ' that focus and check events raised during load do not recalculate from empty boxes.
        Timer1.Enabled = True
        FormLoading = False
    End Sub

    Sub TempRead()
        ' saves ComAXIS settings to local variables before attempting to move
        HSPDtemp = SendReceiveCommander("HSPD" & Axis)
        LSPDtemp = SendReceiveCommander("LSPD" & Axis)
        ACCtemp = SendReceiveCommander("ACC" & Axis)
        DECtemp = SendReceiveCommander("DEC" & Axis)
        If frmMain.CMDFirmwareVerNum > 200 Then
            JKAtemp = SendReceiveCommander("JKA" & Axis)
            JKDtemp = SendReceiveCommander("JKD" & Axis)
        End If
        SCVtemp = SendReceiveCommander("SCV" & Axis)
    End Sub
    Sub TempWrite()
        ' write ComAXIS local memory back to commander
        Dim Dummy As String
        Dim Temp As Integer
        Dummy = ""
        ' SCV is restored first, then the speeds and ramps, in the same order TestSettings uses to
        ' apply them.
        If SCVtemp Then Temp = 1 Else Temp = 0
        WriteToCommander("SCV" & Axis & "=" & Temp, Dummy)
        WriteToCommander("HSPD" & Axis & "=" & HSPDtemp, Dummy)
        WriteToCommander("LSPD" & Axis & "=" & LSPDtemp, Dummy)
        WriteToCommander("ACC" & Axis & "=" & ACCtemp, Dummy)
        WriteToCommander("DEC" & Axis & "=" & DECtemp, Dummy)
        If frmMain.CMDFirmwareVerNum > 200 Then
            WriteToCommander("JKA" & Axis & "=" & JKAtemp, Dummy)
            WriteToCommander("JKD" & Axis & "=" & JKDtemp, Dummy)
        End If
    End Sub
    Public Sub ReadFromCommander(Command As String, ByRef Reply As String)
        Dim CommandLocal, ReplyLocal As String
        Dim FirstLetter, Letters As String
        CommandLocal = Command & Axis
        ' A reply beginning with "?" is shown to the user together with the command and axis, but
        ' it is still returned.
        ReplyLocal = SendReceiveCommander(CommandLocal)
        FirstLetter = Strings.Left(ReplyLocal, 1)
        If FirstLetter = "?" Then MsgBox(ReplyLocal & "   " & CommandLocal & "     " & Axis)
        Letters = (CommandLocal.Substring(0, 2))
        ' For every command except jerk, a per-axis value of 0 causes a second query of the
        ' command without the axis letter, so the global value is used. This matches
        ' btnGlobal_Click, which writes the global values and zeroes the per-axis ones.
        If Letters <> "JK" Then
            If ReplyLocal = 0 Then
                CommandLocal = Command
                ReplyLocal = SendReceiveCommander(CommandLocal)
            End If
        End If
        Reply = ReplyLocal

    End Sub
    ''' <summary>
    ''' Sends the command exactly as given, with no axis appended, and reports replies starting with
    ''' "?" in the same way as ReadFromCommander.
    ''' </summary>
    Public Sub WriteToCommander(Command As String, ByRef Reply As String)
        Dim CommandLocal, ReplyLocal As String
        Dim FirstLetter As String
        CommandLocal = Command
        ReplyLocal = SendReceiveCommander(CommandLocal)
        FirstLetter = Strings.Left(ReplyLocal, 1)
        If FirstLetter = "?" Then MsgBox(ReplyLocal & "   " & CommandLocal & "     " & Axis)
        Reply = ReplyLocal
    End Sub
    Public Sub GetValuesfromCommander()
        Dim localString As String
        ' The SCV query with the axis letter returns the current S-curve flag; a reply of "1"
        ' turns S-curve on. Setting cbSCurve.Checked can raise its handler, but updateForm does
        ' nothing while FormLoading is set.
        WriteToCommander("SCV" & Axis, localString)
        If localString = 1 Then
            SCV = True
            cbSCurve.Checked = True
        Else
            SCV = False
            cbSCurve.Checked = False
        End If
        ReadFromCommander("HSPD", HSPD)
        ReadFromCommander("LSPD", LSPD)
        ReadFromCommander("ACC", ACC)
        ReadFromCommander("DEC", DEC)
        If frmMain.CMDFirmwareVerNum > 200 Then
            ReadFromCommander("JKA", JKA)
            ReadFromCommander("JKD", JKD)
        End If
        ' The move distance is taken from the matching target box on motorControlForm;
        ' Convert.ToInt32 throws if that text is not a whole number.
        If Axis = "X" Then
            localString = motorControlForm.XTarget.Text
            Distance = Convert.ToInt32(localString)
        ElseIf Axis = "Y" Then
            localString = motorControlForm.YTarget.Text
            Distance = Convert.ToInt32(localString)
        ElseIf Axis = "Z" Then
            localString = motorControlForm.ZTarget.Text
            Distance = Convert.ToInt32(localString)
        ElseIf Axis = "U" Then
            localString = motorControlForm.UTarget.Text
            Distance = Convert.ToInt32(localString)
        End If

    End Sub
    Public Sub Calculations()

        ACC_10 = ACC / 1000 / 10
        DEC_10 = DEC / 1000 / 10
        If SCV = True Then
            ' Jerk is a percentage from 0 to 100, so JKA / 20 gives 0 to 5 curved steps at each
            ' end. Integer assignment rounds half to even, so JKA = 50 gives 2.5, which becomes 2.
            SACCseg = JKA / 20
            SDECseg = JKD / 20
        Else
            SACCseg = 0
            SDECseg = 0
        End If
        SACC = SACCseg * ACC_10
        SDEC = SDECseg * DEC_10
        ' The curved steps appear at both ends of the ramp, so the straight part is whatever
        ' remains of the ten steps. For example, SACCseg = 2 leaves LACCseg = 6.
        LACCseg = 10 - (SACCseg * 2)
        LDECseg = 10 - (SDECseg * 2)
        LACC = ACC / 1000 - (2 * SACC)
        LDEC = DEC / 1000 - (2 * SDEC)

        ' Pulses that would be covered if both ramps were run at LSPD alone, the base under the
        ' ramp triangles.
        Dim ConDistLocal As Integer = LSPD * ((ACC + DEC) / 1000)
        ' MaxSpeed solves Distance = ConDistLocal + (SPD - LSPD) * (ACC + DEC) / 2000 for SPD, the
        ' peak speed of a move that is all ramp. Example: Distance 50000, LSPD 1000, ACC = DEC =
        ' 300 gives 2 * 49400 / 0.6 + 1000 = 165666.
        If (ACC + DEC) > 0 Then MaxSpeed = Int(2 * (Distance - ConDistLocal) / ((ACC + DEC) / 1000) + LSPD) Else MaxSpeed = HSPD ' is used even if In mode is constant speed
        If ConSPD = True Then
            SPD = LSPD
        Else
            ' The plotted peak is the smaller of HSPD and the reachable MaxSpeed. With the numbers
            ' above and HSPD 10000, SPD is 10000.
            If HSPD < MaxSpeed Then
                SPD = HSPD
            Else
                SPD = MaxSpeed
            End If
        End If
        lblHSPDactual.Text = SPD & "pps"

        ' Ramp pulses above LSPD are the triangle area (SPD - LSPD) * ramp seconds / 2. With the
        ' example, this is 9000 * 0.3 / 2 = 1350 each way, leaving ConDist = 50000 - 3300 = 46700.
        Dim StepsUp As Integer = Int(((SPD - LSPD) * (ACC / 1000)) / 2)
        Dim StepsDown As Integer = Int(((SPD - LSPD) * (DEC / 1000)) / 2)
        ConDist = Distance - (ConDistLocal + StepsDown + StepsUp)
        lblConstantSpeedpps.Text = "Constant Speed for " & ConDist & " pulses."
        ' The curved ends average half the straight slope, so the full rise is AMax * (LACC +
        ' SACC). With no S-curve this is simply (SPD - LSPD) / (ACC/1000), for example 9000 / 0.3
        ' = 30000.
        If (LACC + SACC) > 0 Then AMax = (SPD - LSPD) / (LACC + SACC) Else AMax = 0
        If (LDEC + SDEC) > 0 Then DMax = (SPD - LSPD) / (LDEC + SDEC) Else DMax = 0

        lblDECactual.Text = DEC & "ms"

    End Sub

    Public Sub Profile()
        Dim i As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim j As Integer

        ' Every point is reset first, so values from an earlier axis or setting never remain in
        ' the arrays.
        For j = 1 To 23
            ProfileTime(j) = 0
            ProfileSpeed(j) = 0
        Next

        ProfileSpeed(0) = 0
        ProfileTime(0) = 0
        ProfileSpeed(23) = 0

        ProfileSpeed(1) = LSPD
        ProfileTime(1) = 0
        ProfileSpeed(22) = LSPD
        ' X runs from 1 to 10, one tenth of the acceleration time per step. Each speed is computed
        ' above LSPD and LSPD is added at the end of the step.
        For i = 2 To 11
            X = i - 1
            ProfileTime(i) = ProfileTime(X) + ACC_10

            ' Curved start: the speed grows as AMax * t² / (2 * SACC). At t = SACC this equals
            ' AMax * SACC / 2, which is where the straight part takes over.
            If X < SACCseg Then
                ProfileSpeed(i) = (AMax * (ACC_10 * X) ^ 2) / (2 * SACC)
            ElseIf X > (SACCseg + LACCseg) Then
                Y = 10 - X
                ProfileSpeed(i) = SPD - ProfileSpeed(Y + 1)
            Else
                ProfileSpeed(i) = AMax * ((SACC / 2) + ((X * ACC_10) - SACC))
            End If
            ProfileSpeed(i) += LSPD
        Next
        ' The plateau is drawn one third of the acceleration time long, not scaled from ConDist.
        ' With ACC = 300, point 12 sits at 0.4 s.
        ProfileSpeed(12) = SPD
        ProfileTime(12) = ProfileTime(11) + (ProfileTime(11) / 3)
        For i = 13 To 22
            X = i - 1
            ProfileTime(i) = ProfileTime(X) + DEC_10
        Next
        ' The last point shares the time of point 22, so the chart drops straight down from LSPD
        ' to zero.
        ProfileTime(23) = ProfileTime(22)
        j = 22
        ' j falls by 2 while i falls by 1, so X = 22 - i. X is 0 at point 22, the end of the move,
        ' and 9 at point 13, so the same shapes as acceleration are evaluated backwards in time.
        For i = 22 To 13 Step -1
            X = i - j
            If X < SDECseg Then
                ProfileSpeed(i) = (DMax * (DEC_10 * X) ^ 2) / (2 * SDEC)
            ElseIf X > (SDECseg + LDECseg) Then
                ' Mirror of the curved end: point X + 12 lies later in time and was filled earlier
                ' in this descending loop. Like the acceleration case, it already includes LSPD.
                Y = X + 12
                ProfileSpeed(i) = SPD - ProfileSpeed(Y)
            Else
                ProfileSpeed(i) = DMax * ((SDEC / 2) + ((X * DEC_10) - SDEC))
            End If
            ProfileSpeed(i) += LSPD
            j = j - 2
        Next

    End Sub

    Private Sub cbConstantSpeed_CheckedChanged(sender As Object, e As EventArgs) Handles cbConstantSpeed.CheckedChanged
        ConSPD = cbConstantSpeed.Checked
        updateForm()
    End Sub
    Public Sub indexToAxis(index As Integer)
        ' Any index outside 0 to 3, such as -1 when nothing is selected, leaves Axis unchanged.
        If index = 0 Then
            Axis = "X"
        ElseIf index = 1 Then
            Axis = "Y"
        ElseIf index = 2 Then
            Axis = "Z"
        ElseIf index = 3 Then
            Axis = "U"
        End If
    End Sub
    Public Sub updateForm()
        ' Runs the full recalculation only after loading has finished. It reads the text boxes
        ' back into the fields first, so the chart always reflects the clamped entries.
        If Not FormLoading Then
            UpdateMemoryfromFormTextBoxes()
            Calculations()
            Profile()
            DoChart()
            UpdateCommanderSettingsDisplay()
        End If
    End Sub
    Private Sub AxisCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AxisCombo.SelectedIndexChanged
        ' FormLoading stays set while the new axis is read. This lets UpdateFormTextBoxes
        ' overwrite the boxes, and any events those writes raise are ignored by updateForm.
        FormLoading = True
        indexToAxis(AxisCombo.SelectedIndex)
        GetValuesfromCommander()

        UpdateCommanderSettingsDisplay()
        UpdateFormTextBoxes()
        Calculations()
        Profile()
        DoChart()
        FormLoading = False
    End Sub
    Private Sub txtHSPD_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHSPD.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Integer
            ' Enter and LostFocus share the same clamping, so a value is validated whichever way
            ' the user leaves the box.
            localint = TestTextEntered(txtHSPD.Text, MaxPossableSpeed)
            txtHSPD.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtHSPD_LostFocus(sender As Object, e As EventArgs) Handles txtHSPD.LostFocus
        Dim localint As Integer
        localint = TestTextEntered(txtHSPD.Text, MaxPossableSpeed)
        txtHSPD.Text = localint
        updateForm()
    End Sub

    Private Sub txtLSPD_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLSPD.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Integer
            localint = TestTextEntered(txtLSPD.Text, MaxPossableSpeed)
            txtLSPD.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtLSPD_LostFocus(sender As Object, e As EventArgs) Handles txtLSPD.LostFocus
        Dim localint As Integer
        localint = TestTextEntered(txtLSPD.Text, MaxPossableSpeed)
        txtLSPD.Text = localint
        updateForm()
    End Sub

    Private Sub txtACC_KeyDown(sender As Object, e As KeyEventArgs) Handles txtACC.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Integer
            localint = TestTextEntered(txtACC.Text, MaxACC_DEC)
            txtACC.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtACC_LostFocus(sender As Object, e As EventArgs) Handles txtACC.LostFocus
        Dim localint As Integer
        localint = TestTextEntered(txtACC.Text, MaxACC_DEC)
        txtACC.Text = localint
        updateForm()
    End Sub

    Private Sub txtDEC_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDEC.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Integer
            localint = TestTextEntered(txtDEC.Text, MaxACC_DEC)
            txtDEC.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtDEC_LostFocus(sender As Object, e As EventArgs) Handles txtDEC.LostFocus
        Dim localint As Integer
        localint = TestTextEntered(txtDEC.Text, MaxACC_DEC)
        txtDEC.Text = localint
        updateForm()
    End Sub

    Private Sub txtJKA_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJKA.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Integer
            ' Jerk is clamped to a percentage from 0 to 100.
            localint = TestRangeofTextEntered(txtJKA.Text, 100, 0)
            txtJKA.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtJKA_LostFocus(sender As Object, e As EventArgs) Handles txtJKA.LostFocus
        Dim localint As Integer
        localint = TestRangeofTextEntered(txtJKA.Text, 100, 0)
        txtJKA.Text = localint
        updateForm()
    End Sub

    Private Sub txtJKD_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJKD.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Byte
            localint = TestRangeofTextEntered(txtJKD.Text, 100, 0)
            txtJKD.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtJKD_LostFocus(sender As Object, e As EventArgs) Handles txtJKD.LostFocus
        Dim localint As Byte
        localint = TestRangeofTextEntered(txtJKD.Text, 100, 0)
        txtJKD.Text = localint
        updateForm()
    End Sub

    Private Sub txtDistance_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDistance.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim localint As Integer
            ' Distance keeps its sign, since negative values are valid, and is clamped to the
            ' signed 32-bit range.
            localint = TestRangeofTextEntered(txtDistance.Text, MaxDistance, MinDistance)
            txtDistance.Text = localint
            updateForm()
        End If
    End Sub
    Private Sub txtDistance_LostFocus(sender As Object, e As EventArgs) Handles txtDistance.LostFocus
        Dim localint As Integer
        localint = TestRangeofTextEntered(txtDistance.Text, MaxDistance, MinDistance)
        txtDistance.Text = localint
        updateForm()
    End Sub

    ''' <summary>
    ''' The jerk boxes can be edited only while S-curve is on; with it off, Calculations ignores JKA
    ''' and JKD.
    ''' </summary>
    Private Sub cbSCurve_CheckedChanged(sender As Object, e As EventArgs) Handles cbSCurve.CheckedChanged
        If cbSCurve.Checked Then
            SCV = True
            txtJKA.Enabled = True
            txtJKD.Enabled = True
        Else
            SCV = False
            txtJKA.Enabled = False
            txtJKD.Enabled = False
        End If
        updateForm()
    End Sub

    ''' <summary>
    ''' Blank or non-numeric text shows a message and yields 0. Otherwise the value is clamped to
    ''' Low..High. Parsing as Long means out-of-range numbers are clamped rather than rejected.
    ''' </summary>
    Function TestRangeofTextEntered(Value As String, High As Integer, Low As Integer)
        If Value = "" Then
            MessageBox.Show("Input can not be blank", "Invalid input", MessageBoxButtons.OK)
            Return 0
        End If

        Dim localNum As Long
        If Not Long.TryParse(Value, localNum) Then
            MessageBox.Show("Input must be a whole number", "Invalid input", MessageBoxButtons.OK)
            Return 0
        End If
        If localNum < Low Then
            Return Low
        ElseIf localNum > High Then
            Return High
        Else
            Return localNum
        End If
    End Function
    Function TestTextEntered(Value As String, Max As Integer)
        If Value = "" Then
            MessageBox.Show("Input can not be blank", "Invalid input", MessageBoxButtons.OK)
            Return 0
        End If

        Dim localNum As Integer
        If Not Integer.TryParse(Value, localNum) Then
            MessageBox.Show("Input must be a whole number", "Invalid input", MessageBoxButtons.OK)
            Return 0
        End If
        ' Negative entries are made positive and then capped, so "-500" becomes 500 and "9999999"
        ' becomes 6553500.
        If localNum < 0 Then localNum = localNum * -1
        If localNum > Max Then localNum = Max
        Return localNum
    End Function

    Sub UpdateCommanderSettingsDisplay()
        lblHSPD.Text = HSPD
        lblLSPD.Text = LSPD
        lblACC.Text = ACC
        lblDEC.Text = DEC
        ' The controller expects the S-curve flag as 1 or 0, so the Boolean is shown in that form.
        If SCV = True Then
            lblSCV.Text = 1
        ElseIf SCV = False Then
            lblSCV.Text = 0
        End If
        If frmMain.CMDFirmwareVerNum > 200 Then
            lblJKA.Text = JKA
            lblJKD.Text = JKD
        End If
        lblAxis.Text = Axis & "="
        ldlDistince.Text = Distance

    End Sub
    Sub UpdateFormTextBoxes()
        ' The boxes are filled only during load or an axis change; afterwards the boxes are the
        ' source and the fields follow them.
        If FormLoading Then
            txtHSPD.Text = HSPD
            txtLSPD.Text = LSPD
            txtACC.Text = ACC
            txtDEC.Text = DEC
            lblDECactual.Text = DEC & "ms"
            If frmMain.CMDFirmwareVerNum > 200 Then
                txtJKD.Text = JKD
                txtJKA.Text = JKA
            End If
            txtDistance.Text = Distance
        End If
    End Sub
    Sub UpdateMemoryfromFormTextBoxes()
        If FormLoading = False Then
            HSPD = Convert.ToInt32(txtHSPD.Text)
            LSPD = Convert.ToInt32(txtLSPD.Text)
            ACC = Convert.ToInt32(txtACC.Text)
            Dim DectempLocal = Convert.ToInt32(txtDEC.Text)
            ' Deceleration may be at most twice the acceleration time. For example, ACC 300 with
            ' 700 entered stores 600 and rewrites the box.
            If DectempLocal > ACC * 2 Then
                DEC = ACC * 2
                MessageBox.Show("Deceleration time must not be longer then 2 time the Acceleration time. Deceleration time will be adjusted automatically.", "Auto Correction!", MessageBoxButtons.OK)
                txtDEC.Text = DEC
            Else
                DEC = DectempLocal
            End If
            lblDECactual.Text = DEC & "ms"
            If frmMain.CMDFirmwareVerNum > 200 Then
                JKD = Convert.ToByte(txtJKD.Text)
                JKA = Convert.ToByte(txtJKA.Text)
            End If
            Distance = Convert.ToInt64(txtDistance.Text)
        End If
    End Sub

    Private Sub btnAxis_Click(sender As Object, e As EventArgs) Handles btnAxis.Click
        Dim Temp As Integer
        Dim Dummy As String
        Dim Check As DialogResult
        Dummy = ""
        Check = MessageBox.Show("This will set the local settings for the " & Axis & " axis only.   Do you want to proceed?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Hand)
        If Check = DialogResult.No Then Exit Sub
        ' Writes only the selected axis's settings and then sends STORE.
        If SCV Then Temp = 1 Else Temp = 0
        WriteToCommander("SCV" & Axis & "=" & Temp, Dummy)
        WriteToCommander("HSPD" & Axis & "=" & HSPD, Dummy)
        WriteToCommander("LSPD" & Axis & "=" & LSPD, Dummy)
        WriteToCommander("ACC" & Axis & "=" & ACC, Dummy)
        WriteToCommander("DEC" & Axis & "=" & DEC, Dummy)
        If frmMain.CMDFirmwareVerNum > 200 Then
            WriteToCommander("JKA" & Axis & "=" & JKA, Dummy)
            WriteToCommander("JKD" & Axis & "=" & JKD, Dummy)
        End If
        WriteToCommander("STORE", Dummy)
    End Sub

    Private Sub btnGlobal_Click(sender As Object, e As EventArgs) Handles btnGlobal.Click
        Dim Temp As Integer
        Dim Dummy As String
        Dim Check As DialogResult
        Dummy = ""
        Check = MessageBox.Show("This will replace all global motion settings and set the local HSPD, LSPD, ACC, and DEC to 0.  Do you want to proceed?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Hand)
        If Check = DialogResult.No Then Exit Sub
        If SCV Then Temp = 1 Else Temp = 0
        ' The S-curve and jerk values are written to each of the four axes. Speeds and ramp times
        ' are written once as global values and then zeroed per axis, so ReadFromCommander falls
        ' back to the global values.
        WriteToCommander("SCVX" & "=" & Temp, Dummy)
        WriteToCommander("SCVY" & "=" & Temp, Dummy)
        WriteToCommander("SCVZ" & "=" & Temp, Dummy)
        WriteToCommander("SCVU" & "=" & Temp, Dummy)
        WriteToCommander("HSPD" & "=" & HSPD, Dummy)
        WriteToCommander("HSPDX=0", Dummy)
        WriteToCommander("HSPDY=0", Dummy)
        WriteToCommander("HSPDZ=0", Dummy)
        WriteToCommander("HSPDU=0", Dummy)
        WriteToCommander("LSPD" & "=" & LSPD, Dummy)
        WriteToCommander("LSPDX=0", Dummy)
        WriteToCommander("LSPDY=0", Dummy)
        WriteToCommander("LSPDZ=0", Dummy)
        WriteToCommander("LSPDU=0", Dummy)
        WriteToCommander("ACC" & "=" & ACC, Dummy)
        WriteToCommander("ACCX=0", Dummy)
        WriteToCommander("ACCY=0", Dummy)
        WriteToCommander("ACCZ=0", Dummy)
        WriteToCommander("ACCU=0", Dummy)
        WriteToCommander("DEC" & "=" & DEC, Dummy)
        WriteToCommander("DECX=0", Dummy)
        WriteToCommander("DECY=0", Dummy)
        WriteToCommander("DECZ=0", Dummy)
        WriteToCommander("DECU=0", Dummy)
        If frmMain.CMDFirmwareVerNum > 200 Then
            WriteToCommander("JKAX" & "=" & JKA, Dummy)
            WriteToCommander("JKAY" & "=" & JKA, Dummy)
            WriteToCommander("JKAZ" & "=" & JKA, Dummy)
            WriteToCommander("JKAU" & "=" & JKA, Dummy)
            WriteToCommander("JKDX" & "=" & JKD, Dummy)
            WriteToCommander("JKDY" & "=" & JKD, Dummy)
            WriteToCommander("JKDZ" & "=" & JKD, Dummy)
            WriteToCommander("JKDU" & "=" & JKD, Dummy)
        End If
        WriteToCommander("STORE", Dummy)
    End Sub
    Private Sub btnTestn_Click(sender As Object, e As EventArgs) Handles btnTestn.Click
        Dim Dummy As String
        Dummy = ""

        ' A red EO box, set by Timer1_Tick when EO reports 1, is the only state in which test
        ' moves run. Each move applies the edited settings and moves Distance in the negative
        ' direction, then restores the saved values after a 100 ms pause.
        If EO.BackColor = Color.Red Then
            TempRead()
            TestSettings()
            WriteToCommander(Axis & "-" & Distance, Dummy)
            Sleep(100)
            TempWrite()
        End If
    End Sub

    Private Sub btnTestp_Click(sender As Object, e As EventArgs) Handles btnTestp.Click
        Dim Dummy As String
        Dummy = ""

        If EO.BackColor = Color.Red Then
            TempRead()
            TestSettings()
            ' Same sequence as btnTestn_Click, with no sign before the distance, so the move goes
            ' in the positive direction.
            WriteToCommander(Axis & Distance, Dummy)
            Sleep(100)
            TempWrite()
        End If
    End Sub

    ''' <summary>
    ''' Applies the form's current values to the selected axis without sending STORE, so they last
    ''' only until TempWrite replaces them.
    ''' </summary>
    Sub TestSettings()
        Dim Dummy As String
        Dim Temp As Integer
        Dummy = ""
        If SCV Then Temp = 1 Else Temp = 0
        WriteToCommander("SCV" & Axis & "=" & Temp, Dummy)
        WriteToCommander("HSPD" & Axis & "=" & HSPD, Dummy)
        WriteToCommander("LSPD" & Axis & "=" & LSPD, Dummy)
        WriteToCommander("ACC" & Axis & "=" & ACC, Dummy)
        WriteToCommander("DEC" & Axis & "=" & DEC, Dummy)
        If frmMain.CMDFirmwareVerNum > 200 Then
            WriteToCommander("JKA" & Axis & "=" & JKA, Dummy)
            WriteToCommander("JKD" & Axis & "=" & JKD, Dummy)
        End If
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Echo is switched off during the poll and back on afterwards. The EO channel number is
        ' the combo index plus 1, so X is 1 and U is 4.
        frmMain.CMDEcho = False
        Dim Index As Integer = AxisCombo.SelectedIndex + 1
        If CLng(SendReceiveCommander("EO" & Index)) = 1 Then
            EO.BackColor = Color.Red
        Else
            EO.BackColor = Color.White
        End If
        frmMain.CMDEcho = True
    End Sub

    Private Sub frmProfileBuilder_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Dummy As String
        Dummy = ""

        ' STORE is sent when the form closes, saving whatever settings the controller holds at
        ' that moment.
        WriteToCommander("STORE", Dummy)
        Timer1.Enabled = False
    End Sub

    Private Sub EO_Click(sender As Object, e As EventArgs) Handles EO.Click
        Dim Index As Integer = AxisCombo.SelectedIndex + 1
        ' The EO output is read back and the opposite value is written, toggling it; the timer
        ' updates the box color on its next tick.
        If CInt(SendReceiveCommander("EO" & Index)) = 1 Then
            WriteToCommander("EO" & Index & "=" & 0, Dummy)
        Else
            WriteToCommander("EO" & Index & "=" & 1, Dummy)
        End If
    End Sub
End Class
