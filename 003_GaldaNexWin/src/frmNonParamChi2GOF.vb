' Declares this form's controls and private state, and handles the form's construction and
' teardown. The constructor calls the base form first and then InitializeComponent. The WithEvents
' fields hold the controls so their events can be handled. Dispose releases the components
' container before handing off to the base form.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports STAT = GaldaNex.DataManipulation.StatisticalUtilities
Imports STATRECODE = GaldaNex.DataManipulation.RecodingUtilities
Imports COL = GaldaNex.DataManipulation.ColumnUtilities
Imports PREF = GaldaNex.IO.Preferences
Imports PATHS = GaldaNex.IO.Filepaths
Imports GaldaNex.Resources
Imports GaldaNex.Graphics.GraphicsUtilities
Imports GaldaNex.DBUtils
Imports GaldaNex.Import
Imports GaldaNex.Localization

#End Region

Partial Public Class frmNonParamChi2GOF
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Public Sub New()
		' VB runs this class's field initializers right after this base call and before
		' InitializeComponent, so m_Loading is already True and m_Frequencies already exists while
		' the controls are built.
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only an explicit Dispose passes True; on the finalizer path other managed objects may
		' already be finalized, so components is left alone.
		If disposing Then
			' The guard covers the case where the components container was never created.
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the form's own window handle and child controls are
		' still released.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Being WithEvents, each field attaches or detaches its Handles-clause handlers whenever a
	''' control is assigned to it.
	''' </summary>
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents tabOptions As System.Windows.Forms.TabControl
	Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
	Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
	Friend WithEvents txtLevel As System.Windows.Forms.TextBox
	Friend WithEvents lblLevel As System.Windows.Forms.Label
	Friend WithEvents cmdAdd As System.Windows.Forms.Button
	Friend WithEvents txtFrequency As System.Windows.Forms.TextBox
	Friend WithEvents vsbFrequency As System.Windows.Forms.VScrollBar
	Friend WithEvents lstFrequency As System.Windows.Forms.ListBox
	Friend WithEvents rdbAllEqual As System.Windows.Forms.RadioButton
	Friend WithEvents rdbFrequency As System.Windows.Forms.RadioButton
	Friend WithEvents cmdChange As System.Windows.Forms.Button
	Friend WithEvents cmdRemove As System.Windows.Forms.Button
	Friend WithEvents tbpReport As System.Windows.Forms.TabPage
	Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
	Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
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
	Friend WithEvents lstData As System.Windows.Forms.ListBox
	Friend WithEvents grpExpectedFrequencies As System.Windows.Forms.GroupBox
#End Region

#Region "Declarations"

	''' <summary>
	''' Resolves resources by this form type's full name, so lookups follow the form's namespace and
	''' class name.
	''' </summary>
	Dim localres As New System.Resources.ResourceManager(GetType(frmNonParamChi2GOF))
	''' <summary>
	''' Starts True, so any code reading it during construction sees the form as still loading.
	''' </summary>
	Private m_Loading As Boolean = True
	Private m_Exit As Boolean
	Private m_CancelDecimalKey As Boolean
	Private m_InsertData As Boolean = True
	Private m_Source As ListBox
	''' <summary>
	''' Holds an enum value produced by casting an integer rather than naming a member.
	''' </summary>
	Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
	''' <summary>
	''' Created along with the form, so it is never Nothing when first read; it holds untyped items.
	''' </summary>
	Private m_Frequencies As ArrayList = New ArrayList
	Friend WithEvents grpData As System.Windows.Forms.GroupBox

	''' <summary>
	''' Help page file names, given as relative names.
	''' </summary>
	Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
	Private m_HelpTopic As String = "noparamchi2gof.html"

	Friend WithEvents cmdInsertData As System.Windows.Forms.Button
	''' <summary>
	''' Public and never initialized here, so it is Nothing until a caller assigns a report form.
	''' </summary>
	Public Report As frmReport

#End Region

End Class
