' Sets up a Windows Forms dialog. The constructor builds its controls through InitializeComponent,
' and Dispose releases the designer's component container. WithEvents fields hold the list, tab,
' combo, button, explorer-bar and popup controls, so their events can be handled with Handles
' clauses. Per-instance state sits beside them: a resource manager, two point-selection settings,
' a source list reference, an MVAInfo object, help page names, a chart list and a report form
' reference.
#Region " Imports "
Imports GaldaNex.STAT
Imports System.Resources
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports GaldaNex.RichText
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
#End Region

Partial Public Class frmMultivariateSCA
    Inherits Form

#Region " Form Desinger Code "
    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, because they hold
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Win Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing is True); the
        ' finalizer path skips them.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both paths, so the form's own window resources are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Win Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves any Handles-bound
    ''' handlers to that control.
    ''' </summary>
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpPlot As System.Windows.Forms.TabPage
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents ilsSTAT As System.Windows.Forms.ImageList
    Friend WithEvents tltSTAT As System.Windows.Forms.ToolTip
    Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrintVector As System.Windows.Forms.CheckBox
    Friend WithEvents grpBiplot As System.Windows.Forms.GroupBox
    Friend WithEvents cboBiplot As System.Windows.Forms.ComboBox
    Friend WithEvents cmdBiplotSet As System.Windows.Forms.Button
    Friend WithEvents cmdBiplotClear As System.Windows.Forms.Button
    Friend WithEvents cboNumberAxe As System.Windows.Forms.ComboBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpStorage As System.Windows.Forms.TabPage
    Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents grpSave As System.Windows.Forms.GroupBox
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents pccStat As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents ddbPlotAsymRow As Infragistics.Win.Misc.UltraDropDownButton
#End Region

#Region "Form layout and main output"

#Region "Form design"
    ''' <summary>
    ''' The manager looks up resources under this form's full type name, and each form instance
    ''' creates its own.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateSCA))
    ''' <summary>
    ''' Both settings start as None, so no point selection applies until one is assigned.
    ''' </summary>
    Dim m_IPlot As STAT.SelectPoint = STAT.SelectPoint.None
    Dim m_JPlot As STAT.SelectPoint = STAT.SelectPoint.None
    Dim m_Source As ListBox
    Dim m_Info As MVAInfo
    Dim m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Dim m_HelpTopic As String = "MultivariateSCA.html"
    ''' <summary>
    ''' ChartList is created along with the form and is never Nothing at first, while Report stays
    ''' Nothing until it is assigned.
    ''' </summary>
    Public ChartList As New ListBox
    Public Report As frmReport
#End Region

#End Region
End Class
