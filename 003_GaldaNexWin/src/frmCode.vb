' Declares the controls and per-instance state of a recoding dialog form. The controls include OK
' and Cancel buttons, a checked variable list, and tab pages for Cat2Num, Num2Cat and Old2New
' transforms. There are also target-column view and alignment settings, number-format combo boxes,
' and an Infragistics explorer bar whose container controls host embedded controls. The
' constructor builds the base form and then runs InitializeComponent, and Dispose releases the
' component container before the base form. Option Strict Off lets this class use late binding and
' implicit narrowing conversions.
Option Strict Off
Option Explicit On

Imports System.Resources
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win

Partial Public Class frmCode
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

	''' <summary>
	''' Field initializers, including localres and m_Loading, run right after MyBase.New returns and
	''' before InitializeComponent, so both are already set while the controls are being created.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' disposing is True only on an explicit Dispose call; on the finalizer path, managed
		' objects such as components must not be touched.
		If disposing Then
			' components is Nothing unless it has been assigned, so the check avoids a null
			' reference on Dispose.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths, so the base Form always releases its window handle and its child
		' controls.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets methods bind through Handles clauses; assigning a new control to one of
	''' these fields moves those handlers to the new control.
	''' </summary>
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents lstVariable As System.Windows.Forms.CheckedListBox
	Friend WithEvents tabOptions As System.Windows.Forms.TabControl
	Friend WithEvents tbpTransform As System.Windows.Forms.TabPage
	Friend WithEvents tabCat2Num As System.Windows.Forms.TabControl
	Friend WithEvents tbpCat2NumBoole As System.Windows.Forms.TabPage
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents tbpCat2NumFuzzy As System.Windows.Forms.TabPage
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents tabNum2Cat As System.Windows.Forms.TabControl
	Friend WithEvents tbpNum2CatCutPoint As System.Windows.Forms.TabPage
	Friend WithEvents lblCutPoint As System.Windows.Forms.Label
	Friend WithEvents tbpNum2CatEqualCount As System.Windows.Forms.TabPage
	Friend WithEvents lblEqualCount As System.Windows.Forms.Label
	Friend WithEvents tbpNum2CatEqualRange As System.Windows.Forms.TabPage
	Friend WithEvents lblEqualRange As System.Windows.Forms.Label
	Friend WithEvents tabOld2New As System.Windows.Forms.TabControl
	Friend WithEvents cmdTo As System.Windows.Forms.Button
	Friend WithEvents cboHorizontalAlignment As System.Windows.Forms.ComboBox
	Friend WithEvents lblTarget As System.Windows.Forms.Label
	Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox
	Friend WithEvents chkHidden As System.Windows.Forms.CheckBox
	Friend WithEvents grpView As System.Windows.Forms.GroupBox
	Friend WithEvents grpAlign As System.Windows.Forms.GroupBox
	Friend WithEvents txtColWidth As System.Windows.Forms.TextBox
	Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents tbpTargetCol As System.Windows.Forms.TabPage
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents exbRecode As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
	Friend WithEvents UltraExplorerBarContainerControl5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
	Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
	Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
	Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
	Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
	Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
	Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
	Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
	Friend WithEvents UltraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
#End Region

	''' <summary>
	''' The lookup uses the full type name, GaldaNex.Win.frmCode, and the current UI culture, so
	''' renaming the class or its namespace breaks every string read through this manager.
	''' </summary>
	Private localres As ResourceManager = New ResourceManager(GetType(frmCode))
	''' <summary>
	''' Starts True for every new instance; this declaration never clears it.
	''' </summary>
	Dim m_Loading As Boolean = True

	''' <summary>
	''' Defaults to False because it has no initializer.
	''' </summary>
	Dim m_Exit As Boolean


End Class
