' Holds the state and controls of a summary cross-tabulation dialog built on Windows Forms, with
' FarPoint Spread namespaces imported for sheet work. The tabs cover statistics, options and
' report settings, and the report tab uses an Infragistics explorer bar. The constructor builds
' the controls before any event handler can reach them, and Dispose releases the shared components
' container.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType


Partial Public Class frmSummaryCrossTabulation
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Looks up localized resources by this form's type, so resource names must match the ones
    ''' stored for frmSummaryCrossTabulation.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmSummaryCrossTabulation))

#End Region

#Region " Member Variables "

    Dim m_bInsertRowCategory As Boolean

    Dim m_bInsertColumnCategory As Boolean

    Private m_Sheet As SheetView   'This Variable holds the current active sheet.

    ''' <summary>
    ''' Jagged array, one inner array per row; it stays Nothing until something assigns it, so
    ''' readers must check for Nothing first.
    ''' </summary>
    Private ChartValues()() As Double = Nothing

    Public Book As frmBook

    ''' <summary>
    ''' Created along with the form, so it is not Nothing unless other code replaces this public
    ''' field.
    ''' </summary>
    Public ChartList As New ListBox

    Public Report As frmReport

    Private m_CancelDecimalKey As Boolean

    ''' <summary>
    ''' Starts as Nothing, so any use needs a prior assignment.
    ''' </summary>
    Private m_Source As ListBox

    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)

    ''' <summary>
    ''' Help page names are plain relative file names, one for variable selection and one for the
    ''' dialog itself.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "SummaryCrossTabulation.html"

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run after the base constructor and before the controls are used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit dispose releases the components container; a finalizer call skips it
        ' but still reaches the base class.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    ''' <summary>
    ''' WithEvents lets these controls be wired to handlers through Handles clauses.
    ''' </summary>
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tbpOption As System.Windows.Forms.TabPage
    Friend WithEvents grpCell As System.Windows.Forms.GroupBox
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents grpRowList As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lstRowCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cmdInsertRowCategory As System.Windows.Forms.Button
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpColList As System.Windows.Forms.GroupBox
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents lstColumnCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents cmdInsertColumnCategory As System.Windows.Forms.Button
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents grpAnalysis As System.Windows.Forms.GroupBox

#End Region

End Class
