<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayoutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommunicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RS485ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchRS485ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectedPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllPortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeveloperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EchoCommandViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotorStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EncoderStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftLimitStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotorControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandaloneControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BufferControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PulsarControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JoystickControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalIOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalogIOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurableIOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMD4CRManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandReferenceManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevelopmentKitManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMD4EXSAHardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceSoftwareManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PCLRegistersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommanderSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMDTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableHiddenMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ResetCommButton = New System.Windows.Forms.ToolStripButton()
        Me.IDLabel = New System.Windows.Forms.ToolStripLabel()
        Me.DeviceListCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.COMPortLabel = New System.Windows.Forms.ToolStripLabel()
        Me.COMListCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.BaudLabel = New System.Windows.Forms.ToolStripLabel()
        Me.BaudRateCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.SerialIDLabel = New System.Windows.Forms.ToolStripLabel()
        Me.SerialIDCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.ConnectButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripCommand = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripReply = New System.Windows.Forms.ToolStripTextBox()
        Me.SettingsSaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SettingsOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.CommTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Build = New System.Windows.Forms.Label()
        Me.btnUpdateDirect = New System.Windows.Forms.Button()
        Me.btnUpdateLater = New System.Windows.Forms.Button()
        Me.btnOnline = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.StatusToolStripMenuItem, Me.ControlToolStripMenuItem, Me.InputOutputToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ServiceToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(997, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.CommunicationToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.LayoutToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.FileToolStripMenuItem1.Text = "Open"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'LayoutToolStripMenuItem
        '
        Me.LayoutToolStripMenuItem.Name = "LayoutToolStripMenuItem"
        Me.LayoutToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.LayoutToolStripMenuItem.Text = "Layout"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem1, Me.LayoutToolStripMenuItem1})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.SettingsToolStripMenuItem1.Text = "Settings"
        '
        'LayoutToolStripMenuItem1
        '
        Me.LayoutToolStripMenuItem1.Name = "LayoutToolStripMenuItem1"
        Me.LayoutToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.LayoutToolStripMenuItem1.Text = "Layout"
        '
        'CommunicationToolStripMenuItem
        '
        Me.CommunicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.USBToolStripMenuItem, Me.RS485ToolStripMenuItem, Me.SearchRS485ToolStripMenuItem})
        Me.CommunicationToolStripMenuItem.Name = "CommunicationToolStripMenuItem"
        Me.CommunicationToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CommunicationToolStripMenuItem.Text = "Communication"
        '
        'USBToolStripMenuItem
        '
        Me.USBToolStripMenuItem.Name = "USBToolStripMenuItem"
        Me.USBToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.USBToolStripMenuItem.Text = "USB"
        '
        'RS485ToolStripMenuItem
        '
        Me.RS485ToolStripMenuItem.Name = "RS485ToolStripMenuItem"
        Me.RS485ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.RS485ToolStripMenuItem.Text = "RS-485"
        '
        'SearchRS485ToolStripMenuItem
        '
        Me.SearchRS485ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectedPortToolStripMenuItem, Me.AllPortsToolStripMenuItem})
        Me.SearchRS485ToolStripMenuItem.Name = "SearchRS485ToolStripMenuItem"
        Me.SearchRS485ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.SearchRS485ToolStripMenuItem.Text = "Search RS-485"
        '
        'SelectedPortToolStripMenuItem
        '
        Me.SelectedPortToolStripMenuItem.Name = "SelectedPortToolStripMenuItem"
        Me.SelectedPortToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SelectedPortToolStripMenuItem.Text = "Selected Port"
        '
        'AllPortsToolStripMenuItem
        '
        Me.AllPortsToolStripMenuItem.Name = "AllPortsToolStripMenuItem"
        Me.AllPortsToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.AllPortsToolStripMenuItem.Text = "All Ports"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoUpdateToolStripMenuItem, Me.DeveloperToolStripMenuItem, Me.EchoCommandViewerToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.ToolStripMenuItem1.Text = "Settings"
        '
        'AutoUpdateToolStripMenuItem
        '
        Me.AutoUpdateToolStripMenuItem.Name = "AutoUpdateToolStripMenuItem"
        Me.AutoUpdateToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AutoUpdateToolStripMenuItem.Text = "AutoUpdate"
        '
        'DeveloperToolStripMenuItem
        '
        Me.DeveloperToolStripMenuItem.Name = "DeveloperToolStripMenuItem"
        Me.DeveloperToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.DeveloperToolStripMenuItem.Text = "Developer"
        '
        'EchoCommandViewerToolStripMenuItem
        '
        Me.EchoCommandViewerToolStripMenuItem.Name = "EchoCommandViewerToolStripMenuItem"
        Me.EchoCommandViewerToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.EchoCommandViewerToolStripMenuItem.Text = "Echo Command Viewer"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StatusToolStripMenuItem
        '
        Me.StatusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MotorStatusToolStripMenuItem, Me.EncoderStatusToolStripMenuItem, Me.SoftLimitStatusToolStripMenuItem})
        Me.StatusToolStripMenuItem.Name = "StatusToolStripMenuItem"
        Me.StatusToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.StatusToolStripMenuItem.Text = "Status"
        '
        'MotorStatusToolStripMenuItem
        '
        Me.MotorStatusToolStripMenuItem.Name = "MotorStatusToolStripMenuItem"
        Me.MotorStatusToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.MotorStatusToolStripMenuItem.Text = "Motor Status"
        '
        'EncoderStatusToolStripMenuItem
        '
        Me.EncoderStatusToolStripMenuItem.Name = "EncoderStatusToolStripMenuItem"
        Me.EncoderStatusToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EncoderStatusToolStripMenuItem.Text = "Encoder Status"
        '
        'SoftLimitStatusToolStripMenuItem
        '
        Me.SoftLimitStatusToolStripMenuItem.Name = "SoftLimitStatusToolStripMenuItem"
        Me.SoftLimitStatusToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SoftLimitStatusToolStripMenuItem.Text = "Soft Limit Status"
        '
        'ControlToolStripMenuItem
        '
        Me.ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MotorControlToolStripMenuItem, Me.StandaloneControlToolStripMenuItem, Me.BufferControlToolStripMenuItem, Me.PulsarControlToolStripMenuItem, Me.JoystickControlToolStripMenuItem, Me.TerminalToolStripMenuItem})
        Me.ControlToolStripMenuItem.Name = "ControlToolStripMenuItem"
        Me.ControlToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ControlToolStripMenuItem.Text = "Control"
        '
        'MotorControlToolStripMenuItem
        '
        Me.MotorControlToolStripMenuItem.Name = "MotorControlToolStripMenuItem"
        Me.MotorControlToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.MotorControlToolStripMenuItem.Text = "Axis Control"
        '
        'StandaloneControlToolStripMenuItem
        '
        Me.StandaloneControlToolStripMenuItem.Name = "StandaloneControlToolStripMenuItem"
        Me.StandaloneControlToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.StandaloneControlToolStripMenuItem.Text = "Standalone Control"
        '
        'BufferControlToolStripMenuItem
        '
        Me.BufferControlToolStripMenuItem.Name = "BufferControlToolStripMenuItem"
        Me.BufferControlToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.BufferControlToolStripMenuItem.Text = "Buffer Control"
        '
        'PulsarControlToolStripMenuItem
        '
        Me.PulsarControlToolStripMenuItem.Name = "PulsarControlToolStripMenuItem"
        Me.PulsarControlToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.PulsarControlToolStripMenuItem.Text = "Manual Pulse Generator (MPG) Control"
        '
        'JoystickControlToolStripMenuItem
        '
        Me.JoystickControlToolStripMenuItem.Name = "JoystickControlToolStripMenuItem"
        Me.JoystickControlToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.JoystickControlToolStripMenuItem.Text = "Joystick Control"
        '
        'TerminalToolStripMenuItem
        '
        Me.TerminalToolStripMenuItem.Name = "TerminalToolStripMenuItem"
        Me.TerminalToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.TerminalToolStripMenuItem.Text = "Terminal"
        '
        'InputOutputToolStripMenuItem
        '
        Me.InputOutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DigitalIOToolStripMenuItem, Me.AnalogIOToolStripMenuItem, Me.ConfigurableIOToolStripMenuItem})
        Me.InputOutputToolStripMenuItem.Name = "InputOutputToolStripMenuItem"
        Me.InputOutputToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.InputOutputToolStripMenuItem.Text = "Input/Output"
        '
        'DigitalIOToolStripMenuItem
        '
        Me.DigitalIOToolStripMenuItem.Name = "DigitalIOToolStripMenuItem"
        Me.DigitalIOToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.DigitalIOToolStripMenuItem.Text = "Digital IO"
        '
        'AnalogIOToolStripMenuItem
        '
        Me.AnalogIOToolStripMenuItem.Name = "AnalogIOToolStripMenuItem"
        Me.AnalogIOToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AnalogIOToolStripMenuItem.Text = "Analog Inputs"
        '
        'ConfigurableIOToolStripMenuItem
        '
        Me.ConfigurableIOToolStripMenuItem.Name = "ConfigurableIOToolStripMenuItem"
        Me.ConfigurableIOToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ConfigurableIOToolStripMenuItem.Text = "Configurable IO"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentationToolStripMenuItem, Me.btnUpdate, Me.AboutToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'DocumentationToolStripMenuItem
        '
        Me.DocumentationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMD4CRManualToolStripMenuItem, Me.SoftwareManualToolStripMenuItem, Me.CommandReferenceManualToolStripMenuItem, Me.DevelopmentKitManualToolStripMenuItem, Me.CMD4EXSAHardToolStripMenuItem, Me.ServiceSoftwareManualToolStripMenuItem})
        Me.DocumentationToolStripMenuItem.Name = "DocumentationToolStripMenuItem"
        Me.DocumentationToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DocumentationToolStripMenuItem.Text = "Documentation"
        '
        'CMD4CRManualToolStripMenuItem
        '
        Me.CMD4CRManualToolStripMenuItem.Name = "CMD4CRManualToolStripMenuItem"
        Me.CMD4CRManualToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.CMD4CRManualToolStripMenuItem.Text = "CMD-4CR Manual"
        '
        'SoftwareManualToolStripMenuItem
        '
        Me.SoftwareManualToolStripMenuItem.Name = "SoftwareManualToolStripMenuItem"
        Me.SoftwareManualToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.SoftwareManualToolStripMenuItem.Text = "Software Manual"
        '
        'CommandReferenceManualToolStripMenuItem
        '
        Me.CommandReferenceManualToolStripMenuItem.Name = "CommandReferenceManualToolStripMenuItem"
        Me.CommandReferenceManualToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.CommandReferenceManualToolStripMenuItem.Text = "Command Reference Manual"
        '
        'DevelopmentKitManualToolStripMenuItem
        '
        Me.DevelopmentKitManualToolStripMenuItem.Name = "DevelopmentKitManualToolStripMenuItem"
        Me.DevelopmentKitManualToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.DevelopmentKitManualToolStripMenuItem.Text = "Development Kit Manual"
        '
        'CMD4EXSAHardToolStripMenuItem
        '
        Me.CMD4EXSAHardToolStripMenuItem.Name = "CMD4EXSAHardToolStripMenuItem"
        Me.CMD4EXSAHardToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.CMD4EXSAHardToolStripMenuItem.Text = "CMD-4EX-SA Hardware Manual"
        '
        'ServiceSoftwareManualToolStripMenuItem
        '
        Me.ServiceSoftwareManualToolStripMenuItem.Name = "ServiceSoftwareManualToolStripMenuItem"
        Me.ServiceSoftwareManualToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.ServiceSoftwareManualToolStripMenuItem.Text = "Advanced Software Manual"
        '
        'btnUpdate
        '
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(157, 22)
        Me.btnUpdate.Text = "Update"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'ServiceToolStripMenuItem
        '
        Me.ServiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PCLRegistersToolStripMenuItem, Me.CommanderSettingsToolStripMenuItem, Me.CMDTestToolStripMenuItem, Me.EnableHiddenMenuToolStripMenuItem})
        Me.ServiceToolStripMenuItem.Name = "ServiceToolStripMenuItem"
        Me.ServiceToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.ServiceToolStripMenuItem.Text = "Service"
        Me.ServiceToolStripMenuItem.Visible = False
        '
        'PCLRegistersToolStripMenuItem
        '
        Me.PCLRegistersToolStripMenuItem.Name = "PCLRegistersToolStripMenuItem"
        Me.PCLRegistersToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.PCLRegistersToolStripMenuItem.ShowShortcutKeys = False
        Me.PCLRegistersToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.PCLRegistersToolStripMenuItem.Text = "PCL Registers"
        '
        'CommanderSettingsToolStripMenuItem
        '
        Me.CommanderSettingsToolStripMenuItem.Name = "CommanderSettingsToolStripMenuItem"
        Me.CommanderSettingsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CommanderSettingsToolStripMenuItem.Text = "Commander Settings"
        '
        'CMDTestToolStripMenuItem
        '
        Me.CMDTestToolStripMenuItem.Name = "CMDTestToolStripMenuItem"
        Me.CMDTestToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CMDTestToolStripMenuItem.Text = "CMD Test"
        '
        'EnableHiddenMenuToolStripMenuItem
        '
        Me.EnableHiddenMenuToolStripMenuItem.Name = "EnableHiddenMenuToolStripMenuItem"
        Me.EnableHiddenMenuToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EnableHiddenMenuToolStripMenuItem.Text = "EnableHiddenMenu"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetCommButton, Me.IDLabel, Me.DeviceListCombo, Me.COMPortLabel, Me.COMListCombo, Me.BaudLabel, Me.BaudRateCombo, Me.SerialIDLabel, Me.SerialIDCombo, Me.ConnectButton, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripCommand, Me.ToolStripLabel2, Me.ToolStripReply})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(997, 27)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ResetCommButton
        '
        Me.ResetCommButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResetCommButton.Image = Global.Commander_Terminal_VB_NET.My.Resources.Resources.Refresh
        Me.ResetCommButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResetCommButton.Name = "ResetCommButton"
        Me.ResetCommButton.Size = New System.Drawing.Size(24, 24)
        Me.ResetCommButton.Text = "ResetCommButton"
        '
        'IDLabel
        '
        Me.IDLabel.Name = "IDLabel"
        Me.IDLabel.Size = New System.Drawing.Size(18, 24)
        Me.IDLabel.Text = "ID"
        '
        'DeviceListCombo
        '
        Me.DeviceListCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.DeviceListCombo.DropDownWidth = 150
        Me.DeviceListCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DeviceListCombo.Name = "DeviceListCombo"
        Me.DeviceListCombo.Size = New System.Drawing.Size(120, 27)
        '
        'COMPortLabel
        '
        Me.COMPortLabel.Name = "COMPortLabel"
        Me.COMPortLabel.Size = New System.Drawing.Size(34, 24)
        Me.COMPortLabel.Text = "Ports"
        '
        'COMListCombo
        '
        Me.COMListCombo.AutoSize = False
        Me.COMListCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.COMListCombo.Name = "COMListCombo"
        Me.COMListCombo.Size = New System.Drawing.Size(60, 23)
        '
        'BaudLabel
        '
        Me.BaudLabel.Name = "BaudLabel"
        Me.BaudLabel.Size = New System.Drawing.Size(34, 24)
        Me.BaudLabel.Text = "Baud"
        '
        'BaudRateCombo
        '
        Me.BaudRateCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.BaudRateCombo.Name = "BaudRateCombo"
        Me.BaudRateCombo.Size = New System.Drawing.Size(75, 27)
        '
        'SerialIDLabel
        '
        Me.SerialIDLabel.Name = "SerialIDLabel"
        Me.SerialIDLabel.Size = New System.Drawing.Size(18, 24)
        Me.SerialIDLabel.Text = "ID"
        '
        'SerialIDCombo
        '
        Me.SerialIDCombo.AutoSize = False
        Me.SerialIDCombo.BackColor = System.Drawing.SystemColors.Menu
        Me.SerialIDCombo.Name = "SerialIDCombo"
        Me.SerialIDCombo.Size = New System.Drawing.Size(40, 23)
        '
        'ConnectButton
        '
        Me.ConnectButton.BackColor = System.Drawing.Color.LightGray
        Me.ConnectButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ConnectButton.Image = CType(resources.GetObject("ConnectButton.Image"), System.Drawing.Image)
        Me.ConnectButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.Size = New System.Drawing.Size(56, 24)
        Me.ConnectButton.Text = "Connect"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(64, 24)
        Me.ToolStripLabel1.Text = "Command"
        '
        'ToolStripCommand
        '
        Me.ToolStripCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripCommand.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripCommand.Name = "ToolStripCommand"
        Me.ToolStripCommand.Size = New System.Drawing.Size(100, 27)
        Me.ToolStripCommand.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(36, 24)
        Me.ToolStripLabel2.Text = "Reply"
        '
        'ToolStripReply
        '
        Me.ToolStripReply.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripReply.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripReply.Name = "ToolStripReply"
        Me.ToolStripReply.Size = New System.Drawing.Size(100, 27)
        Me.ToolStripReply.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        '
        'SettingsOpenDialog
        '
        Me.SettingsOpenDialog.FileName = "OpenFileDialog1"
        '
        'CommTimer
        '
        '
        'Build
        '
        Me.Build.AutoSize = True
        Me.Build.BackColor = System.Drawing.Color.Transparent
        Me.Build.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Build.Location = New System.Drawing.Point(12, 73)
        Me.Build.Name = "Build"
        Me.Build.Size = New System.Drawing.Size(80, 12)
        Me.Build.TabIndex = 6
        Me.Build.Text = "Software Version:"
        '
        'btnUpdateDirect
        '
        Me.btnUpdateDirect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateDirect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnUpdateDirect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdateDirect.Location = New System.Drawing.Point(0, 51)
        Me.btnUpdateDirect.Name = "btnUpdateDirect"
        Me.btnUpdateDirect.Size = New System.Drawing.Size(899, 19)
        Me.btnUpdateDirect.TabIndex = 11
        Me.btnUpdateDirect.Text = "UPDATE NOW"
        Me.btnUpdateDirect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateDirect.UseVisualStyleBackColor = False
        Me.btnUpdateDirect.Visible = False
        '
        'btnUpdateLater
        '
        Me.btnUpdateLater.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateLater.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnUpdateLater.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdateLater.Location = New System.Drawing.Point(897, 51)
        Me.btnUpdateLater.Name = "btnUpdateLater"
        Me.btnUpdateLater.Size = New System.Drawing.Size(100, 19)
        Me.btnUpdateLater.TabIndex = 10
        Me.btnUpdateLater.Text = "UPDATE LATER"
        Me.btnUpdateLater.UseVisualStyleBackColor = False
        Me.btnUpdateLater.Visible = False
        '
        'btnOnline
        '
        Me.btnOnline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOnline.BackColor = System.Drawing.Color.LightGray
        Me.btnOnline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOnline.Location = New System.Drawing.Point(947, 437)
        Me.btnOnline.Margin = New System.Windows.Forms.Padding(2)
        Me.btnOnline.Name = "btnOnline"
        Me.btnOnline.Size = New System.Drawing.Size(50, 22)
        Me.btnOnline.TabIndex = 224
        Me.btnOnline.Text = "Offline"
        Me.btnOnline.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOnline.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.Commander_Terminal_VB_NET.My.Resources.Resources.WELVIVIK_Logo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(997, 457)
        Me.Controls.Add(Me.btnOnline)
        Me.Controls.Add(Me.btnUpdateLater)
        Me.Controls.Add(Me.btnUpdateDirect)
        Me.Controls.Add(Me.Build)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Commander core Main Control Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MotorStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents IDLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DeviceListCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ConnectButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripCommand As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripReply As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EncoderStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MotorControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BufferControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsarControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandaloneControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalIOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalogIOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurableIOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsSaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SettingsOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents JoystickControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayoutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommunicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RS485ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents COMListCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BaudLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BaudRateCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ResetCommButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents COMPortLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SerialIDCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SerialIDLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMD4CRManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftwareManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommTimer As System.Windows.Forms.Timer
    Friend WithEvents ServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PCLRegistersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommanderSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Build As System.Windows.Forms.Label
    Friend WithEvents SearchRS485ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllPortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMDTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandReferenceManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DevelopmentKitManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceSoftwareManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeveloperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUpdateDirect As System.Windows.Forms.Button
    Friend WithEvents btnUpdateLater As System.Windows.Forms.Button
    Friend WithEvents EnableHiddenMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EchoCommandViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftLimitStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOnline As System.Windows.Forms.Button
    Friend WithEvents CMD4EXSAHardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
