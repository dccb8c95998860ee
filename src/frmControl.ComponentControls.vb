Partial Public Class frmControl
    Inherits System.Windows.Forms.Form

#Region " Component Controls"
#End Region
End Class
