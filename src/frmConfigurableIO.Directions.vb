' Lets the user switch each of the device's IO lines between input and output. The direction
' settings are one 32-bit word read with the "IOCFG" command through SendReceiveCommander and
' written back as "IOCFG=" followed by the number. Each ButtonN_Click handler does one
' read-modify-write cycle. It fetches the current word, sets or clears bit N-1 depending on
' whether its button reads "I" or not, and sends the whole word back so the other lines keep their
' settings. BootConfig reads the same word and rewrites the captions and tooltips of all 32
' buttons, showing a set bit as "O" (output) and a clear bit as "I" (input). The click handlers
' never touch the captions, so within this file a caption matches the device only after BootConfig
' has run again.
Partial Public Class frmConfigurableIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles IO5, which is bit 4 (value 16). A caption of "I" means the line is shown as an
    ''' input, so the click sets the bit to make it an output. Any other caption, normally "O",
    ''' clears the bit. The choice rests on the caption, so it is only as current as the last
    ''' BootConfig refresh.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim c As Long
        ' The word is fetched fresh on every click rather than cached, so bits changed since the
        ' form loaded are carried through unchanged into the write below.
        c = SendReceiveCommander("IOCFG")
        If Button5.Text = "I" Then
            ' Example: a word of 64 (only IO7 an output) becomes 64 OR 16 = 80. If bit 4 is
            ' already set, the word is sent back unchanged.
            c = BitOR(c, 16)
        Else
            ' The mask has all 32 low bits set except bit 4, so 80 AND &HFFFFFFEF gives 64. As a
            ' Long literal with nothing above bit 31, it also keeps only the low 32 bits of the
            ' reply.
            c = BitAND(c, &HFFFFFFEFL)
        End If
        ' Str puts a leading space before a non-negative number, so the command sent for 80 is
        ' "IOCFG= 80". The reply to this second call is discarded.
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' Same read-modify-write for IO7, bit 6 (64). A word of 16 becomes 80 on the "I" path, and 80
    ''' AND &amp;HFFFFFFBF gives 16 on the other path.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button7.Text = "I" Then
            c = BitOR(c, 64)
        Else
            c = BitAND(c, &HFFFFFFBFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO8 is bit 7 (128). A word of 0 becomes 128 when set, and &amp;HFFFFFF7F clears only that
    ''' bit.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button8.Text = "I" Then
            c = BitOR(c, 128)
        Else
            c = BitAND(c, &HFFFFFF7FL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO9 is bit 8 (256), the first direction bit above the low byte. A word of 255 becomes 511
    ''' when set.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button9.Text = "I" Then
            c = BitOR(c, 256)
        Else
            c = BitAND(c, &HFFFFFEFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO10 is bit 9 (512). A word of 768 loses 512 on the clear path and becomes 256.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button10.Text = "I" Then
            c = BitOR(c, 512)
        Else
            c = BitAND(c, &HFFFFFDFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO11 is bit 10 (1024), cleared by the mask &amp;HFFFFFBFF.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button11.Text = "I" Then
            c = BitOR(c, 1024)
        Else
            c = BitAND(c, &HFFFFFBFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO12 is bit 11 (2048). A word of 1 becomes 2049 when the caption is "I".
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button12.Text = "I" Then
            c = BitOR(c, 2048)
        Else
            c = BitAND(c, &HFFFFF7FFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO13 is bit 12 (4096), cleared by &amp;HFFFFEFFF.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button13.Text = "I" Then
            c = BitOR(c, 4096)
        Else
            c = BitAND(c, &HFFFFEFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO14 is bit 13 (8192). Clearing it from 8200 leaves 8.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button14.Text = "I" Then
            c = BitOR(c, 8192)
        Else
            c = BitAND(c, &HFFFFDFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO15 is bit 14 (16384), cleared by &amp;HFFFFBFFF.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button15.Text = "I" Then
            c = BitOR(c, 16384)
        Else
            c = BitAND(c, &HFFFFBFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO16 is bit 15 (32768), the top bit of the low 16. A word of 32767 becomes 65535 when set.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button16.Text = "I" Then
            c = BitOR(c, 32768)
        Else
            c = BitAND(c, &HFFFF7FFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO17 is bit 16 (65536), cleared by &amp;HFFFEFFFF.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button17.Text = "I" Then
            c = BitOR(c, 65536)
        Else
            c = BitAND(c, &HFFFEFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO18 is bit 17 (131072). Clearing it from 131073 leaves 1.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button18.Text = "I" Then
            c = BitOR(c, 131072)
        Else
            c = BitAND(c, &HFFFDFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO19 is bit 18 (262144), cleared by &amp;HFFFBFFFF.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button19.Text = "I" Then
            c = BitOR(c, 262144)
        Else
            c = BitAND(c, &HFFFBFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO20 is bit 19 (524288), cleared by &amp;HFFF7FFFF.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button20.Text = "I" Then
            c = BitOR(c, 524288)
        Else
            c = BitAND(c, &HFFF7FFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO21 is bit 20 (1048576). A word of 16 becomes 1048592 when set.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button21.Text = "I" Then
            c = BitOR(c, 1048576)
        Else
            c = BitAND(c, &HFFEFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO22 is bit 21 (2097152), cleared by &amp;HFFDFFFFF.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button22.Text = "I" Then
            c = BitOR(c, 2097152)
        Else
            c = BitAND(c, &HFFDFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO23 is bit 22 (4194304), cleared by &amp;HFFBFFFFF.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button23.Text = "I" Then
            c = BitOR(c, 4194304)
        Else
            c = BitAND(c, &HFFBFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO24 is bit 23 (8388608), the top bit of the low 24, cleared by &amp;HFF7FFFFF.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button24.Text = "I" Then
            c = BitOR(c, 8388608)
        Else
            c = BitAND(c, &HFF7FFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO25 is bit 24 (16777216), cleared by &amp;HFEFFFFFF.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button25.Text = "I" Then
            c = BitOR(c, 16777216)
        Else
            c = BitAND(c, &HFEFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO26 is bit 25 (33554432), cleared by &amp;HFDFFFFFF.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button26.Text = "I" Then
            c = BitOR(c, 33554432)
        Else
            c = BitAND(c, &HFDFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO27 is bit 26 (67108864), cleared by &amp;HFBFFFFFF.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button27.Text = "I" Then
            c = BitOR(c, 67108864)
        Else
            c = BitAND(c, &HFBFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO28 is bit 27 (134217728), cleared by &amp;HF7FFFFFF.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button28.Text = "I" Then
            c = BitOR(c, 134217728)
        Else
            c = BitAND(c, &HF7FFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO29 is bit 28 (268435456), cleared by &amp;HEFFFFFFF.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button29.Text = "I" Then
            c = BitOR(c, 268435456)
        Else
            c = BitAND(c, &HEFFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO30 is bit 29 (536870912), cleared by &amp;HDFFFFFFF.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button30.Text = "I" Then
            c = BitOR(c, 536870912)
        Else
            c = BitAND(c, &HDFFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO31 is bit 30 (1073741824), the largest bit that still fits a positive 32-bit signed value.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button31.Text = "I" Then
            c = BitOR(c, 1073741824)
        Else
            c = BitAND(c, &HBFFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' IO32 is bit 31 (2147483648), the highest direction bit. Because c is a Long, the value stays
    ''' positive, and Str sends it as " 2147483648" rather than a negative number.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        If Button32.Text = "I" Then
            ' 2147483648 exceeds the Integer range, so it is written with the UL suffix.
            c = BitOR(c, 2147483648UL)
        Else
            ' This mask keeps bits 0 to 30 only, so a word of 2147483649 is cleared to 1.
            c = BitAND(c, &H7FFFFFFFL)
        End If
        SendReceiveCommander("IOCFG=" & Str(c))
    End Sub

    ''' <summary>
    ''' Reads the direction word once and maps bit k (0 to 31) onto button k+1 and the tooltip text
    ''' "IOk+1". The captions it writes are what the click handlers test, so it must run before
    ''' those clicks behave as the device expects. It needs Button1 to Button32 and ToolTip1 already
    ''' created.
    ''' </summary>
    Private Sub BootConfig()
        Dim c As Long
        c = SendReceiveCommander("IOCFG")
        ' Each test isolates one bit and compares it with that bit's own value, so it is true only
        ' when the bit is set. For example, a word of 5 shows IO1 and IO3 as "O" and IO2 as "I".
        If BitAND(c, &H1L) = 1 Then
            Me.Button1.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button1, "IO1 is Output")
        Else
            Me.Button1.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button1, "IO1 is Input")
        End If

        If BitAND(c, &H2L) = 2 Then
            Me.Button2.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button2, "IO2 is Output")
        Else
            Me.Button2.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button2, "IO2 is Input")
        End If

        If BitAND(c, &H4L) = 4 Then
            Me.Button3.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button3, "IO3 is Output")
        Else
            Me.Button3.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button3, "IO3 is Input")
        End If

        If BitAND(c, &H8L) = 8 Then
            Me.Button4.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button4, "IO4 is Output")
        Else
            Me.Button4.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button4, "IO4 is Input")
        End If

        ' The caption set here is the one Button5_Click reads, so this branch decides whether the
        ' next click on Button5 sets or clears bit 4.
        If BitAND(c, &H10L) = 16 Then
            Me.Button5.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button5, "IO5 is Output")
        Else
            Me.Button5.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button5, "IO5 is Input")
        End If

        If BitAND(c, &H20L) = 32 Then
            Me.Button6.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button6, "IO6 is Output")
        Else
            Me.Button6.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button6, "IO6 is Input")
        End If

        If BitAND(c, &H40L) = 64 Then
            Me.Button7.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button7, "IO7 is Output")
        Else
            Me.Button7.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button7, "IO7 is Input")
        End If

        If BitAND(c, &H80L) = 128 Then
            Me.Button8.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button8, "IO8 is Output")
        Else
            Me.Button8.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button8, "IO8 is Input")
        End If

        If BitAND(c, &H100L) = 256 Then
            Me.Button9.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button9, "IO9 is Output")
        Else
            Me.Button9.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button9, "IO9 is Input")
        End If

        If BitAND(c, &H200L) = 512 Then
            Me.Button10.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button10, "IO10 is Output")
        Else
            Me.Button10.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button10, "IO10 is Input")
        End If

        If BitAND(c, &H400L) = 1024 Then
            Me.Button11.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button11, "IO11 is Output")
        Else
            Me.Button11.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button11, "IO11 is Input")
        End If

        If BitAND(c, &H800L) = 2048 Then
            Me.Button12.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button12, "IO12 is Output")
        Else
            Me.Button12.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button12, "IO12 is Input")
        End If

        If BitAND(c, &H1000L) = 4096 Then
            Me.Button13.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button13, "IO13 is Output")
        Else
            Me.Button13.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button13, "IO13 is Input")
        End If

        If BitAND(c, &H2000L) = 8192 Then
            Me.Button14.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button14, "IO14 is Output")
        Else
            Me.Button14.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button14, "IO14 is Input")
        End If

        If BitAND(c, &H4000L) = 16384 Then
            Me.Button15.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button15, "IO15 is Output")
        Else
            Me.Button15.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button15, "IO15 is Input")
        End If

        If BitAND(c, &H8000L) = 32768 Then
            Me.Button16.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button16, "IO16 is Output")
        Else
            Me.Button16.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button16, "IO16 is Input")
        End If

        ' Past bit 15 the values no longer fit 16 bits, and the Long literals keep every mask
        ' positive up to bit 31.
        If BitAND(c, &H10000L) = 65536 Then
            Me.Button17.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button17, "IO17 is Output")
        Else
            Me.Button17.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button17, "IO17 is Input")
        End If

        If BitAND(c, &H20000L) = 131072 Then
            Me.Button18.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button18, "IO18 is Output")
        Else
            Me.Button18.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button18, "IO18 is Input")
        End If

        If BitAND(c, &H40000L) = 262144 Then
            Me.Button19.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button19, "IO19 is Output")
        Else
            Me.Button19.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button19, "IO19 is Input")
        End If

        If BitAND(c, &H80000L) = 524288 Then
            Me.Button20.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button20, "IO20 is Output")
        Else
            Me.Button20.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button20, "IO20 is Input")
        End If

        If BitAND(c, &H100000L) = 1048576 Then
            Me.Button21.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button21, "IO21 is Output")
        Else
            Me.Button21.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button21, "IO21 is Input")
        End If

        If BitAND(c, &H200000L) = 2097152 Then
            Me.Button22.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button22, "IO22 is Output")
        Else
            Me.Button22.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button22, "IO22 is Input")
        End If

        If BitAND(c, &H400000L) = 4194304 Then
            Me.Button23.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button23, "IO23 is Output")
        Else
            Me.Button23.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button23, "IO23 is Input")
        End If

        If BitAND(c, &H800000L) = 8388608 Then
            Me.Button24.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button24, "IO24 is Output")
        Else
            Me.Button24.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button24, "IO24 is Input")
        End If

        If BitAND(c, &H1000000L) = 16777216 Then
            Me.Button25.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button25, "IO25 is Output")
        Else
            Me.Button25.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button25, "IO25 is Input")
        End If

        If BitAND(c, &H2000000L) = 33554432 Then
            Me.Button26.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button26, "IO26 is Output")
        Else
            Me.Button26.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button26, "IO26 is Input")
        End If

        If BitAND(c, &H4000000L) = 67108864 Then
            Me.Button27.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button27, "IO27 is Output")
        Else
            Me.Button27.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button27, "IO27 is Input")
        End If

        If BitAND(c, &H8000000L) = 134217728 Then
            Me.Button28.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button28, "IO28 is Output")
        Else
            Me.Button28.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button28, "IO28 is Input")
        End If

        If BitAND(c, &H10000000L) = 268435456 Then
            Me.Button29.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button29, "IO29 is Output")
        Else
            Me.Button29.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button29, "IO29 is Input")
        End If

        If BitAND(c, &H20000000L) = 536870912 Then
            Me.Button30.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button30, "IO30 is Output")
        Else
            Me.Button30.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button30, "IO30 is Input")
        End If

        If BitAND(c, &H40000000L) = 1073741824 Then
            Me.Button31.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button31, "IO31 is Output")
        Else
            Me.Button31.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button31, "IO31 is Input")
        End If

        ' With the L suffix, &H80000000L is the positive Long 2147483648 rather than a negative
        ' Integer. That lets this test match the ULong literal the IO32 handler uses when setting
        ' bit 31.
        If BitAND(c, &H80000000L) = 2147483648UL Then
            Me.Button32.Text = "O"
            Me.ToolTip1.SetToolTip(Me.Button32, "IO32 is Output")
        Else
            Me.Button32.Text = "I"
            Me.ToolTip1.SetToolTip(Me.Button32, "IO32 is Input")
        End If
    End Sub
End Class
