' A linear regression dialog form: it declares the controls for choosing dependent and independent
' variables, the hypothesis and level, plots, statistics, storage and report formatting, plus the
' state fields behind them. Construction sets the help page first and then builds the controls.
' Dispose frees the component container before handing off to the base form.
#Region " Imports "
Imports STATLibrary
Imports STATFORMAT
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinTabControl
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports System.Security.Permissions
#End Region

#Region " frmRegressionLinear Class "

Partial Public Class frmRegressionLinear
    Inherits System.Windows.Forms.Form

#Region " Dispose Method "
    ''' <summary>
    ''' Frees the component container only on an explicit dispose (disposing is True). The finalizer
    ''' path skips it because managed objects may already be gone.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the form holds no designer components, so the check
            ' keeps Dispose from failing on such a form.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base form always releases its window handle and child
        ' controls, even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each control field is declared WithEvents, so event handlers can attach through Handles
    ''' clauses. Reassigning one of these fields moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpResponse As System.Windows.Forms.GroupBox
    Friend WithEvents grpPredictor As System.Windows.Forms.GroupBox
    Friend WithEvents tpbPlot As System.Windows.Forms.TabPage
    Friend WithEvents chkSaveFit As System.Windows.Forms.CheckBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents cmdInsertDependent As System.Windows.Forms.Button
    Friend WithEvents chkSaveFitCI As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveRes As System.Windows.Forms.CheckBox
    Friend WithEvents grpDiagnostic As System.Windows.Forms.GroupBox
    Friend WithEvents chkANOVA As System.Windows.Forms.CheckBox
    Friend WithEvents tbpStorage As System.Windows.Forms.TabPage
    Friend WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents tbpOptions As System.Windows.Forms.TabPage
    Friend WithEvents chkCoeff As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoorelation As System.Windows.Forms.CheckBox
    Friend WithEvents grpOption As System.Windows.Forms.GroupBox
    Friend WithEvents chkHat As System.Windows.Forms.CheckBox
    Friend WithEvents lblXAxis As System.Windows.Forms.Label
    Friend WithEvents rdbTableNothing As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTableUnusual As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTableFull As System.Windows.Forms.RadioButton
    Friend WithEvents lstPlotXAxis As System.Windows.Forms.ListBox
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lstPlotYAxis As System.Windows.Forms.ListBox
    Friend WithEvents lstPlotResidual As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertPlot As System.Windows.Forms.Button
    Friend WithEvents chkSaveResJack As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveCook As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveDFFITS As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveLeverage As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveResStudent As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveFitSE As System.Windows.Forms.CheckBox
    Friend WithEvents tbpOptimization As System.Windows.Forms.TabPage
    Friend WithEvents txtConvergence As System.Windows.Forms.TextBox
    Friend WithEvents grpInfluentialData As System.Windows.Forms.GroupBox
    Friend WithEvents lblTolerance As System.Windows.Forms.Label
    Friend WithEvents grpResidual As System.Windows.Forms.GroupBox
    Friend WithEvents grpAxis As System.Windows.Forms.GroupBox
    Friend WithEvents lblYAxis As System.Windows.Forms.Label
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    ''' <summary>
    ''' An Infragistics explorer bar that hosts the report settings; the two container controls
    ''' declared later are its panes.
    ''' </summary>
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox

#End Region

#Region " Declaration "

    ''' <summary>
    ''' Holds a ListBox reference and starts as Nothing, so code that reads it must handle the unset
    ''' case.
    ''' </summary>
    Private m_Source As ListBox
    ''' <summary>
    ''' Built by casting the raw integer 485 to STAT.ColumnType rather than naming an enum member.
    ''' Leave the number as it is unless STAT.ColumnType is checked.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' Kept apart from m_HelpTopic, so the variable-selection help can point to a different page
    ''' than the form's main topic.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
#End Region

#Region " Constructor "

    ''' <summary>
    ''' VB runs the field initializers right after MyBase.New, so every field below already holds
    ''' its default before the help topic is set and the controls are built.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' m_HelpTopic has no initializer, so this line is its only value at construction. It is
        ' set before InitializeComponent runs.
        m_HelpTopic = "RegressionLinear.html"
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Variable "
    ''' <summary>
    ''' The designer container whose contents Dispose releases. It may stay Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents lstDependent As System.Windows.Forms.ListBox
    Friend WithEvents lstIndependent As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertIndependent As System.Windows.Forms.Button
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    ''' <summary>
    ''' Looks up resources under this form's type name. A new manager is created for every instance
    ''' when the fields are initialized.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegressionLinear))

#End Region


    ''' <summary>
    ''' A fresh, empty ListBox per form instance. Nothing in this class adds it to the form's
    ''' Controls, so it is not shown by itself.
    ''' </summary>
    Public ChartList As New ListBox
    ' Report window.
    Public Report As frmReport
    Private m_HelpTopic As String
    ''' <summary>
    ''' The three insert flags each start True for every new form.
    ''' </summary>
    Private m_InsertDependent As Boolean = True
    Private m_InsertIndependent As Boolean = True
    Private m_InsertPlot As Boolean = True
    ''' <summary>
    ''' Starts as a two-sided alternative hypothesis until something assigns another
    ''' STAT.AlternativeHypothesis value.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' Starts True when the form is created.
    ''' </summary>
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' A jagged array that stays Nothing until assigned, so indexing ChartValues(i)(j) first needs
    ''' both the outer array and each inner row to be non-Nothing.
    ''' </summary>
    Private ChartValues As Double()() = Nothing

End Class

#End Region
