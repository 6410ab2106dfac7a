' Holds the declarations and lifetime code for a Windows Forms dialog. It declares list boxes for
' variables and row and column categories, option check boxes, number-format combo boxes, title
' and level text boxes, tab pages, and explorer-bar containers for report placement. The
' constructor creates the controls through InitializeComponent, and Dispose releases the component
' container. The private fields keep a report form reference, a resource manager, insert-mode
' flags and help page names for the dialog's other code to use.
Imports GaldaNex.Dialogs.Tools
Imports GaldaNex.Dialogs.Progress

Partial Public Class frmChi2Bowker
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' disposing is True only on an explicit Dispose call. components is released only in that
    ''' case, and only when it was created. MyBase.Dispose runs in every case so the form's own
    ''' handle and child controls are still freed.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Each field stays Nothing until
    ''' InitializeComponent assigns it, so none of them can be used before the constructor has run.
    ''' </summary>
    Friend WithEvents grpColList As System.Windows.Forms.GroupBox
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents grpRowList As System.Windows.Forms.GroupBox
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents chkCountObserved As System.Windows.Forms.CheckBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents grpStat As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpAsso As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertRowCategory As System.Windows.Forms.Button
    Friend WithEvents chkStatKappa As System.Windows.Forms.CheckBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents chkStatContingency As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents lstColumnCategoryList As System.Windows.Forms.ListBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdInsertColumnCategory As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents chkStatCramer As System.Windows.Forms.CheckBox
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents chkStatPhi As System.Windows.Forms.CheckBox
    Friend WithEvents lstRowCategoryList As System.Windows.Forms.ListBox

#End Region

    ''' <summary>
    ''' Looks up resources embedded under this form's type name, so strings can be fetched by key at
    ''' run time instead of being written into the code.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmChi2Bowker))
    Public Report As frmReport
    Dim m_CancelDecimalKey As Boolean
    Dim m_bInsertRowCategory As Boolean
    Dim m_bInsertColumnCategory As Boolean

    Dim m_Source As ListBox
    ''' <summary>
    ''' CType converts an integer literal, so the stored value does not have to match a named member
    ''' of STAT.ColumnType.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2Bowker.html"

    ''' <summary>
    ''' InitializeComponent must come first, because any setup placed after it relies on the control
    ''' fields no longer being Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
End Class
