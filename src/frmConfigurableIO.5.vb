Partial Public Class frmConfigurableIO
    Inherits Form

	Private Sub OutPolHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutPolHigh.CheckedChanged
        Dim iop As Long
        iop = SendReceiveCommander("IOP")
        ' OR with 2 sets that bit and keeps the other IOP bits read back.
        iop = BitOR(iop, 2)
        SendReceiveCommander("IOP=" & Str(iop))
	End Sub
End Class
