''' <summary>The status and IO panels, polling the stand-in on their timers.</summary>
<TestFixture, Order(5)>
Public Class StatusPanelsTests
    Private ReadOnly Property Main As frmMain = TestSupport.Main
    Private ReadOnly Property Unit As SimulatedController
        Get
            Return CommanderHIDDriver.Units(0)
        End Get
    End Property

    <SetUp>
    Public Sub Connect()
        TestSupport.ConnectUsb()
    End Sub

    <TearDown>
    Public Sub Disconnect()
        TestSupport.Disconnect()
    End Sub

    <Test>
    Public Sub MotorStatusShowsPositionAndStatusBits()
        ' Position and status are set before the panel opens, so its first polls show them.
        Unit.Reply("X1000")
        Unit.Reply("MSTX=16")
        Main.MotorStatusToolStripMenuItem.PerformClick()
        Try
            ' 541 is the collapsed width, and expanding the settings widens the panel to 770.
            Assert.That(motorStatusForm.Width, [Is].EqualTo(541))
            Assert.That(TestSupport.WaitFor(Function() motorStatusForm.PX.Text = "1000"), [Is].True)
            ' MSTX=16 lights the positive limit green while the negative limit stays white.
            Assert.That(motorStatusForm.PLimitX.BackColor, [Is].EqualTo(Drawing.Color.Green))
            Assert.That(motorStatusForm.NLimitX.BackColor, [Is].EqualTo(Drawing.Color.White))
        Finally
            ' MSTX is put back to 0 so later tests do not start with the limit lit.
            Unit.Reply("MSTX=0")
            Main.MotorStatusToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub MotorStatusExpandsAndPolarityReachesController()
        Unit.Reply("POLY=0")
        Main.MotorStatusToolStripMenuItem.PerformClick()
        Try
            motorStatusForm.ExpandSettings.PerformClick()
            Assert.That(motorStatusForm.Width, [Is].EqualTo(770))
            Assert.That(motorStatusForm.PerformStore.Visible, [Is].True)
            motorStatusForm.HomePolHighY.Checked = True
            ' Starting from POLY=0, setting Y's home polarity high must raise the &H10 bit, so
            ' only that bit is checked.
            Assert.That(CLng(TestSupport.Held("POLY")) And &H10, [Is].EqualTo(&H10))
        Finally
            motorStatusForm.ExpandSettings.PerformClick()
            Main.MotorStatusToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub EncoderStatusShowsAndClearsCount()
        Unit.Reply("EX=555")
        Main.EncoderStatusToolStripMenuItem.PerformClick()
        Try
            Assert.That(TestSupport.WaitFor(Function() encoderStatusForm.EX.Text = "555"), [Is].True)
            ' The handler is raised directly, and the count reads 0 after a later poll.
            TestSupport.Raise(encoderStatusForm, "btnClearX_Click", EventArgs.Empty)
            Assert.That(TestSupport.WaitFor(Function() encoderStatusForm.EX.Text = "0"), [Is].True)
        Finally
            Main.EncoderStatusToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub SoftLimitSetInSetupShowsInStatus()
        ' This is the default instance from My.Forms, the one that WhenShown watches below.
        Dim setup As frmSoftlimits = Commander_Terminal_VB_NET.My.MyProject.Forms.frmSoftlimits
        Unit.Reply("SFLX=1")
        Main.MotorStatusToolStripMenuItem.PerformClick()
        Main.SoftLimitStatusToolStripMenuItem.PerformClick()
        Try
            ' The edits run once the window appears after the click below. The negative limit is
            ' emptied and left, the positive is set to 5000 and entered, and then the window
            ' closes so the click can return.
            TestSupport.WhenShown(setup, Sub()
                                             setup.txtSFLN.Text = ""
                                             TestSupport.Raise(setup, "txtSFLN_LostFocus", EventArgs.Empty)
                                             setup.txtSFLP.Text = "5000"
                                             TestSupport.Raise(setup, "txtSFLP_KeyDown", New KeyEventArgs(Keys.Enter))
                                             setup.Close()
                                         End Sub)
            motorStatusForm.btnSoftLimitSet.PerformClick()
            ' The X-axis value is sent as SFLPX, and the status panel shows it after its next
            ' poll.
            Assert.That(TestSupport.Held("SFLPX"), [Is].EqualTo("5000"))
            Assert.That(TestSupport.WaitFor(Function() softLimitStatusForm.xSLp.Text = "5000"), [Is].True)
        Finally
            Main.SoftLimitStatusToolStripMenuItem.PerformClick()
            Main.MotorStatusToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub DigitalOutputTogglesAndPwmSliderSets()
        Main.DigitalIOToolStripMenuItem.PerformClick()
        Try
            TestSupport.Raise(digitalIOForm, "DO1_Click", EventArgs.Empty)
            ' DO1 is bit 0 of DO: one click sets it to 1 and the next clears it to 0.
            Assert.That(TestSupport.Held("DO"), [Is].EqualTo("1"))
            Assert.That(TestSupport.WaitFor(Function() digitalIOForm.DO1.BackColor = Drawing.Color.Blue), [Is].True)
            TestSupport.Raise(digitalIOForm, "DO1_Click", EventArgs.Empty)
            Assert.That(TestSupport.Held("DO"), [Is].EqualTo("0"))
            digitalIOForm.PWM1TrackBar.Value = 50
            ' Setting Value does not raise Scroll in Windows Forms, so the handler is raised by
            ' hand.
            TestSupport.Raise(digitalIOForm, "PWM1TrackBar_Scroll", EventArgs.Empty)
            Assert.That(TestSupport.Held("PWM1"), [Is].EqualTo("50"))
        Finally
            Main.DigitalIOToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub SyncWindowLimitsThatAreNotNumbersAreNotSent()
        Main.DigitalIOToolStripMenuItem.PerformClick()
        Try
            digitalIOForm.SYNMAXX.Text = ""
            ' The flag is set as if the box had focus, and leaving the empty box must clear it.
            digitalIOForm.SYncWindMinMAxFocus = True
            TestSupport.Raise(digitalIOForm, "SYNMAXX_Leave", EventArgs.Empty)
            Assert.That(digitalIOForm.SYncWindMinMAxFocus, [Is].False)
            ' "1O0" contains a letter O, so it is not a number and enabling the sync window must
            ' be refused.
            digitalIOForm.SYNMINX.Text = "1O0"
            digitalIOForm.SYNMAXX.Text = "500"
            Dim shown As List(Of String) = Dialogs.Run(Sub() digitalIOForm.SYNCWOX.Checked = True)
            Assert.That(shown, [Is].EqualTo({"Please enter numeric Sync Window Minimum and Maximum values before enabling the Sync window."}))
            ' After the message the checkbox is left unchecked.
            Assert.That(digitalIOForm.SYNCWOX.Checked, [Is].False)
        Finally
            Main.DigitalIOToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub BufferEnablesRunsAndStops()
        ' PX starts at 0 so that the buffered move's effect can be seen in it.
        Unit.Reply("PX=0")
        Main.BufferControlToolStripMenuItem.PerformClick()
        Try
            bufferControlForm.BufferEnable.Checked = True
            bufferControlForm.BufferMoves.Text = "X100"
            bufferControlForm.BufferLoad.PerformClick()
            ' One loaded move makes BufferEnd 1. Loading alone leaves PX at 0 until BSTART runs
            ' the move.
            Assert.That(TestSupport.WaitFor(Function() bufferControlForm.BufferEnd.Text = "1"), [Is].True)
            Assert.That(TestSupport.Held("PX"), [Is].EqualTo("0"))
            bufferControlForm.BSTART.PerformClick()
            Assert.That(TestSupport.Held("PX"), [Is].EqualTo("100"))
            bufferControlForm.BufferStop.PerformClick()
            ' After Stop, BSTAT begins with 0.
            Assert.That(TestSupport.Held("BSTAT"), [Does].StartWith("0:"))
        Finally
            Main.BufferControlToolStripMenuItem.PerformClick()
        End Try
    End Sub
End Class
