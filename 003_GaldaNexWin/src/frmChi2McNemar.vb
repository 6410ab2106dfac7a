' Declares the fields and controls of a tabbed Windows Forms dialog with variable lists, category
' lists, a level box, statistic check boxes and report formatting options. The constructor builds
' the controls. Dispose releases the component container before handing off to the base form.
Partial Public Class frmChi2McNemar
    Inherits System.Windows.Forms.Form

#Region "Variables: and Enumuration"
#Region "Variables"

    ''' <summary>
    ''' Resource lookups are keyed by this form's type, so strings resolve against the resources
    ''' embedded for frmChi2McNemar.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmChi2McNemar))
    ''' <summary>
    ''' Public, so other code can assign or read the report window; it is Nothing until assigned.
    ''' </summary>
    Public Report As frmReport
    ''' <summary>
    ''' Starts False, as do the two insert flags below, since none has an initializer.
    ''' </summary>
    Private m_CancelDecimalKey As Boolean
    Private m_bInsertRowCategory As Boolean
    Private m_bInsertColumnCategory As Boolean
    ''' <summary>
    ''' Holds a reference to a ListBox that this form does not create; it is Nothing until assigned.
    ''' </summary>
    Private m_Source As ListBox
    ''' <summary>
    ''' CType accepts any integer here, even one that matches no named member of STAT.ColumnType.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' These default help page names are ordinary fields, so code can reassign them.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2McNemar.html"
#End Region
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control below stays Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a disposing call releases managed components; a finalizer call goes straight to the
        ' base class.
        If disposing Then
            ' The check avoids a NullReferenceException when no container was created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed last, whatever the disposing flag.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to these controls, and assigning a new control
    ''' to a field moves those bindings to it.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents grpRowList As System.Windows.Forms.GroupBox
    Friend WithEvents lstRowCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertRowCategory As System.Windows.Forms.Button
    Friend WithEvents grpColList As System.Windows.Forms.GroupBox
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents grpAsso As System.Windows.Forms.GroupBox
    Friend WithEvents lstColumnCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertColumnCategory As System.Windows.Forms.Button
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The report tab uses Infragistics explorer bar controls, with two container controls hosting
    ''' its option groups.
    ''' </summary>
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
    Friend WithEvents chkCountObserved As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatCramer As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatPhi As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatContingency As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatKappa As System.Windows.Forms.CheckBox
    Friend WithEvents grpStat As System.Windows.Forms.GroupBox

End Class
