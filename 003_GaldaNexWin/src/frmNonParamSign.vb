' Declares the state and controls of a dialog form for test options: option flags, a default
' alternative hypothesis, help page names, a report form reference, and fields for the hypothesis,
' level, statistic, report-format and data controls. The constructor creates those controls
' through InitializeComponent. Dispose releases the components container before the base form's
' own cleanup.
#Region " Imports "

Imports STAT
Imports GaldaNex.STAT
Imports Microsoft.Win32
Imports GaldaNex.Win.SettingsManager

#End Region

Partial Public Class frmNonParamSign
    Inherits System.Windows.Forms.Form

#Region " GDI Objects "

    ''' <summary>
    ''' Bound to this form's type, so lookups read the resources embedded for this form rather than
    ''' shared ones.
    ''' </summary>
    Dim localres As New System.Resources.ResourceManager(GetType(frmNonParamSign))

#End Region

#Region " Script Variables "

    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean
    ''' <summary>
    ''' Starts True when the form is constructed; nothing in this class clears it.
    ''' </summary>
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' These four insert flags all start True.
    ''' </summary>
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertFactor As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Source As ListBox
    ''' <summary>
    ''' Defaults to a two-sided alternative.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' Casting an integer to an enum type compiles even if no named member has that value, so this
    ''' field can hold an unnamed value.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)

    ''' <summary>
    ''' Help page name; kept apart from m_HelpTopic below, which names this dialog's own page.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparamsign.html"
#End Region

#Region " Public Variables "

    ''' <summary>
    ''' Public and uninitialized, so it is Nothing until other code assigns a report form.
    ''' </summary>
    Public Report As frmReport

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The control fields below stay Nothing until InitializeComponent assigns them, so this call
    ''' must come before any control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True for an explicit Dispose call and False for finalization; only the explicit
    ''' path releases components.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container may be Nothing, so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base cleanup runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new control to a field
    ''' moves its handlers to that control.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkExact As System.Windows.Forms.CheckBox
    Friend WithEvents chkContinuity As System.Windows.Forms.CheckBox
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents cmdInsertVariable1 As System.Windows.Forms.Button
#End Region
End Class
