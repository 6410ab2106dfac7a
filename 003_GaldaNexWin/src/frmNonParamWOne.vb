' Declares the fields of a dialog form, with a constructor and Dispose. The controls offer a
' left-, right- or two-sided hypothesis choice, a level box, a null-hypothesis value box, a
' checklist of statistics, report title, window and number-format options, and variable and data
' lists with an insert button. InitializeComponent, called by the constructor, creates the
' controls that fill the WithEvents fields. The member variables after them hold form state, help
' topic file names and a public report form reference.
Option Strict Off
Option Explicit On

Imports System.drawing
Imports VB = Microsoft.VisualBasic
Imports Spreadsheet = FarPoint.Win.Spread
Imports SheetView = FarPoint.Win.Spread.SheetView

Partial Public Class frmNonParamWOne
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' MyBase.New must run before InitializeComponent, which builds the controls and stores them in
    ''' the WithEvents fields; any code that touches a control field must run after this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is released only when disposing is True. MyBase.Dispose runs in
    ''' both cases so the base form always frees its own resources.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container for designer-created components; it can be Nothing, which is why Dispose checks it
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents grpNullHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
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
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
#End Region

#Region "Member Variables"
    ''' <summary>
    ''' Looks up resources stored under this form type's name, such as localized strings.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNonParamWOne))

    Private m_bExit As Boolean

    Dim m_CancelDecimalKey As Boolean

    Dim m_Loading As Boolean = True
    Dim m_InsertData As Boolean = True
    ''' <summary>
    ''' Dim at class level makes this field Private, like the other Dim fields here.
    ''' </summary>
    Dim m_Source As ListBox
    ''' <summary>
    ''' CType turns the integer into STAT.ColumnType without checking that it matches a declared
    ''' member of that enum.
    ''' </summary>
    Dim m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' Help file name used for the variable selection topic, kept apart from the form's main topic
    ''' below.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparamwone.html"

    ''' <summary>
    ''' Public, so code outside this class can read or set the frmReport instance.
    ''' </summary>
    Public Report As frmReport
#End Region

End Class
