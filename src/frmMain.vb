' Runs the main window of a motion controller utility. At load it creates the data folders under
' the common documents path, checks for an update, lists the attached HID devices and serial
' ports, and hides the advanced menus. ConnectButton opens either an HID handle or the shared
' serial port, depending on communicationType. It then identifies the device through
' SendReceiveCommander, the call that every other device exchange here also uses. CommTimer keeps
' the panel menus in step with ComStatus and baud, and the menu handlers embed child forms as
' panels, starting their polling timers only while a link is open. Settings and layout files are
' plain text written and read back in a fixed line order, so each save routine must stay in step
' with its matching load routine.
Imports Commander_Terminal_VB_NET.CommanderModule
Imports System.Drawing.Color
Imports System.IO.Ports
Imports System.Text.RegularExpressions

Public Class frmMain
    ''' <summary>
    ''' Suffix that RemoteVersionIsNewer compares last, ordinally, after equal major and minor
    ''' numbers. A remote suffix "b" counts as newer than this "a", but a remote version with no
    ''' suffix does not.
    ''' </summary>
    Public Property GUILetterVersion As String = "a"
    Public Property CMDFirmwareVer As String = "XXX"
    ''' <summary>
    ''' Numeric form of the VER reply, set with CInt at connect. The serial number query runs only
    ''' when this value exceeds 200.
    ''' </summary>
    Public Property CMDFirmwareVerNum As Integer = 0
    ''' <summary>
    ''' Stays "0" unless the connected firmware reports a VER value above 200, in which case it
    ''' takes the %SN reply.
    ''' </summary>
    Public Property CMDSN As String = "0"
    ''' <summary>
    ''' Filled at load with three dotted numbers built from character codes returned by the HID
    ''' version call.
    ''' </summary>
    Public Property DLLVersion As String = "XXX"
    Public Property CMDDeviceID As String = "XXX"
    ''' <summary>
    ''' Set to "4CR" or "4EX" from the ID reply at connect. Any other ID reply leaves the previous
    ''' value unchanged.
    ''' </summary>
    Public Property CMDDeviceType As String = "XXX"
    Public Property CMDEcho As Boolean = True
    Public Property CMDtimerEcho As Boolean = False
    Public Property CMDComments As String = ""
    ''' <summary>
    ''' Shared online flag. CheckUpdate sets it, and it is cleared when a web help page fails to
    ''' open. The update button, the help menus and CommTimer all read it, and CommTimer greys the
    ''' Online button whenever it is False.
    ''' </summary>
    Public Property OnlineBol As Boolean = False
    Private ReadOnly xSub As New SampleCallEveryXMinute(120000)
    Public Property GUIVersion As Integer = 0
    Public Property Appinstall As String = Application.StartupPath
    ''' <summary>
    ''' Root of every data folder. Settings values are joined to it by plain string concatenation,
    ''' so each value must carry its own path separators.
    ''' </summary>
    Public Property AppData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonDocuments)


    ''' <summary>
    ''' Builds the working state in a set order: folders, then the update check, then the device
    ''' lists, combos and menu visibility. Every path below comes from AppData plus a settings
    ''' value.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Port names are read once when the load begins, and the serial list below is filled from
        ' this snapshot.
        Dim availableports() As String = SerialPort.GetPortNames
        Dim iPortIndex As Integer
        Dim CMDaddress As String
        Dim AddressS As String = "0"
        Dim AddressX As String = "0"
        Dim AddressY As String = "0"
        Dim HIDnumbers As Integer
        Dim iHID As Integer 'loop though each device HID and select then select one
        Build.Text = String.Format("Build: {0}", GlobalBuildVersion)
        Me.Text = ("Commander Control Utiity (32bit)")
        ' Records the 32-bit build that the window title also names.
        GUIVersion = 32

        ' CMDappData is reused as a scratch path for each folder in turn. The base folder is
        ' created first, before the settings folder check, which may rename a folder named from
        ' the same setting plus "EXE".
        Dim CMDappData As String = AppData & My.Settings.CMDappData
        Call TestandCreateDirectory(CMDappData)

        'We need to check that if we already have a settings folder, we change the settings folder. This is as we changed the name from EXE to Settings.
        If Not (IO.Directory.Exists(AppData & My.Settings.AscriptSettingsLocation)) Then
            'the new directory does not exist, does the old?
            If (IO.Directory.Exists(AppData & My.Settings.CMDappData & "EXE")) Then
                'the old one does exist! rename it to the new version!
                Rename((AppData & My.Settings.CMDappData & "EXE"), (AppData & My.Settings.AscriptSettingsLocation))
            Else
                'the old one does not exist, so we need to create a new folder.
                CMDappData = AppData & My.Settings.AscriptSettingsLocation
                Call TestandCreateDirectory(CMDappData)
            End If
        End If

        ' Each remaining folder is created only when missing, so repeated starts leave existing
        ' contents untouched. CreateDirectory also builds any missing parent folders along the
        ' path.
        CMDappData = AppData & My.Settings.CMDimageLocation
        Call TestandCreateDirectory(CMDappData)

        CMDappData = AppData & My.Settings.CMDlayoutLocation
        Call TestandCreateDirectory(CMDappData)

        CMDappData = AppData & My.Settings.CMDhelpLocation
        Call TestandCreateDirectory(CMDappData)

        CMDappData = AppData & My.Settings.CMDsettingsLocation
        Call TestandCreateDirectory(CMDappData)

        CMDappData = AppData & My.Settings.UpdateLocalStore
        Call TestandCreateDirectory(CMDappData)

        ' CheckUpdate sets OnlineBol and may reveal the update bar. It must run before the
        ' automatic click below, because btnUpdate_Click opens the download dialog only when
        ' OnlineBol is True.
        Call CheckUpdate()
        If My.Settings.AutoUpdate Then
            btnUpdate.PerformClick()
        End If

        ' The version call fills AddressS, AddressX and AddressY. The text it returns is
        ' overwritten by the next assignment to DLLVersion.
        DLLVersion = GetCommanderHIDversion(AddressS, AddressX, AddressY)

        Str(Asc(AddressS))
        ' Each string is reduced to the code of its first character. Str puts a leading space
        ' before positive numbers and Trim removes it, so characters with codes 2, 1 and 5 give
        ' "2.1.5". Strings still holding "0" would give "48.48.48".
        DLLVersion = Trim(Str(Asc(AddressS))) & "." &
            Trim(Str(Asc(AddressX))) & "." &
            Trim(Str(Asc(AddressY)))

        ' For each index, GetCommanderHIDName writes into the shared CommanderModule.HidName, so
        ' that field holds the last enumerated name until ConnectButton overwrites it.
        HIDnumbers = GetCommanderHIDnumber() 'the number of CMDs available
        If HIDnumbers > 0 Then
            For iHID = 0 To HIDnumbers - 1
                GetCommanderHIDName(iHID, CommanderModule.HidName)
                DeviceListCombo.Items.Add(CommanderModule.HidName)
            Next

            ' Sorting happens after all names are added, so index 0 selects the first name in sort
            ' order rather than the first device enumerated.
            DeviceListCombo.Sorted = True
            DeviceListCombo.SelectedIndex = 0
        End If

        ' CheckID first refreshes this same list through the USB menu click and then runs its
        ' pairwise checks on the refreshed entries.
        Call CheckID(HIDnumbers)

        'For seraial port
        Console.WriteLine("The following serial ports were found")
        ' Get a list of serial port names
        For Each port As String In availableports
            COMListCombo.Items.Add(port)
        Next port

        ' Index 0 is set only when at least one port exists, because selecting an index in an
        ' empty list would throw.
        If COMListCombo.Items.Count > 0 Then
            COMListCombo.SelectedIndex = 0
        End If

        'For the baud rate
        BaudRateCombo.Items.Add("9600")
        BaudRateCombo.Items.Add("19200")
        BaudRateCombo.Items.Add("38400")
        BaudRateCombo.Items.Add("57600")
        BaudRateCombo.Items.Add("115200")
        ' 9600, the first entry, is the default rate. On the serial link CommTimer treats anything
        ' under 57600 as too slow for the buffer, pulse and joystick panels.
        BaudRateCombo.SelectedIndex = 0

        'We want two numbers for the serial commander selection
        For iPortIndex = 1 To 99
            ' Pads single digits so every address has exactly two characters: 7 becomes "07" and
            ' 42 stays "42". The list runs from 01 to 99.
            If iPortIndex < 10 Then
                CMDaddress = "0" & iPortIndex
            Else
                CMDaddress = CStr(iPortIndex)
            End If
            SerialIDCombo.Items.Add(CMDaddress)
        Next
        ' Makes "01" the default serial address.
        SerialIDCombo.SelectedIndex = 0

        'Set to use the com port conenction (USB) by default
        USBToolStripMenuItem.PerformClick()

        'We should hide the advanced menu for service personnel
        ServiceToolStripMenuItem.Visible = False
        ServiceSoftwareManualToolStripMenuItem.Visible = False
        ' This help item becomes visible only when a connection identifies a device whose ID
        ' starts with the second model string.
        CMD4EXSAHardToolStripMenuItem.Visible = False


        'We should hide all pop-up windows at the start
        viewDigitalIO = False
        ' All panel flags start False, so the first menu click on each panel shows it rather than
        ' hiding it.
        viewMotorStatus = False
        viewAnalogIO = False
        viewConfigurableIO = False
        viewMotorControl = False
        ' CommTimer is enabled here and never disabled in this form, so menu availability is
        ' re-evaluated on every tick for the life of the window.
        CommTimer.Enabled = True
        viewPCLRegisters = False
        viewTerminal = False
        viewCommandEchoForm = False
        viewSoftLimitStatus = False

        'We need to lock the settings until we are sure
        CommanderSettingsToolStripMenuItem.Visible = False
        CMDTestToolStripMenuItem.Visible = False
        PCLRegistersToolStripMenuItem.Visible = False

        SearchRS485ToolStripMenuItem.Visible = False
        SelectedPortToolStripMenuItem.Visible = False
        AllPortsToolStripMenuItem.Visible = False
        DeveloperToolStripMenuItem.Visible = False

        EnableHiddenMenuToolStripMenuItem.Visible = False
    End Sub

    ''' <summary>
    ''' Compares each pair of listed device names once: the outer index runs from 0 to n-2 and the
    ''' inner one from the next index to n-1, so no pair is checked with zero or one device. A pair
    ''' opens the frmAutoID dialog when the raw names match or when either name's last two
    ''' characters, read as a number, exceed 74. The dialog can therefore open once per offending
    ''' pair.
    ''' </summary>
    Sub CheckID(numberHIDs As Integer)
        Dim HID0Name, HID1Name As String
        Dim Combo0Value, Combo1Value As Integer
        Dim iHID0, iHID1 As Integer

        'Connect button
        USBToolStripMenuItem.PerformClick() 'also resets comm button

        'check if HID device is available, if not configure HID
        For iHID0 = 0 To numberHIDs - 2
            ' Null characters are removed before the last two characters are read, so a name
            ' padded with nulls still ends in its digits. The form's Name property holds the
            ' cleaned text in between. A cleaned name ending in "12" gives 12, and CInt throws if
            ' those two characters are not numeric.
            HID0Name = DeviceListCombo.Items.Item(iHID0).ToString
            Me.Name = (HID0Name.Replace(vbNullChar, ""))
            Combo0Value = CInt(Me.Name.Substring(Me.Name.Length - 2))

            For iHID1 = iHID0 + 1 To numberHIDs - 1
                HID1Name = DeviceListCombo.Items.Item(iHID1).ToString
                Me.Name = (HID1Name.Replace(vbNullChar, ""))
                Combo1Value = CInt(Me.Name.Substring(Me.Name.Length - 2))

                ' The equality test compares the uncleaned names, so two names that differ only in
                ' null padding do not count as equal.
                If HID0Name = HID1Name OrElse Combo0Value > 74 OrElse Combo1Value > 74 Then
                    'Show that there is a problem on our end
                    frmAutoID.ShowDialog()
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Recomputes on every tick which panel menus are enabled. With no link, only standalone
    ''' control stays available. A serial link below 57600 baud also leaves buffer, pulse and
    ''' joystick disabled, while a faster serial link or the HID link enables everything. Checked
    ''' state and open panels are not touched.
    ''' </summary>
    Private Sub CommTimer_Tick(sender As Object, e As EventArgs) Handles CommTimer.Tick
        If ComStatus = False Then
            ' Panels that are already open stay open when their menu items are disabled here.
            MotorStatusToolStripMenuItem.Enabled = False
            EncoderStatusToolStripMenuItem.Enabled = False
            MotorControlToolStripMenuItem.Enabled = False
            StandaloneControlToolStripMenuItem.Enabled = True
            BufferControlToolStripMenuItem.Enabled = False
            PulsarControlToolStripMenuItem.Enabled = False
            JoystickControlToolStripMenuItem.Enabled = False
            DigitalIOToolStripMenuItem.Enabled = False
            AnalogIOToolStripMenuItem.Enabled = False
            ConfigurableIOToolStripMenuItem.Enabled = False
            TerminalToolStripMenuItem.Enabled = False
            SoftLimitStatusToolStripMenuItem.Enabled = False
        Else
            'Check if we are using RS-485 and a too slow baud rate for fast functionality
            If communicationType = 2 Then
                ' baud is set from BaudRateCombo at connect, so the test uses the rate of the open
                ' link, not the current combo choice. Picking 115200 after connecting at 9600
                ' keeps the three panels disabled.
                If baud < 57600 Then
                    'Baud rate too slow for buffer control
                    MotorStatusToolStripMenuItem.Enabled = True
                    EncoderStatusToolStripMenuItem.Enabled = True
                    MotorControlToolStripMenuItem.Enabled = True
                    StandaloneControlToolStripMenuItem.Enabled = True
                    BufferControlToolStripMenuItem.Enabled = False
                    PulsarControlToolStripMenuItem.Enabled = False
                    JoystickControlToolStripMenuItem.Enabled = False
                    DigitalIOToolStripMenuItem.Enabled = True
                    AnalogIOToolStripMenuItem.Enabled = True
                    ConfigurableIOToolStripMenuItem.Enabled = True
                    TerminalToolStripMenuItem.Enabled = True
                    SoftLimitStatusToolStripMenuItem.Enabled = True
                Else
                    'Fast enough for buffer control
                    MotorStatusToolStripMenuItem.Enabled = True
                    EncoderStatusToolStripMenuItem.Enabled = True
                    MotorControlToolStripMenuItem.Enabled = True
                    StandaloneControlToolStripMenuItem.Enabled = True
                    BufferControlToolStripMenuItem.Enabled = True
                    PulsarControlToolStripMenuItem.Enabled = True
                    JoystickControlToolStripMenuItem.Enabled = True
                    DigitalIOToolStripMenuItem.Enabled = True
                    AnalogIOToolStripMenuItem.Enabled = True
                    ConfigurableIOToolStripMenuItem.Enabled = True
                    TerminalToolStripMenuItem.Enabled = True
                    SoftLimitStatusToolStripMenuItem.Enabled = True
                End If
            Else
                ' The HID link, and any communicationType other than 2, gets every panel without a
                ' baud check.
                MotorStatusToolStripMenuItem.Enabled = True
                EncoderStatusToolStripMenuItem.Enabled = True
                MotorControlToolStripMenuItem.Enabled = True
                StandaloneControlToolStripMenuItem.Enabled = True
                BufferControlToolStripMenuItem.Enabled = True
                PulsarControlToolStripMenuItem.Enabled = True
                JoystickControlToolStripMenuItem.Enabled = True
                DigitalIOToolStripMenuItem.Enabled = True
                AnalogIOToolStripMenuItem.Enabled = True
                ConfigurableIOToolStripMenuItem.Enabled = True
                TerminalToolStripMenuItem.Enabled = True
                SoftLimitStatusToolStripMenuItem.Enabled = True
            End If
        End If

        'Reset online button if we are have lost connection
        If Not OnlineBol Then
            ' Only the offline look is restored here. The green Online look is set only by
            ' CheckUpdate, so the button stays grey until a later check succeeds.
            Me.btnOnline.BackColor = System.Drawing.Color.LightGray
            Me.btnOnline.Text = ("Offline")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the device list for the link type currently selected. For HID the list is cleared
    ''' first, so repeated refreshes never stack duplicate entries, and the rebuild is refused with
    ''' a prompt while connected. For serial the port list is rebuilt from the names read on entry,
    ''' even while a port is open.
    ''' </summary>
    Private Sub ResetCommButton_Click(sender As Object, e As EventArgs) Handles ResetCommButton.Click
        Dim availableports() As String = SerialPort.GetPortNames
        Dim iHID As Short 'loop though each device HID and select then select one
        Dim HIDnumbers As Integer

        If communicationType = 1 Then
            If ComStatus = False Then
                'clear the list! This needs to be done as the timer, may put 2 instances into the list
                DeviceListCombo.Items.Clear()
                DeviceListCombo.Text = ""
                ' Same enumeration as at load. Each pass overwrites CommanderModule.HidName with
                ' the name for that index.
                HIDnumbers = GetCommanderHIDnumber() 'the number of CMDs available
                If HIDnumbers > 0 Then
                    For iHID = 0 To HIDnumbers - 1
                        GetCommanderHIDName(iHID, CommanderModule.HidName)
                        DeviceListCombo.Items.Add(CommanderModule.HidName)
                    Next
                    DeviceListCombo.Sorted = True 'makes sure the CMD-4CR with the lower ID number begings first (selected index would be 0)
                    DeviceListCombo.SelectedIndex = 0
                End If
            Else
                MsgBox("Must disconnect first")
            End If
        ElseIf communicationType = 2 Then
            ' Both the items and the text are cleared, so no stale port name remains when no ports
            ' are found.
            COMListCombo.Items.Clear()
            COMListCombo.Text = ""
            For Each port As String In availableports
                COMListCombo.Items.Add(port)
            Next port

            If COMListCombo.Items.Count > 0 Then
                COMListCombo.SelectedIndex = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' The button caption doubles as the connection state: "Connect" opens a link and "Disconnect"
    ''' closes it, and each path that changes the link also updates the caption. After a link opens,
    ''' the device is identified by querying VER, then ID, then %SN for newer firmware.
    ''' </summary>
    Private Sub ConnectButton_Click(sender As Object, e As EventArgs) Handles ConnectButton.Click

        If ConnectButton.Text = "Connect" Then
            Dim CommPort As String
            Dim CMDaddress As String

            ' The HID branch needs at least one listed device. When the list is empty and serial
            ' is not selected, nothing is opened, and the ComStatus test below ends the handler if
            ' no link is open.
            If (communicationType = 1 And DeviceListCombo.Items.Count > 0) Then
                CommPort = DeviceListCombo.SelectedItem.ToString
                CommanderModule.HidName = CommPort

                ' The selected name must contain one of three model strings. InStr returns 0 for
                ' an absent string, so the three zero tests joined by And are true only when none
                ' of the strings is present.
                If InStr(CommanderModule.HidName, "CMD-4CR") = 0 And InStr(CommanderModule.HidName, "PMX-4JX") = 0 And InStr(CommanderModule.HidName, "CMD-4EX") = 0 Then
                    MsgBox("No Commander core available to open")
                    ' Clearing ComStatus here makes the test after the branch exit before any
                    ' identification query.
                    handleOpened = False
                    ComStatus = False
                Else
                    'Open commander HID connection
                    If OpenCommanderHID(HidHandle, CommanderModule.HidName) = 0 Then
                        MsgBox("Error opening device: " & CommanderModule.HidName)
                        CloseCommanderHID(HidHandle)
                        handleOpened = False
                    Else
                        handleOpened = True
                        ComStatus = True
                        ' Mid is 1-based and takes the ninth and tenth characters of the name. For
                        ' a name whose characters 9 and 10 are "07", deviceID becomes "07".
                        deviceID = Mid(CommanderModule.HidName, 9, 2)

                        ' Timers start only once the handle is open and ComStatus is True.
                        StartAllTimers()

                        ConnectButton.Text = "Disconnect"
                    End If 'OpenCommanderHID(HidHandle, CommanderModule.HidName) = 0
                End If
            Else
                If communicationType = 2 Then
                    ' CInt turns the chosen rate text into a number, for example "57600" into
                    ' 57600. That stored value is what CommTimer later compares.
                    CommPort = BaudRateCombo.Text
                    baud = CInt(CommPort)
                    CommPort = COMListCombo.Text
                    'Open Serial CMD Port
                    globalSerialPort.PortName = CommPort
                    globalSerialPort.BaudRate = baud

                    ' Configures the port as 8 data bits, no parity, one stop bit and no
                    ' handshaking. ReadTimeout is in milliseconds, so each read waits at most 100
                    ' ms before the port raises a timeout.
                    globalSerialPort.DataBits = 8
                    globalSerialPort.Parity = Parity.None
                    globalSerialPort.StopBits = StopBits.One
                    globalSerialPort.Handshake = Handshake.None
                    globalSerialPort.ReadTimeout = 100
                    Try
                        ' If Open throws, for example when the port does not exist or is already
                        ' in use, the Catch closes the port, clears ComStatus and restores the
                        ' Connect caption, so identification is skipped.
                        globalSerialPort.Open()
                        ConnectButton.Text = "Disconnect"
                        ComStatus = True
                        ' After a 100 ms pause, one VER exchange is made and its reply discarded.
                        ' The identification below sends VER again and keeps that second reply.
                        Sleep(100)
                        CMDaddress = "VER"
                        SendReceiveCommander(CMDaddress)

                    Catch ex As Exception
                        'Catch any errors and display an error
                        MessageBox.Show(ex.Message)
                        globalSerialPort.Close()
                        ComStatus = False
                        ConnectButton.Text = "Connect"
                    End Try
                End If
            End If

            ' Nothing is identified when no link was opened above.
            If Not ComStatus Then Exit Sub
            'Identify the controller identifier 
            CMDaddress = "VER"
            ' CInt needs a numeric reply. A reply of "210" gives 210, which passes the later test
            ' against 200; "200" does not pass it.
            CMDFirmwareVer = SendReceiveCommander(CMDaddress)
            CMDFirmwareVerNum = CInt(CMDFirmwareVer)

            CMDaddress = "ID"
            CMDDeviceID = SendReceiveCommander(CMDaddress)
            ' InStr returning 1 means the ID reply begins with the model text. An ID that holds it
            ' later in the string, or not at all, matches neither branch and leaves the
            ' background, CMDDeviceType and the help item unchanged.
            If InStr(CMDDeviceID, "CMD-4CR") = 1 Then
                ' The image file is looked up under the image folder that frmMain_Load creates, and
                ' it must exist there.
                Me.BackgroundImage = System.Drawing.Image.FromFile(AppData & My.Settings.CMDimageLocation & My.Settings.Background4CRimage)
                ' The image path is the data root, the image folder setting and the model-specific
                ' image setting concatenated, with no separators added.
                CMDDeviceType = "4CR"
                CMD4EXSAHardToolStripMenuItem.Visible = False
            ElseIf InStr(CMDDeviceID, "CMD-4EX") = 1 Then
                Me.BackgroundImage = System.Drawing.Image.FromFile(AppData & My.Settings.CMDimageLocation & My.Settings.Background4EXimage)
                CMDDeviceType = "4EX"
                CMD4EXSAHardToolStripMenuItem.Visible = True
            End If

            If CMDFirmwareVerNum > 200 Then 'Only check for S/N for releases higher than 2.0.0
                CMDaddress = "%SN"
                CMDSN = SendReceiveCommander(CMDaddress)
            End If

        ElseIf ConnectButton.Text = "Disconnect" Then
            ' StopAllTimers runs first in both branches, before the handle or port is closed and
            ' ComStatus cleared.
            StopAllTimers()
            If communicationType = 1 Then
                CloseCommanderHID(HidHandle)
                handleOpened = False
                ComStatus = False
                ConnectButton.Text = "Connect"
            ElseIf communicationType = 2 Then
                'Close Serial CMD Port
                globalSerialPort.Close()
                ComStatus = False
                ConnectButton.Text = "Connect"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the typed text as one command when Enter is pressed and shows a non-empty reply. The
    ''' box is cleared in both cases; an empty reply leaves the previous reply on display.
    ''' </summary>
    Private Sub ToolStripCommand_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripCommand.KeyDown
        Dim ICMDstr As String
        If e.KeyCode = Keys.Enter Then
            ICMDstr = SendReceiveCommander(ToolStripCommand.Text)
            If ICMDstr.Length > 0 Then
                ToolStripReply.Text = ICMDstr
                ToolStripCommand.Text = ""
            Else
                ToolStripCommand.Text = ""
            End If
        End If
    End Sub

    Private Sub btnUpdateDirect_Click(sender As Object, e As EventArgs) Handles btnUpdateDirect.Click
        ' Opens the download dialog directly, without the OnlineBol check that btnUpdate_Click
        ' makes.
        frmDownloadUpdate.ShowDialog()
    End Sub

    Private Sub btnUpdateLater_Click(sender As Object, e As EventArgs) Handles btnUpdateLater.Click
        ' Hides only the update bar. A later CheckUpdate can show it again.
        Me.btnUpdateDirect.Visible = False
        Me.btnUpdateLater.Visible = False
    End Sub

    Private Sub btnOnline_Click(sender As Object, e As EventArgs) Handles btnOnline.Click
        ' Does nothing while online. While offline it reruns the whole update check, which can
        ' turn the button green and reveal the update bar.
        If Not OnlineBol Then
            CheckUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Replays a settings file to the device line by line, sending each line unchanged except for
    ''' removed null characters. A file saved by SettingsToolStripMenuItem1_Click therefore sends
    ''' lines such as "POLX=" plus the saved reply, in the order they were saved.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Dim checkfilename As String
        Dim fileReader As String

        ' The dialog opens in the settings folder created at load. FileName is cleared so the
        ' previous choice is not preselected.
        SettingsOpenDialog.InitialDirectory = (AppData & My.Settings.CMDsettingsLocation)
        SettingsOpenDialog.FileName = ""
        SettingsOpenDialog.Filter = "CMD-4CR Settings (*.set)|*.set"
        If (SettingsOpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Try
                ' The False argument turns off encoding detection from a byte order mark when
                ' reading.
                Using objReader As New IO.StreamReader(SettingsOpenDialog.FileName, False)
                Do
                    checkfilename = objReader.ReadLine()
                    ' In Visual Basic, = Nothing on a String also matches an empty string. Reading
                    ' therefore stops at the first blank line as well as at end of file, and lines
                    ' after a blank line are never sent.
                    If checkfilename = Nothing Then
                        Exit Do
                    Else
                        ' Only null characters are removed; spaces and other whitespace reach the
                        ' device as written. Each reply is ignored.
                        fileReader = checkfilename.Replace(vbNullChar, "")
                        SendReceiveCommander(fileReader)
                    End If
                Loop
                End Using
            Catch Ex As Exception
                ' Commands sent before the error remain applied on the device. The message only
                ' reports that loading stopped partway.
                MsgBox("Settings could not be fully loaded: " & Ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restores panel visibility and positions from a file written by
    ''' LayoutToolStripMenuItem1_Click. Each shown panel is embedded as a child control, and its
    ''' polling timer starts only when a link is open. The joystick panel starts no timer, and the
    ''' soft limit panel only turns the motor status button green.
    ''' </summary>
    Private Sub LayoutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LayoutToolStripMenuItem.Click
        Dim checkfilename As String
        Dim fileReader As Long
        SettingsOpenDialog.InitialDirectory = (AppData & My.Settings.CMDlayoutLocation)
        SettingsOpenDialog.FileName = ""
        SettingsOpenDialog.Filter = "CMD-4CR Layout (*.set)|*.set"
        If (SettingsOpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Try
                ' Same reader setup as the settings loader: byte order mark detection is off and
                ' the reader is closed when the block ends.
                Using objReader As New IO.StreamReader(SettingsOpenDialog.FileName, False)
                checkfilename = objReader.ReadLine()
                ' A blank or missing first line leaves every panel as it is. Exit Sub still leaves
                ' the Using block, which closes the reader.
                If checkfilename = Nothing Then
                    Exit Sub
                End If
                ' The layout file holds two lines per panel, Top then Left, in this fixed order:
                ' digital IO, motor status, analog IO, configurable IO, axis control, encoder
                ' status, buffer control, pulse generator, standalone, joystick, soft limit status. A Top of -1 marks
                ' the panel as hidden, and the Left line that follows it is read and ignored.
                fileReader = CLng(checkfilename)
                ' CLng throws on non-numeric text, and the outer Catch reports it. Panels handled
                ' before that point stay applied and later ones are untouched. Top and Left are
                ' read as Long and narrowed when assigned, so a value outside the Integer range
                ' also throws.
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewDigitalIO = False
                Else
                    viewDigitalIO = True
                    digitalIOForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    digitalIOForm.Left = fileReader
                    digitalIOForm.TopLevel = False
                    ' TopLevel must be False before the form is added to Me.Controls, because a
                    ' top-level form cannot become a child control.
                    Me.Controls.Add(digitalIOForm)
                    digitalIOForm.Show()
                    digitalIOForm.BringToFront()
                    DigitalIOToolStripMenuItem.Checked = True
                    If ComStatus = True Then digitalIOForm.TimerIO.Enabled = True
                End If

                ' Each following panel reads its own Top line next. The panel order must match the
                ' save routine exactly, or positions land on the wrong panels.
                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewMotorStatus = False
                Else
                    viewMotorStatus = True
                    motorStatusForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    motorStatusForm.Left = fileReader
                    motorStatusForm.TopLevel = False
                    Me.Controls.Add(motorStatusForm)
                    motorStatusForm.Show()
                    motorStatusForm.BringToFront()
                    MotorStatusToolStripMenuItem.Checked = True
                    If ComStatus = True Then motorStatusForm.TimerMST.Enabled = True
                End If

                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewAnalogIO = False
                Else
                    viewAnalogIO = True
                    analogIOForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    analogIOForm.Left = fileReader
                    analogIOForm.TopLevel = False
                    Me.Controls.Add(analogIOForm)
                    analogIOForm.Show()
                    analogIOForm.BringToFront()
                    AnalogIOToolStripMenuItem.Checked = True
                    If ComStatus = True Then analogIOForm.TimerAIO.Enabled = True
                End If

                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewConfigurableIO = False
                Else
                    viewConfigurableIO = True
                    configurableIOForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    configurableIOForm.Left = fileReader
                    configurableIOForm.TopLevel = False
                    Me.Controls.Add(configurableIOForm)
                    configurableIOForm.Show()
                    configurableIOForm.BringToFront()
                    ConfigurableIOToolStripMenuItem.Checked = True
                    If ComStatus = True Then configurableIOForm.IOTimer.Enabled = True
                End If


                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewMotorControl = False
                Else
                    viewMotorControl = True
                    motorControlForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    motorControlForm.Left = fileReader
                    motorControlForm.TopLevel = False
                    Me.Controls.Add(motorControlForm)
                    motorControlForm.Show()
                    motorControlForm.BringToFront()
                    MotorControlToolStripMenuItem.Checked = True
                    If ComStatus = True Then motorControlForm.ControlTimer.Enabled = True
                End If

                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewEncoderStatus = False
                Else
                    viewEncoderStatus = True
                    encoderStatusForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    encoderStatusForm.Left = fileReader
                    encoderStatusForm.TopLevel = False
                    Me.Controls.Add(encoderStatusForm)
                    encoderStatusForm.Show()
                    encoderStatusForm.BringToFront()
                    EncoderStatusToolStripMenuItem.Checked = True
                    If ComStatus = True Then encoderStatusForm.EncoderTimer.Enabled = True
                End If

                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewBufferControl = False
                Else
                    viewBufferControl = True
                    bufferControlForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    bufferControlForm.Left = fileReader
                    bufferControlForm.TopLevel = False
                    Me.Controls.Add(bufferControlForm)
                    bufferControlForm.Show()
                    bufferControlForm.BringToFront()
                    BufferControlToolStripMenuItem.Checked = True
                    If ComStatus = True Then bufferControlForm.BufferTimer.Enabled = True
                End If

                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewPulsarControl = False
                Else
                    viewPulsarControl = True
                    pulsarControlForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    pulsarControlForm.Left = fileReader
                    pulsarControlForm.TopLevel = False
                    Me.Controls.Add(pulsarControlForm)
                    pulsarControlForm.Show()
                    pulsarControlForm.BringToFront()
                    PulsarControlToolStripMenuItem.Checked = True
                    If ComStatus = True Then pulsarControlForm.PulsarTimer.Enabled = True
                End If

                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewStandaloneControl = False
                Else
                    viewStandaloneControl = True
                    standaloneControlForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    standaloneControlForm.Left = fileReader
                    standaloneControlForm.TopLevel = False
                    Me.Controls.Add(standaloneControlForm)
                    standaloneControlForm.Show()
                    standaloneControlForm.BringToFront()
                    StandaloneControlToolStripMenuItem.Checked = True
                    If ComStatus = True Then standaloneControlForm.StandaloneTimer.Enabled = True
                End If

                ' Unlike the panels before it, the joystick panel is shown without enabling any
                ' timer, matching its menu handler.
                checkfilename = objReader.ReadLine()
                fileReader = CLng(checkfilename)
                If fileReader = -1 Then
                    checkfilename = objReader.ReadLine()
                    viewJoystickControl = False
                Else
                    viewJoystickControl = True
                    joystickControlForm.Top = fileReader
                    checkfilename = objReader.ReadLine()
                    fileReader = CLng(checkfilename)
                    joystickControlForm.Left = fileReader
                    joystickControlForm.TopLevel = False
                    Me.Controls.Add(joystickControlForm)
                    joystickControlForm.Show()
                    joystickControlForm.BringToFront()
                    JoystickControlToolStripMenuItem.Checked = True
                End If

                checkfilename = objReader.ReadLine()
                ' The soft limit pair is optional. If the file ends after the joystick lines, or
                ' the next line is blank, the soft limit panel is left as it is, so a twenty-line
                ' file still loads.
                If Not checkfilename = Nothing Then
                    fileReader = CLng(checkfilename)
                    If fileReader = -1 Then
                        checkfilename = objReader.ReadLine()
                        viewSoftLimitStatus = False
                    Else
                        viewSoftLimitStatus = True
                        softLimitStatusForm.Top = fileReader
                        checkfilename = objReader.ReadLine()
                        fileReader = CLng(checkfilename)
                        softLimitStatusForm.Left = fileReader
                        softLimitStatusForm.TopLevel = False
                        Me.Controls.Add(softLimitStatusForm)
                        softLimitStatusForm.Show()
                        softLimitStatusForm.BringToFront()
                        SoftLimitStatusToolStripMenuItem.Checked = True
                        ' Mirrors the soft limit menu handler by colouring the motor status button
                        ' green, even when the motor status panel itself is hidden.
                        motorStatusForm.btnSoftLimitStatus.BackColor = System.Drawing.Color.LightGreen
                    End If
                End If
                End Using
            Catch ex As Exception
                MsgBox("Layout could not be fully loaded: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Queries each listed setting from the device and writes it as NAME=reply, one per line, in a
    ''' fixed order that the settings loader replays as commands. A reply of "3" to POLX is written
    ''' as "POLX=3". Each query is a separate round trip, so the save lasts as long as all those
    ''' exchanges together.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem1.Click
        Dim reply As String
        Dim filetime As String
        Dim setting As String
        ' The pattern gives twelve digits, two each for year, month, day, hour, minute and second,
        ' so default file names sort in time order.
        filetime = System.DateTime.Now.ToString("yyMMddHHmmss")
        SettingsSaveDialog.InitialDirectory = (AppData & My.Settings.CMDsettingsLocation)
        SettingsSaveDialog.FileName = ("CMD-4CR_CommanderSettings_" & filetime & ".set")
        SettingsSaveDialog.Filter = "CMD-4CR Settings (*.set)|*.set"
        ' Cancelling the dialog exits before any device query is made or any file is created.
        If SettingsSaveDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Try
            Using objWriter As New IO.StreamWriter(SettingsSaveDialog.FileName, False)
            'BOOTPARAMS(for POLarities)
            setting = "IOP"
            ' An empty reply still writes its line, as "IOP=" with nothing after the sign, and the
            ' loader later sends that line unchanged.
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "IOBOOT"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "EOBOOT"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "POLX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "POLY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "POLZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "POLU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'bootdefaults
            setting = "DOBOOT"
            ' Boot defaults and the input polarity follow the four axis polarity queries, which
            ' run in the order X, Y, Z, U.
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "DOP"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'Inputs
            setting = "DIP"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'SoftLimits (MAN)
            setting = "SLRX"
            ' The same five soft limit queries repeat for each axis in the order X, Y, Z, U, so
            ' this block writes twenty lines.
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLTX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLEX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLAX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLRY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLTY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLEY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLAY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLRZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLTZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLEZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLAZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLRU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLTU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLEU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLAU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)


            'Manual Button skips
            setting = "MPMX"
            ' The manual skip queries run M, D, E for each axis, X then Y, Z and U, giving twelve
            ' lines.
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPDX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPEX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPMY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPDY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPEY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPMZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPDZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPEZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPMU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPDU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "MPEU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'Load values at bootup
            setting = "SLOAD0"
            ' SLOAD0 to SLOAD3 are queried as four separate names, each written on its own line.
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLOAD1"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLOAD2"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SLOAD3"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'External Drive PCL setting
            setting = "EXST"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "EINT"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)


            ' ERCP and ERCD each cover the four axes before the plain ERC queries, so this group
            ' writes twelve lines.
            setting = "ERCPX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCPY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCPZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCPU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCDX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCDY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCDZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCDU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "ERCU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'Input Tolerance of Motor Ready
            setting = "INPX"
            ' INP, SDE and SDC are each queried per axis in the order X, Y, Z, U, four lines per
            ' group.
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "INPY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "INPZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "INPU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'Manual External Speed Drive ELER 
            setting = "SDEX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SDEY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SDEZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SDEU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            'Manual Close loop External driver setting	(RCM)

            setting = "SDCX"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SDCY"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SDCZ"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            setting = "SDCU"
            reply = SendReceiveCommander(setting)
            setting = (setting & "=" & reply)
            objWriter.WriteLine(setting)

            ' Closing the writer flushes its buffer to disk. If any query throws before this
            ' point, leaving the Using block still closes the writer, so what was written so far
            ' reaches the file.
            objWriter.Close()
            objWriter.Dispose()
            End Using
        Catch Ex As Exception
            MsgBox("Settings could not be fully saved: " & Ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Writes two lines per panel, Top then Left, in the same eleven-panel order the layout loader
    ''' reads, twenty-two lines in all. A hidden panel writes "-1" twice. A shown panel whose Top is
    ''' exactly -1 is written the same way and reloads as hidden.
    ''' </summary>
    Private Sub LayoutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LayoutToolStripMenuItem1.Click
        Dim filetime As String
        Dim position As String
        ' Same twelve-digit timestamp as the settings save, giving a different default name prefix
        ' in the layout folder.
        filetime = System.DateTime.Now.ToString("yyMMddHHmmss")
        SettingsSaveDialog.InitialDirectory = (AppData & My.Settings.CMDlayoutLocation)
        SettingsSaveDialog.FileName = ("CMD-4CR_SoftwareLayout_" & filetime & ".set")
        SettingsSaveDialog.Filter = "CMD-4CR Settings (*.set)|*.set"
        If SettingsSaveDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Try
            ' The False argument overwrites an existing file rather than appending to it.
            Dim objWriter As New IO.StreamWriter(SettingsSaveDialog.FileName, False)
            ' Visibility is taken from the view flags, not from each form's Visible property, so
            ' the menu handlers must keep those flags in step with what is shown.
            If viewDigitalIO = True Then
                position = CStr(digitalIOForm.Top)
                objWriter.WriteLine(position)
                position = CStr(digitalIOForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewMotorStatus = True Then
                position = CStr(motorStatusForm.Top)
                objWriter.WriteLine(position)
                position = CStr(motorStatusForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewAnalogIO = True Then
                position = CStr(analogIOForm.Top)
                objWriter.WriteLine(position)
                position = CStr(analogIOForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewConfigurableIO = True Then
                position = CStr(configurableIOForm.Top)
                objWriter.WriteLine(position)
                position = CStr(configurableIOForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewMotorControl = True Then
                position = CStr(motorControlForm.Top)
                objWriter.WriteLine(position)
                position = CStr(motorControlForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewEncoderStatus = True Then
                position = CStr(encoderStatusForm.Top)
                objWriter.WriteLine(position)
                position = CStr(encoderStatusForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewBufferControl = True Then
                position = CStr(bufferControlForm.Top)
                objWriter.WriteLine(position)
                position = CStr(bufferControlForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewPulsarControl = True Then
                position = CStr(pulsarControlForm.Top)
                objWriter.WriteLine(position)
                position = CStr(pulsarControlForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewStandaloneControl = True Then
                position = CStr(standaloneControlForm.Top)
                objWriter.WriteLine(position)
                position = CStr(standaloneControlForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewJoystickControl = True Then
                position = CStr(joystickControlForm.Top)
                objWriter.WriteLine(position)
                position = CStr(joystickControlForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            If viewSoftLimitStatus = True Then
                position = CStr(softLimitStatusForm.Top)
                objWriter.WriteLine(position)
                position = CStr(softLimitStatusForm.Left)
                objWriter.WriteLine(position)
            Else
                position = "-1"
                objWriter.WriteLine(position)
                objWriter.WriteLine(position)
            End If

            objWriter.Close()
            objWriter.Dispose()
        Catch Ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Switches to the HID link: shows the device list, hides the serial controls, and then runs
    ''' ResetCommButton so the list reflects the devices attached now. It does not close a link that
    ''' is already open.
    ''' </summary>
    Private Sub USBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles USBToolStripMenuItem.Click
        communicationType = 1
        USBToolStripMenuItem.Checked = True
        RS485ToolStripMenuItem.Checked = False
        IDLabel.Visible = True
        DeviceListCombo.Visible = True
        COMListCombo.Visible = False
        COMPortLabel.Visible = False
        BaudLabel.Visible = False
        BaudRateCombo.Visible = False
        SerialIDLabel.Visible = False
        SerialIDCombo.Visible = False

        ResetCommButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Switches to the serial link. The reset click rebuilds the COM port list, and unlike the HID
    ''' refresh it also does so while connected.
    ''' </summary>
    Private Sub RS485ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RS485ToolStripMenuItem.Click
        communicationType = 2
        RS485ToolStripMenuItem.Checked = True
        USBToolStripMenuItem.Checked = False
        IDLabel.Visible = False
        DeviceListCombo.Visible = False
        COMListCombo.Visible = True
        COMPortLabel.Visible = True
        BaudLabel.Visible = True
        BaudRateCombo.Visible = True
        SerialIDLabel.Visible = True
        SerialIDCombo.Visible = True
        ResetCommButton.PerformClick()
    End Sub

    Private Sub AllPortsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllPortsToolStripMenuItem.Click
    End Sub

    Private Sub AutoUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoUpdateToolStripMenuItem.Click
        'Pop-up window for updates will appear when new updates are found
        'Auto-download and install of the updated will occur thereafter
        frmMySettings.ShowDialog()
    End Sub

    Private Sub DeveloperToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeveloperToolStripMenuItem.Click
        frmUpdateLink.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the echo panel. Showing it sets Top to 67 each time but leaves Left where the form
    ''' last was; hiding only removes it from Me.Controls.
    ''' </summary>
    Private Sub EchoCommandViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EchoCommandViewerToolStripMenuItem.Click
        If viewCommandEchoForm = False Then
            viewCommandEchoForm = True
            CommandEchoForm.TopLevel = False
            Me.Controls.Add(CommandEchoForm)
            CommandEchoForm.Show()

            CommandEchoForm.Top = 67
            CommandEchoForm.BringToFront()
            EchoCommandViewerToolStripMenuItem.Checked = True
        Else
            viewCommandEchoForm = False
            Me.Controls.Remove(CommandEchoForm)
            EchoCommandViewerToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Timers stop first whether or not a link is open. The link-specific close steps then run
        ' only when ComStatus shows a link is open.
        StopAllTimers()

        If communicationType = 1 And ComStatus = True Then
            CloseCommanderHID(HidHandle)
            handleOpened = False
            ComStatus = False
        ElseIf communicationType = 2 And ComStatus = True Then
            'Close Serial Port if connected
            globalSerialPort.Close()
            ComStatus = False
        End If
        ' The window closes only after the link has been released and the flags cleared.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the motor status panel. Showing it enables TimerMST only when a link is open. Hiding
    ''' it always disables the timer before removing the control, so a hidden panel is not left with
    ''' its timer running through this path.
    ''' </summary>
    Private Sub MotorStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MotorStatusToolStripMenuItem.Click
        If viewMotorStatus = False Then
            viewMotorStatus = True
            motorStatusForm.TopLevel = False
            Me.Controls.Add(motorStatusForm)
            motorStatusForm.Show()

            motorStatusForm.Top = 67
            motorStatusForm.BringToFront()
            MotorStatusToolStripMenuItem.Checked = True
            If ComStatus = True Then
                motorStatusForm.TimerMST.Enabled = True
            End If
        Else
            viewMotorStatus = False
            motorStatusForm.TimerMST.Enabled = False
            Me.Controls.Remove(motorStatusForm)
            MotorStatusToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same show and hide pattern as the motor status panel, driving EncoderTimer. Top is set after
    ''' Show, so only the vertical position is reset on each show.
    ''' </summary>
    Private Sub EncoderStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EncoderStatusToolStripMenuItem.Click
        If viewEncoderStatus = False Then
            viewEncoderStatus = True
            encoderStatusForm.TopLevel = False
            Me.Controls.Add(encoderStatusForm)
            encoderStatusForm.Show()

            encoderStatusForm.Top = 67
            encoderStatusForm.BringToFront()
            EncoderStatusToolStripMenuItem.Checked = True
            If ComStatus = True Then
                encoderStatusForm.EncoderTimer.Enabled = True
            End If
        Else
            viewEncoderStatus = False
            encoderStatusForm.EncoderTimer.Enabled = False
            Me.Controls.Remove(encoderStatusForm)
            EncoderStatusToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Has no timer of its own. Its visibility is mirrored in motorStatusForm's soft limit button,
    ''' green while shown and grey when hidden, and this touches motorStatusForm even when that
    ''' panel is not open.
    ''' </summary>
    Private Sub SoftLimitStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoftLimitStatusToolStripMenuItem.Click
        If viewSoftLimitStatus = False Then
            viewSoftLimitStatus = True
            softLimitStatusForm.TopLevel = False
            Me.Controls.Add(softLimitStatusForm)
            softLimitStatusForm.Show()

            softLimitStatusForm.Top = 67
            softLimitStatusForm.BringToFront()
            SoftLimitStatusToolStripMenuItem.Checked = True

            motorStatusForm.btnSoftLimitStatus.BackColor = System.Drawing.Color.LightGreen

        Else
            viewSoftLimitStatus = False
            Me.Controls.Remove(softLimitStatusForm)
            SoftLimitStatusToolStripMenuItem.Checked = False

            motorStatusForm.btnSoftLimitStatus.BackColor = System.Drawing.Color.LightGray

        End If
    End Sub

    ''' <summary>
    ''' ControlTimer follows the same rule as the other polling panels: it starts on show only with
    ''' an open link and stops on every hide.
    ''' </summary>
    Private Sub MotorControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MotorControlToolStripMenuItem.Click
        If viewMotorControl = False Then
            viewMotorControl = True
            motorControlForm.TopLevel = False
            Me.Controls.Add(motorControlForm)
            motorControlForm.Show()

            motorControlForm.Top = 67
            motorControlForm.BringToFront()
            MotorControlToolStripMenuItem.Checked = True
            If ComStatus = True Then
                motorControlForm.ControlTimer.Enabled = True
            End If
        Else
            viewMotorControl = False
            motorControlForm.ControlTimer.Enabled = False
            Me.Controls.Remove(motorControlForm)
            MotorControlToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' StandaloneTimer starts on show only while connected. This panel's menu item is the one
    ''' CommTimer leaves enabled without a link, so it can be opened while offline with its timer
    ''' left off.
    ''' </summary>
    Private Sub StandaloneControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StandaloneControlToolStripMenuItem.Click
        If viewStandaloneControl = False Then
            viewStandaloneControl = True
            standaloneControlForm.TopLevel = False
            Me.Controls.Add(standaloneControlForm)
            standaloneControlForm.Show()

            standaloneControlForm.Top = 67
            standaloneControlForm.BringToFront()
            StandaloneControlToolStripMenuItem.Checked = True
            If ComStatus = True Then
                standaloneControlForm.StandaloneTimer.Enabled = True
            End If
        Else
            viewStandaloneControl = False
            standaloneControlForm.StandaloneTimer.Enabled = False
            Me.Controls.Remove(standaloneControlForm)
            StandaloneControlToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' BufferTimer follows the show-with-link, stop-on-hide rule. CommTimer disables this menu on
    ''' slow serial links, but a panel opened earlier stays visible.
    ''' </summary>
    Private Sub BufferControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BufferControlToolStripMenuItem.Click
        If viewBufferControl = False Then
            viewBufferControl = True
            bufferControlForm.TopLevel = False
            Me.Controls.Add(bufferControlForm)
            bufferControlForm.Show()

            bufferControlForm.Top = 67
            bufferControlForm.BringToFront()
            BufferControlToolStripMenuItem.Checked = True
            If ComStatus = True Then
                bufferControlForm.BufferTimer.Enabled = True
            End If
        Else
            viewBufferControl = False
            bufferControlForm.BufferTimer.Enabled = False
            Me.Controls.Remove(bufferControlForm)
            BufferControlToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' PulsarTimer follows the same rule as the buffer panel, and CommTimer applies the same baud
    ''' limit to this menu.
    ''' </summary>
    Private Sub PulsarControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PulsarControlToolStripMenuItem.Click
        If viewPulsarControl = False Then
            viewPulsarControl = True
            pulsarControlForm.TopLevel = False
            Me.Controls.Add(pulsarControlForm)
            pulsarControlForm.Show()

            pulsarControlForm.Top = 67
            pulsarControlForm.BringToFront()
            PulsarControlToolStripMenuItem.Checked = True

            If ComStatus = True Then
                pulsarControlForm.PulsarTimer.Enabled = True
            End If
        Else
            viewPulsarControl = False
            pulsarControlForm.PulsarTimer.Enabled = False
            Me.Controls.Remove(pulsarControlForm)
            PulsarControlToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The joystick panel has no timer to start or stop. Showing and hiding only embed or remove
    ''' the form and update the check mark.
    ''' </summary>
    Private Sub JoystickControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JoystickControlToolStripMenuItem.Click
        If viewJoystickControl = False Then
            viewJoystickControl = True
            joystickControlForm.TopLevel = False
            Me.Controls.Add(joystickControlForm)
            joystickControlForm.Show()

            joystickControlForm.Top = 67
            joystickControlForm.BringToFront()
            JoystickControlToolStripMenuItem.Checked = True
        Else
            viewJoystickControl = False
            Me.Controls.Remove(joystickControlForm)
            JoystickControlToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The terminal panel starts no timer. Its flag, viewTerminal, is reset at load but is not part
    ''' of the saved layout.
    ''' </summary>
    Private Sub TerminalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TerminalToolStripMenuItem.Click
        If viewTerminal = False Then
            viewTerminal = True
            TerminalForm.TopLevel = False
            Me.Controls.Add(TerminalForm)
            TerminalForm.Show()

            TerminalForm.Top = 67
            TerminalForm.BringToFront()
            TerminalToolStripMenuItem.Checked = True
        Else
            viewTerminal = False
            Me.Controls.Remove(TerminalForm)
            TerminalToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' TimerIO is the digital IO polling timer. It starts on show only with an open link and is
    ''' stopped on every hide.
    ''' </summary>
    Private Sub DigitalIOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DigitalIOToolStripMenuItem.Click
        If viewDigitalIO = False Then
            viewDigitalIO = True
            digitalIOForm.TopLevel = False
            Me.Controls.Add(digitalIOForm)
            digitalIOForm.Show()

            digitalIOForm.Top = 67
            digitalIOForm.BringToFront()
            DigitalIOToolStripMenuItem.Checked = True
            If ComStatus = True Then
                digitalIOForm.TimerIO.Enabled = True
            End If
        Else
            viewDigitalIO = False
            digitalIOForm.TimerIO.Enabled = False
            Me.Controls.Remove(digitalIOForm)
            DigitalIOToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' TimerAIO follows the same rule for the analog IO panel.
    ''' </summary>
    Private Sub AnalogIOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnalogIOToolStripMenuItem.Click
        If viewAnalogIO = False Then
            viewAnalogIO = True
            analogIOForm.TopLevel = False
            Me.Controls.Add(analogIOForm)
            analogIOForm.Show()

            analogIOForm.Top = 67
            analogIOForm.BringToFront()
            AnalogIOToolStripMenuItem.Checked = True
            If ComStatus = True Then
                analogIOForm.TimerAIO.Enabled = True
            End If
        Else
            viewAnalogIO = False
            analogIOForm.TimerAIO.Enabled = False
            Me.Controls.Remove(analogIOForm)
            AnalogIOToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' IOTimer follows the same rule for the configurable IO panel.
    ''' </summary>
    Private Sub ConfigurableIOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigurableIOToolStripMenuItem.Click
        If viewConfigurableIO = False Then
            viewConfigurableIO = True
            configurableIOForm.TopLevel = False
            Me.Controls.Add(configurableIOForm)
            configurableIOForm.Show()

            configurableIOForm.Top = 67
            configurableIOForm.BringToFront()
            ConfigurableIOToolStripMenuItem.Checked = True
            If ComStatus = True Then
                configurableIOForm.IOTimer.Enabled = True
            End If
        Else
            viewConfigurableIO = False
            configurableIOForm.IOTimer.Enabled = False
            Me.Controls.Remove(configurableIOForm)
            ConfigurableIOToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the PCL register panel, whose menu item is hidden at load. No timer is involved.
    ''' </summary>
    Private Sub PCLRegistersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PCLRegistersToolStripMenuItem.Click
        If viewPCLRegisters = False Then
            viewPCLRegisters = True
            PCLRegistersForm.TopLevel = False
            Me.Controls.Add(PCLRegistersForm)
            PCLRegistersForm.Show()

            PCLRegistersForm.Top = 67
            PCLRegistersForm.BringToFront()
            PCLRegistersToolStripMenuItem.Checked = True

        Else
            viewPCLRegisters = False
            Me.Controls.Remove(PCLRegistersForm)
            PCLRegistersToolStripMenuItem.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Uses the ViewTestwindow flag, which the load routine does not reset, unlike the other panel
    ''' flags. Its menu item is hidden at load.
    ''' </summary>
    Private Sub CMDTestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CMDTestToolStripMenuItem.Click
        If ViewTestwindow = False Then
            ViewTestwindow = True
            CMDTestform.TopLevel = False
            Me.Controls.Add(CMDTestform)
            CMDTestform.Show()

            CMDTestform.Top = 67
            CMDTestform.BringToFront()
            CMDTestToolStripMenuItem.Checked = True

        Else
            ViewTestwindow = False
            Me.Controls.Remove(CMDTestform)
            CMDTestToolStripMenuItem.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Online, it opens the web help address with the default handler. If Process.Start throws,
    ''' OnlineBol is cleared and the click ends there, so the user must click again to get the local
    ''' copy. Offline, it opens the local help file with Help.ShowHelp at its table of contents.
    ''' </summary>
    Private Sub CMD4CRManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CMD4CRManualToolStripMenuItem.Click
        Dim fileaddress As String

        If OnlineBol = True Then
            Try
                System.Diagnostics.Process.Start(My.Settings.CMDwebHelp) 'Open web version
            Catch ex As Exception
                OnlineBol = False
                MsgBox("I have lost Internet connectivity, going to offline mode.", MsgBoxStyle.Exclamation, "Update")
            End Try
        Else
            Try
                fileaddress = AppData & My.Settings.CMDhelpLocation & My.Settings.CMDManual
                Help.ShowHelp(ParentForm, fileaddress, HelpNavigator.TableOfContents, Nothing)
            Catch
                MsgBox("CMD-4CR Manual could not be loaded.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Same online-then-offline pattern, using the GUI help settings for both the web address and
    ''' the local file name.
    ''' </summary>
    Private Sub SoftwareManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoftwareManualToolStripMenuItem.Click
        Dim fileaddress As String
        If OnlineBol = True Then
            Try
                System.Diagnostics.Process.Start(My.Settings.GUIwebHelp)
            Catch ex As Exception
                OnlineBol = False
                MsgBox("I have lost Internet connectivity, going to offline mode.", MsgBoxStyle.Exclamation, "Update")
            End Try
        Else
            Try
                fileaddress = AppData & My.Settings.CMDhelpLocation & My.Settings.GUIManual
                Help.ShowHelp(ParentForm, fileaddress, HelpNavigator.TableOfContents, Nothing)
            Catch
                MsgBox("CMD-4CR Software Manual could not be loaded.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Offline, the local file is opened through Process.Start, so whichever application is
    ''' associated with its extension displays it.
    ''' </summary>
    Private Sub CommandReferenceManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommandReferenceManualToolStripMenuItem.Click
        If OnlineBol = True Then
            Try
                System.Diagnostics.Process.Start(My.Settings.CRwebHelp) 'Open web version
            Catch ex As Exception
                OnlineBol = False
                MsgBox("I have lost Internet connectivity, going to offline mode.", MsgBoxStyle.Exclamation, "Update")
            End Try
        Else
            Try
                System.Diagnostics.Process.Start(AppData & My.Settings.CMDhelpLocation & My.Settings.CRManual)
            Catch
                MsgBox("Command Reference Manual could not be loaded.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using the development kit web and local settings.
    ''' </summary>
    Private Sub DevelopmentKitManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DevelopmentKitManualToolStripMenuItem.Click
        If OnlineBol = True Then
            Try
                System.Diagnostics.Process.Start(My.Settings.EVwebHelp) 'Open web version
            Catch ex As Exception
                OnlineBol = False
                MsgBox("I have lost Internet connectivity, going to offline mode.", MsgBoxStyle.Exclamation, "Update")
            End Try
        Else
            Try
                System.Diagnostics.Process.Start(AppData & My.Settings.CMDhelpLocation & My.Settings.EVManual)
            Catch
                MsgBox("Development Kit Manual could not be loaded.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using the EX web and local settings. Its menu item is visible only after a
    ''' matching device has been identified.
    ''' </summary>
    Private Sub CMD4EXSAHardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CMD4EXSAHardToolStripMenuItem.Click
        If OnlineBol = True Then
            Try
                System.Diagnostics.Process.Start(My.Settings.EXwebHelp) 'Open web version
            Catch ex As Exception
                OnlineBol = False
                MsgBox("I have lost Internet connectivity, going to offline mode.", MsgBoxStyle.Exclamation, "Update")
            End Try
        Else
            Try
                System.Diagnostics.Process.Start(AppData & My.Settings.CMDhelpLocation & My.Settings.EXManual)
            Catch
                MsgBox("CMD-4CR Advanced Software Manual could not be loaded.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Online, it opens the service web address. Offline, it opens the local file named by the
    ''' EVManual setting, the same file as the development kit item.
    ''' </summary>
    Private Sub ServiceSoftwareManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiceSoftwareManualToolStripMenuItem.Click
        If OnlineBol = True Then
            Try
                System.Diagnostics.Process.Start(My.Settings.ServiceGUIWebHelp) 'Open web version
            Catch ex As Exception
                OnlineBol = False
                MsgBox("I have lost Internet connectivity, going to offline mode.", MsgBoxStyle.Exclamation, "Update")
            End Try
        Else
            Try
                System.Diagnostics.Process.Start(AppData & My.Settings.CMDhelpLocation & My.Settings.EVManual)
            Catch
                MsgBox("CMD-4CR Advanced Software Manual could not be loaded.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the download dialog only when the last check found a connection. At load, this handler
    ''' also runs automatically when AutoUpdate is set.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If OnlineBol = True Then
            frmDownloadUpdate.ShowDialog()
        Else
            MsgBox("I do not an internet connection, so I can not check an update!", MsgBoxStyle.Exclamation, "Update")
        End If
    End Sub

    ''' <summary>
    ''' StartPosition is set before the form is shown, so it appears centred on the screen. Show
    ''' with an owner keeps About modeless but tied to this window.
    ''' </summary>
    Private Sub AboutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem1.Click
        frmAbout.StartPosition = FormStartPosition.CenterScreen
        frmAbout.Show(Me)
    End Sub

    ''' <summary>
    ''' Does nothing unless both the update and download link settings are non-empty. It sets
    ''' OnlineBol from a connection test, turns the Online button green on success, downloads
    ''' Version.txt and shows the update bar when that text is newer. A failed download shows a
    ''' message but leaves OnlineBol True. A failed test sets OnlineBol False without changing the
    ''' button, which CommTimer greys on its next tick.
    ''' </summary>
    Private Sub CheckUpdate()
        'Check that we have basic settings from the last build associated with the Update.
        If Not (My.Settings.UpdateLink = "" Or My.Settings.DownloadLink = "") Then
            OnlineBol = ConnectionAvailable.IsConnectionAvailable
            If OnlineBol = True Then
                'Means we need to do updates, so we can use the icon next.
                Me.btnOnline.BackColor = System.Drawing.Color.LightGreen
                Me.btnOnline.Text = ("Online")
                Try
                    Dim WebClient2 As New System.Net.WebClient
                    Dim inet As String
                    ' The update link and "Version.txt" are joined directly, so the link setting
                    ' must already end with a separator.
                    inet = WebClient2.DownloadString(My.Settings.UpdateLink & "Version.txt")

                    ' The local version is built as Major.Minor followed directly by the letter,
                    ' with no dot before the letter. For example, version 1.4 with "a" gives
                    ' "1.4a". This text is compared with the downloaded Version.txt content,
                    ' major and minor as numbers and then the letter, and the update bar appears
                    ' only when the remote version is newer than the local one.
                    If RemoteVersionIsNewer(My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & GUILetterVersion, inet) Then
                        ' The downloaded text is shown as received, untrimmed, in the button
                        ' caption.
                        btnUpdateDirect.Text = " An update is Available  -  New Version is: " & inet & "      Click to update now. "
                        btnUpdateDirect.Visible = True
                        btnUpdateLater.Visible = True
                    End If
                Catch ex As Exception
                    MsgBox("Updater link is not OK!", MsgBoxStyle.Exclamation)
                End Try

            Else
                OnlineBol = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Creates the folder only when it is missing. The path is passed ByRef but is not changed.
    ''' </summary>
    Private Sub TestandCreateDirectory(ByRef Directotory As String)
        'Module to test to see if a directory is present and, if not, create it.
        If IO.Directory.Exists(Directotory) = False Then
            IO.Directory.CreateDirectory(Directotory)
        End If
    End Sub

    ''' <summary>
    ''' Trims both strings and splits each, using the pattern, into major digits, minor digits and
    ''' any remaining text. Majors are compared as numbers, then minors, then the remaining text
    ''' ordinally. So "1.10a" is newer than "1.4a" even though it sorts lower as text, and "1.4b" is
    ''' newer than "1.4a".
    ''' </summary>
    Private Function RemoteVersionIsNewer(localText As String, remoteText As String) As Boolean
        Dim l As Match = Regex.Match(localText.Trim(), "^(\d+)\.(\d+)(.*)$")
        Dim r As Match = Regex.Match(remoteText.Trim(), "^(\d+)\.(\d+)(.*)$")
        ' If either side lacks the digits-dot-digits shape, the whole trimmed strings are compared
        ' ordinally instead. Remote "v2" against local "1.4a" compares 'v' with '1', and 'v' has
        ' the higher code, so the remote counts as newer.
        If Not (l.Success And r.Success) Then Return String.CompareOrdinal(localText.Trim(), remoteText.Trim()) < 0
        ' Long.Parse throws on digit runs too large for a Long. CheckUpdate's Catch then shows its
        ' updater link message.
        Dim cmp As Integer = Long.Parse(r.Groups(1).Value).CompareTo(Long.Parse(l.Groups(1).Value))
        If cmp = 0 Then cmp = Long.Parse(r.Groups(2).Value).CompareTo(Long.Parse(l.Groups(2).Value))
        ' An empty remainder sorts before any text, so remote "1.4" is not newer than local
        ' "1.4a".
        If cmp = 0 Then cmp = String.CompareOrdinal(r.Groups(3).Value, l.Groups(3).Value)
        Return cmp > 0
    End Function

End Class
