' Declares part of a Windows Forms dialog class: its constructor, the child controls it holds as
' WithEvents fields, the disposal of its component container, and private state fields with their
' starting values. The constructor runs the base Form constructor and then InitializeComponent, in
' that order. The controls include list boxes with insert buttons for choosing columns, check
' boxes and radio buttons for test and plot options, and combo boxes for report number and tab
' formatting, spread over tab pages. Dispose releases the component container only on an explicit
' dispose, then always passes the call on to the base Form.
#Region " Imports "
Imports System.Resources
#End Region

Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Declaring these Friend WithEvents lets handlers in the class attach through Handles clauses,
    ''' and those handlers stay attached when a field is reassigned.
    ''' </summary>
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents chkDes As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevene As System.Windows.Forms.CheckBox
    Friend WithEvents chkBonferroni As System.Windows.Forms.CheckBox
    Friend WithEvents chkFisher As System.Windows.Forms.CheckBox
    Friend WithEvents chkScheffe As System.Windows.Forms.CheckBox
    Friend WithEvents grpPostHoc As System.Windows.Forms.GroupBox
    Friend WithEvents grpAdditionalStat As System.Windows.Forms.GroupBox
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents chkSidak As System.Windows.Forms.CheckBox
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
    Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
    Friend WithEvents chkBoxplot As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarChart As System.Windows.Forms.CheckBox
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents chkIntervalPlotPostHoc As System.Windows.Forms.CheckBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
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
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPostHoc As System.Windows.Forms.ComboBox
    Friend WithEvents chkErrorBar As System.Windows.Forms.CheckBox
    Friend WithEvents grpPlotOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
    Friend WithEvents lstFactor As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents grplResponse As System.Windows.Forms.GroupBox
    Friend WithEvents lstResponse As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertResponse As System.Windows.Forms.Button
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    ''' <summary>
    ''' Holds the components that Dispose releases. It may stay Nothing, which Dispose checks before
    ''' use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed children are released only when disposing is True, meaning a call through
        ' Dispose() rather than from the finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is True or False, so the base Form always frees its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Windows Form Members "

    ''' <summary>
    ''' Looks up resources by this form's type, so strings come from the resource set tied to
    ''' frmANOVAOneWay.
    ''' </summary>
    Private localres As New ResourceManager(GetType(frmANOVAOneWay))
    ''' <summary>
    ''' Boolean fields default to False in VB, so this one starts False, while the four flags below
    ''' are set to start True.
    ''' </summary>
    Private m_CancelDecimalKey As Boolean
    Private m_InsertFactor As Boolean = True
    Private m_InsertResponse As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' The alternative hypothesis starts as two-sided.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' Has no initializer, so it is Nothing until it is assigned a list box.
    ''' </summary>
    Private m_Source As ListBox
    ''' <summary>
    ''' Built by casting a plain integer to the STAT.ColumnType enum. The cast accepts the integer
    ''' whether or not it equals a named member.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    Private m_HelpTopic As String = "ANOVAOneWay.html"
    ''' <summary>
    ''' Points at the same help page as m_HelpTopic, with the #posthoc fragment naming a section
    ''' within it.
    ''' </summary>
    Private m_HelpTopicPosthoc As String = "ANOVAOneWay.html#posthoc"
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    ''' <summary>
    ''' Jagged array of Double rows that starts as Nothing, so code that reads it must check for
    ''' Nothing before indexing a row.
    ''' </summary>
    Private ChartValues()() As Double = Nothing
    ''' <summary>
    ''' Public and created together with the form, so it is never Nothing. It is not declared
    ''' WithEvents, so Handles clauses cannot bind to its events.
    ''' </summary>
    Public ChartList As New ListBox
#End Region

    ''' <summary>
    ''' Public frmReport reference with no initializer, so it holds Nothing until a caller or other
    ''' code in the class assigns it.
    ''' </summary>
    Public Report As frmReport

End Class
