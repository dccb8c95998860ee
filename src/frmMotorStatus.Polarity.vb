' Shows and edits motor controller state for four axes, X, Y, Z and U, over the command link. On
' load the form fills its option lists, styles its buttons and starts TimerMST. Each tick then
' queries position, speed and status per axis through SendReceiveCommander and colours indicator
' panels from the status bits. Each polarity handler reads the axis's POL value, sets or clears
' one bit, and writes the result back, so every edit works on the controller's current value
' rather than a local copy. settingsExpand, toggled by ExpandSettings, sets the form size and
' Store button visibility and tells the timer whether to refresh settings too.
Imports System.IO.Ports
Partial Public Class frmMotorStatus
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the form loads. It starts collapsed and mutes command echo unless
    ''' frmMain.CMDtimerEcho is set. It then fills every option list, styles the flat buttons,
    ''' enables TimerMST and turns echo back on. The timer is enabled only near the end, so polling
    ''' begins after all lists and styles are in place.
    ''' </summary>
    Private Sub frmMotorStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        settingsExpand = False

        ' The collapsed size comes from heightStatus and widthStatus; ExpandSettings switches
        ' between this pair and the expanded pair.
        Me.Height = heightStatus
        Me.Width = widthStatus
        ' Echo is muted during setup only when CMDtimerEcho is False; otherwise CMDEcho keeps its
        ' value until it is set True at the end of this method.
        If frmMain.CMDtimerEcho = False Then
            frmMain.CMDEcho = False
        End If


        ' Each axis gets the same four choices in the same order, so a given SelectedIndex means
        ' the same choice on X, Y, Z and U. Inserting or reordering entries shifts the index of
        ' every later entry on every axis.
        EnableERCX.Items.Add("Disable")
        EnableERCX.Items.Add("On Error")
        EnableERCX.Items.Add("On Home")
        EnableERCX.Items.Add("On Both")
        EnableERCY.Items.Add("Disable")
        EnableERCY.Items.Add("On Error")
        EnableERCY.Items.Add("On Home")
        EnableERCY.Items.Add("On Both")
        EnableERCZ.Items.Add("Disable")
        EnableERCZ.Items.Add("On Error")
        EnableERCZ.Items.Add("On Home")
        EnableERCZ.Items.Add("On Both")
        EnableERCU.Items.Add("Disable")
        EnableERCU.Items.Add("On Error")
        EnableERCU.Items.Add("On Home")
        EnableERCU.Items.Add("On Both")

        'ERCPX
        ERCPXCombo.Items.Add("12 µsec")
        ' Eight entries per axis, repeated verbatim for Y, Z and U, so index 7 is the Level Output
        ' entry on each axis.
        ERCPXCombo.Items.Add("102 µsec")
        ERCPXCombo.Items.Add("409 µsec")
        ERCPXCombo.Items.Add("1.6 msec")
        ERCPXCombo.Items.Add("13 msec")
        ERCPXCombo.Items.Add("52 msec")
        ERCPXCombo.Items.Add("104 msec")
        ERCPXCombo.Items.Add("Level Output")
        'ERCPY
        ERCPYCombo.Items.Add("12 µsec")
        ERCPYCombo.Items.Add("102 µsec")
        ERCPYCombo.Items.Add("409 µsec")
        ERCPYCombo.Items.Add("1.6 msec")
        ERCPYCombo.Items.Add("13 msec")
        ERCPYCombo.Items.Add("52 msec")
        ERCPYCombo.Items.Add("104 msec")
        ERCPYCombo.Items.Add("Level Output")
        'ERCPZ
        ERCPZCombo.Items.Add("12 µsec")
        ERCPZCombo.Items.Add("102 µsec")
        ERCPZCombo.Items.Add("409 µsec")
        ERCPZCombo.Items.Add("1.6 msec")
        ERCPZCombo.Items.Add("13 msec")
        ERCPZCombo.Items.Add("52 msec")
        ERCPZCombo.Items.Add("104 msec")
        ERCPZCombo.Items.Add("Level Output")
        'ERCPU
        ERCPUCombo.Items.Add("12 µsec")
        ERCPUCombo.Items.Add("102 µsec")
        ERCPUCombo.Items.Add("409 µsec")
        ERCPUCombo.Items.Add("1.6 msec")
        ERCPUCombo.Items.Add("13 msec")
        ERCPUCombo.Items.Add("52 msec")
        ERCPUCombo.Items.Add("104 msec")
        ERCPUCombo.Items.Add("Level Output")

        'ERCDX
        ERCDXCombo.Items.Add("0 µsec")
        ' Four entries per axis with the 0 µsec entry first, so index 0 is the zero entry on X, Y,
        ' Z and U alike.
        ERCDXCombo.Items.Add("12 µsec")
        ERCDXCombo.Items.Add("1.6 msec")
        ERCDXCombo.Items.Add("104 msec")
        'ERCDY        
        ERCDYCombo.Items.Add("0 µsec")
        ERCDYCombo.Items.Add("12 µsec")
        ERCDYCombo.Items.Add("1.6 msec")
        ERCDYCombo.Items.Add("104 msec")
        'ERCDZ        
        ERCDZCombo.Items.Add("0 µsec")
        ERCDZCombo.Items.Add("12 µsec")
        ERCDZCombo.Items.Add("1.6 msec")
        ERCDZCombo.Items.Add("104 msec")
        'ERCDU        
        ERCDUCombo.Items.Add("0 µsec")
        ERCDUCombo.Items.Add("12 µsec")
        ERCDUCombo.Items.Add("1.6 msec")
        ERCDUCombo.Items.Add("104 msec")

        ' The step resolutions double from one entry to the next. Index n above 0 is 2^n
        ' microsteps; for example, index 3 is 8 µsteps, and index 0 is full step.
        cbTBD.Items.Add("Full step")
        cbTBD.Items.Add("2 µsteps")
        cbTBD.Items.Add("4 µsteps")
        cbTBD.Items.Add("8 µsteps")
        cbTBD.Items.Add("16 µsteps")
        cbTBD.Items.Add("32 µsteps")
        cbTBD.Items.Add("64 µsteps")
        cbTBD.Items.Add("128 µsteps")

        'DECELTYPE
        DecelTypeComboX.Items.Add("to Low Speed")
        ' Two choices per axis: index 0 is "to Low Speed" and index 1 is "to STOP".
        DecelTypeComboX.Items.Add("to STOP")
        DecelTypeComboY.Items.Add("to Low Speed")
        DecelTypeComboY.Items.Add("to STOP")
        DecelTypeComboZ.Items.Add("to Low Speed")
        DecelTypeComboZ.Items.Add("to STOP")
        DecelTypeComboU.Items.Add("to Low Speed")
        DecelTypeComboU.Items.Add("to STOP")


        ' The flat buttons get a zero-width white border, so only their images show. Line1 to
        ' Line4 display the Line resource stretched across their bounds.
        ExpandSettings.FlatAppearance.BorderSize = 0
        ExpandSettings.FlatAppearance.BorderColor = Color.White
        Line1.FlatAppearance.BorderSize = 0
        Line1.FlatAppearance.BorderColor = Color.White
        Line1.BackgroundImage = My.Resources.Line
        Line1.BackgroundImageLayout = ImageLayout.Stretch
        Line2.FlatAppearance.BorderSize = 0
        Line2.FlatAppearance.BorderColor = Color.White
        Line2.BackgroundImage = My.Resources.Line
        Line2.BackgroundImageLayout = ImageLayout.Stretch
        Line3.FlatAppearance.BorderSize = 0
        Line3.FlatAppearance.BorderColor = Color.White
        Line3.BackgroundImage = My.Resources.Line
        Line3.BackgroundImageLayout = ImageLayout.Stretch
        Line4.FlatAppearance.BorderSize = 0
        Line4.FlatAppearance.BorderColor = Color.White
        Line4.BackgroundImage = My.Resources.Line
        Line4.BackgroundImageLayout = ImageLayout.Stretch
        PerformStore.FlatAppearance.BorderSize = 0
        PerformStore.FlatAppearance.BorderColor = Color.White
        PerformStore.BackgroundImage = My.Resources.Save
        ' Store starts hidden and disabled; only the expanded layout shows and enables it.
        PerformStore.Visible = False
        PerformStore.Enabled = False

        settingsExpand = False
        ' Starts periodic polling; TimerMST_Tick turns the timer off and back on around each
        ' round.
        TimerMST.Enabled = True
        frmMain.CMDEcho = True
        

    End Sub


    ''' <summary>
    ''' Toggles between the collapsed and expanded layouts. Expansion is refused when
    ''' communicationType is 2 and baud is below 57600: the form stays collapsed, Store stays
    ''' hidden, and the button's tooltip states the minimum. For example, type 2 at 38400 stays
    ''' collapsed, while 115200 expands. Collapsing from the expanded state needs no check.
    ''' </summary>
    Private Sub ExpandSettings_Click(sender As System.Object, e As System.EventArgs) Handles ExpandSettings.Click
        If settingsExpand = False Then
            If (communicationType = 2 And baud < 57600) Then
                settingsExpand = False
                Me.Width = widthStatus
                Me.Height = heightStatus
                PerformStore.Visible = False
                PerformStore.Enabled = False
                ToolTip1.SetToolTip(Me.ExpandSettings, "Baud rate must be 57600 or larger to use advanced controls")
            Else
                settingsExpand = True
                Me.Width = widthExpandStatus
                Me.Height = heightExpandStatus
                PerformStore.Visible = True
                PerformStore.Enabled = True
            End If

            ' Leaves after an expand or a refused expand; without this, the collapse code below
            ' would run on every click and the form could never stay expanded.
            Return
        End If
        settingsExpand = False
        Me.Width = widthStatus
        Me.Height = heightStatus
        PerformStore.Visible = False
        PerformStore.Enabled = False
    End Sub


    ''' <summary>
    ''' Read-modify-write of the X polarity value. The current POLX reply is read, bit value 8 is
    ''' cleared when this button is checked, and the result is sent back. When the button is
    ''' unchecked, the value read is written back unchanged. Example: 29 (&amp;H1D) AND &amp;H1FFF7
    ''' gives 21 (&amp;H15).
    ''' </summary>
    Private Sub LimPolLowX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolLowX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If LimPolLowX.Checked = True Then
            ' The mask keeps the low 17 bits except bit value 8, so any bits at &H20000 or above
            ' in the reply are dropped as well.
            holder = BitAND(holder, &H1FFF7)
        End If
        ' Str puts a space before non-negative numbers, so the command reads like "POLX= 21". The
        ' INP and ERC handlers further down build theirs with & and send no space.
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Same read, clear bit value 8, write-back sequence as the X handler, on POLY.
    ''' </summary>
    Private Sub LimPolLowY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolLowY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If LimPolLowY.Checked = True Then
            holder = BitAND(holder, &H1FFF7)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Same sequence on POLZ.
    ''' </summary>
    Private Sub LimPolLowZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolLowZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If LimPolLowZ.Checked = True Then
            holder = BitAND(holder, &H1FFF7)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Same sequence on POLU.
    ''' </summary>
    Private Sub LimPolLowU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolLowU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If LimPolLowU.Checked = True Then
            holder = BitAND(holder, &H1FFF7)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Sets bit value 8 in POLX when checked; OR leaves every other bit as read. Example: 21 OR 8 =
    ''' 29, and 29 OR 8 stays 29, so a repeated event changes nothing.
    ''' </summary>
    Private Sub LimPolHighX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolHighX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If LimPolHighX.Checked = True Then
            holder = BitOR(holder, &H8)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Same set-bit-8 sequence on POLY.
    ''' </summary>
    Private Sub LimPolHighY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolHighY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If LimPolHighY.Checked = True Then
            holder = BitOR(holder, &H8)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Same set-bit-8 sequence on POLZ.
    ''' </summary>
    Private Sub LimPolHighZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolHighZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If LimPolHighZ.Checked = True Then
            holder = BitOR(holder, &H8)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Same set-bit-8 sequence on POLU.
    ''' </summary>
    Private Sub LimPolHighU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LimPolHighU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If LimPolHighU.Checked = True Then
            holder = BitOR(holder, &H8)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub


    ''' <summary>
    ''' Clears bit value 16 (&amp;H10) with the same read-modify-write pattern. Example: 59
    ''' (&amp;H3B) AND &amp;H1FFEF gives 43 (&amp;H2B); bits above &amp;H1FFFF are dropped too.
    ''' </summary>
    Private Sub HomePolLowX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolLowX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If HomePolLowX.Checked = True Then
            holder = BitAND(holder, &H1FFEF)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    Private Sub HomePolLowY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolLowY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If HomePolLowY.Checked = True Then
            holder = BitAND(holder, &H1FFEF)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    Private Sub HomePolLowZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolLowZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If HomePolLowZ.Checked = True Then
            holder = BitAND(holder, &H1FFEF)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    Private Sub HomePolLowU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolLowU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If HomePolLowU.Checked = True Then
            holder = BitAND(holder, &H1FFEF)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Sets bit value 16 in POLX when checked; for example, 43 OR 16 = 59. Unchecked, it writes the
    ''' read value back as is.
    ''' </summary>
    Private Sub HomePolHighX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolHighX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If HomePolHighX.Checked = True Then
            holder = BitOR(holder, &H10)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    Private Sub HomePolHighY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolHighY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If HomePolHighY.Checked = True Then
            holder = BitOR(holder, &H10)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    Private Sub HomePolHighZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolHighZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If HomePolHighZ.Checked = True Then
            holder = BitOR(holder, &H10)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    Private Sub HomePolHighU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HomePolHighU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If HomePolHighU.Checked = True Then
            holder = BitOR(holder, &H10)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub


    ''' <summary>
    ''' Clears bit value 32 (&amp;H20). Example: 63 (&amp;H3F) AND &amp;H1FFDF gives 31 (&amp;H1F).
    ''' </summary>
    Private Sub AlmPolLowX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolLowX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If AlmPolLowX.Checked = True Then
            holder = BitAND(holder, &H1FFDF)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    Private Sub AlmPolLowY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolLowY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If AlmPolLowY.Checked = True Then
            holder = BitAND(holder, &H1FFDF)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    Private Sub AlmPolLowZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolLowZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If AlmPolLowZ.Checked = True Then
            holder = BitAND(holder, &H1FFDF)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    Private Sub AlmPolLowU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolLowU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If AlmPolLowU.Checked = True Then
            holder = BitAND(holder, &H1FFDF)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Sets bit value 32; for example, 31 OR 32 = 63.
    ''' </summary>
    Private Sub AlmPolHighX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolHighX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If AlmPolHighX.Checked = True Then
            holder = BitOR(holder, &H20)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    Private Sub AlmPolHighY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolHighY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If AlmPolHighY.Checked = True Then
            holder = BitOR(holder, &H20)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    Private Sub AlmPolHighZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolHighZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If AlmPolHighZ.Checked = True Then
            holder = BitOR(holder, &H20)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    Private Sub AlmPolHighU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AlmPolHighU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If AlmPolHighU.Checked = True Then
            holder = BitOR(holder, &H20)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub


    ''' <summary>
    ''' Clears bit value 64 (&amp;H40). Example: 127 (&amp;H7F) AND &amp;H1FFBF gives 63 (&amp;H3F).
    ''' </summary>
    Private Sub DecPolLowX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolLowX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If DecPolLowX.Checked = True Then
            holder = BitAND(holder, &H1FFBF)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    Private Sub DecPolLowY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolLowY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If DecPolLowY.Checked = True Then
            holder = BitAND(holder, &H1FFBF)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    Private Sub DecPolLowZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolLowZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If DecPolLowZ.Checked = True Then
            holder = BitAND(holder, &H1FFBF)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    Private Sub DecPolLowU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolLowU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If DecPolLowU.Checked = True Then
            holder = BitAND(holder, &H1FFBF)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub
    ''' <summary>
    ''' Sets bit value 64; for example, 63 OR 64 = 127.
    ''' </summary>
    Private Sub DecPolHighX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolHighX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If DecPolHighX.Checked = True Then
            holder = BitOR(holder, &H40)
        End If
        SendReceiveCommander("POLX=" + Str(holder))
    End Sub
    Private Sub DecPolHighY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolHighY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If DecPolHighY.Checked = True Then
            holder = BitOR(holder, &H40)
        End If
        SendReceiveCommander("POLY=" + Str(holder))
    End Sub
    Private Sub DecPolHighZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolHighZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If DecPolHighZ.Checked = True Then
            holder = BitOR(holder, &H40)
        End If
        SendReceiveCommander("POLZ=" + Str(holder))
    End Sub
    Private Sub DecPolHighU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DecPolHighU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If DecPolHighU.Checked = True Then
            holder = BitOR(holder, &H40)
        End If
        SendReceiveCommander("POLU=" + Str(holder))
    End Sub

    ''' <summary>
    ''' Each button sends its axis's CLR command and does nothing with the reply; no form state
    ''' changes.
    ''' </summary>
    Private Sub ClearX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearX.Click
        SendReceiveCommander("CLRX")
    End Sub
    Private Sub ClearY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearY.Click
        SendReceiveCommander("CLRY")
    End Sub
    Private Sub ClearZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearZ.Click
        SendReceiveCommander("CLRZ")
    End Sub
    Private Sub ClearU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearU.Click
        SendReceiveCommander("CLRU")
    End Sub

    ''' <summary>
    ''' Sends STORE, then shows the confirmation. The reply is not examined, so the message appears
    ''' whatever the controller answers.
    ''' </summary>
    Private Sub PerformStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerformStore.Click
        SendReceiveCommander("STORE")
        MessageBox.Show("Settings stored to Flash.  Restart may be required before some settings take effect.", "Store to Flash", System.Windows.Forms.MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Clears bit value 128 (&amp;H80). Example: 255 (&amp;HFF) AND &amp;H1FF7F gives 127
    ''' (&amp;H7F).
    ''' </summary>
    Private Sub INPPolLowX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolLowX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If INPPolLowX.Checked = True Then
            holder = BitAND(holder, &H1FF7F)
        End If
        ' & converts holder without a leading space, giving, for example, "POLX=127".
        SendReceiveCommander("POLX=" & holder)
    End Sub
    Private Sub INPPolLowY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolLowY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If INPPolLowY.Checked = True Then
            holder = BitAND(holder, &H1FF7F)
        End If
        SendReceiveCommander("POLY=" & holder)
    End Sub
    Private Sub INPPolLowZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolLowZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If INPPolLowZ.Checked = True Then
            holder = BitAND(holder, &H1FF7F)
        End If
        SendReceiveCommander("POLZ=" & holder)
    End Sub
    Private Sub INPPolLowU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolLowU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If INPPolLowU.Checked = True Then
            holder = BitAND(holder, &H1FF7F)
        End If
        SendReceiveCommander("POLU=" & holder)
    End Sub
    ''' <summary>
    ''' Sets bit value 128; for example, 127 OR 128 = 255.
    ''' </summary>
    Private Sub INPPolHighX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolHighX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If INPPolHighX.Checked = True Then
            holder = BitOR(holder, &H80)
        End If
        SendReceiveCommander("POLX=" & holder)
    End Sub
    Private Sub INPPolHighY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolHighY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If INPPolHighY.Checked = True Then
            holder = BitOR(holder, &H80)
        End If
        SendReceiveCommander("POLY=" & holder)
    End Sub
    Private Sub INPPolHighZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolHighZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If INPPolHighZ.Checked = True Then
            holder = BitOR(holder, &H80)
        End If
        SendReceiveCommander("POLZ=" & holder)
    End Sub
    Private Sub INPPolHighU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles INPPolHighU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If INPPolHighU.Checked = True Then
            holder = BitOR(holder, &H80)
        End If
        SendReceiveCommander("POLU=" & holder)
    End Sub


    ''' <summary>
    ''' Clears bit value 256 (&amp;H100). Example: 511 (&amp;H1FF) AND &amp;H1FEFF gives 255
    ''' (&amp;HFF).
    ''' </summary>
    Private Sub ERCPolLowX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolLowX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If ERCPolLowX.Checked = True Then
            holder = BitAND(holder, &H1FEFF)
        End If
        SendReceiveCommander("POLX=" & holder)
    End Sub
    Private Sub ERCPolLowY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolLowY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If ERCPolLowY.Checked = True Then
            holder = BitAND(holder, &H1FEFF)
        End If
        SendReceiveCommander("POLY=" & holder)
    End Sub
    Private Sub ERCPolLowZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolLowZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If ERCPolLowZ.Checked = True Then
            holder = BitAND(holder, &H1FEFF)
        End If
        SendReceiveCommander("POLZ=" & holder)
    End Sub
    Private Sub ERCPolLowU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolLowU.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLU")
        If ERCPolLowU.Checked = True Then
            holder = BitAND(holder, &H1FEFF)
        End If
        SendReceiveCommander("POLU=" & holder)
    End Sub
    ''' <summary>
    ''' Sets bit value 256; for example, 255 OR 256 = 511.
    ''' </summary>
    Private Sub ERCPolHighX_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolHighX.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLX")
        If ERCPolHighX.Checked = True Then
            holder = BitOR(holder, &H100)
        End If
        SendReceiveCommander("POLX=" & holder)
    End Sub
    Private Sub ERCPolHighY_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolHighY.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLY")
        If ERCPolHighY.Checked = True Then
            holder = BitOR(holder, &H100)
        End If
        SendReceiveCommander("POLY=" & holder)
    End Sub
    Private Sub ERCPolHighZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ERCPolHighZ.CheckedChanged
        Dim holder As Long

        holder = SendReceiveCommander("POLZ")
        If ERCPolHighZ.Checked = True Then
            holder = BitOR(holder, &H100)
        End If
        SendReceiveCommander("POLZ=" & holder)
    End Sub


 

    ''' <summary>
    ''' Polls each axis's step position (P), speed (PS) and status (MST) and lights the status
    ''' indicators from the MST bits; the settings are refreshed too while expanded. The timer is
    ''' off for the round and always restarted, as in the other panels.
    ''' </summary>
    Private Sub TimerMST_Tick(sender As Object, e As EventArgs) Handles TimerMST.Tick
        Dim mst As Long
        TimerMST.Enabled = False
        ' Echo is muted for the polling traffic unless CMDtimerEcho asks for it; Exit_Line sets it
        ' True again either way.
        If Not frmMain.CMDtimerEcho Then frmMain.CMDEcho = False
        ' A run-time error here, in ShowAxisStatus or in UpdateMotorStatusLogic jumps to
        ' Exit_Line. One example is CLng failing on a non-numeric MST reply. Axes already shown
        ' keep their new values, and the rest keep the previous tick's.
        On Error GoTo Exit_Line

        ' Only the X status value is kept, because the two global inputs below are read from it.
        mst = ShowAxisStatus("X", PX, PSX, MSTX, txtMSTX, PLimitX, NLimitX, HomeX, AlarmX, DecelX, InPositionX)
        ' External start and emergency stop are reported in the X axis status.
        ExternalStart.BackColor = StatusColor(mst, 16384)
        ' Example: an X status of 49152 (32768 + 16384) turns both panels green; 16384 alone turns
        ' only External Start green.
        EmergencyStop.BackColor = StatusColor(mst, 32768)
        ShowAxisStatus("Y", PY, PSY, MSTY, txtMSTY, PLimitY, NLimitY, HomeY, AlarmY, DecelY, InPositionY)
        ShowAxisStatus("Z", PZ, PSZ, MSTZ, txtMSTZ, PLimitZ, NLimitZ, HomeZ, AlarmZ, DecelZ, InPositionZ)
        ShowAxisStatus("U", PU, PSU, MSTU, txtMSTU, PLimitU, NLimitU, HomeU, AlarmU, DecelU, InPositionU)
        ' Settings are re-read only while the expanded layout is showing; when collapsed, each
        ' tick sends just three queries per axis.
        If settingsExpand Then UpdateMotorStatusLogic()
Exit_Line:
        ' Reached on both the normal path and the error path, so polling resumes and echo comes
        ' back on after a failed round too.
        TimerMST.Enabled = True
        frmMain.CMDEcho = True
    End Sub

    ''' <summary>
    ''' MST bits: 1, 2, 4 moving, 8 alarm, 16 +limit, 32 -limit, 64 home, 128 slow-down, 2048
    ''' in-position (as the test window reads them). Returns the status value.
    ''' </summary>
    Private Function ShowAxisStatus(axis As String, position As TextBox, speed As TextBox, status As TextBox,
                                    statusValue As TextBox, plus As Panel, minus As Panel, home As Panel,
                                    alarm As Panel, slowDown As Panel, inPosition As Panel) As Long
        Dim mst As Long
        ' Sends three queries per axis in a fixed order: position, speed, then status. The
        ' position and speed replies go into their text boxes as received, without parsing.
        position.Text = SendReceiveCommander("P" & axis)
        speed.Text = SendReceiveCommander("PS" & axis)
        ' CLng raises an error if the reply is not numeric. This function has no handler of its
        ' own, so the error passes to the caller's On Error.
        mst = CLng(SendReceiveCommander("MST" & axis))
        statusValue.Text = mst.ToString
        ' Any of the three low bits marks motion. Example: 2 AND 7 = 2 gives MOVING; 2056 AND 7 =
        ' 0 gives IDLE.
        status.Text = If(BitAND(mst, 7) <> 0, "MOVING", "IDLE")
        alarm.BackColor = StatusColor(mst, 8)
        plus.BackColor = StatusColor(mst, 16)
        minus.BackColor = StatusColor(mst, 32)
        home.BackColor = StatusColor(mst, 64)
        slowDown.BackColor = StatusColor(mst, 128)
        ' Example: 2072 (2048 + 16 + 8) turns in-position, plus and alarm green and leaves minus,
        ' home and slow-down white.
        inPosition.BackColor = StatusColor(mst, 2048)
        Return mst
    End Function

    ''' <summary>
    ''' Returns green only when every bit of bit is set in mst, otherwise white; for the single-bit
    ''' masks passed here, that tests just the one bit. Example: mst 24 with bit 16 gives 24 AND 16
    ''' = 16, so green; with bit 32 the result is 0, so white.
    ''' </summary>
    Private Function StatusColor(mst As Long, bit As Long) As Color
        If BitAND(mst, bit) = bit Then Return Color.Green
        Return Color.White
    End Function
End Class
