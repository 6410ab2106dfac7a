' Declares a Windows Forms dialog whose controls are arranged on tab pages for data, options,
' statistics, hypothesis, plot and report settings. It also holds the dialog's working state: a
' loading flag, insert flags for the data and layer lists, the chosen hypothesis tail, chart
' values and help topic names. The constructor builds the controls through InitializeComponent.
' Dispose releases the designer component container before handing off to the base form's cleanup.
Imports GaldaNex
Partial Public Class frmSummaryMean
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents on each control field lets methods attach to its events with Handles clauses, and
    ''' Friend exposes the controls to other code in the same assembly.
    ''' </summary>
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lstLayer1 As System.Windows.Forms.ListBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents lstLayer2 As System.Windows.Forms.ListBox
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents cmdInsertLayer1 As System.Windows.Forms.Button
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdInsertLayer2 As System.Windows.Forms.Button
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents grpMisplacedData As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents grpIntervalPlot As System.Windows.Forms.GroupBox
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents exbDataDependent As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents chkShowLines As System.Windows.Forms.CheckBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents exbDataInd1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents exbDataInd2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents chkErrorBar As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents tbpOptions As System.Windows.Forms.TabPage
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents chkIncludeMissingValue As System.Windows.Forms.CheckBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents chkIncludeErrorValue As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarChart As System.Windows.Forms.CheckBox
    Friend WithEvents chkBoxplot As System.Windows.Forms.CheckBox
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents chkExcludeEmptyGroup As System.Windows.Forms.CheckBox
    Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Created per form instance and keyed by the form's type, so lookups read the resources
    ''' embedded for this form.
    ''' </summary>
    Private localres As Resources.ResourceManager = New Resources.ResourceManager(GetType(frmSummaryMean))
    ''' <summary>
    ''' Starts True, and field initializers run before the constructor body, so the flag is already
    ''' set while InitializeComponent builds the controls.
    ''' </summary>
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' Both layer insert flags start True, like m_InsertData, so each begins in its initial state
    ''' on every new form.
    ''' </summary>
    Private m_InsertLayer1 As Boolean = True
    Private m_InsertLayer2 As Boolean = True
    Private m_DoubleClick As Boolean
    Private m_CancelDecimalKey As Boolean
    ''' <summary>
    ''' Defaults to the two-sided alternative until something assigns another tail.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' Stays Nothing until filled; as a jagged array, each inner row can have its own length.
    ''' </summary>
    Private ChartValues As Double()() = Nothing
    Private m_InsertData As Boolean = True
    ''' <summary>
    ''' CType accepts any integer for an enum type, so this starting value need not equal a single
    ''' declared member.
    ''' </summary>
    Private m_DataType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned.
    ''' </summary>
    Private m_Source As ListBox
    ''' <summary>
    ''' Help topics are stored as bare file names rather than full paths.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "SummaryMean.html"

    ''' <summary>
    ''' Public and uninitialized, so it is Nothing until a caller assigns a report form.
    ''' </summary>
    Public Report As frmReport
    ''' <summary>
    ''' Created eagerly with each form instance, so it is never Nothing once construction finishes.
    ''' </summary>
    Public ChartList As New System.Windows.Forms.ListBox

    ''' <summary>
    ''' All field initializers above have already run when InitializeComponent is called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly rather than from the finalizer.
        If disposing Then
            ' The designer leaves the container Nothing when the form has no components that need
            ' it, so this check prevents a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both paths so the base form can release its handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
