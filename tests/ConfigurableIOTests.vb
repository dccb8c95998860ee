''' <summary>The Configurable IO panel against the stand-in.</summary>
<TestFixture, Order(6)>
Public Class ConfigurableIOTests
    ''' <summary>
    ''' Every fixture reads the same main window from TestSupport, so a panel left open here would
    ''' still be open in the fixtures that run after it.
    ''' </summary>
    Private ReadOnly Property Main As frmMain = TestSupport.Main
    Private ReadOnly Property Unit As SimulatedController
        Get
            ' Reply on the first simulated unit sets a value the controller will report, and the
            ' tests call it before the panel reads that value.
            Return CommanderHIDDriver.Units(0)
        End Get
    End Property

    <SetUp>
    Public Sub Open()
        TestSupport.ConnectUsb()
        ' The menu item toggles the panel, so the same click opens it here and closes it again in
        ' Close.
        Main.ConfigurableIOToolStripMenuItem.PerformClick()
    End Sub

    <TearDown>
    Public Sub Close()
        Main.ConfigurableIOToolStripMenuItem.PerformClick()
        TestSupport.Disconnect()
    End Sub

    <Test>
    Public Sub ShowsLinesAndSwitchesLineFiveToOutput()
        Unit.Reply("IOCFG=0")
        Unit.Reply("IO=16")
        Assert.That(configurableIOForm.IO32.Visible And configurableIOForm.Button32.Visible, [Is].True)
        configurableIOForm.Button5.PerformClick()
        Assert.That(TestSupport.Held("IOCFG"), [Is].EqualTo("16"))
        ' The button text and the lamp colour change on a later poll, not at the click, so they
        ' are waited for rather than asserted at once.
        Assert.That(TestSupport.WaitFor(Function() configurableIOForm.Button5.Text = "O"), [Is].True)
        Assert.That(TestSupport.WaitFor(Function() configurableIOForm.IO5.BackColor = Drawing.Color.Blue), [Is].True)
    End Sub

    <Test>
    Public Sub SettingsExpandSetPowerOnBitsAndPolarity()
        Unit.Reply("IOBOOT=0")
        Unit.Reply("IOP=0")
        configurableIOForm.Settings.PerformClick()
        Try
            Assert.That(configurableIOForm.IOBOOT30.Visible And configurableIOForm.PerformStore.Visible, [Is].True)
            configurableIOForm.IOBOOT12.Checked = True
            configurableIOForm.IOBOOT30.Checked = True
            ' IOBOOT12 and IOBOOT30 are bits 11 and 29, so the expected value is 2048 + 536870912
            ' = 536872960. Unchecking IOBOOT12 then leaves only bit 29.
            Assert.That(CLng(TestSupport.Held("IOBOOT")), [Is].EqualTo((1L << 11) Or (1L << 29)))
            configurableIOForm.IOBOOT12.Checked = False
            Assert.That(CLng(TestSupport.Held("IOBOOT")), [Is].EqualTo(1L << 29))
            configurableIOForm.InPolHigh.Checked = True
            configurableIOForm.OutPolHigh.Checked = True
            ' Input polarity is bit 0 and output polarity is bit 1. Both high gives 1 + 2 = 3, and
            ' setting output low then leaves 1.
            Assert.That(TestSupport.Held("IOP"), [Is].EqualTo("3"))
            configurableIOForm.OutPolLow.Checked = True
            Assert.That(TestSupport.Held("IOP"), [Is].EqualTo("1"))
            ' IOBOOT=4 is bit 2. After the next read the boxes follow the controller, so IOBOOT3
            ' is checked and IOBOOT30 is cleared.
            Unit.Reply("IOBOOT=4")
            Assert.That(TestSupport.WaitFor(Function() configurableIOForm.IOBOOT3.Checked And Not configurableIOForm.IOBOOT30.Checked), [Is].True)
        Finally
            ' Settings toggles the expanded view, so it is clicked again in Finally to collapse it
            ' even when an assert fails.
            configurableIOForm.Settings.PerformClick()
        End Try
        Assert.That(configurableIOForm.IOBOOT30.Visible Or configurableIOForm.PerformStore.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub StoreSendsStoreAndSaysSo()
        configurableIOForm.Settings.PerformClick()
        Try
            Assert.That(Dialogs.Run(Sub() configurableIOForm.PerformStore.PerformClick()),
                        Has.Member("Settings stored to Flash.  Restart may be required before some settings take effect."))
        Finally
            configurableIOForm.Settings.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub FourEXUnitHidesLines27To32()
        ' SetUp has already connected and opened the panel, so both are undone before the unit
        ' list is swapped for a 4EX unit.
        Close()
        CommanderHIDDriver.LoadUnits("CMD-4EX-01")
        Main.ResetCommButton.PerformClick()
        Try
            Open()
            ' The panel applies the model each time it becomes visible.
            TestSupport.Raise(configurableIOForm, "frmConfigurableIO_VisibleChanged", EventArgs.Empty)
            Assert.That(Main.CMDDeviceType, [Is].EqualTo("4EX"))
            Assert.That(configurableIOForm.IO27.Visible Or configurableIOForm.Button32.Visible, [Is].False)
            Assert.That(configurableIOForm.IO26.Visible, [Is].True)
            ' The panel is closed here so that the Open in Finally leaves exactly one open panel
            ' for the Close in TearDown.
            Close()
        Finally
            ' This puts back the single 4CR unit that later fixtures expect, then reconnects and
            ' reopens so the Close in TearDown still pairs up.
            CommanderHIDDriver.LoadUnits("CMD-4CR-01")
            Main.ResetCommButton.PerformClick()
            Open()
            TestSupport.Raise(configurableIOForm, "frmConfigurableIO_VisibleChanged", EventArgs.Empty)
        End Try
    End Sub

End Class
