''' <summary>RS-485: the program against the serial stand-in behind a pseudo-terminal.</summary>
<TestFixture, Order(2)>
Public Class SerialTests
    ''' <summary>
    ''' This is the link path socat gives the pseudo-terminal, and the program opens it as its COM
    ''' port.
    ''' </summary>
    Const Port As String = "/tmp/ttyCMD-test"
    Private ReadOnly Property Main As frmMain = TestSupport.Main
    Private standIn As Process

    <OneTimeSetUp>
    Public Sub StartStandIn()
        Dim exe As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "CommanderSerial.exe")
        ' socat makes a raw pseudo-terminal without echo at Port and joins it to the serial
        ' program, run under mono as a CMD-4CR-01 unit.
        standIn = Process.Start("socat", "pty,link=" & Port & ",raw,echo=0 EXEC:""mono " & exe & " CMD-4CR-01""")
        ' The link appears only once socat is up, so the switch to RS-485 waits for it.
        Assert.That(TestSupport.WaitFor(Function() File.Exists(Port)), [Is].True)
        Main.RS485ToolStripMenuItem.PerformClick()
    End Sub

    <OneTimeTearDown>
    Public Sub StopStandIn()
        TestSupport.Disconnect()
        ' This switches back to USB, which the later fixtures connect through.
        Main.USBToolStripMenuItem.PerformClick()
        standIn.Kill()
    End Sub

    <TearDown>
    Public Sub Disconnect()
        TestSupport.Disconnect()
    End Sub

    ''' <summary>
    ''' Chooses the port, baud rate and unit ID, clicks Connect and returns every message the
    ''' dialogs showed meanwhile. The list is empty when the connect succeeded.
    ''' </summary>
    Private Function Connect(baud As String, unit As String) As List(Of String)
        Main.COMListCombo.Text = Port
        Main.BaudRateCombo.SelectedItem = baud
        Main.SerialIDCombo.SelectedItem = unit
        Return Dialogs.Run(Sub() Main.ConnectButton.PerformClick())
    End Function

    <Test>
    Public Sub ConnectAt115200ReadsControllerAndAnswersCommands()
        Assert.That(Connect("115200", "01"), [Is].Empty)
        Assert.That(Main.ConnectButton.Text, [Is].EqualTo("Disconnect"))
        Assert.That(Main.CMDFirmwareVerNum, [Is].EqualTo(410))
        Assert.That(Main.CMDDeviceID, [Is].EqualTo("CMD-4CR-01"))
        ' SN2001, unlike the SN1001 that USB reports, shows the replies came over the serial link.
        Assert.That(Main.CMDSN, [Is].EqualTo("SN2001"))
        Assert.That(TestSupport.WaitFor(Function() Main.BufferControlToolStripMenuItem.Enabled), [Is].True)
        Main.ToolStripCommand.Text = "VER"
        TestSupport.Raise(Main, "ToolStripCommand_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.That(Main.ToolStripReply.Text, [Is].EqualTo("410"))
        ' A second click on the Connect button disconnects and closes the port.
        Main.ConnectButton.PerformClick()
        Assert.That(Main.ConnectButton.Text, [Is].EqualTo("Connect"))
        Assert.That(globalSerialPort.IsOpen, [Is].False)
    End Sub

    <Test>
    Public Sub SlowBaudKeepsFastPanelsDisabled()
        ' At 38400 the buffer, pulsar and joystick panels stay disabled while motor status is
        ' still offered.
        Connect("38400", "01")
        Assert.That(TestSupport.WaitFor(Function() Not Main.BufferControlToolStripMenuItem.Enabled), [Is].True)
        Assert.That(Main.MotorStatusToolStripMenuItem.Enabled, [Is].True)
        Assert.That(Main.PulsarControlToolStripMenuItem.Enabled, [Is].False)
        Assert.That(Main.JoystickControlToolStripMenuItem.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub UnitThatDoesNotAnswerEndsInErrorAndConnect()
        ' No unit answers to ID 07, so the read times out. The timeout text is the only message
        ' shown and the link stays down.
        Dim shown As List(Of String) = Connect("115200", "07")
        Assert.That(shown, [Is].EqualTo({"The operation has timed out."}))
        Assert.That(Main.ConnectButton.Text, [Is].EqualTo("Connect"))
        Assert.That(ComStatus, [Is].False)
    End Sub
End Class
