' Declares the control fields, the construction and disposal logic, and the private state of a
' Windows Forms dialog class that is partial, so it can be continued elsewhere. The constructor
' builds the base form and then calls InitializeComponent. Dispose releases the components
' container before passing control to the base form. Two point-selection fields start at
' SelectPoint.None. A resource manager keyed to this form's type, two help-page file names, a
' public list box and a report form reference are kept as fields.
#Region "Imports"

Imports STAT.ART
Imports STAT.Main
Imports System.ComponentModel

#End Region

Partial Public Class frmMultivariatePCA
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

	''' <summary>
	''' MyBase.New runs first so the base Form exists before InitializeComponent is called; any
	''' WithEvents control field that call does not assign stays Nothing.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Managed components are released only when disposing is True, that is, on an explicit
		' Dispose rather than from finalization. The components container can be Nothing, so it is
		' checked before use.
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base Form dispose runs whatever the value of disposing, so the form's own resources
		' are handed back in both paths.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets handlers declared with Handles clauses attach to these controls. Assigning a
	''' new control to one of these fields moves its handlers to that control.
	''' </summary>
	Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
	Friend WithEvents ilsSTAT As System.Windows.Forms.ImageList
	Friend WithEvents grpScaling As System.Windows.Forms.GroupBox
	Friend WithEvents tbpOutput As System.Windows.Forms.TabPage
	Friend WithEvents grpVariableSupp As System.Windows.Forms.GroupBox
	Friend WithEvents grpRowType As System.Windows.Forms.GroupBox
	Friend WithEvents grpVariable As System.Windows.Forms.GroupBox
	Friend WithEvents chkPlotRow As System.Windows.Forms.CheckBox
	Friend WithEvents chkPlotColumn As System.Windows.Forms.CheckBox
	Friend WithEvents chkPlotColumnSupp As System.Windows.Forms.CheckBox
	Friend WithEvents chkPlotRowSupp As System.Windows.Forms.CheckBox
	Friend WithEvents chkSaveColumn As System.Windows.Forms.CheckBox
	Friend WithEvents chkSaveColumnSupp As System.Windows.Forms.CheckBox
	Friend WithEvents rdbModelCorr As System.Windows.Forms.RadioButton
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents rdbModelCov As System.Windows.Forms.RadioButton
	Friend WithEvents tabOptions As System.Windows.Forms.TabControl
	Friend WithEvents pnlSuppData As System.Windows.Forms.Panel
	Friend WithEvents lblWindow As System.Windows.Forms.Label
	Friend WithEvents lstVariable As System.Windows.Forms.ListBox
	Friend WithEvents ddbSuppData As Infragistics.Win.Misc.UltraDropDownButton
	Friend WithEvents pccStat As Infragistics.Win.Misc.UltraPopupControlContainer
	Friend WithEvents tltSTAT As System.Windows.Forms.ToolTip
	Friend WithEvents chkSaveRowSupp As System.Windows.Forms.CheckBox
	Friend WithEvents chkStatTable As System.Windows.Forms.CheckBox
	Friend WithEvents lblNBAxis As System.Windows.Forms.Label
	Friend WithEvents cboNumberAxe As System.Windows.Forms.ComboBox
	Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
	Friend WithEvents chkPrintJSupp As System.Windows.Forms.CheckBox
	Friend WithEvents chkPrintJMain As System.Windows.Forms.CheckBox
	Friend WithEvents chkPrintISupp As System.Windows.Forms.CheckBox
	Friend WithEvents chkPrintIMain As System.Windows.Forms.CheckBox
	Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
	Friend WithEvents chkSaveRow As System.Windows.Forms.CheckBox
	Friend WithEvents chkPrintVector As System.Windows.Forms.CheckBox
	Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
	Friend WithEvents grpBiplot As System.Windows.Forms.GroupBox
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cboBiplot As System.Windows.Forms.ComboBox
	Friend WithEvents cmdBiplotSet As System.Windows.Forms.Button
	Friend WithEvents cmdBiplotClear As System.Windows.Forms.Button
	Friend WithEvents ddbPointLabel As Infragistics.Win.Misc.UltraDropDownButton
	Friend WithEvents tbpStorage As System.Windows.Forms.TabPage
	Friend WithEvents lblStorage As System.Windows.Forms.Label
	Friend WithEvents tbpData As System.Windows.Forms.TabPage
	Friend WithEvents grpSave As System.Windows.Forms.GroupBox
	Friend WithEvents lstVariableMain As System.Windows.Forms.ListBox
	Friend WithEvents cmdRowType As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cmdVariableMain As Infragistics.Win.Misc.UltraButton
	Friend WithEvents lstVariableSupp As System.Windows.Forms.ListBox
	Friend WithEvents cmdVariableSupp As Infragistics.Win.Misc.UltraButton
	Friend WithEvents lstRowType As System.Windows.Forms.ListBox
	Friend WithEvents cboWindow As System.Windows.Forms.ComboBox

#End Region

#Region "Declarations"

	''' <summary>
	''' Resources are looked up by this form's type, so strings and images come from the resource
	''' set tied to frmMultivariatePCA.
	''' </summary>
	Private localres As New System.Resources.ResourceManager(GetType(frmMultivariatePCA))

	''' <summary>
	''' Both selection modes start at None, so no point selection is in effect until other code sets
	''' them.
	''' </summary>
	Private m_IPlot As STAT.SelectPoint = STAT.SelectPoint.None
	Private m_JPlot As STAT.SelectPoint = STAT.SelectPoint.None

	''' <summary>
	''' No initializer, so these hold Nothing until assigned; any code that reads them needs them
	''' set first.
	''' </summary>
	Private m_Source As ListBox
	Private m_Info As STAT.MVAInfo

#End Region

#Region "Localized Declarations"

	''' <summary>
	''' File names of two help pages: one for choosing variables and one for the dialog as a whole.
	''' </summary>
	Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
	Private m_HelpTopic As String = "MultivariatePCA.html"

#End Region

	''' <summary>
	''' Created together with the form and Public, so outside callers can fill or read it. Nothing
	''' here adds it to the form's Controls, so this declaration alone does not display it.
	''' </summary>
	Public ChartList As New System.Windows.Forms.ListBox
	''' <summary>
	''' Public and starts as Nothing, so a caller must supply the report form before code here can
	''' use it.
	''' </summary>
	Public Report As frmReport

End Class
