' Runs the digital IO window. Load fills the sync drop-downs and, only when ComStatus is True,
' reads the latch and PWM or analog-out state from the device. It then starts TimerIO, whose Tick
' polls the inputs, outputs and PWM levels and repaints them. The click and CheckedChanged
' handlers each send text commands through SendReceiveCommander and leave the repaint to the next
' tick. Load and Tick clear frmMain.CMDEcho while they use the device, but only when
' frmMain.CMDtimerEcho is False, and both set it back to True when done. The X, Y, Z and U axes
' repeat one handler pattern, with syncConfigSet, SyncSourceSet and SyncSet doing the per-axis
' writes.
Imports System.Math
Partial Public Class frmDigitalIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One polling cycle. The timer is switched off at the start and back on at DeviceError, so no
    ''' further Tick is raised while this cycle's device round-trips are still running.
    ''' </summary>
    Private Sub TimerIO_Tick(sender As Object, e As EventArgs) Handles TimerIO.Tick

        Dim IOreply As Integer
        Dim PWMreply As Integer
        Dim Output As Single

        ' Disable timer
        TimerIO.Enabled = False

        ' Set CMD1echo False to stop data logger and position read back
        If frmMain.CMDtimerEcho = False Then
            ' CMDEcho is only cleared when frmMain.CMDtimerEcho is False, but it is set True
            ' unconditionally at the end of the tick. After any tick it is therefore True,
            ' whatever it was before.
            frmMain.CMDEcho = False
        End If

        ' Any runtime error in a device call or control update jumps straight to DeviceError. The
        ' rest of this tick's reads are skipped, but the timer is still re-enabled and polling
        ' carries on next tick.
        On Error GoTo DeviceError

        ' get IO status
        IOreply = SendReceiveCommander("DI")

        ' Use a bitwise “And” to decode the low/high
        If BitAND(IOreply, 1) = 1 Then DI1.BackColor = Color.Green Else DI1.BackColor = Color.White
        ' The DI reply is read as a four-bit mask, DI1 = 1, DI2 = 2, DI3 = 4, DI4 = 8. For
        ' example, a reply of 5 (binary 0101) paints DI1 and DI3 green and DI2 and DI4 white.
        If BitAND(IOreply, 2) = 2 Then DI2.BackColor = Color.Green Else DI2.BackColor = Color.White
        If BitAND(IOreply, 4) = 4 Then DI3.BackColor = Color.Green Else DI3.BackColor = Color.White
        If BitAND(IOreply, 8) = 8 Then DI4.BackColor = Color.Green Else DI4.BackColor = Color.White

        ' get IO status
        IOreply = SendReceiveCommander("DO")

        ' Use a bitwise “And" to decode the low/high
        If BitAND(IOreply, 1) = 1 Then DO1.BackColor = Color.Blue Else DO1.BackColor = Color.White
        ' Same four-bit decode for the DO reply, with set bits shown in blue. This colour is what
        ' the DOBOOT handlers below do not use; the DO click handlers read the device instead.
        If BitAND(IOreply, 2) = 2 Then DO2.BackColor = Color.Blue Else DO2.BackColor = Color.White
        If BitAND(IOreply, 4) = 4 Then DO3.BackColor = Color.Blue Else DO3.BackColor = Color.White
        If BitAND(IOreply, 8) = 8 Then DO4.BackColor = Color.Blue Else DO4.BackColor = Color.White

        ' Update status

        ' Latch / input decode
        If LatchEnableX.Checked = False Then
            ' The mode captions come from the local check boxes, not from the device. They follow
            ' LatchEnable and SyncEnable as last set on this form, including the values Load wrote
            ' from the LTS replies.
            ModeInX.Text = "Input"
        Else
            ModeInX.Text = "Latch"
        End If

        If LatchEnableY.Checked = False Then
            ModeInY.Text = "Input"
        Else
            ModeInY.Text = "Latch"
        End If

        If LatchEnableZ.Checked = False Then
            ModeInZ.Text = "Input"
        Else
            ModeInZ.Text = "Latch"
        End If

        If LatchEnableU.Checked = False Then
            ModeInU.Text = "Input"
        Else
            ModeInU.Text = "Latch"
        End If

        ' Sync / Output logic
        If SyncEnableX.Checked = False Then
            ' Output/Sync captions follow the SyncEnable check boxes, in the same way as the latch
            ' captions above.
            ModeOutX.Text = "Output"
        Else
            ModeOutX.Text = "Sync"
        End If

        If SyncEnableY.Checked = False Then
            ModeOutY.Text = "Output"
        Else
            ModeOutY.Text = "Sync"
        End If
        If SyncEnableZ.Checked = False Then
            ModeOutZ.Text = "Output"
        Else
            ModeOutZ.Text = "Sync"
        End If
        If SyncEnableU.Checked = False Then
            ModeOutU.Text = "Output"
        Else
            ModeOutU.Text = "Sync"
        End If

        ' PWM 1
        PWMreply = SendReceiveCommander("PWM1")
        ' A reply of 0 or 100 is pushed back to 1 or 99 on the device and then re-read. The
        ' trackbar therefore only ever receives the re-read value. Setting TrackBar.Value outside
        ' its Minimum..Maximum raises an exception, which here would end the tick at DeviceError.
        If PWMreply = 0 Then
            SendReceiveCommander("PWM1=1")
            PWMreply = SendReceiveCommander("PWM1")
        ElseIf PWMreply = 100 Then
            SendReceiveCommander("PWM1=99")
            PWMreply = SendReceiveCommander("PWM1")
        End If
        ' Update the PWM slider bar here for external changes
        If frmMain.CMDDeviceType = "4EX" Then
            ' On a 4EX the reply is divided by 0.033 and shown in volts. This reverses the * 0.033
            ' done in Load: a reply of 33 gives 33 / 0.033 = 1000, and Round(1000 / 1000, 2) shows
            ' "1V".
            Output = PWMreply / 0.033
            lblPWM1.Text = Round(Output / 1000, 2) & "V"
        Else
            lblPWM1.Text = PWMreply & "%"
        End If
        ' The trackbar is refreshed every tick, so changes made to the device from elsewhere show
        ' up here within one timer interval.
        PWM1TrackBar.Value = PWMreply

        ' PWM 2
        PWMreply = SendReceiveCommander("PWM2")
        If PWMreply = 0 Then
            SendReceiveCommander("PWM2=1")
            PWMreply = SendReceiveCommander("PWM2")
        ElseIf PWMreply = 100 Then
            SendReceiveCommander("PWM2=99")
            PWMreply = SendReceiveCommander("PWM2")
        End If
        If frmMain.CMDDeviceType = "4EX" Then
            Output = PWMreply / 0.033
            lblPWM2.Text = Round(Output / 1000, 2) & "V"
        Else
            lblPWM2.Text = PWMreply & "%"
        End If
        PWM2TrackBar.Value = PWMreply

        ' Update IO status if expanded
        If digitalIOExpand = True Then
            ' UpdateIOLogic only runs while the expanded panel is open. digitalIOExpand is reset
            ' to False in Load.
            UpdateIOLogic()
        End If

