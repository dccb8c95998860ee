Partial Public Class frmConfigurableIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polls the controller once per tick and repaints all 32 line indicators from two bit masks:
    ''' IO gives each line's state and IOCFG gives the second bit that picks the colour.
    ''' </summary>
    Private Sub IOTimer_Tick(sender As Object, e As EventArgs) Handles IOTimer.Tick
        ' Holds the IO reply as a bit mask of line states. The String reply is converted to Long
        ' on assignment, so an empty or non-numeric reply fails there and jumps to err_IOTimer.
        Dim ps As Long
        ' Holds the IOCFG reply, which is read only to choose between Blue and Green for lines
        ' already set in ps.
        Dim pcfg As Long

        ' The timer stays off while the poll runs, so a slow exchange cannot fire another Tick on
        ' top of this one. Both the normal path and the error path fall into err_IOTimer, and that
        ' label turns the timer back on.
        IOTimer.Enabled = False
        ' Commands sent by the poll are not echoed unless CMDtimerEcho is set. Echo is forced back
        ' to True at the end of every tick, whichever path the tick ends on.
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False
        ' Any failure in the exchanges or repainting jumps straight to the label. The rest of the
        ' indicators keep their previous colours, and BootConfig and IOBOOT are skipped for that
        ' tick.
        On Error GoTo err_IOTimer

        ' Both values are read as Long because the bit 31 mask used below, 2147483648, is too
        ' large for Integer.
        ps = SendReceiveCommander("IO")
        ' If IO succeeds but this exchange fails, ps is set yet no indicator is repainted, because
        ' the jump comes before the first colour test.
        pcfg = SendReceiveCommander("IOCFG")

        ' Bit n-1 of each mask belongs to line IOn, and the same pattern repeats for all 32 lines.
        ' A line is White when its bit is clear in ps. When the bit is set, the line is Blue if
        ' the bit is also set in pcfg, otherwise Green. Example: ps = 5 and pcfg = 4 give IO1
        ' Green, IO2 White and IO3 Blue.
        If BitAND(ps, 1) = 1 Then
            ' The IOCFG bit is tested only when the IO bit is set. A line whose pcfg bit is set
            ' but whose ps bit is clear still shows White: ps = 0 and pcfg = 1 give IO1 White.
            If BitAND(pcfg, 1) = 1 Then
                IO1.BackColor = Color.Blue
            Else
                IO1.BackColor = Color.Green
            End If
        Else
            IO1.BackColor = Color.White
        End If

        ' Each block uses the same power of two as both mask and comparison value, 2 raised to n-1
        ' for IOn. For IO2 that is 2, so ps = 3 colours both IO1 and IO2.
        If BitAND(ps, 2) = 2 Then
            If BitAND(pcfg, 2) = 2 Then
                IO2.BackColor = Color.Blue
            Else
                IO2.BackColor = Color.Green
            End If
        Else
            IO2.BackColor = Color.White
        End If

        ' 4 is bit 2, for IO3. A line that showed Blue or Green turns White on the first tick in
        ' which its ps bit reads clear.
        If BitAND(ps, 4) = 4 Then
            If BitAND(pcfg, 4) = 4 Then
                IO3.BackColor = Color.Blue
            Else
                IO3.BackColor = Color.Green
            End If
        Else
            IO3.BackColor = Color.White
        End If

        ' Every branch of each block assigns a colour. After an error-free pass, all 32 indicators
        ' therefore reflect this tick's ps and pcfg, and none keeps an older colour.
        If BitAND(ps, 8) = 8 Then
            If BitAND(pcfg, 8) = 8 Then
                IO4.BackColor = Color.Blue
            Else
                IO4.BackColor = Color.Green
            End If
        Else
            IO4.BackColor = Color.White
        End If


        ' IO5 uses 16, which is bit 4. There is no loop, so changing which bit drives a line means
        ' editing the mask in both tests and the indicator name in all three assignments.
        If BitAND(ps, 16) = 16 Then
            If BitAND(pcfg, 16) = 16 Then
                IO5.BackColor = Color.Blue
            Else
                IO5.BackColor = Color.Green
            End If
        Else
            IO5.BackColor = Color.White
        End If


        If BitAND(ps, 32) = 32 Then
            If BitAND(pcfg, 32) = 32 Then
                IO6.BackColor = Color.Blue
            Else
                IO6.BackColor = Color.Green
            End If
        Else
            IO6.BackColor = Color.White
        End If


        If BitAND(ps, 64) = 64 Then
            If BitAND(pcfg, 64) = 64 Then
                IO7.BackColor = Color.Blue
            Else
                IO7.BackColor = Color.Green
            End If
        Else
            IO7.BackColor = Color.White
        End If


        If BitAND(ps, 128) = 128 Then
            If BitAND(pcfg, 128) = 128 Then
                IO8.BackColor = Color.Blue
            Else
                IO8.BackColor = Color.Green
            End If
        Else
            IO8.BackColor = Color.White
        End If


        ' 256 is bit 8 and drives IO9, the first line in the second byte of the mask.
        If BitAND(ps, 256) = 256 Then
            If BitAND(pcfg, 256) = 256 Then
                IO9.BackColor = Color.Blue
            Else
                IO9.BackColor = Color.Green
            End If
        Else
            IO9.BackColor = Color.White
        End If


        If BitAND(ps, 512) = 512 Then
            If BitAND(pcfg, 512) = 512 Then
                IO10.BackColor = Color.Blue
            Else
                IO10.BackColor = Color.Green
            End If
        Else
            IO10.BackColor = Color.White
        End If


        ' Example of the bit-to-line mapping: 1024 is bit 10, so it drives IO11.
        If BitAND(ps, 1024) = 1024 Then
            If BitAND(pcfg, 1024) = 1024 Then
                IO11.BackColor = Color.Blue
            Else
                IO11.BackColor = Color.Green
            End If
        Else
            IO11.BackColor = Color.White
        End If


        If BitAND(ps, 2048) = 2048 Then
            If BitAND(pcfg, 2048) = 2048 Then
                IO12.BackColor = Color.Blue
            Else
                IO12.BackColor = Color.Green
            End If
        Else
            IO12.BackColor = Color.White
        End If


        If BitAND(ps, 4096) = 4096 Then
            If BitAND(pcfg, 4096) = 4096 Then
                IO13.BackColor = Color.Blue
            Else
                IO13.BackColor = Color.Green
            End If
        Else
            IO13.BackColor = Color.White
        End If

        If BitAND(ps, 8192) = 8192 Then
            If BitAND(pcfg, 8192) = 8192 Then
                IO14.BackColor = Color.Blue
            Else
                IO14.BackColor = Color.Green
            End If
        Else
            IO14.BackColor = Color.White
        End If

        If BitAND(ps, 16384) = 16384 Then
            If BitAND(pcfg, 16384) = 16384 Then
                IO15.BackColor = Color.Blue
            Else
                IO15.BackColor = Color.Green
            End If
        Else
            IO15.BackColor = Color.White
        End If

        If BitAND(ps, 32768) = 32768 Then
            If BitAND(pcfg, 32768) = 32768 Then
                IO16.BackColor = Color.Blue
            Else
                IO16.BackColor = Color.Green
            End If
        Else
            IO16.BackColor = Color.White
        End If

        ' 65536 is bit 16, which drives IO17, the first line whose bit lies above the low 16 bits
        ' of the reply.
        If BitAND(ps, 65536) = 65536 Then
            If BitAND(pcfg, 65536) = 65536 Then
                IO17.BackColor = Color.Blue
            Else
                IO17.BackColor = Color.Green
            End If
        Else
            IO17.BackColor = Color.White
        End If


        If BitAND(ps, 131072) = 131072 Then
            If BitAND(pcfg, 131072) = 131072 Then
                IO18.BackColor = Color.Blue
            Else
                IO18.BackColor = Color.Green
            End If
        Else
            IO18.BackColor = Color.White
        End If


        If BitAND(ps, 262144) = 262144 Then
            If BitAND(pcfg, 262144) = 262144 Then
                IO19.BackColor = Color.Blue
            Else
                IO19.BackColor = Color.Green
            End If
        Else
            IO19.BackColor = Color.White
        End If


        If BitAND(ps, 524288) = 524288 Then
            If BitAND(pcfg, 524288) = 524288 Then
                IO20.BackColor = Color.Blue
            Else
                IO20.BackColor = Color.Green
            End If
        Else
            IO20.BackColor = Color.White
        End If


        ' 1048576 is bit 20, for IO21. Any ps below 1048576 has bits 20 to 31 clear, so IO21 to
        ' IO32 all show White.
        If BitAND(ps, 1048576) = 1048576 Then
            If BitAND(pcfg, 1048576) = 1048576 Then
                IO21.BackColor = Color.Blue
            Else
                IO21.BackColor = Color.Green
            End If
        Else
            IO21.BackColor = Color.White
        End If


        If BitAND(ps, 2097152) = 2097152 Then
            If BitAND(pcfg, 2097152) = 2097152 Then
                IO22.BackColor = Color.Blue
            Else
                IO22.BackColor = Color.Green
            End If
        Else
            IO22.BackColor = Color.White
        End If


        If BitAND(ps, 4194304) = 4194304 Then
            If BitAND(pcfg, 4194304) = 4194304 Then
                IO23.BackColor = Color.Blue
            Else
                IO23.BackColor = Color.Green
            End If
        Else
            IO23.BackColor = Color.White
        End If


        If BitAND(ps, 8388608) = 8388608 Then
            If BitAND(pcfg, 8388608) = 8388608 Then
                IO24.BackColor = Color.Blue
            Else
                IO24.BackColor = Color.Green
            End If
        Else
            IO24.BackColor = Color.White
        End If

        ' 16777216 is bit 24 and drives IO25, the first line in the top byte of the mask.
        If BitAND(ps, 16777216) = 16777216 Then
            If BitAND(pcfg, 16777216) = 16777216 Then
                IO25.BackColor = Color.Blue
            Else
                IO25.BackColor = Color.Green
            End If
        Else
            IO25.BackColor = Color.White
        End If

        If BitAND(ps, 33554432) = 33554432 Then
            If BitAND(pcfg, 33554432) = 33554432 Then
                IO26.BackColor = Color.Blue
            Else
                IO26.BackColor = Color.Green
            End If
        Else
            IO26.BackColor = Color.White
        End If

        If BitAND(ps, 67108864) = 67108864 Then
            If BitAND(pcfg, 67108864) = 67108864 Then
                IO27.BackColor = Color.Blue
            Else
                IO27.BackColor = Color.Green
            End If
        Else
            IO27.BackColor = Color.White
        End If

        If BitAND(ps, 134217728) = 134217728 Then
            If BitAND(pcfg, 134217728) = 134217728 Then
                IO28.BackColor = Color.Blue
            Else
                IO28.BackColor = Color.Green
            End If
        Else
            IO28.BackColor = Color.White
        End If

        If BitAND(ps, 268435456) = 268435456 Then
            If BitAND(pcfg, 268435456) = 268435456 Then
                IO29.BackColor = Color.Blue
            Else
                IO29.BackColor = Color.Green
            End If
        Else
            IO29.BackColor = Color.White
        End If


        If BitAND(ps, 536870912) = 536870912 Then
            If BitAND(pcfg, 536870912) = 536870912 Then
                IO30.BackColor = Color.Blue
            Else
                IO30.BackColor = Color.Green
            End If
        Else
            IO30.BackColor = Color.White
        End If


        ' 1073741824 is bit 30, the largest power of two that is still a positive Integer. The
        ' next block needs the Long literal.
        If BitAND(ps, 1073741824) = 1073741824 Then
            If BitAND(pcfg, 1073741824) = 1073741824 Then
                IO31.BackColor = Color.Blue
            Else
                IO31.BackColor = Color.Green
            End If
        Else
            IO31.BackColor = Color.White
        End If


        ' 2147483648 is bit 31 written as a Long literal. The test only matches if the IO and
        ' IOCFG replies arrive with that bit in the same form.
        If BitAND(ps, 2147483648) = 2147483648 Then
            If BitAND(pcfg, 2147483648) = 2147483648 Then
                IO32.BackColor = Color.Blue
            Else
                IO32.BackColor = Color.Green
            End If
        Else
            IO32.BackColor = Color.White
        End If

        ' These run only after all 32 lines were repainted without error. IOBOOT additionally runs
        ' only when settingExpand is set.
        BootConfig()
        If settingExpand Then IOBOOT()

