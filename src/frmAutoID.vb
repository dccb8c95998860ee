''' <summary>
''' Walks the user through renumbering up to ten connected Commander HID devices, using a timer that
''' polls the StepOne to StepFour flags so that each button handler only sets a flag and the next
''' tick redraws the form for the following stage. Step one counts the devices. Step two gives every
''' device a temporary ID above 74, resolving duplicates and power-cycle prompts, so that IDs 00 to
''' 49 are free for the user. The final stage fills one display row per device, where the user picks
''' a new ID, blinks the LED to identify the unit and sets it. Devices whose VER reply is below 201
''' are "old": they are renamed with ID= and STORE, need a power cycle, and get their own pass
''' (RenameOld) before the full list is shown.
''' </summary>
Public Class frmAutoID
    ''' <summary>
    ''' Form height for the first stage; heightStep2 is applied once devices have been detected.
    ''' </summary>
    Public heightStep1 = 100
    Public heightStep2 = 135

    ''' <summary>
    ''' Scratch value holding the numeric last two characters of the current HID name; an ID below
    ''' 75 counts as already chosen by the user.
    ''' </summary>
    Dim HIDnumber As Byte = 0
    Dim oldBackColor As String
    ''' <summary>
    ''' Next temporary ID handed to an old device in RenameLoopOne, so the first old device gets 75,
    ''' the second 76 and so on.
    ''' </summary>
    Dim oldCMDid As Byte = 75
    ''' <summary>
    ''' Stage flags consumed by TimerMultiID_Tick, which clears each one after handling it; the
    ''' button handlers only set them.
    ''' </summary>
    Dim StepOne As Boolean = False
    Dim StepTwo As Boolean = False
    Dim StepThree As Boolean = False
    Dim StepFour As Boolean = False
    ''' <summary>
    ''' numberHIDs is the latest device count, while totalHIDs is fixed at step one and is the count
    ''' the code waits for after each rename makes devices drop off and return.
    ''' </summary>
    Dim numberHIDs As Integer
    Dim totalHIDs As Integer
    ''' <summary>
    ''' These arrays are indexed by the device's enumeration index (0 to 9), which is why more than
    ''' ten devices are refused in step one.
    ''' </summary>
    Dim HidName(9) As String
    Dim isCMD(9) As Boolean
    Dim oldCMD(9) As Boolean
    ''' <summary>
    ''' Display row (0 to 9) a device occupies; UpDateCMDArrey resets it to 10, meaning not shown.
    ''' </summary>
    Dim Displaylocation(9) As Byte
    Dim SerialNumber(9) As String
    ''' <summary>
    ''' Set once any device reports an old version and never cleared, so it decides whether the
    ''' old-device pass runs.
    ''' </summary>
    Dim isoldCMD As Boolean = False
    ''' <summary>
    ''' Set whenever an old device is sent ID= and STORE, telling the caller that a power-cycle
    ''' prompt is still owed.
    ''' </summary>
    Dim NeedReset As Boolean = False
    Dim RenamingOld As Boolean
    ''' <summary>
    ''' Number of rows shown in the current pass; the finish buttons require this many green ID
    ''' labels.
    ''' </summary>
    Dim NumberOfOld As Integer
    ''' <summary>
    ''' Serializes calls to SendReceiveCommanderHID made by TempSendCommandGetReply.
    ''' </summary>
    ReadOnly hidLock1 As New Object
    ''' <summary>
    ''' One shared generator, so repeated AutoRenameCMD calls draw a sequence of values rather than
    ''' each reseeding.
    ''' </summary>
    ReadOnly idRandom As New Random

    ''' <summary>
    ''' Hides every row control and the later-stage buttons, fills the ten ID pickers, then starts
    ''' the timer with StepOne set so the first tick shows the step one button.
    ''' </summary>
    Private Sub frmAutoID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnStepTwo.Visible = False
        btnStepOne.Visible = False
        btnOldRename.Visible = False
        btnFinished.Visible = False
        lblHID.Visible = False
        lblCurrent0.Visible = False
        lblLED0.Visible = False
        lblSET0.Visible = False
        lblNew0.Visible = False
        lblSN0.Visible = False
        LBLStep3_1.Visible = False
        LBLStep3_2.Visible = False
        LBLStep3_3.Visible = False
        LBLStep3_4.Visible = False
        LBLStep3_5.Visible = False

        Dim Temp As String
        ' Builds two-digit IDs "00" to "49": i = 7 gives "07" and i = 23 gives "23", so the picker
        ' text can be appended directly to the rename commands.
        For i As Integer = 0 To 49
            If i < 10 Then
                Temp = "0" & i
            Else
                Temp = CStr(i) & ""
            End If
            cbxNewID0.Items.Add(Temp)
            cbxNewID1.Items.Add(Temp)
            cbxNewID2.Items.Add(Temp)
            cbxNewID3.Items.Add(Temp)
            cbxNewID4.Items.Add(Temp)
            cbxNewID5.Items.Add(Temp)
            cbxNewID6.Items.Add(Temp)
            cbxNewID7.Items.Add(Temp)
            cbxNewID8.Items.Add(Temp)
            cbxNewID9.Items.Add(Temp)
        Next
        cbxNewID0.SelectedIndex = 0
        cbxNewID1.SelectedIndex = 0
        cbxNewID2.SelectedIndex = 0
        cbxNewID3.SelectedIndex = 0
        cbxNewID4.SelectedIndex = 0
        cbxNewID5.SelectedIndex = 0
        cbxNewID6.SelectedIndex = 0
        cbxNewID7.SelectedIndex = 0
        cbxNewID8.SelectedIndex = 0
        cbxNewID9.SelectedIndex = 0
        cbxNewID0.Visible = False
        cbxNewID1.Visible = False
        cbxNewID2.Visible = False
        cbxNewID3.Visible = False
        cbxNewID4.Visible = False
        cbxNewID5.Visible = False
        cbxNewID6.Visible = False
        cbxNewID7.Visible = False
        cbxNewID8.Visible = False
        cbxNewID9.Visible = False
        ID0.Visible = False
        ID1.Visible = False
        ID2.Visible = False
        ID3.Visible = False
        ID4.Visible = False
        ID5.Visible = False
        ID6.Visible = False
        ID7.Visible = False
        ID8.Visible = False
        ID9.Visible = False
        cbLED0.Visible = False
        cbLED1.Visible = False
        cbLED2.Visible = False
        cbLED3.Visible = False
        cbLED4.Visible = False
        cbLED5.Visible = False
        cbLED6.Visible = False
        cbLED7.Visible = False
        cbLED8.Visible = False
        cbLED9.Visible = False
        btnSet0.Visible = False
        btnSet1.Visible = False
        btnSet2.Visible = False
        btnSet3.Visible = False
        btnSet4.Visible = False
        btnSet5.Visible = False
        btnSet6.Visible = False
        btnSet7.Visible = False
        btnSet8.Visible = False
        btnSet9.Visible = False
        txtSN0.Visible = False
        txtSN1.Visible = False
        txtSN2.Visible = False
        txtSN3.Visible = False
        txtSN4.Visible = False
        txtSN5.Visible = False
        txtSN6.Visible = False
        txtSN7.Visible = False
        txtSN8.Visible = False
        txtSN9.Visible = False
        Me.Height = heightStep1
        ' From here the flow advances only through the timer ticks, which react to the flags the
        ' handlers set.
        TimerMultiID.Enabled = True
        StepOne = True
    End Sub

    ''' <summary>
    ''' At most one stage is handled per tick: the first three branches return early, and StepThree
    ''' hands over to StepFour so the full list loads on the following tick.
    ''' </summary>
    Private Sub TimerMultiID_Tick(sender As Object, e As EventArgs) Handles TimerMultiID.Tick
        If StepOne Then
            btnStepOne.BackColor = Color.LightGreen
            btnStepOne.Font = New Font(btnStepOne.Font.Name, btnStepOne.Font.Size, FontStyle.Bold)
            btnStepOne.Visible = True
            StepOne = False
            Return
        End If
        If StepTwo Then
            btnStepOne.BackColor = Color.LightGray
            btnStepOne.Font = New Font(btnStepOne.Font.Name, btnStepOne.Font.Size, FontStyle.Regular)
            btnStepTwo.BackColor = Color.LightGreen
            btnStepTwo.Font = New Font(btnStepTwo.Font.Name, btnStepTwo.Font.Size, FontStyle.Bold)
            btnStepTwo.Visible = True
            Me.Cursor = Cursors.Default
            Me.Height = heightStep2

            StepTwo = False

            Return
        End If
        ' Refreshes the device arrays first, because isoldCMD is only set by VerifyVer and decides
        ' whether old devices get their own pass.
        If StepThree Then

            btnStepTwo.BackColor = Color.LightGray
            btnStepTwo.Font = New Font(btnStepTwo.Font.Name, btnStepTwo.Font.Size, FontStyle.Regular)

            UpDateCMDArrey()

            ' With old devices the wizard stays here until btnOldRename_Click sets StepFour;
            ' otherwise the full list loads on the next tick.
            If isoldCMD Then
                RenameOld()
                Me.Cursor = Cursors.Default
                StepThree = False
            Else
                StepThree = False
                StepFour = True
            End If

            Return
        End If
        ' Hides the old-device pass controls before drawing the list of all devices.
        If StepFour Then
            lblOldStep3_2.Visible = False
            lblOldStep3_3.Visible = False
            lblOldStep3_4.Visible = False
            btnOldRename.Visible = False
            StepThreeLoad()
            StepFour = False
        End If
    End Sub

    ''' <summary>
    ''' Records the device count as totalHIDs, which later loops treat as the expected count once
    ''' renamed devices come back.
    ''' </summary>
    Private Sub btnStepOne_Click(sender As Object, e As EventArgs) Handles btnStepOne.Click
        Me.Cursor = Cursors.WaitCursor

        numberHIDs = GetCommanderHIDnumber()
        totalHIDs = numberHIDs
        lblHID.Text = "Commanders Detected: " & numberHIDs
        lblHID.Visible = True
        ' Only 1 to 10 devices advance the wizard, matching the ten display rows and the size of
        ' the per-device arrays.
        If numberHIDs > 10 Then
            MsgBox("More than 10 Commander cores found.  I can only rename 10 at a time.")
        ElseIf numberHIDs > 0 Then
            StepTwo = True
        Else
            MsgBox("No Commander core found")
        End If

    End Sub

    ''' <summary>
    ''' Runs two phases: RenameLoopOne repeated until no power cycle is needed, then NextLoop
    ''' repeated until every new device sits above 74 with no duplicate names and all devices are
    ''' present again.
    ''' </summary>
    Private Sub btnStepTwo_Click(sender As Object, e As EventArgs) Handles btnStepTwo.Click
        Me.Cursor = Cursors.WaitCursor
        Dim FinishedLoop As Boolean = False
        Dim LoopCount As Integer = 0
        ' we need to rename all commanders at once before we rename any to match the old
        Do
            ' Any old device renamed in this pass sets NeedReset, so the user is prompted and the
            ' whole pass runs again on the re-read names.
            RenameLoopOne()
            Sleep(100)
            If NeedReset Then
                Me.Cursor = Cursors.Default
                MsgBox("Please cycle the power for the Commanders before continuing the Auto Renumbering procedure.  Press OK when completed.", vbCritical, "Power cycle required!")
                NeedReset = False
                Me.Cursor = Cursors.WaitCursor
            Else
                Exit Do
            End If
        Loop
        ' Now we can detect and rename the commanders that we have found
        numberHIDs = GetCommanderHIDnumber()
        ' Gives up after ten passes even if duplicates remain, and StepThree is still set
        ' afterwards.
        Do
            LoopCount = LoopCount + 1
            NextLoop(FinishedLoop)

            Sleep(100)
            numberHIDs = GetCommanderHIDnumber()

        Loop Until (FinishedLoop = True And numberHIDs = totalHIDs) Or LoopCount = 10
        ' if we make it this far, then we are done setting it up.  Now to let the user choose the rest.
        StepThree = True

    End Sub
    ''' <summary>
    ''' Reads each device name, flags old and non-Commander devices, gives old devices below 75 the
    ''' next oldCMDid through ID= and STORE, and sends every new-version Commander a random
    ''' temporary ID.
    ''' </summary>
    Sub RenameLoopOne()
        ' we need to rename all commanders at once before we rename any to match the old

        Dim tempMsg As String

        ' Fixed 15-character null-filled buffer handed to GetCommanderHIDName; the nulls are
        ' stripped before the name is used.
        Dim HIDName_out As String = New String(ControlChars.NullChar, 15)
        Dim i As Integer
        For i = 0 To numberHIDs - 1
            GetCommanderHIDName(i, HIDName_out)
            HidName(i) = HIDName_out.Replace(vbNullChar, "")
            ' Takes the last two characters as the ID, so a name ending in "42" gives 42; CInt
            ' throws if those characters are not numeric.
            HIDnumber = CInt(HidName(i).Substring(HidName(i).Length - 2))

            ' TestCMD must run first because VerifyVer is only called for names recognised as
            ' Commanders, and oldCMD comes from VerifyVer.
            TestCMD(i)
            If isCMD(i) = False Then
                MsgBox("Connected device is not a Commander!")
            End If

            If isCMD(i) Then
                VerifyVer(i)
            End If

            ' Old devices already at 75 or above are left alone, so rerunning this loop after a
            ' power cycle does not renumber them again.
            If (oldCMD(i) = True) And (HIDnumber < 75) Then
                NeedReset = True
                ' rename old CMD
                tempMsg = "ID=" & oldCMDid
                TempSendCommandGetReply(HidName(i), tempMsg)
                tempMsg = "STORE"
                TempSendCommandGetReply(HidName(i), tempMsg)
                oldCMDid += 1
            End If
            ' New-version Commanders are renamed on every pass regardless of their current ID, so
            ' none keeps an ID in the user range.
            If (isCMD(i) = True) And (oldCMD(i) = False) Then
                AutoRenameCMD(i)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets FinishedLoop False whenever it had to rename something, so the caller keeps looping
    ''' until one pass changes nothing.
    ''' </summary>
    Sub NextLoop(ByRef FinishedLoop As Boolean)
        FinishedLoop = True ' by default we are done


        Dim HIDName_out As String = New String(ControlChars.NullChar, 15)
        Dim i As Integer
        ' Rename Loop
        For i = 0 To numberHIDs - 1
            GetCommanderHIDName(i, HIDName_out)
            HidName(i) = HIDName_out.Replace(vbNullChar, "")
            TestCMD(i)
            If (isCMD(i) = True) Then
                VerifyVer(i)
            End If
            If (isCMD(i) = True) And (oldCMD(i) = False) Then
                ' A new device still below 75 may have come back from a clash or missed a rename,
                ' so it gets another random ID.
                If (Convert.ToInt32(HidName(i).Substring(HidName(i).Length - 2)) < 75) Then
                    FinishedLoop = False
                    AutoRenameCMD(i)
                End If
            End If
        Next

        Dim tempID As String
        Dim tempID2 As String

        ' Check Loop
        For i = 0 To numberHIDs - 2
            tempID = HidName(i)
            For j = i + 1 To numberHIDs - 1
                tempID2 = HidName(j)

                If tempID = tempID2 Then
                    FinishedLoop = False
                    ' When a duplicate's second device is old, the first one is renamed instead,
                    ' since old devices cannot take a %SRID command.
                    If oldCMD(j) Then
                        AutoRenameCMD(i)
                    Else
                        AutoRenameCMD(j)
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds names, Commander and version flags and serial numbers for every index; serial
    ''' numbers are the key the row buttons use to find a device after enumeration order changes.
    ''' </summary>
    Sub UpDateCMDArrey()
        Dim HIDName_out As String = New String(ControlChars.NullChar, 15)

        For i As Integer = 0 To numberHIDs - 1
            GetCommanderHIDName(i, HIDName_out)
            HidName(i) = HIDName_out.Replace(vbNullChar, "")
            TestCMD(i)
            ' Cleared before VerifyVer so a device that no longer reports an old version is not
            ' left flagged, though an empty VER reply leaves it False.
            oldCMD(i) = False
            If (isCMD(i) = True) Then
                VerifyVer(i)
            End If
            If (oldCMD(i) = False) Then
                ' New devices report their serial number with %SN; old ones get " OLD " plus their
                ' name, which stays unique while names are unique.
                SerialNumber(i) = TempSendCommandGetReply(HidName(i), "%SN")
            Else
                SerialNumber(i) = " OLD " & HidName(i)
            End If
            ' Marks every device as not displayed until UpDateLable assigns it a row.
            Displaylocation(i) = 10
        Next
    End Sub
    ''' <summary>
    ''' Puts every ID picker back to "00".
    ''' </summary>
    Sub resetIDArray()
        cbxNewID0.SelectedIndex = 0
        cbxNewID1.SelectedIndex = 0
        cbxNewID2.SelectedIndex = 0
        cbxNewID3.SelectedIndex = 0
        cbxNewID4.SelectedIndex = 0
        cbxNewID5.SelectedIndex = 0
        cbxNewID6.SelectedIndex = 0
        cbxNewID7.SelectedIndex = 0
        cbxNewID8.SelectedIndex = 0
        cbxNewID9.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Final stage: shows every device in enumeration order, one per row, and sizes the form to fit
    ''' them.
    ''' </summary>
    Sub StepThreeLoad()
        Dim CMDcount As Integer = 0
        UpDateCMDArrey()

        lblCurrent0.Visible = True
        lblLED0.Visible = True
        lblNew0.Visible = True
        lblSET0.Visible = True
        lblSN0.Visible = True
        LBLStep3_1.Visible = True
        LBLStep3_2.Visible = True
        LBLStep3_3.Visible = True
        LBLStep3_4.Visible = True
        LBLStep3_5.Visible = True
        btnFinished.Visible = True

        For i As Integer = 0 To numberHIDs - 1
            CMDcount = CMDcount + 1
            UpDateLable(CMDcount, i)
        Next
        ' Here every device counts toward the total, so btnFinished requires all rows to be green.
        NumberOfOld = CMDcount
        ' The form is 325 pixels tall for up to three rows and grows 24 pixels per extra row, so
        ' five devices give (5 - 3) * 24 + 325 = 373.
        If CMDcount > 3 Then
            CMDcount = CMDcount - 3
            CMDcount = CMDcount * 24
            CMDcount = CMDcount + 325
        Else
            CMDcount = 325
        End If
        Me.Height = CMDcount
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Old-device pass: shows only devices flagged old, packed into the top rows, and uses the same
    ''' height rule as StepThreeLoad.
    ''' </summary>
    Sub RenameOld()
        Dim CMDcount As Integer = 0

        RenamingOld = True

        lblCurrent0.Visible = True
        lblLED0.Visible = True
        lblNew0.Visible = True
        lblSET0.Visible = True
        LBLStep3_1.Visible = True
        lblOldStep3_2.Visible = True
        lblOldStep3_3.Visible = True
        lblOldStep3_4.Visible = True
        btnOldRename.Visible = True


        For i As Integer = 0 To numberHIDs - 1
            ' Rows are numbered by a running count, so old devices at indices 1 and 4 land in rows
            ' 0 and 1.
            If (oldCMD(i) = True) Then
                CMDcount = CMDcount + 1
                UpDateLable(CMDcount, i)
            End If
        Next
        ' Clears the pickers so a previous selection is not reused.
        resetIDArray()
        NumberOfOld = CMDcount
        If CMDcount > 3 Then
            CMDcount = CMDcount - 3
            CMDcount = CMDcount * 24
            CMDcount = CMDcount + 325
        Else
            CMDcount = 325
        End If
        Me.Height = CMDcount
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Maps a 1-based row number to the matching CMD0 to CMD9 routine and records the 0-based row
    ''' in Displaylocation; numbers outside 1 to 10 do nothing.
    ''' </summary>
    Sub UpDateLable(LableNumber As Integer, i As Integer)
        Select Case LableNumber
            Case 1
                CMD0(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 0
            Case 2
                CMD1(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 1
            Case 3
                CMD2(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 2
            Case 4
                CMD3(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 3
            Case 5
                CMD4(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 4
            Case 6
                CMD5(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 5
            Case 7
                CMD6(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 6
            Case 8
                CMD7(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 7
            Case 9
                CMD8(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 8
            Case 10
                CMD9(HidName(i), oldCMD(i), SerialNumber(i))
                Displaylocation(i) = 9
        End Select
    End Sub

    ''' <summary>
    ''' Allows closing only when the number of green ID labels equals NumberOfOld, meaning every row
    ''' shown now has an ID below 75.
    ''' </summary>
    Private Sub btnFinished_Click(sender As Object, e As EventArgs) Handles btnFinished.Click
        Dim doneCount As Integer = 0
        If ID0.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID1.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID2.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID3.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID4.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID5.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID6.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID7.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID8.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID9.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If doneCount = NumberOfOld Then
            If NeedReset Then
                Me.Cursor = Cursors.Default
                MsgBox("Please cycle the power for the Commanders before continuing the Auto Renumbering procedure.  Press OK when completed.", vbCritical, "Power cycle required!")
            End If
            NeedReset = False

            TimerMultiID.Enabled = False
            ' Asks the main form to reset its connection through its button before this form
            ' closes.
            frmMain.ResetCommButton.PerformClick()
            Me.Close()
        Else
            MsgBox("Not all the Commander IDs have been set.")
        End If

    End Sub

#Region "Possible useful Code"
    ' Function:  This function sends a command to the commander and reads the reply.
    Function TempSendCommandGetReply(ByRef HidName As String, ByRef cmdstr As String) As String
        ' Try to open the HID

        Const MaxValue As Integer = 63
        ' Reply buffer of 63 nulls; the nulls left over are removed before returning.
        Dim bytesRead As String = New String(ControlChars.NullChar, MaxValue)

        ' Each call opens and closes its own handle, so callers only pass the device name.
        OpenCommanderHID(HidHandle, HidName)

        Dim cmdstr_long As String
        Dim theint As Integer
        Dim counter As Integer
        Do
            ' Pads the command with nulls to 63 characters: "VER" gets 60 nulls appended.
            cmdstr_long = cmdstr + StrDup(MaxValue - cmdstr.Length, vbNullChar)

            SyncLock hidLock1
                Try
                    theint = SendReceiveCommanderHID(HidHandle, cmdstr_long, bytesRead)
                Catch ex As Exception
                    Trace.WriteLine("Error in send-receive: " + ex.Message)
                    Trace.WriteLine("Command string: " + cmdstr_long)
                    Trace.WriteLine(ex.StackTrace)
                End Try
            End SyncLock
            ' A negative result is retried up to five more times, six attempts in all; an
            ' exception is only traced and leaves theint at its last value.
            If theint < 0 And counter < 5 Then
                counter = counter + 1
            Else
                Exit Do
            End If
        Loop

        CloseCommanderHID(HidHandle)
        bytesRead = bytesRead.Replace(vbNullChar, "")
        Return bytesRead
    End Function
    ''' <summary>
    ''' A name counts as a Commander only if it contains "CMD-4CR" or "CMD-4EX".
    ''' </summary>
    Sub TestCMD(i As Integer)
        HidName(i) = HidName(i).Replace(vbNullChar, "")
        If InStr(HidName(i), "CMD-4CR") = 0 And InStr(HidName(i), "CMD-4EX") = 0 Then
            isCMD(i) = False
        Else
            isCMD(i) = True
        End If
    End Sub
    ''' <summary>
    ''' Sends VER and treats a numeric reply below 201 as an old device, so a reply of 200 marks it
    ''' old and 201 does not; an empty reply changes nothing, and a non-numeric reply makes
    ''' Convert.ToInt32 throw.
    ''' </summary>
    Sub VerifyVer(i As Integer)
        Dim tempMsg As String
        tempMsg = TempSendCommandGetReply(HidName(i), "VER")
        If tempMsg > "" Then
            If Convert.ToInt32(tempMsg) < 201 Then
                oldCMD(i) = True
                isoldCMD = True
            Else
                oldCMD(i) = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sends %SRID with a random temporary ID so new devices move out of the range the user chooses
    ''' from.
    ''' </summary>
    Sub AutoRenameCMD(i As Integer)
        ' Random.Next excludes its upper bound, so the ID is 85 to 98.
        Dim x = idRandom.Next(85, 99)
        Dim y As String = x.ToString
        Dim tempMsg As String = "%SRID=" & y
        TempSendCommandGetReply(HidName(i), tempMsg)
    End Sub
#End Region

#Region "Set locations for display"
    ' Repeat for 10 commanders
    Sub CMD0(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID0.Visible = True
        ID0.Text = ID
        ID0.Visible = True
        ' Unchecking a box that was checked raises its CheckedChanged handler, which sends %SBLK=0
        ' to the device whose serial number is in this row's text box.
        cbLED0.Checked = False
        cbLED0.Visible = True
        ' The label goes white, yellow for an old device, then green if the ID is already below
        ' 75; green overrides yellow, and the finish buttons count green.
        ID0.BackColor = Color.White
        If Old Then
            ' Old devices get no LED checkbox, so no %SBLK command is sent to them from this row.
            cbLED0.Visible = False
            ID0.BackColor = Color.LightGoldenrodYellow
        End If

        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID0.BackColor = Color.LightGreen
        End If

        btnSet0.Visible = True

        txtSN0.Text = SN
        txtSN0.Visible = True
    End Sub

    ''' <summary>
    ''' Row 1 counterpart of CMD0; CMD2 to CMD9 follow the same pattern for rows 2 to 9.
    ''' </summary>
    Sub CMD1(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID1.Visible = True
        ID1.Text = ID
        ID1.Visible = True
        cbLED1.Checked = False
        cbLED1.Visible = True
        ID1.BackColor = Color.White
        If Old Then
            cbLED1.Visible = False
            ID1.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID1.BackColor = Color.LightGreen
        End If

        btnSet1.Visible = True

        txtSN1.Text = SN
        txtSN1.Visible = True
    End Sub

    Sub CMD2(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID2.Visible = True
        ID2.Text = ID
        ID2.Visible = True
        cbLED2.Checked = False
        cbLED2.Visible = True
        ID2.BackColor = Color.White
        If Old Then
            cbLED2.Visible = False
            ID2.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID2.BackColor = Color.LightGreen
        End If

        btnSet2.Visible = True
        txtSN2.Text = SN
        txtSN2.Visible = True
    End Sub

    Sub CMD3(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID3.Visible = True
        ID3.Text = ID
        ID3.Visible = True
        cbLED3.Checked = False
        cbLED3.Visible = True
        ID3.BackColor = Color.White
        If Old Then
            cbLED3.Visible = False
            ID3.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID3.BackColor = Color.LightGreen
        End If

        btnSet3.Visible = True
        txtSN3.Text = SN
        txtSN3.Visible = True
    End Sub

    Sub CMD4(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID4.Visible = True
        ID4.Text = ID
        ID4.Visible = True
        cbLED4.Checked = False
        cbLED4.Visible = True
        ID4.BackColor = Color.White
        If Old Then
            cbLED4.Visible = False
            ID4.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID4.BackColor = Color.LightGreen
        End If
        btnSet4.Visible = True
        txtSN4.Text = SN
        txtSN4.Visible = True
    End Sub

    Sub CMD5(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID5.Visible = True
        ID5.Text = ID
        ID5.Visible = True
        cbLED5.Checked = False
        cbLED5.Visible = True
        ID5.BackColor = Color.White
        If Old Then
            cbLED5.Visible = False
            ID5.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID5.BackColor = Color.LightGreen
        End If
        btnSet5.Visible = True
        txtSN5.Text = SN
        txtSN5.Visible = True
    End Sub

    Sub CMD6(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID6.Visible = True
        ID6.Text = ID
        ID6.Visible = True
        cbLED6.Checked = False
        cbLED6.Visible = True
        ID6.BackColor = Color.White
        If Old Then
            cbLED6.Visible = False
            ID6.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID6.BackColor = Color.LightGreen
        End If
        btnSet6.Visible = True
        txtSN6.Text = SN
        txtSN6.Visible = True
    End Sub

    Sub CMD7(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID7.Visible = True
        ID7.Text = ID
        ID7.Visible = True
        cbLED7.Checked = False
        cbLED7.Visible = True
        ID7.BackColor = Color.White
        If Old Then
            cbLED7.Visible = False
            ID7.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID7.BackColor = Color.LightGreen
        End If
        btnSet7.Visible = True
        txtSN7.Text = SN
        txtSN7.Visible = True
    End Sub

    Sub CMD8(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID8.Visible = True
        ID8.Text = ID
        ID8.Visible = True
        cbLED8.Checked = False
        cbLED8.Visible = True
        ID8.BackColor = Color.White
        If Old Then
            cbLED8.Visible = False
            ID8.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID8.BackColor = Color.LightGreen
        End If
        btnSet8.Visible = True
        txtSN8.Text = SN
        txtSN8.Visible = True
    End Sub

    Sub CMD9(ID As String, Old As Boolean, SN As String)
        ID.Replace(vbNullChar, "")
        cbxNewID9.Visible = True
        ID9.Text = ID
        ID9.Visible = True
        cbLED9.Checked = False
        cbLED9.Visible = True
        ID9.BackColor = Color.White
        If Old Then
            cbLED9.Visible = False
            ID9.BackColor = Color.LightGoldenrodYellow
        End If
        HIDnumber = CInt(ID.Substring(ID.Length - 2))
        If HIDnumber < 75 Then
            ID9.BackColor = Color.LightGreen
        End If
        btnSet9.Visible = True
        txtSN9.Text = SN
        txtSN9.Visible = True
    End Sub
#End Region

#Region "LED Functions"
    ' Setup LED control
    Private Sub cbLED9_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED9.CheckedChanged
        Dim tempMsg As String
        If cbLED9.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        ' Finds the device by the serial number shown in this row, since enumeration indices can
        ' change after a rename; the row must already show a serial number that is in
        ' SerialNumber.
        HidIndex = Array.IndexOf(SerialNumber, txtSN9.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    ''' <summary>
    ''' Same as the row 9 handler for row 8; each LED handler differs only in the checkbox and
    ''' serial box it reads.
    ''' </summary>
    Private Sub cbLED8_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED8.CheckedChanged
        Dim tempMsg As String
        If cbLED8.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN8.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    Private Sub cbLED7_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED7.CheckedChanged
        Dim tempMsg As String
        If cbLED7.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN7.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    Private Sub cbLED6_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED6.CheckedChanged

        Dim tempMsg As String
        If cbLED6.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN6.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    Private Sub cbLED5_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED5.CheckedChanged
        Dim tempMsg As String
        If cbLED5.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN5.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    Private Sub cbLED4_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED4.CheckedChanged
        Dim tempMsg As String
        If cbLED4.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN4.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    Private Sub cbLED3_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED3.CheckedChanged
        Dim tempMsg As String
        If cbLED3.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN3.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub
    Private Sub cbLED2_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED2.CheckedChanged
        Dim tempMsg As String
        If cbLED2.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN2.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub
    Private Sub cbLED1_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED1.CheckedChanged
        Dim tempMsg As String
        If cbLED1.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN1.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub

    Private Sub cbLED0_CheckedChanged(sender As Object, e As EventArgs) Handles cbLED0.CheckedChanged
        Dim tempMsg As String
        If cbLED0.Checked = True Then
            tempMsg = "%SBLK=1"
        Else
            tempMsg = "%SBLK=0"
        End If
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN0.Text)
        TempSendCommandGetReply(HidName(HidIndex), tempMsg)
    End Sub


#End Region

#Region "Set new names In order of display"
    ''' <summary>
    ''' Sends a rename command, then waits for the device count to return to totalHIDs before
    ''' re-reading the name at that index.
    ''' </summary>
    Sub setNewName(HIDIndex As Integer, commandStr As String)
        Dim HIDName_out As String = New String(ControlChars.NullChar, 15)

        Me.Cursor = Cursors.WaitCursor
        TempSendCommandGetReply(HidName(HIDIndex), commandStr)
        numberHIDs = GetCommanderHIDnumber()
        ' Polls every 100 ms with no limit, so it returns only once all devices are enumerated
        ' again.
        Do
            Sleep(100)
            numberHIDs = GetCommanderHIDnumber()
        Loop Until numberHIDs = totalHIDs


        ' Reads the name back at the same index it was sent to, although UpDateCMDArrey in SetID
        ' refreshes every index afterwards.
        GetCommanderHIDName(HIDIndex, HIDName_out)
        HidName(HIDIndex) = HIDName_out.Replace(vbNullChar, "")
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Old devices get ID= and STORE and need a power cycle later, so only their cached name is
    ''' updated; new devices are renamed with %SRID and all arrays are refreshed from the devices.
    ''' </summary>
    Sub SetID(buttonNumber As Integer, NewIDStr As String, index As Integer)
        Dim tempMsg As String
        If oldCMD(index) Then
            NeedReset = True
            tempMsg = "ID=" & NewIDStr
            TempSendCommandGetReply(HidName(index), tempMsg)
            tempMsg = "STORE"
            TempSendCommandGetReply(HidName(index), tempMsg)
            ' Keeps the first eight characters of the cached name and appends the new ID, so a
            ' name ending "75" set to "03" now ends "03".
            HidName(index) = HidName(index).Substring(0, 8)
            HidName(index) += NewIDStr
        Else
            tempMsg = "%SRID=" & NewIDStr
            setNewName(index, tempMsg)
            UpDateCMDArrey()
        End If
    End Sub
    ''' <summary>
    ''' Looks the device up by serial number, sets its ID, then looks it up again because
    ''' UpDateCMDArrey may have moved it to another index before the row is redrawn.
    ''' </summary>
    Private Sub btnSet0_Click(sender As Object, e As EventArgs) Handles btnSet0.Click
        Dim NewIDStr As String = cbxNewID0.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN0.Text)
        SetID(0, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN0.Text)
        UpDateLable(1, HidIndex)
    End Sub

    Private Sub btnSet1_Click(sender As Object, e As EventArgs) Handles btnSet1.Click
        Dim NewIDStr As String = cbxNewID1.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN1.Text)
        SetID(1, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN1.Text)
        UpDateLable(2, HidIndex)
    End Sub

    Private Sub btnSet2_Click(sender As Object, e As EventArgs) Handles btnSet2.Click
        Dim NewIDStr As String = cbxNewID2.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN2.Text)
        SetID(2, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN2.Text)
        UpDateLable(3, HidIndex)
    End Sub
    Private Sub btnSet3_Click(sender As Object, e As EventArgs) Handles btnSet3.Click
        Dim NewIDStr As String = cbxNewID3.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN3.Text)
        SetID(3, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN3.Text)
        UpDateLable(4, HidIndex)
    End Sub

    Private Sub btnSet4_Click(sender As Object, e As EventArgs) Handles btnSet4.Click
        Dim NewIDStr As String = cbxNewID4.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN4.Text)
        SetID(4, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN4.Text)
        UpDateLable(5, HidIndex)
    End Sub

    Private Sub btnSet5_Click(sender As Object, e As EventArgs) Handles btnSet5.Click
        Dim NewIDStr As String = cbxNewID5.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN5.Text)
        SetID(5, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN5.Text)
        UpDateLable(6, HidIndex)
    End Sub

    Private Sub btnSet6_Click(sender As Object, e As EventArgs) Handles btnSet6.Click
        Dim NewIDStr As String = cbxNewID6.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN6.Text)
        SetID(6, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN6.Text)
        UpDateLable(7, HidIndex)
    End Sub

    Private Sub btnSet7_Click(sender As Object, e As EventArgs) Handles btnSet7.Click
        Dim NewIDStr As String = cbxNewID7.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN7.Text)
        SetID(7, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN7.Text)
        UpDateLable(8, HidIndex)
    End Sub

    Private Sub btnSet8_Click(sender As Object, e As EventArgs) Handles btnSet8.Click
        Dim NewIDStr As String = cbxNewID8.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN8.Text)
        SetID(8, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN8.Text)
        UpDateLable(9, HidIndex)
    End Sub

    Private Sub btnSet9_Click(sender As Object, e As EventArgs) Handles btnSet9.Click
        Dim NewIDStr As String = cbxNewID9.Text
        Dim HidIndex As Integer
        HidIndex = Array.IndexOf(SerialNumber, txtSN9.Text)
        SetID(9, NewIDStr, HidIndex)
        HidIndex = Array.IndexOf(SerialNumber, txtSN9.Text)
        UpDateLable(10, HidIndex)
    End Sub

#End Region

    ''' <summary>
    ''' Ends the old-device pass once every shown row is green, then always asks for a power cycle,
    ''' since old IDs only take effect after one, and sets StepFour to show the full list.
    ''' </summary>
    Private Sub btnOldRename_Click(sender As Object, e As EventArgs) Handles btnOldRename.Click
        Dim doneCount As Integer = 0
        If ID0.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID1.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID2.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID3.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID4.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID5.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID6.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID7.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID8.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If ID9.BackColor = Color.LightGreen Then
            doneCount = doneCount + 1
        End If
        If doneCount = NumberOfOld Then
            Me.Cursor = Cursors.Default
            MsgBox("Please cycle the power for the Commanders before continuing the Auto Renumbering procedure.  Press OK when completed.", vbCritical, "Power cycle required!")
            NeedReset = False
            Me.Cursor = Cursors.WaitCursor
            ' The next timer tick hides the old-pass controls and runs StepThreeLoad.
            StepFour = True
        Else
            MsgBox("Not all the old Commander IDs have been set.")
        End If
    End Sub
End Class
