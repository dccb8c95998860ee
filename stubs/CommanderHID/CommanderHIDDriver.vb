' STAND-IN for the controllers' USB HID driver (a Windows DLL): the same functions, over the
' simulated controllers named in the environment variable COMMANDER_HID_UNITS (comma-separated,
' default "CMD-4CR-01").
Public Module CommanderHIDDriver
    Public ReadOnly Units As New List(Of SimulatedController)

    Sub New()
        LoadUnits(If(Environment.GetEnvironmentVariable("COMMANDER_HID_UNITS"), "CMD-4CR-01"))
    End Sub

    ''' <summary>Replaces the connected units with new ones of the given names.</summary>
    Public Sub LoadUnits(names As String)
        Units.Clear()
        For Each unitName As String In names.Split(","c)
            Units.Add(New SimulatedController(unitName.Trim(), "SN" & (1001 + Units.Count)))
        Next
    End Sub

    Public Function GetCommanderHIDnumber() As Integer
        Return Units.Count
    End Function

    Public Function GetCommanderHIDName(index As Integer, ByRef name As String) As Integer
        name = Units(index).Name
        Return name.Length
    End Function

    ''' <summary>Gives the handle of the unit of that name; returns 0 when there is none.</summary>
    Public Function OpenCommanderHID(ByRef handle As Integer, name As String) As Integer
        handle = Units.FindIndex(Function(u) u.Name = name.Replace(vbNullChar, "")) + 1
        Return handle
    End Function

    Public Function CloseCommanderHID(handle As Integer) As Integer
        Return 1
    End Function

    ''' <summary>Returns the reply's length, or -1 for a handle that names no unit.</summary>
    Public Function SendReceiveCommanderHID(handle As Integer, command As String, ByRef reply As String) As Integer
        If handle < 1 OrElse handle > Units.Count Then Return -1
        reply = Units(handle - 1).Reply(command.Replace(vbNullChar, ""))
        Return reply.Length
    End Function

    ''' <summary>The driver's version, one character code per part.</summary>
    Public Function GetCommanderHIDversion(ByRef major As String, ByRef minor As String, ByRef build As String) As Integer
        major = Chr(1) : minor = Chr(0) : build = Chr(0)
        Return 1
    End Function
End Module
