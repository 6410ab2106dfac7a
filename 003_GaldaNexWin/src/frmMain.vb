' Holds the main window's controls and state as fields, and builds the form through the
' designer-generated `InitializeComponent` in its constructor. The fields cover Infragistics
' toolbar, tabbed-MDI, dock, tree, status-bar and explorer-bar components, along with list views,
' a web browser control, a property grid and rich text boxes. Field initializers build three
' layout file paths from `VST.TemplatesFolder` and the neutral culture, and create the dialogs,
' draw filter, resource manager and title bar helper. `Dispose` releases the designer's component
' container before handing off to the base form.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinTabbedMdi
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The toolbar manager places its toolbars in the four dock-area controls below, one for each
    ''' edge of the form.
    ''' </summary>
    Friend WithEvents tlbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager

    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ilsLarge As System.Windows.Forms.ImageList
    Friend WithEvents tabMDIManager As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents stbMDIList As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents stbMain As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents lvwTaskList As System.Windows.Forms.ListView
    Friend WithEvents colTask As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAssign As System.Windows.Forms.ColumnHeader
    Friend WithEvents brwWebBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents exbMRUExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents pnlProperty As System.Windows.Forms.Panel
    Friend WithEvents PropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents cboProperty As System.Windows.Forms.ComboBox
    Friend WithEvents pnlSession As System.Windows.Forms.Panel
    Friend WithEvents lvwSession As System.Windows.Forms.ListView
    Friend WithEvents sptSession As System.Windows.Forms.Splitter
    Friend WithEvents treSession As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhType As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhSubject As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhAuthor As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhKeyword As System.Windows.Forms.ColumnHeader
    Friend WithEvents ilsSmall As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The unpinned tab areas and the auto-hide control are the UltraWinDock surfaces where
    ''' unpinned dockable panes collapse to tabs and slide out.
    ''' </summary>
    Friend WithEvents _frmMainUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMainUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMainUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMainUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMainAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents clhComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea5 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow7 As Infragistics.Win.UltraWinDock.DockableWindow
    ''' <summary>
    ''' Created as part of field initialization, so the dialog exists before `InitializeComponent`
    ''' runs, and each form instance reuses it.
    ''' </summary>
    Private WithEvents OpenFileDlg As New System.Windows.Forms.OpenFileDialog
    Friend WithEvents dockManager As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents rtfMessages As System.Windows.Forms.RichTextBox
    Friend WithEvents rtfCommands As System.Windows.Forms.RichTextBox
    Friend WithEvents ilsMain As System.Windows.Forms.ImageList
    Friend WithEvents treTOC As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents DockableWindow8 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea7 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea6 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Private WithEvents PrintDlg As New System.Windows.Forms.PrintDialog

    ''' <summary>
    ''' A single instance is created with the form, and `WithEvents` lets handlers in this class
    ''' bind to its events.
    ''' </summary>
    Private WithEvents treSession_DropHightLight_DrawFilter As New UltraTree_DropHightLight_DrawFilter_Class

    ''' <summary>
    ''' Keyed on `frmMain`'s type, this resource manager reads from the form's own resource set, not
    ''' the assembly's default resources.
    ''' </summary>
    Dim localres As New System.Resources.ResourceManager(GetType(frmMain))
    ''' <summary>
    ''' These four counters all start at zero for each new form instance.
    ''' </summary>
    Dim LastDocumentNumber As Integer = 0
    Dim LastDataBookNumber As Integer = 0
    Dim LastReportNumber As Integer = 0
    Dim LastChartNumber As Integer = 0
    Dim mTitleBar As New TitleBar
    Dim mShowTitle As TitleBar.vstShowTitleBar

    ''' <summary>
    ''' Starts True, so the form begins in its loading state until other code clears the flag.
    ''' </summary>
    Dim m_Loading As Boolean = True
    Private m_Exit As Boolean
    Private m_SessionTag As Object
    Private m_NodeOldLabel As String
    ''' <summary>
    ''' Each layout path is built once, when the form is constructed. For example, a templates
    ''' folder of `C:\T` and culture `en` give `C:\T\mditab.en.dat`. Later changes to the folder or
    ''' the culture do not update these fields.
    ''' </summary>
    Private m_TabbedMdiLayout As String = VST.TemplatesFolder & "\mditab." & VST.MySystem.NeutralCulture & ".dat"
    Private m_ToolbarLayout As String = VST.TemplatesFolder & "\toolbar." & VST.MySystem.NeutralCulture & ".dat"
    Private m_DockLayout As String = VST.TemplatesFolder & "\dock." & VST.MySystem.NeutralCulture & ".dat"
    ''' <summary>
    ''' Untyped `ArrayList`, so callers must cast its items when reading them back (late binding
    ''' under `Option Strict Off` permits skipping the cast).
    ''' </summary>
    Private alNodes As New ArrayList
    ''' <summary>
    ''' The help topics are bare file names with no folder part.
    ''' </summary>
    Private m_HelpTopic As String = "index.html"
    Private m_HelpFileOpenTopic As String = "FileOpen.html"

    ''' <summary>
    ''' These public flags default to False, so nothing is cancelled until other code sets them.
    ''' </summary>
    Public CancelMDIChildClosing As Boolean = False
    Public CancelCBOPropertySelectedIndexChanged As Boolean = False
    Public msFormulaBuffer As String
    ''' <summary>
    ''' These three public node references stay Nothing until assigned, so callers must check them
    ''' before use.
    ''' </summary>
    Public treData As Infragistics.Win.UltraWinTree.UltraTreeNode
    Public treGraph As Infragistics.Win.UltraWinTree.UltraTreeNode
    Public treReport As Infragistics.Win.UltraWinTree.UltraTreeNode
    Public SubItemSorting As Boolean

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' In Visual Basic, field initializers run after `MyBase.New` and before `InitializeComponent`,
    ''' so the paths, dialogs and helpers above already exist when the designer code runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit `Dispose` call, not on the finalizer
        ' path. The `components` field may be Nothing if the designer created no components, hence
        ' the check.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs in both the disposing and finalizing cases.
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region

End Class
