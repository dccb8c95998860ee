Imports System.IO.Ports

''' <summary>
''' Joins the forms to the controller: the link state, the one send/receive call every panel uses,
''' and the panel instances that frmMain shows inside its window.
''' </summary>
Public Module CommanderModule

#Region "Link state"
    Public ComStatus As Boolean = False
    ''' <summary>1 = USB (HID driver), 2 = RS-485 (serial port).</summary>
    Public communicationType As Integer = 1
    Public baud As Integer = 9600
    Public globalSerialPort As New SerialPort
    Public HidHandle As Integer = 0
    Public HidName As String = New String(vbNullChar, 15)
    Public handleOpened As Boolean = False
    Public deviceID As String = ""
    Public GlobalBuildVersion As String = My.Application.Info.Version.Build.ToString
    ''' <summary>Lines of compiled standalone program the controller's memory holds.</summary>
    Public maxLines As Integer = 1000
    Public downloadDone As Boolean = False
    Public clearCode As Boolean = False
    ReadOnly hidLock As New Object
    ''' <summary>
    ''' The main window (taken on its own thread): downloads send from a worker thread, where
    ''' frmMain would name another, unloaded instance.
    ''' </summary>
    ReadOnly MainWindow As frmMain = frmMain
#End Region

#Region "Panels shown inside the main window"
    Public motorStatusForm As New frmMotorStatus
    Public encoderStatusForm As New frmEncoder
    Public softLimitStatusForm As New frmSoftLimitStatus
    Public motorControlForm As New frmControl
    Public bufferControlForm As New frmBuffer
    Public digitalIOForm As New frmDigitalIO
    Public configurableIOForm As New frmConfigurableIO
    Public CommandEchoForm As New frmEcho
    Public CMDTestform As New CommanderTest
    Public analogIOForm As New frmAnalogIO
    Public pulsarControlForm As New frmPulsar
    Public standaloneControlForm As New frmStandalone
    Public joystickControlForm As New frmJoystick
    Public TerminalForm As New frmTerminal
    Public PCLRegistersForm As New frmPCLRegisters

    Public viewDigitalIO, viewMotorStatus, viewAnalogIO, viewConfigurableIO, viewMotorControl,
        viewEncoderStatus, viewBufferControl, viewPulsarControl, viewStandaloneControl,
        viewJoystickControl, viewPCLRegisters, viewTerminal, viewCommandEchoForm,
        viewSoftLimitStatus, ViewTestwindow, viewDownloadControl As Boolean
#End Region

    ''' <summary>
    ''' Sends one command over the open link and returns the reply without terminators or nulls.
    ''' USB pads the command with nulls to the 63-character report; RS-485 sends "@", the unit ID
    ''' chosen in SerialIDCombo, the command and a carriage return, and reads up to the next
    ''' carriage return (a unit that does not answer gives the port's TimeoutException).
    ''' </summary>
    Public Function SendReceiveCommander(ByVal command As String) As String
        Const MaxValue As Integer = 63
        Dim reply As String = ""
        If communicationType = 1 Then
            Dim bytesRead As String = New String(vbNullChar, MaxValue)
            SyncLock hidLock
                SendReceiveCommanderHID(HidHandle, command & StrDup(MaxValue - command.Length, vbNullChar), bytesRead)
            End SyncLock
            reply = bytesRead.Replace(vbNullChar, "")
        ElseIf communicationType = 2 Then
            SyncLock hidLock
                globalSerialPort.DiscardInBuffer()
                globalSerialPort.Write("@" & MainWindow.SerialIDCombo.Text & command & vbCr)
                reply = globalSerialPort.ReadTo(vbCr)
            End SyncLock
        End If

        ' The viewer is written only from the window's own thread (downloads send from a worker).
        If viewCommandEchoForm AndAlso Not CommandEchoForm.InvokeRequired AndAlso MainWindow.CMDEcho Then
            CommandEchoForm.EchoCommand = command
            CommandEchoForm.EchoReply = reply
            CommandEchoForm.rtbEcho.AppendText(command & "   " & reply & "   " & MainWindow.CMDComments & vbLf & "> ")
            CommandEchoForm.rtbEcho.ScrollToCaret()
        End If
        Return reply
    End Function

    Public Function BitAND(ByVal a As Long, ByVal b As Long) As Long
        Return a And b
    End Function

    Public Function BitOR(ByVal a As Long, ByVal b As Long) As Long
        Return a Or b
    End Function

    Public Sub Sleep(ByVal milliseconds As Integer)
        Threading.Thread.Sleep(milliseconds)
    End Sub

    ''' <summary>Starts the polling timers of the panels that are shown.</summary>
    Public Sub StartAllTimers()
        SetAllTimers(True)
    End Sub

    Public Sub StopAllTimers()
        SetAllTimers(False)
    End Sub

    Private Sub SetAllTimers(ByVal enabled As Boolean)
        motorStatusForm.TimerMST.Enabled = enabled And viewMotorStatus
        encoderStatusForm.EncoderTimer.Enabled = enabled And viewEncoderStatus
        motorControlForm.ControlTimer.Enabled = enabled And viewMotorControl
        digitalIOForm.TimerIO.Enabled = enabled And viewDigitalIO
        analogIOForm.TimerAIO.Enabled = enabled And viewAnalogIO
        configurableIOForm.IOTimer.Enabled = enabled And viewConfigurableIO
        bufferControlForm.BufferTimer.Enabled = enabled And viewBufferControl
        pulsarControlForm.PulsarTimer.Enabled = enabled And viewPulsarControl
        standaloneControlForm.StandaloneTimer.Enabled = enabled And viewStandaloneControl
        softLimitStatusForm.SoftLimitStatusTimer.Enabled = enabled And viewSoftLimitStatus
    End Sub

End Module
