' Declares the designer-managed half of a Windows Forms window: its labels and button, size
' settings, an expand flag, focus-sync flags and a reply string, with a constructor that builds
' the controls through InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDigitalIO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' Components are released only on explicit disposal, not from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblPWM1 As System.Windows.Forms.Label
    Friend WithEvents lblPWM2 As System.Windows.Forms.Label

    Private timerStep As Integer
    Private digitalIOExpand As Boolean
    ''' <summary>
    ''' Declared without an As clause, so these are typed Object.
    ''' </summary>
    Public widthDIO = 300, widthExpandDIO = 850, heightDIO = 239, heightExpandDIO = 400

    Public SYncWindMinMAxFocus As Boolean
    Public SyncPositionHasFocus As Boolean

    Public OKreply As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
