Imports System.Reflection
Imports System.Linq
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
        Dialogs.Start()
        Main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a handler that the designer wires to an event with no PerformClick.</summary>
    Public Shared Sub Raise(target As Object, handler As String, e As EventArgs, Optional sender As Object = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {If(sender, target), e})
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

    ''' <summary>Runs the action once, on the form's own thread, as soon as the form shows.</summary>
    Public Shared Sub WhenShown(form As Form, action As Action)
        Dim drive As New Timer With {.Interval = 100}
        AddHandler drive.Tick, Sub()
                                   If Not form.Visible Then Exit Sub
                                   drive.Stop()
                                   ' A step that throws closes the window, and the test fails on what it finds.
                                   Try
                                       action()
                                   Catch ex As Exception
                                       Console.WriteLine(ex)
                                       form.Close()
                                   End Try
                               End Sub
        drive.Start()
    End Sub

    Public Shared Sub ConnectUsb()
        If Main.ConnectButton.Text = "Connect" Then Main.ConnectButton.PerformClick()
        WaitFor(Function() Main.MotorStatusToolStripMenuItem.Enabled)
    End Sub

    Public Shared Sub Disconnect()
        If Main.ConnectButton.Text = "Disconnect" Then Main.ConnectButton.PerformClick()
    End Sub

    ''' <summary>What the stand-in controller holds for a name.</summary>
    Public Shared Function Held(name As String) As String
        Return CommanderHIDDriver.Units(0).Reply(name)
    End Function
End Class

''' <summary>
''' Answers the message boxes the program shows (closing each) and the file dialogs it opens.
''' </summary>
Public Class Dialogs
    Private Shared ReadOnly Shown As New List(Of String)
    Private Shared ReadOnly Answering As New Timer With {.Interval = 50}
    Private Shared FileName As String

    ''' <summary>From the start on, every message box is answered, so none can stop a run.</summary>
    Public Shared Sub Start()
        AddHandler Answering.Tick, AddressOf Answer
        Answering.Start()
    End Sub

    ''' <summary>
    ''' Runs the call and gives back the messages it showed; a file dialog it opens is given
    ''' fileName and accepted.
    ''' </summary>
    Public Shared Function Run(action As Action, Optional fileName As String = Nothing) As List(Of String)
        Shown.Clear()
        Dialogs.FileName = fileName
        Try
            action()
        Finally
            Dialogs.FileName = Nothing
        End Try
        Return New List(Of String)(Shown)
    End Function

    Public Shared Function Seen(text As String) As Boolean
        Return Shown.Contains(text)
    End Function

    Private Shared Sub Answer(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim kind As String = form.GetType().Name
            If kind = "MessageBoxForm" Then
                Dim text As String = CStr(form.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form))
                Console.WriteLine("Message box: " & text)
                Shown.Add(text)
                form.Close()
            ElseIf kind = "DialogForm" AndAlso FileName IsNot Nothing Then
                FindControl(form, Function(c) TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                Dim accept As Button = CType(FindControl(form, Function(c) TypeOf c Is Button AndAlso (c.Text = "Save" OrElse c.Text = "Open")), Button)
                FileName = Nothing
                form.BeginInvoke(New Action(AddressOf accept.PerformClick))
            End If
        Next
    End Sub

    Private Shared Function FindControl(parent As Control, test As Func(Of Control, Boolean)) As Control
        For Each c As Control In parent.Controls
            If test(c) Then Return c
            Dim inner As Control = FindControl(c, test)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function
End Class
