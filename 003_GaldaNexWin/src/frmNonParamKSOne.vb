' Declares the controls, disposal and per-instance state of a Windows Forms dialog. The
' constructor runs InitializeComponent, so the WithEvents control fields are assigned only after
' it returns. Dispose releases the components container only when disposing is True, then always
' calls the base Form. The private fields hold a resource manager, flags, a source list, a
' distribution and help page names for the dialog.
Option Explicit On 

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports VB = Microsoft.VisualBasic

Imports System.Data.OleDb


Partial Public Class frmNonParamKSOne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, so any code added after it can rely on the control
    ''' fields being assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only on an explicit Dispose call; a finalizer call passes
        ' False and skips the container.
        If disposing Then
            ' components stays Nothing when no container-owned component was created, so this
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form's window handle and child controls are
        ' still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event procedures to these fields, and reassigning a
    ''' field moves those bindings to the new control.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDistribution As System.Windows.Forms.ComboBox
    Friend WithEvents txtParam0 As System.Windows.Forms.TextBox
    Friend WithEvents lblParam2 As System.Windows.Forms.Label
    Friend WithEvents lblParam0 As System.Windows.Forms.Label
    Friend WithEvents lblParam1 As System.Windows.Forms.Label
    Friend WithEvents txtParam1 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam2 As System.Windows.Forms.TextBox
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox


    ''' <summary>
    ''' Resources are looked up by this form's type, so names resolve against the resource set tied
    ''' to frmNonParamKSOne.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmNonParamKSOne))

    ''' <summary>
    ''' Field initializers run before the constructor body, so this flag is already True while
    ''' InitializeComponent executes.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_CancelDecimalKey As Boolean
    Private m_InsertData As Boolean = True
    Private m_Source As ListBox
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    Private m_Distribution As Distribution

    ''' <summary>
    ''' Help pages are kept as per-instance strings, one for variable selection and one for this
    ''' dialog.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparamksone.html"

    ''' <summary>
    ''' Public field, so callers can read or replace the report window directly, with no check on
    ''' the value.
    ''' </summary>
    Public Report As frmReport


End Class
