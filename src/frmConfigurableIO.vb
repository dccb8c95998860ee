' Declares the controls and layout fields of a Windows Forms dialog whose code is split across
' partial class files. It holds twenty-two check boxes numbered 11 to 32, two buttons, two labels,
' and two panels that each hold a High/Low radio-button pair for input and output polarity. The
' constructor runs InitializeComponent before anything else, and Dispose releases the designer's
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigurableIO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in this partial class bind to these check boxes through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents IOBOOT11 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT12 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT13 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT14 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT15 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT16 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT17 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT18 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT19 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT20 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT21 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT22 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT23 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT24 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT25 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT26 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT27 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT28 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT29 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT30 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT31 As System.Windows.Forms.CheckBox
    Friend WithEvents IOBOOT32 As System.Windows.Forms.CheckBox
    Friend WithEvents PerformStore As System.Windows.Forms.Button
    Friend WithEvents Settings As System.Windows.Forms.Button
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    ''' <summary>
    ''' Each polarity pair sits in its own panel because Windows Forms makes radio buttons in one
    ''' container mutually exclusive, so sharing a panel would allow only one of the four to be
    ''' selected.
    ''' </summary>
    Friend WithEvents Panel5 As Panel
    Friend WithEvents InPolHigh As RadioButton
    Friend WithEvents InPolLow As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents OutPolHigh As RadioButton
    Friend WithEvents OutPolLow As RadioButton

    Dim settingExpand As Boolean
    ''' <summary>
    ''' With no As clause these fields are typed Object, so 382 and 318 are stored as boxed
    ''' Integers.
    ''' </summary>
    Public widthConfigIO = 382
    Public heightConfigIO = 318

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws, and the components are released only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
