' Holds the state behind a Windows form whose controls cover data and factor lists, two
' variable-and-sample pickers, a null-hypothesis value with left, right or two-sided alternatives,
' a level, a statistic checklist, and report title, window, tab-stop and number-format settings.
' The constructor builds the controls through InitializeComponent. Dispose releases the components
' container before handing off to the base form. The member fields hold the selected alternative,
' the response column type, the help topic names and an optional report form.
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Resources
Imports STAT = GaldaNex.IMSLNet


Partial Public Class frmNonParamWPair
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class attach event handlers
    ''' to each control assigned here.
    ''' </summary>
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cmdInsertVariable1 As System.Windows.Forms.Button
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lstVariable1 As System.Windows.Forms.ListBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents cmdInsertVariable2 As System.Windows.Forms.Button
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents lstVariable2 As System.Windows.Forms.ListBox
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents cboSample1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents cboSample2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
    Friend WithEvents lstFactor As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents grpNullHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    ''' <summary>
    ''' Container that Dispose releases; it stays Nothing if no component was ever added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Member Variables"
    ''' <summary>
    ''' Looks up resources by this form's type, so strings come from the resource set tied to
    ''' frmNonParamWPair.
    ''' </summary>
    Private localres As ResourceManager = New ResourceManager(GetType(frmNonParamWPair))
    Private m_CancelDecimalKey As Boolean
    Private m_Exit As Boolean
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' These insert flags all start True; nothing shown here changes them.
    ''' </summary>
    Private m_InsertFactor As Boolean = True
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertData As Boolean = True

    Private m_Source As ListBox
    ''' <summary>
    ''' The alternative hypothesis starts as two-sided until other code changes it.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' CType converts the integer to the enum without checking that it names a defined member.
    ''' </summary>
    Private m_ResponseType As STAT.ColumnType = CType(485, STAT.ColumnType)

    ''' <summary>
    ''' Help page names given as HTML file names, one for variable selection and one for this form.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparamwpair.html"
    ''' <summary>
    ''' Public and uninitialised, so it is Nothing until a caller or other code assigns a report
    ''' form.
    ''' </summary>
    Public Report As frmReport
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the call came through Dispose() and managed components are released.
    ''' When it is False, only the base cleanup runs.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Guards against a components container that was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always reached, whatever the value of disposing, so the base Form still releases its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
