' STAND-IN: a simulated motion controller, shared by the USB and the RS-485 stand-ins. It is not
' the device's firmware: it keeps what NAME=VALUE sets, answers a bare NAME with the value kept,
' moves the positions that the status panels read, and answers VER, ID and %SN.
Imports System.Text.RegularExpressions

Public Class SimulatedController
    Public Property Name As String
    Public Property Version As String = "410"
    Public Property SerialNumber As String
    ''' <summary>Every value set with NAME=VALUE (and by moves: PX, EX …).</summary>
    Public ReadOnly Values As New Dictionary(Of String, String)
    Private pendingID As String = ""
    Private incremental As Boolean = False

    Public Sub New(name As String, serialNumber As String)
        Me.Name = name
        Me.SerialNumber = serialNumber
        ' Power-on speed settings: the program divides by ACC and DEC.
        For Each setting As String In {"HSPD=10000", "LSPD=1000", "ACC=300", "DEC=300"}
            Reply(setting)
        Next
    End Sub

    ''' <summary>Carries out one command and returns the reply.</summary>
    Public Function Reply(command As String) As String
        Dim cmd As String = command.Trim().ToUpperInvariant()
        Dim eq As Integer = cmd.IndexOf("="c)
        If eq > 0 Then
            Dim key As String = cmd.Substring(0, eq), value As String = command.Trim().Substring(eq + 1).Trim()
            Dim bit As Match = Regex.Match(key, BitRegister)
            If bit.Success Then
                Dim mask As Long = 1L << (CInt(bit.Groups(2).Value) - 1)
                Dim register As Long = CLng(Get_(bit.Groups(1).Value))
                Values(bit.Groups(1).Value) = If(CLng(value) <> 0, register Or mask, register And Not mask).ToString()
            ElseIf key = "ID" Then
                pendingID = value
            ElseIf key = "%SRID" Then
                SetID(value)
            Else
                Values(key) = value
            End If
            Return "OK"
        End If
        If Regex.IsMatch(cmd, "^([XYZU]-?\d+)+$") Then
            ' With the buffer on, a move waits in the buffer until BSTART.
            If bufferOn Then
                buffered.Add(cmd)
                Return "OK"
            End If
            Move(cmd)
            Return "OK"
        End If
        Select Case cmd
            Case "VER" : Return Version
            Case "ID" : Return Name
            Case "%SN" : Return SerialNumber
            Case "ABS" : incremental = False : Return "OK"
            Case "INC" : incremental = True : Return "OK"
            Case "BO", "BF"
                bufferOn = cmd = "BO"
                Return "OK"
            Case "BSTART"
                For Each held As String In buffered.GetRange(bufferStart, buffered.Count - bufferStart)
                    Move(held)
                Next
                bufferStart = buffered.Count
                Return "OK"
            Case "BSTAT"
                ' Enabled, start and end of the moves held, and the places still free.
                Return String.Join(":", If(bufferOn, 1, 0), bufferStart, buffered.Count, BufferSize - buffered.Count)
            Case "STORE"
                If pendingID <> "" Then SetID(pendingID)
                pendingID = ""
                Return "OK"
        End Select
        ' Actions that the controller carries out and acknowledges: a jog keeps its axis moving
        ' (MST 2) until a stop or abort of that axis (or of all axes); home, Z-index, arc and
        ' circle moves and clears are acknowledged.
        Dim action As Match = Regex.Match(cmd, "^(?:(STOP|ABORT)([XYZU]?)|J([XYZU])[+-]|CLR[XYZU]|(?:H|HL|Z)[XYZU][+-]|ARCT?|CIRT?)$")
        If action.Success Then
            If action.Groups(3).Success Then Values("MST" & action.Groups(3).Value) = "2"
            If action.Groups(1).Success Then
                For Each axis As Char In If(action.Groups(2).Value = "", "XYZU", action.Groups(2).Value)
                    Values("MST" & axis) = "0"
                Next
            End If
            Return "OK"
        End If
        Dim bitRead As Match = Regex.Match(cmd, BitRegister)
        If bitRead.Success Then Return ((CLng(Get_(bitRead.Groups(1).Value)) >> (CInt(bitRead.Groups(2).Value) - 1)) And 1).ToString()
        Return Get_(cmd)
    End Function

    ''' <summary>One bit of a register: DO1 is bit 0 of DO, IO32 bit 31 of IO.</summary>
    Const BitRegister As String = "^(DO|DI|IO|EO)([1-9]|[12][0-9]|3[0-2])$"
    Const BufferSize As Integer = 100
    Private bufferOn As Boolean
    Private bufferStart As Integer
    Private ReadOnly buffered As New List(Of String)

    ' A move sets the step position and the encoder count of each axis it names.
    Private Sub Move(command As String)
        For Each m As Match In Regex.Matches(command, "([XYZU])(-?\d+)")
            Dim target As Long = CLng(m.Groups(2).Value)
            If incremental Then target += CLng(Get_("P" & m.Groups(1).Value))
            Values("P" & m.Groups(1).Value) = target.ToString()
            Values("E" & m.Groups(1).Value) = target.ToString()
        Next
    End Sub

    Private Function Get_(key As String) As String
        Dim value As String = Nothing
        If Values.TryGetValue(key, value) Then Return value
        Return "0"
    End Function

    ''' <summary>A new ID replaces the name's last two digits, as the USB device list shows it.</summary>
    Private Sub SetID(id As String)
        Name = Name.Substring(0, Name.Length - 2) & CInt(id).ToString("00")
    End Sub
End Class