' The success path falls through this label too, so the two lines below run after every tick.
err_IOTimer:
        IOTimer.Enabled = True
        ' Setting True here also replaces a False that CMDEcho held before the tick started.
        frmMain.CMDEcho = True
    End Sub

    ''' <summary>
    ''' Toggles output line IO1 with two exchanges: a read of IO1, then IO1=0 or IO1=1 chosen from
    ''' that reply.
    ''' </summary>
    Private Sub IO1_Click(sender As Object, e As EventArgs) Handles IO1.Click
        Dim cmd As String
        ' Receives the IO1 reply, converted from String to Integer on assignment, so a reply of
        ' "1" gives 1.
        Dim Temp As Integer
        ' Clicks on the indicator do nothing unless the paired Button1 currently shows the text
        ' "O".
        If Button1.Text <> "O" Then Exit Sub
        ' cmd holds the query first and is then overwritten with the write command.
        cmd = "IO1"
        ' Reading the level first costs a separate exchange before the write. The write is based
        ' on the level reported at that moment, not on the colour shown, which may be up to one
        ' timer tick old.
        Temp = SendReceiveCommander(cmd)
        ' Only a reply of exactly 1 switches the line off. A reply of 0, or any other value, sends
        ' IO1=1.
        If Temp = 1 Then
            cmd = "IO1=0"
        Else
            cmd = "IO1=1"
        End If
        ' The reply to the write is discarded. The indicator changes colour only on a later
        ' IOTimer tick that reads the new state.
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' Same read-then-write toggle as IO1_Click, gated by Button2 and addressing IO2. The handlers
    ''' through IO32_Click differ only in the button, the line number and the command text.
    ''' </summary>
    Private Sub IO2_Click(sender As Object, e As EventArgs) Handles IO2.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button2.Text <> "O" Then Exit Sub
        cmd = "IO2"
        ' This handler has no On Error, so a reply that does not convert to Integer raises the
        ' conversion exception out of the Click event rather than being skipped as in
        ' IOTimer_Tick.
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO2=0"
        Else
            cmd = "IO2=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO3_Click(sender As Object, e As EventArgs) Handles IO3.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button3.Text <> "O" Then Exit Sub
        cmd = "IO3"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO3=0"
        Else
            cmd = "IO3=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO4_Click(sender As Object, e As EventArgs) Handles IO4.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button4.Text <> "O" Then Exit Sub
        cmd = "IO4"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO4=0"
        Else
            cmd = "IO4=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO5_Click(sender As Object, e As EventArgs) Handles IO5.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button5.Text <> "O" Then Exit Sub
        cmd = "IO5"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO5=0"
        Else
            cmd = "IO5=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO6_Click(sender As Object, e As EventArgs) Handles IO6.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button6.Text <> "O" Then Exit Sub
        cmd = "IO6"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO6=0"
        Else
            cmd = "IO6=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO7_Click(sender As Object, e As EventArgs) Handles IO7.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button7.Text <> "O" Then Exit Sub
        cmd = "IO7"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO7=0"
        Else
            cmd = "IO7=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO8_Click(sender As Object, e As EventArgs) Handles IO8.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button8.Text <> "O" Then Exit Sub
        cmd = "IO8"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO8=0"
        Else
            cmd = "IO8=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO9_Click(sender As Object, e As EventArgs) Handles IO9.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button9.Text <> "O" Then Exit Sub
        cmd = "IO9"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO9=0"
        Else
            cmd = "IO9=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' From IO10 on, the line number has two digits, which gives commands such as IO10 and IO10=1.
    ''' </summary>
    Private Sub IO10_Click(sender As Object, e As EventArgs) Handles IO10.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button10.Text <> "O" Then Exit Sub
        cmd = "IO10"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO10=0"
        Else
            cmd = "IO10=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO11_Click(sender As Object, e As EventArgs) Handles IO11.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button11.Text <> "O" Then Exit Sub
        cmd = "IO11"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO11=0"
        Else
            cmd = "IO11=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO12_Click(sender As Object, e As EventArgs) Handles IO12.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button12.Text <> "O" Then Exit Sub
        cmd = "IO12"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO12=0"
        Else
            cmd = "IO12=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO13_Click(sender As Object, e As EventArgs) Handles IO13.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button13.Text <> "O" Then Exit Sub
        cmd = "IO13"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO13=0"
        Else
            cmd = "IO13=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO14_Click(sender As Object, e As EventArgs) Handles IO14.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button14.Text <> "O" Then Exit Sub
        cmd = "IO14"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO14=0"
        Else
            cmd = "IO14=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO15_Click(sender As Object, e As EventArgs) Handles IO15.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button15.Text <> "O" Then Exit Sub
        cmd = "IO15"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO15=0"
        Else
            cmd = "IO15=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO16_Click(sender As Object, e As EventArgs) Handles IO16.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button16.Text <> "O" Then Exit Sub
        cmd = "IO16"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO16=0"
        Else
            cmd = "IO16=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO17_Click(sender As Object, e As EventArgs) Handles IO17.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button17.Text <> "O" Then Exit Sub
        cmd = "IO17"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO17=0"
        Else
            cmd = "IO17=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO18_Click(sender As Object, e As EventArgs) Handles IO18.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button18.Text <> "O" Then Exit Sub
        cmd = "IO18"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO18=0"
        Else
            cmd = "IO18=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO19_Click(sender As Object, e As EventArgs) Handles IO19.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button19.Text <> "O" Then Exit Sub
        cmd = "IO19"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO19=0"
        Else
            cmd = "IO19=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO20_Click(sender As Object, e As EventArgs) Handles IO20.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button20.Text <> "O" Then Exit Sub
        cmd = "IO20"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO20=0"
        Else
            cmd = "IO20=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO21_Click(sender As Object, e As EventArgs) Handles IO21.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button21.Text <> "O" Then Exit Sub
        cmd = "IO21"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO21=0"
        Else
            cmd = "IO21=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO22_Click(sender As Object, e As EventArgs) Handles IO22.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button22.Text <> "O" Then Exit Sub
        cmd = "IO22"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO22=0"
        Else
            cmd = "IO22=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO23_Click(sender As Object, e As EventArgs) Handles IO23.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button23.Text <> "O" Then Exit Sub
        cmd = "IO23"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO23=0"
        Else
            cmd = "IO23=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO24_Click(sender As Object, e As EventArgs) Handles IO24.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button24.Text <> "O" Then Exit Sub
        cmd = "IO24"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO24=0"
        Else
            cmd = "IO24=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO25_Click(sender As Object, e As EventArgs) Handles IO25.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button25.Text <> "O" Then Exit Sub
        cmd = "IO25"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO25=0"
        Else
            cmd = "IO25=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO26_Click(sender As Object, e As EventArgs) Handles IO26.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button26.Text <> "O" Then Exit Sub
        cmd = "IO26"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO26=0"
        Else
            cmd = "IO26=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO27_Click(sender As Object, e As EventArgs) Handles IO27.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button27.Text <> "O" Then Exit Sub
        cmd = "IO27"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO27=0"
        Else
            cmd = "IO27=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO28_Click(sender As Object, e As EventArgs) Handles IO28.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button28.Text <> "O" Then Exit Sub
        cmd = "IO28"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO28=0"
        Else
            cmd = "IO28=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO29_Click(sender As Object, e As EventArgs) Handles IO29.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button29.Text <> "O" Then Exit Sub
        cmd = "IO29"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO29=0"
        Else
            cmd = "IO29=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO30_Click(sender As Object, e As EventArgs) Handles IO30.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button30.Text <> "O" Then Exit Sub
        cmd = "IO30"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO30=0"
        Else
            cmd = "IO30=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    Private Sub IO31_Click(sender As Object, e As EventArgs) Handles IO31.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button31.Text <> "O" Then Exit Sub
        cmd = "IO31"
        Temp = SendReceiveCommander(cmd)
        If Temp = 1 Then
            cmd = "IO31=0"
        Else
            cmd = "IO31=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' IOTimer_Tick reads the state of IO32 from bit 31, but this click path addresses the line by
    ''' name and never uses that bit value.
    ''' </summary>
    Private Sub IO32_Click(sender As Object, e As EventArgs) Handles IO32.Click
        Dim cmd As String
        Dim Temp As Integer
        If Button32.Text <> "O" Then Exit Sub
        cmd = "IO32"
        Temp = SendReceiveCommander(cmd)
        ' A reply of 1 sends IO32=0, while 0, 2 or any other integer sends IO32=1.
        If Temp = 1 Then
            cmd = "IO32=0"
        Else
            cmd = "IO32=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' Runs on every change of IOBOOT1.Checked, whether from a click or from IOBOOT() setting the
    ''' box during a timer tick. Each run costs two exchanges.
    ''' </summary>
    Private Sub IOBOOT1_CheckedChanged_1(sender As Object, e As EventArgs) Handles IOBOOT1.CheckedChanged
        ' Holds the whole boot mask as a Long, so the &H...L masks below are positive and bits up
        ' to 31 pass through the AND.
        Dim pm As Long
        ' This is a read-modify-write on the whole mask, so the boot bits of the other lines are
        ' sent back unchanged. Writing only this line's value would overwrite them.
        pm = SendReceiveCommander("IOBOOT")
        ' Checked already holds the box's new value, because CheckedChanged is raised after the
        ' change.
        If IOBOOT1.Checked Then
            ' Example: pm = 6 with the box checked gives 6 OR 1 = 7.
            pm = BitOR(pm, 1)
        Else
            ' &HFFFFFFFEL is a positive Long with only bit 0 clear in its low 32 bits. The AND
            ' therefore clears this line's bit and also any bits of pm above bit 31. Example: 7
            ' AND &HFFFFFFFE = 6.
            pm = BitAND(pm, &HFFFFFFFEL)
        End If
        ' Str puts a leading space before a non-negative number, so pm = 6 sends "IOBOOT= 6". The
        ' controller has to accept that space after the equals sign.
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub

    ''' <summary>
    ''' Same read-modify-write as IOBOOT1, applied to bit 1 (value 2) of the boot mask.
    ''' </summary>
    Private Sub IOBOOT2_CheckedChanged(sender As Object, e As EventArgs) Handles IOBOOT2.CheckedChanged
        Dim pm As Long
        ' If this read fails or does not convert to Long, the exception leaves the handler before
        ' any write is sent.
        pm = SendReceiveCommander("IOBOOT")
        If IOBOOT2.Checked Then
            ' If bit 1 is already set, the OR leaves pm unchanged, so the write sends back the
            ' value just read.
            pm = BitOR(pm, 2)
        Else
            ' &HFFFFFFFD clears only bit 1 within the low 32 bits. For example, pm = 7 becomes 5.
            pm = BitAND(pm, &HFFFFFFFDL)
        End If
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub

    Private Sub IOBOOT3_CheckedChanged(sender As Object, e As EventArgs) Handles IOBOOT3.CheckedChanged
        Dim pm As Long
        pm = SendReceiveCommander("IOBOOT")
        If IOBOOT3.Checked Then
            pm = BitOR(pm, 4)
        Else
            ' Example: 15 AND &HFFFFFFFB = 11, which clears the 4 bit.
            pm = BitAND(pm, &HFFFFFFFBL)
        End If
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub

    Private Sub IOBOOT4_CheckedChanged(sender As Object, e As EventArgs) Handles IOBOOT4.CheckedChanged
        Dim pm As Long
        pm = SendReceiveCommander("IOBOOT")
        If IOBOOT4.Checked Then
            pm = BitOR(pm, 8)
        Else
            ' Example: 12 AND &HFFFFFFF7 = 4.
            pm = BitAND(pm, &HFFFFFFF7L)
        End If
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub

    Private Sub IOBOOT5_CheckedChanged(sender As Object, e As EventArgs) Handles IOBOOT5.CheckedChanged
        Dim pm As Long
        pm = SendReceiveCommander("IOBOOT")
        If IOBOOT5.Checked Then
            pm = BitOR(pm, 16)
        Else
            ' Example: 48 AND &HFFFFFFEF = 32.
            pm = BitAND(pm, &HFFFFFFEFL)
        End If
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub

    Private Sub IOBOOT6_CheckedChanged(sender As Object, e As EventArgs) Handles IOBOOT6.CheckedChanged
        Dim pm As Long
        pm = SendReceiveCommander("IOBOOT")
        If IOBOOT6.Checked Then
            pm = BitOR(pm, 32)
        Else
            ' Example: 48 AND &HFFFFFFDF = 16.
            pm = BitAND(pm, &HFFFFFFDFL)
        End If
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub


    ''' <summary>
    ''' Sets each power-on check box from its bit of IOBOOT (bit n-1 for line n), as IOTimer_Tick
    ''' does for the line indicators.
    ''' </summary>
    Private Sub IOBOOT()
        ' Holds the boot mask from the controller, with the reply string converted to Long on
        ' assignment.
        Dim pm As Long
        ' Array index i holds the box for line i+1, so each position must match bit i of the mask.
        ' Reordering the list would show bits on the wrong boxes.
        Dim boxes() As CheckBox = {IOBOOT1, IOBOOT2, IOBOOT3, IOBOOT4, IOBOOT5, IOBOOT6, IOBOOT7, IOBOOT8,
            IOBOOT9, IOBOOT10, IOBOOT11, IOBOOT12, IOBOOT13, IOBOOT14, IOBOOT15, IOBOOT16,
            IOBOOT17, IOBOOT18, IOBOOT19, IOBOOT20, IOBOOT21, IOBOOT22, IOBOOT23, IOBOOT24,
            IOBOOT25, IOBOOT26, IOBOOT27, IOBOOT28, IOBOOT29, IOBOOT30, IOBOOT31, IOBOOT32}
        ' One exchange per call. When IOTimer_Tick calls this, an exception here is caught by that
        ' tick's On Error and ends the tick at err_IOTimer.
        pm = SendReceiveCommander("IOBOOT")
        ' Covers bits 0 to 31, one box each, and assigns every box either True or False, so no box
        ' keeps an earlier check.
        For i As Integer = 0 To 31
            ' 1L makes the shift a Long, so i = 31 gives 2147483648 rather than a negative
            ' Integer, and testing <> 0 avoids comparing against that value. Example: pm = 5
            ' checks boxes 1 and 3 and clears the rest. A box that actually changes raises its
            ' CheckedChanged, which for IOBOOT1 to IOBOOT6 sends another IOBOOT read and write.
            boxes(i).Checked = BitAND(pm, 1L << i) <> 0
        Next
    End Sub
End Class
