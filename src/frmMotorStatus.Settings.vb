' Keeps the motor controller's per-axis settings (X, Y, Z and U) in step with this form's
' controls, in both directions, by exchanging text commands through SendReceiveCommander. Each
' handler turns one control change into a "NAME=value" write. Some handlers first read the current
' register and change only one bit of it. UpdateMotorStatusLogic goes the other way: it queries
' each setting, decodes the polarity and latch bitmasks, and sets the radio buttons, check boxes
' and combo indexes to match. Assigning a new value to a control during that refresh raises the
' matching CheckedChanged or SelectedIndexChanged handler here, so a refresh can send write
' commands back to the controller.
Partial Public Class frmMotorStatus
    Inherits System.Windows.Forms.Form

#Region "ERC Polarity"

    ''' <summary>
    ''' Sets the U-axis ERC polarity bit by reading the U polarity register, changing it and writing
    ''' it back. Because the whole register is written back, the other polarity bits go back as the
    ''' controller reported them.
    ''' </summary>
    Private Sub ERCPolHighU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCPolHighU.CheckedChanged
        Dim result As Long
        ' The reply is used as a number, so the write below is built from the controller's current
        ' register value and not from the other radio buttons.
        result = SendReceiveCommander("POLU")
        If ERCPolHighU.Checked Then
            ' &H100 is 256, the same bit UpdateMotorStatusLogic tests for ERC polarity. For
            ' example, a read of 40 becomes 296 and is sent as "POLU=296".
            result = BitOR(result, &H100)
        End If
        SendReceiveCommander("POLU=" & result)
    End Sub

#End Region

#Region "INP"

    ''' <summary>
    ''' Sends "INPX=1" when checked and "INPX=0" when not. The refresh reads INPX back and treats
    ''' only a reply of 1 as checked.
    ''' </summary>
    Private Sub EnableINPX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableINPX.CheckedChanged
        Dim cmd As String
        If EnableINPX.Checked Then
            cmd = "INPX=1"
        Else
            cmd = "INPX=0"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the INP enable write. The command string is the only difference.
    ''' </summary>
    Private Sub EnableINPY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableINPY.CheckedChanged
        Dim cmd As String
        If EnableINPY.Checked Then
            cmd = "INPY=1"
        Else
            cmd = "INPY=0"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the INP enable write.
    ''' </summary>
    Private Sub EnableINPZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableINPZ.CheckedChanged
        Dim cmd As String
        If EnableINPZ.Checked Then
            cmd = "INPZ=1"
        Else
            cmd = "INPZ=0"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the INP enable write.
    ''' </summary>
    Private Sub EnableINPU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableINPU.CheckedChanged
        Dim cmd As String
        If EnableINPU.Checked Then
            cmd = "INPU=1"
        Else
            cmd = "INPU=0"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' Sends the combo's zero-based SelectedIndex as the value, so the item order in the list must
    ''' match the controller's numbering. SelectedIndex is -1 when nothing is selected, and that
    ''' would be sent as "ERCPX=-1".
    ''' </summary>
    Private Sub ERCPXCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCPXCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCPXCombo.SelectedIndex
        SendReceiveCommander("ERCPX=" & val)
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the ERCP index write.
    ''' </summary>
    Private Sub ERCPYCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCPYCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCPYCombo.SelectedIndex
        SendReceiveCommander("ERCPY=" & val)
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the ERCP index write.
    ''' </summary>
    Private Sub ERCPZCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCPZCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCPZCombo.SelectedIndex
        SendReceiveCommander("ERCPZ=" & val)
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the ERCP index write.
    ''' </summary>
    Private Sub ERCPUCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCPUCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCPUCombo.SelectedIndex
        SendReceiveCommander("ERCPU=" & val)
    End Sub

    ''' <summary>
    ''' Like the ERCP combos, the selected item's position is the value written. The refresh later
    ''' assigns the controller's ERCD reply back to SelectedIndex, so both directions depend on the
    ''' same item order.
    ''' </summary>
    Private Sub ERCDXCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCDXCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCDXCombo.SelectedIndex
        SendReceiveCommander("ERCDX=" & val)
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the ERCD index write.
    ''' </summary>
    Private Sub ERCDYCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCDYCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCDYCombo.SelectedIndex
        SendReceiveCommander("ERCDY=" & val)
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the ERCD index write.
    ''' </summary>
    Private Sub ERCDZCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCDZCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCDZCombo.SelectedIndex
        SendReceiveCommander("ERCDZ=" & val)
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the ERCD index write.
    ''' </summary>
    Private Sub ERCDUCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERCDUCombo.SelectedIndexChanged
        Dim val As Integer
        val = ERCDUCombo.SelectedIndex
        SendReceiveCommander("ERCDU=" & val)
    End Sub

    ''' <summary>
    ''' Writes zero to the X axis P value. Nothing is read back here, so the form shows the new
    ''' value only when something else queries it.
    ''' </summary>
    Private Sub btnClearX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearX.Click
        SendReceiveCommander("PX=0")
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy, sending "PY=0".
    ''' </summary>
    Private Sub btnClearY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearY.Click
        SendReceiveCommander("PY=0")
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy, sending "PZ=0".
    ''' </summary>
    Private Sub btnClearZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearZ.Click
        SendReceiveCommander("PZ=0")
    End Sub

    ''' <summary>
    ''' This is the U-axis copy, sending "PU=0".
    ''' </summary>
    Private Sub btnClearU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearU.Click
        SendReceiveCommander("PU=0")
    End Sub

    ''' <summary>
    ''' Despite the Enable prefix this control is a combo box, and its index is written as the ERCX
    ''' value. The refresh sets it from the ERCX reply.
    ''' </summary>
    Private Sub EnableERCX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableERCX.SelectedIndexChanged
        Dim val As Integer
        val = EnableERCX.SelectedIndex
        SendReceiveCommander("ERCX=" & val)
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the ERC index write.
    ''' </summary>
    Private Sub EnableERCY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableERCY.SelectedIndexChanged
        Dim val As Integer
        val = EnableERCY.SelectedIndex
        SendReceiveCommander("ERCY=" & val)
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the ERC index write.
    ''' </summary>
    Private Sub EnableERCZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableERCZ.SelectedIndexChanged
        Dim val As Integer
        val = EnableERCZ.SelectedIndex
        SendReceiveCommander("ERCZ=" & val)
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the ERC index write.
    ''' </summary>
    Private Sub EnableERCU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableERCU.SelectedIndexChanged
        Dim val As Integer
        val = EnableERCU.SelectedIndex
        SendReceiveCommander("ERCU=" & val)
    End Sub

    ''' <summary>
    ''' Writes the deceleration type as the combo index. The index is concatenated straight into the
    ''' command with no local variable.
    ''' </summary>
    Private Sub DecelTypeComboX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecelTypeComboX.SelectedIndexChanged
        SendReceiveCommander("SDCX=" & DecelTypeComboX.SelectedIndex)
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the SDC write.
    ''' </summary>
    Private Sub DecelTypeComboY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecelTypeComboY.SelectedIndexChanged
        SendReceiveCommander("SDCY=" & DecelTypeComboY.SelectedIndex)
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the SDC write.
    ''' </summary>
    Private Sub DecelTypeComboZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecelTypeComboZ.SelectedIndexChanged
        SendReceiveCommander("SDCZ=" & DecelTypeComboZ.SelectedIndex)
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the SDC write.
    ''' </summary>
    Private Sub DecelTypeComboU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecelTypeComboU.SelectedIndexChanged
        SendReceiveCommander("SDCU=" & DecelTypeComboU.SelectedIndex)
    End Sub

#End Region


    ''' <summary>
    ''' Reads every setting this form shows from the controller and updates the controls in a fixed
    ''' order: polarity, latch deceleration, ERC combos, INP enables, then deceleration type. Each
    ''' query reply is used as a number, either as a bitmask or as a combo index.
    ''' </summary>
    Private Sub UpdateMotorStatusLogic()
        Dim val As Long
        Dim newval As Integer

        ' Any runtime error, such as a failed query or an index the combo cannot accept, jumps
        ' straight to L0. The remaining controls are then left unchanged, while those already set
        ' keep their new values.
        On Error GoTo L0

        'Axis X
        newval = SendReceiveCommander("POLX")
        'Limit
        If BitAND(newval, 8) = 0 Then
            ' Each polarity bit picks one of a pair of radio buttons: a clear bit selects Low and
            ' a set bit selects High. For example, a POLX reply of 40 (8 + 32) selects high limit
            ' and high alarm polarity and low for home, deceleration, INP and ERC.
            LimPolLowX.Checked = True
        Else
            LimPolHighX.Checked = True
        End If

        'Home
        If BitAND(newval, 16) = 0 Then
            HomePolLowX.Checked = True
        Else
            HomePolHighX.Checked = True
        End If

        'Alarm
        If BitAND(newval, 32) = 0 Then
            AlmPolLowX.Checked = True
        Else
            AlmPolHighX.Checked = True
        End If

        'Deceleration
        If BitAND(newval, 64) = 0 Then
            DecPolLowX.Checked = True
        Else
            DecPolHighX.Checked = True
        End If

        'INP
        If BitAND(newval, 128) = 0 Then
            INPPolLowX.Checked = True
        Else
            INPPolHighX.Checked = True
        End If

        'ERC
        If BitAND(newval, 256) = 0 Then
            ' Bit 256 here is the same bit that ERCPolHighU_CheckedChanged sets with &H100.
            ERCPolLowX.Checked = True
        Else
            ERCPolHighX.Checked = True
        End If

        'Axis Y
        newval = SendReceiveCommander("POLY")
        'Limit
        If BitAND(newval, 8) = 0 Then
            LimPolLowY.Checked = True
        Else
            LimPolHighY.Checked = True
        End If

        'Home
        If BitAND(newval, 16) = 0 Then
            HomePolLowY.Checked = True
        Else
            HomePolHighY.Checked = True
        End If

        'Alarm
        If BitAND(newval, 32) = 0 Then
            AlmPolLowY.Checked = True
        Else
            AlmPolHighY.Checked = True
        End If

        'Deceleration
        If BitAND(newval, 64) = 0 Then
            DecPolLowY.Checked = True
        Else
            DecPolHighY.Checked = True
        End If

        'INP
        If BitAND(newval, 128) = 0 Then
            INPPolLowY.Checked = True
        Else
            INPPolHighY.Checked = True
        End If

        'ERC
        If BitAND(newval, 256) = 0 Then
            ERCPolLowY.Checked = True
        Else
            ERCPolHighY.Checked = True
        End If

        'Axis Z
        newval = SendReceiveCommander("POLZ")
        'Limit
        If BitAND(newval, 8) = 0 Then
            LimPolLowZ.Checked = True
        Else
            LimPolHighZ.Checked = True
        End If

        'Home
        If BitAND(newval, 16) = 0 Then
            HomePolLowZ.Checked = True
        Else
            HomePolHighZ.Checked = True
        End If

        'Alarm
        If BitAND(newval, 32) = 0 Then
            AlmPolLowZ.Checked = True
        Else
            AlmPolHighZ.Checked = True
        End If

        'Deceleration
        If BitAND(newval, 64) = 0 Then
            DecPolLowZ.Checked = True
        Else
            DecPolHighZ.Checked = True
        End If

        'INP
        If BitAND(newval, 128) = 0 Then
            INPPolLowZ.Checked = True
        Else
            INPPolHighZ.Checked = True
        End If

        'ERC
        If BitAND(newval, 256) = 0 Then
            ERCPolLowZ.Checked = True
        Else
            ERCPolHighZ.Checked = True
        End If

        'Axis U
        newval = SendReceiveCommander("POLU")
        'Limit
        If BitAND(newval, 8) = 0 Then
            LimPolLowU.Checked = True
        Else
            LimPolHighU.Checked = True
        End If

        'Home
        If BitAND(newval, 16) = 0 Then
            HomePolLowU.Checked = True
        Else
            HomePolHighU.Checked = True
        End If

        'Alarm
        If BitAND(newval, 32) = 0 Then
            AlmPolLowU.Checked = True
        Else
            AlmPolHighU.Checked = True
        End If

        'Deceleration
        If BitAND(newval, 64) = 0 Then
            DecPolLowU.Checked = True
        Else
            DecPolHighU.Checked = True
        End If

        'INP
        If BitAND(newval, 128) = 0 Then
            INPPolLowU.Checked = True
        Else
            INPPolHighU.Checked = True
        End If

        'ERC
        If BitAND(newval, 256) = 0 Then
            ERCPolLowU.Checked = True
        Else
            ERCPolHighU.Checked = True
        End If

