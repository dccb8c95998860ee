' Runs a scripted pass/fail check of a four-axis (X, Y, Z, U) motion controller from a form.
' btnTest_Click calls SetupCMD to set a known baseline, then runs TestAIPWM, TestIO and TestMotion
' in that order, and calls SetupCMD again at the end. Every logged exchange goes through
' SendCommand, which echoes the command and its reply into the CodeSpace rich-text log. PassTest,
' FailTest and NextStep finish each log line. The test methods share one Fail flag, passed ByRef.
' FailTest raises it, and btnTest_Click reads and clears it after each group, collecting the
' overall verdict in SomeFailed.
Imports System.Runtime.CompilerServices
Imports System.IO.Ports
Imports System.Media
Imports System.Text

Public Class CommanderTest

    Private controlExpand As Boolean
    ''' <summary>
    ''' Set True by FailTest during a test group. btnTest_Click reads it after each group and resets
    ''' it to False, so it reflects only the group just run. Form load and Button1_Click also clear
    ''' it.
    ''' </summary>
    Private Fail As Boolean

    ''' <summary>
    ''' These are untyped public fields, so they are Object. Only CMDTestForm_Load reads them, to
    ''' size the form.
    ''' </summary>
    Public widthControl = 750
    Public heightControl = 500

    ''' <summary>
    ''' Sizes the form from widthControl and heightControl and starts the log with a single black
    ''' prompt.
    ''' </summary>
    Private Sub CMDTestForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        controlExpand = 0
        Me.Height = heightControl
        Me.Width = widthControl

        CodeSpace.SelectionColor = Color.Black
        CodeSpace.Text = "> "

        Fail = False

    End Sub

    ''' <summary>
    ''' Runs the whole sequence inside the click handler, including every pause. The three groups
    ''' always run in this order, and a later group still runs when an earlier one failed. Only a
    ''' reply that cannot be converted to a number cuts the sequence short.
    ''' </summary>
    Private Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click

        ' Collects failures across groups. Fail itself is cleared after each group, so each
        ' group's message reflects only its own checks.
        Dim SomeFailed As Boolean = False

        PassFail.Text = "Testing"
        PassFailLight.BackColor = Color.Yellow
        CodeSpace.BackColor = Color.Yellow
        ' SetupCMD logs replies but never converts them, so it sits outside the Try.
        SetupCMD()
        Try

        ' An empty or non-numeric AI reply raises an exception here and jumps straight to the
        ' Catch, which skips TestIO and TestMotion.
        TestAIPWM(Fail)
        CodeSpace.AppendText(System.Environment.NewLine)

        ' The group's message depends on Fail alone, so one FailTest call anywhere in the group
        ' marks the whole group as failed.
        If Fail = True Then
            SomeFailed = True
            Fail = False
            CodeSpace.SelectionColor = Color.Red
            CodeSpace.AppendText(" * The Analog inputs or PWM output failed, please test further *")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        Else
            CodeSpace.SelectionColor = Color.Green
            CodeSpace.AppendText(" ********** The Analog inputs and PWM output passed *********** ")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        End If

        ' TestIO walks the digital I/O bits and then the ERC, digital-output and alarm/in-position
        ' checks. Its Int64 readbacks let it handle the bit-31 IO word.
        TestIO(Fail)
        CodeSpace.AppendText(System.Environment.NewLine)
        CodeSpace.AppendText(System.Environment.NewLine)

        If Fail = True Then
            SomeFailed = True
            Fail = False
            CodeSpace.SelectionColor = Color.Red
            CodeSpace.AppendText(" *** The digital inputs or output failed, please test further **")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        Else
            CodeSpace.SelectionColor = Color.Green
            CodeSpace.AppendText(" ********** The digital inputs and output passed *********** ")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        End If

        ' TestMotion tests the enable outputs and then runs master/follower moves at two speeds.
        ' It ends with every follower mode switched off.
        TestMotion(Fail)
        If Fail = True Then
            SomeFailed = True
            Fail = False
            CodeSpace.SelectionColor = Color.Red
            CodeSpace.AppendText(" *** The Motion inputs or output failed, please test further **")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        Else
            CodeSpace.SelectionColor = Color.Green
            CodeSpace.AppendText(" ********** The Motion inputs and output passed *********** ")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        End If

        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ' The filter matches the exceptions that converting a reply string can raise.
            ' Convert.ToInt64 raises FormatException on empty or non-numeric text. Implicit
            ' assignments such as rplVal32 = rplStr raise InvalidCastException. Narrowing a Long
            ' into an Int32 variable raises OverflowException. Any other exception type leaves
            ' this handler, which skips the final SetupCMD and leaves the status at Testing.
            SomeFailed = True
            ' Fail may still be True from a group that stopped partway. Clearing it keeps the next
            ' run from starting with a stale failure.
            Fail = False
            CodeSpace.SelectionColor = Color.Red
            CodeSpace.AppendText(System.Environment.NewLine + " * A reply was empty or not a number, please test further *")
            CodeSpace.AppendText(System.Environment.NewLine)
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
        End Try
        ' Runs the baseline again so IO, digital and enable outputs, follower modes and speeds
        ' return to known values, whether the run passed, failed or stopped on a bad reply.
        SetupCMD()
        ' The verdict comes from SomeFailed only, because Fail was already cleared after each
        ' group.
        If SomeFailed = True Then
            PassFail.Text = "Fail"
            PassFailLight.BackColor = Color.Red
            CodeSpace.BackColor = Color.LightPink
        Else
            PassFail.Text = "Pass"
            PassFailLight.BackColor = Color.Green
            CodeSpace.BackColor = Color.LightGreen
        End If

    End Sub
    ''' <summary>
    ''' Logs cmdStr in blue, exchanges it through SendReceiveCOmmander and returns the reply through
    ''' rplStr. A non-empty reply is logged in green after a black " &lt; ", and the selection color
    ''' is left green. PassTest relies on this to print " Pass " in green. An empty reply prints "
    ''' &lt; NO REPLY!" in the still-selected blue and is returned as an empty string, which the
    ''' callers' conversions then reject.
    ''' </summary>
    Public Sub SendCommand(ByVal cmdStr As String, ByRef rplStr As String)

        Dim cmdLen As Int32

        CodeSpace.SelectionColor = Color.Blue
        CodeSpace.AppendText(cmdStr)

        rplStr = SendReceiveCOmmander(cmdStr)

        cmdLen = rplStr.Length

        If cmdLen > 0 Then
            CodeSpace.SelectionColor = Color.Black
            CodeSpace.AppendText(" < ")
            CodeSpace.SelectionColor = Color.Green
            CodeSpace.AppendText(rplStr)
        Else
            CodeSpace.AppendText(" < NO REPLY!")
        End If

    End Sub
    ''' <summary>
    ''' Appends " Pass " in whatever color is current, which is green after a SendCommand reply. It
    ''' then starts a new black prompt and scrolls the log to it. It never touches Fail, so a later
    ''' pass cannot hide an earlier failure in the same group.
    ''' </summary>
    Public Sub PassTest()

        CodeSpace.AppendText(" Pass ")
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine + "> ")
        CodeSpace.ScrollToCaret()

    End Sub
    ''' <summary>
    ''' Sets the caller's Fail through ByRef. Every test method passes its own ByRef Fail along, so
    ''' the change reaches the form field that btnTest_Click checks. It then writes " Fail " in red
    ''' and starts a new prompt.
    ''' </summary>
    Public Sub FailTest(ByRef Fail As Boolean)

        Fail = True
        CodeSpace.SelectionColor = Color.Red
        CodeSpace.AppendText(" Fail ")
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine + "> ")
        CodeSpace.ScrollToCaret()

    End Sub
    ''' <summary>
    ''' Ends one logged exchange: a short pause, then a fresh black prompt scrolled into view.
    ''' Nearly every SendCommand is followed by NextStep, PassTest or FailTest, so most exchanges
    ''' end on their own line.
    ''' </summary>
    Public Sub NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine + "> ")
        CodeSpace.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Sets the baseline every test assumes. It turns follower mode off on all four axes (MPE*=0),
    ''' sets the IO configuration, clears the IO, digital and enable outputs, sets the polarity
    ''' words to 95406, clears the axes and sets a default speed profile. Replies are logged but not
    ''' checked, so a failed setup shows only in the log and in the tests that follow.
    ''' </summary>
    Public Sub SetupCMD()

        Dim rplStr As String = ""

        CodeSpace.SelectionColor = Color.Blue
        CodeSpace.AppendText(System.Environment.NewLine)
        CodeSpace.AppendText(" ******************** Setting up Commander ******************** < ")
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine + "> ")

        SendCommand("MPEX=0", rplStr)
        NextStep()
        SendCommand("MPEZ=0", rplStr)
        NextStep()
        SendCommand("MPEY=0", rplStr)
        NextStep()
        SendCommand("MPEU=0", rplStr)
        NextStep()
        ' 4294901760 has exactly bits 16 through 31 set. TestIO writes these same bits one at a
        ' time, from IO=65536 up to IO=2147483648, and expects its readbacks on bits 0 through 15.
        SendCommand("IOCFG=4294901760", rplStr)
        NextStep()
        SendCommand("IOP=3", rplStr)
        NextStep()
        SendCommand("IO=0", rplStr)
        NextStep()
        SendCommand("DOP=1", rplStr)
        NextStep()
        SendCommand("DIP=0", rplStr)
        NextStep()
        ' TestIO treats 95406 as the normal polarity word. Per axis it raises the word to 95662
        ' (adding 256) and then restores 95406.
        SendCommand("POLX=95406", rplStr)
        NextStep()
        SendCommand("POLY=95406", rplStr)
        NextStep()
        SendCommand("POLZ=95406", rplStr)
        NextStep()
        SendCommand("POLU=95406", rplStr)
        NextStep()
        SendCommand("DO=0", rplStr)
        NextStep()
        SendCommand("EO=0", rplStr)
        NextStep()
        SendCommand("CLRX", rplStr)
        NextStep()
        SendCommand("CLRY", rplStr)
        NextStep()
        SendCommand("CLRZ", rplStr)
        NextStep()
        SendCommand("CLRU", rplStr)
        NextStep()
        ' Default speed profile. TestMotion overwrites HSPD on each speed pass, and the final
        ' SetupCMD restores 60000.
        SendCommand("HSPD=60000", rplStr)
        NextStep()
        SendCommand("LSPD=100", rplStr)
        NextStep()
        SendCommand("ACC=10", rplStr)
        NextStep()
        SendCommand("DEC=10", rplStr)
        NextStep()

    End Sub
    ''' <summary>
    ''' Drives each PWM output at duty 99, 50 and 1 and reads the matching analog input, expecting a
    ''' high, a middle and a low reading. Each step calls PassTest or FailTest, so all six checks
    ''' are logged even after one fails. Only a non-numeric reply stops the method early.
    ''' </summary>
    Public Sub TestAIPWM(ByRef Fail As Boolean)

        Dim rplStr As String = ""
        Dim rplVal As Integer

        CodeSpace.SelectionColor = Color.Blue
        CodeSpace.AppendText(System.Environment.NewLine)
        CodeSpace.AppendText(" *************** Test Analog inputs and PWM out *************** ")
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine + "> ")

        SendCommand("PWM1=99", rplStr)
        NextStep()
        ' The pause separates the PWM change from the AI1 reading, so the input has time to follow
        ' the new duty before it is sampled.
        Sleep(100)
        SendCommand("AI1", rplStr)

        ' Convert.ToInt64 throws on an empty or non-numeric reply. Such a reply propagates out of
        ' the test, and btnTest_Click counts it as a Fail.
        rplVal = Convert.ToInt64(rplStr)
        ' At duty 99 the reading must be above 3200. For example, 3200 itself fails and 3201
        ' passes.
        If rplVal > 3200 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("PWM1=50", rplStr)
        NextStep()

        Sleep(100)
        SendCommand("AI1", rplStr)

        rplVal = Convert.ToInt64(rplStr)
        ' Both bounds are exclusive: 1500 passes, while exactly 750 or 2250 fails. And evaluates
        ' both comparisons, which is harmless here.
        If rplVal > 750 And rplVal < 2250 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("PWM1=1", rplStr)
        NextStep()

        Sleep(100)
        SendCommand("AI1", rplStr)

        rplVal = Convert.ToInt64(rplStr)
        ' At duty 1 the reading must be below 250, so 250 itself fails.
        If rplVal < 250 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        ' The second channel repeats the same three duty and threshold pairs on PWM2 and AI2.
        SendCommand("PWM2=99", rplStr)
        NextStep()

        Sleep(100)
        SendCommand("AI2", rplStr)

        rplVal = Convert.ToInt64(rplStr)
        If rplVal > 3200 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("PWM2=50", rplStr)
        NextStep()

        Sleep(100)
        SendCommand("AI2", rplStr)

        rplVal = Convert.ToInt64(rplStr)
        If rplVal > 750 And rplVal < 2250 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("PWM2=1", rplStr)
        NextStep()

        Sleep(100)
        SendCommand("AI2", rplStr)

        rplVal = Convert.ToInt64(rplStr)
        If rplVal < 250 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

    End Sub
    ''' <summary>
    ''' Drives each output bit from 16 to 31 (logged as IO17 to IO32) and reads back the whole IO
    ''' word plus one status or DI word. Each expected IO value is the single driven bit plus
    ''' exactly one low input bit, so any other bit still set fails the check. After the IO walk it
    ''' exercises ERC through the polarity words and the digital outputs through DO. It finishes
    ''' with the outputs cleared.
    ''' </summary>
    Public Sub TestIO(ByRef Fail As Boolean)

        Dim rplStr As String = ""
        ' IO readbacks need Int64, because the word with bit 31 set (2147483904) does not fit in
        ' Int32. Status and DI replies go into rplVal32. Narrowing Convert.ToInt64 into it raises
        ' OverflowException for replies beyond Int32.
        Dim rplVal As Int64
        Dim rplVal32 As Int32


        CodeSpace.SelectionColor = Color.Blue
        CodeSpace.AppendText(" ***************** Testing of the Digital I/O ***************** < ")
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine)

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> IO17 > ")
        SendCommand("IO=65536", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO8 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Limit - Y > ")
        SendCommand("MSTY", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        ' IO=65536 drives bit 16. The expected 65664 is 65536 + 128, so bit 7 (IO8) must read back
        ' high, and MSTY must equal exactly 32.
        If rplVal = 65664 And rplVal32 = 32 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO18 > ")
        SendCommand("IO=131072", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO7 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Limit + Y > ")
        SendCommand("MSTY", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        ' 131136 = 131072 + 64: bit 17 is driven and bit 6 (IO7) reads back, while MSTY must be
        ' 16.
        If rplVal = 131136 And rplVal32 = 16 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO19 > ")
        SendCommand("IO=262144", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO6 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Slowdown X > ")
        SendCommand("MSTX", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 262176 And rplVal32 = 128 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO20 > ")
        SendCommand("IO=524288", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO5 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Home X > ")
        SendCommand("MSTX", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 524304 And rplVal32 = 64 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO21 > ")
        SendCommand("IO=1048576", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO4 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Limit - X > ")
        SendCommand("MSTX", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 1048584 And rplVal32 = 32 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO22 > ")
        SendCommand("IO=2097152", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO3 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Digital input 4 > ")
        SendCommand("DI", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        ' 2097156 = 2097152 + 4: bit 21 is driven and bit 2 (IO3) reads back. The second reading
        ' here comes from DI and must be 8.
        If rplVal = 2097156 And rplVal32 = 8 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO23 > ")
        SendCommand("IO=4194304", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO2 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Slowdown Y > ")
        SendCommand("MSTY", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 4194306 And rplVal32 = 128 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO24 > ")
        SendCommand("IO=8388608", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO1 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> E-Stop > ")
        SendCommand("MSTX", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        ' 8388609 = 8388608 + 1, so bit 0 (IO1) reads back. MSTX must then equal 32768.
        If rplVal = 8388609 And rplVal32 = 32768 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO25 > ")
        SendCommand("IO=16777216", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO16 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> External Start > ")
        SendCommand("MSTX", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        ' From this step on, the looped-back bit is in the upper half of the low word. For
        ' example, 16809984 = 16777216 + 32768, which is bit 15 (IO16).
        If rplVal = 16809984 And rplVal32 = 16384 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO26 > ")
        SendCommand("IO=33554432", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO15 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Limit + U > ")
        SendCommand("MSTU", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 33570816 And rplVal32 = 16 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO27 > ")
        SendCommand("IO=67108864", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO14 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Home U > ")
        SendCommand("MSTU", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 67117056 And rplVal32 = 64 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO28 > ")
        SendCommand("IO=134217728", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO13 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Limit - Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 134221824 And rplVal32 = 32 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO29 > ")
        SendCommand("IO=268435456", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO12 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Slowdown Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 268437504 And rplVal32 = 128 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO30 > ")
        SendCommand("IO=536870912", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO11 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Limit - U > ")
        SendCommand("MSTU", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 536871936 And rplVal32 = 32 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO31 > ")
        SendCommand("IO=1073741824", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO10 > ")
        SendCommand("IO", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Home Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 1073742336 And rplVal32 = 64 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO32 > ")
        ' 2147483648 is bit 31, and the expected 2147483904 adds 256, which is bit 8 (IO9). The
        ' reply is assigned straight to the Int64 rplVal. That implicit string conversion raises
        ' InvalidCastException on non-numeric text.
        SendCommand("IO=2147483648", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" IO9 > ")
        SendCommand("IO", rplStr)
        rplVal = rplStr
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Digital input 1 > ")
        SendCommand("DI", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 2147483904 And rplVal32 = 1 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        ' Clears all IO outputs before the ERC checks, so the following status readings carry no
        ' IO-driven bits.
        SendCommand("IO=0", rplStr)
        NextStep()

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" ERCX > ")
        ' 95662 = 95406 + 256, and only the X polarity changes. The check then requires MSTX to
        ' equal exactly 16.
        SendCommand("POLX=95662", rplStr)
        NextStep()
        Sleep(100)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Limit + X > ")
        SendCommand("MSTX", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        If rplVal = 16 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        ' Restored before the next axis, so only one axis has the raised polarity word during each
        ' check.
        SendCommand("POLX=95406", rplStr)
        NextStep()

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" ERCY > ")
        SendCommand("POLY=95662", rplStr)
        NextStep()
        Sleep(100)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Digital input 3 > ")
        SendCommand("DI", rplStr)
        rplVal = rplStr
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Home Y > ")
        SendCommand("MSTY", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        ' The Y check requires DI = 4 and MSTY = 64 at the same time.
        If rplVal = 4 And rplVal32 = 64 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("POLY=95406", rplStr)
        NextStep()

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" ERCZ > ")
        SendCommand("POLZ=95662", rplStr)
        NextStep()
        Sleep(100)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Digital input 2 > ")
        SendCommand("DI", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> Slowdown U > ")
        SendCommand("MSTU", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 2 And rplVal32 = 128 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("POLZ=95406", rplStr)
        NextStep()

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" ERCU > ")
        SendCommand("POLU=95662", rplStr)
        NextStep()
        Sleep(100)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Limit + Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal = rplStr
        ' For the U polarity change, only MSTZ is read, and it must equal exactly 16.
        If rplVal = 16 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        SendCommand("POLU=95406", rplStr)
        NextStep()

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Digital Out 1 > ")
        ' Each DO value is a single bit (1, 2, 4, 8). Each step expects 8 from one axis status and
        ' 2048 from another. For example, DO=1 expects MSTY = 8 and MSTX = 2048.
        SendCommand("DO=1", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Alarm Y > ")
        SendCommand("MSTY", rplStr)
        rplVal = rplStr
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> In-Position X > ")
        SendCommand("MSTX", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 8 And rplVal32 = 2048 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Digital Out 2 > ")
        SendCommand("DO=2", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Alarm X > ")
        SendCommand("MSTX", rplStr)
        rplVal = rplStr
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> In-Position Y > ")
        SendCommand("MSTY", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 8 And rplVal32 = 2048 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Digital Out 3 > ")
        SendCommand("DO=4", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Alarm U > ")
        SendCommand("MSTU", rplStr)
        rplVal = rplStr
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> In-Position Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 8 And rplVal32 = 2048 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Digital Out 4 > ")
        SendCommand("DO=8", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Alarm Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal = rplStr
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText("> In-Position U > ")
        SendCommand("MSTU", rplStr)
        rplVal32 = Convert.ToInt64(rplStr)
        If rplVal = 8 And rplVal32 = 2048 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        ' Clears the digital outputs so TestMotion starts with none set.
        SendCommand("DO=0", rplStr)
        NextStep()

    End Sub
    ''' <summary>
    ''' Drives each enable output in turn (EO=1, 2, 4, 8) and expects exactly 8192 from the matching
    ''' axis status. It then runs master/follower moves, two stages per speed, and checks every
    ''' position and encoder with TestMove after each move.
    ''' </summary>
    Public Sub TestMotion(ByRef Fail As Boolean)

        Dim rplStr As String = ""
        Dim rplVal32 As Int32
        Dim VMult As Int32 = 1, VDiv = 64
        Dim VSend AS INT32

        CodeSpace.SelectionColor = Color.Blue
        CodeSpace.AppendText(" ***************** Testing of the Motion I/O ****************** < ")
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.AppendText(System.Environment.NewLine + "> ")

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Enable 1 > ")
        SendCommand("EO=1", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Z-index X > ")
        SendCommand("MSTX", rplStr)
        ' Implicit String-to-Int32 conversion. A non-numeric reply raises InvalidCastException,
        ' which ends the run in btnTest_Click's Catch.
        rplVal32 = rplStr
        If rplVal32 = 8192 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Enable 2 > ")
        SendCommand("EO=2", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Z-index Y > ")
        SendCommand("MSTY", rplStr)
        rplVal32 = rplStr
        If rplVal32 = 8192 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Enable 3 > ")
        SendCommand("EO=4", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Z-index Z > ")
        SendCommand("MSTZ", rplStr)
        rplVal32 = rplStr
        If rplVal32 = 8192 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Enable 4 > ")
        SendCommand("EO=8", rplStr)
        NextStep()
        Sleep(10)
        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(" Z-index U > ")
        SendCommand("MSTU", rplStr)
        rplVal32 = rplStr
        If rplVal32 = 8192 Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        ' Turns all enable outputs off before any motion.
        SendCommand("EO=0", rplStr)
        NextStep()

        ' VDiv starts at 64, so the loop runs twice. Pass one: 64 × 1000 = 64000, giving VMult
        ' 6400 and VSend 1. Pass two: 64000 × 1000 = 64000000, capped to 6553500, giving VMult
        ' 655350 and VSend 7. That ends the loop, because 6553500 is not below 6500000.
        While VDiv < 6500000

            VDiv = VDiv * 1000
            If VDiv > 6553500 Then VDiv = 6553500
            ' VDiv / 10 is a floating division assigned to an Int32. VMult is both the move
            ' distance and a tenth of the speed, so 6400 pulses at 64000 PPS takes about a tenth
            ' of a second, ignoring acceleration.
            VMult = VDiv / 10

            ' Change speed with SSPDMX to avoid large velocity spikes
            ' 7 is 16 x finest increment
            If VDiv < 65000 Then
                VSend = "1"
            ElseIf VDiv < 130000 Then
                VSend = "2"
            ElseIf VDiv < 325000 Then
                VSend = "3"
            ElseIf VDiv < 650000 Then
                VSend = "4"
            ElseIf VDiv < 1300000 Then
                VSend = "5"
            ElseIf VDiv < 3200000 Then
                VSend = "6"
            Else
                VSend = "7"
            End If
            ' These speed settings go through SendReceiveCOmmander directly instead of
            ' SendCommand, so neither command nor reply appears in the log. rplStr is overwritten
            ' and never checked.
            rplStr = SendReceiveCOmmander("SSPDMX=" & VSend)
            NextStep()
            rplStr = SendReceiveCOmmander("SSPDMY=" & VSend)
            NextStep()
            rplStr = SendReceiveCOmmander("SSPDMZ=" & VSend)
            NextStep()
            rplStr = SendReceiveCOmmander("SSPDMU=" & VSend)
            NextStep()
            rplStr = SendReceiveCOmmander("HSPD=" & VDiv)
            NextStep()

            CodeSpace.AppendText(System.Environment.NewLine + "> ")
            CodeSpace.AppendText(" ***** Testing at speed ")
            CodeSpace.AppendText(VDiv)
            CodeSpace.AppendText(" PPS ***** < ")
            CodeSpace.AppendText(System.Environment.NewLine + "> ")

            ' ********************************************************************
            ' *** Stage 1
            ' ********************************************************************
            CodeSpace.AppendText(" ***** Stage 1 Y U are masters and X Z are follower < ")
            CodeSpace.AppendText(System.Environment.NewLine + "> ")

            ' Enabling MPEX and MPEZ makes X and Z the followers. TestMove expects X to equal Y
            ' and Z to equal U.
            SendCommand("MPEX=1", rplStr)
            NextStep()
            SendCommand("MPEZ=1", rplStr)
            NextStep()

            ' Clear all postions, encoders and MPG counters
            EncPulMPGzero()

            ' Set the MPG counters to zero to test the following move immediately
            ' the test will start once the initially entered number of MPG pulses
            ' have been received, therefore we can set this to 0 to move immediatly
            SendCommand("MPX=0", rplStr)
            NextStep()

            CodeSpace.SelectionColor = Color.SlateGray
            CodeSpace.AppendText(System.Environment.NewLine + "> Y U Move > ")

            ' Move the master axes in positive direction one rotation
            SendCommand("Y" & VMult & "U" & VMult, rplStr)
            NextStep()

            ' Wait until motion has stopped on all axes
            rplVal32 = 3
            ' Seeding rplVal32 with 3 forces at least one status read. The loop keeps polling MSTY
            ' until BitAND with 7 returns 0, and only Y is polled.
            While BitAND(rplVal32, 7) > 0
                ' wait a short time to avoid flooding the serial port
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTY")
                rplVal32 = rplStr
            End While

            ' Check that we're at the expected location with correct encoder and postion values
            Sleep(10)
            TestMove(VMult, VMult, Fail)

            Sleep(10)

            ' Move the master axes in negative direction one rotation
            SendCommand("Y-" & VMult & "U" & (VMult * 3), rplStr)
            NextStep()

            ' Wait until motion has stopped on all axes
            rplVal32 = 3
            While BitAND(rplVal32, 7) > 0
                ' wait a short time to avoid flooding the serial port
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTY")
                rplVal32 = rplStr
            End While

            ' Check that we're at the expected location with correct encoder and postion values
            Sleep(10)
            TestMove(-VMult, VMult * 3, Fail)

            Sleep(10)

            ' Move the master axes back to zero
            SendCommand("Y0U0", rplStr)
            NextStep()

            ' Wait until motion has stopped on all axes
            rplVal32 = 3
            While BitAND(rplVal32, 7) > 0
                ' wait a short time to avoid flooding the serial port
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTY")
                rplVal32 = rplStr
            End While

            ' Check that we're at the expected location with correct encoder and postion values
            Sleep(10)
            TestMove(0, 0, Fail)

            Sleep(10)

            ' ********************************************************************
            ' *** Stage 2
            ' ********************************************************************
            CodeSpace.AppendText(System.Environment.NewLine + "> ")
            CodeSpace.AppendText(" ***** Stage 2 X Z are masters and Y U are follower < ")
            CodeSpace.AppendText(System.Environment.NewLine + "> ")

            ' Stage 2 swaps the roles: X and Z stop following, and Y and U start.
            SendCommand("MPEX=0", rplStr)
            NextStep()
            SendCommand("MPEZ=0", rplStr)
            NextStep()
            SendCommand("MPEY=1", rplStr)
            NextStep()
            SendCommand("MPEU=1", rplStr)
            NextStep()

            ' Clear all postions, encoders and MPG counters
            EncPulMPGzero()

            ' Check that all axes have stopped moving
            rplVal32 = 3
            ' Waits for X to report stopped after the counters are cleared, using the same seeding
            ' and bit test as the move waits.
            While BitAND(rplVal32, 7) > 0
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTX")
                rplVal32 = rplStr
            End While

            Sleep(10)

            CodeSpace.SelectionColor = Color.SlateGray
            CodeSpace.AppendText(System.Environment.NewLine + "> X Z Move > ")

            ' Move the master axes in positive direction one rotation
            SendCommand("X" & VMult & "Z" & VMult, rplStr)
            ' Stage 2 runs the same three moves on X and Z. TestMove still pairs X with Y and Z
            ' with U, so the followers must again match their masters.
            NextStep()

            ' Wait until motion has stopped on all axes
            rplVal32 = 3
            While BitAND(rplVal32, 7) > 0
                ' wait a short time to avoid flooding the serial port
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTX")
                rplVal32 = rplStr
            End While

            ' Check that we're at the expected location with correct encoder and postion values
            Sleep(10)
            TestMove(VMult, VMult, Fail)

            Sleep(10)

            ' Move the master axes in negative direction one rotation
            SendCommand("X-" & VMult & "Z" & (VMult * 3), rplStr)
            NextStep()

            ' Wait until motion has stopped on all axes
            rplVal32 = 3
            While BitAND(rplVal32, 7) > 0
                ' wait a short time to avoid flooding the serial port
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTX")
                rplVal32 = rplStr
            End While

            ' Check that we're at the expected location with correct encoder and postion values
            Sleep(10)
            TestMove(-VMult, VMult * 3, Fail)

            Sleep(10)

            ' Move the master axes back to zero
            SendCommand("X0Z0", rplStr)
            NextStep()

            ' Wait until motion has stopped on all axes
            rplVal32 = 3
            While BitAND(rplVal32, 7) > 0
                ' wait a short time to avoid flooding the serial port
                Sleep(10)
                rplStr = SendReceiveCOmmander("MSTX")
                rplVal32 = rplStr
            End While

            ' Check that we're at the expected location with correct encoder and postion values
            Sleep(10)
            TestMove(0, 0, Fail)

            ' Disable all master follower relationships
            SendCommand("MPEX=0", rplStr)
            ' Turns every follower off at the end of each speed pass, so the next pass and the
            ' final SetupCMD start with no follower relationships.
            NextStep()
            SendCommand("MPEZ=0", rplStr)
            NextStep()
            SendCommand("MPEY=0", rplStr)
            NextStep()
            SendCommand("MPEU=0", rplStr)
            NextStep()

        End While

    End Sub
    ''' <summary>
    ''' Zeroes the MPG counters (MP*), positions (P*) and encoders (E*) on all four axes, logging
    ''' each command. TestMotion calls it before each stage so that TestMove's absolute targets are
    ''' measured from 0.
    ''' </summary>
    Public Sub EncPulMPGzero()

        Dim rplStr As String = ""

        ' Clear all positions, encoders and MPG counters
        SendCommand("MPX=0", rplStr)
        NextStep()
        SendCommand("MPY=0", rplStr)
        NextStep()
        SendCommand("MPZ=0", rplStr)
        NextStep()
        SendCommand("MPU=0", rplStr)
        NextStep()
        SendCommand("PX=0", rplStr)
        NextStep()
        SendCommand("PY=0", rplStr)
        NextStep()
        SendCommand("PZ=0", rplStr)
        NextStep()
        SendCommand("PU=0", rplStr)
        NextStep()
        SendCommand("EX=0", rplStr)
        NextStep()
        SendCommand("EY=0", rplStr)
        NextStep()
        SendCommand("EZ=0", rplStr)
        NextStep()
        SendCommand("EU=0", rplStr)
        NextStep()

    End Sub
    ''' <summary>
    ''' Reads position and encoder for all four axes. X and Y are compared with TargetXY, and Z and
    ''' U with TargetZU. Each of the eight comparisons logs its own Pass or Fail, and only failures
    ''' change Fail. A reply beyond Int32 raises OverflowException when narrowed into rplVal.
    ''' </summary>
    Public Sub TestMove(ByVal TargetXY AS Int32, ByVal TargetZU AS Int32, ByRef Fail As Boolean)

        Dim rplStr As String = ""
        Dim rplVal AS Int32

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Postion X > ")
        SendCommand("PX", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetXY Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Postion Y > ")
        SendCommand("PY", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetXY Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Encoder X > ")
        SendCommand("EX", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetXY Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Encoder Y > ")
        SendCommand("EY", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetXY Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Postion Z > ")
        SendCommand("PZ", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetZU Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Postion U > ")
        SendCommand("PU", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetZU Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Encoder Z > ")
        SendCommand("EZ", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetZU Then
            PassTest()
        Else
            FailTest(Fail)
        End If

        CodeSpace.SelectionColor = Color.SlateGray
        CodeSpace.AppendText(System.Environment.NewLine + "> Encoder U > ")
        SendCommand("EU", rplStr)
        rplVal = Convert.ToInt64(rplStr)
        if rplVal = TargetZU Then
            PassTest()
        Else
            FailTest(Fail)
        End If

    End Sub

    ''' <summary>
    ''' Clears the log back to a single prompt and drops any pending failure. The Pass/Fail label,
    ''' the light and the log background keep their last values.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CodeSpace.SelectionColor = Color.Black
        CodeSpace.Text = "> "
        Fail = False
    End Sub
End Class
