' Declares the layout and starting state of a dialog with OK and Cancel buttons and tabs for the
' hypothesis, level, statistic choices, report formatting and data selection. The designer region
' builds and disposes the controls, and the class-level fields hold defaults that start in effect
' when the form is created. Because the class is partial, these controls and fields form state
' shared with the rest of the class. Option Strict Off lets the whole file use late binding and
' implicit narrowing conversions.
Option Strict Off
Option Explicit On 

Imports System.Security
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree
Imports FarPoint.CalcEngine
Imports GaldaNex.IO
Imports Localization
Imports stdole
Imports STAT = GaldaNex.Biost.Phi

Partial Public Class frmNonParamMW
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' The base Form must be constructed before InitializeComponent creates the controls. Every
        ' WithEvents control field stays Nothing until that call.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose, when disposing is
        ' True, and only if the designer created it. During finalization it is left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses and rebind
    ''' automatically whenever a field is reassigned.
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
    Friend WithEvents chkTies As System.Windows.Forms.CheckBox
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
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertVariable1 As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' Looks up localized resources by the form's type, so strings come from the resource file
    ''' matching frmNonParamMW.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmNonParamMW))

#Region "Class Level Variables"

    Private m_Loading As Boolean = True

    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean

    ''' <summary>
    ''' All four insert flags start True, so the first use of each one sees it as set.
    ''' </summary>
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertFactor As Boolean = True
    Private m_InsertData As Boolean = True

    Private m_Source As ListBox

    ''' <summary>
    ''' The default alternative hypothesis is two-sided until something changes it.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' CType converts the raw Integer without checking that it is a defined member of the enum.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)

    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparammw.html"

    ''' <summary>
    ''' Has no initializer, so it is Nothing until a caller assigns a report form.
    ''' </summary>
    Public Report As frmReport
#End Region

End Class