#Region "Latch Deceleration"

        'Axis X
        newval = SendReceiveCommander("SDEX")
        ' Bit 1 drives the Enable box and bit 2 drives the Latch box. A reply of 3 checks both,
        ' and a reply of 2 checks only Latch. Changing either box here fires its CheckedChanged
        ' handler, which reads SDEX again and writes it back.
        If BitAND(newval, 1) = 0 Then
            EnableSDX.Checked = False
        Else
            EnableSDX.Checked = True
        End If
        If BitAND(newval, 2) = 0 Then
            LatchSDX.Checked = False
        Else
            LatchSDX.Checked = True
        End If

        'Axis Y
        newval = SendReceiveCommander("SDEY")
        ' This is the Y-axis copy of the SDE bit decoding.
        If BitAND(newval, 1) = 0 Then
            EnableSDY.Checked = False
        Else
            EnableSDY.Checked = True
        End If
        If BitAND(newval, 2) = 0 Then
            LatchSDY.Checked = False
        Else
            LatchSDY.Checked = True
        End If

        'Axis Z
        newval = SendReceiveCommander("SDEZ")
        ' This is the Z-axis copy of the SDE bit decoding.
        If BitAND(newval, 1) = 0 Then
            EnableSDZ.Checked = False
        Else
            EnableSDZ.Checked = True
        End If
        If BitAND(newval, 2) = 0 Then
            LatchSDZ.Checked = False
        Else
            LatchSDZ.Checked = True
        End If

        'Axis U
        newval = SendReceiveCommander("SDEU")
        ' This is the U-axis copy of the SDE bit decoding.
        If BitAND(newval, 1) = 0 Then
            EnableSDU.Checked = False
        Else
            EnableSDU.Checked = True
        End If
        If BitAND(newval, 2) = 0 Then
            LatchSDU.Checked = False
        Else
            LatchSDU.Checked = True
        End If

