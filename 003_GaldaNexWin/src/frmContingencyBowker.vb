' Holds the controls and per-dialog state of a Windows Forms options dialog: a statistics tab with
' association check boxes and a level box, a data tab with a variable list, and a report tab with
' title, target window, tab stop and number-format choices. The constructor runs
' InitializeComponent, which creates the WithEvents control fields. Dispose releases the
' components container together with the form. The two help topic strings name the pages for this
' dialog and for variable selection.
Partial Public Class frmContingencyBowker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so the managed components are
        ' released there and left alone during finalization.
        If disposing Then
            ' components stays Nothing when no container-owned components were created, so this
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form still frees its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents grpAsso As System.Windows.Forms.GroupBox
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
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
    Friend WithEvents chkStatCramer As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatPhi As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatContingency As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatKappa As System.Windows.Forms.CheckBox
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Private components As System.ComponentModel.IContainer
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpData As System.Windows.Forms.GroupBox

#Region "Déclarations"

    ''' <summary>
    ''' Looks up localized resources by this form's type, so strings come from the form's own
    ''' resource set.
    ''' </summary>
    Private localres As New Resources.ResourceManager(GetType(frmContingencyBowker))

#End Region

#Region "Variables Locales"

    Private m_CancelDecimalKey As Boolean
    Private m_Loading As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Source As Object
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2Bowker.html"

#End Region

    ''' <summary>
    ''' Public and unset here, so it stays Nothing until a caller assigns a report form.
    ''' </summary>
    Public Report As frmReport

    ''' <summary>
    ''' InitializeComponent must run first, or every WithEvents control field is still Nothing when
    ''' the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
