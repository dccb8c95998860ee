Imports System.ComponentModel
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMotorStatus
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables"
    ''' <summary>
    ''' Starts at 0, as every Integer field does until it is assigned.
    ''' </summary>
    Private timerStep As Integer
    ''' <summary>
    ''' Starts False until it is assigned.
    ''' </summary>
    Private settingsExpand As Boolean

#End Region

#Region "General Form"
    ''' <summary>
    ''' Declared with no As clause, so both fields are typed Object. Arithmetic or comparisons on
    ''' them are bound at run time rather than checked when compiling. Being Public, they can be
    ''' changed by any code that holds this form instance.
    ''' </summary>
    Public widthStatus = 541, widthExpandStatus = 770
    ''' <summary>
    ''' Like the width pair, these have no As clause, so each is an Object. The collapsed and
    ''' expanded sizes are the form's minimum and maximum sizes.
    ''' </summary>
    Public heightStatus = 207, heightExpandStatus = 357
#End Region

End Class
