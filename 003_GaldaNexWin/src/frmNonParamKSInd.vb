' Declares the state of a Windows Forms dialog as a partial class: its controls, a resource
' manager, several state flags, option defaults, help topic names and a report form reference. The
' control fields have no initializer, so they stay Nothing until assigned, and the constructor
' leaves that to InitializeComponent before anything else runs. Dispose frees the component
' container only on the disposing path, then always hands off to the base form.
Imports System.ComponentModel

Partial Public Class frmNonParamKSInd : Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds components that must be disposed with the form; it may stay Nothing, which Dispose
    ''' checks before using it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Resources are looked up by this form's own type, so strings and images come from the
    ''' resource set tied to this class.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNonParamKSInd))

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Inherited methods"
    ''' <summary>
    ''' When disposing is False, as on a finalizer path, managed objects are left alone and only the
    ''' base call runs.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases and after the container is freed, so the base form still releases its
        ' own window resources.
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Inherited variable"
    Private m_Exit As Boolean
    Private m_ex As New Exception
    Private m_Loading As Boolean = True
    Private m_CancelDecimalKey As Boolean

    ''' <summary>
    ''' All four insert flags start True when the form is created.
    ''' </summary>
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertFactor As Boolean = True
    Private m_InsertData As Boolean = True

    Private m_Source As ListBox
    ''' <summary>
    ''' The alternative hypothesis starts as two-sided.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    ''' <summary>
    ''' CType turns an integer into the enum; Visual Basic allows this even when the value matches
    ''' no single named member.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)

    ''' <summary>
    ''' Help topics are stored as plain page names, with variable selection kept apart from this
    ''' dialog's own topic.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "noparamksind.html"
#End Region

    ''' <summary>
    ''' A public field, so any caller can assign or read the report form directly.
    ''' </summary>
    Public Report As frmReport

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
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
    Friend WithEvents lstVariable1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertVariable2 As System.Windows.Forms.Button
    Friend WithEvents lstVariable2 As System.Windows.Forms.ListBox
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
End Class
