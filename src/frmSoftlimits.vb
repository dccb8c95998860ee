Public Class frmSoftlimits

    ' Function in this module by default write to axis X
    Dim Axis As String = "X"
    ''' <summary>
    ''' While True, UpdateCommanderSettingsDisplay does nothing. This matters because
    ''' cbAxis.SelectedIndex = 0 fires its handler before cbSource and cbMethod have any items.
    ''' </summary>
    Dim FormLoading As Boolean = True
    ' Description of each varible is provided where its first used 
    Dim SFLP As Int64
    Dim SFLN As Int64
    ''' <summary>
    ''' These are passed ByRef to String parameters, so the reply text is converted into these typed
    ''' fields when the call returns.
    ''' </summary>
    Dim SFLSD As Byte
    Dim SFLSO As Byte
    Dim Dummy As String

    ' This subroutine is called when the form is loaded
    Private Sub frmSoftlimits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clear position 
        txtPosition.Text = 0

        ' Fill in combobox dropdowns 
        cbAxis.Items.Clear()
        ' Item order must match indexToAxis, and the EO commands use index + 1. For example, X is
        ' EO1 and U is EO4.
        cbAxis.Items.Add("X")
        cbAxis.Items.Add("Y")
        cbAxis.Items.Add("Z")
        cbAxis.Items.Add("U")
        cbAxis.DropDownStyle = ComboBoxStyle.DropDownList
        ' Setting the index here already runs cbAxis_SelectedIndexChanged, which reads the values
        ' for X. The display is skipped because FormLoading is still True.
        cbAxis.SelectedIndex = 0

        cbSource.Items.Clear()
        cbSource.Items.Add("Pulse")
        cbSource.Items.Add("Encoder")
        cbSource.DropDownStyle = ComboBoxStyle.DropDownList

        cbMethod.Items.Clear()
        ' Item order is the value sent to SFLSD: Immediate = 0, Decelerate = 1.
        cbMethod.Items.Add("Immediate Stop")
        cbMethod.Items.Add("Decelerate Stop")
        cbMethod.DropDownStyle = ComboBoxStyle.DropDownList

        ' Display values from the Commander 
        GetValuesfromCommander()

        ' Enable updating 
        TimerSL.Enabled = True

        ' Form has now initialized 
        FormLoading = False
        UpdateCommanderSettingsDisplay()

    End Sub

    ' Setting is changed in the combobox 
    Private Sub cbSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSource.SelectedIndexChanged
        Dim Reply = ""
        ' The index is sent as the value, so item order must stay Pulse = 0, Encoder = 1. SFLSO
        ' also decides whether the timer, Clear and the set buttons use P or E.
        SFLSO = cbSource.SelectedIndex
        WriteToCommander("SFLSO" & Axis & "=" & SFLSO, Reply)
    End Sub

    ' Send command to Commander and read reply 
    ' Use the Axis variable 
    Sub ReadFromCommander(ByVal Command As String, ByRef Reply As String)
        Dim re As String

        ' The axis letter is appended to the command. For example, "SFLN" with axis X sends
        ' "SFLNX".
        re = SendReceiveCommander(Command + Axis)
        ' Substring(0) is the whole reply, so only a reply that is exactly "?" is reported.
        If re.Substring(0) = "?" Then
            Dim gg As String = Command + Axis
            MsgBox(re + "   " + gg + "     " + Axis)
        End If
        Reply = re
    End Sub
    Function SendCommandReadValue(ByVal CommandStr As String, ByVal AxisStr As String, ByVal CommentStr As String) As String
        ' Set the CMDComments string to be used as comment to display in the SEND window
        frmMain.CMDComments = CommentStr
        SendCommandReadValue = SendReceiveCommander(String.Format("{0}{1}", CommandStr, AxisStr))
    End Function

    ' Send command to Commander and read reply 
    Public Sub WriteToCommander(ByVal Command As String, ByRef Reply As String)
        Dim re As String

        re = SendReceiveCommander(Command)
        If re.Substring(0) = "?" Then
            MsgBox(re + "   " + Command + "     " + Axis)
        End If
        Reply = re
    End Sub

    ' Change axis using combobox 
    Sub indexToAxis(ByVal index As Integer)
        Select Case index
            Case 0
                Axis = "X"
            Case 1
                Axis = "Y"
            Case 2
                Axis = "Z"
            Case 3
                Axis = "U"
        End Select
    End Sub

    ' Axis setting is changed in combobox 
    Private Sub cbAxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAxis.SelectedIndexChanged
        indexToAxis(cbAxis.SelectedIndex)
        GetValuesfromCommander()
        UpdateCommanderSettingsDisplay()
    End Sub

    ' Initially read values from the commander 
    Sub GetValuesfromCommander()
        ReadFromCommander("SFLN", SFLN)
        ReadFromCommander("SFLP", SFLP)
        ReadFromCommander("SFLSD", SFLSD)
        ReadFromCommander("SFLSO", SFLSO)
    End Sub

    ' Update actual settings in GUI, only if form is finished initializing 
    Sub UpdateCommanderSettingsDisplay()
        If FormLoading = False Then
            txtSFLN.Text = SFLN
            txtSFLP.Text = SFLP
            ' Setting SelectedIndex raises cbMethod_SelectedIndexChanged, and likewise for
            ' cbSource below, so every refresh writes SFLSD and SFLSO back to the controller. If
            ' the index is unchanged, no event fires and nothing is written.
            cbMethod.SelectedIndex = SFLSD
            cbSource.SelectedIndex = SFLSO
        End If
    End Sub

    ' Timer tick 
    Private Sub TimerSL_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSL.Tick
        Dim Position As Int64
        Dim AxisNo As Integer
        ' Echo is off only for the polling and is turned back on at the end of the tick.
        frmMain.CMDEcho = False
        ' Read position 
        If SFLSO = 0 Then
            ReadFromCommander("P", Position)
        Else
            ReadFromCommander("E", Position)
        End If
        txtPosition.Text = Position

        ' Read EO 
        AxisNo = (cbAxis.SelectedIndex) + 1
        ' Position is reused to hold the enable output state. A reply of 1 shows red.
        Position = SendReceiveCommander("EO" & AxisNo)
        If Position = 1 Then
            EO.BackColor = Color.Red
        Else
            EO.BackColor = Color.White
        End If
        frmMain.CMDEcho = True
    End Sub

    ' Close form 
    Private Sub frmSoftlimits_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Disable updating 
        TimerSL.Enabled = False
    End Sub

    ' Setting is changed in the combobox 
    Private Sub cbMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMethod.SelectedIndexChanged
        Dim Reply = ""
        SFLSD = cbMethod.SelectedIndex
        WriteToCommander("SFLSD" & Axis & "=" & SFLSD, Reply)
    End Sub

    ' Button clicked  
    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        Dim Reply = ""
        If SFLSO = 0 Then
            WriteToCommander("P" + Axis + "=0", Reply)
        Else
            WriteToCommander("E" + Axis + "=0", Reply)
        End If

    End Sub

    ' Set P positive limit using current value 
    Private Sub SetP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetP.Click
        Dim Reply = ""
        If SFLSO = 0 Then
            ' The limit is taken from the same counter the position box shows.
            ReadFromCommander("P", SFLP)
        Else
            ReadFromCommander("E", SFLP)
        End If
        txtSFLP.Text = SFLP
        WriteToCommander("SFLP" & Axis & "=" & SFLP, Reply)
        End Sub

    ' Set P negative limit using current value 
    Private Sub SetN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetN.Click
        Dim Reply = ""
        If SFLSO = 0 Then
            ReadFromCommander("P", SFLN)
        Else
            ReadFromCommander("E", SFLN)
        End If

        txtSFLN.Text = SFLN
        WriteToCommander("SFLN" & Axis & "=" & SFLN, Reply)
    End Sub

    ' Negative limit is set in the textbox using computer keyboard, and followed by pressing return 
    Private Sub txtSFLN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSFLN.KeyDown
        Dim Reply = ""
        If e.KeyCode = Keys.Enter Then
            ' The text is converted to Int64 here. LostFocus also writes, so pressing Enter and
            ' then leaving the box sends the limit twice.
            Try
                SFLN = txtSFLN.Text
            Catch ex As InvalidCastException
                Exit Sub
            End Try
            WriteToCommander("SFLN" & Axis & "=" & SFLN, Reply)
        End If
    End Sub

    ' Negative limit is written when the textbox loses focus 
    Private Sub txtSFLN_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSFLN.LostFocus
        Dim Reply = ""
        Try
            SFLN = txtSFLN.Text
        Catch ex As InvalidCastException
            Exit Sub
        End Try
        WriteToCommander("SFLN" & Axis & "=" & SFLN, Reply)
    End Sub

    ' Positive limit is set in the textbox using computer keyboard, and followed by pressing return 
    Private Sub txtSFLP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSFLP.KeyDown
        Dim Reply = ""
        If e.KeyCode = Keys.Enter Then
            Try
                SFLP = txtSFLP.Text
            Catch ex As InvalidCastException
                Exit Sub
            End Try
            WriteToCommander("SFLP" & Axis & "=" & SFLP, Reply)
        End If
    End Sub

    ' Positive limit is written when the textbox loses focus 
    Private Sub txtSFLP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSFLP.LostFocus
        Dim Reply = ""
        Try
            SFLP = txtSFLP.Text
        Catch ex As InvalidCastException
            Exit Sub
        End Try
        WriteToCommander("SFLP" & Axis & "=" & SFLP, Reply)
    End Sub

    ' Mouse down is used to jog positive until the mouse button is released 
    Private Sub JogPlusButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogPlusButton.MouseDown
        Dim Reply = ""
        ' The jog keeps running until MouseUp sends STOP for the same axis.
        WriteToCommander("J" + Axis + "+", Reply)
    End Sub

    ' Mouse up is used to stop jog when the mouse button is released 
    Private Sub JogPlusButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogPlusButton.MouseUp
        Dim Reply = ""
        WriteToCommander("STOP" + Axis, Reply)
    End Sub

    ' Mouse down is used to jog negative until the mouse button is released 
    Private Sub JogMonMinusButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogMonMinusButton.MouseDown
        Dim Reply = ""
        WriteToCommander("J" + Axis + "-", Reply)
    End Sub

    ' Mouse up is used to stop jog when the mouse button is released 
    Private Sub JogMonMinusButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogMonMinusButton.MouseUp
        Dim Reply = ""
        WriteToCommander("STOP" + Axis, Reply)
    End Sub

    ' Toggle Enable Output for the selected axis 
    Private Sub EO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EO.Click
        Dim AxisNo As Integer
        AxisNo = (cbAxis.SelectedIndex) + 1
        ' The current state is read first and the opposite value is written, so each click toggles
        ' the output.
        If (CInt(SendReceiveCommander("EO" & AxisNo)) = 1) Then
            WriteToCommander("EO" & AxisNo & "=0", Dummy)
        Else
            WriteToCommander("EO" & AxisNo & "=1", Dummy)
        End If
    End Sub
End Class
