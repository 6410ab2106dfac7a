Option Strict Off
Option Explicit On

Partial Class frmNonParamRhoS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNonParamRhoS))
    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean
    Private m_Loading As Boolean = True
    Private m_InsertFactor As Boolean = True
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Source As System.Windows.Forms.ListBox
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    Private m_ResponseType As STAT.ColumnType = CType(485, STAT.ColumnType)
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparamrhos.html"
    Public Report As frmReport

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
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
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertVariable1 As System.Windows.Forms.Button

    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
    Friend WithEvents lstFactor As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents lstVariable1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents cmdInsertVariable2 As System.Windows.Forms.Button
    Friend WithEvents lstVariable2 As System.Windows.Forms.ListBox
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cboSample2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSample1 As System.Windows.Forms.ComboBox
End Class