#End Region

#Region "ERC Output"

        ' A combo whose list is open is skipped, so the refresh does not change the item the user
        ' is choosing. It is updated on a later refresh once the list closes.
        If EnableERCX.DroppedDown = False Then
            val = SendReceiveCommander("ERCX")
            ' The reply becomes the selected index directly. A value outside -1 to Items.Count - 1
            ' raises an error, which ends the refresh at L0.
            EnableERCX.SelectedIndex = val
        End If

        If EnableERCY.DroppedDown = False Then
            val = SendReceiveCommander("ERCY")
            EnableERCY.SelectedIndex = val
        End If

        If EnableERCZ.DroppedDown = False Then
            val = SendReceiveCommander("ERCZ")
            EnableERCZ.SelectedIndex = val
        End If

        If EnableERCU.DroppedDown = False Then
            val = SendReceiveCommander("ERCU")
            EnableERCU.SelectedIndex = val
        End If

        ' The ERCP combos follow the same skip-if-open and index rule as the ERC combos above.
        If ERCPXCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCPX")
            ERCPXCombo.SelectedIndex = val
        End If

        If ERCPYCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCPY")
            ERCPYCombo.SelectedIndex = val
        End If

        If ERCPZCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCPZ")
            ERCPZCombo.SelectedIndex = val
        End If

        If ERCPUCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCPU")
            ERCPUCombo.SelectedIndex = val
        End If

        ' The ERCD combos follow the same rule, so their item order must match the numbers the
        ' controller returns.
        If ERCDXCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCDX")
            ERCDXCombo.SelectedIndex = val
        End If

        If ERCDYCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCDY")
            ERCDYCombo.SelectedIndex = val
        End If

        If ERCDZCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCDZ")
            ERCDZCombo.SelectedIndex = val
        End If

        If ERCDUCombo.DroppedDown = False Then
            val = SendReceiveCommander("ERCDU")
            ERCDUCombo.SelectedIndex = val
        End If

