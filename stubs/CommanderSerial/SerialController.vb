' STAND-IN for a controller on the RS-485 line. Run behind a pseudo-terminal, e.g.
'   socat pty,link=/tmp/ttyCMD,raw,echo=0 EXEC:"mono CommanderSerial.exe CMD-4CR-01"
' It reads commands of the form "@" + two-digit unit ID + command + CR from stdin and, when the
' ID is its own (the name's last two digits), writes the simulated controller's reply + CR.
Module SerialController
    Sub Main(args As String())
        Dim controller As New SimulatedController(If(args.Length > 0, args(0), "CMD-4CR-01"), "SN2001")
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim line As New Text.StringBuilder
        Do
            Dim c As Integer = input.ReadByte()
            If c < 0 Then Exit Do
            If c <> 13 Then
                line.Append(ChrW(c))
                Continue Do
            End If
            Dim frame As String = line.ToString()
            line.Clear()
            Dim id As String = controller.Name.Substring(controller.Name.Length - 2)
            If frame.Length > 3 AndAlso frame.StartsWith("@" & id) Then
                Dim reply As Byte() = Text.Encoding.ASCII.GetBytes(controller.Reply(frame.Substring(3)) & vbCr)
                output.Write(reply, 0, reply.Length)
                output.Flush()
            End If
        Loop
    End Sub
End Module
