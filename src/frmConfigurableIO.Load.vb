' Sets up the configurable IO form and lets numbered buttons change single bits of a device value
' named IOCFG. Load sizes the form, hides the per-position boot boxes, polarity controls and store
' button, and styles the settings button. It then calls BootConfig and starts IOTimer, with
' frmMain.CMDEcho held False during setup unless frmMain.CMDtimerEcho is set. VisibleChanged shows
' or hides the rows for positions 27 to 32 depending on frmMain.CMDDeviceType. Each button click
' reads IOCFG through SendReceiveCommander, sets or clears that button's bit, and writes the whole
' value back.
Imports System.Drawing.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports MD5

Partial Public Class frmConfigurableIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read-modify-write of bit 0: the current IOCFG is fetched fresh on every click, so bits owned
    ''' by other buttons are carried over unchanged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim temp As Long

        temp = SendReceiveCommander("IOCFG")

        ' The button's caption picks the direction: "I" ORs in the bit, any other caption clears
        ' it. For example, with IOCFG 6, "I" gives 7, and the mask then gives 6 again.
        If Button1.Text = "I" Then
            temp = BitOR(temp, 1)
        Else
            ' The mask has every bit but bit 0 set across the low 32 bits, so only bit 0 is
            ' cleared.
            temp = BitAND(temp, &HFFFFFFFEUL)
        End If
        ' Str puts a leading space before a non-negative number, so the command sent looks like
        ' "IOCFG= 7".
        SendReceiveCommander("IOCFG=" & Str(temp))

    End Sub
    ''' <summary>
    ''' Runs each time Visible changes, on hide as well as show. The "4EX" device gets the six rows
    ''' for positions 27 to 32 hidden and its own title. The else branch shows labels, buttons and
    ''' IO boxes again but does not change IOBOOT27 to IOBOOT32.
    ''' </summary>
    Private Sub frmConfigurableIO_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If frmMain.CMDDeviceType = "4EX" Then
            Label25.Visible = False
            Label26.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Label29.Visible = False
            Label30.Visible = False
            IOBOOT27.Visible = False
            IOBOOT28.Visible = False
            IOBOOT29.Visible = False
            IOBOOT30.Visible = False
            IOBOOT31.Visible = False
            IOBOOT32.Visible = False
            Button27.Visible = False
            Button28.Visible = False
            Button29.Visible = False
            Button30.Visible = False
            Button31.Visible = False
            Button32.Visible = False
            IO27.Visible = False
            IO28.Visible = False
            IO29.Visible = False
            IO30.Visible = False
            IO31.Visible = False
            IO32.Visible = False
            Text = "Configurable IO  - CMD-4EX-SA"

        Else
            Label25.Visible = True
            Label26.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Label29.Visible = True
            Label30.Visible = True
            Button27.Visible = True
            Button28.Visible = True
            Button29.Visible = True
            Button30.Visible = True
            Button31.Visible = True
            Button32.Visible = True
            IO27.Visible = True
            IO28.Visible = True
            IO29.Visible = True
            IO30.Visible = True
            IO31.Visible = True
            IO32.Visible = True
            Text = "Configurable IO"

        End If
    End Sub
    Private Sub frmConfigurableIO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' settingExpand starts False here and is set False again after BootConfig.
        settingExpand = False
        Me.Height = heightConfigIO
        Me.Width = widthConfigIO

        ' Echo is switched off for the setup below unless the timer echo flag is set. It is
        ' switched back on at the end of Load either way.
        If Not frmMain.CMDtimerEcho Then
            frmMain.CMDEcho = False
        End If

        ' All 32 boot boxes are hidden and disabled before BootConfig runs.
        IOBOOT1.Enabled = False
        IOBOOT1.Visible = False
        IOBOOT2.Enabled = False
        IOBOOT2.Visible = False
        IOBOOT3.Enabled = False
        IOBOOT3.Visible = False
        IOBOOT4.Enabled = False
        IOBOOT4.Visible = False
        IOBOOT5.Enabled = False
        IOBOOT5.Visible = False
        IOBOOT6.Enabled = False
        IOBOOT6.Visible = False
        IOBOOT7.Enabled = False
        IOBOOT7.Visible = False
        IOBOOT8.Enabled = False
        IOBOOT8.Visible = False
        IOBOOT9.Enabled = False
        IOBOOT9.Visible = False
        IOBOOT10.Enabled = False
        IOBOOT10.Visible = False
        IOBOOT11.Enabled = False
        IOBOOT11.Visible = False
        IOBOOT12.Enabled = False
        IOBOOT12.Visible = False
        IOBOOT13.Enabled = False
        IOBOOT13.Visible = False
        IOBOOT14.Enabled = False
        IOBOOT14.Visible = False
        IOBOOT15.Enabled = False
        IOBOOT15.Visible = False
        IOBOOT16.Enabled = False
        IOBOOT16.Visible = False
        IOBOOT17.Enabled = False
        IOBOOT17.Visible = False
        IOBOOT18.Enabled = False
        IOBOOT18.Visible = False
        IOBOOT19.Enabled = False
        IOBOOT19.Visible = False
        IOBOOT20.Enabled = False
        IOBOOT20.Visible = False
        IOBOOT21.Enabled = False
        IOBOOT21.Visible = False
        IOBOOT22.Enabled = False
        IOBOOT22.Visible = False
        IOBOOT23.Enabled = False
        IOBOOT23.Visible = False
        IOBOOT24.Enabled = False
        IOBOOT24.Visible = False
        IOBOOT25.Enabled = False
        IOBOOT25.Visible = False
        IOBOOT26.Enabled = False
        IOBOOT26.Visible = False
        IOBOOT27.Enabled = False
        IOBOOT27.Visible = False
        IOBOOT28.Enabled = False
        IOBOOT28.Visible = False
        IOBOOT29.Enabled = False
        IOBOOT29.Visible = False
        IOBOOT30.Enabled = False
        IOBOOT30.Visible = False
        IOBOOT31.Enabled = False
        IOBOOT31.Visible = False
        IOBOOT32.Enabled = False
        IOBOOT32.Visible = False

        Label33.Visible = False
        Label34.Visible = False
        InPolLow.Visible = False
        InPolHigh.Visible = False
        OutPolLow.Visible = False
        OutPolHigh.Visible = False
        PerformStore.FlatAppearance.BorderSize = 0
        PerformStore.FlatAppearance.BorderColor = Color.White
        PerformStore.BackgroundImage = My.Resources.Save
        PerformStore.Visible = False
        PerformStore.Enabled = False


        Settings.FlatAppearance.BorderSize = 0
        Settings.FlatAppearance.BorderColor = Color.White
        Settings.BackgroundImage = My.Resources.Settings
        Settings.BackgroundImageLayout = ImageLayout.Stretch


        ' Runs after the controls above are hidden and styled, and before IOTimer starts.
        BootConfig()
        ' Set again so the value is False when IOTimer starts, whatever BootConfig did to it.
        settingExpand = False
        IOTimer.Enabled = True

        frmMain.CMDEcho = True


    End Sub

    ''' <summary>
    ''' Same read-modify-write pattern for bit 5 (value 32). The mask clears only that bit.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim temp As Long

        temp = SendReceiveCommander("IOCFG")
        If Button6.Text = "I" Then
            temp = BitOR(temp, 32)
        Else
            temp = BitAND(temp, &HFFFFFFDFUL)
        End If
        SendReceiveCommander("IOCFG=" & Str(temp))


    End Sub

    ''' <summary>
    ''' Bit 1 (value 2). For example, IOCFG 5 becomes 7 with "I", and the mask keeps 5 as it is.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim temp As Long

        temp = SendReceiveCommander("IOCFG")
        If Button2.Text = "I" Then
            temp = BitOR(temp, 2)
        Else
            temp = BitAND(temp, &HFFFFFFFDUL)
        End If
        SendReceiveCommander("IOCFG=" & Str(temp))

    End Sub

    ''' <summary>
    ''' Bit 2 (value 4). The mask &amp;HFFFFFFFB clears only that bit.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim temp As Long

        temp = SendReceiveCommander("IOCFG")
        If Button3.Text = "I" Then
            temp = BitOR(temp, 4)
        Else
            temp = BitAND(temp, &HFFFFFFFBUL)
        End If
        SendReceiveCommander("IOCFG=" & Str(temp))

    End Sub

    ''' <summary>
    ''' Bit 3 (value 8). For example, IOCFG 15 becomes 7 under the mask when the caption is not "I".
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim temp As Long

        temp = SendReceiveCommander("IOCFG")
        If Button4.Text = "I" Then
            temp = BitOR(temp, 8)
        Else
            temp = BitAND(temp, &HFFFFFFF7UL)
        End If
        SendReceiveCommander("IOCFG=" & Str(temp))

    End Sub

End Class
