' Keeps the digital I/O form's settings controls and a connected controller in step by exchanging
' short text commands through SendReceiveCommander. User-driven handlers turn check boxes, radio
' buttons, track bars and text boxes into commands for latch enables, input polarity, PWM values
' and per-axis sync windows. UpdateIOLogic works in the other direction: it reads the same
' settings back and repaints the controls. The two directions share state. The SYncWindMinMAxFocus
' and SyncPositionHasFocus flags stop a refresh from overwriting fields being edited. Setting a
' Checked property inside UpdateIOLogic raises the matching CheckedChanged handler, which can send
' a command back to the device. syncConfigSet writes sync modes using the inverse of the index
' table that UpdateIOLogic uses to decode them, so the two tables must change together.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic.DateAndTime
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Partial Public Class frmDigitalIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the Z-axis sync window on or off. The VER reply is asked for first, and a check is
    ''' undone unless HidName contains "CMD-4CR" and that reply converts to 125 or more. Enabling
    ''' needs both limit boxes filled, numeric, different and ordered. On success the maximum is
    ''' sent before the minimum, then SYNWOZ. Any uncheck sends SYNWFZ. Example: minimum "10" and
    ''' maximum "200" send MAX 200, then MIN 10, then SYNWOZ.
    ''' </summary>
    Private Sub SYNCWOZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNCWOZ.CheckedChanged
        Dim command As String
        Dim reply As String
        Dim maxsyn As Integer
        Dim minsyn As Integer

        command = "VER"
        reply = SendReceiveCommander(command)
        If (InStr(HidName, "CMD-4CR") = 0) Or (CInt(reply) < 125) Then
            If SYNCWOZ.Checked Then
                MsgBox("Sync Window is not supported on this device.")
                ' Setting Checked back to False raises this handler again when the state changes,
                ' and that inner call takes the off path and sends SYNWFZ. The outer call then
                ' carries on to the same off path below.
                SYNCWOZ.Checked = False
            End If
        End If

        If SYNCWOZ.Checked Then
            ' Equal text in both boxes is rejected, so a window such as 50 to 50 cannot be
            ' enabled. The test compares strings, so "50" and "050" are not caught here.
            If (SYNMAXZ.Text = SYNMINZ.Text) Or (SYNMAXZ.Text = "") Or (SYNMINZ.Text = "") Then
                MsgBox("Please enter the Sync Window Minimum and Maximum before enabling the Sync window.")
                SYNCWOZ.Checked = False
                Exit Sub
            End If
            ' IsNumeric also accepts decimal text, which CInt then rounds, so a minimum of "12.7"
            ' is used as 13.
            If Not IsNumeric(SYNMINZ.Text) Or Not IsNumeric(SYNMAXZ.Text) Then
                MsgBox("Please enter numeric Sync Window Minimum and Maximum values before enabling the Sync window.")
                SYNCWOZ.Checked = False
                Exit Sub
            End If
            minsyn = CInt(SYNMINZ.Text)

            ' Limits are compared as integers. Minimum 100 with maximum 50 stops here, and
            ' unchecking re-enters the handler as described above.
            If (CInt(SYNMAXZ.Text) < minsyn) Then
                MsgBox("Sync Window Minimum is larger than Sync Window Maximum please correct before enabling the Sync window.")
                SYNCWOZ.Checked = False
                Exit Sub
            End If
            maxsyn = CInt(SYNMAXZ.Text)
            ' Both limits are written again even if the Leave handlers already sent them, so the
            ' device holds the box values present at the moment the window is switched on.
            SyncSet("Z", "MAX", maxsyn)
            minsyn = CInt(SYNMINZ.Text)
            SyncSet("Z", "MIN", minsyn)
            command = "SYNWOZ"
        Else
            command = "SYNWFZ"

        End If
        ' The reply to the on or off command is not inspected.
        reply = SendReceiveCommander(command)
    End Sub

    ''' <summary>
    ''' Same flow as the Z handler, using the U limit boxes and the SYNWOU and SYNWFU commands. It
    ''' has the same version gate and the same re-entry when Checked is reset to False.
    ''' </summary>
    Private Sub SYNCWOU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNCWOU.CheckedChanged
        Dim command As String
        Dim reply As String
        Dim maxsyn As Integer
        Dim minsyn As Integer

        command = "VER"
        reply = SendReceiveCommander(command)
        If (InStr(HidName, "CMD-4CR") = 0) Or (CInt(reply) < 125) Then
            If SYNCWOU.Checked Then
                MsgBox("Sync Window is not supported on this device.")
                SYNCWOU.Checked = False
            End If
        End If

        If SYNCWOU.Checked Then
            If (SYNMAXU.Text = SYNMINU.Text) Or (SYNMAXU.Text = "") Or (SYNMINU.Text = "") Then
                MsgBox("Please enter the Sync Window Minimum and Maximum before enabling the Sync window.")
                SYNCWOU.Checked = False
                Exit Sub
            End If
            If Not IsNumeric(SYNMINU.Text) Or Not IsNumeric(SYNMAXU.Text) Then
                MsgBox("Please enter numeric Sync Window Minimum and Maximum values before enabling the Sync window.")
                SYNCWOU.Checked = False
                Exit Sub
            End If
            minsyn = CInt(SYNMINU.Text)

            If (CInt(SYNMAXU.Text) < minsyn) Then
                MsgBox("Sync Window Minimum is larger than Sync Window Maximum please correct before enabling the Sync window.")
                SYNCWOU.Checked = False
                Exit Sub
            End If
            maxsyn = CInt(SYNMAXU.Text)
            ' As for Z, the maximum is written before the minimum, and the window command follows
            ' only after both are sent.
            SyncSet("U", "MAX", maxsyn)
            minsyn = CInt(SYNMINU.Text)
            SyncSet("U", "MIN", minsyn)
            command = "SYNWOU"
        Else
            command = "SYNWFU"

        End If
        reply = SendReceiveCommander(command)
    End Sub


    ''' <summary>
    ''' Entering any limit box sets SYncWindMinMAxFocus. While the flag is set, UpdateIOLogic skips
    ''' its whole block of limit reads and window-control enabling, so a refresh does not replace
    ''' text the user is typing.
    ''' </summary>
    Private Sub SYNMAXX_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXX.Enter
        SYncWindMinMAxFocus = True
    End Sub
    Private Sub SYNMAXU_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXU.Enter
        SYncWindMinMAxFocus = True
    End Sub
    Private Sub SYNMAXY_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXY.Enter
        SYncWindMinMAxFocus = True
    End Sub
    Private Sub SYNMAXZ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXZ.Enter
        SYncWindMinMAxFocus = True
    End Sub

    ''' <summary>
    ''' Leaving a maximum box sends its value at once. Empty or non-numeric text sends nothing, and
    ''' the focus flag is cleared either way so refreshes resume. Decimal text is rounded by CInt,
    ''' for example "7.6" is sent as 8.
    ''' </summary>
    Private Sub SYNMAXX_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXX.Leave
        Dim maxsyn As Integer

        If IsNumeric(SYNMAXX.Text) Then
            maxsyn = CInt(SYNMAXX.Text)
            SyncSet("X", "MAX", maxsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub

    Private Sub SYNMAXY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXY.Leave
        Dim maxsyn As Integer

        If IsNumeric(SYNMAXY.Text) Then
            maxsyn = CInt(SYNMAXY.Text)
            SyncSet("Y", "MAX", maxsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub

    Private Sub SYNMAXZ_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXZ.Leave
        Dim maxsyn As Integer

        If IsNumeric(SYNMAXZ.Text) Then
            maxsyn = CInt(SYNMAXZ.Text)
            SyncSet("Z", "MAX", maxsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub
    Private Sub SYNMAXU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMAXU.Leave
        Dim maxsyn As Integer

        If IsNumeric(SYNMAXU.Text) Then
            maxsyn = CInt(SYNMAXU.Text)
            SyncSet("U", "MAX", maxsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub

    Private Sub SYNMINX_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINX.Enter
        SYncWindMinMAxFocus = True
    End Sub
    Private Sub SYNMINY_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINY.Enter
        SYncWindMinMAxFocus = True
    End Sub
    Private Sub SYNMINZ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINZ.Enter
        SYncWindMinMAxFocus = True
    End Sub
    Private Sub SYNMINU_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINU.Enter
        SYncWindMinMAxFocus = True
    End Sub

    ''' <summary>
    ''' Minimum boxes behave like the maximum boxes above. No check against the matching maximum is
    ''' made on leaving; the ordering rule is applied only when a sync window check box is turned
    ''' on.
    ''' </summary>
    Private Sub SYNMINX_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINX.Leave
        Dim minsyn As Integer

        If IsNumeric(SYNMINX.Text) Then
            minsyn = CInt(SYNMINX.Text)
            SyncSet("X", "MIN", minsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub

    Private Sub SYNMINY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINY.Leave
        Dim minsyn As Integer

        If IsNumeric(SYNMINY.Text) Then
            minsyn = CInt(SYNMINY.Text)
            SyncSet("Y", "MIN", minsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub

    Private Sub SYNMINZ_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINZ.Leave
        Dim minsyn As Integer

        If IsNumeric(SYNMINZ.Text) Then
            minsyn = CInt(SYNMINZ.Text)
            SyncSet("Z", "MIN", minsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub

    Private Sub SYNMINU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYNMINU.Leave
        Dim minsyn As Integer

        If IsNumeric(SYNMINU.Text) Then
            minsyn = CInt(SYNMINU.Text)
            SyncSet("U", "MIN", minsyn)
        End If
        SYncWindMinMAxFocus = False
    End Sub
    ''' <summary>
    ''' Each polarity button sends only when it becomes checked, and nothing is sent when it is
    ''' cleared. DIP=0 matches the state that UpdateIOLogic shows with DIPolLow, and DIP=1 matches
    ''' DIPolHigh.
    ''' </summary>
    Private Sub DIPolLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIPolLow.CheckedChanged

        If (DIPolLow.Checked) Then
            SendReceiveCommander("DIP=0")
        End If

    End Sub

    Private Sub DIPolHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIPolHigh.CheckedChanged

        If (DIPolHigh.Checked) Then
            SendReceiveCommander("DIP=1")
        End If

    End Sub
    ''' <summary>
    ''' Only the X latch also relabels DI_Latch, switching between "Digital In" and "Latch In".
    ''' Changes made by UpdateIOLogic run this handler too and resend LTX to the device.
    ''' </summary>
    Private Sub LatchEnableX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchEnableX.CheckedChanged
        Dim command As String

        If Not LatchEnableX.Checked Then

            command = "LTX=0"
            DI_Latch.Text = "Digital In"

        Else

            command = "LTX=1"
            DI_Latch.Text = "Latch In"

        End If
        SendReceiveCommander(command)

    End Sub

    ''' <summary>
    ''' The Y, Z and U latch handlers send LTY, LTZ or LTU with 1 for checked and 0 for cleared,
    ''' without touching any label.
    ''' </summary>
    Private Sub LatchEnableY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchEnableY.CheckedChanged
        Dim command As String

        If Not LatchEnableY.Checked Then

            command = "LTY=0"
        Else

            command = "LTY=1"
        End If
        SendReceiveCommander(command)
    End Sub


    Private Sub LatchEnableZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchEnableZ.CheckedChanged
        Dim command As String

        If Not LatchEnableZ.Checked Then

            command = "LTZ=0"
        Else

            command = "LTZ=1"
        End If
        SendReceiveCommander(command)
    End Sub

    Private Sub LatchEnableU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchEnableU.CheckedChanged
        Dim command As String

        If Not LatchEnableU.Checked Then

            command = "LTU=0"
        Else

            command = "LTU=1"
        End If
        SendReceiveCommander(command)
    End Sub

    ''' <summary>
    ''' Every Scroll event sends the current position, so one drag can send several commands.
    ''' Example: position 128 sends "PWM1=128".
    ''' </summary>
    Private Sub PWM1TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWM1TrackBar.Scroll

        Dim trackbarval As Int64


        trackbarval = PWM1TrackBar.Value
        SendReceiveCommander("PWM1=" & trackbarval)
    End Sub


    Private Sub PWM2TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWM2TrackBar.Scroll

        Dim trackbarval As Int64


        trackbarval = PWM2TrackBar.Value
        SendReceiveCommander("PWM2=" & trackbarval)

    End Sub

    ''' <summary>
    ''' Toggles the form between the compact size in widthDIO and heightDIO and the expanded size in
    ''' widthExpandDIO and heightExpandDIO. PerformStore, Label20, DOBOOT1 and DOBOOT2 are shown
    ''' only when expanded.
    ''' </summary>
    Private Sub ExpandDigitalIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandDigitalIO.Click

        If (digitalIOExpand = False) Then

            ' When communicationType is 2 and baud is under 57600, a request to expand is refused.
            ' The form is forced to its compact layout and the tooltip states the baud requirement
            ' instead.
            If ((communicationType = 2) And (baud < 57600)) Then
                Me.Width = CInt(widthDIO)
                Me.Height = CInt(heightDIO)
                digitalIOExpand = False
                PerformStore.Enabled = False
                PerformStore.Visible = False
                Label20.Visible = False
                DOBOOT1.Visible = False
                DOBOOT2.Visible = False
                ToolTip1.SetToolTip(ExpandDigitalIO, "Baud rate must be 57600 or larger to use advanced controls")
            Else
                Me.Width = CInt(widthExpandDIO)
                Me.Height = CInt(heightExpandDIO)
                digitalIOExpand = True
                PerformStore.Enabled = True
                PerformStore.Visible = True
                Label20.Visible = True
                DOBOOT1.Visible = True
                DOBOOT2.Visible = True
            End If
        Else
            Me.Width = CInt(widthDIO)
            Me.Height = CInt(heightDIO)
            digitalIOExpand = False
            PerformStore.Enabled = False
            PerformStore.Visible = False
            Label20.Visible = False
            DOBOOT1.Visible = False
            DOBOOT2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The STORE reply is not inspected, so the confirmation box appears whatever the device
    ''' answered.
    ''' </summary>
    Private Sub PerformStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerformStore.Click
        Dim reply As String
        reply = SendReceiveCommander("STORE")
        MessageBox.Show("Settings stored to Flash.  Restart may be required before some settings take effect.", "Store to Flash", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Returns True only when the other object is a frmDigitalIO whose heightDIO equals this one's,
    ''' compared through the default object comparer. Any other object, including Nothing, gives
    ''' False.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        Dim p As frmDigitalIO
        p = TryCast(obj, frmDigitalIO)
        If (p IsNot Nothing) Then
            Return (EqualityComparer(Of Object).Default.Equals(heightDIO, p.heightDIO))
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads latch, boot output, polarity and sync settings from the controller and repaints the
    ''' matching controls. It does nothing while ComStatus is false. Any runtime error, such as CInt
    ''' on a reply that is not a number, jumps to IOError and ends the refresh, so controls after
    ''' the failing read keep their previous state.
    ''' </summary>
    Private Sub UpdateIOLogic()
        Dim reply As String
        Dim val As Integer
        Dim synswitches As Boolean

        synswitches = False 'to disable the buttons for output polarity when synchronizing any axis.
        On Error GoTo IOError
        If ComStatus Then
            If Not SYncWindMinMAxFocus Then
                ' Uses the index the combo holds now. SyncConfigX is only updated from the device
                ' further down, so a mode change read from the device reaches these fields on the
                ' next call. Indexes from 5 up, which include the WL and WH modes at 5 and 6,
                ' enable the limits and load them from the device.
                If (SyncConfigX.SelectedIndex >= 5) Then
                    SYNMAXX.Enabled = True
                    SYNMINX.Enabled = True
                    SYNCWOX.Enabled = True
                    SyncRead("X", "MIN", val)
                    SYNMINX.Text = CStr(val)
                    SyncRead("X", "MAX", val)
                    SYNMAXX.Text = CStr(val)

                Else
                    SYNMAXX.Enabled = False
                    SYNMINX.Enabled = False
                    SYNCWOX.Enabled = False
                End If
                If (SyncConfigY.SelectedIndex >= 5) Then
                    SYNMAXY.Enabled = True
                    SYNMINY.Enabled = True
                    SYNCWOY.Enabled = True
                    SyncRead("Y", "MIN", val)
                    SYNMINY.Text = CStr(val)
                    SyncRead("Y", "MAX", val)
                    SYNMAXY.Text = CStr(val)
                Else
                    SYNMAXY.Enabled = False
                    SYNMINY.Enabled = False
                    SYNCWOY.Enabled = False
                End If
                If (SyncConfigZ.SelectedIndex >= 5) Then
                    SYNMAXZ.Enabled = True
                    SYNMINZ.Enabled = True
                    SYNCWOZ.Enabled = True
                    SyncRead("Z", "MIN", val)
                    SYNMINZ.Text = CStr(val)
                    SyncRead("Z", "MAX", val)
                    SYNMAXZ.Text = CStr(val)
                Else
                    SYNMAXZ.Enabled = False
                    SYNMINZ.Enabled = False
                    SYNCWOZ.Enabled = False
                End If
                If (SyncConfigU.SelectedIndex >= 5) Then
                    SYNMAXU.Enabled = True
                    SYNMINU.Enabled = True
                    SYNCWOU.Enabled = True
                    SyncRead("U", "MIN", val)
                    SYNMINU.Text = CStr(val)
                    SyncRead("U", "MAX", val)
                    SYNMAXU.Text = CStr(val)
                Else
                    SYNMAXU.Enabled = False
                    SYNMINU.Enabled = False
                    SYNCWOU.Enabled = False

                End If
            End If
            ' A reply of 0 clears the latch box and any other number sets it. When the state
            ' changes, this raises LatchEnableX_CheckedChanged, which sends LTX back to the
            ' device.
            reply = SendReceiveCommander("LTSX")
            val = CInt(reply)
            If val = 0 Then
                LatchEnableX.Checked = False
            Else
                LatchEnableX.Checked = True
            End If
            If (LatchEnableX.Checked) Then
                LatchStatusX.Enabled = True
                LatchPositionX.Enabled = True
                LatchEncoderX.Enabled = True
                ' Inside this branch val is nonzero, so the text reads WAITING for 1 and LATCHED
                ' for any other value. Position and encoder are shown as the raw LTPX and LTEX
                ' reply text.
                If (val = 0) Then
                    LatchStatusX.Text = "DISABLED"
                ElseIf (val = 1) Then
                    LatchStatusX.Text = "WAITING"
                Else
                    LatchStatusX.Text = "LATCHED"
                End If
                reply = SendReceiveCommander("LTPX")
                LatchPositionX.Text = reply
                reply = SendReceiveCommander("LTEX")
                LatchEncoderX.Text = reply

            Else
                LatchStatusX.Enabled = False
                LatchPositionX.Enabled = False
                LatchEncoderX.Enabled = False
            End If

            'end x latch
            reply = SendReceiveCommander("LTSY")
            ' The Y, Z and U latches repeat the X steps with their own LTS, LTP and LTE commands
            ' and controls.
            val = CInt(reply)
            If val = 0 Then
                LatchEnableY.Checked = False
            Else
                LatchEnableY.Checked = True
            End If
            If (LatchEnableY.Checked) Then
                LatchStatusY.Enabled = True
                LatchPositionY.Enabled = True
                LatchEncoderY.Enabled = True
                If (val = 0) Then
                    LatchStatusY.Text = "DISABLED"
                ElseIf (val = 1) Then
                    LatchStatusY.Text = "WAITING"
                Else
                    LatchStatusY.Text = "LATCHED"
                End If
                reply = SendReceiveCommander("LTPY")
                LatchPositionY.Text = reply
                reply = SendReceiveCommander("LTEY")
                LatchEncoderY.Text = reply
            Else
                LatchStatusY.Enabled = False
                LatchPositionY.Enabled = False
                LatchEncoderY.Enabled = False
            End If

            'end y latch
            reply = SendReceiveCommander("LTSZ")
            val = CInt(reply)
            If val = 0 Then
                LatchEnableZ.Checked = False
            Else
                LatchEnableZ.Checked = True
            End If
            If (LatchEnableZ.Checked) Then
                LatchStatusZ.Enabled = True
                LatchPositionZ.Enabled = True
                LatchEncoderZ.Enabled = True
                If (val = 0) Then
                    LatchStatusZ.Text = "DISABLED"
                ElseIf (val = 1) Then
                    LatchStatusZ.Text = "WAITING"
                Else
                    LatchStatusZ.Text = "LATCHED"
                End If
                reply = SendReceiveCommander("LTPZ")
                LatchPositionZ.Text = reply
                reply = SendReceiveCommander("LTEZ")
                LatchEncoderZ.Text = reply
            Else
                LatchStatusZ.Enabled = False
                LatchPositionZ.Enabled = False
                LatchEncoderZ.Enabled = False
            End If

            'end z latch
            reply = SendReceiveCommander("LTSU")
            val = CInt(reply)
            If val = 0 Then
                LatchEnableU.Checked = False
            Else
                LatchEnableU.Checked = True
            End If
            If (LatchEnableU.Checked) Then
                LatchStatusU.Enabled = True
                LatchPositionU.Enabled = True
                LatchEncoderU.Enabled = True
                If (val = 0) Then
                    LatchStatusU.Text = "DISABLED"
                ElseIf (val = 1) Then
                    LatchStatusU.Text = "WAITING"
                Else
                    LatchStatusU.Text = "LATCHED"
                End If
                reply = SendReceiveCommander("LTPU")
                LatchPositionU.Text = reply
                reply = SendReceiveCommander("LTEU")
                LatchEncoderU.Text = reply
            Else
                LatchStatusU.Enabled = False
                LatchPositionU.Enabled = False
                LatchEncoderU.Enabled = False
            End If
            ' The DOBOOT reply is read as a bit mask. Bit values 1, 2, 4 and 8 paint DOBOOT1 to
            ' DOBOOT4 blue when set and white when clear. Example: a reply of 5 lights DOBOOT1 and
            ' DOBOOT3 only.
            reply = SendReceiveCommander("DOBOOT")
            val = CInt(reply)
            If (BitAND(val, 1) = 1) Then
                DOBOOT1.BackColor = Color.Blue
            Else
                DOBOOT1.BackColor = Color.White
            End If
            If (BitAND(val, 2) = 2) Then
                DOBOOT2.BackColor = Color.Blue
            Else
                DOBOOT2.BackColor = Color.White
            End If
            If (BitAND(val, 4) = 4) Then
                DOBOOT3.BackColor = Color.Blue
            Else
                DOBOOT3.BackColor = Color.White
            End If
            If (BitAND(val, 8) = 8) Then
                DOBOOT4.BackColor = Color.Blue
            Else
                DOBOOT4.BackColor = Color.White
            End If

            ' A reply of 1 checks the High button and any other value checks the Low one. For DIP,
            ' the newly checked button's handler then sends the matching DIP command.
            reply = SendReceiveCommander("DOP") 'Digital Output polarity
            val = CInt(reply)
            If (val = 1) Then
                DOPolHigh.Checked = True
            Else
                DOPolLow.Checked = True
            End If
            reply = SendReceiveCommander("DIP") 'Digital Input polarity
            val = CInt(reply)
            If (val = 1) Then
                DIPolHigh.Checked = True
            Else
                DIPolLow.Checked = True
            End If

            ' Bit value 1 of the SYNS reply marks sync enabled and bit value 2 marks the sync
            ' window. A reply of 3 checks both boxes. A reply of 2 checks neither, because bit
            ' value 2 is tested only when bit value 1 is set. These lines only set boxes and never
            ' clear them.
            reply = SendReceiveCommander("SYNSX") 'sync status axis X
            val = CInt(BitAND(CLng(reply), &H1))
            If (val = 1) Then
                SyncEnableX.Checked = True
                synswitches = True
                val = CInt(BitAND(CLng(reply), &H2))
                If (val = 2) Then
                    SYNCWOX.Checked = True
                End If
            End If
            reply = SendReceiveCommander("SYNSY") 'sync status axis Y
            val = CInt(BitAND(CLng(reply), &H1))
            If (val = 1) Then
                SyncEnableY.Checked = True
                synswitches = True
                val = CInt(BitAND(CLng(reply), &H2))
                If (val = 2) Then
                    SYNCWOY.Checked = True
                End If
            End If
            reply = SendReceiveCommander("SYNSZ") 'sync status axis Z
            val = CInt(BitAND(CLng(reply), &H1))
            If (val = 1) Then
                SyncEnableZ.Checked = True
                synswitches = True
                val = CInt(BitAND(CLng(reply), &H2))
                If (val = 2) Then
                    ' Checking a sync window box raises its CheckedChanged handler. For Z and U,
                    ' that handler reruns the version and limit checks and resends the limits and
                    ' the window-on command.
                    SYNCWOZ.Checked = True
                End If
            End If
            reply = SendReceiveCommander("SYNSU") 'sync status axis U
            val = CInt(BitAND(CLng(reply), &H1))
            If (val = 1) Then
                SyncEnableU.Checked = True
                synswitches = True
                val = CInt(BitAND(CLng(reply), &H2))
                If (val = 2) Then
                    SYNCWOU.Checked = True
                End If
            End If
            ' synswitches starts false, and any single axis reporting sync enabled is enough to
            ' lock DOPPanel.
            If (synswitches = True) Then
                DOPPanel.Enabled = False
            Else
                DOPPanel.Enabled = True
            End If
            ' Position boxes are refreshed only while SyncPositionHasFocus is false, sparing text
            ' being typed.
            If SyncPositionHasFocus = False Then
                SyncRead("X", "P", val)
                SyncPositionX.Text = CStr(val)
                SyncRead("Y", "P", val)
                SyncPositionY.Text = CStr(val)
                SyncRead("Z", "P", val)
                SyncPositionZ.Text = CStr(val)
                SyncRead("U", "P", val)
                SyncPositionU.Text = CStr(val)
            End If

            'read the sync configurations
            reply = SendReceiveCommander("SYNCX")
            ' The low four bits of the SYNC reply hold the mode code. Codes 1 to 5 map to indexes
            ' 0 to 4, codes 8 and 9 to indexes 5 and 6, and every other code to 7. The combo is
            ' left alone while its list is open, so an in-progress choice is not replaced.
            ' Example: reply 25 (hex 19) has mode 9, which gives index 6.
            If Not (SyncConfigX.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &HF))
                Select Case val
                    Case 1 'Low
                        SyncConfigX.SelectedIndex = 0
                    Case 2 'High
                        SyncConfigX.SelectedIndex = 1
                    Case 3 'RE
                        SyncConfigX.SelectedIndex = 2
                    Case 4 'FE
                        SyncConfigX.SelectedIndex = 3
                    Case 5 'Both
                        SyncConfigX.SelectedIndex = 4
                    Case 8 'WL
                        SyncConfigX.SelectedIndex = 5
                    Case 9 'WH
                        SyncConfigX.SelectedIndex = 6
                    Case Else 'None 
                        SyncConfigX.SelectedIndex = 7
                End Select

            End If
            ' Bit value 16 selects source index 1, otherwise index 0. With reply 25 that bit is
            ' set, so SyncSourceX shows index 1. syncConfigSet preserves this bit when writing a
            ' new mode.
            If Not (SyncSourceX.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &H10))
                Select Case val
                    Case 16 '16 slave
                        SyncSourceX.SelectedIndex = 1
                    Case Else
                        SyncSourceX.SelectedIndex = 0
                End Select
            End If
            ' Y, Z and U decode their SYNC replies with the same mode table and source bit as X.
            reply = SendReceiveCommander("SYNCY")
            If Not (SyncConfigY.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &HF))
                Select Case val
                    Case 1 'Low
                        SyncConfigY.SelectedIndex = 0
                        val = 1
                    Case 2 'High
                        SyncConfigY.SelectedIndex = 1
                        val = 2
                    Case 3 'RE
                        SyncConfigY.SelectedIndex = 2
                    Case 4 'FE
                        SyncConfigY.SelectedIndex = 3
                    Case 5 'Both
                        SyncConfigY.SelectedIndex = 4
                    Case 8 'WL
                        SyncConfigY.SelectedIndex = 5
                    Case 9 'WH
                        SyncConfigY.SelectedIndex = 6
                    Case Else 'None 
                        SyncConfigY.SelectedIndex = 7
                        val = 10
                End Select
            End If
            If Not (SyncSourceY.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &H10))
                Select Case val
                    Case 16 '16 slave
                        SyncSourceY.SelectedIndex = 1
                    Case Else
                        SyncSourceY.SelectedIndex = 0
                End Select
            End If
            reply = SendReceiveCommander("SYNCZ")
            If Not (SyncConfigZ.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &HF))
                Select Case val
                    Case 1 'Low
                        SyncConfigZ.SelectedIndex = 0
                        val = 1
                    Case 2 'High
                        SyncConfigZ.SelectedIndex = 1
                        val = 2
                    Case 3 'RE
                        SyncConfigZ.SelectedIndex = 2
                    Case 4 'FE
                        SyncConfigZ.SelectedIndex = 3
                    Case 5 'Both
                        SyncConfigZ.SelectedIndex = 4
                    Case 8 'WL
                        SyncConfigZ.SelectedIndex = 5
                    Case 9 'WH
                        SyncConfigZ.SelectedIndex = 6
                    Case Else 'None 
                        SyncConfigZ.SelectedIndex = 7
                        val = 10
                End Select
            End If
            If Not (SyncSourceZ.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &H10))
                Select Case val
                    Case 16 '16 slave
                        SyncSourceZ.SelectedIndex = 1
                    Case Else
                        SyncSourceZ.SelectedIndex = 0
                End Select
            End If
            reply = SendReceiveCommander("SYNCU")
            If Not (SyncConfigU.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &HF))
                Select Case val
                    Case 1 'Low
                        SyncConfigU.SelectedIndex = 0
                        val = 1
                    Case 2 'High
                        SyncConfigU.SelectedIndex = 1
                        val = 2
                    Case 3 'RE
                        SyncConfigU.SelectedIndex = 2
                    Case 4 'FE
                        SyncConfigU.SelectedIndex = 3
                    Case 5 'Both
                        SyncConfigU.SelectedIndex = 4
                    Case 8 'WL
                        SyncConfigU.SelectedIndex = 5
                    Case 9 'WH
                        SyncConfigU.SelectedIndex = 6
                    Case Else 'None 
                        SyncConfigU.SelectedIndex = 7
                        val = 10
                End Select
            End If
            If Not (SyncSourceU.DroppedDown) Then
                val = CInt(BitAND(CLng(reply), &H10))
                Select Case val
                    Case 16 '16 slave
                        SyncSourceU.SelectedIndex = 1
                    Case Else
                        SyncSourceU.SelectedIndex = 0
                End Select
            End If

        End If
        Exit Sub
