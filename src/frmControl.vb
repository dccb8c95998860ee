' Holds the designer-side declarations of a Windows Forms window: WithEvents fields for its combo
' boxes, text boxes, buttons, panels, radio buttons and check boxes, two width and height pairs,
' and a set of Boolean flags. The constructor runs InitializeComponent before anything else, so
' the controls exist before other code touches these fields. Dispose releases the components
' container first and then lets the base form tear itself down.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports Ionic.Zip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmControl
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any method whose Handles clause names one of these fields is attached to
    ''' the control assigned to it. Assigning a new control moves those handlers off the old
    ''' instance and onto the new one.
    ''' </summary>
    Friend WithEvents HighSpeedCombo As ComboBox
    Friend WithEvents LowSpeedCombo As ComboBox
    Friend WithEvents DecelCombo As ComboBox
    Friend WithEvents AccelCombo As ComboBox
    Friend WithEvents HighSpeedText As TextBox
    Friend WithEvents LowSpeedText As TextBox
    Friend WithEvents AccelText As TextBox
    Friend WithEvents DecelText As TextBox
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can read and change
    ''' these controls without marshalling calls through Invoke.
    ''' </summary>
    Friend WithEvents ControlTimer As System.Windows.Forms.Timer
    Friend WithEvents TargetMoveM As Button
    Friend WithEvents TargetZeroMove As Button
    Friend WithEvents JogMonMinusButton As Button
    Friend WithEvents JogPlusButton As Button
    Friend WithEvents StopDecelButton As Button
    Friend WithEvents StopImmedButton As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TargetMoveP As Button
    Friend WithEvents Panel11 As Panel
    Friend WithEvents rbINC As RadioButton
    Friend WithEvents rbABS As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents btnJogMinus As Button
    Friend WithEvents btnJogPlus As Button
    Friend WithEvents XCheckBox As CheckBox
    Friend WithEvents YCheckBox As CheckBox
    Friend WithEvents ZCheckBox As CheckBox
    Friend WithEvents UCheckBox As CheckBox
    Friend WithEvents XTarget As TextBox
    Friend WithEvents YTarget As TextBox
    Friend WithEvents ZTarget As TextBox
    Friend WithEvents UTarget As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents EO1 As Panel
    Friend WithEvents EO2 As Panel
    Friend WithEvents EO3 As Panel
    Friend WithEvents EO4 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents SCVu As Panel
    Friend WithEvents SCVz As Panel
    Friend WithEvents SCVy As Panel
    Friend WithEvents SCVx As Panel
    Friend WithEvents AdvancedControl As Button
    Friend WithEvents OFTCTarget As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents EnablePolLowX As RadioButton
    Friend WithEvents Label15 As Label
    Friend WithEvents EOBOOTU As ComboBox
    Friend WithEvents EOBOOTZ As ComboBox
    Friend WithEvents EOBOOTY As ComboBox
    Friend WithEvents EOBOOTX As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents AutoSuggSSPDM As CheckBox
    Friend WithEvents TargetMove As Button
    Friend WithEvents ACCrate As Label
    Friend WithEvents DECrate As Label
    Friend WithEvents cbAutoSetSSPDM As CheckBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents btneSTOP As PictureBox
    Friend WithEvents btnProfileBuilder As Button
    Friend WithEvents lblSoftLimit As Label
    Friend WithEvents SFLx As Panel
    Friend WithEvents SFLy As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents SFLz As Panel
    Friend WithEvents SFLu As Panel
    Friend WithEvents btnSoftLimit As Button
    Friend WithEvents cbHomeLowSpeed As CheckBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents CIRTSelect As RadioButton
    Friend WithEvents ARCTSelect As RadioButton
    Friend WithEvents lblHelixWarn As Label

    Dim controlExpand As Boolean

    ''' <summary>
    ''' These four fields have no As clause, so they are typed Object and hold boxed Integers rather
    ''' than Integer values. The two pairs are 485 by 436 and 897 by 514.
    ''' </summary>
    Public widthControl = 485
    Public heightControl = 436
    Public heightExpandControl = 514
    Public widthExpandControl = 897

    Dim HSPDSel As Boolean = False
    Dim LSPDSel As Boolean = False
    Dim ACCSel As Boolean = False
    Dim DECSel As Boolean = False
    Dim timerStep As Integer = 0
    ''' <summary>
    ''' Each axis flag has a matching field ending in old, and both start False. Together they keep
    ''' a current value and a previous value side by side.
    ''' </summary>
    Dim xSel As Boolean = False
    Dim xSelold As Boolean = False
    Dim ySel As Boolean = False
    Dim ySelold As Boolean = False
    Dim zSel As Boolean = False
    Dim zSelold As Boolean = False
    Dim uSel As Boolean = False
    Dim uSelold As Boolean = False
    Private oldT As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' container throws.
        Try
            ' When disposing is False, Dispose was reached from the finalizer, where managed
            ' objects must not be touched. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
