''' <summary>
''' A form that controls a device's command buffer through SendReceiveCommander. The checkbox and
''' buttons send fixed commands, setting frmMain.CMDComments first. The load button sends each line
''' of BufferMoves as its own command. A timer polls the buffer status and copies it into the text
''' boxes and the checkbox.
''' </summary>
Public Class frmBuffer


    ''' <summary>
    ''' Applied to the form's size on load.
    ''' </summary>
    Public widthBuffer = 312
    Public heightBuffer = 323
    ' BUFFER ==============================================================================================
    Private Sub BufferEnable_CheckedChanged(sender As Object, e As EventArgs) Handles BufferEnable.CheckedChanged
        Dim SendString As String
        If BufferEnable.Checked Then
            SendString = "BO"
            frmMain.CMDComments = "Enables the buffer operation"
        Else
            SendString = "BF"
            frmMain.CMDComments = "Disables the buffer operation"
        End If

        SendReceiveCommander(SendString)
        Exit Sub

    End Sub

    Private Sub BufferTimer_Tick(sender As Object, e As EventArgs) Handles BufferTimer.Tick

        ' The timer stays off during the poll so ticks can't overlap. Reaching L0 turns it back
        ' on, even after an error.
        BufferTimer.Enabled = False
        ' Echo is suppressed unless CMDtimerEcho is set. L0 always restores it to True.
        If frmMain.CMDtimerEcho = False Then frmMain.CMDEcho = False

        On Error GoTo L0
        Dim SendString As String
        Dim BufferStatus As Long
        Dim BA() As String

        SendString = "BSTAT"
        frmMain.CMDComments = "Request the buffer status"

        ' The reply is read as status:start:end:available, e.g. "1:0:10:90". With fewer fields,
        ' indexing jumps to L0, and boxes already filled keep their new text.
        BA = SendReceiveCommander(SendString).Split(":")

        BufferStart.Text = BA(1)
        BufferEnd.Text = BA(2)
        BufferAvail.Text = BA(3)


        BufferStatus = BA(0)
        ' Changing Checked raises BufferEnable_CheckedChanged, so a polled state change also sends
        ' BO or BF.
        If BufferStatus = 1 Then
            If BufferEnable.Checked = False Then BufferEnable.Checked = True
        Else
            If BufferEnable.Checked = True Then BufferEnable.Checked = False
        End If
L0:
        BufferTimer.Enabled = True
        frmMain.CMDEcho = True

    End Sub

    Private Sub frmBuffer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BufferTimer.Enabled = True

        Me.Height = heightBuffer
        Me.Width = widthBuffer

    End Sub

    Private Sub BSTART_Click(sender As Object, e As EventArgs) Handles BSTART.Click
        Dim SendString As String
        SendString = "BSTART"
        frmMain.CMDComments = "Command start of buffer operation"
        SendReceiveCommander(SendString)

    End Sub

    Private Sub BufferStop_Click(sender As Object, e As EventArgs) Handles BufferStop.Click
        Dim SendString As String
        SendString = "BF"
        frmMain.CMDComments = "Disables the buffer operation"
        SendReceiveCommander(SendString)
    End Sub

    Private Sub BufferLoad_Click(sender As Object, e As EventArgs) Handles BufferLoad.Click
        Dim NumBufferMoves As Integer
        Dim SendString As String
        Dim i As Integer

        NumBufferMoves = BufferMoves.Lines.Count

        If NumBufferMoves = 0 Then
            MsgBox("No buffer moves to load!")
            Exit Sub
        End If

        ' Lines go out in order, blank ones included, and replies are not checked.
        For i = 0 To BufferMoves.Lines.Count - 1
            SendString = BufferMoves.Lines(i).ToString
            SendReceiveCommander(SendString)
        Next i

    End Sub
  
End Class
