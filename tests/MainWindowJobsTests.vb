''' <summary>frmMain's own jobs: settings and layout files, the panel menu items, echo, Exit.</summary>
<TestFixture, Order(3)>
Public Class MainWindowJobsTests
    Private ReadOnly Property Main As frmMain = TestSupport.Main

    <SetUp>
    Public Sub Connect()
        TestSupport.ConnectUsb()
    End Sub

    <TearDown>
    Public Sub Disconnect()
        TestSupport.Disconnect()
    End Sub

    ''' <summary>
    ''' This drives the command box as a user would: the text is placed and the KeyDown handler is
    ''' raised with Enter, the key that sends it.
    ''' </summary>
    Private Sub Send(command As String)
        Main.ToolStripCommand.Text = command
        TestSupport.Raise(Main, "ToolStripCommand_KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Test>
    Public Sub SavedSettingsAreSentBackWhenOpened()
        Dim file As String = Path.Combine(Path.GetTempPath(), "commander-settings.set")
        ' The file is deleted first so a file left by an earlier run cannot satisfy the checks
        ' below.
        IO.File.Delete(file)
        Send("POLY=24")
        ' The item ending in 1 saves. Dialogs.Run answers the file dialog with the given path, and
        ' the saved file is then expected to hold 72 lines, POLY=24 among them.
        Dialogs.Run(Sub() Main.SettingsToolStripMenuItem1.PerformClick(), file)
        Assert.That(IO.File.ReadAllLines(file), Has.Member("POLY=24").And.Length.EqualTo(72))
        ' POLY is changed after saving, so reading 24 back after the load proves the load sends
        ' the file's settings to the controller.
        Send("POLY=8")
        Dialogs.Run(Sub() Main.SettingsToolStripMenuItem.PerformClick(), file)
        Assert.That(TestSupport.Held("POLY"), [Is].EqualTo("24"))
    End Sub

    <Test>
    Public Sub SavedLayoutPlacesPanelsAgain()
        Dim file As String = Path.Combine(Path.GetTempPath(), "commander-layout.set")
        IO.File.Delete(file)
        Main.DigitalIOToolStripMenuItem.PerformClick()
        Main.MotorStatusToolStripMenuItem.PerformClick()
        Main.SoftLimitStatusToolStripMenuItem.PerformClick()
        ' Location is (Left, Top), so Top 120 and Left 40 are checked below as Point(40, 120).
        digitalIOForm.Top = 120 : digitalIOForm.Left = 40
        motorStatusForm.Top = 200 : motorStatusForm.Left = 300
        softLimitStatusForm.Top = 400 : softLimitStatusForm.Left = 500
        Dialogs.Run(Sub() Main.LayoutToolStripMenuItem1.PerformClick(), file)
        ' Clicking each item again closes its panel, so the load must reopen the panels rather
        ' than find them still there.
        Main.DigitalIOToolStripMenuItem.PerformClick()
        Main.MotorStatusToolStripMenuItem.PerformClick()
        Main.SoftLimitStatusToolStripMenuItem.PerformClick()
        Assert.That(Main.Controls.Contains(digitalIOForm), [Is].False)

        Dialogs.Run(Sub() Main.LayoutToolStripMenuItem.PerformClick(), file)
        Assert.That(Main.Controls.Contains(digitalIOForm) AndAlso Main.Controls.Contains(motorStatusForm), [Is].True)
        Assert.That(digitalIOForm.Location, [Is].EqualTo(New Drawing.Point(40, 120)))
        Assert.That(motorStatusForm.Location, [Is].EqualTo(New Drawing.Point(300, 200)))
        ' Loading also ticks the menu item and starts the panel's timer, which is the same state a
        ' menu click gives.
        Assert.That(Main.DigitalIOToolStripMenuItem.Checked And motorStatusForm.TimerMST.Enabled, [Is].True)
        Assert.That(Main.Controls.Contains(softLimitStatusForm) AndAlso softLimitStatusForm.Location = New Drawing.Point(500, 400), [Is].True)
        ' The panels are closed again so the tests after this one start with none open.
        Main.DigitalIOToolStripMenuItem.PerformClick()
        Main.MotorStatusToolStripMenuItem.PerformClick()
        Main.SoftLimitStatusToolStripMenuItem.PerformClick()
    End Sub

    <Test>
    Public Sub LayoutWithBlankFirstLineLoadsNothing()
        Dim file As String = Path.Combine(Path.GetTempPath(), "commander-blank.set")
        ' With a blank first line the panel stays closed and its view flag stays False, even
        ' though numbers follow.
        IO.File.WriteAllLines(file, {"", "120", "40"})
        Dialogs.Run(Sub() Main.LayoutToolStripMenuItem.PerformClick(), file)
        Assert.That(Main.Controls.Contains(digitalIOForm), [Is].False)
        Assert.That(viewDigitalIO, [Is].False)
    End Sub

    <Test>
    Public Sub PanelMenuItemTogglesPanelAndTimer()
        Main.EncoderStatusToolStripMenuItem.PerformClick()
        Assert.That(Main.Controls.Contains(encoderStatusForm) And Main.EncoderStatusToolStripMenuItem.Checked, [Is].True)
        Assert.That(encoderStatusForm.EncoderTimer.Enabled, [Is].True)
        ' StartAllTimers is expected to restart only the timer of the open encoder panel. The
        ' motor status panel is closed, so its timer stays off.
        StopAllTimers()
        Assert.That(encoderStatusForm.EncoderTimer.Enabled, [Is].False)
        StartAllTimers()
        Assert.That(encoderStatusForm.EncoderTimer.Enabled And Not motorStatusForm.TimerMST.Enabled, [Is].True)
        Main.EncoderStatusToolStripMenuItem.PerformClick()
        Assert.That(Main.Controls.Contains(encoderStatusForm) Or encoderStatusForm.EncoderTimer.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub EchoViewerShowsCommandAndReply()
        Main.EchoCommandViewerToolStripMenuItem.PerformClick()
        Try
            ' The CMDComments text is expected to appear in the echo next to the command and its
            ' reply, which is 410 for VER.
            Main.CMDComments = "typed"
            Send("VER")
            StringAssert.Contains("VER", CommandEchoForm.rtbEcho.Text)
            StringAssert.Contains("410", CommandEchoForm.rtbEcho.Text)
            StringAssert.Contains("typed", CommandEchoForm.rtbEcho.Text)
            Dim file As String = Path.Combine(Path.GetTempPath(), "commander-echo.rtf")
            IO.File.Delete(file)
            Dialogs.Run(Sub() CommandEchoForm.PerformStore.PerformClick(), file)
            ' The saved file must be RTF, and an RTF document begins with {\rtf.
            StringAssert.StartsWith("{\rtf", IO.File.ReadAllText(file))
            TestSupport.Raise(CommandEchoForm, "ClrTermWin_Click", EventArgs.Empty)
            ' Clearing leaves only the prompt.
            Assert.That(CommandEchoForm.rtbEcho.Text, [Is].EqualTo("> "))

            ' With every command echoed, the polling started by opening the encoder panel is
            ' expected to show up, MSTX among its commands.
            CommandEchoForm.rbEchoAllCmd.Checked = True
            Main.EncoderStatusToolStripMenuItem.PerformClick()
            Assert.That(TestSupport.WaitFor(Function() CommandEchoForm.rtbEcho.Text.Contains("MSTX")), [Is].True)
            Main.EncoderStatusToolStripMenuItem.PerformClick()
        Finally
            ' Echo goes back to sent commands only, and the viewer is closed, even when an assert
            ' fails.
            CommandEchoForm.rbEchoComSent.Checked = True
            Main.EchoCommandViewerToolStripMenuItem.PerformClick()
        End Try
    End Sub
End Class

''' <summary>Runs last: Exit closes the main window (inside a message loop, as in the program).</summary>
<TestFixture, Order(99)>
Public Class ExitTests
    <Test>
    Public Sub ExitStopsTimersClosesLinkAndWindow()
        Dim main As frmMain = TestSupport.Main
        TestSupport.ConnectUsb()
        main.MotorControlToolStripMenuItem.PerformClick()
        ' A Windows Forms timer ticks only on a message loop, so Exit is clicked from inside
        ' Application.Run below, 100 ms after it starts.
        Dim clickExit As New Timer With {.Interval = 100}
        AddHandler clickExit.Tick, Sub()
                                       ' The timer stops itself first so that the tick, and the
                                       ' Exit click, happen once.
                                       clickExit.Stop()
                                       main.ExitToolStripMenuItem.PerformClick()
                                   End Sub
        clickExit.Start()
        ' This blocks until the main window closes and is disposed. Every fixture shares that
        ' window, which is why this fixture is ordered to run last.
        Application.Run(main)
        ' After Exit the link must be down and the timer of the motor control panel opened above
        ' must be stopped.
        Assert.That(ComStatus, [Is].False)
        Assert.That(motorControlForm.ControlTimer.Enabled, [Is].False)
        Assert.That(main.IsDisposed, [Is].True)
    End Sub
End Class
