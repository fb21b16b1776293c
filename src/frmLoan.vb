Imports COMMON.COMMON
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLoan
    Inherits COMMON.frmLTBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Panel1 As Panel

    ''' <summary>
    ''' As an Integer it starts at 0, not at a "no loan" marker, so it cannot by itself show whether
    ''' a loan has been loaded.
    ''' </summary>
    Friend CurrentLoanIndex As Integer      'Stores the current index for the displayed loan
    ''' <summary>
    ''' Declared without New, this is Nothing until something assigns it. Code that reads it before
    ''' the form is given its list has to allow for that.
    ''' </summary>
    Friend LoanNums As List(Of String)      'Contains a list of all the loan numbers
    Private CurrentLoan As classLoan        'object for the current loan
    ''' <summary>
    ''' This is a separate reference from CurrentLoan. Both start as Nothing, and nothing here links
    ''' them.
    ''' </summary>
    Private loanAfterEdit As classLoan

    ''' <summary>
    ''' These flags all start False, so any guard built on them is off until code sets it.
    ''' </summary>
    Private formSetting As Boolean = False
    Private stopLoanDateInput As Boolean = False
    Private blnMaskChange As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control. Until it assigns them, every
    ''' WithEvents field below is Nothing and no Handles-clause handler is attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Under Mono a window made before its MDI parent is set (as Load sets it) is never shown
        ' right and its stale window ends the program on closing; so the parent is set here,
        ' before the window is made (see frmFrontPage.New).
        Me.MdiParent = frmMain
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed parts are released only on an explicit Dispose, when disposing is True. On the
        ' finalizer path, other managed objects may already be finalized and must not be touched.
        ' components stays Nothing when the designer adds no container-held parts, so it is
        ' checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must run in both cases so its window handle and its own resources are
        ' released. Skipping it on either path would leak them.
        MyBase.Dispose(disposing)
    End Sub

End Class
