' Declares the controls and starting state of a dialog form whose tabs gather settings for a mean
' test: hypothesis direction (two-sided, right-sided or left-sided), significance level,
' null-hypothesis value, statistics to show, plot options, and report title, window and number
' formatting. The Friend WithEvents fields hold the controls, while the private fields keep
' loading, exit and decimal-key flags, chart data and help page names for the form's members to
' share. Callers reach results through the public Report and ChartList members. The form is built
' through New, and Dispose releases the components container before the base form.
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection.Assembly
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread
Imports GaldaNex.Report
Imports FarPoint.Win.Spread
Imports FarPoint.Win

Imports resx = GaldaNex.Win.My.Resources.frmParamTTestOne

Partial Public Class frmParamTTestOne
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, each control can carry Handles clauses, and assigning a
    ''' new control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpNullHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
    Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents chkShowLines As System.Windows.Forms.CheckBox
    Friend WithEvents chkBoxplot As System.Windows.Forms.CheckBox
    Friend WithEvents chkIrrelevant As System.Windows.Forms.CheckBox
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

    ''' <summary>
    ''' Looks up resources embedded under this form's type, separately from the resx alias imported
    ''' above.
    ''' </summary>
    Private localres As New Resources.ResourceManager(GetType(frmParamTTestOne))
    ''' <summary>
    ''' Starts True, so the form is flagged as loading from the moment it is constructed.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean
    ''' <summary>
    ''' Each outer element is its own Double array, so inner lengths may differ; the whole array is
    ''' Nothing until assigned.
    ''' </summary>
    Private ChartValues()() As Double = Nothing
    Private m_InsertData As Boolean = True
    Private m_Source As ListBox
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' Help page names, one for the variable selection step and one for this dialog.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "ParamTTestOne.html"

    ''' <summary>
    ''' Has no initializer, so it holds Nothing until a caller assigns a report form.
    ''' </summary>
    Public Report As frmReport
    ''' <summary>
    ''' Created along with the form, so callers can read it at once without checking for Nothing.
    ''' </summary>
    Public ChartList As New ListBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is released only on an explicit dispose (disposing True), while the
    ''' base call runs on both paths so the form's own resources are always cleaned up.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