#End Region

        'INP Sig
        val = SendReceiveCommander("INPX")
        ' Only a reply of exactly 1 checks the box. A reply of 0, or any other number, clears it.
        If val = 1 Then
            EnableINPX.Checked = True
        Else
            EnableINPX.Checked = False
        End If

        val = SendReceiveCommander("INPY")
        If val = 1 Then
            EnableINPY.Checked = True
        Else
            EnableINPY.Checked = False
        End If

        val = SendReceiveCommander("INPZ")
        If val = 1 Then
            EnableINPZ.Checked = True
        Else
            EnableINPZ.Checked = False
        End If

        val = SendReceiveCommander("INPU")
        If val = 1 Then
            EnableINPU.Checked = True
        Else
            EnableINPU.Checked = False
        End If
        ' The deceleration type combos are refreshed last and are also skipped while their list is
        ' open.
        If DecelTypeComboX.DroppedDown = False Then
            val = SendReceiveCommander("SDCX")
            DecelTypeComboX.SelectedIndex = val
        End If
        If DecelTypeComboY.DroppedDown = False Then
            val = SendReceiveCommander("SDCY")
            DecelTypeComboY.SelectedIndex = val
        End If
        If DecelTypeComboZ.DroppedDown = False Then
            val = SendReceiveCommander("SDCZ")
            DecelTypeComboZ.SelectedIndex = val
        End If
        If DecelTypeComboU.DroppedDown = False Then
            val = SendReceiveCommander("SDCU")
            DecelTypeComboU.SelectedIndex = val
        End If

