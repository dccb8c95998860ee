Imports Commander_Terminal_VB_NET.My

''' <summary>The Axis Control panel (frmControl) against the stand-in.</summary>
<TestFixture, Order(8)>
Public Class AxisControlTests
    Private ReadOnly Property Main As frmMain = TestSupport.Main
    ''' <summary>
    ''' motorControlForm comes from the imported My namespace. Each test sees the same instance, so
    ''' values set in one test remain for the next.
    ''' </summary>
    Private ReadOnly Property Panel As frmControl = motorControlForm

    <SetUp>
    Public Sub Open()
        TestSupport.ConnectUsb()
        Main.MotorControlToolStripMenuItem.PerformClick()
        Panel.XCheckBox.Checked = True
        Panel.YCheckBox.Checked = False
        Panel.ZCheckBox.Checked = False
        Panel.UCheckBox.Checked = False
    End Sub

    <TearDown>
    Public Sub Close()
        Main.MotorControlToolStripMenuItem.PerformClick()
        TestSupport.Disconnect()
    End Sub

    <Test>
    Public Sub HighSpeedSetWithEnterIsReadBack()
        Panel.HighSpeedCombo.SelectedIndex = 1
        ' Focus, Enter and leaving the box are raised in the order a user would cause them.
        TestSupport.Raise(Panel, "HighSpeedText_GotFocus", EventArgs.Empty)
        Panel.HighSpeedText.Text = "20000"
        TestSupport.Raise(Panel, "HighSpeedText_KeyDown", New KeyEventArgs(Keys.Enter))
        TestSupport.Raise(Panel, "HighSpeedText_LostFocus", EventArgs.Empty)
        Assert.That(TestSupport.Held("HSPDX"), [Is].EqualTo("20000"))
        ' The value is changed directly on the first simulated unit, bypassing the panel. WaitFor
        ' succeeding shows that the panel rereads HSPDX by itself.
        CommanderHIDDriver.Units(0).Reply("HSPDX=30000")
        Assert.That(TestSupport.WaitFor(Function() Panel.HighSpeedText.Text = "30000"), [Is].True)
    End Sub

    <Test>
    Public Sub AbsoluteThenIncrementalMoves()
        Panel.YCheckBox.Checked = True
        Panel.XTarget.Text = "1000"
        Panel.YTarget.Text = "-50"
        Panel.rbABS.Checked = True
        Panel.TargetMove.PerformClick()
        Assert.That({TestSupport.Held("PX"), TestSupport.Held("PY")}, [Is].EqualTo({"1000", "-50"}))
        Panel.rbINC.Checked = True
        Panel.TargetMove.PerformClick()
        Panel.TargetMoveM.PerformClick()
        Panel.TargetMoveP.PerformClick()
        Assert.That({TestSupport.Held("PX"), TestSupport.Held("PY")}, [Is].EqualTo({"2000", "-100"}))
        Panel.TargetZeroMove.PerformClick()
        Assert.That({TestSupport.Held("PX"), TestSupport.Held("PY")}, [Is].EqualTo({"0", "0"}))
        ' The test ends in absolute mode, since incremental mode makes every later move add to the
        ' held position.
        Panel.rbABS.Checked = True
        Panel.rbABS.PerformClick()
    End Sub

    <Test>
    Public Sub EmptyTargetTakesTheCodesOwnPath()
        Panel.XTarget.Text = ""
        ' An empty target makes the click throw InvalidCastException, which PerformClick passes to
        ' the test. The text is then restored because the panel is shared.
        Assert.Throws(Of InvalidCastException)(Sub() Panel.TargetMoveP.PerformClick())
        Panel.XTarget.Text = "1000"
    End Sub

    <Test>
    Public Sub JogRunsUntilReleaseOrStop()
        TestSupport.Raise(Panel, "JogPlusButton_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.That(TestSupport.Held("MSTX"), [Is].EqualTo("2"))
        TestSupport.Raise(Panel, "JogPlusButton_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.That(TestSupport.Held("MSTX"), [Is].EqualTo("0"))
        Panel.btnJogMinus.PerformClick()
        Panel.StopDecelButton.PerformClick()
        Assert.That(TestSupport.Held("MSTX"), [Is].EqualTo("0"))
        Panel.btnJogPlus.PerformClick()
        Panel.StopImmedButton.PerformClick()
        Assert.That(TestSupport.Held("MSTX"), [Is].EqualTo("0"))
    End Sub

    <Test>
    Public Sub HomeZIndexAndArcMovesSendTheirSettings()
        Panel.HomeRoutine.SelectedIndex = 3
        Panel.HomeMoveButton.PerformClick()
        Assert.That(TestSupport.Held("HMX"), [Is].EqualTo("3"))
        Panel.ZIndexCountsX.SelectedItem = 5
        TestSupport.Raise(Panel, "ZIndexCounts_DropDownClosed", EventArgs.Empty, Panel.ZIndexCountsX)
        Assert.That(TestSupport.Held("ZCX"), [Is].EqualTo("5"))
        ' Dialogs.Run collects the messages shown during the action. Empty means no message box
        ' appeared.
        Assert.That(Dialogs.Run(Sub() Panel.ZIndexMove.PerformClick()), [Is].Empty)
        Panel.ArcCenter1.Text = "100"
        Panel.ArcDirection.SelectedIndex = 1
        Assert.That(Dialogs.Run(Sub() Panel.ArcMoveButton.PerformClick()), [Is].Empty)
        Assert.That({TestSupport.Held("ARCC1"), TestSupport.Held("ARCA"), TestSupport.Held("ARCD")}, [Is].EqualTo({"100", "90000", "1"}))
    End Sub

    <Test>
    Public Sub AdvancedSettingsFollowAndChangeController()
        Dim unit As SimulatedController = CommanderHIDDriver.Units(0)
        ' These values are set on the unit before the panel expands, so the expanded panel reads
        ' them when it opens.
        unit.Reply("EOBOOT=2")
        unit.Reply("POLX=0")
        Panel.AdvancedControl.PerformClick()
        Try
            Assert.That(Panel.Width, [Is].GreaterThan(800))
            Assert.That(Panel.EOBOOTY.SelectedIndex, [Is].EqualTo(1))
            Panel.EOBOOTU.SelectedIndex = 1
            ' EOBOOT starts at 2, shown as Y at index 1. Setting U to index 1 is expected to give
            ' 10, which is 2 plus 8.
            Assert.That(TestSupport.Held("EOBOOT"), [Is].EqualTo("10"))
            Panel.OutputModeX.SelectedIndex = 4
            Panel.EnablePolHighX.Checked = True
            Assert.That(TestSupport.Held("POLX"), [Is].EqualTo(CStr(4 Or &H200)))
            Panel.EINTEnable.Checked = True
            Assert.That(TestSupport.Held("EINT"), [Is].EqualTo("1"))
            TestSupport.Raise(Panel, "SCV_Click", EventArgs.Empty, Panel.SCVy)
            TestSupport.Raise(Panel, "SFL_Click", EventArgs.Empty, Panel.SFLz)
            Assert.That({TestSupport.Held("SCVY"), TestSupport.Held("SFLZ")}, [Is].EqualTo({"1", "1"}))
            Assert.That(Panel.SCVy.BackColor, [Is].EqualTo(Drawing.Color.LightGreen))
            TestSupport.Raise(Panel, "EO2_Click", EventArgs.Empty)
            Assert.That(TestSupport.Held("EO2"), [Is].EqualTo("1"))
            Assert.That(Dialogs.Run(Sub() Panel.PerformStore.PerformClick()),
                        [Is].EqualTo({"Settings stored to Flash.  Restart may be required before some settings take effect."}))
        Finally
            ' Collapsing in Finally keeps the panel narrow for later tests even when an assertion
            ' fails. The width check after it confirms the collapse.
            Panel.AdvancedControl.PerformClick()
        End Try
        Assert.That(Panel.Width, [Is].LessThan(500))
    End Sub

    <Test>
    Public Sub ExpandedPanelPollingStaysOutOfTheEcho()
        Main.EchoCommandViewerToolStripMenuItem.PerformClick()
        Panel.AdvancedControl.PerformClick()
        Try
            ' Clearing the echo window first means DoesNotContain sees only what the polling sends
            ' during this test.
            TestSupport.Raise(CommandEchoForm, "ClrTermWin_Click", EventArgs.Empty)
            CommanderHIDDriver.Units(0).Reply("EXST=1")
            Assert.That(TestSupport.WaitFor(Function() Panel.EXSTEnable.Checked), [Is].True)
            StringAssert.DoesNotContain("EXST", CommandEchoForm.rtbEcho.Text)
        Finally
            Panel.AdvancedControl.PerformClick()
            Main.EchoCommandViewerToolStripMenuItem.PerformClick()
        End Try
    End Sub

    ''' <summary>The soft limit window opens from its button.</summary>
    <Test>
    Public Sub SoftLimitWindowOpens()
        ' Closing the window inside the WhenShown callback lets PerformClick return so the test
        ' can check that it opened.
        Dim window As Form = MyProject.Forms.frmSoftlimits
        Dim opened As Boolean
        TestSupport.WhenShown(window, Sub()
                                          opened = True
                                          window.Close()
                                      End Sub)
        Panel.btnSoftLimit.PerformClick()
        Assert.That(opened, [Is].True)
    End Sub

    ''' <summary>The profile builder draws the speeds it reads and applies a changed one to its axis.</summary>
    <Test>
    Public Sub ProfileBuilderDrawsAndAppliesToTheAxis()
        Dim builder As frmProfileBuilder = MyProject.Forms.frmProfileBuilder
        Dim drawn As Integer
        TestSupport.WhenShown(builder, Sub()
                                           drawn = builder.crtProfile.Series(0).Points.Count
                                           Dim acc As String = builder.txtACC.Text, dec As String = builder.txtDEC.Text
                                           ' ACC is set to 0, then the read values are put back.
                                           ' HSPD is sent first with a thousands comma, then
                                           ' plain. The final check expects btnAxis to apply 25000
                                           ' to X.
                                           builder.txtACC.Text = "0"
                                           TestSupport.Raise(builder, "txtACC_KeyDown", New KeyEventArgs(Keys.Enter))
                                           builder.txtACC.Text = acc
                                           TestSupport.Raise(builder, "txtACC_KeyDown", New KeyEventArgs(Keys.Enter))
                                           builder.txtDEC.Text = dec
                                           TestSupport.Raise(builder, "txtDEC_KeyDown", New KeyEventArgs(Keys.Enter))
                                           builder.txtHSPD.Text = "25,000"
                                           TestSupport.Raise(builder, "txtHSPD_KeyDown", New KeyEventArgs(Keys.Enter))
                                           builder.txtHSPD.Text = "25000"
                                           TestSupport.Raise(builder, "txtHSPD_KeyDown", New KeyEventArgs(Keys.Enter))
                                           builder.btnAxis.PerformClick()
                                           builder.Close()
                                       End Sub)
        Panel.btnProfileBuilder.PerformClick()
        Assert.That(drawn, [Is].EqualTo(24))
        Assert.That(TestSupport.Held("HSPDX"), [Is].EqualTo("25000"))
    End Sub
End Class
