' Declares the controls and private state of a dialog for setting up a paired t-test: the
' hypothesis side, the significance level, the null value, the statistics to report, plot options
' and report formatting. The constructor calls InitializeComponent first, so the WithEvents
' control fields are filled before any later setup runs. Dispose frees the designer container only
' on an explicit dispose, then hands off to the base form. The private fields start with fixed
' defaults, such as a two-sided alternative, four insert flags set to True and help page names.
Imports STAT.Win
Imports STAT.Param
Imports STAT.General
Imports STAT.Win.Windows


Partial Public Class frmParamTTestPaired
    Inherits System.Windows.Forms.Form
	#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Managed components are released only when disposing is True; during finalization only
		' the base cleanup below runs.
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' Runs whether or not disposing is True, so the base Form always does its own cleanup.
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' Holds designer-created components that need disposal; it can stay Nothing, which is why
	''' Dispose checks it first.
	''' </summary>
	Private components As System.ComponentModel.IContainer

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
    Friend WithEvents chkBoxplot As System.Windows.Forms.CheckBox
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents chkShowLines As System.Windows.Forms.CheckBox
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
#End Region

    ''' <summary>
    ''' Keyed on this form's type, so lookups resolve against the resources embedded for
    ''' frmParamTTestPaired.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmParamTTestPaired))
    Private m_Loading As Boolean = True
    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean
    ''' <summary>
    ''' Jagged array that starts as Nothing, so any code reading it must check for Nothing before
    ''' indexing.
    ''' </summary>
    Private ChartValues As Double()() = Nothing
    Private m_InsertFactor As Boolean = True
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Source As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Defaults to two-sided; the three rdbHyp radio buttons offer the two-sided, right-sided and
    ''' left-sided choices.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' Help pages are kept as bare file names with no folder part.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "ParamTTestPaired.html"
    Public Report As frmReport
    ''' <summary>
    ''' Created together with the form, so outside callers can use it without checking for Nothing.
    ''' </summary>
    Public ChartList As New System.Windows.Forms.ListBox

End Class
