' Declares the controls and private state of a Windows Forms dialog with OK and Cancel buttons and
' tab pages for data selection, statistics, plot options, hypothesis settings and report output,
' some of them Infragistics explorer-bar controls. The constructor calls InitializeComponent,
' which creates the declared controls, so they should not be touched before it runs. Dispose
' releases the form's component container and then lets the base Form release the rest.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Misc

Partial Public Class frmSummaryDesc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container that owns non-control components; it may be Nothing, so Dispose checks it before
    ''' calling Dispose on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls declaratively with Handles clauses.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Infragistics explorer bar; the two container controls declared below are its group hosts for
    ''' the regional and window report settings.
    ''' </summary>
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
    Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
    Friend WithEvents chkBoxplot As System.Windows.Forms.CheckBox
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents chkShowLines As System.Windows.Forms.CheckBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
    Friend WithEvents grpPlotOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkErrorBar As System.Windows.Forms.CheckBox
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents grpSelection As System.Windows.Forms.GroupBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage

#Region "Variable Declaration"

#Region "Usercontrol methods"
    ''' <summary>
    ''' Resource lookups go through the resources embedded under this form's type name.
    ''' </summary>
    Dim localres As New System.Resources.ResourceManager(GetType(frmSummaryDesc))
    ''' <summary>
    ''' Jagged array, one inner Double array per row; it stays Nothing until values are assigned.
    ''' </summary>
    Dim ChartValues()() As Double = Nothing
    ''' <summary>
    ''' The hypothesis direction defaults to two-sided.
    ''' </summary>
    Dim m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    Dim m_Loading As Boolean = True
    Dim m_CancelDecimalKey As Boolean
    Dim m_InsertData As Boolean = True
    Dim m_DataType As STAT.ColumnType = CType(485, STAT.ColumnType)
    Dim m_Source As Object
    ''' <summary>
    ''' Help topics are stored as page file names, one for the variable-selection step and one for
    ''' the dialog as a whole.
    ''' </summary>
    Dim m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Dim m_HelpTopic As String = "SummaryDesc.html"
    ''' <summary>
    ''' Public and created with each form instance, so callers can read or fill it without it being
    ''' one of the designer-placed controls.
    ''' </summary>
    Public ChartList As New ListBox
    Public Report As frmReport
#End Region


#End Region 'variable declaration

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Standard dispose pattern: disposing is True on an explicit Dispose call, when managed
    ''' components may be freed, and False from finalization, when only the base cleanup should run.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the Form's own resources are released after the
        ' components.
        MyBase.Dispose(disposing)
    End Sub

End Class
