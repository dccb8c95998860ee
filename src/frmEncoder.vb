' Drives a four-axis encoder panel (X, Y, Z, U) by exchanging text commands through
' SendReceiveCommander and showing the replies in the form's controls. EncoderTimer polls in a
' three-step round robin, running one group of queries per tick. While the expanded view is open,
' it also calls UpdateEncoderStatusLogic to reload the editable settings. User edits flow the
' other way: check boxes, combo boxes and text boxes each send commands, and the polarity and
' decode controls read the POL value, change only their own bits and write it back. The four
' HasFocus flags and the combo DroppedDown checks keep the poll from overwriting a value being
' edited. Because the poll sets Checked and SelectedIndex in code, it can raise the change
' handlers, which then send values back.
Option Strict Off
Option Explicit On
Public Class frmEncoder

    ''' <summary>
    ''' Selects the query group the next tick runs: 0, 1 or 2. It advances only after a group
    ''' finishes without error, and it wraps from 3 back to 0.
    ''' </summary>
    Dim encoderTimerStep As Integer
    ''' <summary>
    ''' True while the wide view is shown. Only ExpandStepNLoop_Click sets it to True, and step 2 of
    ''' the timer reloads the editable settings only while it is set.
    ''' </summary>
    Dim stepNLoopExpand As Boolean
    ''' <summary>
    ''' Form sizes for the collapsed and expanded views. They are typed as Object, so with Option
    ''' Strict Off they convert implicitly when assigned to Width and Height.
    ''' </summary>
    Public widthEncoder As Object = 362
    Public widthExpandEncoder As Object = 1250
    Public heightEncoder As Object = 170

    ''' <summary>
    ''' Each flag covers a whole row of four text boxes. Focus in any axis's box of that row sets
    ''' it, and while it is set UpdateEncoderStatusLogic skips reloading all four boxes. The row's
    ''' LostFocus handlers clear it after sending their value.
    ''' </summary>
    Public RatioHasFocus As Boolean = False
    Public ToleranceHasFocus As Boolean = False
    Public ErrorHasFocus As Boolean = False
    Public AttemptHasFocus As Boolean = False

    ''' <summary>
    ''' Sets the collapsed size, fills the decode combo boxes, styles the image buttons and starts
    ''' the poll at step 0.
    ''' </summary>
    Private Sub frmEncoder_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        stepNLoopExpand = False
        Me.Height = heightEncoder
        Me.Width = widthEncoder

        'If encoder timer is slower than update time, turn echo off
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False

        ' The order of these four entries is what the decode handlers and the refresh rely on.
        ' Index 0 means bits 11 and 12 of the POL value are both clear, 1 means bit 11 only
        ' (2048), 2 means bit 12 only (4096), and 3 means both (6144).
        DecodeX.Items.Add("x1")
        DecodeX.Items.Add("x2")
        DecodeX.Items.Add("x4")
        DecodeX.Items.Add("2P")
        DecodeY.Items.Add("x1")
        DecodeY.Items.Add("x2")
        DecodeY.Items.Add("x4")
        DecodeY.Items.Add("2P")
        DecodeZ.Items.Add("x1")
        DecodeZ.Items.Add("x2")
        DecodeZ.Items.Add("x4")
        DecodeZ.Items.Add("2P")
        DecodeU.Items.Add("x1")
        DecodeU.Items.Add("x2")
        DecodeU.Items.Add("x4")
        DecodeU.Items.Add("2P")

        ' The store button belongs to the expanded view, so it starts hidden and disabled.
        ' ExpandStepNLoop_Click shows it.
        PerformStore.FlatAppearance.BorderSize = 0
        PerformStore.FlatAppearance.BorderColor = Color.White
        PerformStore.BackgroundImage = My.Resources.Resources.Save
        PerformStore.Visible = False
        PerformStore.Enabled = False

        Line.FlatAppearance.BorderSize = 0
        Line.FlatAppearance.BorderColor = Color.White
        Line.BackgroundImage = My.Resources.Line
        Line.BackgroundImageLayout = ImageLayout.Stretch

        ExpandStepNLoop.FlatAppearance.BorderSize = 0
        ExpandStepNLoop.FlatAppearance.BorderColor = Color.White
        ExpandStepNLoop.BackgroundImageLayout = ImageLayout.Stretch

        ' Starts the cycle at the first query group before enabling the timer, so the first tick
        ' reads the E and MST values.
        encoderTimerStep = 0
        EncoderTimer.Enabled = True
        stepNLoopExpand = False

        ' Restores echo once setup is done, the same way every timer tick ends.
        frmMain.CMDEcho = True

    End Sub

    ''' <summary>
    ''' Runs one of three query groups per tick, so no single tick waits for every reply. Ticks run
    ''' steps 0, 1 and 2, then 0 again. If any reply fails to convert, for example non-numeric text
    ''' assigned to the Long, control jumps to Exit_Line without advancing encoderTimerStep, and the
    ''' same group is retried on the next tick.
    ''' </summary>
    Private Sub EncoderTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles EncoderTimer.Tick

        Dim temp As String
        Dim tempLong As Long
        ' Stops the timer while this tick talks to the device, so another Tick cannot start in the
        ' middle of an exchange. Exit_Line turns it back on for both the normal and the error
        ' path.
        EncoderTimer.Enabled = False

        'If encoder timer is slower than update time, turn echo off
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False

        ' Any error, including a failed string-to-Long conversion under Option Strict Off, skips
        ' the rest of the tick.
        On Error GoTo Exit_Line

        ' Step 0 copies the E replies into their controls as text. It then tests bit 13 (8192) of
        ' each MST reply and colors the matching ZIndex control green when the bit is set and
        ' white when it is clear. For example, a reply of 8200 contains 8192 and shows green,
        ' while 200 shows white.
        If encoderTimerStep = 0 Then
            temp = SendReceiveCommander("EX")
            EX.Text = temp
            temp = SendReceiveCommander("EY")
            EY.Text = temp
            temp = SendReceiveCommander("EZ")
            EZ.Text = temp
            temp = SendReceiveCommander("EU")
            EU.Text = temp

            temp = SendReceiveCommander("MSTX")
            ' Assigning the reply string to a Long relies on Option Strict Off. Text that is not a
            ' number raises an error, which is handled at Exit_Line.
            tempLong = temp
            If BitAND(tempLong, 8192) = 8192 Then
                ZIndexX.BackColor = Color.Green
            Else
                ZIndexX.BackColor = Color.White
            End If
            temp = SendReceiveCommander("MSTY")
            tempLong = temp
            If BitAND(tempLong, 8192) = 8192 Then
                ZIndexY.BackColor = Color.Green
            Else
                ZIndexY.BackColor = Color.White
            End If
            temp = SendReceiveCommander("MSTZ")
            tempLong = temp
            If BitAND(tempLong, 8192) = 8192 Then
                ZIndexZ.BackColor = Color.Green
            Else
                ZIndexZ.BackColor = Color.White
            End If
            temp = SendReceiveCommander("MSTU")
            tempLong = temp
            If BitAND(tempLong, 8192) = 8192 Then
                ZIndexU.BackColor = Color.Green
            Else
                ZIndexU.BackColor = Color.White
            End If

            encoderTimerStep = encoderTimerStep + 1

        ElseIf encoderTimerStep = 1 Then
            temp = SendReceiveCommander("SLSX")
            tempLong = temp
            If tempLong = 0 Then
                SLSX.Text = "IDLE"
            ElseIf tempLong = 1 Then
                SLSX.Text = "MOVING"
            ElseIf tempLong = 2 Then
                SLSX.Text = "CORRECTING"
            ElseIf tempLong = 3 Then
                SLSX.Text = "STOPPING"
            ElseIf tempLong = 4 Then
                SLSX.Text = "ABORTING"
            ElseIf tempLong = 5 Then
                SLSX.Text = "JOGGING"
            ElseIf tempLong = 6 Then
                SLSX.Text = "HOMING"
            ElseIf tempLong = 7 Then
                SLSX.Text = "Z-HOMING"
            ElseIf tempLong = 8 Then
                SLSX.Text = "RANGE ERR"
            ElseIf tempLong = 9 Then
                SLSX.Text = "ATTEMPT ERR"
            ElseIf tempLong = 10 Then
                SLSX.Text = "STALL ERR"
            ElseIf tempLong = 11 Then
                SLSX.Text = "LIMIT ERR"
            ElseIf tempLong = 12 Then
                SLSX.Text = "DISABLED"
            End If

            ' Same translation as for X, applied to the Y reply.
            temp = SendReceiveCommander("SLSY")
            tempLong = temp
            If tempLong = 0 Then
                SLSY.Text = "IDLE"
            ElseIf tempLong = 1 Then
                SLSY.Text = "MOVING"
            ElseIf tempLong = 2 Then
                SLSY.Text = "CORRECTING"
            ElseIf tempLong = 3 Then
                SLSY.Text = "STOPPING"
            ElseIf tempLong = 4 Then
                SLSY.Text = "ABORTING"
            ElseIf tempLong = 5 Then
                SLSY.Text = "JOGGING"
            ElseIf tempLong = 6 Then
                SLSY.Text = "HOMING"
            ElseIf tempLong = 7 Then
                SLSY.Text = "Z-HOMING"
            ElseIf tempLong = 8 Then
                SLSY.Text = "RANGE ERR"
            ElseIf tempLong = 9 Then
                SLSY.Text = "ATTEMPT ERR"
            ElseIf tempLong = 10 Then
                SLSY.Text = "STALL ERR"
            ElseIf tempLong = 11 Then
                SLSY.Text = "LIMIT ERR"
            ElseIf tempLong = 12 Then
                SLSY.Text = "DISABLED"
            End If

            ' Same translation, applied to the Z reply.
            temp = SendReceiveCommander("SLSZ")
            tempLong = temp
            If tempLong = 0 Then
                SLSZ.Text = "IDLE"
            ElseIf tempLong = 1 Then
                SLSZ.Text = "MOVING"
            ElseIf tempLong = 2 Then
                SLSZ.Text = "CORRECTING"
            ElseIf tempLong = 3 Then
                SLSZ.Text = "STOPPING"
            ElseIf tempLong = 4 Then
                SLSZ.Text = "ABORTING"
            ElseIf tempLong = 5 Then
                SLSZ.Text = "JOGGING"
            ElseIf tempLong = 6 Then
                SLSZ.Text = "HOMING"
            ElseIf tempLong = 7 Then
                SLSZ.Text = "Z-HOMING"
            ElseIf tempLong = 8 Then
                SLSZ.Text = "RANGE ERR"
            ElseIf tempLong = 9 Then
                SLSZ.Text = "ATTEMPT ERR"
            ElseIf tempLong = 10 Then
                SLSZ.Text = "STALL ERR"
            ElseIf tempLong = 11 Then
                SLSZ.Text = "LIMIT ERR"
            ElseIf tempLong = 12 Then
                SLSZ.Text = "DISABLED"
            End If

            ' Same translation, applied to the U reply. The step then advances only if all four
            ' conversions succeeded.
            temp = SendReceiveCommander("SLSU")
            tempLong = temp
            If tempLong = 0 Then
                SLSU.Text = "IDLE"
            ElseIf tempLong = 1 Then
                SLSU.Text = "MOVING"
            ElseIf tempLong = 2 Then
                SLSU.Text = "CORRECTING"
            ElseIf tempLong = 3 Then
                SLSU.Text = "STOPPING"
            ElseIf tempLong = 4 Then
                SLSU.Text = "ABORTING"
            ElseIf tempLong = 5 Then
                SLSU.Text = "JOGGING"
            ElseIf tempLong = 6 Then
                SLSU.Text = "HOMING"
            ElseIf tempLong = 7 Then
                SLSU.Text = "Z-HOMING"
            ElseIf tempLong = 8 Then
                SLSU.Text = "RANGE ERR"
            ElseIf tempLong = 9 Then
                SLSU.Text = "ATTEMPT ERR"
            ElseIf tempLong = 10 Then
                SLSU.Text = "STALL ERR"
            ElseIf tempLong = 11 Then
                SLSU.Text = "LIMIT ERR"
            ElseIf tempLong = 12 Then
                SLSU.Text = "DISABLED"
            End If
            encoderTimerStep = encoderTimerStep + 1

        ElseIf encoderTimerStep = 2 Then
            temp = SendReceiveCommander("DX")
            DX.Text = temp
            temp = SendReceiveCommander("DY")
            DY.Text = temp
            temp = SendReceiveCommander("DZ")
            DZ.Text = temp
            temp = SendReceiveCommander("DU")
            DU.Text = temp
            If stepNLoopExpand Then
                UpdateEncoderStatusLogic()
            End If
            encoderTimerStep = encoderTimerStep + 1
        End If
        ' After step 2 the counter reaches 3 and wraps here, so the cycle is 0, 1, 2, 0.
        If encoderTimerStep = 3 Then encoderTimerStep = 0
' The normal path and the error path both end here, so the timer is re-armed and echo restored
' either way.
Exit_Line:
        EncoderTimer.Enabled = True
        'turn echo back on
        frmMain.CMDEcho = True
    End Sub

    ''' <summary>
    ''' Toggles between the collapsed and expanded widths. Expansion is refused when
    ''' communicationType is 2 and baud is below 57600: the form stays narrow, the flag stays False,
    ''' the store button stays hidden, and a tooltip on the button gives the reason. For example,
    ''' communicationType 2 at 38400 only sets the tooltip, while 115200 widens the form to 1250 and
    ''' shows the store button.
    ''' </summary>
    Private Sub ExpandStepNLoop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExpandStepNLoop.Click



        If stepNLoopExpand = False Then
            If communicationType = 2 And baud < 57600 Then
                Me.Width = widthEncoder
                stepNLoopExpand = False
                PerformStore.Visible = False
                PerformStore.Enabled = False

                Me.ToolTip1.SetToolTip(Me.ExpandStepNLoop, "Baud rate must be 57600 or larger to use advanced controls")
            Else
                Me.Width = widthExpandEncoder
                stepNLoopExpand = True
                PerformStore.Visible = True
                PerformStore.Enabled = True
            End If
        Else
            Me.Width = widthEncoder
            stepNLoopExpand = False
            PerformStore.Visible = False
            PerformStore.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking sends only the disable command. Checking sends all four X settings from their
    ''' text boxes first and the enable command last, so the values are in place before the feature
    ''' is turned on. This handler also fires when UpdateEncoderStatusLogic changes Checked to match
    ''' the device, and it then resends the row's current text.
    ''' </summary>
    Private Sub SNLEnableX_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SNLEnableX.CheckedChanged
        If SNLEnableX.Checked = False Then
            SendReceiveCommander("SLX=0")
            Exit Sub
        Else
            SendReceiveCommander("SLRX=" + RatioX.Text)
            SendReceiveCommander("SLTX=" + ToleranceX.Text)
            SendReceiveCommander("SLEX=" + ErrorX.Text)
            SendReceiveCommander("SLAX=" + AttemptX.Text)
            SendReceiveCommander("SLX=1")
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the X handler, using the Y row's boxes and commands.
    ''' </summary>
    Private Sub SNLEnableY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SNLEnableY.CheckedChanged
        If SNLEnableY.Checked = False Then
            SendReceiveCommander("SLY=0")
            Exit Sub
        Else
            SendReceiveCommander("SLRY=" + RatioY.Text)
            SendReceiveCommander("SLTY=" + ToleranceY.Text)
            SendReceiveCommander("SLEY=" + ErrorY.Text)
            SendReceiveCommander("SLAY=" + AttemptY.Text)
            SendReceiveCommander("SLY=1")
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the X handler, using the Z row's boxes and commands.
    ''' </summary>
    Private Sub SNLEnableZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SNLEnableZ.CheckedChanged
        If SNLEnableZ.Checked = False Then
            SendReceiveCommander("SLZ=0")
            Exit Sub
        Else
            SendReceiveCommander("SLRZ=" + RatioZ.Text)
            SendReceiveCommander("SLTZ=" + ToleranceZ.Text)
            SendReceiveCommander("SLEZ=" + ErrorZ.Text)
            SendReceiveCommander("SLAZ=" + AttemptZ.Text)
            SendReceiveCommander("SLZ=1")
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the X handler, using the U row's boxes and commands.
    ''' </summary>
    Private Sub SNLEnableU_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SNLEnableU.CheckedChanged
        If SNLEnableU.Checked = False Then
            SendReceiveCommander("SLU=0")
            Exit Sub
        Else
            SendReceiveCommander("SLRU=" + RatioU.Text)
            SendReceiveCommander("SLTU=" + ToleranceU.Text)
            SendReceiveCommander("SLEU=" + ErrorU.Text)
            SendReceiveCommander("SLAU=" + AttemptU.Text)
            SendReceiveCommander("SLU=1")
        End If
    End Sub

    ''' <summary>
    ''' Reads POLX, changes its decode bits and writes it back. The mask 124927 equals 131071 (bits
    ''' 0 to 16) minus 6144, so it clears bits 11 and 12, and any bit above 16. The selected index
    ''' then sets the decode bits again. For example, reply 9216 (8192 + 1024) with index 1 gives
    ''' 9216 AND 124927 = 9216, then OR 2048 = 11264. This is sent as "POLX= 11264", because Str
    ''' puts a leading space before a non-negative number.
    ''' </summary>
    Private Sub DecodeX_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DecodeX.SelectedIndexChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLX")
        tempLong = BitAND(tempLong, 124927)
        If DecodeX.SelectedIndex = 0 Then
            tempLong = BitOR(tempLong, &H0)
        ElseIf DecodeX.SelectedIndex = 1 Then
            tempLong = BitOR(tempLong, 1 << 11)
        ElseIf DecodeX.SelectedIndex = 2 Then
            tempLong = BitOR(tempLong, 1 << 12)
        ElseIf DecodeX.SelectedIndex = 3 Then
            tempLong = BitOR(tempLong, (1 << 11) Or (1 << 12))
        End If

        SendReceiveCommander("POLX=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Same read-modify-write as DecodeX, on POLY. Bits 10 and 13 pass through the mask unchanged.
    ''' </summary>
    Private Sub DecodeY_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DecodeY.SelectedIndexChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLY")
        tempLong = BitAND(tempLong, 124927)
        If DecodeY.SelectedIndex = 0 Then
            tempLong = BitOR(tempLong, &H0)
        ElseIf DecodeY.SelectedIndex = 1 Then
            tempLong = BitOR(tempLong, 1 << 11)
        ElseIf DecodeY.SelectedIndex = 2 Then
            tempLong = BitOR(tempLong, 1 << 12)
        ElseIf DecodeY.SelectedIndex = 3 Then
            tempLong = BitOR(tempLong, (1 << 11) Or (1 << 12))
        End If

        SendReceiveCommander("POLY=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Same read-modify-write as DecodeX, on POLZ.
    ''' </summary>
    Private Sub DecodeZ_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DecodeZ.SelectedIndexChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLZ")
        tempLong = BitAND(tempLong, 124927)
        If DecodeZ.SelectedIndex = 0 Then
            tempLong = BitOR(tempLong, &H0)
        ElseIf DecodeZ.SelectedIndex = 1 Then
            tempLong = BitOR(tempLong, 1 << 11)
        ElseIf DecodeZ.SelectedIndex = 2 Then
            tempLong = BitOR(tempLong, 1 << 12)
        ElseIf DecodeZ.SelectedIndex = 3 Then
            tempLong = BitOR(tempLong, (1 << 11) Or (1 << 12))
        End If

        SendReceiveCommander("POLZ=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Same read-modify-write as DecodeX, on POLU.
    ''' </summary>
    Private Sub DecodeU_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DecodeU.SelectedIndexChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLU")
        tempLong = BitAND(tempLong, 124927)
        If DecodeU.SelectedIndex = 0 Then
            tempLong = BitOR(tempLong, &H0)
        ElseIf DecodeU.SelectedIndex = 1 Then
            tempLong = BitOR(tempLong, 1 << 11)
        ElseIf DecodeU.SelectedIndex = 2 Then
            tempLong = BitOR(tempLong, 1 << 12)
        ElseIf DecodeU.SelectedIndex = 3 Then
            tempLong = BitOR(tempLong, (1 << 11) Or (1 << 12))
        End If

        SendReceiveCommander("POLU=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 10 of POLX. 130047 is 131071 minus 1024, so for example 3072 (2048 + 1024)
    ''' becomes 2048. When the handler runs because the control became unchecked, the value read is
    ''' written back unchanged.
    ''' </summary>
    Private Sub EncPolLowX_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolLowX.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLX")

        If EncPolLowX.Checked = True Then
            tempLong = BitAND(tempLong, 130047)
        End If

        SendReceiveCommander("POLX=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 10 of POLY in the same way as the X handler. An uncheck writes the reply back as
    ''' read.
    ''' </summary>
    Private Sub EncPolLowY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolLowY.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLY")

        If EncPolLowY.Checked = True Then
            tempLong = BitAND(tempLong, 130047)
        End If

        SendReceiveCommander("POLY=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 10 of POLZ in the same way as the X handler.
    ''' </summary>
    Private Sub EncPolLowZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolLowZ.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLZ")

        If EncPolLowZ.Checked = True Then
            tempLong = BitAND(tempLong, 130047)
        End If

        SendReceiveCommander("POLZ=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 10 of POLU in the same way as the X handler.
    ''' </summary>
    Private Sub EncPolLowU_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolLowU.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLU")

        If EncPolLowU.Checked = True Then
            tempLong = BitAND(tempLong, 130047)
        End If

        SendReceiveCommander("POLU=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 10 (1024) of POLX. For example, 2048 becomes 3072. An uncheck event writes the
    ''' value back unchanged, so only a control turning on alters the bit.
    ''' </summary>
    Private Sub EncPolHighX_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolHighX.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLX")

        If EncPolHighX.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 10)
        End If

        SendReceiveCommander("POLX=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 10 of POLY, as the X handler does.
    ''' </summary>
    Private Sub EncPolHighY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolHighY.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLY")

        If EncPolHighY.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 10)
        End If

        SendReceiveCommander("POLY=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 10 of POLZ, as the X handler does.
    ''' </summary>
    Private Sub EncPolHighZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolHighZ.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLZ")

        If EncPolHighZ.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 10)
        End If

        SendReceiveCommander("POLZ=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 10 of POLU, as the X handler does.
    ''' </summary>
    Private Sub EncPolHighU_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncPolHighU.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLU")

        If EncPolHighU.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 10)
        End If

        SendReceiveCommander("POLU=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sends STORE. The reply is ignored, and the confirmation box is shown in every case. The
    ''' button is reachable only in the expanded view.
    ''' </summary>
    Private Sub PerformStore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PerformStore.Click
        SendReceiveCommander("STORE")

        MessageBox.Show("Settings stored to Flash.  Restart may be required before some settings take effect.", "Store to Flash", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Sends one fixed command for the X axis and ignores the reply. The Y, Z and U buttons below
    ''' do the same for their axes.
    ''' </summary>
    Private Sub ClearX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearX.Click
        SendReceiveCommander("CLRX")
    End Sub

    Private Sub ClearY_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearY.Click
        SendReceiveCommander("CLRY")
    End Sub

    Private Sub ClearZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearZ.Click
        SendReceiveCommander("CLRZ")
    End Sub
    Private Sub ClearU_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearU.Click
        SendReceiveCommander("CLRU")
    End Sub

    ''' <summary>
    ''' Writes 0 to the axis's E value. The control shows the new reading after the next step-0
    ''' tick.
    ''' </summary>
    Private Sub btnClearX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearX.Click
        SendReceiveCommander("EX=0")
    End Sub

    Private Sub btnClearY_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearY.Click
        SendReceiveCommander("EY=0")
    End Sub

    Private Sub btnClearZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearZ.Click
        SendReceiveCommander("EZ=0")
    End Sub
    Private Sub btnClearU_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearU.Click
        SendReceiveCommander("EU=0")
    End Sub

    ''' <summary>
    ''' Reloads every editable setting of the expanded view from the device. It is called only from
    ''' step 2 of the timer while the expanded view is open. The first error ends the method quietly
    ''' at Exit_Line, so later controls keep their old values until a later cycle.
    ''' </summary>
    Private Sub UpdateEncoderStatusLogic()
        Dim temp As String
        Dim tempLong As Long

        On Error GoTo Exit_Line

        ' A row is skipped entirely while any of its four boxes has focus, so unfinished typing is
        ' not replaced by the device's value.
        If Not RatioHasFocus Then
            temp = SendReceiveCommander("SLRX")
            RatioX.Text = temp
            temp = SendReceiveCommander("SLRY")
            RatioY.Text = temp
            temp = SendReceiveCommander("SLRZ")
            RatioZ.Text = temp
            temp = SendReceiveCommander("SLRU")
            RatioU.Text = temp
        End If

        ' Skipped while any tolerance box has focus, for the same reason as the ratio row.
        If Not ToleranceHasFocus Then
            temp = SendReceiveCommander("SLTX")
            ToleranceX.Text = temp
            temp = SendReceiveCommander("SLTY")
            ToleranceY.Text = temp
            temp = SendReceiveCommander("SLTZ")
            ToleranceZ.Text = temp
            temp = SendReceiveCommander("SLTU")
            ToleranceU.Text = temp
        End If

        ' Skipped while any error box has focus.
        If Not ErrorHasFocus Then
            temp = SendReceiveCommander("SLEX")
            ErrorX.Text = temp
            temp = SendReceiveCommander("SLEY")
            ErrorY.Text = temp
            temp = SendReceiveCommander("SLEZ")
            ErrorZ.Text = temp
            temp = SendReceiveCommander("SLEU")
            ErrorU.Text = temp
        End If

        ' Skipped while any attempt box has focus.
        If Not AttemptHasFocus Then
            temp = SendReceiveCommander("SLAX")
            AttemptX.Text = temp
            temp = SendReceiveCommander("SLAY")
            AttemptY.Text = temp
            temp = SendReceiveCommander("SLAZ")
            AttemptZ.Text = temp
            temp = SendReceiveCommander("SLAU")
            AttemptU.Text = temp
        End If

        ' Only a reply of exactly 1 checks the box; 0 or any other number unchecks it. If this
        ' changes Checked, SNLEnableX_CheckedChanged runs and sends the X row back to the device.
        ' Setting the same state again raises no event.
        temp = SendReceiveCommander("SLX")
        tempLong = temp
        If tempLong = 1 Then
            SNLEnableX.Checked = True
        Else
            SNLEnableX.Checked = False
        End If
        temp = SendReceiveCommander("SLY")
        tempLong = temp
        If tempLong = 1 Then
            SNLEnableY.Checked = True
        Else
            SNLEnableY.Checked = False
        End If
        temp = SendReceiveCommander("SLZ")
        tempLong = temp
        If tempLong = 1 Then
            SNLEnableZ.Checked = True
        Else
            SNLEnableZ.Checked = False
        End If
        temp = SendReceiveCommander("SLU")
        tempLong = temp
        If tempLong = 1 Then
            SNLEnableU.Checked = True
        Else
            SNLEnableU.Checked = False
        End If

        ' Holds only bits 11 and 12 of the POL value, which always fit in an Integer.
        Dim tempPolInt As Integer
        temp = SendReceiveCommander("POLX")
        tempLong = temp

        ' Bit 10 decides which encoder polarity control is checked, and bit 13 decides which Z
        ' polarity control is checked. Checking one runs its handler, which reads POLX again and
        ' sets or clears the bit it already has, so the device gets back the value it held.
        If BitAND(tempLong, 1 << 10) = 1024 Then
            EncPolHighX.Checked = True
        Else
            EncPolLowX.Checked = True
        End If

        If BitAND(tempLong, 1 << 13) = 8192 Then
            ZPolHighX.Checked = True
        Else
            ZPolLowX.Checked = True
        End If

        ' The combo is left alone while its list is open, so the poll does not change the
        ' selection under the user. Mask 6144 keeps bits 11 and 12: for example, 11264 AND 6144 =
        ' 2048, which gives index 1. A changed index runs DecodeX_SelectedIndexChanged, which
        ' writes the same two bits back.
        If DecodeX.DroppedDown = False Then
            tempPolInt = BitAND(tempLong, 6144)
            If tempPolInt = 0 Then
                DecodeX.SelectedIndex = 0
            ElseIf tempPolInt = 2048 Then
                DecodeX.SelectedIndex = 1
            ElseIf tempPolInt = 4096 Then
                DecodeX.SelectedIndex = 2
            Else
                DecodeX.SelectedIndex = 3
            End If
        End If

        ' Same decoding for POLY: bit 10, bit 13, and bits 11 and 12 for the combo.
        temp = SendReceiveCommander("POLY")
        tempLong = temp

        If BitAND(tempLong, 1 << 10) = 1024 Then
            EncPolHighY.Checked = True
        Else
            EncPolLowY.Checked = True
        End If
        If BitAND(tempLong, 1 << 13) = 8192 Then
            ZPolHighY.Checked = True
        Else
            ZPolLowY.Checked = True
        End If
        If DecodeY.DroppedDown = False Then
            tempPolInt = BitAND(tempLong, 6144)
            If tempPolInt = 0 Then
                DecodeY.SelectedIndex = 0
            ElseIf tempPolInt = 2048 Then
                DecodeY.SelectedIndex = 1
            ElseIf tempPolInt = 4096 Then
                DecodeY.SelectedIndex = 2
            Else
                DecodeY.SelectedIndex = 3
            End If
        End If

        ' Same decoding for POLZ.
        temp = SendReceiveCommander("POLZ")
        tempLong = temp

        If BitAND(tempLong, 1 << 10) = 1024 Then
            EncPolHighZ.Checked = True
        Else
            EncPolLowZ.Checked = True
        End If

        If BitAND(tempLong, 1 << 13) = 8192 Then
            ZPolHighZ.Checked = True
        Else
            ZPolLowZ.Checked = True
        End If

        If DecodeZ.DroppedDown = False Then
            tempPolInt = BitAND(tempLong, 6144)
            If tempPolInt = 0 Then
                DecodeZ.SelectedIndex = 0
            ElseIf tempPolInt = 2048 Then
                DecodeZ.SelectedIndex = 1
            ElseIf tempPolInt = 4096 Then
                DecodeZ.SelectedIndex = 2
            Else
                DecodeZ.SelectedIndex = 3
            End If
        End If

        ' Same decoding for POLU.
        temp = SendReceiveCommander("POLU")
        tempLong = temp
        If BitAND(tempLong, 1 << 10) = 1024 Then
            EncPolHighU.Checked = True
        Else
            EncPolLowU.Checked = True
        End If

        If BitAND(tempLong, 1 << 13) = 8192 Then
            ZPolHighU.Checked = True
        Else
            ZPolLowU.Checked = True
        End If

        If DecodeU.DroppedDown = False Then
            tempPolInt = BitAND(tempLong, 6144)
            If tempPolInt = 0 Then
                DecodeU.SelectedIndex = 0
            ElseIf tempPolInt = 2048 Then
                DecodeU.SelectedIndex = 1
            ElseIf tempPolInt = 4096 Then
                DecodeU.SelectedIndex = 2
            Else
                DecodeU.SelectedIndex = 3
            End If
        End If

' Errors and normal completion both end here and return normally, so the calling tick still
' advances its step.
Exit_Line:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sets bit 13 (8192) of POLX. For example, 2048 becomes 10240. An uncheck event writes the
    ''' value back unchanged.
    ''' </summary>
    Private Sub ZPolHighX_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolHighX.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLX")

        If ZPolHighX.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 13)
        End If

        SendReceiveCommander("POLX=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 13 of POLY, as the X handler does.
    ''' </summary>
    Private Sub ZPolHighY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolHighY.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLY")

        If ZPolHighY.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 13)
        End If

        SendReceiveCommander("POLY=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 13 of POLZ, as the X handler does.
    ''' </summary>
    Private Sub ZPolHighZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolHighZ.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLZ")

        If ZPolHighZ.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 13)
        End If

        SendReceiveCommander("POLZ=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Sets bit 13 of POLU, as the X handler does.
    ''' </summary>
    Private Sub ZPolHighU_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolHighU.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLU")

        If ZPolHighU.Checked = True Then
            tempLong = BitOR(tempLong, 1 << 13)
        End If

        SendReceiveCommander("POLU=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 13 of POLX. 122879 is 131071 minus 8192, so 10240 (8192 + 2048) becomes 2048. Any
    ''' bit above 16 is cleared as well.
    ''' </summary>
    Private Sub ZPolLowX_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolLowX.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLX")

        If ZPolLowX.Checked = True Then
            tempLong = BitAND(tempLong, 122879)
        End If

        SendReceiveCommander("POLX=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 13 of POLY with the same mask.
    ''' </summary>
    Private Sub ZPolLowY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolLowY.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLY")

        If ZPolLowY.Checked = True Then
            tempLong = BitAND(tempLong, 122879)
        End If

        SendReceiveCommander("POLY=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 13 of POLZ with the same mask.
    ''' </summary>
    Private Sub ZPolLowZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolLowZ.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLZ")

        If ZPolLowZ.Checked = True Then
            tempLong = BitAND(tempLong, 122879)
        End If

        SendReceiveCommander("POLZ=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Clears bit 13 of POLU with the same mask.
    ''' </summary>
    Private Sub ZPolLowU_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ZPolLowU.CheckedChanged
        Dim tempLong As Long
        tempLong = SendReceiveCommander("POLU")

        If ZPolLowU.Checked = True Then
            tempLong = BitAND(tempLong, 122879)
        End If

        SendReceiveCommander("POLU=" + Str(tempLong))
    End Sub

    ''' <summary>
    ''' Marks the ratio row as being edited, so the refresh skips all four ratio boxes, not just X.
    ''' </summary>
    Private Sub RatioX_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioX.GotFocus
        RatioHasFocus = True
    End Sub
    ''' <summary>
    ''' Sends the edited ratio and clears the row flag. With the enable box unchecked, it sends this
    ''' one value and then the disable command. With the box checked, it resends all four X settings
    ''' and then the enable command, in the same order as SNLEnableX_CheckedChanged. For example,
    ''' RatioX holding 2 with the box checked sends SLRX=2, then SLTX, SLEX and SLAX from their
    ''' boxes, then SLX=1.
    ''' </summary>
    Private Sub RatioX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioX.LostFocus
        If SNLEnableX.Checked = False Then
            SendReceiveCommander("SLRX=" + RatioX.Text)
            SendReceiveCommander("SLX=0")
        Else
            SendReceiveCommander("SLRX=" + RatioX.Text)
            SendReceiveCommander("SLTX=" + ToleranceX.Text)
            SendReceiveCommander("SLEX=" + ErrorX.Text)
            SendReceiveCommander("SLAX=" + AttemptX.Text)
            SendReceiveCommander("SLX=1")
        End If
        RatioHasFocus = False
    End Sub
    ''' <summary>
    ''' Shares RatioHasFocus with the other axes, so focus here also pauses the X, Z and U ratio
    ''' refresh.
    ''' </summary>
    Private Sub RatioY_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioY.GotFocus
        RatioHasFocus = True
    End Sub

    ''' <summary>
    ''' Sets the same shared ratio flag for the Z box.
    ''' </summary>
    Private Sub RatioZ_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioZ.GotFocus
        RatioHasFocus = True
    End Sub

    ''' <summary>
    ''' Sets the same shared ratio flag for the U box.
    ''' </summary>
    Private Sub RatioU_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioU.GotFocus
        RatioHasFocus = True
    End Sub
    ''' <summary>
    ''' Same send rules as RatioX_LostFocus for the Y row. Clearing the shared flag lets the refresh
    ''' reload all four ratio boxes again.
    ''' </summary>
    Private Sub RatioY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioY.LostFocus
        If SNLEnableY.Checked = False Then
            SendReceiveCommander("SLRY=" + RatioY.Text)
            SendReceiveCommander("SLY=0")
        Else
            SendReceiveCommander("SLRY=" + RatioY.Text)
            SendReceiveCommander("SLTY=" + ToleranceY.Text)
            SendReceiveCommander("SLEY=" + ErrorY.Text)
            SendReceiveCommander("SLAY=" + AttemptY.Text)
            SendReceiveCommander("SLY=1")
        End If
        RatioHasFocus = False
    End Sub
    ''' <summary>
    ''' Same send rules as RatioX_LostFocus for the Z row.
    ''' </summary>
    Private Sub RatioZ_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioZ.LostFocus
        If SNLEnableZ.Checked = False Then
            SendReceiveCommander("SLRZ=" + RatioZ.Text)
            SendReceiveCommander("SLZ=0")
        Else
            SendReceiveCommander("SLRZ=" + RatioZ.Text)
            SendReceiveCommander("SLTZ=" + ToleranceZ.Text)
            SendReceiveCommander("SLEZ=" + ErrorZ.Text)
            SendReceiveCommander("SLAZ=" + AttemptZ.Text)
            SendReceiveCommander("SLZ=1")
        End If
        RatioHasFocus = False
    End Sub
    ''' <summary>
    ''' Same send rules as RatioX_LostFocus for the U row.
    ''' </summary>
    Private Sub RatioU_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RatioU.LostFocus
        If SNLEnableU.Checked = False Then
            SendReceiveCommander("SLRU=" + RatioU.Text)
            SendReceiveCommander("SLU=0")
        Else
            SendReceiveCommander("SLRU=" + RatioU.Text)
            SendReceiveCommander("SLTU=" + ToleranceU.Text)
            SendReceiveCommander("SLEU=" + ErrorU.Text)
            SendReceiveCommander("SLAU=" + AttemptU.Text)
            SendReceiveCommander("SLU=1")
        End If
        RatioHasFocus = False
    End Sub

    ''' <summary>
    ''' Pauses the refresh of all four tolerance boxes while this one is edited.
    ''' </summary>
    Private Sub ToleranceX_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceX.GotFocus
        ToleranceHasFocus = True
    End Sub

    ''' <summary>
    ''' Sets the shared tolerance flag for the Y box.
    ''' </summary>
    Private Sub ToleranceY_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceY.GotFocus
        ToleranceHasFocus = True
    End Sub

    ''' <summary>
    ''' Sets the shared tolerance flag for the Z box.
    ''' </summary>
    Private Sub ToleranceZ_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceZ.GotFocus
        ToleranceHasFocus = True
    End Sub
    ''' <summary>
    ''' Sets the shared tolerance flag for the U box.
    ''' </summary>
    Private Sub ToleranceU_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceU.GotFocus
        ToleranceHasFocus = True
    End Sub


    ''' <summary>
    ''' With enable unchecked, sends only the X tolerance and the disable command. With it checked,
    ''' sends the full X row with enable last. Then it clears the tolerance flag so the refresh
    ''' resumes.
    ''' </summary>
    Private Sub ToleranceX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceX.LostFocus
        If SNLEnableX.Checked = False Then
            SendReceiveCommander("SLTX=" + ToleranceX.Text)
            SendReceiveCommander("SLX=0")
        Else
            SendReceiveCommander("SLRX=" + RatioX.Text)
            SendReceiveCommander("SLTX=" + ToleranceX.Text)
            SendReceiveCommander("SLEX=" + ErrorX.Text)
            SendReceiveCommander("SLAX=" + AttemptX.Text)
            SendReceiveCommander("SLX=1")
        End If
        ToleranceHasFocus = False
    End Sub

    ''' <summary>
    ''' Same rules as ToleranceX_LostFocus for the Y row.
    ''' </summary>
    Private Sub ToleranceY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceY.LostFocus
        If SNLEnableY.Checked = False Then
            SendReceiveCommander("SLTY=" + ToleranceY.Text)
            SendReceiveCommander("SLY=0")
        Else
            SendReceiveCommander("SLRY=" + RatioY.Text)
            SendReceiveCommander("SLTY=" + ToleranceY.Text)
            SendReceiveCommander("SLEY=" + ErrorY.Text)
            SendReceiveCommander("SLAY=" + AttemptY.Text)
            SendReceiveCommander("SLY=1")
        End If
        ToleranceHasFocus = False
    End Sub

    ''' <summary>
    ''' Same rules as ToleranceX_LostFocus for the Z row.
    ''' </summary>
    Private Sub ToleranceZ_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceZ.LostFocus
        If SNLEnableZ.Checked = False Then
            SendReceiveCommander("SLTZ=" + ToleranceZ.Text)
            SendReceiveCommander("SLZ=0")
        Else
            SendReceiveCommander("SLRZ=" + RatioZ.Text)
            SendReceiveCommander("SLTZ=" + ToleranceZ.Text)
            SendReceiveCommander("SLEZ=" + ErrorZ.Text)
            SendReceiveCommander("SLAZ=" + AttemptZ.Text)
            SendReceiveCommander("SLZ=1")
        End If
        ToleranceHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as ToleranceX_LostFocus for the U row.
    ''' </summary>
    Private Sub ToleranceU_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToleranceU.LostFocus
        If SNLEnableU.Checked = False Then
            SendReceiveCommander("SLTU=" + ToleranceU.Text)
            SendReceiveCommander("SLU=0")
        Else
            SendReceiveCommander("SLRU=" + RatioU.Text)
            SendReceiveCommander("SLTU=" + ToleranceU.Text)
            SendReceiveCommander("SLEU=" + ErrorU.Text)
            SendReceiveCommander("SLAU=" + AttemptU.Text)
            SendReceiveCommander("SLU=1")
        End If
        ToleranceHasFocus = False
    End Sub

    ''' <summary>
    ''' Pauses the refresh of all four error boxes while this one is edited.
    ''' </summary>
    Private Sub ErrorX_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorX.GotFocus
        ErrorHasFocus = True
    End Sub

    ''' <summary>
    ''' Sets the shared error flag for the Y box.
    ''' </summary>
    Private Sub ErrorY_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorY.GotFocus
        ErrorHasFocus = True
    End Sub

    ''' <summary>
    ''' Sets the shared error flag for the Z box.
    ''' </summary>
    Private Sub ErrorZ_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorZ.GotFocus
        ErrorHasFocus = True
    End Sub
    ''' <summary>
    ''' Sets the shared error flag for the U box.
    ''' </summary>
    Private Sub ErrorU_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorU.GotFocus
        ErrorHasFocus = True
    End Sub

    ''' <summary>
    ''' With enable unchecked, sends only the X error value and the disable command. With it
    ''' checked, resends all four X settings with enable last. Then it clears the error flag.
    ''' </summary>
    Private Sub ErrorX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorX.LostFocus
        If SNLEnableX.Checked = False Then
            SendReceiveCommander("SLEX=" + ErrorX.Text)
            SendReceiveCommander("SLX=0")
        Else
            SendReceiveCommander("SLRX=" + RatioX.Text)
            SendReceiveCommander("SLTX=" + ToleranceX.Text)
            SendReceiveCommander("SLEX=" + ErrorX.Text)
            SendReceiveCommander("SLAX=" + AttemptX.Text)
            SendReceiveCommander("SLX=1")
        End If
        ErrorHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as ErrorX_LostFocus for the Y row.
    ''' </summary>
    Private Sub ErrorY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorY.LostFocus
        If SNLEnableY.Checked = False Then
            SendReceiveCommander("SLEY=" + ErrorY.Text)
            SendReceiveCommander("SLY=0")
        Else
            SendReceiveCommander("SLRY=" + RatioY.Text)
            SendReceiveCommander("SLTY=" + ToleranceY.Text)
            SendReceiveCommander("SLEY=" + ErrorY.Text)
            SendReceiveCommander("SLAY=" + AttemptY.Text)
            SendReceiveCommander("SLY=1")
        End If
        ErrorHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as ErrorX_LostFocus for the Z row.
    ''' </summary>
    Private Sub ErrorZ_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorZ.LostFocus
        If SNLEnableZ.Checked = False Then
            SendReceiveCommander("SLEZ=" + ErrorZ.Text)
            SendReceiveCommander("SLZ=0")
        Else
            SendReceiveCommander("SLRZ=" + RatioZ.Text)
            SendReceiveCommander("SLTZ=" + ToleranceZ.Text)
            SendReceiveCommander("SLEZ=" + ErrorZ.Text)
            SendReceiveCommander("SLAZ=" + AttemptZ.Text)
            SendReceiveCommander("SLZ=1")
        End If
        ErrorHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as ErrorX_LostFocus for the U row.
    ''' </summary>
    Private Sub ErrorU_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ErrorU.LostFocus
        If SNLEnableU.Checked = False Then
            SendReceiveCommander("SLEU=" + ErrorU.Text)
            SendReceiveCommander("SLU=0")
        Else
            SendReceiveCommander("SLRU=" + RatioU.Text)
            SendReceiveCommander("SLTU=" + ToleranceU.Text)
            SendReceiveCommander("SLEU=" + ErrorU.Text)
            SendReceiveCommander("SLAU=" + AttemptU.Text)
            SendReceiveCommander("SLU=1")
        End If
        ErrorHasFocus = False
    End Sub

    ''' <summary>
    ''' Pauses the refresh of all four attempt boxes while this one is edited.
    ''' </summary>
    Private Sub AttemptX_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptX.GotFocus
        AttemptHasFocus = True
    End Sub
    ''' <summary>
    ''' Sets the shared attempt flag for the Y box.
    ''' </summary>
    Private Sub AttemptY_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptY.GotFocus
        AttemptHasFocus = True
    End Sub
    ''' <summary>
    ''' Sets the shared attempt flag for the Z box.
    ''' </summary>
    Private Sub AttemptZ_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptZ.GotFocus
        AttemptHasFocus = True
    End Sub
    ''' <summary>
    ''' Sets the shared attempt flag for the U box.
    ''' </summary>
    Private Sub AttemptU_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptU.GotFocus
        AttemptHasFocus = True
    End Sub

    ''' <summary>
    ''' With enable unchecked, sends only the X attempt value and the disable command. With it
    ''' checked, resends all four X settings with enable last. Then it clears the attempt flag.
    ''' </summary>
    Private Sub AttemptX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptX.LostFocus
        If SNLEnableX.Checked = False Then
            SendReceiveCommander("SLAX=" + AttemptX.Text)
            SendReceiveCommander("SLX=0")
        Else
            SendReceiveCommander("SLRX=" + RatioX.Text)
            SendReceiveCommander("SLTX=" + ToleranceX.Text)
            SendReceiveCommander("SLEX=" + ErrorX.Text)
            SendReceiveCommander("SLAX=" + AttemptX.Text)
            SendReceiveCommander("SLX=1")
        End If
        AttemptHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as AttemptX_LostFocus for the Y row.
    ''' </summary>
    Private Sub AttemptY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptY.LostFocus
        If SNLEnableY.Checked = False Then
            SendReceiveCommander("SLAY=" + AttemptY.Text)
            SendReceiveCommander("SLY=0")
        Else
            SendReceiveCommander("SLRY=" + RatioY.Text)
            SendReceiveCommander("SLTY=" + ToleranceY.Text)
            SendReceiveCommander("SLEY=" + ErrorY.Text)
            SendReceiveCommander("SLAY=" + AttemptY.Text)
            SendReceiveCommander("SLY=1")
        End If
        AttemptHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as AttemptX_LostFocus for the Z row.
    ''' </summary>
    Private Sub AttemptZ_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptZ.LostFocus
        If SNLEnableZ.Checked = False Then
            SendReceiveCommander("SLAZ=" + AttemptZ.Text)
            SendReceiveCommander("SLZ=0")
        Else
            SendReceiveCommander("SLRZ=" + RatioZ.Text)
            SendReceiveCommander("SLTZ=" + ToleranceZ.Text)
            SendReceiveCommander("SLEZ=" + ErrorZ.Text)
            SendReceiveCommander("SLAZ=" + AttemptZ.Text)
            SendReceiveCommander("SLZ=1")
        End If
        AttemptHasFocus = False
    End Sub
    ''' <summary>
    ''' Same rules as AttemptX_LostFocus for the U row.
    ''' </summary>
    Private Sub AttemptU_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles AttemptU.LostFocus
        If SNLEnableU.Checked = False Then
            SendReceiveCommander("SLAU=" + AttemptU.Text)
            SendReceiveCommander("SLU=0")
        Else
            SendReceiveCommander("SLRU=" + RatioU.Text)
            SendReceiveCommander("SLTU=" + ToleranceU.Text)
            SendReceiveCommander("SLEU=" + ErrorU.Text)
            SendReceiveCommander("SLAU=" + AttemptU.Text)
            SendReceiveCommander("SLU=1")
        End If
        AttemptHasFocus = False
    End Sub

End Class
