Partial Public Class frmConfigurableIO
    Inherits Form

	Private Sub OutPolHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutPolHigh.CheckedChanged
        Dim iop As Long
        iop = SendReceiveCommander("IOP")
        ' OR with 2 sets that bit and keeps the other IOP bits read back.
        iop = BitOR(iop, 2)
        SendReceiveCommander("IOP=" & Str(iop))
	End Sub
    Private Sub OutPolLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutPolLow.CheckedChanged
        Dim iop As Long
        ' Only the button being checked writes; the one being cleared also raises this event.
        If Not OutPolLow.Checked Then Exit Sub
        iop = SendReceiveCommander("IOP")
        iop = BitAND(iop, &HFFFFFFFDL)
        SendReceiveCommander("IOP=" & Str(iop))
    End Sub

    Private Sub InPolHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InPolHigh.CheckedChanged
        Dim iop As Long
        ' Only the button being checked writes; the one being cleared also raises this event.
        If Not InPolHigh.Checked Then Exit Sub
        iop = SendReceiveCommander("IOP")
        iop = BitOR(iop, 1)
        SendReceiveCommander("IOP=" & Str(iop))
    End Sub

    Private Sub InPolLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InPolLow.CheckedChanged
        Dim iop As Long
        ' Only the button being checked writes; the one being cleared also raises this event.
        If Not InPolLow.Checked Then Exit Sub
        iop = SendReceiveCommander("IOP")
        iop = BitAND(iop, &HFFFFFFFEL)
        SendReceiveCommander("IOP=" & Str(iop))
    End Sub

    ''' <summary>
    ''' IOBOOT7 to IOBOOT32: the same read-modify-write of IOBOOT as IOBOOT1 to IOBOOT6, on the
    ''' box's own bit (n-1 for IOBOOTn).
    ''' </summary>
    Private Sub IOBOOTn_CheckedChanged(sender As Object, e As EventArgs) Handles IOBOOT7.CheckedChanged, IOBOOT8.CheckedChanged, IOBOOT9.CheckedChanged, IOBOOT10.CheckedChanged, IOBOOT11.CheckedChanged, IOBOOT12.CheckedChanged, IOBOOT13.CheckedChanged, IOBOOT14.CheckedChanged, IOBOOT15.CheckedChanged, IOBOOT16.CheckedChanged, IOBOOT17.CheckedChanged, IOBOOT18.CheckedChanged, IOBOOT19.CheckedChanged, IOBOOT20.CheckedChanged, IOBOOT21.CheckedChanged, IOBOOT22.CheckedChanged, IOBOOT23.CheckedChanged, IOBOOT24.CheckedChanged, IOBOOT25.CheckedChanged, IOBOOT26.CheckedChanged, IOBOOT27.CheckedChanged, IOBOOT28.CheckedChanged, IOBOOT29.CheckedChanged, IOBOOT30.CheckedChanged, IOBOOT31.CheckedChanged, IOBOOT32.CheckedChanged
        Dim box As CheckBox = CType(sender, CheckBox)
        Dim bit As Long = 1L << (CInt(box.Name.Substring(6)) - 1)
        Dim pm As Long
        pm = SendReceiveCommander("IOBOOT")
        If box.Checked Then
            pm = BitOR(pm, bit)
        Else
            pm = BitAND(pm, &HFFFFFFFFL Xor bit)
        End If
        SendReceiveCommander("IOBOOT=" & Str(pm))
    End Sub

    Private Sub PerformStore_Click(sender As Object, e As EventArgs) Handles PerformStore.Click
        SendReceiveCommander("STORE")
        MessageBox.Show("Settings stored to Flash.  Restart may be required before some settings take effect.", "Store to Flash", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Shows or hides the settings: the power-on boxes (read from IOBOOT), the polarity buttons
    ''' (read from IOP) and the store button. A serial link below 57600 baud keeps them hidden, as
    ''' in the other panels; a 4EX keeps lines 27 to 32 hidden.
    ''' </summary>
    Private Sub Settings_Click(sender As Object, e As EventArgs) Handles Settings.Click
        If Not settingExpand AndAlso communicationType = 2 AndAlso baud < 57600 Then
            ToolTip1.SetToolTip(Settings, "Baud rate must be 57600 or larger to use advanced controls")
            Exit Sub
        End If
        settingExpand = Not settingExpand
        For i As Integer = 1 To 32
            Dim box As Control = Controls("IOBOOT" & i)
            box.Visible = settingExpand AndAlso Not (i > 26 AndAlso frmMain.CMDDeviceType = "4EX")
            box.Enabled = settingExpand
        Next
        For Each item As Control In {Label33, Label34, InPolHigh, InPolLow, OutPolHigh, OutPolLow, PerformStore}
            item.Visible = settingExpand
        Next
        PerformStore.Enabled = settingExpand
        If settingExpand Then
            Dim iop As Long = SendReceiveCommander("IOP")
            If BitAND(iop, 1) = 1 Then InPolHigh.Checked = True Else InPolLow.Checked = True
            If BitAND(iop, 2) = 2 Then OutPolHigh.Checked = True Else OutPolLow.Checked = True
            IOBOOT()
        End If
    End Sub
End Class
