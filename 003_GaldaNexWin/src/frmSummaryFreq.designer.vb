Partial Class frmSummaryFreq
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private localres As New System.Resources.ResourceManager(GetType(frmSummaryFreq))
    Public ChartList As New System.Windows.Forms.ListBox
    Public Report As frmReport
    Private m_CancelDecimalKey As Boolean
    Private m_DataType As STAT.ColumnType = CType(485, STAT.ColumnType)
    Private m_InsertData As Boolean = True
    Private m_Source As Object
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "SummaryFreq.html"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpOptions As System.Windows.Forms.TabPage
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
    Friend WithEvents rdbPlotCount As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotNone As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotBar As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotLine As System.Windows.Forms.RadioButton
    Friend WithEvents grpSelection As System.Windows.Forms.GroupBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpMisplacedData As System.Windows.Forms.GroupBox
    Friend WithEvents grpChartType As System.Windows.Forms.GroupBox
    Friend WithEvents grpAxis As System.Windows.Forms.GroupBox
    Friend WithEvents chkExcludeEmptyGroup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeMissingValue As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeErrorValue As System.Windows.Forms.CheckBox
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
End Class
