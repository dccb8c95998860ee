' Drives a four-axis motion controller from this form: target moves, jogs, homing, Z-index and arc
' moves, stops, speed settings and per-axis configuration, all sent as short text commands through
' SendReceiveCommander. Every exchange goes through SendCommand, SendCommandSetValue or
' SendCommandReadValue. Each of these stores a descriptive comment in frmMain.CMDComments before
' sending, and builds the command from a command word, an optional axis letter and an optional
' =value. The axis check boxes set the xSel, ySel, zSel and uSel flags, and MotorMoving, MoveAxis
' and SelectedAxes read those flags in X, Y, Z, U order. UpdateControlStatusLogic and
' UpdateAdvancedControl pull values back onto the screen. The HSPDSel, LSPDSel, ACCSel and DECSel
' focus flags stop a box the user is editing from being overwritten, and the POL and EOBOOT
' handlers read the current value, change only their bits and write back only when it differs.
Partial Public Class frmControl
    Inherits System.Windows.Forms.Form

#Region "Jog Pendant Functions and Timers"

    ''' <summary>
    ''' Queries MST for each selected axis in X, Y, Z, U order and returns True at the first one
    ''' whose low three status bits are nonzero; for example a reply of 8 gives 8 AND 7 = 0 (not
    ''' moving) while 5 gives 5 (moving). It returns False when no axis is selected or all are idle.
    ''' The reply string is converted to Integer by assignment, so a non-numeric reply throws.
    ''' </summary>
    Public Function MotorMoving() As Boolean
        Dim msg As String
        Dim stnum As Integer
        Dim st As Integer
        msg = "Request status of "
        If xSel Then
            st = SendCommandReadValue("MST", "X", msg & "X Axis")
            stnum = BitAND(st, 7)
            If stnum <> 0 Then

                Return True
            End If
        End If
        If ySel Then
            st = SendCommandReadValue("MST", "Y", msg & "Y Axis")
            stnum = BitAND(st, 7)
            If stnum <> 0 Then

                Return True
            End If
        End If
        If zSel Then
            st = SendCommandReadValue("MST", "Z", msg & "Z Axis")
            stnum = BitAND(st, 7)
            If stnum <> 0 Then

                Return True
            End If
        End If
        If uSel Then
            st = SendCommandReadValue("MST", "U", msg & "U Axis")
            stnum = BitAND(st, 7)
            If stnum <> 0 Then

                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Builds one combined command such as "X-100Z-3" for all selected axes so they start together,
    ''' with Direction 1 for the typed targets or -1 for their negatives. Example: X and Z selected,
    ''' XTarget "100", ZTarget "2.6", Direction -1 gives "X-100Z-3" and the message "Start move for
    ''' X, Z axes". SetSSPDM runs for each axis before the move is sent, and nothing is sent when no
    ''' axis is selected.
    ''' </summary>
    Public Sub MoveAxis(ByVal Direction As Integer)
        Dim SCmd, AxStr As String
        Dim msg As String
        Dim Naxes As Integer
        Dim pos As Integer
        SCmd = ""
        Naxes = 0
        msg = "Start move for"
        If xSel Then
            Naxes += 1
            SetSSPDM("X")

            ' pos is an Integer, so the Double product is rounded to the nearest whole number
            ' (banker's rounding at .5, so 2.5 becomes 2); CDbl throws if the box holds
            ' non-numeric text.
            pos = CDbl(XTarget.Text) * Direction
            SCmd = "X" & pos.ToString
            msg &= " X"
        End If
        If ySel Then
            SetSSPDM("Y")
            pos = CDbl(YTarget.Text) * Direction
            AxStr = "Y" & pos.ToString
            ' Naxes tells whether an earlier axis already started the command, which decides
            ' between appending and starting the string and between ", Y" and " Y" in the message.
            If Naxes > 0 Then
                Naxes += 1
                SCmd &= AxStr
                msg &= ", Y"
            Else
                Naxes += 1
                SCmd = AxStr
                msg &= " Y"
            End If
        End If
        If zSel Then
            SetSSPDM("Z")
            pos = CDbl(ZTarget.Text) * Direction
            AxStr = "Z" & pos.ToString
            If Naxes > 0 Then
                Naxes += 1
                SCmd &= AxStr
                msg &= ", Z"
            Else
                Naxes += 1
                SCmd = AxStr
                msg &= " Z"
            End If
        End If
        If uSel Then
            SetSSPDM("U")
            pos = CDbl(UTarget.Text) * Direction
            AxStr = "U" & pos.ToString
            If Naxes > 0 Then
                Naxes += 1
                SCmd &= AxStr
                msg &= ", U"
            Else
                Naxes += 1
                SCmd = AxStr
                msg &= " U"
            End If
        End If

        If Naxes > 1 Then
            msg &= " axes"
        Else
            msg &= " axis"
        End If

        ' SendCommand with an empty axis sends SCmd unchanged, so the axis letters built above are
        ' the whole command.
        If Naxes > 0 Then
            SendCommand(SCmd, "", msg)
        End If
    End Sub


    ''' <summary>
    ''' Maps list positions 1 to 4 to X, Y, Z, U; any other value, including 0 (the global entry of
    ''' the speed lists) and -1 (no selection), gives "", which callers append to get the global,
    ''' axis-less form of a command.
    ''' </summary>
    Public Function IndextoAxis(ByVal indexInt As Integer) As String
        If indexInt = 1 Then
            Return "X"
        ElseIf indexInt = 2 Then
            Return "Y"
        ElseIf indexInt = 3 Then
            Return "Z"
        ElseIf indexInt = 4 Then
            Return "U"
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Sends "command axis = value", for example ("HM", "X", "2") becomes "HMX=2". A reply other
    ''' than "OK" is shown in a message box and the caller carries on regardless.
    ''' </summary>
    Public Sub SendCommandSetValue(ByVal CommandStr As String, ByVal AxisStr As String,
                                   ByVal ValueToSetStr As String, ByVal CommentStr As String)
        Dim CMDS As String
        frmMain.CMDComments = CommentStr
        CMDS = SendReceiveCommander(String.Format("{0}{1}={2}", CommandStr, AxisStr, ValueToSetStr))
        If CMDS <> "OK" Then
            MsgBox(CMDS)
        End If
    End Sub

    ''' <summary>
    ''' Same exchange without a value, for example ("STOP", "X") becomes "STOPX"; with an empty axis
    ''' the command string is sent as given.
    ''' </summary>
    Public Sub SendCommand(ByVal CommandStr As String, ByVal AxisStr As String, ByVal CommentStr As String)
        Dim CMDS As String
        frmMain.CMDComments = CommentStr
        CMDS = SendReceiveCommander(String.Format("{0}{1}", CommandStr, AxisStr))
        If CMDS <> "OK" Then
            MsgBox(CMDS)
        End If
    End Sub

    ''' <summary>
    ''' Returns the raw reply with no "OK" check, so callers convert it to a number or compare it
    ''' with "1" themselves.
    ''' </summary>
    Public Function SendCommandReadValue(ByVal CommandStr As String, ByVal AxisStr As String, ByVal CommentStr As String) As String
        frmMain.CMDComments = CommentStr
        Return SendReceiveCommander(String.Format("{0}{1}", CommandStr, AxisStr))
    End Function
    'this section is for the jog pendant function keys
    Public Sub UpdateRate()
        ' Echo is turned off for this burst of reads unless timer echo is wanted, and is switched
        ' back on at the end whatever the previous state was.
        If Not frmMain.CMDtimerEcho Then
            frmMain.CMDEcho = False
        End If
        Dim tmp As String, tmp2 As String
        Dim j1 As Integer, j2 As Integer
        Dim Haxis As String, Hspd As Integer, Lspd As Integer
        Dim accel As Integer, decel As Integer, accelidx As Integer, decelidx As Integer
        ' The acceleration and deceleration lists each pick their own axis, so the two rates can
        ' describe different axes; index 0 or no selection yields "" and the global settings are
        ' read.
        accelidx = AccelCombo.SelectedIndex
        decelidx = DecelCombo.SelectedIndex
        tmp = "Request acceleration time setting"
        tmp2 = ""
        Haxis = IndextoAxis(accelidx)
        If Haxis <> "" Then tmp2 = " for the " & Haxis & " axis"
        accel = SendCommandReadValue("ACC", Haxis, tmp & tmp2)

        tmp = "Request high speed setting"
        'if the axis value is zero the global value is used instead
        Hspd = SendCommandReadValue("HSPD", Haxis, tmp & tmp2)
        If Hspd = 0 Then
            Hspd = SendCommandReadValue("HSPD", "", tmp & " for global")
        End If
        tmp = "Request low speed setting"
        Lspd = SendCommandReadValue("LSPD", Haxis, tmp & tmp2)
        If Lspd = 0 Then
            Lspd = SendCommandReadValue("LSPD", "", tmp & " for global")
        End If

        ' Rate = (high speed - low speed) / (acceleration / 1000); for example HSPD 10000, LSPD
        ' 1000 and ACC 300 give 9000 / 0.3 = 30000, shown as "30000 P/S/S". An ACC of 0 makes the
        ' divisor 0.0, the quotient Infinity, and CInt then throws an OverflowException.
        j1 = CInt((Hspd - Lspd) / (accel / 1000))
        ACCrate.Text = j1.ToString & " P/S/S"
        tmp = "Request deceleration time setting"
        tmp2 = ""
        ' The speeds are read again for the deceleration axis because it can differ from the
        ' acceleration axis chosen above.
        Haxis = IndextoAxis(decelidx)

        If Haxis <> "" Then tmp2 = " for the " & Haxis & " axis"

        decel = SendCommandReadValue("DEC", Haxis, tmp & tmp2)
        tmp = "Request high speed setting"
        'if the axis value is zero the global value is used instead
        Hspd = SendCommandReadValue("HSPD", Haxis, tmp & tmp2)
        If Hspd = 0 Then
            Hspd = SendCommandReadValue("HSPD", "", tmp & " for global")
        End If
        tmp = "Request low speed setting"
        Lspd = SendCommandReadValue("LSPD", Haxis, tmp & tmp2)
        If Lspd = 0 Then
            Lspd = SendCommandReadValue("LSPD", "", tmp & " for global")
        End If

        j2 = CInt((Hspd - Lspd) / (decel / 1000))
        DECrate.Text = j2.ToString & " P/S/S"
        frmMain.CMDEcho = True
    End Sub
    ''' <summary>
    ''' Each GotFocus handler below puts the caret after the existing text without selecting it, so
    ''' typing appends to the value rather than replacing it.
    ''' </summary>
    Private Sub XTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles XTarget.GotFocus
        XTarget.Select(XTarget.Text.Length, 0)
    End Sub
    Private Sub YTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles YTarget.GotFocus
        YTarget.Select(YTarget.Text.Length, 0)
    End Sub
    Private Sub ZTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ZTarget.GotFocus
        ZTarget.Select(ZTarget.Text.Length, 0)
    End Sub
    Private Sub UTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles UTarget.GotFocus
        UTarget.Select(UTarget.Text.Length, 0)
    End Sub
    Private Sub ArcCenter1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ArcCenter1.GotFocus
        ArcCenter1.Select(ArcCenter1.Text.Length, 0)
    End Sub
    Private Sub ArcCenter2_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ArcCenter2.GotFocus
        ArcCenter2.Select(ArcCenter2.Text.Length, 0)
    End Sub
    Private Sub ArcAngle_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ArcAngle.GotFocus
        ArcAngle.Select(ArcAngle.Text.Length, 0)
    End Sub
    Private Sub SSPDTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles SSPDTarget.GotFocus
        SSPDTarget.Select(SSPDTarget.Text.Length, 0)
    End Sub
    Private Sub OFTCTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles OFTCTarget.GotFocus
        OFTCTarget.Select(OFTCTarget.Text.Length, 0)
    End Sub
    ''' <summary>
    ''' Arc-T and circle-T moves need X, Y and Z selected and U cleared. On entry (oldT False) the
    ''' current selection is saved, then the boxes are forced. While either option stays checked,
    ''' oldT keeps the saved selection from being replaced by the forced one. When neither is
    ''' checked, the saved selection is restored and the warning hidden. Setting Checked raises the
    ''' check box handlers, so xSel to uSel follow automatically.
    ''' </summary>
    Private Sub ARCTSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ARCTSelect.CheckedChanged
        If (ARCTSelect.Checked Or CIRTSelect.Checked) And (Not oldT) Then
            xSelold = xSel : ySelold = ySel : zSelold = zSel : uSelold = uSel

            XCheckBox.Checked = True
            YCheckBox.Checked = True
            ZCheckBox.Checked = True
            UCheckBox.Checked = False
            oldT = True
            lblHelixWarn.Visible = True
        ElseIf (ARCTSelect.Checked Or CIRTSelect.Checked) And oldT Then
            XCheckBox.Checked = True
            YCheckBox.Checked = True
            ZCheckBox.Checked = True
            UCheckBox.Checked = False
        ElseIf Not (ARCTSelect.Checked Or CIRTSelect.Checked) And (oldT) Then
            'restore checkboxes
            XCheckBox.Checked = xSelold
            YCheckBox.Checked = ySelold
            ZCheckBox.Checked = zSelold
            UCheckBox.Checked = uSelold
            lblHelixWarn.Visible = False
            oldT = False
        End If
    End Sub
    ''' <summary>
    ''' Same logic as ARCTSelect_CheckedChanged, so either option turning on or off leads to the
    ''' same save, force and restore; the two handlers must be kept identical.
    ''' </summary>
    Private Sub CIRTSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CIRTSelect.CheckedChanged
        If (ARCTSelect.Checked Or CIRTSelect.Checked) And (Not oldT) Then
            xSelold = xSel : ySelold = ySel : zSelold = zSel : uSelold = uSel
            XCheckBox.Checked = True
            YCheckBox.Checked = True
            ZCheckBox.Checked = True
            UCheckBox.Checked = False
            oldT = True
            lblHelixWarn.Visible = True
        ElseIf (ARCTSelect.Checked Or CIRTSelect.Checked) And oldT Then
            XCheckBox.Checked = True
            YCheckBox.Checked = True
            ZCheckBox.Checked = True
            UCheckBox.Checked = False
        ElseIf Not (ARCTSelect.Checked Or CIRTSelect.Checked) And (oldT) Then
            XCheckBox.Checked = xSelold
            YCheckBox.Checked = ySelold
            ZCheckBox.Checked = zSelold
            UCheckBox.Checked = uSelold
            oldT = False
            lblHelixWarn.Visible = False
        End If
    End Sub
    'updates the selected axis
    Private Sub XCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles XCheckBox.CheckedChanged
        ' These handlers are the only writers of the selection flags shown here, and they also run
        ' when code sets Checked, as the helix handlers do.
        xSel = XCheckBox.Checked
    End Sub
    Private Sub YCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles YCheckBox.CheckedChanged
        ySel = YCheckBox.Checked
    End Sub
    Private Sub ZCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZCheckBox.CheckedChanged
        zSel = ZCheckBox.Checked
    End Sub
    Private Sub UCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UCheckBox.CheckedChanged
        uSel = UCheckBox.Checked
    End Sub
    'graphic highlights and stop when focus is lost
    Private Sub JogPlusButton_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles JogPlusButton.LostFocus
        ' Losing focus while the jog button is held stops the selected axes just as releasing the
        ' mouse does, so a jog cannot run on after focus moves away.
        JogPlusButton.BackColor = Color.LightGray
        SendStop("STOP", "Decelerate and")
    End Sub
    Private Sub JogMonMinusButton_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles JogMonMinusButton.LostFocus
        JogMonMinusButton.BackColor = Color.LightGray
        SendStop("STOP", "Decelerate and")
    End Sub
#End Region


#Region "Status refresh and stops"
    ''' <summary>
    ''' Chooses the speed-change mode from the axis's high speed (its own, else the global one), in
    ''' the steps the test window uses, when the automatic setting is checked.
    ''' </summary>
    Public Sub SetSSPDM(ByVal axis As String)
        If Not cbAutoSetSSPDM.Checked Then Exit Sub
        Dim speed As Long = CLng(SendCommandReadValue("HSPD", axis, "Request high speed for the " & axis & " axis"))
        ' An axis high speed of 0 falls back to the global value; for example HSPDX 0 with global
        ' 200000 gives mode 3 and sends "SSPDMX=3".
        If speed = 0 Then speed = CLng(SendCommandReadValue("HSPD", "", "Request global high speed"))
        SendCommandSetValue("SSPDM", axis, SuggestedSSPDM(speed).ToString, "Set speed change mode for the " & axis & " axis")
    End Sub

    ''' <summary>
    ''' Thresholds are checked in ascending order and the first match wins; the bounds are strict,
    ''' so 64999 gives 1, 65000 gives 2, 100000 gives 2, and anything from 3200000 up gives 7. A
    ''' negative speed gives 1.
    ''' </summary>
    Private Function SuggestedSSPDM(ByVal speed As Long) As Integer
        If speed < 65000 Then Return 1
        If speed < 130000 Then Return 2
        If speed < 325000 Then Return 3
        If speed < 650000 Then Return 4
        If speed < 1300000 Then Return 5
        If speed < 3200000 Then Return 6
        Return 7
    End Function

    ''' <summary>Sends the stop command to each selected axis.</summary>
    Public Sub SendStop(ByVal CommandStr As String, ByVal CommentStr As String)
        ' Each selected axis gets its own command in X, Y, Z, U order, for example "STOPX" with
        ' the comment "Decelerate and stop the X axis"; with no axis selected nothing is sent.
        For Each axis As String In SelectedAxes()
            SendCommand(CommandStr, axis, CommentStr & " stop the " & axis & " axis")
        Next
    End Sub

    ''' <summary>
    ''' Colours the enable (EO), S-curve (SCV) and soft limit (SFL) indicators of each axis from the
    ''' controller, and refreshes the speed boxes that are not being edited and the rates.
    ''' </summary>
    Public Sub UpdateControlStatusLogic()
        ' The three panel arrays are indexed i - 1 alongside IndextoAxis(i), so panel order must
        ' stay X, Y, Z, U. Enable status is read with a numbered command ("EO1" to "EO4") and no
        ' axis letter, while SCV and SFL take the letter.
        Dim eo() As Panel = {EO1, EO2, EO3, EO4}
        Dim scv() As Panel = {SCVx, SCVy, SCVz, SCVu}
        Dim sfl() As Panel = {SFLx, SFLy, SFLz, SFLu}
        For i As Integer = 1 To 4
            Dim axis As String = IndextoAxis(i)
            eo(i - 1).BackColor = OnOffColor(SendCommandReadValue("EO" & i, "", "Request enable status of the " & axis & " axis"))
            scv(i - 1).BackColor = OnOffColor(SendCommandReadValue("SCV", axis, "Request S-curve of the " & axis & " axis"))
            ' Soft limit status is only requested for indicators that are visible, so hidden ones
            ' cost no exchange.
            If sfl(i - 1).Visible Then sfl(i - 1).BackColor = OnOffColor(SendCommandReadValue("SFL", axis, "Request soft limit enable of the " & axis & " axis"))
        Next
        ' A speed box being edited keeps what the user types.
        If Not HSPDSel Then HighSpeedText.Text = SendCommandReadValue("HSPD", IndextoAxis(HighSpeedCombo.SelectedIndex), "Request high speed")
        If Not LSPDSel Then LowSpeedText.Text = SendCommandReadValue("LSPD", IndextoAxis(LowSpeedCombo.SelectedIndex), "Request low speed")
        If Not ACCSel Then AccelText.Text = SendCommandReadValue("ACC", IndextoAxis(AccelCombo.SelectedIndex), "Request acceleration time")
        If Not DECSel Then DecelText.Text = SendCommandReadValue("DEC", IndextoAxis(DecelCombo.SelectedIndex), "Request deceleration time")
        UpdateRate()
        ' UpdateRate switches echo back on; the rest of the poll stays out of the echo too.
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False
    End Sub

    ''' <summary>
    ''' Brings the expanded settings in line with the controller: power-on enable (EOBOOT bits),
    ''' output mode (the low three POL bits), enable polarity and the EXST/EINT boxes.
    ''' </summary>
    Public Sub UpdateAdvancedControl()
        ' EOBOOT is read once and bit i gives axis i's power-on choice; for example 5 (binary 101)
        ' sets X and Z to index 1 and Y and U to index 0. Setting SelectedIndex and Checked here
        ' raises the change handlers further down, which re-read the controller and write only
        ' when their computed value differs, so loading the values writes nothing back.
        Dim eoboot() As ComboBox = {EOBOOTX, EOBOOTY, EOBOOTZ, EOBOOTU}
        Dim mode() As ComboBox = {OutputModeX, OutputModeY, OutputModeZ, OutputModeU}
        Dim polHigh() As RadioButton = {EnablePolHighX, EnablePolHighY, EnablePolHighZ, EnablePolHighU}
        Dim polLow() As RadioButton = {EnablePolLowX, EnablePolLowY, EnablePolLowZ, EnablePolLowU}
        Dim boot As Long = CLng(SendCommandReadValue("EOBOOT", "", "Request power-on enable"))
        For i As Integer = 0 To 3
            Dim axis As String = IndextoAxis(i + 1)
            Dim pol As Long = CLng(SendCommandReadValue("POL", axis, "Request polarity of the " & axis & " axis"))
            ' Masking isolates the axis bit and the shift brings it down to 0 or 1, the list
            ' index.
            eoboot(i).SelectedIndex = CInt(BitAND(boot, 1 << i) >> i)
            ' The low three POL bits become the output mode index; for example POL &H203 gives
            ' mode 3 and, through bit &H200, the High polarity button.
            mode(i).SelectedIndex = CInt(BitAND(pol, 7))
            If BitAND(pol, EnablePolarityBit) <> 0 Then polHigh(i).Checked = True Else polLow(i).Checked = True
        Next
        ' Only an exact "1" checks the box. A change in Checked raises EXSTEnable_CheckedChanged
        ' (or EINTEnable_CheckedChanged below), which sends the value just read back to the
        ' controller.
        EXSTEnable.Checked = SendCommandReadValue("EXST", "", "Request external start") = "1"
        EINTEnable.Checked = SendCommandReadValue("EINT", "", "Request external interrupt") = "1"
    End Sub

    ''' <summary>
    ''' Only the exact reply "1" counts as on; "0", error text or anything else shows gray.
    ''' </summary>
    Private Function OnOffColor(ByVal reply As String) As Color
        If reply = "1" Then Return Color.LightGreen
        Return Color.LightGray
    End Function
