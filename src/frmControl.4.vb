Partial Public Class frmControl
    Inherits System.Windows.Forms.Form

#Region "Jog Pendant Functions and Timers"

    Public Function MotorMoving() As Boolean
        Dim msg As String
        Dim stnum As Integer
        Dim st As Integer
        msg = "Request status of "
        If xSel Then
            st = SendCommandReadValue("MST", "X", msg & "X Axis")
            ' Only the low three status bits are tested, and any of them set counts as moving.
            stnum = BitAND(st, 7)
            If stnum <> 0 Then

                ' This returns at the first selected axis found moving, so the axes after it are
                ' not queried.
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
        ' This is also the result when no axis is selected.
        Return False
    End Function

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

            ' pos is an Integer, so the product is rounded to the nearest whole number, with
            ' halves going to the even one: 12.5 becomes 12. CDbl throws on an empty or
            ' non-numeric box.
            pos = CDbl(XTarget.Text) * Direction
            ' Axis words are joined with no separator. For X=100, Y=50 and Direction -1 the
            ' command is "X-100Y-50" and the log text is "Start move for X, Y axes".
            SCmd = "X" & pos.ToString
            msg &= " X"
        End If
        If ySel Then
            SetSSPDM("Y")
            pos = CDbl(YTarget.Text) * Direction
            AxStr = "Y" & pos.ToString
            If Naxes > 0 Then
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

        ' With no axis selected nothing is sent.
        If Naxes > 0 Then
            SendCommand(SCmd, "", msg)
        End If
    End Sub


    ''' <summary>
    ''' Any index outside 1 to 4, including 0 and -1, gives "". The commands then carry no axis
    ''' letter, which is the same form used for the global reads.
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

    Public Sub SendCommandSetValue(ByVal CommandStr As String, ByVal AxisStr As String,
                                   ByVal ValueToSetStr As String, ByVal CommentStr As String)
        Dim CMDS As String
        frmMain.CMDComments = CommentStr
        ' The command goes out as name, axis and value, e.g. "ACCX=300". Any reply other than "OK"
        ' is shown to the user.
        CMDS = SendReceiveCommander(String.Format("{0}{1}={2}", CommandStr, AxisStr, ValueToSetStr))
        If CMDS <> "OK" Then
            MsgBox(CMDS)
        End If
    End Sub

    Public Sub SendCommand(ByVal CommandStr As String, ByVal AxisStr As String, ByVal CommentStr As String)
        Dim CMDS As String
        ' The comment is stored before sending so that the exchange is labelled with it.
        frmMain.CMDComments = CommentStr
        CMDS = SendReceiveCommander(String.Format("{0}{1}", CommandStr, AxisStr))
        If CMDS <> "OK" Then
            MsgBox(CMDS)
        End If
    End Sub

    Public Function SendCommandReadValue(ByVal CommandStr As String, ByVal AxisStr As String, ByVal CommentStr As String) As String
        frmMain.CMDComments = CommentStr
        Return SendReceiveCommander(String.Format("{0}{1}", CommandStr, AxisStr))
    End Function
    'this section is for the jog pendant function keys
    Public Sub UpdateRate()
        ' Echo is off during these queries unless timer echo is set. It is switched back on at the
        ' end.
        If Not frmMain.CMDtimerEcho Then
            frmMain.CMDEcho = False
        End If
        Dim tmp As String, tmp2 As String
        Dim j1 As Integer, j2 As Integer
        Dim Haxis As String, Hspd As Integer, Lspd As Integer
        Dim accel As Integer, decel As Integer, accelidx As Integer, decelidx As Integer
        accelidx = AccelCombo.SelectedIndex
        decelidx = DecelCombo.SelectedIndex
        tmp = "Request acceleration time setting"
        tmp2 = ""
        ' The acceleration and deceleration boxes may point at different axes, so each rate reads
        ' its own axis's speeds.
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

        ' ACC is taken in milliseconds. For HSPD 10000, LSPD 1000 and ACC 300 the rate is 9000 /
        ' 0.3 = 30000 P/S/S. An ACC of 0 divides by zero, and CInt then throws an
        ' OverflowException.
        j1 = CInt((Hspd - Lspd) / (accel / 1000))
        ACCrate.Text = j1.ToString & " P/S/S"
        tmp = "Request deceleration time setting"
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
    Private Sub XTarget_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles XTarget.GotFocus
        ' Focus puts the caret at the end of the text without selecting any of it.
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
    Private Sub ARCTSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ARCTSelect.CheckedChanged
        ' oldT is set only on the first entry into arc or circle mode, so moving between the two
        ' keeps the saved selection.
        If (ARCTSelect.Checked Or CIRTSelect.Checked) And (Not oldT) Then
            ' The selections are saved before the boxes change, because each box's CheckedChanged
            ' handler overwrites xSel..uSel straight away.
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
    Private Sub CIRTSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CIRTSelect.CheckedChanged
        ' This mirrors ARCTSelect_CheckedChanged, so the result is the same whichever radio
        ' button's event fires first.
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
        ' MotorMoving and MoveAxis read these fields rather than the boxes.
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
        ' Any loss of focus on a jog button sends a decelerating stop.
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
        If speed = 0 Then speed = CLng(SendCommandReadValue("HSPD", "", "Request global high speed"))
        Dim mode As Integer
        If speed < 65000 Then
            mode = 1
        ElseIf speed < 130000 Then
            mode = 2
        ElseIf speed < 325000 Then
            mode = 3
        ElseIf speed < 650000 Then
            mode = 4
        ElseIf speed < 1300000 Then
            mode = 5
        ElseIf speed < 3200000 Then
            mode = 6
        Else
            mode = 7
        End If
        SendCommandSetValue("SSPDM", axis, mode.ToString, "Set speed change mode for the " & axis & " axis")
    End Sub

    ''' <summary>Sends the stop command to each selected axis.</summary>
    Public Sub SendStop(ByVal CommandStr As String, ByVal CommentStr As String)
        If xSel Then SendCommand(CommandStr, "X", CommentStr & " stop the X axis")
        If ySel Then SendCommand(CommandStr, "Y", CommentStr & " stop the Y axis")
        If zSel Then SendCommand(CommandStr, "Z", CommentStr & " stop the Z axis")
        If uSel Then SendCommand(CommandStr, "U", CommentStr & " stop the U axis")
    End Sub

    ''' <summary>
    ''' Colours the enable (EO), S-curve (SCV) and soft limit (SFL) indicators of each axis from the
    ''' controller, and refreshes the rates.
    ''' </summary>
    Public Sub UpdateControlStatusLogic()
        Dim eo() As Panel = {EO1, EO2, EO3, EO4}
        Dim scv() As Panel = {SCVx, SCVy, SCVz, SCVu}
        Dim sfl() As Panel = {SFLx, SFLy, SFLz, SFLu}
        For i As Integer = 1 To 4
            Dim axis As String = IndextoAxis(i)
            eo(i - 1).BackColor = OnOffColor(SendCommandReadValue("EO" & i, "", "Request enable status of the " & axis & " axis"))
            scv(i - 1).BackColor = OnOffColor(SendCommandReadValue("SCV", axis, "Request S-curve of the " & axis & " axis"))
            If sfl(i - 1).Visible Then sfl(i - 1).BackColor = OnOffColor(SendCommandReadValue("SFL", axis, "Request soft limit enable of the " & axis & " axis"))
        Next
        UpdateRate()
    End Sub

    ''' <summary>
    ''' Brings the expanded settings in line with the controller: power-on enable (EOBOOT bits),
    ''' output mode (the low three POL bits) and the EXST/EINT boxes.
    ''' </summary>
    Public Sub UpdateAdvancedControl()
        Dim eoboot() As ComboBox = {EOBOOTX, EOBOOTY, EOBOOTZ, EOBOOTU}
        Dim mode() As ComboBox = {OutputModeX, OutputModeY, OutputModeZ, OutputModeU}
        Dim boot As Long = CLng(SendCommandReadValue("EOBOOT", "", "Request power-on enable"))
        For i As Integer = 0 To 3
            Dim axis As String = IndextoAxis(i + 1)
            Dim pol As Long = CLng(SendCommandReadValue("POL", axis, "Request polarity of the " & axis & " axis"))
            eoboot(i).SelectedIndex = CInt(BitAND(boot, 1 << i) >> i)
            mode(i).SelectedIndex = CInt(BitAND(pol, 7))
        Next
        EXSTEnable.Checked = SendCommandReadValue("EXST", "", "Request external start") = "1"
        EINTEnable.Checked = SendCommandReadValue("EINT", "", "Request external interrupt") = "1"
    End Sub

    Private Function OnOffColor(ByVal reply As String) As Color
        If reply = "1" Then Return Color.LightGreen
        Return Color.LightGray
    End Function
#End Region

End Class
