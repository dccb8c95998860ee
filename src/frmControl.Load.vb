' Drives the control window for a multi-axis motion controller. On load it sizes the form and
' hides options the connected firmware version lacks. It then fills each per-axis dropdown and
' entry box with default choices and starts ControlTimer, whose ticks refresh the display through
' UpdateControlStatusLogic and, when expanded, UpdateAdvancedControl. Load and Tick both switch
' frmMain.CMDEcho off while they work, unless CMDtimerEcho is set, and switch it back on when
' done. The four EO buttons pass their axis number to EnableAxis, which reads that axis's enable
' state and sends back the opposite.
Partial Public Class frmControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens and must finish filling the lists before the timer starts,
    ''' since each tick reads them.
    ''' </summary>
    Private Sub frmControl_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form starts collapsed, so ticks skip UpdateAdvancedControl until controlExpand is
        ' set elsewhere.
        controlExpand = False
        Me.Height = heightControl
        Me.Width = widthControl

        ' Command echo stays off during setup unless CMDtimerEcho asks to keep it, and is turned
        ' back on as the last step of this handler.
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False
        cbAutoSetSSPDM.Checked = False
        cbHomeLowSpeed.Checked = False
        ' Only firmware number exactly 127 shows this checkbox and ticks it; for any other version
        ' it stays unchecked from the line above.
        If frmMain.CMDFirmwareVerNum = 127 Then 'Modified to show the auto set SSPD checkbox
            cbAutoSetSSPDM.Visible = True
            cbAutoSetSSPDM.Checked = True
        End If

        'Make tasks invisible depending on hardware
        If frmMain.CMDFirmwareVerNum < 129 Then
            cbHomeLowSpeed.Visible = False
        End If
        ' Soft limit controls need firmware 201 or later, so version 200 hides them and 201 keeps
        ' them.
        If frmMain.CMDFirmwareVerNum < 201 Then 'Modified for soft limit
            btnSoftLimit.Visible = False
            lblSoftLimit.Visible = False
            SFLx.Visible = False
            SFLy.Visible = False
            SFLz.Visible = False
            SFLu.Visible = False
        End If

        ' In each of the four parameter lists, index 0 is the global setting and indexes 1 to 4
        ' are X, Y, Z and U. DropDownList stops typed text, so SelectedIndex is always one of
        ' these five.
        HighSpeedCombo.Items.Add("Global High Speed")
        HighSpeedCombo.Items.Add("X High Speed")
        HighSpeedCombo.Items.Add("Y High Speed")
        HighSpeedCombo.Items.Add("Z High Speed")
        HighSpeedCombo.Items.Add("U High Speed")
        HighSpeedCombo.DropDownStyle = ComboBoxStyle.DropDownList
        LowSpeedCombo.Items.Add("Global Low Speed")
        LowSpeedCombo.Items.Add("X Low Speed")
        LowSpeedCombo.Items.Add("Y Low Speed")
        LowSpeedCombo.Items.Add("Z Low Speed")
        LowSpeedCombo.Items.Add("U Low Speed")
        LowSpeedCombo.DropDownStyle = ComboBoxStyle.DropDownList
        AccelCombo.Items.Add("Global Acceleration")
        AccelCombo.Items.Add("X Acceleration")
        AccelCombo.Items.Add("Y Acceleration")
        AccelCombo.Items.Add("Z Acceleration")
        AccelCombo.Items.Add("U Acceleration")
        AccelCombo.DropDownStyle = ComboBoxStyle.DropDownList
        DecelCombo.Items.Add("Global Deceleration")
        DecelCombo.Items.Add("X Deceleration")
        DecelCombo.Items.Add("Y Deceleration")
        DecelCombo.Items.Add("Z Deceleration")
        DecelCombo.Items.Add("U Deceleration")
        DecelCombo.DropDownStyle = ComboBoxStyle.DropDownList
        HighSpeedCombo.SelectedIndex = 0
        LowSpeedCombo.SelectedIndex = 0
        AccelCombo.SelectedIndex = 0
        DecelCombo.SelectedIndex = 0

        ' For each axis, index 0 is Disabled and index 1 is Enabled. No selection is made here.
        EOBOOTX.Items.Add("Disabled")
        EOBOOTX.Items.Add("Enabled")
        EOBOOTY.Items.Add("Disabled")
        EOBOOTY.Items.Add("Enabled")
        EOBOOTZ.Items.Add("Disabled")
        EOBOOTZ.Items.Add("Enabled")
        EOBOOTU.Items.Add("Disabled")
        EOBOOTU.Items.Add("Enabled")

        ' The eight output modes are added in the same order for every axis, so a given index
        ' means the same mode on X, Y, Z and U.
        OutputModeX.Items.Add("Pulse(L)/Dir(H)")
        OutputModeX.Items.Add("Pulse(H)/Dir(H)")
        OutputModeX.Items.Add("Pulse(L)/Dir(L)")
        OutputModeX.Items.Add("Pulse(H)/Dir(L)")
        OutputModeX.Items.Add("CW/CCW (L)")
        OutputModeX.Items.Add("A/B (L)")
        OutputModeX.Items.Add("A/B (H)")
        OutputModeX.Items.Add("CW/CCW (H)")
        OutputModeY.Items.Add("Pulse(L)/Dir(H)")
        OutputModeY.Items.Add("Pulse(H)/Dir(H)")
        OutputModeY.Items.Add("Pulse(L)/Dir(L)")
        OutputModeY.Items.Add("Pulse(H)/Dir(L)")
        OutputModeY.Items.Add("CW/CCW (L)")
        OutputModeY.Items.Add("A/B (L)")
        OutputModeY.Items.Add("A/B (H)")
        OutputModeY.Items.Add("CW/CCW (H)")
        OutputModeZ.Items.Add("Pulse(L)/Dir(H)")
        OutputModeZ.Items.Add("Pulse(H)/Dir(H)")
        OutputModeZ.Items.Add("Pulse(L)/Dir(L)")
        OutputModeZ.Items.Add("Pulse(H)/Dir(L)")
        OutputModeZ.Items.Add("CW/CCW (L)")
        OutputModeZ.Items.Add("A/B (L)")
        OutputModeZ.Items.Add("A/B (H)")
        OutputModeZ.Items.Add("CW/CCW (H)")
        OutputModeU.Items.Add("Pulse(L)/Dir(H)")
        OutputModeU.Items.Add("Pulse(H)/Dir(H)")
        OutputModeU.Items.Add("Pulse(L)/Dir(L)")
        OutputModeU.Items.Add("Pulse(H)/Dir(L)")
        OutputModeU.Items.Add("CW/CCW (L)")
        OutputModeU.Items.Add("A/B (L)")
        OutputModeU.Items.Add("A/B (H)")
        OutputModeU.Items.Add("CW/CCW (H)")

        ZCountDirection.Items.Add("Pos")
        ZCountDirection.Items.Add("Neg")
        ZCountDirection.SelectedIndex = 0
        ' The counts 1 to 16 are added as Integer items, so the selected index is the count minus
        ' one; index 3 means 4 counts.
        For i As Integer = 1 To 16
            ZIndexCountsX.Items.Add(i)
            ZIndexCountsY.Items.Add(i)
            ZIndexCountsZ.Items.Add(i)
            ZIndexCountsU.Items.Add(i)
        Next
        ' Fills the status display once now instead of waiting for the first timer tick.
        UpdateControlStatusLogic()

        XTarget.Text = "1000"
        YTarget.Text = "1000"
        ZTarget.Text = "1000"
        UTarget.Text = "1000"

        HomeDirection.Items.Add("Pos")
        HomeDirection.Items.Add("Neg")
        HomeDirection.SelectedIndex = 0

        ' Thirteen homing modes, where each list index equals its mode number; for example, index
        ' 9 is Mode 9.
        HomeRoutine.Items.Add("Mode 0: Home input")
        HomeRoutine.Items.Add("Mode 1: Home input with reverse")
        HomeRoutine.Items.Add("Mode 2: Home input slow down to Z-index")
        HomeRoutine.Items.Add("Mode 3: Home then Z-index inputs")
        HomeRoutine.Items.Add("Mode 4: Home reverse low speed to Z-index")
        HomeRoutine.Items.Add("Mode 5: Home reverse high speed to Z-index")
        HomeRoutine.Items.Add("Mode 6: Limit input low speed limit off")
        HomeRoutine.Items.Add("Mode 7: Limit reverse low speed to Z-index")
        HomeRoutine.Items.Add("Mode 8: Limit reverse high speed to Z-index")
        HomeRoutine.Items.Add("Mode 9: Mode 0 with return to Zero")
        HomeRoutine.Items.Add("Mode 10: Mode 3 with return to Zero")
        HomeRoutine.Items.Add("Mode 11: Mode 5 with return to Zero")
        HomeRoutine.Items.Add("Mode 12: Mode 8 with return to Zero")
        HomeRoutine.SelectedIndex = 0

        ArcDirection.Items.Add("CW")
        ArcDirection.Items.Add("CCW")
        ArcDirection.DropDownStyle = ComboBoxStyle.DropDownList
        ArcDirection.SelectedIndex = 0
        ' Arc mode is the default selection.
        ARCSelect.Checked = True
        ArcCenter1.Text = "0"
        ArcCenter2.Text = "0"
        ArcAngle.Text = "90000"
        lblHelixWarn.Visible = False

        SSPDAxis.Items.Add("X")
        SSPDAxis.Items.Add("Y")
        SSPDAxis.Items.Add("Z")
        SSPDAxis.Items.Add("U")
        ' Modes are the strings "0" to "7", so each index equals its mode number.
        SSPDMode.Items.Add("0")
        SSPDMode.Items.Add("1")
        SSPDMode.Items.Add("2")
        SSPDMode.Items.Add("3")
        SSPDMode.Items.Add("4")
        SSPDMode.Items.Add("5")
        SSPDMode.Items.Add("6")
        SSPDMode.Items.Add("7")
        SSPDAxis.SelectedIndex = 0
        SSPDMode.SelectedIndex = 0
        ' An Integer is assigned to Text here and converted to the string "10000" by implicit
        ' conversion.
        SSPDTarget.Text = 10000

        OFTCAxis.Items.Add("X")
        OFTCAxis.Items.Add("Y")
        OFTCAxis.Items.Add("Z")
        OFTCAxis.Items.Add("U")
        OFTCAxis.SelectedIndex = 0
        OFTCTarget.Text = 10000

        PerformStore.FlatAppearance.BorderSize = 0
        PerformStore.FlatAppearance.BorderColor = Color.White
        PerformStore.BackgroundImage = My.Resources.Save
        AdvancedControl.FlatAppearance.BorderSize = 0
        AdvancedControl.FlatAppearance.BorderColor = Color.White

        ' Starting the timer after every list and default is set keeps the first tick from reading
        ' empty controls.
        ControlTimer.Enabled = True
        frmMain.CMDEcho = True
    End Sub

    ''' <summary>
    ''' Periodic refresh. The next tick cannot start until this one has finished its work.
    ''' </summary>
    Private Sub ControlTimer_Tick(sender As System.Object, e As System.EventArgs) Handles ControlTimer.Tick
        ' The timer is paused while refreshing and re-enabled at the end, so slow device replies
        ' don't queue up extra ticks.
        ControlTimer.Enabled = False
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False

        ' Any runtime error in the refresh jumps to skip, dropping the rest of that tick's update.
        ' Timer and echo are still restored, so polling keeps running.
        On Error GoTo skip
        UpdateControlStatusLogic()
        If controlExpand Then UpdateAdvancedControl()
skip:
        ControlTimer.Enabled = True
        frmMain.CMDEcho = True
    End Sub

    Private Sub EO1_Click(sender As System.Object, e As System.EventArgs) Handles EO1.Click
        EnableAxis(1)
    End Sub

    Private Sub EO2_Click(sender As System.Object, e As System.EventArgs) Handles EO2.Click
        EnableAxis(2)
    End Sub

    Private Sub EO3_Click(sender As System.Object, e As System.EventArgs) Handles EO3.Click
        EnableAxis(3)
    End Sub

    Private Sub EO4_Click(sender As System.Object, e As System.EventArgs) Handles EO4.Click
        EnableAxis(4)
    End Sub

    ''' <summary>
    ''' Toggles one axis: indexInt 1 to 4 picks the axis, and the command is "EO" plus the number.
    ''' For example, EnableAxis(2) reads EO2; if the reply is "1" it writes "0" to EO2, otherwise it
    ''' writes "1".
    ''' </summary>
    Public Sub EnableAxis(ByVal indexInt As Integer)
        Dim AxisLocal As String = IndextoAxis(indexInt) 'Convert index to axis letter
        Dim cmdLocal As String = "EO" & indexInt.ToString 'Generate the command variable
        Dim tipLocal As String = "Request enable statue for " & AxisLocal & " axis" 'Generate tooltip
        Dim returnValue As String = ""
        returnValue = SendCommandReadValue(cmdLocal, "", tipLocal) 'Send command and store the result

        cmdLocal = "EO" & indexInt.ToString 'Regenerate command variable
        ' Only an exact "1" counts as enabled. Any other reply, including an empty one, leads to
        ' an enable command.
        If returnValue = "1" Then 'Component is enabled
            SendCommandSetValue(cmdLocal, "", "0", "Disable " & AxisLocal & " axis")
        Else
            SendCommandSetValue(cmdLocal, "", "1", "Enable " & AxisLocal & " axis")
        End If
    End Sub

End Class
