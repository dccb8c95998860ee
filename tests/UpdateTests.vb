Imports Commander_Terminal_VB_NET.My

''' <summary>
''' Help, About and updates, with the update server stand-in's files served on this machine.
''' IsConnectionAvailable checks a fixed outside address that cannot be reached here, so a test
''' that needs the online path sets frmMain.OnlineBol itself.
''' </summary>
<TestFixture, Order(7)>
Public Class UpdateTests
    ''' <summary>
    ''' Shares the one main window that TestSupport started, so every test here acts on the same
    ''' default instance, and anything a test leaves set carries into the next.
    ''' </summary>
    Private ReadOnly Property Main As frmMain = TestSupport.Main
    ''' <summary>
    ''' Kept so StopServer can end the python process once the fixture is done.
    ''' </summary>
    Private server As Process

    <OneTimeSetUp>
    Public Sub ServeUpdateFiles()
        ' Resolves the update-server folder four levels above the test output folder; its files
        ' are what port 8000 serves.
        Dim files As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "stubs", "update-server"))
        ' Runs Python's http.server on loopback port 8000 without shell execution, so the Process
        ' object is the server itself and Kill reaches it.
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server 8000 --bind 127.0.0.1 --directory " & files) With {.UseShellExecute = False, .RedirectStandardError = True})
        ' The server needs a moment to start, so WaitFor polls Version.txt for up to five seconds;
        ' the fixture goes no further unless the served version reads 1.5a, which later tests
        ' expect.
        Assert.That(TestSupport.WaitFor(Function() Served("Version.txt") = "1.5a"), [Is].True)
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        ' Ends the file server started in ServeUpdateFiles.
        server.Kill()
        ' Puts every user setting back to its default so links and paths changed here don't reach
        ' later fixtures.
        MySettings.Default.Reset()
    End Sub

    <TearDown>
    Public Sub Offline()
        ' Tests that need the online path set OnlineBol themselves; clearing it after each one
        ' makes the next test start offline.
        Main.OnlineBol = False
    End Sub

    ''' <summary>Answers each request on 127.0.0.1:8001 on a thread of its own, until the listener is closed.</summary>
    Private Shared Function ServeOn8001(answer As Action(Of Net.HttpListenerResponse)) As Net.HttpListener
        Dim listener As New Net.HttpListener
        ' A second port, so a test can shape its own answers (a slow body, a chosen version) apart
        ' from the file server on 8000.
        listener.Prefixes.Add("http://127.0.0.1:8001/")
        listener.Start()
        ' A background thread, so it never keeps the test process alive.
        Dim serve As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      ' GetContext blocks until a request arrives; after
                                                      ' listener.Close it throws, the outer catch ends the
                                                      ' loop, and the thread exits.
                                                      Dim response As Net.HttpListenerResponse = listener.GetContext().Response
                                                      ' Each answer runs on a pool thread, so a slow one,
                                                      ' such as the three-second pause below, doesn't hold
                                                      ' up the next request.
                                                      Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                                                                 Try
                                                                                                     answer(response)
                                                                                                     ' Close ends the response; a failure in answer or
                                                                                                     ' Close is swallowed, so an exception never escapes
                                                                                                     ' the pool thread.
                                                                                                     response.Close()
                                                                                                 Catch ex As Exception
                                                                                                 End Try
                                                                                             End Sub)
                                                  Loop
                                              Catch ex As Exception
                                              End Try
                                          End Sub) With {.IsBackground = True}
        serve.Start()
        Return listener
    End Function

    Private Shared Function Served(file As String) As String
        Try
            ' Fetches a served file as text from the port-8000 server.
            Return New Net.WebClient().DownloadString("http://127.0.0.1:8000/" & file)
        Catch ex As Net.WebException
            ' Gives an empty string on a WebException, such as a refused connection before the
            ' server is up, so WaitFor keeps polling instead of failing.
            Return ""
        End Try
    End Function

    <Test>
    Public Sub OfflineUpdateSaysThereIsNoConnection()
        ' Precondition: after the teardown the button shows Offline.
        Assert.That(Main.btnOnline.Text, [Is].EqualTo("Offline"))
        ' The expected list holds exactly one message, so any extra message box also fails the
        ' test.
        Assert.That(Dialogs.Run(Sub() Main.btnUpdate.PerformClick()),
                    [Is].EqualTo({"I do not an internet connection, so I can not check an update!"}))
    End Sub

    <Test>
    Public Sub LinksLoadedInAutoUpdateLeadToDownloadAndExtract()
        Dim folder As String = Main.AppData & MySettings.Default.AscriptSettingsLocation
        Directory.CreateDirectory(folder)
        ' Line two becomes UpdateLink once loaded, as the assert below checks; line three points
        ' the download at Update.zip on the same server.
        File.WriteAllLines(folder & "Settings.txt", {"False", "http://127.0.0.1:8000/", "http://127.0.0.1:8000/Update.zip"})
        ' Port 1 first, so the assert on UpdateLink passes only if the loaded file replaced it.
        MySettings.Default.UpdateLink = "http://127.0.0.1:1/"
        Dim autoUpdate As frmMySettings = MyProject.Forms.frmMySettings
        ' Registered before the menu click so the timer is already polling when the window opens.
        TestSupport.WhenShown(autoUpdate, Sub() autoUpdate.btnLoadAndSave.PerformClick())
        Main.AutoUpdateToolStripMenuItem.PerformClick()
        Assert.That(MySettings.Default.UpdateLink, [Is].EqualTo("http://127.0.0.1:8000/"))

        Main.OnlineBol = True
        Dim update As frmDownloadUpdate = MyProject.Forms.frmDownloadUpdate
        Dim newVersion As String = "", news As String = ""
        ' Captures the new version and the news text as the window shows, then starts the download
        ' from the served Update.zip.
        TestSupport.WhenShown(update, Sub()
                                          newVersion = update.lblNewVersion.Text
                                          news = update.txtInfoNewUpdate.Text
                                          update.btnDownload.PerformClick()
                                      End Sub)
        Main.btnUpdate.PerformClick()
        Assert.That(newVersion, [Is].EqualTo("New Version is:  1.5a"))
        StringAssert.StartsWith("Version 1.5a", news)
        Dim store As String = Main.AppData & MySettings.Default.UpdateLocalStore
        Assert.That(File.Exists(store & "Update.zip"), [Is].True)
        ' Extraction can still be running after the click returns, so this waits up to five
        ' seconds for the ReadMe file to appear.
        Assert.That(TestSupport.WaitFor(Function() File.Exists(store & "UpdateReadMe.txt")), [Is].True)
        StringAssert.StartsWith("The update has been extracted", MyProject.Forms.frmExcract.lblExtract.Text)
        ' Closes the extract window, and the main window must be enabled again afterwards.
        MyProject.Forms.frmExcract.Close()
        Assert.That(Main.Enabled, [Is].True)
    End Sub

    ''' <summary>
    ''' A download that takes a while: its progress shows, and Cancel can be pressed while it
    ''' runs and stops it.
    ''' </summary>
    <Test>
    Public Sub RunningDownloadShowsProgressAndCanBeCancelled()
        ' Promises 102400 bytes but sends 65536 (64 KB), pauses three seconds, then sends the
        ' other 36864; 65536 + 36864 = 102400. The pause keeps the label at 64 KB long enough to
        ' press Cancel.
        Dim slowServer As Net.HttpListener = ServeOn8001(Sub(answer)
                                                             answer.ContentLength64 = 102400
                                                             answer.OutputStream.Write(New Byte(65535) {}, 0, 65536)
                                                             Threading.Thread.Sleep(3000)
                                                             answer.OutputStream.Write(New Byte(36863) {}, 0, 36864)
                                                         End Sub)
        MySettings.Default.UpdateLink = "http://127.0.0.1:8000/"
        MySettings.Default.DownloadLink = "http://127.0.0.1:8001/Update.zip"
        Main.OnlineBol = True
        ' Setting the default instance to Nothing makes MyProject.Forms build a fresh window on
        ' the next access, so state from the earlier download test is not reused.
        MyProject.Forms.frmDownloadUpdate = Nothing
        Dim update As frmDownloadUpdate = MyProject.Forms.frmDownloadUpdate
        Dim progressShown As String = ""
        ' Polls every 100 ms for the moment the label reads 64 KB while Cancel is still enabled,
        ' records that text, then presses Cancel.
        Dim whileRunning As New Timer With {.Interval = 100}
        AddHandler whileRunning.Tick, Sub()
                                          If update.Visible AndAlso update.btnCancel.Enabled AndAlso update.lblFileDownload.Text = "64 KB" Then
                                              whileRunning.Stop()
                                              progressShown = update.lblFileDownload.Text
                                              update.btnCancel.PerformClick()
                                          End If
                                      End Sub
        TestSupport.WhenShown(update, Sub()
                                          whileRunning.Start()
                                          update.btnDownload.PerformClick()
                                      End Sub)
        Try
            Main.btnUpdate.PerformClick()
            Assert.That(progressShown, [Is].EqualTo("64 KB"))
            ' Cancelled before the last 36864 bytes arrived, so the saved file must be shorter
            ' than the full 102400.
            Assert.That(New FileInfo(update.whereToSave & update.strFile).Length, [Is].LessThan(102400))
        Finally
            whileRunning.Stop()
            slowServer.Close()
            ' Cleanup runs even when an assert fails; Reset restores both links.
            MyProject.Forms.frmExcract.Close()
            MySettings.Default.Reset()
        End Try
    End Sub

    <Test>
    Public Sub CurrentVersionOnTheServerShowsAsUpToDate()
        Dim version As Version = Main.GetType().Assembly.GetName().Version
        ' Builds Major.Minor followed by GUILetterVersion; for example, Major 1, Minor 4 and
        ' letter b give "1.4b". This is sent as the body of every request.
        Dim current As Byte() = Text.Encoding.ASCII.GetBytes(version.Major & "." & version.Minor & Main.GUILetterVersion)
        Dim server As Net.HttpListener = ServeOn8001(Sub(answer) answer.OutputStream.Write(current, 0, current.Length))
        MySettings.Default.UpdateLink = "http://127.0.0.1:8001/"
        Main.OnlineBol = True
        Dim update As frmDownloadUpdate = MyProject.Forms.frmDownloadUpdate
        Dim upToDate As Boolean
        TestSupport.WhenShown(update, Sub()
                                          ' Reads the up-to-date label once the window shows, then
                                          ' closes the window.
                                          upToDate = update.lblUpToDate.Visible
                                          update.Close()
                                      End Sub)
        Try
            Main.btnUpdate.PerformClick()
            Assert.That(upToDate, [Is].True)
        Finally
            server.Close()
            MySettings.Default.Reset()
        End Try
    End Sub

    <Test>
    Public Sub UnreachableUpdateServerIsReported()
        ' Remembered so the link can be put back even if the assert fails.
        Dim served As String = MySettings.Default.UpdateLink
        ' Nothing in these tests listens on port 1 of loopback.
        MySettings.Default.UpdateLink = "http://127.0.0.1:1/"
        Main.OnlineBol = True
        Dim update As frmDownloadUpdate = MyProject.Forms.frmDownloadUpdate
        ' Closing the update window as soon as it shows keeps the click from waiting on it.
        TestSupport.WhenShown(update, Sub() update.Close())
        Try
            ' Only the count is checked: the failed check must show exactly one message box.
            Assert.That(Dialogs.Run(Sub() Main.btnUpdate.PerformClick()).Count, [Is].EqualTo(1))
        Finally
            MySettings.Default.UpdateLink = served
        End Try
    End Sub

    <Test>
    Public Sub AboutOpensAndVersionHistoryShowsServedHistory()
        ' Set online so the history window can show the served history, whose first line the
        ' assert expects to be Version 1.5a.
        Main.OnlineBol = True
        Main.AboutToolStripMenuItem1.PerformClick()
        Dim about As frmAbout = MyProject.Forms.frmAbout
        Try
            StringAssert.Contains("Firmware version: ", about.lblAbout.Text)
            Dim history As frmHistory = MyProject.Forms.frmHistory
            Dim shown As String = ""
            TestSupport.WhenShown(history, Sub()
                                               shown = history.TextBox1.Text
                                               history.Close()
                                           End Sub)
            about.btnHistory.PerformClick()
            StringAssert.StartsWith("Version 1.5a" & vbCrLf, shown)
        Finally
            ' Closed in Finally so a failed assert doesn't leave About open for later tests.
            about.Close()
        End Try
    End Sub

    <Test>
    Public Sub MissingManualGivesTheCodesMessage()
        ' No manual is present where the program looks, so the menu item must show exactly this
        ' one message.
        Assert.That(Dialogs.Run(Sub() Main.CommandReferenceManualToolStripMenuItem.PerformClick()),
                    [Is].EqualTo({"Command Reference Manual could not be loaded."}))
    End Sub

    <Test>
    Public Sub DeveloperLinksShowInAutoUpdate()
        Dim developer As frmUpdateLink = MyProject.Forms.frmUpdateLink
        TestSupport.WhenShown(developer, Sub()
                                             developer.txtUpdatelink.Text = "http://127.0.0.1:8000/dev/"
                                             developer.txtDownloadlink.Text = "http://127.0.0.1:8000/dev/Update.zip"
                                             ' Looks for OK only among the form's direct controls.
                                             developer.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                         End Sub)
        ' Reaches the menu handler by name through Raise, with Main as sender.
        TestSupport.Raise(Main, "DeveloperToolStripMenuItem_Click", EventArgs.Empty)
        Assert.That(MySettings.Default.UpdateLink, [Is].EqualTo("http://127.0.0.1:8000/dev/"))

        Dim autoUpdate As frmMySettings = MyProject.Forms.frmMySettings
        Dim shownLink As String = ""
        TestSupport.WhenShown(autoUpdate, Sub()
                                              shownLink = autoUpdate.lblUpdatelink.Text
                                              autoUpdate.Close()
                                          End Sub)
        Main.AutoUpdateToolStripMenuItem.PerformClick()
        ' The auto-update window must show the link entered in the developer window.
        Assert.That(shownLink, [Is].EqualTo("http://127.0.0.1:8000/dev/"))
    End Sub
End Class
