' Builds text commands starting with SYN for one axis and exchanges them through
' SendReceiveCommander. SyncSourceSet reads the SYNC value, keeps its low four bits and adds 16
' when the form's source selection is index 1. SyncSet writes, and SyncRead queries, a value
' chosen by a mode string.
Imports Commander_Terminal_VB_NET.CommanderModule

Partial Public Class frmDigitalIO
    Inherits System.Windows.Forms.Form

    Public Sub SyncSourceSet(axis As String)
        Dim Command As String
        Dim SyncToSet As Integer
        Dim Source As Integer
        Dim bitsOnly As Integer
        Dim Enable As Boolean

        ' Any axis other than X, Y or Z falls through to the U controls.
        If axis = "X" Then
            Source = SyncSourceX.SelectedIndex
            Enable = SyncEnableX.Checked

        ElseIf axis = "Y" Then
            Source = SyncSourceY.SelectedIndex
            Enable = SyncEnableY.Checked

        ElseIf axis = "Z" Then
            Source = SyncSourceZ.SelectedIndex
            Enable = SyncEnableZ.Checked

        Else
            Source = SyncSourceU.SelectedIndex
            Enable = SyncEnableU.Checked
        End If

        Command = "SYNC" + axis
        ' Example: a reply of 37 masks to 5, and with source index 1 the value written is 16 + 5 =
        ' 21.
        bitsOnly = BitAND(SendReceiveCommander(Command), 15) 'mask off the source part.

        If Source = 1 Then
            SyncToSet = 16
        Else
            SyncToSet = 0
        End If
        SyncToSet = SyncToSet + bitsOnly

        ' Str gives non-negative numbers a leading space, so the text sent looks like "SYNCX= 21".
        Command = "SYNC" + axis + "=" + Str(SyncToSet)
        SendReceiveCommander(Command)
        If Enable = True Then
            Command = "SYNO" + axis
        End If
        SendReceiveCommander(Command)

    End Sub

    Sub SyncSet(Axis As String, Mode As String, InttoSend As Integer)

        Dim Command As String

        Command = "SYN" + Mode + Axis + "=" + Str(InttoSend)
        SendReceiveCommander(Command)
    End Sub

    Sub SyncRead(axis As String, Mode As String, ByRef Reply As Integer)

        Dim Command As String

        Command = "SYN" + Mode + axis

        ' The reply is converted to Integer when it is assigned to the ByRef argument.
        Reply = SendReceiveCommander(Command)
    End Sub

End Class
