''' <summary>The panels and service windows frmMain offers beside its own status panels.</summary>
<TestFixture, Order(4)>
Public Class ServicePanelsTests
    Private ReadOnly Property Main As frmMain = TestSupport.Main

    <SetUp>
    Public Sub Connect()
        TestSupport.ConnectUsb()
    End Sub

    <TearDown>
    Public Sub Disconnect()
        TestSupport.Disconnect()
    End Sub

    <Test>
    Public Sub AnalogPanelShowsInputs()
        ' The value is set before the panel opens, so its reads find 1234.
        CommanderHIDDriver.Units(0).Reply("AI2=1234")
        Main.AnalogIOToolStripMenuItem.PerformClick()
        Try
            Assert.That(TestSupport.WaitFor(Function() analogIOForm.lblAI2.Text = "AI2: 1234"), [Is].True)
        Finally
            Main.AnalogIOToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub MpgPanelSetsAndReadsValues()
        ' Axis Y is index 1 of the MPM and MP arrays and Z is index 2, which is why MPD(2) is
        ' expected to be sent as MPDZ.
        CommanderHIDDriver.Units(0).Reply("MPMY=4")
        CommanderHIDDriver.Units(0).Reply("MPY=77")
        Main.PulsarControlToolStripMenuItem.PerformClick()
        Try
            ' MPM is asserted at once, while MP is waited for until a poll fills it.
            Assert.That(pulsarControlForm.MPM(1).Text, [Is].EqualTo("4"))
            Assert.That(TestSupport.WaitFor(Function() pulsarControlForm.MP(1).Text = "77"), [Is].True)
            pulsarControlForm.MPD(2).Text = "8"
            ' The box is passed as the sender because the one Setting_KeyDown handler serves
            ' several boxes.
            TestSupport.Raise(pulsarControlForm, "Setting_KeyDown", New KeyEventArgs(Keys.Enter), pulsarControlForm.MPD(2))
            Assert.That(TestSupport.Held("MPDZ"), [Is].EqualTo("8"))
        Finally
            Main.PulsarControlToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub TerminalShowsReply()
        Main.TerminalToolStripMenuItem.PerformClick()
        Try
            TerminalForm.txtCommand.Text = "ID"
            TestSupport.Raise(TerminalForm, "txtCommand_KeyDown", New KeyEventArgs(Keys.Enter))
            ' The terminal prints the command after "> " and the reply on the next line, separated
            ' by a line feed.
            StringAssert.Contains("> ID" & vbLf & "CMD-4CR-01", TerminalForm.rtbTerminal.Text)
        Finally
            Main.TerminalToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub StandaloneDownloadsUploadsAndClearsProgram()
        ' This folder is where the Standalone panel reads CompileOut.txt and writes
        ' DownloadOut.txt and UploadOut.txt.
        Dim folder As String = Main.AppData & Commander_Terminal_VB_NET.My.MySettings.Default.AscriptSettingsLocation
        Directory.CreateDirectory(folder)
        ' A blank line takes no address: the program's last line is still sent.
        File.WriteAllLines(folder & "CompileOut.txt", {"Label1:", "", "X1000", "END"})
        Main.StandaloneControlToolStripMenuItem.PerformClick()
        Try
            ' Download is offered only after the panel has been open a while, so it is waited for.
            Assert.That(TestSupport.WaitFor(Function() standaloneControlForm.btnDownload.Enabled), [Is].True)
            Dialogs.Run(Sub() standaloneControlForm.btnDownload.PerformClick())
            Assert.That(TestSupport.WaitFor(Function() Dialogs.Seen("DOWNLOAD SUCCESS!")), [Is].True)
            ' The blank line is skipped, so X1000 and END land at SA1 and SA2.
            Assert.That(TestSupport.Held("SA1"), [Is].EqualTo("X1000"))
            Assert.That(TestSupport.Held("SA2"), [Is].EqualTo("END"))
            ' Each download writes DownloadOut.txt with its outcome first.
            Assert.That(File.ReadAllText(folder & "DownloadOut.txt"), [Does].StartWith("DOWNLOAD SUCCESS!"))
            Assert.That(standaloneControlForm.StandaloneTimer.Enabled, [Is].True)

            standaloneControlForm.btnUpload.PerformClick()
            ' Upload reads the program back without the blank line. Only the first three lines are
            ' compared, since the file may run on.
            Assert.That(File.ReadAllLines(folder & "UploadOut.txt").Take(3), [Is].EqualTo({"Label1:", "X1000", "END"}))

            ' A one-line program is sent, and the rest of its page is cleared of the longer one.
            File.WriteAllLines(folder & "CompileOut.txt", {"X5"})
            Dialogs.Run(Sub() standaloneControlForm.btnDownload.PerformClick())
            Assert.That(TestSupport.WaitFor(Function() Dialogs.Seen("DOWNLOAD SUCCESS!")), [Is].True)
            ' The one-line program overwrites SA0, and SA1 must now be empty, so the earlier
            ' program's X1000 is gone.
            Assert.That({TestSupport.Held("SA0"), TestSupport.Held("SA1")}, [Is].EqualTo({"X5", ""}))

            ' maxLines is lowered for the clear and set back to 1000 in Finally, so later tests
            ' see its usual value.
            maxLines = 10
            Dialogs.Run(Sub() standaloneControlForm.btnClear.PerformClick())
            Assert.That(TestSupport.WaitFor(Function() Dialogs.Seen("FLASH CLEAR SUCCESS!")), [Is].True)
            ' After the clear, SA0 reads empty.
            Assert.That(TestSupport.Held("SA0"), [Is].Empty)

            ' A later download that fails is reported as failed.
            File.Delete(folder & "CompileOut.txt")
            ' With CompileOut.txt deleted, the download must report the missing file.
            Dialogs.Run(Sub() standaloneControlForm.btnDownload.PerformClick())
            Assert.That(TestSupport.WaitFor(Function() Dialogs.Seen("File Does Not Exist")), [Is].True)
            ' Both the message and the file are waited for, since the outcome arrives after the
            ' click returns.
            Assert.That(TestSupport.WaitFor(Function() File.ReadAllText(folder & "DownloadOut.txt").StartsWith("DOWNLOAD FAILED!")), [Is].True)
        Finally
            maxLines = 1000
            Main.StandaloneControlToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub HiddenPclRegistersItemOpensByItsShortcut()
        ' The item is hidden but keeps Ctrl+Shift+R, so its Click handler is raised directly, and
        ' the second raise closes the panel again.
        Assert.That(Main.PCLRegistersToolStripMenuItem.Visible, [Is].False)
        Assert.That(Main.PCLRegistersToolStripMenuItem.ShortcutKeys, [Is].EqualTo(Keys.Control Or Keys.Shift Or Keys.R))
        TestSupport.Raise(Main, "PCLRegistersToolStripMenuItem_Click", EventArgs.Empty)
        Assert.That(Main.Controls.Contains(PCLRegistersForm) And viewPCLRegisters, [Is].True)
        TestSupport.Raise(Main, "PCLRegistersToolStripMenuItem_Click", EventArgs.Empty)
    End Sub

    <Test>
    Public Sub CommanderTestEndsInPassOrFail()
        TestSupport.Raise(Main, "CMDTestToolStripMenuItem_Click", EventArgs.Empty)
        Try
            CMDTestform.btnTest.PerformClick()
            ' Either verdict passes, because the test only checks that a run ends in one.
            Assert.That(CMDTestform.PassFail.Text, [Is].EqualTo("Pass").Or.EqualTo("Fail"))
        Finally
            TestSupport.Raise(Main, "CMDTestToolStripMenuItem_Click", EventArgs.Empty)
        End Try
    End Sub

    ''' <summary>Two units with one ID: the main window opens Auto ID, which renumbers them.</summary>
    <Test, Retry(3)>
    Public Sub AutoIdRenumbersTwoUnitsWithTheSameId()
        ' SetUp has connected the single unit, so the link is dropped before two units sharing ID
        ' 01 are loaded.
        TestSupport.Disconnect()
        CommanderHIDDriver.LoadUnits("CMD-4CR-01,CMD-4CR-01")
        Dim wizard As frmAutoID = Commander_Terminal_VB_NET.My.MyProject.Forms.frmAutoID
        Dim clicked As New List(Of Button)
        ' The wizard is worked from timer ticks that start before the calls that bring it up.
        ' Retry(3) covers runs where that timing misses.
        Dim drive As New Timer With {.Interval = 100}
        AddHandler drive.Tick, Sub()
                                   ' Once Finished shows, unit 0 is set to 02 and unit 1 to 03,
                                   ' which gives the renamed device list asserted below.
                                   If wizard.btnFinished.Visible Then
                                       drive.Stop()
                                       wizard.cbxNewID0.SelectedItem = "02"
                                       wizard.btnSet0.PerformClick()
                                       wizard.cbxNewID1.SelectedItem = "03"
                                       wizard.btnSet1.PerformClick()
                                       wizard.btnFinished.PerformClick()
                                   Else
                                       ' Each tick clicks at most one step button, trying step two
                                       ' before step one and each only once, so the wizard moves
                                       ' one step per tick.
                                       For Each stepButton As Button In {wizard.btnStepTwo, wizard.btnStepOne}
                                           If stepButton.Visible AndAlso Not clicked.Contains(stepButton) Then
                                               clicked.Add(stepButton)
                                               stepButton.PerformClick()
                                               Exit For
                                           End If
                                       Next
                                   End If
                               End Sub
        Try
            drive.Start()
            Main.ResetCommButton.PerformClick()
            Main.CheckID(2)
            Assert.That(Main.DeviceListCombo.Items, [Is].EqualTo({"CMD-4CR-02", "CMD-4CR-03"}))
        Finally
            drive.Stop()
            ' The single unit is restored for later fixtures, and TearDown then disconnects it.
            CommanderHIDDriver.LoadUnits("CMD-4CR-01")
            Main.ResetCommButton.PerformClick()
        End Try
    End Sub
End Class