' L0 is the common exit for both normal completion and the error jump. No error is reported to the
' caller.
L0:
    End Sub

#Region "Latch Deceleration"

    ''' <summary>
    ''' Sets or clears bit 1 of the X latch deceleration register. Starting from a read of 2,
    ''' checking writes 3 (2 OR 1).
    ''' </summary>
    Private Sub EnableSDX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableSDX.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEX")
        If EnableSDX.Checked = True Then
            ' OR sets bit 1 and keeps every other bit that was read.
            newval = BitOR(newval, 1)
        Else
            ' AND with 2 keeps only bit 2, which clears bit 1 and any higher bits. A read of 3
            ' becomes 2.
            newval = BitAND(newval, 2)
        End If
        SendReceiveCommander("SDEX=" & (newval))

    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the SDE enable-bit update.
    ''' </summary>
    Private Sub EnableSDY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableSDY.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEY")
        If EnableSDY.Checked = True Then
            newval = BitOR(newval, 1)
        Else
            newval = BitAND(newval, 2)
        End If
        SendReceiveCommander("SDEY=" & (newval))

    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the SDE enable-bit update.
    ''' </summary>
    Private Sub EnableSDZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableSDZ.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEZ")
        If EnableSDZ.Checked = True Then
            newval = BitOR(newval, 1)
        Else
            newval = BitAND(newval, 2)
        End If
        SendReceiveCommander("SDEZ=" & (newval))
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the SDE enable-bit update.
    ''' </summary>
    Private Sub EnableSDU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableSDU.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEU")
        If EnableSDU.Checked = True Then
            newval = BitOR(newval, 1)
        Else
            newval = BitAND(newval, 2)
        End If
        SendReceiveCommander("SDEU=" & (newval))

    End Sub

    ''' <summary>
    ''' Sets or clears bit 2 of the same register that the Enable box uses. Reading first keeps the
    ''' enable bit: from a read of 1, checking writes 3 (1 OR 2).
    ''' </summary>
    Private Sub LatchSDX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchSDX.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEX")
        If LatchSDX.Checked = True Then
            newval = BitOR(newval, 2)
        Else
            ' AND with 1 keeps only the enable bit. A read of 3 becomes 1.
            newval = BitAND(newval, 1)
        End If
        SendReceiveCommander("SDEX=" & (newval))
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy of the SDE latch-bit update.
    ''' </summary>
    Private Sub LatchSDY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchSDY.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEY")
        If LatchSDY.Checked = True Then
            newval = BitOR(newval, 2)
        Else
            newval = BitAND(newval, 1)
        End If
        SendReceiveCommander("SDEY=" & (newval))
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy of the SDE latch-bit update.
    ''' </summary>
    Private Sub LatchSDZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchSDZ.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEZ")
        If LatchSDZ.Checked = True Then
            newval = BitOR(newval, 2)
        Else
            newval = BitAND(newval, 1)
        End If
        SendReceiveCommander("SDEZ=" & (newval))
    End Sub

    ''' <summary>
    ''' This is the U-axis copy of the SDE latch-bit update.
    ''' </summary>
    Private Sub LatchSDU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatchSDU.CheckedChanged
        Dim newval As Long

        newval = SendReceiveCommander("SDEU")
        If LatchSDU.Checked = True Then
            newval = BitOR(newval, 2)
        Else
            newval = BitAND(newval, 1)
        End If
        SendReceiveCommander("SDEU=" & (newval))
    End Sub

    Private Sub btnSoftLimitSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftLimitSet.Click
        ' ShowDialog opens frmSoftlimits modally, so this handler does not return until that form
        ' closes.
        frmSoftlimits.ShowDialog()
    End Sub

    Private Sub btnSoftLimitStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftLimitStatus.Click
        ' Toggles whether softLimitStatusForm is embedded in frmMain. viewSoftLimitStatus records
        ' the current state, and the menu check and button colour are kept in step with it.
        If Not viewSoftLimitStatus Then
            viewSoftLimitStatus = True
            ' A Form must have TopLevel set to False before it can be added to another control's
            ' Controls collection. Otherwise the Add call raises an error.
            softLimitStatusForm.TopLevel = False
            frmMain.Controls.Add(softLimitStatusForm)
            softLimitStatusForm.Show()
            softLimitStatusForm.Top = 67
            softLimitStatusForm.BringToFront()
            frmMain.SoftLimitStatusToolStripMenuItem.Checked = True
            btnSoftLimitStatus.BackColor = Color.LightGreen
        Else
            viewSoftLimitStatus = False
            ' Hiding removes the form from frmMain's controls. The next click sets it up and adds
            ' it again.
            frmMain.Controls.Remove(softLimitStatusForm)
            frmMain.SoftLimitStatusToolStripMenuItem.Checked = False
            btnSoftLimitStatus.BackColor = Color.LightGray
        End If
    End Sub

