''' <summary>
''' Checks the main window from start-up, in the fixture ordered to run first so that nothing has
''' connected yet. The tests cover the start-up labels and lists, a USB connect that reads the
''' controller's firmware, ID, serial number and type and enables the panel menus, and the command
''' box setting a value and reading it back. TearDown disconnects after every test.
''' </summary>
<TestFixture, Order(1)>
Public Class MainWindowTests
    Private ReadOnly Property Main As frmMain = TestSupport.Main

    <TearDown>
    Public Sub Disconnect()
        TestSupport.Disconnect()
    End Sub

    <Test>
    Public Sub StartShowsBuildDevicesBaudAndIDs()
        StringAssert.StartsWith("Build: ", Main.Build.Text)
        Assert.That(Main.DeviceListCombo.Text, [Is].EqualTo("CMD-4CR-01"))
        Assert.That(Main.BaudRateCombo.Items.Count, [Is].EqualTo(5))
        Assert.That(Main.SerialIDCombo.Items(98), [Is].EqualTo("99"))
        Assert.That(Main.btnOnline.Text, [Is].EqualTo("Offline"))
    End Sub

    <Test>
    Public Sub UsbConnectReadsControllerAndEnablesPanels()
        TestSupport.ConnectUsb()
        Assert.That(Main.ConnectButton.Text, [Is].EqualTo("Disconnect"))
        Assert.That(Main.CMDFirmwareVerNum, [Is].EqualTo(410))
        Assert.That(Main.CMDDeviceID, [Is].EqualTo("CMD-4CR-01"))
        Assert.That(Main.CMDSN, [Is].EqualTo("SN1001"))
        Assert.That(Main.CMDDeviceType, [Is].EqualTo("4CR"))
        Assert.That(Main.BackgroundImage, [Is].Not.Null)
        ' The menu items are enabled some time after the connect returns, so both enabling and,
        ' after disconnecting, disabling are waited for.
        Assert.That(TestSupport.WaitFor(Function() Main.MotorStatusToolStripMenuItem.Enabled), [Is].True)

        TestSupport.Disconnect()
        Assert.That(Main.ConnectButton.Text, [Is].EqualTo("Connect"))
        Assert.That(TestSupport.WaitFor(Function() Not Main.MotorStatusToolStripMenuItem.Enabled), [Is].True)
    End Sub

    <Test>
    Public Sub CommandBoxSendsAndShowsReply()
        TestSupport.ConnectUsb()
        Main.ToolStripCommand.Text = "POLX=3"
        TestSupport.Raise(Main, "ToolStripCommand_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.That(Main.ToolStripReply.Text, [Is].EqualTo("OK"))
        ' The box is emptied after each send, and querying POLX without a value reads back the 3
        ' just set.
        Assert.That(Main.ToolStripCommand.Text, [Is].Empty)
        Main.ToolStripCommand.Text = "POLX"
        TestSupport.Raise(Main, "ToolStripCommand_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.That(Main.ToolStripReply.Text, [Is].EqualTo("3"))
    End Sub
End Class
