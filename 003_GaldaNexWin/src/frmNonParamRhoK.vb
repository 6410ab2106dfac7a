' Holds the control fields, default settings and lifetime code of a Windows Forms options dialog
' whose tabs cover the data, the hypothesis and the report. The hypothesis tab offers two-sided,
' right-sided and left-sided alternatives, a level text box, a checked list of statistics and a
' ties check box. The report tab carries a title, a target window, tab-stop buttons and
' number-format choices. The constructor builds the controls, the member fields keep choices
' between events, and Dispose releases the component container when the form is disposed.
Imports STAT.Report
Imports STAT.DataGridViewer
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel

Partial Public Class frmNonParamRhoK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispose checks this for Nothing before releasing it, so a form whose container was never
    ''' created still disposes without error.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTies As System.Windows.Forms.CheckBox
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertVariable1 As System.Windows.Forms.Button

#Region " Member Variables"

    ''' <summary>
    ''' Looks up resources stored under this form's type name, so localized strings follow the
    ''' current UI culture.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmNonParamRhoK))
    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean
    Private m_Loading As Boolean = True
    Private m_InsertFactor As Boolean = True
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Source As ListBox
    ''' <summary>
    ''' Starts as the two-sided alternative until another choice is stored.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    Private m_ResponseType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' Public, so code outside the form can assign or read the report window it works with.
    ''' </summary>
    Public Report As frmReport

#End Region

    ''' <summary>
    ''' InitializeComponent runs first so the WithEvents control fields are set before any handler
    ''' or caller uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose, not during
        ' finalization, where its objects may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both paths so the base Form frees its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