#End Region

#Region "Changes to User Soft Limit"

    ''' <summary>
    ''' Unchecked sends "SFLX=0" and checked sends "SFLX=1". No refresh in this class reads SFLX
    ''' back.
    ''' </summary>
    Private Sub SFLx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFLx.CheckedChanged
        Dim cmd As String
        If SFLx.Checked = False Then
            cmd = "SFLX=0"
        Else
            cmd = "SFLX=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' This is the Y-axis copy, sending "SFLY=0" or "SFLY=1".
    ''' </summary>
    Private Sub SFLy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFLy.CheckedChanged
        Dim cmd As String
        If SFLy.Checked = False Then
            cmd = "SFLY=0"
        Else
            cmd = "SFLY=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' This is the Z-axis copy, sending "SFLZ=0" or "SFLZ=1".
    ''' </summary>
    Private Sub SFLz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFLz.CheckedChanged
        Dim cmd As String
        If SFLz.Checked = False Then
            cmd = "SFLZ=0"
        Else
            cmd = "SFLZ=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

    ''' <summary>
    ''' This is the U-axis copy, sending "SFLU=0" or "SFLU=1".
    ''' </summary>
    Private Sub SFLu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFLu.CheckedChanged
        Dim cmd As String
        If SFLu.Checked = False Then
            cmd = "SFLU=0"
        Else
            cmd = "SFLU=1"
        End If
        SendReceiveCommander(cmd)
    End Sub

#End Region

#Region "TBD"

    Private Sub cbTBD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTBD.SelectedIndexChanged
        Dim val As Integer
        val = cbTBD.SelectedIndex
        ' Sends the selected index as the MSR value, joined with + and ToString. An empty
        ' selection would send "MSR=-1".
        SendReceiveCommander("MSR=" + (val.ToString))
    End Sub

#End Region

End Class