' Reached both when the tick finishes normally and when an error jumps here. The two statements
' below run in either case.
DeviceError: '  if an error, then the most likely cause is the device is in use by another instance of CMD   

        TimerIO.Enabled = True


        ' Set CMD1echo True to enable the data logger and position read back
        frmMain.CMDEcho = True

    End Sub

    ''' <summary>
    ''' Relabels the two PWM captions and the window title on every visibility change, so the
    ''' wording matches frmMain.CMDDeviceType at the moment the form is shown.
    ''' </summary>
    Private Sub frmDigitalIO_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' set to 4EX if this device
        If frmMain.CMDDeviceType = "4EX" Then
            ' AO2 is P1D0 on the back of the box, AO1 is P2C4
            Label25.Text = "AO2"
            Label26.Text = "AO1"
            Me.Text = "Digital IO  - CMD-4EX-SA"
        Else
            Label25.Text = "PWM 2 (%)"
            Label26.Text = "PWM 1 (%)"
            Me.Text = "Digital IO"
        End If
    End Sub

    ''' <summary>
    ''' Runs once per form instance. It builds the drop-down lists, reads the device's current latch
    ''' and PWM state if connected, and only then starts TimerIO. This keeps the polling from
    ''' competing with the setup reads.
    ''' </summary>
    Private Sub frmDigitalIO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim deviceIO As Integer
        Dim deviceSync As Integer
        Dim deviceLTS As Integer
        Dim PWMreply As Integer
        Dim Output As Single

        ' The window size comes from heightDIO and widthDIO rather than the designer size.
        Me.Height = heightDIO
        Me.Width = widthDIO

        ' Clear buttons
        PerformStore.FlatAppearance.BorderSize = 0
        PerformStore.FlatAppearance.BorderColor = Color.White
        PerformStore.BackgroundImage = My.Resources.Save

        ' Clear buttons
        ExpandDigitalIO.FlatAppearance.BorderColor = Color.White

        ' Set CMD1echo False to stop data logger and position read back
        If frmMain.CMDtimerEcho = False Then
            ' Same echo rule as in TimerIO_Tick. CMDEcho is restored to True at the very end of
            ' Load.
            frmMain.CMDEcho = False
        End If

        ' setup controls before reading the device
        digitalIOExpand = False
        ' Starts in the collapsed state. The DOBOOT1/DOBOOT2 buttons and Label20 stay hidden, and
        ' the Tick skips UpdateIOLogic until digitalIOExpand is set.
        Label20.Visible = False
        DOBOOT1.Visible = False
        DOBOOT2.Visible = False

        ' set some flags
        SYncWindMinMAxFocus = False
        SyncPositionHasFocus = False

        ' The store button starts both disabled and hidden.
        PerformStore.Enabled = False
        PerformStore.Visible = False

        ' setup drop downs
        OKreply = "OK"

        ' Each axis gets the same two sources and eight config entries, in the same order. The
        ' items are added here rather than in the designer, and Load runs once per instance, so
        ' each list is filled once.
        SyncSourceX.Items.Add("Position out")
        SyncSourceX.Items.Add("Encoder in")
        SyncConfigX.Items.Add("Position = Source (+/-)")
        SyncConfigX.Items.Add("Position = Source (+)")
        SyncConfigX.Items.Add("Position = Source (-)")
        SyncConfigX.Items.Add("While Position > Source")
        SyncConfigX.Items.Add("While Position < Source")
        SyncConfigX.Items.Add("Continuous every Position (+/-)")
        SyncConfigX.Items.Add("Continuous every Position (+)")
        SyncConfigX.Items.Add("Continuous every Position (-)")

        SyncSourceY.Items.Add("Position out")
        SyncSourceY.Items.Add("Encoder in")
        SyncConfigY.Items.Add("Position = Source (+/-)")
        SyncConfigY.Items.Add("Position = Source (+)")
        SyncConfigY.Items.Add("Position = Source (-)")
        SyncConfigY.Items.Add("While Position > Source")
        SyncConfigY.Items.Add("While Position < Source")
        SyncConfigY.Items.Add("Continuous every Position (+/-)")
        SyncConfigY.Items.Add("Continuous every Position (+)")
        SyncConfigY.Items.Add("Continuous every Position (-)")

        SyncSourceZ.Items.Add("Position out")
        SyncSourceZ.Items.Add("Encoder in")
        SyncConfigZ.Items.Add("Position = Source (+/-)")
        SyncConfigZ.Items.Add("Position = Source (+)")
        SyncConfigZ.Items.Add("Position = Source (-)")
        SyncConfigZ.Items.Add("While Position > Source")
        SyncConfigZ.Items.Add("While Position < Source")
        SyncConfigZ.Items.Add("Continuous every Position (+/-)")
        SyncConfigZ.Items.Add("Continuous every Position (+)")
        SyncConfigZ.Items.Add("Continuous every Position (-)")

        ' The U axis labels its first source "Pulse Position out", while X, Y and Z use "Position
        ' out". The list positions are the same on all four axes.
        SyncSourceU.Items.Add("Pulse Position out")
        SyncSourceU.Items.Add("Encoder in")
        SyncConfigU.Items.Add("Position = Source (+/-)")
        SyncConfigU.Items.Add("Position = Source (+)")
        SyncConfigU.Items.Add("Position = Source (-)")
        SyncConfigU.Items.Add("While Position > Source")
        SyncConfigU.Items.Add("While Position < Source")
        SyncConfigU.Items.Add("Continuous every Position (+/-)")
        SyncConfigU.Items.Add("Continuous every Position (+)")
        SyncConfigU.Items.Add("Continuous every Position (-)")

        ' Without a connection, none of the device reads below run. The latch, PWM and trackbar
        ' controls keep their designer values, but the timer is still started further down.
        If ComStatus = True Then

            ' Get LTS status
            deviceLTS = SendReceiveCommander("LTSX")
            ' LTS replies decode as: 0 means DISABLED with the box unchecked, 1 means WAITING, and
            ' any other value means LATCHED. Both of the last two check the box, so the Tick then
            ' captions that axis "Latch".
            If deviceLTS = 0 Then
                LatchStatusX.Text = "DISABLED"
                LatchEnableX.Checked = False
            Else
                If deviceLTS = 1 Then
                    LatchStatusX.Text = "WAITING"
                    LatchEnableX.Checked = True
                Else
                    LatchStatusX.Text = "LATCHED"
                    LatchEnableX.Checked = True
                End If
            End If
            deviceLTS = SendReceiveCommander("LTSY")
            If deviceLTS = 0 Then
                LatchStatusY.Text = "DISABLED"
                LatchEnableY.Checked = False
            Else
                If deviceLTS = 1 Then
                    LatchStatusY.Text = "WAITING"
                    LatchEnableY.Checked = True
                Else
                    LatchStatusY.Text = "LATCHED"
                    LatchEnableY.Checked = True
                End If
            End If
            deviceLTS = SendReceiveCommander("LTSZ")
            If deviceLTS = 0 Then
                LatchStatusZ.Text = "DISABLED"
                LatchEnableZ.Checked = False
            Else
                If deviceLTS = 1 Then
                    LatchStatusZ.Text = "WAITING"
                    LatchEnableZ.Checked = True
                Else
                    LatchStatusZ.Text = "LATCHED"
                    LatchEnableZ.Checked = True
                End If
            End If
            deviceLTS = SendReceiveCommander("LTSU")
            If deviceLTS = 0 Then
                LatchStatusU.Text = "DISABLED"
                LatchEnableU.Checked = False
            Else
                If deviceLTS = 1 Then
                    LatchStatusU.Text = "WAITING"
                    LatchEnableU.Checked = True
                Else
                    LatchStatusU.Text = "LATCHED"
                    LatchEnableU.Checked = True
                End If
            End If

            ' Get the PWM1 value coarse setting, and set the record to match
            ' Get the PWM1 value coarse setting, and set the record to match, also for the 4EX AO (0 to 5V)
            If frmMain.CMDDeviceType = "4EX" Then
                ' On a 4EX the analog output is read instead of PWM. For example, a reply of 1000
                ' shows "1V" and gives Output = 1000 * 0.033 = 33 for the trackbar.
                deviceIO = SendReceiveCommander("AO1")
                lblPWM1.Text = deviceIO / 1000 & "V"
                Output = deviceIO * 0.033
                ' The trackbar position is clamped to 1..99. A reply of 4000 gives 132, which is
                ' stored as 99. Unlike the PWM branch, nothing is written back to the device.
                If Output < 1 Then Output = 1
                If Output > 99 Then Output = 99
                PWM1TrackBar.Value = Output
            Else
                deviceIO = SendReceiveCommander("PWM1")
                ' Same 0→1 and 100→99 write-back and re-read as in TimerIO_Tick, so the first
                ' trackbar value already matches the device.
                If deviceIO = 0 Then
                    SendReceiveCommander("PWM1=1")
                    deviceIO = SendReceiveCommander("PWM1")
                ElseIf deviceIO = 100 Then
                    SendReceiveCommander("PWM1=99")
                    deviceIO = SendReceiveCommander("PWM1")
                End If
                PWM1TrackBar.Value = deviceIO
                lblPWM1.Text = deviceIO & "%"
            End If

            ' Get the PWM2 value setting and set the record to match
            ' Get the PWM2 value setting, and set the record to match, also for the 4EX AO (0 to 5V)
            If frmMain.CMDDeviceType = "4EX" Then
                deviceIO = SendReceiveCommander("AO2")
                lblPWM2.Text = deviceIO / 1000 & "V"
                Output = deviceIO * 0.033
                If Output < 1 Then Output = 1
                If Output > 99 Then Output = 99
                PWM2TrackBar.Value = Output
            Else
                deviceIO = SendReceiveCommander("PWM2")
                If deviceIO = 0 Then
                    SendReceiveCommander("PWM2=1")
                    deviceIO = SendReceiveCommander("PWM2")
                ElseIf deviceIO = 100 Then
                    SendReceiveCommander("PWM2=99")
                    deviceIO = SendReceiveCommander("PWM2")
                End If
                PWM2TrackBar.Value = deviceIO
                lblPWM2.Text = deviceIO & "%"
            End If

            ' Called here even though the panel starts collapsed. The Tick only calls it again
            ' once digitalIOExpand is True.
            UpdateIOLogic()

        End If

        ' Clear buttons
        Line1.FlatAppearance.BorderSize = 0
        ' Line1 is styled as a flat, borderless button showing the stretched Line image.
        Line1.FlatAppearance.BorderColor = Color.White
        Line1.BackgroundImage = My.Resources.Line
        Line1.BackgroundImageLayout = ImageLayout.Stretch

        ' Enable the timer after setup
        TimerIO.Enabled = True

        ' Set CMD1echo True to enable the data logger and position read back
        frmMain.CMDEcho = True
    End Sub

    ''' <summary>
    ''' Toggles output 1 by asking the device for its current state first, not by trusting the
    ''' button colour. The new colour appears on the next timer tick.
    ''' </summary>
    Private Sub DO1_Click(sender As Object, e As EventArgs) Handles DO1.Click
        Dim device As String

        device = "DO1"
        ' Discover if input on already and set to toggle state
        If SendReceiveCommander(device) = 1 Then
            ' Only a reply of exactly 1 switches the output off. Any other reply, including 0,
            ' sends DO1=1.
            device = "DO1=0"
        Else
            device = "DO1=1"
        End If
        SendReceiveCommander(device)

    End Sub

    ''' <summary>
    ''' Same read-then-toggle as DO1, for output 2.
    ''' </summary>
    Private Sub DO2_Click(sender As Object, e As EventArgs) Handles DO2.Click
        Dim device As String

        device = "DO2"
        ' Discover if input on already and set to toggle state
        If SendReceiveCommander(device) = 1 Then
            device = "DO2=0"
        Else
            device = "DO2=1"
        End If
        SendReceiveCommander(device)

    End Sub

    ''' <summary>
    ''' Same read-then-toggle as DO1, for output 3.
    ''' </summary>
    Private Sub DO3_Click(sender As Object, e As EventArgs) Handles DO3.Click
        Dim device As String

        device = "DO3"
        ' Discover if input on already and set to toggle state
        If SendReceiveCommander(device) = 1 Then
            device = "DO3=0"
        Else
            device = "DO3=1"
        End If
        SendReceiveCommander(device)

    End Sub

    ''' <summary>
    ''' Same read-then-toggle as DO1, for output 4.
    ''' </summary>
    Private Sub DO4_Click(sender As Object, e As EventArgs) Handles DO4.Click
        Dim device As String

        device = "DO4"
        ' Discover if input on already and set to toggle state
        If SendReceiveCommander(device) = 1 Then
            device = "DO4=0"
        Else
            device = "DO4=1"
        End If
        SendReceiveCommander(device)
    End Sub

    ''' <summary>
    ''' A command is sent only when this option becomes checked. Switching between the low and high
    ''' options therefore sends exactly one DOP command, from the handler of the option being
    ''' checked.
    ''' </summary>
    Private Sub DOPolLow_CheckedChanged(sender As Object, e As EventArgs) Handles DOPolLow.CheckedChanged
        If DOPolLow.Checked = True Then
            SendReceiveCommander("DOP=0")
        End If
    End Sub

    ''' <summary>
    ''' Mirror of DOPolLow: sends DOP=1 only on becoming checked.
    ''' </summary>
    Private Sub DOPolHigh_CheckedChanged(sender As Object, e As EventArgs) Handles DOPolHigh.CheckedChanged
        If DOPolHigh.Checked = True Then
            SendReceiveCommander("DOP=1")
        End If
    End Sub

    ''' <summary>
    ''' Read-modify-write of the DOBOOT mask, choosing the direction from the button colour, where
    ''' blue means set. And with 14 (binary 1110) clears bit 0; Or with 1 sets it. For example, 5
    ''' (0101) becomes 4 when blue and stays 5 otherwise.
    ''' </summary>
    Private Sub DOBOOT1_Click(sender As Object, e As EventArgs) Handles DOBOOT1.Click

        Dim device As Integer

        device = SendReceiveCommander("DOBOOT")
        If DOBOOT1.BackColor = Color.Blue Then
            device = BitAND(device, 14)
        Else
            device = BitOR(device, 1)
        End If
        ' Str puts a leading space before non-negative numbers, so the command is sent as, for
        ' example, "DOBOOT= 4".
        SendReceiveCommander("DOBOOT=" & Str(device))

    End Sub

    ''' <summary>
    ''' Bit 1 version of the DOBOOT1 handler: And with 13 (binary 1101) clears it, and Or with 2
    ''' sets it.
    ''' </summary>
    Private Sub DOBOOT2_Click(sender As Object, e As EventArgs) Handles DOBOOT2.Click

        Dim device As Integer

        device = SendReceiveCommander("DOBOOT")
        If DOBOOT2.BackColor = Color.Blue Then
            device = BitAND(device, 13)
        Else
            device = BitOR(device, 2)
        End If
        SendReceiveCommander("DOBOOT=" & Str(device))

    End Sub

    ''' <summary>
    ''' Bit 2 version of the DOBOOT1 handler: And with 11 (binary 1011) clears it, and Or with 4
    ''' sets it.
    ''' </summary>
    Private Sub DOBOOT3_Click(sender As Object, e As EventArgs) Handles DOBOOT3.Click

        Dim device As Integer

        device = SendReceiveCommander("DOBOOT")
        If DOBOOT3.BackColor = Color.Blue Then
            device = BitAND(device, 11)
        Else
            device = BitOR(device, 4)
        End If
        SendReceiveCommander("DOBOOT=" & Str(device))

    End Sub

    ''' <summary>
    ''' Bit 3 version of the DOBOOT1 handler: And with 7 (binary 0111) clears it, and Or with 8 sets
    ''' it. Each of the four masks also clears any bits above bit 3.
    ''' </summary>
    Private Sub DOBOOT4_Click(sender As Object, e As EventArgs) Handles DOBOOT4.Click

        Dim device As Integer

        device = SendReceiveCommander("DOBOOT")
        If DOBOOT4.BackColor = Color.Blue Then
            device = BitAND(device, 7)
        Else
            device = BitOR(device, 8)
        End If
        SendReceiveCommander("DOBOOT=" & Str(device))

    End Sub

    '*******************************************************************************************
    '  Sync controls...
    '*******************************************************************************************

    Private Sub SyncEnableX_CheckedChanged(sender As Object, e As EventArgs) Handles SyncEnableX.CheckedChanged
        ' Every change, on or off, first re-sends the position text as typed, then the config and
        ' then the source. Only after that is the output switched, so turning sync on uses the
        ' values currently on screen.
        Dim device As String
        Dim resp As String
        ' Set SYNC position
        device = "SYNPX=" & (SyncPositionX.Text)
        SendReceiveCommander(device)

        ' Setup config
        syncConfigSet("X")

        ' set up source
        SyncSourceSet("X")

        ' Turn on/off output
        If SyncEnableX.Checked = True Then
            ' SYNOX switches the X sync output on and SYNFX switches it off.
            device = "SYNOX"
        Else
            device = "SYNFX"
        End If
        SendReceiveCommander(device)

    End Sub

    ''' <summary>
    ''' Y axis copy of SyncEnableX_CheckedChanged: position, config and source, then SYNOY or SYNFY.
    ''' </summary>
    Private Sub SyncEnableY_CheckedChanged(sender As Object, e As EventArgs) Handles SyncEnableY.CheckedChanged
        Dim device As String
        Dim resp As String

        ' Set SYNC position
        device = "SYNPY=" & (SyncPositionY.Text)
        SendReceiveCommander(device)

        ' Setup config
        syncConfigSet("Y")

        ' set up source
        SyncSourceSet("Y")


        ' Turn on/off output
        If SyncEnableY.Checked = True Then
            device = "SYNOY"
        Else
            device = "SYNFY"
        End If
        SendReceiveCommander(device)

    End Sub

    ''' <summary>
    ''' Z axis copy of SyncEnableX_CheckedChanged: position, config and source, then SYNOZ or SYNFZ.
    ''' </summary>
    Private Sub SyncEnableZ_CheckedChanged(sender As Object, e As EventArgs) Handles SyncEnableZ.CheckedChanged
        Dim device As String
        Dim resp As String

        ' Set SYNC position
        device = "SYNPZ=" & (SyncPositionZ.Text)
        SendReceiveCommander(device)

        ' Setup config
        syncConfigSet("Z")

        ' set up source
        SyncSourceSet("Z")

        ' Turn on/off output
        If SyncEnableZ.Checked = True Then
            device = "SYNOZ"
        Else
            device = "SYNFZ"
        End If
        SendReceiveCommander(device)

    End Sub

    ''' <summary>
    ''' U axis copy of SyncEnableX_CheckedChanged: position, config and source, then SYNOU or SYNFU.
    ''' </summary>
    Private Sub SyncEnableU_CheckedChanged(sender As Object, e As EventArgs) Handles SyncEnableU.CheckedChanged

        Dim device As String
        Dim resp As String

        ' Set SYNC position
        device = "SYNPU=" & (SyncPositionU.Text)
        SendReceiveCommander(device)

        ' Setup config
        syncConfigSet("U")

        ' set up source
        SyncSourceSet("U")

        ' Turn on/off output
        If SyncEnableU.Checked = True Then
            device = "SYNOU"
        Else
            device = "SYNFU"
        End If
        SendReceiveCommander(device)
    End Sub

    ''' <summary>
    ''' DropDownClosed fires every time the list closes, even if the selection did not change. The
    ''' current source is re-sent each time.
    ''' </summary>
    Private Sub SyncSourceX_DropDownClosed(sender As Object, e As EventArgs) Handles SyncSourceX.DropDownClosed
        SyncSourceSet("X")
    End Sub

    Private Sub SyncSourceY_DropDownClosed(sender As Object, e As EventArgs) Handles SyncSourceY.DropDownClosed
        SyncSourceSet("Y")
    End Sub
    Private Sub SyncSourceZ_DropDownClosed(sender As Object, e As EventArgs) Handles SyncSourceZ.DropDownClosed
        SyncSourceSet("Z")
    End Sub

    Private Sub SyncSourceU_DropDownClosed(sender As Object, e As EventArgs) Handles SyncSourceU.DropDownClosed
        SyncSourceSet("U")
    End Sub


    ''' <summary>
    ''' Config is re-sent on every close of the list, whether or not a new entry was picked.
    ''' </summary>
    Private Sub SyncConfigX_DropDownClosed(sender As Object, e As EventArgs) Handles SyncConfigX.DropDownClosed
        syncConfigSet("X")

    End Sub

    Private Sub SyncConfigY_DropDownClosed(sender As Object, e As EventArgs) Handles SyncConfigY.DropDownClosed
        syncConfigSet("Y")

    End Sub

    Private Sub SyncConfigZ_DropDownClosed(sender As Object, e As EventArgs) Handles SyncConfigZ.DropDownClosed
        syncConfigSet("Z")

    End Sub

    Private Sub SyncConfigU_DropDownClosed(sender As Object, e As EventArgs) Handles SyncConfigU.DropDownClosed
        syncConfigSet("U")

    End Sub

    ''' <summary>
    ''' Sets the shared SyncPositionHasFocus flag while any of the four position boxes is being
    ''' edited. The Leave handlers clear it.
    ''' </summary>
    Private Sub SyncPositionX_Enter(sender As Object, e As EventArgs) Handles SyncPositionX.Enter
        SyncPositionHasFocus = True
    End Sub

    Private Sub SyncPositionY_Enter(sender As Object, e As EventArgs) Handles SyncPositionY.Enter
        SyncPositionHasFocus = True
    End Sub
    Private Sub SyncPositionZ_Enter(sender As Object, e As EventArgs) Handles SyncPositionZ.Enter
        SyncPositionHasFocus = True
    End Sub
    Private Sub SyncPositionU_Enter(sender As Object, e As EventArgs) Handles SyncPositionU.Enter
        SyncPositionHasFocus = True
    End Sub


    ''' <summary>
    ''' The typed position is only sent when focus leaves the box, and SyncSet runs before the flag
    ''' is cleared. Edits still in progress are never sent.
    ''' </summary>
    Private Sub SyncPositionX_Leave(sender As Object, e As EventArgs) Handles SyncPositionX.Leave
        SyncSet("X", "P", SyncPositionX.Text)
        SyncPositionHasFocus = False
    End Sub

    Private Sub SyncPositionY_Leave(sender As Object, e As EventArgs) Handles SyncPositionY.Leave
        SyncSet("Y", "P", SyncPositionY.Text)
        SyncPositionHasFocus = False
    End Sub

    Private Sub SyncPositionZ_Leave(sender As Object, e As EventArgs) Handles SyncPositionZ.Leave
        SyncSet("Z", "P", SyncPositionZ.Text)
        SyncPositionHasFocus = False
    End Sub

    Private Sub SyncPositionU_Leave(sender As Object, e As EventArgs) Handles SyncPositionU.Leave
        SyncSet("U", "P", SyncPositionU.Text)
        SyncPositionHasFocus = False
    End Sub

    ''' <summary>
    ''' Enables or disables the X sync window. Enabling needs a CMD-4CR device with a VER reply of
    ''' at least 125, plus numeric, non-empty and distinct min and max values.
    ''' </summary>
    Private Sub SYNCWOX_CheckedChanged(sender As Object, e As EventArgs) Handles SYNCWOX.CheckedChanged

        Dim SendValue As String
        Dim resp As String
        Dim response As Integer
        Dim Value As Integer

        ' get the firmware version
        SendValue = "VER"
        ' VER is queried on every change, including unchecking. CInt(resp) is evaluated in the
        ' test below even when HidName alone would decide it.
        resp = SendReceiveCommander(SendValue)

        ' CMD-HID will support the sync window but the FW does not just yet!
        If (InStr(HidName, "CMD-4CR") = 0 Or CInt(resp) < 125) AndAlso SYNCWOX.Checked = True Then
            MsgBox("Sync Window is not supported on this device.")
            ' Setting Checked to False raises CheckedChanged again right away. That nested call
            ' takes the Else branch and sends SYNWFX before this call continues.
            SYNCWOX.Checked = False
        End If

        If SYNCWOX.Checked = True Then

            ' Both boxes must be filled and must differ. For example, min "10" and max "10" is
            ' refused here before any numeric check.
            If SYNMAXX.Text = SYNMINX.Text Or SYNMAXX.Text = "" Or SYNMINX.Text = "" Then
                MsgBox("Please enter the Sync Window Minimum and Maximum before enabling the Sync window.")
                SYNCWOX.Checked = False

                Exit Sub
            End If

            ' Check for valid min/max and correct order for the window
            If Not IsNumeric(SYNMINX.Text) Or Not IsNumeric(SYNMAXX.Text) Then
                MsgBox("Please enter numeric Sync Window Minimum and Maximum values before enabling the Sync window.")
                SYNCWOX.Checked = False
                Exit Sub
            End If
            ' Assigning the text to an Integer converts it. A fractional entry such as "2.5"
            ' passes IsNumeric but is rounded to a whole number.
            Value = SYNMINX.Text

            ' make sure the user entered value is within range.
            If CInt(SYNMAXX.Text) < Value Then
                ' The order check uses whole numbers. For example, min 10 and max 5 gives 5 < 10,
                ' which is refused, while min 5 and max 10 passes.
                MsgBox("Sync Window Minimum is larger than Sync Window Maximum please correct before enabling the Sync window.")
                SYNCWOX.Checked = False
                Exit Sub
            End If

            ' send max parameter
            Value = SYNMAXX.Text
            ' MAX is written before MIN, and both are written before SYNWOX turns the window on.
            SyncSet("X", "MAX", Value)
            ' send Min parameter
            Value = SYNMINX.Text
            SyncSet("X", "MIN", Value)


            ' Now start sync
            SendValue = "SYNWOX"
        Else
            ' Unchecking skips all validation and only sends SYNWFX.
            SendValue = "SYNWFX"
        End If
        resp = SendReceiveCommander(SendValue)

    End Sub

    ''' <summary>
    ''' Y axis copy of SYNCWOX_CheckedChanged, with the same device and version gate, the same
    ''' min/max checks and the same MAX-then-MIN order.
    ''' </summary>
    Private Sub SYNCWOY_CheckedChanged(sender As Object, e As EventArgs) Handles SYNCWOY.CheckedChanged

        Dim SendValue As String
        Dim resp As String
        Dim response As Integer
        Dim Value As Integer

        ' get the firmware version
        SendValue = "VER"
        resp = SendReceiveCommander(SendValue)

        ' CMD-HID will support the sync window but the FW does not just yet!
        If (InStr(HidName, "CMD-4CR") = 0 Or CInt(resp) < 125) AndAlso SYNCWOY.Checked = True Then
            MsgBox("Sync Window is not supported on this device.")
            SYNCWOY.Checked = False
        End If

        If SYNCWOY.Checked = True Then

            ' Empty or equal min and max are refused before the numeric and order checks, as on X.
            If SYNMAXY.Text = SYNMINY.Text Or SYNMAXY.Text = "" Or SYNMINY.Text = "" Then
                MsgBox("Please enter the Sync Window Minimum and Maximum before enabling the Sync window.")
                SYNCWOY.Checked = False
                Exit Sub
            End If

            ' check for valid min/max order
            If Not IsNumeric(SYNMINY.Text) Or Not IsNumeric(SYNMAXY.Text) Then
                MsgBox("Please enter numeric Sync Window Minimum and Maximum values before enabling the Sync window.")
                SYNCWOY.Checked = False
                Exit Sub
            End If
            Value = SYNMINY.Text

            ' make sure the user entered value is within range.
            If CInt(SYNMAXY.Text) < Value Then
                MsgBox("Sync Window Minimum is larger than Sync Window Maximum please correct before enabling the Sync window.")
                SYNCWOY.Checked = False
                Exit Sub
            End If

            ' send max parameter
            Value = SYNMAXY.Text
            ' MAX then MIN, then SYNWOY is sent by the final SendReceiveCommander call.
            SyncSet("Y", "MAX", Value)
            ' send Min parameter
            Value = SYNMINY.Text
            SyncSet("Y", "MIN", Value)
            ' Now start sync
            SendValue = "SYNWOY"
        Else
            ' Unchecking only sends SYNWFY, with no validation.
            SendValue = "SYNWFY"
        End If
        resp = SendReceiveCommander(SendValue)
    End Sub

End Class