IOError:

    End Sub


    ''' <summary>
    ''' Writes one axis's sync mode. The selected combo index is turned into the device's mode code,
    ''' the current source bit is read back and added, and the sum is sent as SYNC followed by the
    ''' axis. Any axis text other than "X", "Y" or "Z" is treated as U.
    ''' </summary>
    Public Sub syncConfigSet(ByVal axis As String)
        Dim commandString As String
        Dim val As Integer
        Dim oldflags As Integer
        Dim setting As Integer
        Dim enabled As Boolean

        If (axis = "X") Then
            setting = SyncConfigX.SelectedIndex
            enabled = SyncEnableX.Checked
        ElseIf (axis = "Y") Then
            setting = SyncConfigY.SelectedIndex
            enabled = SyncEnableY.Checked
        ElseIf (axis = "Z") Then
            setting = SyncConfigZ.SelectedIndex
            enabled = SyncEnableZ.Checked
        Else
            setting = SyncConfigU.SelectedIndex
            enabled = SyncEnableU.Checked
        End If
        ' This is the inverse of the decoding in UpdateIOLogic. Indexes 0 to 4 give codes 1 to 5,
        ' indexes 5 and 6 give codes 8 and 9, and anything else, including -1 for no selection,
        ' gives 10.
        If setting = 0 Then
            val = 1
        ElseIf setting = 1 Then
            val = 2
        ElseIf setting = 2 Then
            val = 3
        ElseIf setting = 3 Then
            val = 4
        ElseIf setting = 4 Then
            val = 5
        ElseIf setting = 5 Then
            val = 8
        ElseIf setting = 6 Then
            val = 9
        Else    '---- None
            val = 10
        End If

        commandString = "SYNC" + axis
        ' Keeps only bit value 16 of the present setting, so the source choice survives a mode
        ' change. Example: axis Y at index 5 with a current reply of 17 gives 16 + 8 = 24.
        oldflags = CInt(BitAND(CLng(SendReceiveCommander(commandString)), &H10))
        val = val + oldflags
        ' Str puts a leading space before a positive number, so the example above sends the text
        ' "SYNCY= 24".
        commandString = "SYNC" + axis & "=" & Str(val)
        SendReceiveCommander(commandString)
        ' When the axis's enable box is checked, the SYNO command for that axis follows the mode
        ' write. Otherwise commandString still holds the SYNC write, which the next line sends a
        ' second time.
        If (enabled = True) Then
            commandString = "SYNO" + axis
        End If
        SendReceiveCommander(commandString)

    End Sub
End Class
