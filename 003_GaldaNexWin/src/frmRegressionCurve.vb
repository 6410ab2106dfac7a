' Declares the fields of a Windows Forms dialog for a regression-curve analysis, along with its
' designer constructor and Dispose override. The controls cover a variable list feeding dependent
' and independent lists through insert buttons, a checked model list, hypothesis options, report
' title and number formatting, and storage of fitted values and residuals. Public Book and Report
' fields hold the windows the dialog works with. Private fields keep the chosen test direction, a
' loading flag, the current source list and help topic names.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Drawing
Imports System.Windows.Forms
Imports STAT = NCSS.Statistics
Imports CHART = C1.Win.C1Chart
Imports GaldaNex
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Resources

Partial Public Class frmRegressionCurve : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The WithEvents control fields have no initializer, so they stay Nothing until
    ''' InitializeComponent runs here, right after the base Form is constructed.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposes the designer container only when disposing is True, meaning an explicit Dispose
    ''' call rather than finalization.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container can be Nothing, so it is checked before Dispose to avoid a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so that the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Designer container whose contents are disposed together in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, with no initializer here, so both references stay Nothing until code outside this
    ''' declaration assigns them.
    ''' </summary>
    Public Book As frmBook
    Public Report As frmReport

    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cmdInsertIndependent As System.Windows.Forms.Button
    Friend WithEvents lstIndependent As System.Windows.Forms.ListBox
    Friend WithEvents grpPredictor As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertDependent As System.Windows.Forms.Button
    Friend WithEvents lstDependent As System.Windows.Forms.ListBox
    Friend WithEvents grpResponse As System.Windows.Forms.GroupBox
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpModel As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAnova As System.Windows.Forms.CheckBox
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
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
    Friend WithEvents tbpStorage As System.Windows.Forms.TabPage
    Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents grpDiagnostic As System.Windows.Forms.GroupBox
    Friend WithEvents chkSaveRes As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveFitCI As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveFit As System.Windows.Forms.CheckBox
    Friend WithEvents lstModel As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents rdbReportShort As System.Windows.Forms.RadioButton
    Friend WithEvents rdbReportFull As System.Windows.Forms.RadioButton
#End Region

    ''' <summary>
    ''' Paired flags for the dependent and independent insert buttons, and both start as True.
    ''' </summary>
    Private m_InsertDependent As Boolean = True
    Private m_InsertIndependent As Boolean = True
    ''' <summary>
    ''' Starts as a two-sided alternative and holds the hypothesis direction kept by the form.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' Set to True at construction, so it reads True from the moment the form is created.
    ''' </summary>
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' Holds the STAT.ColumnType value given by this literal at declaration.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = &H1E5
    ''' <summary>
    ''' Has no initializer, so it is Nothing until one of the form's list boxes is assigned to it.
    ''' </summary>
    Private m_Source As ListBox
    ''' <summary>
    ''' Help page names kept as plain strings: one for the variable selection topic, the next for
    ''' the analysis itself.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "RegressionCurve.html"
    ''' <summary>
    ''' Shared, so a single ResourceManager tied to this form's type is created once and reused by
    ''' every instance.
    ''' </summary>
    Private Shared localres As New ResourceManager(GetType(frmRegressionCurve))

End Class