#End Region


#Region "Speed settings"
    ' While a speed box has the focus the status refresh leaves it alone; Enter sends its value for
    ' the axis chosen in the box's list (index 0 is the global setting).
    Private Sub HighSpeedText_GotFocus(sender As Object, e As EventArgs) Handles HighSpeedText.GotFocus
        HSPDSel = True
    End Sub
    Private Sub HighSpeedText_LostFocus(sender As Object, e As EventArgs) Handles HighSpeedText.LostFocus
        HSPDSel = False
    End Sub
    Private Sub HighSpeedText_KeyDown(sender As Object, e As KeyEventArgs) Handles HighSpeedText.KeyDown
        ' Only Enter sends the value; the focus flag stays set until the box loses focus, so the
        ' refresh still leaves the box alone after Enter.
        If e.KeyCode = Keys.Enter Then SetSpeed("HSPD", HighSpeedCombo, HighSpeedText, "Set high speed")
    End Sub
    Private Sub LowSpeedText_GotFocus(sender As Object, e As EventArgs) Handles LowSpeedText.GotFocus
        LSPDSel = True
    End Sub
    Private Sub LowSpeedText_LostFocus(sender As Object, e As EventArgs) Handles LowSpeedText.LostFocus
        LSPDSel = False
    End Sub
    Private Sub LowSpeedText_KeyDown(sender As Object, e As KeyEventArgs) Handles LowSpeedText.KeyDown
        If e.KeyCode = Keys.Enter Then SetSpeed("LSPD", LowSpeedCombo, LowSpeedText, "Set low speed")
    End Sub
    Private Sub AccelText_GotFocus(sender As Object, e As EventArgs) Handles AccelText.GotFocus
        ACCSel = True
    End Sub
    Private Sub AccelText_LostFocus(sender As Object, e As EventArgs) Handles AccelText.LostFocus
        ACCSel = False
    End Sub
    Private Sub AccelText_KeyDown(sender As Object, e As KeyEventArgs) Handles AccelText.KeyDown
        If e.KeyCode = Keys.Enter Then SetSpeed("ACC", AccelCombo, AccelText, "Set acceleration time")
    End Sub
    Private Sub DecelText_GotFocus(sender As Object, e As EventArgs) Handles DecelText.GotFocus
        DECSel = True
    End Sub
    Private Sub DecelText_LostFocus(sender As Object, e As EventArgs) Handles DecelText.LostFocus
        DECSel = False
    End Sub
    Private Sub DecelText_KeyDown(sender As Object, e As KeyEventArgs) Handles DecelText.KeyDown
        If e.KeyCode = Keys.Enter Then SetSpeed("DEC", DecelCombo, DecelText, "Set deceleration time")
    End Sub

    ''' <summary>
    ''' The list index picks the axis: index 0 sends the global form, for example "HSPD=5000", and
    ''' index 2 sends "HSPDY=5000". The text is sent exactly as typed, and the rates are then
    ''' recalculated from the new settings.
    ''' </summary>
    Private Sub SetSpeed(ByVal CommandStr As String, ByVal axisCombo As ComboBox, ByVal valueBox As TextBox, ByVal CommentStr As String)
        Dim axis As String = IndextoAxis(axisCombo.SelectedIndex)
        SendCommandSetValue(CommandStr, axis, valueBox.Text, CommentStr & If(axis = "", " (global)", " for the " & axis & " axis"))
        UpdateRate()
    End Sub
#End Region

#Region "Moves, jogs and stops"
    Private Sub rbABS_Click(sender As Object, e As EventArgs) Handles rbABS.Click
        SendCommand("ABS", "", "Set absolute move mode")
    End Sub

    Private Sub rbINC_Click(sender As Object, e As EventArgs) Handles rbINC.Click
        SendCommand("INC", "", "Set incremental move mode")
    End Sub

    ''' <summary>Moves the selected axes to their targets, absolute or incremental as chosen.</summary>
    Private Sub TargetMove_Click(sender As Object, e As EventArgs) Handles TargetMove.Click
        ' The selected mode is sent first so the controller's move mode matches the radio buttons
        ' at the moment the move starts.
        If rbABS.Checked Then rbABS_Click(sender, e) Else rbINC_Click(sender, e)
        MoveAxis(1)
    End Sub

    ''' <summary>
    ''' Unlike TargetMove, this handler and TargetMoveM do not resend the mode, so they move in
    ''' whatever mode the controller is already in; TargetMoveM negates every target.
    ''' </summary>
    Private Sub TargetMoveP_Click(sender As Object, e As EventArgs) Handles TargetMoveP.Click
        MoveAxis(1)
    End Sub

    Private Sub TargetMoveM_Click(sender As Object, e As EventArgs) Handles TargetMoveM.Click
        MoveAxis(-1)
    End Sub

    ''' <summary>An absolute move of the selected axes to 0; the chosen move mode is kept.</summary>
    Private Sub TargetZeroMove_Click(sender As Object, e As EventArgs) Handles TargetZeroMove.Click
        ' Builds one command such as "X0Z0" for all selected axes; with none selected it returns
        ' before touching the move mode.
        Dim SCmd As String = ""
        For Each axis As String In SelectedAxes()
            SCmd &= axis & "0"
        Next
        If SCmd = "" Then Exit Sub
        ' The move is always absolute, then incremental mode is sent again if that is what the
        ' buttons show, so the user's choice survives the zero move.
        rbABS_Click(sender, e)
        SendCommand(SCmd, "", "Return to zero")
        If rbINC.Checked Then rbINC_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Home move of each selected axis: HM sets the routine (the list's index), then H (HL at low
    ''' speed) with + or - for the direction starts it.
    ''' </summary>
    Private Sub HomeMoveButton_Click(sender As Object, e As EventArgs) Handles HomeMoveButton.Click
        ' Index 1 means minus; any other index, including no selection, means plus. Example: Y
        ' selected, routine index 2, low speed checked, minus chosen gives "HMY=2" then "HLY-".
        Dim sign As String = If(HomeDirection.SelectedIndex = 1, "-", "+")
        Dim word As String = If(cbHomeLowSpeed.Checked, "HL", "H")
        For Each axis As String In SelectedAxes()
            SetSSPDM(axis)
            SendCommandSetValue("HM", axis, HomeRoutine.SelectedIndex.ToString, "Set home routine of the " & axis & " axis")
            SendCommand(word & axis & sign, "", "Home the " & axis & " axis")
        Next
    End Sub

    ''' <summary>Z-index move of each selected axis over the counts set for it (ZC).</summary>
    Private Sub ZIndexMove_Click(sender As Object, e As EventArgs) Handles ZIndexMove.Click
        ' Each selected axis gets its own start command, for example "ZX+" for X in the plus
        ' direction.
        Dim sign As String = If(ZCountDirection.SelectedIndex = 1, "-", "+")
        For Each axis As String In SelectedAxes()
            SetSSPDM(axis)
            SendCommand("Z" & axis & sign, "", "Z-index move of the " & axis & " axis")
        Next
    End Sub

    Private Sub ZIndexCounts_DropDownClosed(sender As Object, e As EventArgs) Handles ZIndexCountsX.DropDownClosed, ZIndexCountsY.DropDownClosed, ZIndexCountsZ.DropDownClosed, ZIndexCountsU.DropDownClosed
        Dim counts As ComboBox = CType(sender, ComboBox)
        ' The axis is the last character of the control's name, so these lists must keep names
        ' ending in X, Y, Z or U; nothing is sent when no item is chosen.
        Dim axis As String = counts.Name.Substring(counts.Name.Length - 1)
        If counts.SelectedItem IsNot Nothing Then SendCommandSetValue("ZC", axis, counts.SelectedItem.ToString, "Set Z-index counts of the " & axis & " axis")
    End Sub

    ''' <summary>
    ''' Arc or circle move (the T forms are helical), about the centre ARCC1/ARCC2 through ARCA
    ''' in direction ARCD (0 CW, 1 CCW).
    ''' </summary>
    Private Sub ArcMoveButton_Click(sender As Object, e As EventArgs) Handles ArcMoveButton.Click
        ' Later checks override earlier ones, so the word falls back to "ARC" only when none of
        ' the other three options is checked.
        Dim word As String = "ARC"
        If ARCTSelect.Checked Then word = "ARCT"
        If CIRSelect.Checked Then word = "CIR"
        If CIRTSelect.Checked Then word = "CIRT"
        ' Centre, angle and direction are all sent before the start word, so the move uses the
        ' values on screen; the direction is the list index, for example "ARCD=1".
        SendCommandSetValue("ARCC", "1", ArcCenter1.Text, "Set arc centre 1")
        SendCommandSetValue("ARCC", "2", ArcCenter2.Text, "Set arc centre 2")
        SendCommandSetValue("ARCA", "", ArcAngle.Text, "Set arc angle")
        SendCommandSetValue("ARCD", "", ArcDirection.SelectedIndex.ToString, "Set arc direction")
        SendCommand(word, "", "Start " & word & " move")
    End Sub

    ''' <summary>
    ''' Press-and-hold jogging: MouseDown starts the jog and MouseUp, or losing focus, stops it.
    ''' </summary>
    Private Sub JogPlusButton_MouseDown(sender As Object, e As MouseEventArgs) Handles JogPlusButton.MouseDown
        JogPlusButton.BackColor = Color.LightGreen
        Jog("+")
    End Sub

    Private Sub JogPlusButton_MouseUp(sender As Object, e As MouseEventArgs) Handles JogPlusButton.MouseUp
        JogPlusButton.BackColor = Color.LightGray
        SendStop("STOP", "Decelerate and")
    End Sub

    Private Sub JogMonMinusButton_MouseDown(sender As Object, e As MouseEventArgs) Handles JogMonMinusButton.MouseDown
        JogMonMinusButton.BackColor = Color.LightGreen
        Jog("-")
    End Sub

    Private Sub JogMonMinusButton_MouseUp(sender As Object, e As MouseEventArgs) Handles JogMonMinusButton.MouseUp
        JogMonMinusButton.BackColor = Color.LightGray
        SendStop("STOP", "Decelerate and")
    End Sub

    ''' <summary>
    ''' A click starts a jog with no matching stop, so the axes keep moving until a stop button or
    ''' another stop command is used.
    ''' </summary>
    Private Sub btnJogPlus_Click(sender As Object, e As EventArgs) Handles btnJogPlus.Click
        Jog("+")
    End Sub

    Private Sub btnJogMinus_Click(sender As Object, e As EventArgs) Handles btnJogMinus.Click
        Jog("-")
    End Sub

    ''' <summary>Jogs each selected axis (J, axis, direction) until it is stopped.</summary>
    Private Sub Jog(ByVal sign As String)
        For Each axis As String In SelectedAxes()
            SetSSPDM(axis)
            ' Sends one command per axis, for example "JX+".
            SendCommand("J" & axis & sign, "", "Jog the " & axis & " axis")
        Next
    End Sub

    Private Sub StopDecelButton_Click(sender As Object, e As EventArgs) Handles StopDecelButton.Click
        SendStop("STOP", "Decelerate and")
    End Sub

    Private Sub StopImmedButton_Click(sender As Object, e As EventArgs) Handles StopImmedButton.Click
        ' ABORT is sent per selected axis (for example "ABORTX"), while the emergency stop below
        ' sends a bare "ABORT" whatever the selection.
        SendStop("ABORT", "Immediately")
    End Sub

    ''' <summary>Emergency stop: every axis stops at once.</summary>
    Private Sub btneSTOP_Click(sender As Object, e As EventArgs) Handles btneSTOP.Click
        SendCommand("ABORT", "", "Emergency stop of all axes")
    End Sub

    ''' <summary>
    ''' Returns a new list each call in fixed X, Y, Z, U order; an empty list means no axis is
    ''' selected and callers then send nothing.
    ''' </summary>
    Private Function SelectedAxes() As List(Of String)
        Dim axes As New List(Of String)
        If xSel Then axes.Add("X")
        If ySel Then axes.Add("Y")
        If zSel Then axes.Add("Z")
        If uSel Then axes.Add("U")
        Return axes
    End Function
#End Region

#Region "Axis settings"
    ''' <summary>Power-on enable: bit (axis index) of EOBOOT, read, changed and written back.</summary>
    Private Sub EOBOOT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EOBOOTX.SelectedIndexChanged, EOBOOTY.SelectedIndexChanged, EOBOOTZ.SelectedIndexChanged, EOBOOTU.SelectedIndexChanged
        Dim box As ComboBox = CType(sender, ComboBox)
        ' The name's last letter gives the bit position; for example EOBOOTZ gives index 2 and bit
        ' 4.
        Dim bit As Long = 1L << "XYZU".IndexOf(box.Name.Substring(box.Name.Length - 1))
        Dim boot As Long = CLng(SendCommandReadValue("EOBOOT", "", "Request power-on enable"))
        ' Index 1 sets the bit; otherwise the value is ANDed with &HF Xor bit. For example boot 7
        ' with Z turned off gives 7 AND &HB = 3. Clearing also drops any bits above the low four.
        Dim wanted As Long = If(box.SelectedIndex = 1, BitOR(boot, bit), BitAND(boot, &HFL Xor bit))
        If wanted <> boot Then SendCommandSetValue("EOBOOT", "", wanted.ToString, "Set power-on enable")
    End Sub

    ''' <summary>Output mode: the low three bits of the axis's POL value.</summary>
    Private Sub OutputMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles OutputModeX.SelectedIndexChanged, OutputModeY.SelectedIndexChanged, OutputModeZ.SelectedIndexChanged, OutputModeU.SelectedIndexChanged
        Dim box As ComboBox = CType(sender, ComboBox)
        Dim axis As String = box.Name.Substring(box.Name.Length - 1)
        Dim pol As Long = CLng(SendCommandReadValue("POL", axis, "Request polarity of the " & axis & " axis"))
        ' Only the low three bits change: &H1FFF8 keeps bits 3 to 16 and the new index fills bits
        ' 0 to 2. For example POL &H205 with index 3 becomes &H203, and nothing is written when
        ' the low bits already match.
        If BitAND(pol, 7) <> box.SelectedIndex Then SendCommandSetValue("POL", axis, (BitAND(pol, &H1FFF8L) Or box.SelectedIndex).ToString, "Set output mode of the " & axis & " axis")
    End Sub

    ''' <summary>Enable output polarity: POL bit &amp;H200, set for High.</summary>
    Private Sub EnablePol_CheckedChanged(sender As Object, e As EventArgs) Handles EnablePolHighX.CheckedChanged, EnablePolHighY.CheckedChanged, EnablePolHighZ.CheckedChanged, EnablePolHighU.CheckedChanged, EnablePolLowX.CheckedChanged, EnablePolLowY.CheckedChanged, EnablePolLowZ.CheckedChanged, EnablePolLowU.CheckedChanged
        Dim button As RadioButton = CType(sender, RadioButton)
        ' A change raises CheckedChanged on both the newly checked and the newly cleared button;
        ' only the checked one acts, so each change gives one read and at most one write.
        If Not button.Checked Then Exit Sub
        Dim axis As String = button.Name.Substring(button.Name.Length - 1)
        Dim pol As Long = CLng(SendCommandReadValue("POL", axis, "Request polarity of the " & axis & " axis"))
        ' High ORs in &H200. Low ANDs with &H1FFFF Xor &H200 = &H1FDFF, which clears that bit and
        ' any bits above 16. For example &H203 set to Low becomes &H003.
        Dim wanted As Long = If(button.Name.StartsWith("EnablePolHigh"), BitOR(pol, EnablePolarityBit), BitAND(pol, &H1FFFFL Xor EnablePolarityBit))
        If wanted <> pol Then SendCommandSetValue("POL", axis, wanted.ToString, "Set enable polarity of the " & axis & " axis")
    End Sub

    ''' <summary>
    ''' Shared with UpdateAdvancedControl, which reads the same bit to choose the High or Low
    ''' button.
    ''' </summary>
    Const EnablePolarityBit As Long = &H200

    Private Sub EXSTEnable_CheckedChanged(sender As Object, e As EventArgs) Handles EXSTEnable.CheckedChanged
        ' Sends on every change of Checked, including changes made from code.
        SendCommandSetValue("EXST", "", If(EXSTEnable.Checked, "1", "0"), "Set external start")
    End Sub

    Private Sub EINTEnable_CheckedChanged(sender As Object, e As EventArgs) Handles EINTEnable.CheckedChanged
        SendCommandSetValue("EINT", "", If(EINTEnable.Checked, "1", "0"), "Set interpolation")
    End Sub

    ''' <summary>S-curve (SCV) and soft limit (SFL) indicators toggle the axis's setting.</summary>
    Private Sub SCV_Click(sender As Object, e As EventArgs) Handles SCVx.Click, SCVy.Click, SCVz.Click, SCVu.Click
        ' The indicator names end in a lower-case letter ("SCVx"), which Toggle upper-cases to the
        ' axis letter.
        Toggle("SCV", CType(sender, Control).Name, "S-curve")
    End Sub

    Private Sub SFL_Click(sender As Object, e As EventArgs) Handles SFLx.Click, SFLy.Click, SFLz.Click, SFLu.Click
        Toggle("SFL", CType(sender, Control).Name, "soft limit")
    End Sub

    ''' <summary>
    ''' Reads the current setting and writes the opposite; any reply other than "1" counts as off,
    ''' so it writes 1. The full status refresh afterwards recolours the indicators and also rereads
    ''' the speed boxes and rates.
    ''' </summary>
    Private Sub Toggle(ByVal CommandStr As String, ByVal indicatorName As String, ByVal what As String)
        Dim axis As String = indicatorName.Substring(indicatorName.Length - 1).ToUpper
        If SendCommandReadValue(CommandStr, axis, "Request " & what & " of the " & axis & " axis") = "1" Then
            SendCommandSetValue(CommandStr, axis, "0", "Disable " & what & " of the " & axis & " axis")
        Else
            SendCommandSetValue(CommandStr, axis, "1", "Enable " & what & " of the " & axis & " axis")
        End If
        UpdateControlStatusLogic()
    End Sub

    ''' <summary>On-the-fly speed change of the chosen axis to the speed typed (SSPD).</summary>
    Private Sub PerformSSPD_Click(sender As Object, e As EventArgs) Handles PerformSSPD.Click
        ' The list text is used directly as the axis suffix, for example "SSPDX=20000"; empty text
        ' sends the axis-less form.
        SendCommandSetValue("SSPD", SSPDAxis.Text, SSPDTarget.Text, "On-the-fly speed change of the " & SSPDAxis.Text & " axis")
    End Sub

    ''' <summary>Choosing an axis shows its speed-change mode; choosing a mode sets it.</summary>
    Private Sub SSPDAxis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SSPDAxis.SelectedIndexChanged
        If SSPDMode.Items.Count = 0 Then Exit Sub
        ' The reply is used as the list index. Setting it raises SSPDMode_SelectedIndexChanged,
        ' which compares the item text with the same reply, so the two handlers agree only while
        ' the item at index n reads n.
        SSPDMode.SelectedIndex = CInt(SendCommandReadValue("SSPDM", SSPDAxis.Text, "Request speed change mode of the " & SSPDAxis.Text & " axis"))
    End Sub

    Private Sub SSPDMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SSPDMode.SelectedIndexChanged
        ' Writes only when the chosen mode differs from the controller's, so showing an axis's
        ' mode does not send it back.
        If SSPDMode.Text <> SendCommandReadValue("SSPDM", SSPDAxis.Text, "Request speed change mode of the " & SSPDAxis.Text & " axis") Then
            SendCommandSetValue("SSPDM", SSPDAxis.Text, SSPDMode.Text, "Set speed change mode of the " & SSPDAxis.Text & " axis")
        End If
    End Sub

    ''' <summary>Suggests the speed-change mode for the speed typed in the on-the-fly box.</summary>
    Private Sub AutoSuggSSPDM_Click(sender As Object, e As EventArgs) Handles AutoSuggSSPDM.Click
        ' The suggested mode becomes the list index, and the mode handler then writes it to the
        ' controller if it differs; CLng throws if the speed box holds non-numeric text.
        If AutoSuggSSPDM.Checked Then SSPDMode.SelectedIndex = SuggestedSSPDM(CLng(SSPDTarget.Text))
    End Sub

    Private Sub cbAutoSetSSPDM_Click(sender As Object, e As EventArgs) Handles cbAutoSetSSPDM.Click
        ' SetSSPDM returns at once while the box is unchecked, so this applies modes to the
        ' selected axes only when the box has just been checked.
        For Each axis As String In SelectedAxes()
            SetSSPDM(axis)
        Next
    End Sub

    ''' <summary>On-the-fly target change of the chosen axis (T).</summary>
    Private Sub PerformOFTC_Click(sender As Object, e As EventArgs) Handles PerformOFTC.Click
        ' Sends the new target for the chosen axis, for example "TX=5000".
        SendCommandSetValue("T", OFTCAxis.Text, OFTCTarget.Text, "On-the-fly target change of the " & OFTCAxis.Text & " axis")
    End Sub

    Private Sub PerformStore_Click(sender As Object, e As EventArgs) Handles PerformStore.Click
        SendCommand("STORE", "", "Store settings to flash")
        ' This message appears whatever the reply; a reply other than "OK" has already been shown
        ' by SendCommand.
        MessageBox.Show("Settings stored to Flash.  Restart may be required before some settings take effect.", "Store to Flash", MessageBoxButtons.OK)
    End Sub

    ''' <summary>Shows or hides the advanced settings, as ExpandSettings does in Motor Status.</summary>
    Private Sub AdvancedControl_Click(sender As Object, e As EventArgs) Handles AdvancedControl.Click
        ' Expands only when currently collapsed and the connection is not type 2 below 57600 baud;
        ' every other click collapses. The advanced values are reloaded from the controller on
        ' each expand.
        If Not controlExpand AndAlso Not (communicationType = 2 And baud < 57600) Then
            controlExpand = True
            Me.Width = widthExpandControl
            Me.Height = heightExpandControl
            UpdateAdvancedControl()
        Else
            ' A click that is refused leaves the form collapsed and sets a tooltip giving the baud
            ' rate requirement.
            If Not controlExpand Then ToolTip1.SetToolTip(AdvancedControl, "Baud rate must be 57600 or larger to use advanced controls")
            controlExpand = False
            Me.Width = widthControl
            Me.Height = heightControl
        End If
    End Sub

    Private Sub btnProfileBuilder_Click(sender As Object, e As EventArgs) Handles btnProfileBuilder.Click
        ' Opened modally, so this form waits until the profile builder is closed; the soft limit
        ' dialog below behaves the same way.
        frmProfileBuilder.ShowDialog()
    End Sub

    Private Sub btnSoftLimit_Click(sender As Object, e As EventArgs) Handles btnSoftLimit.Click
        frmSoftlimits.ShowDialog()
    End Sub
#End Region

End Class
