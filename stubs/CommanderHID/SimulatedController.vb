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
            If key = "ID" Then
                pendingID = value
            ElseIf key = "%SRID" Then
                SetID(value)
            Else
                Values(key) = value
            End If
            Return "OK"
        End If
        If Regex.IsMatch(cmd, "^([XYZU]-?\d+)+$") Then
            For Each m As Match In Regex.Matches(cmd, "([XYZU])(-?\d+)")
                Dim target As Long = CLng(m.Groups(2).Value)
                If incremental Then target += CLng(Get_("P" & m.Groups(1).Value))
                Values("P" & m.Groups(1).Value) = target.ToString()
                Values("E" & m.Groups(1).Value) = target.ToString()
            Next
            Return "OK"
        End If
        Select Case cmd
            Case "VER" : Return Version
            Case "ID" : Return Name
            Case "%SN" : Return SerialNumber
            Case "ABS" : incremental = False : Return "OK"
            Case "INC" : incremental = True : Return "OK"
            Case "STORE"
                If pendingID <> "" Then SetID(pendingID)
                pendingID = ""
                Return "OK"
        End Select
        ' Actions that the controller carries out and acknowledges: stop, abort, clear, jog,
        ' home and Z-index moves of an axis.
        If Regex.IsMatch(cmd, "^((STOP|ABORT|CLR)[XYZU]?|[JHLZ]([XYZU])?[+-]?[XYZU]?[+-])$") Then Return "OK"
        Return Get_(cmd)
    End Function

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
