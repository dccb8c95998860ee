Imports System.Reflection
Imports Commander_Terminal_VB_NET.My

''' <summary>
''' Starts the program's main window once, as the program does (its default instance), with the
''' controller images placed where the program reads them.
''' </summary>
<SetUpFixture>
Public Class TestSupport
    Public Shared ReadOnly Property Main As frmMain
        Get
            Return MyProject.Forms.frmMain
        End Get
    End Property

    <OneTimeSetUp>
    Public Sub StartProgram()
        Dim imageFolder As String = Main.AppData & MySettings.Default.CMDimageLocation
        Directory.CreateDirectory(imageFolder)
        For Each image As String In {MySettings.Default.Background4CRimage, MySettings.Default.Background4EXimage}
            File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "Resources", image), imageFolder & image, True)
        Next
        Main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a handler that the designer wires to an event with no PerformClick.</summary>
    Public Shared Sub Raise(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {target, e})
    End Sub

    ''' <summary>Lets the window's timers run until the condition holds (at most five seconds).</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Public Shared Sub ConnectUsb()
        If Main.ConnectButton.Text = "Connect" Then Main.ConnectButton.PerformClick()
    End Sub

    Public Shared Sub Disconnect()
        If Main.ConnectButton.Text = "Disconnect" Then Main.ConnectButton.PerformClick()
    End Sub

    ''' <summary>What the stand-in controller holds for a name.</summary>
    Public Shared Function Held(name As String) As String
        Return CommanderHIDDriver.Units(0).Reply(name)
    End Function
End Class
