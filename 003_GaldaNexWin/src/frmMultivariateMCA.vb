' Holds the controls and local state of a Windows Forms dialog: variable and row-type lists, plot,
' print and save check boxes, an axis-count box, and window and storage combo boxes. The
' constructor runs the base Form constructor and then InitializeComponent, which assigns the
' control fields. Dispose releases the component container only on an explicit dispose, and then
' always defers to the base Form.
#Region " Imports "

Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DockStyle
Imports GaldaNex.SysUser
Imports GaldaNex.SysGlobal
Imports GaldaNex.DBO.Access
Imports GaldaNex.Utils
Imports GaldaNex.STAT

#End Region

''' <summary>
''' class principale de frmMultivariateMCA.cls
''' </summary>
Partial Public Class frmMultivariateMCA
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container freed by Dispose; it is tested for Nothing there because it may never have been
    ''' assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, so assigning a new control to a
    ''' field moves its event handlers to that control; each field stays Nothing until
    ''' InitializeComponent sets it.
    ''' </summary>
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpSave As System.Windows.Forms.GroupBox
    Friend WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents tbpStorage As System.Windows.Forms.TabPage
    Friend WithEvents ddbPointLabel As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents cmdBiplotClear As System.Windows.Forms.Button
    Friend WithEvents cmdBiplotSet As System.Windows.Forms.Button
    Friend WithEvents grpVariableSupp As System.Windows.Forms.GroupBox
    Friend WithEvents cboBiplot As System.Windows.Forms.ComboBox
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents ilsSTAT As System.Windows.Forms.ImageList
    Friend WithEvents grpBiplot As System.Windows.Forms.GroupBox
    Friend WithEvents grpRowType As System.Windows.Forms.GroupBox
    Friend WithEvents grpVariable As System.Windows.Forms.GroupBox
    Friend WithEvents rdbDataCategory As System.Windows.Forms.RadioButton
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents rdbDataDisjuctive As System.Windows.Forms.RadioButton
    Friend WithEvents chkPlotRow As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlotColumn As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintVector As System.Windows.Forms.CheckBox
    Friend WithEvents cmdVariableMain As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkPlotColumnSupp As System.Windows.Forms.CheckBox
    Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chkPrintIMain As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintISupp As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintJMain As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintJSupp As System.Windows.Forms.CheckBox
    Friend WithEvents lstVariableSupp As System.Windows.Forms.ListBox
    Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
    Friend WithEvents cboNumberAxe As System.Windows.Forms.ComboBox
    Friend WithEvents lblNBAxis As System.Windows.Forms.Label
    Friend WithEvents chkStatTable As System.Windows.Forms.CheckBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents tltSTAT As System.Windows.Forms.ToolTip
    Friend WithEvents pccStat As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents chkPlotRowSupp As System.Windows.Forms.CheckBox
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
    Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents cmdVariableSupp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lstRowType As System.Windows.Forms.ListBox
    Friend WithEvents cmdRowType As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbpOutput As System.Windows.Forms.TabPage
    Friend WithEvents chkSaveRow As System.Windows.Forms.CheckBox
    Friend WithEvents lstVariableMain As System.Windows.Forms.ListBox
    Friend WithEvents chkSaveRowSupp As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveColumnSupp As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveColumn As System.Windows.Forms.CheckBox

#Region "Local Variables"

    ''' <summary>
    ''' Looks up resources keyed on this form's type, so strings and images come from this form's
    ''' own resource set.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmMultivariateMCA))
    ''' <summary>
    ''' Both selections start at SelectPoint.None, so no point selection applies until code sets
    ''' one.
    ''' </summary>
    Dim m_IPlot As SelectPoint = SelectPoint.None
    Dim m_JPlot As SelectPoint = SelectPoint.None

	Private m_Source As ListBox
	Private m_Info As MVAInfo
    ''' <summary>
    ''' Help file names, one for selecting variables and one for the dialog itself.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "MultivariateMCA.html"

    ''' <summary>
    ''' Created along with the form and public, so callers can reach it without the form being
    ''' shown.
    ''' </summary>
    Public ChartList As New ListBox
    Public Report As frmReport

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The base Form is built first, then InitializeComponent creates the controls; any code that
    ''' touches a control field must run after this.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' True means Dispose was called directly, so managed objects such as the component
        ' container can be released; false means finalization, where they are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
