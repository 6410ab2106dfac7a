' Defines a dialog form whose controls select data, variable and response lists, set test options
' on data, hypothesis and report tabs, and choose number and tab-stop formatting, alongside
' private state for the form's behaviour. The constructor builds the base form and then calls
' InitializeComponent, and Dispose frees the designer component container before the base form's
' resources.
Partial Public Class frmNonParamKW
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Friend WithEvents grpData As System.Windows.Forms.GroupBox
	Friend WithEvents lstData As System.Windows.Forms.ListBox
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cmdInsertData As System.Windows.Forms.Button
	Friend WithEvents tabOptions As System.Windows.Forms.TabControl
	Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
	Friend WithEvents grplResponse As System.Windows.Forms.GroupBox
	Friend WithEvents tbpData As System.Windows.Forms.TabPage
	Friend WithEvents lstVariable As System.Windows.Forms.ListBox
	Friend WithEvents lstResponse As System.Windows.Forms.ListBox
	Friend WithEvents txtLevel As System.Windows.Forms.TextBox
	Friend WithEvents chkTies As System.Windows.Forms.CheckBox
	Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
	Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
	Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
	Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
	Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
	Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
	Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
	Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
	Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
	Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
	Friend WithEvents tbpReport As System.Windows.Forms.TabPage
	Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
	Friend WithEvents lblLevel As System.Windows.Forms.Label
	Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
	Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
	Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
	Friend WithEvents lblTitle As System.Windows.Forms.Label
	Friend WithEvents lblWindow As System.Windows.Forms.Label
	Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
	Friend WithEvents cmdTabSet As System.Windows.Forms.Button
	Friend WithEvents cmdTabClear As System.Windows.Forms.Button
	Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' The component container is released only when disposing is True, which is an explicit
	''' Dispose call rather than finalization; the base Dispose runs in both cases.
	''' </summary>
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			' The container can be Nothing if no designer-managed components were created, so the
			' check avoids a null reference.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

#End Region
	''' <summary>
	''' Looks up resources keyed by this form's type, so strings come from the resource set tied to
	''' frmNonParamKW.
	''' </summary>
	Private localres As New Resources.ResourceManager(GetType(GaldaNex.Win.frmNonParamKW))
	Private m_CancelDecimalKey As Boolean
	Private m_InsertFactor As Boolean = True
	Private m_InsertResponse As Boolean = True
	Private m_InsertData As Boolean = True
	Private m_Loading As Boolean = True
	''' <summary>
	''' The alternative hypothesis starts as two-sided until changed.
	''' </summary>
	Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
	Private m_Source As ListBox
	''' <summary>
	''' CType accepts any integer for an enumeration, so this value is stored even if it matches no
	''' single named member.
	''' </summary>
	Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
	Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
	''' <summary>
	''' Dim at class level declares a Private field, like the line above.
	''' </summary>
	Dim m_HelpTopic As String = "noparamkw.html"
	''' <summary>
	''' Public and not initialized here, so it stays Nothing until assigned.
	''' </summary>
	Public Report As frmReport


End Class
