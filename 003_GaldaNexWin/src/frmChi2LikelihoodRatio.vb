' Declares the controls and member state of a Windows Forms dialog that lists variables and row
' and column categories, takes a level value, offers checkboxes for Cramer, Phi, contingency and
' Kappa statistics, and has report options for the title, target window, tab stops and number
' formatting. The constructor builds the controls through InitializeComponent, and Dispose
' releases the component container together with the base form.
Partial Public Class frmChi2LikelihoodRatio
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, which means an explicit Dispose
        ' call; during finalization, other managed objects may already be gone.
        If disposing Then
            ' The components container is Nothing when no container-owned components were added,
            ' so this check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs in both cases, so the form's window handle and child controls are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles bind to these controls, and Friend makes them
    ''' reachable from other code in the assembly.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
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
    Friend WithEvents grpStat As System.Windows.Forms.GroupBox

#End Region

#Region "Member Variable and Constructor"
    Public Report As frmReport
    ''' <summary>
    ''' This ResourceManager is keyed to this form's type, so lookups read the resources embedded
    ''' under this form's name.
    ''' </summary>
    Private localres As New Resources.ResourceManager(GetType(frmChi2LikelihoodRatio))
    Private m_CancelDecimalKey As Boolean
    Private m_bInsertRowCategory As Boolean
    Private m_bInsertColumnCategory As Boolean
    Private m_Source As ListBox
    ''' <summary>
    ''' An integer is cast straight into STAT.ColumnType instead of naming a member; Visual Basic
    ''' does not check that the value is defined in the enum.
    ''' </summary>
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)
    ''' <summary>
    ''' The help topics are stored as page file names.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2LikelihoodRatio.html"

    Public Sub New()
        ' The base Form constructor runs first, and InitializeComponent then creates the controls,
        ' so any setup that touches them must come after that call.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

End Class
