' Designer code of the 3D chart document, like frmChart.Designer.vb: the chart chtChart3D and the
' toolbar manager tlbChildManager with the same menus and toolbar (frmChart.AddChartTools).
' Written new: captions in English, no resources.

Imports Infragistics.Win.UltraWinToolbars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart3D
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

    Friend WithEvents _frmChart3D_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmChart3D_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmChart3D_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmChart3D_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tlbChildManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Public WithEvents chtChart3D As C1.Win.C1Chart3D.C1Chart3D

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.chtChart3D = New C1.Win.C1Chart3D.C1Chart3D
        Me.tlbChildManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmChart3D_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmChart3D_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmChart3D_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmChart3D_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.chtChart3D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chtChart3D
        '
        Me.chtChart3D.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtChart3D.Location = New System.Drawing.Point(0, 0)
        Me.chtChart3D.Name = "chtChart3D"
        Me.chtChart3D.Size = New System.Drawing.Size(560, 400)
        Me.chtChart3D.TabIndex = 0
        '
        'tlbChildManager
        '
        Me.tlbChildManager.DockWithinContainer = Me
        Me.tlbChildManager.ShowFullMenusDelay = 500
        frmChart.AddChartTools(Me.tlbChildManager)
        '
        'Dock areas of tlbChildManager
        '
        frmChart.SetDockArea(Me.tlbChildManager, Me._frmChart3D_Toolbars_Dock_Area_Left, DockedPosition.Left, "_frmChart3D_Toolbars_Dock_Area_Left")
        frmChart.SetDockArea(Me.tlbChildManager, Me._frmChart3D_Toolbars_Dock_Area_Right, DockedPosition.Right, "_frmChart3D_Toolbars_Dock_Area_Right")
        frmChart.SetDockArea(Me.tlbChildManager, Me._frmChart3D_Toolbars_Dock_Area_Top, DockedPosition.Top, "_frmChart3D_Toolbars_Dock_Area_Top")
        frmChart.SetDockArea(Me.tlbChildManager, Me._frmChart3D_Toolbars_Dock_Area_Bottom, DockedPosition.Bottom, "_frmChart3D_Toolbars_Dock_Area_Bottom")
        '
        'frmChart3D
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.chtChart3D)
        Me.Controls.Add(Me._frmChart3D_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmChart3D_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmChart3D_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmChart3D_Toolbars_Dock_Area_Bottom)
        Me.Name = "frmChart3D"
        Me.Text = "3D Chart"
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtChart3D, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
