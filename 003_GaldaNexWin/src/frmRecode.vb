' Designer-side half of the recode dialog: the constructor runs InitializeComponent, and Dispose
' releases the component container before the base form. The controls are grouped on tabs for
' categorical-to-numeric (boolean and fuzzy) values, numeric-to-categorical cut points and
' old-to-new value pairs, each with a list, a text box and buttons. Field initializers run before
' the constructor body, so the active sheet of the main form's active book is read as soon as the
' dialog is created.
Imports System.Resources
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports GaldaNex.DBUtils

Partial Public Class frmRecode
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
		' Components are released only on an explicit Dispose, not during finalization, while the
		' base class is always told.
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents lstVariable As System.Windows.Forms.CheckedListBox
	Friend WithEvents tabCat2Num As System.Windows.Forms.TabControl
	Friend WithEvents tbpCat2NumBoole As System.Windows.Forms.TabPage
	Friend WithEvents tbpCat2NumFuzzy As System.Windows.Forms.TabPage
	Friend WithEvents tabNum2Cat As System.Windows.Forms.TabControl
	Friend WithEvents tbpNum2CatCutPoint As System.Windows.Forms.TabPage
	Friend WithEvents lblCutPoint As System.Windows.Forms.Label
	Friend WithEvents tabOld2New As System.Windows.Forms.TabControl
	Friend WithEvents cmdTo As System.Windows.Forms.Button
	Friend WithEvents txtCat2NumBoolean As System.Windows.Forms.TextBox
	Friend WithEvents lstCat2NumBoolean As System.Windows.Forms.ListBox
	Friend WithEvents cmdCat2NumChangeBoolean As System.Windows.Forms.Button
	Friend WithEvents lstCat2NumFuzzy As System.Windows.Forms.ListBox
	Friend WithEvents txtCat2NumFuzzy As System.Windows.Forms.TextBox
	Friend WithEvents cmdCat2NumChangeFuzzy As System.Windows.Forms.Button
	Friend WithEvents cmdNum2CatChangeCutPoint As System.Windows.Forms.Button
	Friend WithEvents lstNum2CatCutPoint As System.Windows.Forms.ListBox
	Friend WithEvents cmdNum2CatAddCutPoint As System.Windows.Forms.Button
	Friend WithEvents tbpOld2NewValue As System.Windows.Forms.TabPage
	Friend WithEvents txtNum2CatCutPoint As System.Windows.Forms.TextBox
	Friend WithEvents cmdNum2CatRemoveCutPoint As System.Windows.Forms.Button
	Friend WithEvents cmdOld2NewChangeValue As System.Windows.Forms.Button
	Friend WithEvents cmdOld2NewRemoveValue As System.Windows.Forms.Button
	Friend WithEvents cmdOld2NewAddValue As System.Windows.Forms.Button
#End Region

	Dim localres As New ResourceManager(GetType(frmRecode))

	Dim m_Loading As Boolean = True 'to block any events during loading
	Dim m_Exit As Boolean
	''' <summary>
	''' CType throws if the active MDI child is not a frmBook, and a missing child fails on vspBook,
	''' so the dialog can only be created while a book is active.
	''' </summary>
	Dim m_Sheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet,
	 	CType(VST.fMainForm.ActiveMdiChild, frmBook))
    Dim m_ActiveColumnIndex As Integer
    Dim m_ActiveColumnIndex2 As Integer
    ''' <summary>
    ''' This holds the same ActiveSheet that m_Sheet wraps, taken at creation, so switching books
    ''' afterwards does not change it.
    ''' </summary>
    Private m_SheetView As SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
    Private m_HelpTopic As String = "Recode.html"
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"

    ''' Indicates wheter categories shall be created or not
    Public CreateCategoies As Boolean = False

End Class
