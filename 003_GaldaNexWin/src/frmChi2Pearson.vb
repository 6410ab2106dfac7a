' Declares the controls and state of a dialog form that collects options for a chi-square
' analysis: a variable list, row and column category lists, a significance level, association and
' cell statistics, and report formatting, spread over data, statistic, option and report tabs. The
' constructor calls InitializeComponent, which creates the controls. The controls are held
' WithEvents so handlers in the class can bind to them through Handles clauses. Dispose releases
' the designer component container before the base form does its own cleanup.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinExplorerBar

Imports GaldaNex.Utility
Imports STAT = GaldaNex.DBEngine

Partial Public Class frmChi2Pearson
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a new control to one moves any
    ''' Handles-bound event handlers onto that new control.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents grpAsso As System.Windows.Forms.GroupBox
    Friend WithEvents grpRowList As System.Windows.Forms.GroupBox
    Friend WithEvents lstRowCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertRowCategory As System.Windows.Forms.Button
    Friend WithEvents grpColList As System.Windows.Forms.GroupBox
    Friend WithEvents lstColumnCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertColumnCategory As System.Windows.Forms.Button
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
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
    Friend WithEvents chkStatCramer As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatPhi As System.Windows.Forms.CheckBox
    Friend WithEvents chkCountObserved As System.Windows.Forms.CheckBox
    Friend WithEvents tbpOption As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCorrection As System.Windows.Forms.CheckBox
    Friend WithEvents grpStat As System.Windows.Forms.GroupBox
    Friend WithEvents chkCellChi2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCellChi2Percent As System.Windows.Forms.CheckBox
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents chkStatKappa As System.Windows.Forms.CheckBox
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents chkStatContingency As System.Windows.Forms.CheckBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents chkCountExpected As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Holds non-visual designer components. It stays Nothing when no such components were added,
    ''' which is why Dispose checks it before disposing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Resources are looked up by this form's type. The field initializer runs after the base
    ''' constructor and before InitializeComponent.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmChi2Pearson))

    Public Report As frmReport
    ''' <summary>
    ''' These Boolean flags start as False, and m_Source starts as Nothing, until other code assigns
    ''' them.
    ''' </summary>
    Private m_CancelDecimalKey As Boolean
    Private m_bInsertRowCategory As Boolean
    Private m_bInsertColumnCategory As Boolean
    Private m_Source As ListBox

    ''' <summary>
    ''' CType converts the integer 485 to the column type enumeration without checking that a member
    ''' with that value exists.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)

    ''' <summary>
    ''' Help pages are stored as relative file names: one for choosing variables and one for the
    ''' dialog as a whole.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2Pearson.html"
    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every control field
    ''' is Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Cette méthode est requise par le concepteur Windows Form.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, when managed components may still
        ' be released. When called from a finalizer, only the base cleanup runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's handle and its child controls are
        ' released.
        MyBase.Dispose(disposing)
    End Sub
End Class
