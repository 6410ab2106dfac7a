' Designer code of the 2D chart document, after frmReport.Designer.vb: the chart chtChart and the
' toolbar manager tlbChildManager (docked in the form through the _frmChart_Toolbars_Dock_Area_*
' dock areas) with its main menu bar (File, Edit, Format, merged into the main window's by key
' and MergeOrder) and the toolbar barStandard. Written new: captions are set here in English (no
' resources). The Friend Shared helpers below serve frmChart3D's designer too.

Imports Infragistics.Win.UltraWinToolbars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart
    Inherits Document

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents _frmChart_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmChart_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmChart_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmChart_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tlbChildManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Public WithEvents chtChart As C1.Win.C1Chart.C1Chart

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.chtChart = New C1.Win.C1Chart.C1Chart
        Me.tlbChildManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmChart_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmChart_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmChart_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmChart_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.chtChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chtChart
        '
        Me.chtChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtChart.Location = New System.Drawing.Point(0, 0)
        Me.chtChart.Name = "chtChart"
        Me.chtChart.Size = New System.Drawing.Size(560, 400)
        Me.chtChart.TabIndex = 0
        '
        'tlbChildManager
        '
        Me.tlbChildManager.DockWithinContainer = Me
        Me.tlbChildManager.ShowFullMenusDelay = 500
        AddChartTools(Me.tlbChildManager)
        '
        'Dock areas of tlbChildManager
        '
        SetDockArea(Me.tlbChildManager, Me._frmChart_Toolbars_Dock_Area_Left, DockedPosition.Left, "_frmChart_Toolbars_Dock_Area_Left")
        SetDockArea(Me.tlbChildManager, Me._frmChart_Toolbars_Dock_Area_Right, DockedPosition.Right, "_frmChart_Toolbars_Dock_Area_Right")
        SetDockArea(Me.tlbChildManager, Me._frmChart_Toolbars_Dock_Area_Top, DockedPosition.Top, "_frmChart_Toolbars_Dock_Area_Top")
        SetDockArea(Me.tlbChildManager, Me._frmChart_Toolbars_Dock_Area_Bottom, DockedPosition.Bottom, "_frmChart_Toolbars_Dock_Area_Bottom")
        '
        'frmChart
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.chtChart)
        Me.Controls.Add(Me._frmChart_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmChart_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmChart_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmChart_Toolbars_Dock_Area_Bottom)
        Me.Name = "frmChart"
        Me.Text = "Chart"
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' The tools of a chart document (2D and 3D): root tools (key, caption, MergeOrder, shortcut),
    ''' the File, Edit and Format menus, the main menu bar and barStandard.
    ''' </summary>
    Friend Shared Sub AddChartTools(ByVal Manager As UltraToolbarsManager)
        Manager.Tools.AddRange(New ToolBase() { _
            SetProps(New ButtonTool("mnuFileClose"), "&Close"), _
            SetProps(New ButtonTool("mnuFileSave"), "&Save", 1, Shortcut.CtrlS), _
            SetProps(New ButtonTool("mnuFileSaveAs"), "Save &As...", 1), _
            SetProps(New ButtonTool("mnuFileExport"), "&Export Picture...", 2), _
            SetProps(New ButtonTool("mnuFilePageSetup"), "Page Set&up...", 2), _
            SetProps(New ButtonTool("mnuFilePreview"), "Print Pre&view", 2), _
            SetProps(New ButtonTool("mnuFilePrint"), "&Print...", 2, Shortcut.CtrlP), _
            SetProps(New ButtonTool("mnuFileProperties"), "Propert&ies", 2), _
            SetProps(New ButtonTool("mnuEditCopy"), "&Copy", 3, Shortcut.CtrlC), _
            SetProps(New ButtonTool("mnuFormatDocument"), "Chart &Properties...", 4)})
        AddPopup(Manager, "mnuFile", "&File", 0, "mnuFileClose", "|mnuFileSave", "mnuFileSaveAs", "|mnuFileExport", "|mnuFilePageSetup", "mnuFilePreview", "mnuFilePrint", "|mnuFileProperties")
        AddPopup(Manager, "mnuEdit", "&Edit", 1, "mnuEditCopy")
        AddPopup(Manager, "mnuFormat", "F&ormat", 4, "mnuFormatDocument")
        Dim MenuBar As New UltraToolbar("MenuBar")
        MenuBar.DockedColumn = 0
        MenuBar.DockedRow = 0
        MenuBar.IsMainMenuBar = True
        MenuBar.Text = "Menu Bar"
        MenuBar.Tools.AddRange(ToolInstances(Manager, "mnuFile", "mnuEdit", "mnuFormat"))
        Dim Standard As New UltraToolbar("barStandard")
        Standard.DockedColumn = 0
        Standard.DockedRow = 1
        Standard.Text = "Standard"
        Standard.Tools.AddRange(ToolInstances(Manager, "mnuFileSave", "|mnuFilePrint", "mnuFilePreview", "|mnuEditCopy"))
        Manager.Toolbars.AddRange(New UltraToolbar() {MenuBar, Standard})
    End Sub

    ''' <summary>
    ''' Shared properties of a root tool: caption (also the customizer caption, tooltip and status
    ''' bar description, without "&amp;"), MergeOrder and shortcut.
    ''' </summary>
    Friend Shared Function SetProps(ByVal Tool As ToolBase, ByVal Caption As String, Optional ByVal MergeOrder As Integer = 0, Optional ByVal Shortcut As System.Windows.Forms.Shortcut = System.Windows.Forms.Shortcut.None) As ToolBase
        With Tool.SharedProps
            .Caption = Caption
            .CustomizerCaption = Caption.Replace("&", "").Replace("...", "")
            .CustomizerDescription = .CustomizerCaption
            .ToolTipText = .CustomizerCaption
            .MergeOrder = MergeOrder
            If Shortcut <> System.Windows.Forms.Shortcut.None Then .Shortcut = Shortcut
        End With
        Return Tool
    End Function

    ''' <summary>
    ''' Adds a root popup menu holding instances of the given root tools.
    ''' </summary>
    Friend Shared Sub AddPopup(ByVal Manager As UltraToolbarsManager, ByVal Key As String, ByVal Caption As String, ByVal MergeOrder As Integer, ByVal ParamArray ToolKeys() As String)
        Dim Popup As New PopupMenuTool(Key)
        SetProps(Popup, Caption, MergeOrder)
        Popup.Tools.AddRange(ToolInstances(Manager, ToolKeys))
        Manager.Tools.AddRange(New ToolBase() {Popup})
    End Sub

    ''' <summary>
    ''' Instance tools (same key and kind as the root tool) for a toolbar or popup; a key written
    ''' "|key" starts a group.
    ''' </summary>
    Friend Shared Function ToolInstances(ByVal Manager As UltraToolbarsManager, ByVal ParamArray ToolKeys() As String) As ToolBase()
        Dim Instances As New List(Of ToolBase)
        For Each Item As String In ToolKeys
            Dim Key As String = Item.TrimStart("|"c)
            Dim Instance As ToolBase
            If TypeOf Manager.Tools(Key) Is PopupMenuTool Then
                Instance = New PopupMenuTool(Key)
            Else
                Instance = New ButtonTool(Key)
            End If
            If Item.StartsWith("|") Then Instance.InstanceProps.IsFirstInGroup = True
            Instances.Add(Instance)
        Next
        Return Instances.ToArray
    End Function

    Friend Shared Sub SetDockArea(ByVal Manager As UltraToolbarsManager, ByVal Area As UltraToolbarsDockArea, ByVal Position As DockedPosition, ByVal Name As String)
        Area.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Area.BackColor = System.Drawing.SystemColors.Control
        Area.DockedPosition = Position
        Area.ForeColor = System.Drawing.SystemColors.ControlText
        Area.Name = Name
        Area.ToolbarsManager = Manager
    End Sub

End Class
