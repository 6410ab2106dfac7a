Imports GaldaNex.Utils.Constants
Imports GaldaNex.UI.ThemesManagement
Imports Infragistics.Win.UltraWinTree
Imports GaldaNex.IBase
Imports GaldaNex.DBEngine
Imports GaldaNex.UI
Imports GaldaNex.Import
Imports GaldaNex.Utils

Partial Public Class frmMultivariatePCA
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariatePCA))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.grpVariable = New System.Windows.Forms.GroupBox
        Me.lstVariableMain = New System.Windows.Forms.ListBox
        Me.cmdVariableMain = New Infragistics.Win.Misc.UltraButton
        Me.ilsSTAT = New System.Windows.Forms.ImageList(Me.components)
        Me.grpRowType = New System.Windows.Forms.GroupBox
        Me.lstRowType = New System.Windows.Forms.ListBox
        Me.cmdRowType = New Infragistics.Win.Misc.UltraButton
        Me.grpVariableSupp = New System.Windows.Forms.GroupBox
        Me.lstVariableSupp = New System.Windows.Forms.ListBox
        Me.cmdVariableSupp = New Infragistics.Win.Misc.UltraButton
        Me.grpScaling = New System.Windows.Forms.GroupBox
        Me.rdbModelCorr = New System.Windows.Forms.RadioButton
        Me.rdbModelCov = New System.Windows.Forms.RadioButton
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.ddbSuppData = New Infragistics.Win.Misc.UltraDropDownButton
        Me.tbpOutput = New System.Windows.Forms.TabPage
        Me.lblNBAxis = New System.Windows.Forms.Label
        Me.cboNumberAxe = New System.Windows.Forms.ComboBox
        Me.grpPrint = New System.Windows.Forms.GroupBox
        Me.chkPrintJSupp = New System.Windows.Forms.CheckBox
        Me.chkPrintJMain = New System.Windows.Forms.CheckBox
        Me.chkPrintISupp = New System.Windows.Forms.CheckBox
        Me.chkPrintIMain = New System.Windows.Forms.CheckBox
        Me.chkPrintVector = New System.Windows.Forms.CheckBox
        Me.chkStatTable = New System.Windows.Forms.CheckBox
        Me.lblWindow = New System.Windows.Forms.Label
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpBiplot = New System.Windows.Forms.GroupBox
        Me.cboBiplot = New System.Windows.Forms.ComboBox
        Me.cmdBiplotSet = New System.Windows.Forms.Button
        Me.cmdBiplotClear = New System.Windows.Forms.Button
        Me.ddbPointLabel = New Infragistics.Win.Misc.UltraDropDownButton
        Me.grpPlot = New System.Windows.Forms.GroupBox
        Me.chkPlotRow = New System.Windows.Forms.CheckBox
        Me.chkPlotRowSupp = New System.Windows.Forms.CheckBox
        Me.chkPlotColumnSupp = New System.Windows.Forms.CheckBox
        Me.chkPlotColumn = New System.Windows.Forms.CheckBox
        Me.tbpStorage = New System.Windows.Forms.TabPage
        Me.cboStorage = New System.Windows.Forms.ComboBox
        Me.lblStorage = New System.Windows.Forms.Label
        Me.grpSave = New System.Windows.Forms.GroupBox
        Me.chkSaveRowSupp = New System.Windows.Forms.CheckBox
        Me.chkSaveColumnSupp = New System.Windows.Forms.CheckBox
        Me.chkSaveRow = New System.Windows.Forms.CheckBox
        Me.chkSaveColumn = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tltSTAT = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlSuppData = New System.Windows.Forms.Panel
        Me.pccStat = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.grpVariable.SuspendLayout()
        Me.grpRowType.SuspendLayout()
        Me.grpVariableSupp.SuspendLayout()
        Me.grpScaling.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        Me.tbpOutput.SuspendLayout()
        Me.grpPrint.SuspendLayout()
        Me.tbpPlot.SuspendLayout()
        Me.grpBiplot.SuspendLayout()
        Me.grpPlot.SuspendLayout()
        Me.tbpStorage.SuspendLayout()
        Me.grpSave.SuspendLayout()
        Me.pnlSuppData.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpVariable
        '
        Me.grpVariable.AccessibleDescription = resources.GetString("grpVariable.AccessibleDescription")
        Me.grpVariable.AccessibleName = resources.GetString("grpVariable.AccessibleName")
        Me.grpVariable.Anchor = CType(resources.GetObject("grpVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpVariable.BackgroundImage = CType(resources.GetObject("grpVariable.BackgroundImage"), System.Drawing.Image)
        Me.grpVariable.Controls.Add(Me.lstVariableMain)
        Me.grpVariable.Controls.Add(Me.cmdVariableMain)
        Me.grpVariable.Dock = CType(resources.GetObject("grpVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.grpVariable.Enabled = CType(resources.GetObject("grpVariable.Enabled"), Boolean)
        Me.grpVariable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpVariable.Font = CType(resources.GetObject("grpVariable.Font"), System.Drawing.Font)
        Me.grpVariable.ImeMode = CType(resources.GetObject("grpVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpVariable.Location = CType(resources.GetObject("grpVariable.Location"), System.Drawing.Point)
        Me.grpVariable.Name = "grpVariable"
        Me.grpVariable.RightToLeft = CType(resources.GetObject("grpVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpVariable.Size = CType(resources.GetObject("grpVariable.Size"), System.Drawing.Size)
        Me.grpVariable.TabIndex = CType(resources.GetObject("grpVariable.TabIndex"), Integer)
        Me.grpVariable.TabStop = False
        Me.grpVariable.Text = resources.GetString("grpVariable.Text")
        Me.tltSTAT.SetToolTip(Me.grpVariable, resources.GetString("grpVariable.ToolTip"))
        Me.grpVariable.Visible = CType(resources.GetObject("grpVariable.Visible"), Boolean)
        '
        'lstVariableMain
        '
        Me.lstVariableMain.AccessibleDescription = resources.GetString("lstVariableMain.AccessibleDescription")
        Me.lstVariableMain.AccessibleName = resources.GetString("lstVariableMain.AccessibleName")
        Me.lstVariableMain.AllowDrop = True
        Me.lstVariableMain.Anchor = CType(resources.GetObject("lstVariableMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariableMain.BackgroundImage = CType(resources.GetObject("lstVariableMain.BackgroundImage"), System.Drawing.Image)
        Me.lstVariableMain.ColumnWidth = CType(resources.GetObject("lstVariableMain.ColumnWidth"), Integer)
        Me.lstVariableMain.Dock = CType(resources.GetObject("lstVariableMain.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariableMain.Enabled = CType(resources.GetObject("lstVariableMain.Enabled"), Boolean)
        Me.lstVariableMain.Font = CType(resources.GetObject("lstVariableMain.Font"), System.Drawing.Font)
        Me.lstVariableMain.HorizontalExtent = CType(resources.GetObject("lstVariableMain.HorizontalExtent"), Integer)
        Me.lstVariableMain.HorizontalScrollbar = CType(resources.GetObject("lstVariableMain.HorizontalScrollbar"), Boolean)
        Me.lstVariableMain.ImeMode = CType(resources.GetObject("lstVariableMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariableMain.IntegralHeight = CType(resources.GetObject("lstVariableMain.IntegralHeight"), Boolean)
        Me.lstVariableMain.ItemHeight = CType(resources.GetObject("lstVariableMain.ItemHeight"), Integer)
        Me.lstVariableMain.Location = CType(resources.GetObject("lstVariableMain.Location"), System.Drawing.Point)
        Me.lstVariableMain.Name = "lstVariableMain"
        Me.lstVariableMain.RightToLeft = CType(resources.GetObject("lstVariableMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariableMain.ScrollAlwaysVisible = CType(resources.GetObject("lstVariableMain.ScrollAlwaysVisible"), Boolean)
        Me.lstVariableMain.Size = CType(resources.GetObject("lstVariableMain.Size"), System.Drawing.Size)
        Me.lstVariableMain.TabIndex = CType(resources.GetObject("lstVariableMain.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstVariableMain, resources.GetString("lstVariableMain.ToolTip"))
        Me.lstVariableMain.Visible = CType(resources.GetObject("lstVariableMain.Visible"), Boolean)
        '
        'cmdVariableMain
        '
        Me.cmdVariableMain.AcceptsFocus = False
        Me.cmdVariableMain.AccessibleDescription = resources.GetString("cmdVariableMain.AccessibleDescription")
        Me.cmdVariableMain.AccessibleName = resources.GetString("cmdVariableMain.AccessibleName")
        Me.cmdVariableMain.Anchor = CType(resources.GetObject("cmdVariableMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = 4
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdVariableMain.Appearance = Appearance1
        Me.cmdVariableMain.BackgroundImage = CType(resources.GetObject("cmdVariableMain.BackgroundImage"), System.Drawing.Image)
        Me.cmdVariableMain.Dock = CType(resources.GetObject("cmdVariableMain.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdVariableMain.Enabled = CType(resources.GetObject("cmdVariableMain.Enabled"), Boolean)
        Me.cmdVariableMain.Font = CType(resources.GetObject("cmdVariableMain.Font"), System.Drawing.Font)
        Me.cmdVariableMain.ImageList = Me.ilsSTAT
        Me.cmdVariableMain.ImeMode = CType(resources.GetObject("cmdVariableMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdVariableMain.Location = CType(resources.GetObject("cmdVariableMain.Location"), System.Drawing.Point)
        Me.cmdVariableMain.Name = "cmdVariableMain"
        Me.cmdVariableMain.RightToLeft = CType(resources.GetObject("cmdVariableMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdVariableMain.Size = CType(resources.GetObject("cmdVariableMain.Size"), System.Drawing.Size)
        Me.cmdVariableMain.TabIndex = CType(resources.GetObject("cmdVariableMain.TabIndex"), Integer)
        Me.cmdVariableMain.Text = resources.GetString("cmdVariableMain.Text")
        Me.tltSTAT.SetToolTip(Me.cmdVariableMain, resources.GetString("cmdVariableMain.ToolTip"))
        Me.cmdVariableMain.Visible = CType(resources.GetObject("cmdVariableMain.Visible"), Boolean)
        '
        'ilsSTAT
        '
        Me.ilsSTAT.ImageSize = CType(resources.GetObject("ilsSTAT.ImageSize"), System.Drawing.Size)
        Me.ilsSTAT.ImageStream = CType(resources.GetObject("ilsSTAT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsSTAT.TransparentColor = System.Drawing.Color.Transparent
        '
        'grpRowType
        '
        Me.grpRowType.AccessibleDescription = resources.GetString("grpRowType.AccessibleDescription")
        Me.grpRowType.AccessibleName = resources.GetString("grpRowType.AccessibleName")
        Me.grpRowType.Anchor = CType(resources.GetObject("grpRowType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpRowType.BackgroundImage = CType(resources.GetObject("grpRowType.BackgroundImage"), System.Drawing.Image)
        Me.grpRowType.Controls.Add(Me.lstRowType)
        Me.grpRowType.Controls.Add(Me.cmdRowType)
        Me.grpRowType.Dock = CType(resources.GetObject("grpRowType.Dock"), System.Windows.Forms.DockStyle)
        Me.grpRowType.Enabled = CType(resources.GetObject("grpRowType.Enabled"), Boolean)
        Me.grpRowType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRowType.Font = CType(resources.GetObject("grpRowType.Font"), System.Drawing.Font)
        Me.grpRowType.ImeMode = CType(resources.GetObject("grpRowType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpRowType.Location = CType(resources.GetObject("grpRowType.Location"), System.Drawing.Point)
        Me.grpRowType.Name = "grpRowType"
        Me.grpRowType.RightToLeft = CType(resources.GetObject("grpRowType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpRowType.Size = CType(resources.GetObject("grpRowType.Size"), System.Drawing.Size)
        Me.grpRowType.TabIndex = CType(resources.GetObject("grpRowType.TabIndex"), Integer)
        Me.grpRowType.TabStop = False
        Me.grpRowType.Text = resources.GetString("grpRowType.Text")
        Me.tltSTAT.SetToolTip(Me.grpRowType, resources.GetString("grpRowType.ToolTip"))
        Me.grpRowType.Visible = CType(resources.GetObject("grpRowType.Visible"), Boolean)
        '
        'lstRowType
        '
        Me.lstRowType.AccessibleDescription = resources.GetString("lstRowType.AccessibleDescription")
        Me.lstRowType.AccessibleName = resources.GetString("lstRowType.AccessibleName")
        Me.lstRowType.AllowDrop = True
        Me.lstRowType.Anchor = CType(resources.GetObject("lstRowType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstRowType.BackgroundImage = CType(resources.GetObject("lstRowType.BackgroundImage"), System.Drawing.Image)
        Me.lstRowType.ColumnWidth = CType(resources.GetObject("lstRowType.ColumnWidth"), Integer)
        Me.lstRowType.Dock = CType(resources.GetObject("lstRowType.Dock"), System.Windows.Forms.DockStyle)
        Me.lstRowType.Enabled = CType(resources.GetObject("lstRowType.Enabled"), Boolean)
        Me.lstRowType.Font = CType(resources.GetObject("lstRowType.Font"), System.Drawing.Font)
        Me.lstRowType.HorizontalExtent = CType(resources.GetObject("lstRowType.HorizontalExtent"), Integer)
        Me.lstRowType.HorizontalScrollbar = CType(resources.GetObject("lstRowType.HorizontalScrollbar"), Boolean)
        Me.lstRowType.ImeMode = CType(resources.GetObject("lstRowType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstRowType.IntegralHeight = CType(resources.GetObject("lstRowType.IntegralHeight"), Boolean)
        Me.lstRowType.ItemHeight = CType(resources.GetObject("lstRowType.ItemHeight"), Integer)
        Me.lstRowType.Location = CType(resources.GetObject("lstRowType.Location"), System.Drawing.Point)
        Me.lstRowType.Name = "lstRowType"
        Me.lstRowType.RightToLeft = CType(resources.GetObject("lstRowType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstRowType.ScrollAlwaysVisible = CType(resources.GetObject("lstRowType.ScrollAlwaysVisible"), Boolean)
        Me.lstRowType.Size = CType(resources.GetObject("lstRowType.Size"), System.Drawing.Size)
        Me.lstRowType.TabIndex = CType(resources.GetObject("lstRowType.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstRowType, resources.GetString("lstRowType.ToolTip"))
        Me.lstRowType.Visible = CType(resources.GetObject("lstRowType.Visible"), Boolean)
        '
        'cmdRowType
        '
        Me.cmdRowType.AcceptsFocus = False
        Me.cmdRowType.AccessibleDescription = resources.GetString("cmdRowType.AccessibleDescription")
        Me.cmdRowType.AccessibleName = resources.GetString("cmdRowType.AccessibleName")
        Me.cmdRowType.Anchor = CType(resources.GetObject("cmdRowType.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = 4
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdRowType.Appearance = Appearance2
        Me.cmdRowType.BackgroundImage = CType(resources.GetObject("cmdRowType.BackgroundImage"), System.Drawing.Image)
        Me.cmdRowType.Dock = CType(resources.GetObject("cmdRowType.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRowType.Enabled = CType(resources.GetObject("cmdRowType.Enabled"), Boolean)
        Me.cmdRowType.Font = CType(resources.GetObject("cmdRowType.Font"), System.Drawing.Font)
        Me.cmdRowType.ImageList = Me.ilsSTAT
        Me.cmdRowType.ImeMode = CType(resources.GetObject("cmdRowType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRowType.Location = CType(resources.GetObject("cmdRowType.Location"), System.Drawing.Point)
        Me.cmdRowType.Name = "cmdRowType"
        Me.cmdRowType.RightToLeft = CType(resources.GetObject("cmdRowType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRowType.Size = CType(resources.GetObject("cmdRowType.Size"), System.Drawing.Size)
        Me.cmdRowType.TabIndex = CType(resources.GetObject("cmdRowType.TabIndex"), Integer)
        Me.cmdRowType.Text = resources.GetString("cmdRowType.Text")
        Me.tltSTAT.SetToolTip(Me.cmdRowType, resources.GetString("cmdRowType.ToolTip"))
        Me.cmdRowType.Visible = CType(resources.GetObject("cmdRowType.Visible"), Boolean)
        '
        'grpVariableSupp
        '
        Me.grpVariableSupp.AccessibleDescription = resources.GetString("grpVariableSupp.AccessibleDescription")
        Me.grpVariableSupp.AccessibleName = resources.GetString("grpVariableSupp.AccessibleName")
        Me.grpVariableSupp.Anchor = CType(resources.GetObject("grpVariableSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpVariableSupp.BackgroundImage = CType(resources.GetObject("grpVariableSupp.BackgroundImage"), System.Drawing.Image)
        Me.grpVariableSupp.Controls.Add(Me.lstVariableSupp)
        Me.grpVariableSupp.Controls.Add(Me.cmdVariableSupp)
        Me.grpVariableSupp.Dock = CType(resources.GetObject("grpVariableSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.grpVariableSupp.Enabled = CType(resources.GetObject("grpVariableSupp.Enabled"), Boolean)
        Me.grpVariableSupp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpVariableSupp.Font = CType(resources.GetObject("grpVariableSupp.Font"), System.Drawing.Font)
        Me.grpVariableSupp.ImeMode = CType(resources.GetObject("grpVariableSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpVariableSupp.Location = CType(resources.GetObject("grpVariableSupp.Location"), System.Drawing.Point)
        Me.grpVariableSupp.Name = "grpVariableSupp"
        Me.grpVariableSupp.RightToLeft = CType(resources.GetObject("grpVariableSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpVariableSupp.Size = CType(resources.GetObject("grpVariableSupp.Size"), System.Drawing.Size)
        Me.grpVariableSupp.TabIndex = CType(resources.GetObject("grpVariableSupp.TabIndex"), Integer)
        Me.grpVariableSupp.TabStop = False
        Me.grpVariableSupp.Text = resources.GetString("grpVariableSupp.Text")
        Me.tltSTAT.SetToolTip(Me.grpVariableSupp, resources.GetString("grpVariableSupp.ToolTip"))
        Me.grpVariableSupp.Visible = CType(resources.GetObject("grpVariableSupp.Visible"), Boolean)
        '
        'lstVariableSupp
        '
        Me.lstVariableSupp.AccessibleDescription = resources.GetString("lstVariableSupp.AccessibleDescription")
        Me.lstVariableSupp.AccessibleName = resources.GetString("lstVariableSupp.AccessibleName")
        Me.lstVariableSupp.AllowDrop = True
        Me.lstVariableSupp.Anchor = CType(resources.GetObject("lstVariableSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariableSupp.BackgroundImage = CType(resources.GetObject("lstVariableSupp.BackgroundImage"), System.Drawing.Image)
        Me.lstVariableSupp.ColumnWidth = CType(resources.GetObject("lstVariableSupp.ColumnWidth"), Integer)
        Me.lstVariableSupp.Dock = CType(resources.GetObject("lstVariableSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariableSupp.Enabled = CType(resources.GetObject("lstVariableSupp.Enabled"), Boolean)
        Me.lstVariableSupp.Font = CType(resources.GetObject("lstVariableSupp.Font"), System.Drawing.Font)
        Me.lstVariableSupp.HorizontalExtent = CType(resources.GetObject("lstVariableSupp.HorizontalExtent"), Integer)
        Me.lstVariableSupp.HorizontalScrollbar = CType(resources.GetObject("lstVariableSupp.HorizontalScrollbar"), Boolean)
        Me.lstVariableSupp.ImeMode = CType(resources.GetObject("lstVariableSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariableSupp.IntegralHeight = CType(resources.GetObject("lstVariableSupp.IntegralHeight"), Boolean)
        Me.lstVariableSupp.ItemHeight = CType(resources.GetObject("lstVariableSupp.ItemHeight"), Integer)
        Me.lstVariableSupp.Location = CType(resources.GetObject("lstVariableSupp.Location"), System.Drawing.Point)
        Me.lstVariableSupp.Name = "lstVariableSupp"
        Me.lstVariableSupp.RightToLeft = CType(resources.GetObject("lstVariableSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariableSupp.ScrollAlwaysVisible = CType(resources.GetObject("lstVariableSupp.ScrollAlwaysVisible"), Boolean)
        Me.lstVariableSupp.Size = CType(resources.GetObject("lstVariableSupp.Size"), System.Drawing.Size)
        Me.lstVariableSupp.TabIndex = CType(resources.GetObject("lstVariableSupp.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstVariableSupp, resources.GetString("lstVariableSupp.ToolTip"))
        Me.lstVariableSupp.Visible = CType(resources.GetObject("lstVariableSupp.Visible"), Boolean)
        '
        'cmdVariableSupp
        '
        Me.cmdVariableSupp.AcceptsFocus = False
        Me.cmdVariableSupp.AccessibleDescription = resources.GetString("cmdVariableSupp.AccessibleDescription")
        Me.cmdVariableSupp.AccessibleName = resources.GetString("cmdVariableSupp.AccessibleName")
        Me.cmdVariableSupp.Anchor = CType(resources.GetObject("cmdVariableSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = 4
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdVariableSupp.Appearance = Appearance3
        Me.cmdVariableSupp.BackgroundImage = CType(resources.GetObject("cmdVariableSupp.BackgroundImage"), System.Drawing.Image)
        Me.cmdVariableSupp.Dock = CType(resources.GetObject("cmdVariableSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdVariableSupp.Enabled = CType(resources.GetObject("cmdVariableSupp.Enabled"), Boolean)
        Me.cmdVariableSupp.Font = CType(resources.GetObject("cmdVariableSupp.Font"), System.Drawing.Font)
        Me.cmdVariableSupp.ImageList = Me.ilsSTAT
        Me.cmdVariableSupp.ImeMode = CType(resources.GetObject("cmdVariableSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdVariableSupp.Location = CType(resources.GetObject("cmdVariableSupp.Location"), System.Drawing.Point)
        Me.cmdVariableSupp.Name = "cmdVariableSupp"
        Me.cmdVariableSupp.RightToLeft = CType(resources.GetObject("cmdVariableSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdVariableSupp.Size = CType(resources.GetObject("cmdVariableSupp.Size"), System.Drawing.Size)
        Me.cmdVariableSupp.TabIndex = CType(resources.GetObject("cmdVariableSupp.TabIndex"), Integer)
        Me.cmdVariableSupp.Text = resources.GetString("cmdVariableSupp.Text")
        Me.tltSTAT.SetToolTip(Me.cmdVariableSupp, resources.GetString("cmdVariableSupp.ToolTip"))
        Me.cmdVariableSupp.Visible = CType(resources.GetObject("cmdVariableSupp.Visible"), Boolean)
        '
        'grpScaling
        '
        Me.grpScaling.AccessibleDescription = resources.GetString("grpScaling.AccessibleDescription")
        Me.grpScaling.AccessibleName = resources.GetString("grpScaling.AccessibleName")
        Me.grpScaling.Anchor = CType(resources.GetObject("grpScaling.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpScaling.BackgroundImage = CType(resources.GetObject("grpScaling.BackgroundImage"), System.Drawing.Image)
        Me.grpScaling.Controls.Add(Me.rdbModelCorr)
        Me.grpScaling.Controls.Add(Me.rdbModelCov)
        Me.grpScaling.Dock = CType(resources.GetObject("grpScaling.Dock"), System.Windows.Forms.DockStyle)
        Me.grpScaling.Enabled = CType(resources.GetObject("grpScaling.Enabled"), Boolean)
        Me.grpScaling.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpScaling.Font = CType(resources.GetObject("grpScaling.Font"), System.Drawing.Font)
        Me.grpScaling.ImeMode = CType(resources.GetObject("grpScaling.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpScaling.Location = CType(resources.GetObject("grpScaling.Location"), System.Drawing.Point)
        Me.grpScaling.Name = "grpScaling"
        Me.grpScaling.RightToLeft = CType(resources.GetObject("grpScaling.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpScaling.Size = CType(resources.GetObject("grpScaling.Size"), System.Drawing.Size)
        Me.grpScaling.TabIndex = CType(resources.GetObject("grpScaling.TabIndex"), Integer)
        Me.grpScaling.TabStop = False
        Me.grpScaling.Text = resources.GetString("grpScaling.Text")
        Me.tltSTAT.SetToolTip(Me.grpScaling, resources.GetString("grpScaling.ToolTip"))
        Me.grpScaling.Visible = CType(resources.GetObject("grpScaling.Visible"), Boolean)
        '
        'rdbModelCorr
        '
        Me.rdbModelCorr.AccessibleDescription = resources.GetString("rdbModelCorr.AccessibleDescription")
        Me.rdbModelCorr.AccessibleName = resources.GetString("rdbModelCorr.AccessibleName")
        Me.rdbModelCorr.Anchor = CType(resources.GetObject("rdbModelCorr.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbModelCorr.Appearance = CType(resources.GetObject("rdbModelCorr.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbModelCorr.BackgroundImage = CType(resources.GetObject("rdbModelCorr.BackgroundImage"), System.Drawing.Image)
        Me.rdbModelCorr.CheckAlign = CType(resources.GetObject("rdbModelCorr.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbModelCorr.Checked = True
        Me.rdbModelCorr.Dock = CType(resources.GetObject("rdbModelCorr.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbModelCorr.Enabled = CType(resources.GetObject("rdbModelCorr.Enabled"), Boolean)
        Me.rdbModelCorr.FlatStyle = CType(resources.GetObject("rdbModelCorr.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbModelCorr.Font = CType(resources.GetObject("rdbModelCorr.Font"), System.Drawing.Font)
        Me.rdbModelCorr.Image = CType(resources.GetObject("rdbModelCorr.Image"), System.Drawing.Image)
        Me.rdbModelCorr.ImageAlign = CType(resources.GetObject("rdbModelCorr.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbModelCorr.ImageIndex = CType(resources.GetObject("rdbModelCorr.ImageIndex"), Integer)
        Me.rdbModelCorr.ImeMode = CType(resources.GetObject("rdbModelCorr.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbModelCorr.Location = CType(resources.GetObject("rdbModelCorr.Location"), System.Drawing.Point)
        Me.rdbModelCorr.Name = "rdbModelCorr"
        Me.rdbModelCorr.RightToLeft = CType(resources.GetObject("rdbModelCorr.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbModelCorr.Size = CType(resources.GetObject("rdbModelCorr.Size"), System.Drawing.Size)
        Me.rdbModelCorr.TabIndex = CType(resources.GetObject("rdbModelCorr.TabIndex"), Integer)
        Me.rdbModelCorr.TabStop = True
        Me.rdbModelCorr.Text = resources.GetString("rdbModelCorr.Text")
        Me.rdbModelCorr.TextAlign = CType(resources.GetObject("rdbModelCorr.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.rdbModelCorr, resources.GetString("rdbModelCorr.ToolTip"))
        Me.rdbModelCorr.Visible = CType(resources.GetObject("rdbModelCorr.Visible"), Boolean)
        '
        'rdbModelCov
        '
        Me.rdbModelCov.AccessibleDescription = resources.GetString("rdbModelCov.AccessibleDescription")
        Me.rdbModelCov.AccessibleName = resources.GetString("rdbModelCov.AccessibleName")
        Me.rdbModelCov.Anchor = CType(resources.GetObject("rdbModelCov.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbModelCov.Appearance = CType(resources.GetObject("rdbModelCov.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbModelCov.BackgroundImage = CType(resources.GetObject("rdbModelCov.BackgroundImage"), System.Drawing.Image)
        Me.rdbModelCov.CheckAlign = CType(resources.GetObject("rdbModelCov.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbModelCov.Dock = CType(resources.GetObject("rdbModelCov.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbModelCov.Enabled = CType(resources.GetObject("rdbModelCov.Enabled"), Boolean)
        Me.rdbModelCov.FlatStyle = CType(resources.GetObject("rdbModelCov.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbModelCov.Font = CType(resources.GetObject("rdbModelCov.Font"), System.Drawing.Font)
        Me.rdbModelCov.Image = CType(resources.GetObject("rdbModelCov.Image"), System.Drawing.Image)
        Me.rdbModelCov.ImageAlign = CType(resources.GetObject("rdbModelCov.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbModelCov.ImageIndex = CType(resources.GetObject("rdbModelCov.ImageIndex"), Integer)
        Me.rdbModelCov.ImeMode = CType(resources.GetObject("rdbModelCov.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbModelCov.Location = CType(resources.GetObject("rdbModelCov.Location"), System.Drawing.Point)
        Me.rdbModelCov.Name = "rdbModelCov"
        Me.rdbModelCov.RightToLeft = CType(resources.GetObject("rdbModelCov.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbModelCov.Size = CType(resources.GetObject("rdbModelCov.Size"), System.Drawing.Size)
        Me.rdbModelCov.TabIndex = CType(resources.GetObject("rdbModelCov.TabIndex"), Integer)
        Me.rdbModelCov.Text = resources.GetString("rdbModelCov.Text")
        Me.rdbModelCov.TextAlign = CType(resources.GetObject("rdbModelCov.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.rdbModelCov, resources.GetString("rdbModelCov.ToolTip"))
        Me.rdbModelCov.Visible = CType(resources.GetObject("rdbModelCov.Visible"), Boolean)
        '
        'lstVariable
        '
        Me.lstVariable.AccessibleDescription = resources.GetString("lstVariable.AccessibleDescription")
        Me.lstVariable.AccessibleName = resources.GetString("lstVariable.AccessibleName")
        Me.lstVariable.AllowDrop = True
        Me.lstVariable.Anchor = CType(resources.GetObject("lstVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariable.BackgroundImage = CType(resources.GetObject("lstVariable.BackgroundImage"), System.Drawing.Image)
        Me.lstVariable.ColumnWidth = CType(resources.GetObject("lstVariable.ColumnWidth"), Integer)
        Me.lstVariable.Dock = CType(resources.GetObject("lstVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariable.Enabled = CType(resources.GetObject("lstVariable.Enabled"), Boolean)
        Me.lstVariable.Font = CType(resources.GetObject("lstVariable.Font"), System.Drawing.Font)
        Me.lstVariable.HorizontalExtent = CType(resources.GetObject("lstVariable.HorizontalExtent"), Integer)
        Me.lstVariable.HorizontalScrollbar = CType(resources.GetObject("lstVariable.HorizontalScrollbar"), Boolean)
        Me.lstVariable.ImeMode = CType(resources.GetObject("lstVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariable.IntegralHeight = CType(resources.GetObject("lstVariable.IntegralHeight"), Boolean)
        Me.lstVariable.ItemHeight = CType(resources.GetObject("lstVariable.ItemHeight"), Integer)
        Me.lstVariable.Location = CType(resources.GetObject("lstVariable.Location"), System.Drawing.Point)
        Me.lstVariable.Name = "lstVariable"
        Me.lstVariable.RightToLeft = CType(resources.GetObject("lstVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstVariable.Size = CType(resources.GetObject("lstVariable.Size"), System.Drawing.Size)
        Me.lstVariable.TabIndex = CType(resources.GetObject("lstVariable.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstVariable, resources.GetString("lstVariable.ToolTip"))
        Me.lstVariable.Visible = CType(resources.GetObject("lstVariable.Visible"), Boolean)
        '
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpData)
        Me.tabOptions.Controls.Add(Me.tbpOutput)
        Me.tabOptions.Controls.Add(Me.tbpPlot)
        Me.tabOptions.Controls.Add(Me.tbpStorage)
        Me.tabOptions.Dock = CType(resources.GetObject("tabOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.tabOptions.Enabled = CType(resources.GetObject("tabOptions.Enabled"), Boolean)
        Me.tabOptions.Font = CType(resources.GetObject("tabOptions.Font"), System.Drawing.Font)
        Me.tabOptions.ImeMode = CType(resources.GetObject("tabOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabOptions.ItemSize = CType(resources.GetObject("tabOptions.ItemSize"), System.Drawing.Size)
        Me.tabOptions.Location = CType(resources.GetObject("tabOptions.Location"), System.Drawing.Point)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Padding = CType(resources.GetObject("tabOptions.Padding"), System.Drawing.Point)
        Me.tabOptions.RightToLeft = CType(resources.GetObject("tabOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.ShowToolTips = CType(resources.GetObject("tabOptions.ShowToolTips"), Boolean)
        Me.tabOptions.Size = CType(resources.GetObject("tabOptions.Size"), System.Drawing.Size)
        Me.tabOptions.TabIndex = CType(resources.GetObject("tabOptions.TabIndex"), Integer)
        Me.tabOptions.Text = resources.GetString("tabOptions.Text")
        Me.tltSTAT.SetToolTip(Me.tabOptions, resources.GetString("tabOptions.ToolTip"))
        Me.tabOptions.Visible = CType(resources.GetObject("tabOptions.Visible"), Boolean)
        '
        'tbpData
        '
        Me.tbpData.AccessibleDescription = resources.GetString("tbpData.AccessibleDescription")
        Me.tbpData.AccessibleName = resources.GetString("tbpData.AccessibleName")
        Me.tbpData.Anchor = CType(resources.GetObject("tbpData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpData.AutoScroll = CType(resources.GetObject("tbpData.AutoScroll"), Boolean)
        Me.tbpData.AutoScrollMargin = CType(resources.GetObject("tbpData.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpData.AutoScrollMinSize = CType(resources.GetObject("tbpData.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpData.BackgroundImage = CType(resources.GetObject("tbpData.BackgroundImage"), System.Drawing.Image)
        Me.tbpData.Controls.Add(Me.grpVariable)
        Me.tbpData.Controls.Add(Me.grpScaling)
        Me.tbpData.Controls.Add(Me.ddbSuppData)
        Me.tbpData.Dock = CType(resources.GetObject("tbpData.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpData.Enabled = CType(resources.GetObject("tbpData.Enabled"), Boolean)
        Me.tbpData.Font = CType(resources.GetObject("tbpData.Font"), System.Drawing.Font)
        Me.tbpData.ImageIndex = CType(resources.GetObject("tbpData.ImageIndex"), Integer)
        Me.tbpData.ImeMode = CType(resources.GetObject("tbpData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpData.Location = CType(resources.GetObject("tbpData.Location"), System.Drawing.Point)
        Me.tbpData.Name = "tbpData"
        Me.tbpData.RightToLeft = CType(resources.GetObject("tbpData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpData.Size = CType(resources.GetObject("tbpData.Size"), System.Drawing.Size)
        Me.tbpData.TabIndex = CType(resources.GetObject("tbpData.TabIndex"), Integer)
        Me.tbpData.Text = resources.GetString("tbpData.Text")
        Me.tltSTAT.SetToolTip(Me.tbpData, resources.GetString("tbpData.ToolTip"))
        Me.tbpData.ToolTipText = resources.GetString("tbpData.ToolTipText")
        Me.tbpData.Visible = CType(resources.GetObject("tbpData.Visible"), Boolean)
        '
        'ddbSuppData
        '
        Me.ddbSuppData.AccessibleDescription = resources.GetString("ddbSuppData.AccessibleDescription")
        Me.ddbSuppData.AccessibleName = resources.GetString("ddbSuppData.AccessibleName")
        Me.ddbSuppData.AllowDrop = True
        Me.ddbSuppData.Anchor = CType(resources.GetObject("ddbSuppData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ddbSuppData.BackgroundImage = CType(resources.GetObject("ddbSuppData.BackgroundImage"), System.Drawing.Image)
        Me.ddbSuppData.Dock = CType(resources.GetObject("ddbSuppData.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbSuppData.Enabled = CType(resources.GetObject("ddbSuppData.Enabled"), Boolean)
        Me.ddbSuppData.Font = CType(resources.GetObject("ddbSuppData.Font"), System.Drawing.Font)
        Me.ddbSuppData.ImeMode = CType(resources.GetObject("ddbSuppData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbSuppData.Location = CType(resources.GetObject("ddbSuppData.Location"), System.Drawing.Point)
        Me.ddbSuppData.Name = "ddbSuppData"
        Me.ddbSuppData.RightToLeft = CType(resources.GetObject("ddbSuppData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbSuppData.ShowFocusRect = False
        Me.ddbSuppData.Size = CType(resources.GetObject("ddbSuppData.Size"), System.Drawing.Size)
        Me.ddbSuppData.TabIndex = CType(resources.GetObject("ddbSuppData.TabIndex"), Integer)
        Me.ddbSuppData.Text = resources.GetString("ddbSuppData.Text")
        Me.tltSTAT.SetToolTip(Me.ddbSuppData, resources.GetString("ddbSuppData.ToolTip"))
        Me.ddbSuppData.Visible = CType(resources.GetObject("ddbSuppData.Visible"), Boolean)
        '
        'tbpOutput
        '
        Me.tbpOutput.AccessibleDescription = resources.GetString("tbpOutput.AccessibleDescription")
        Me.tbpOutput.AccessibleName = resources.GetString("tbpOutput.AccessibleName")
        Me.tbpOutput.Anchor = CType(resources.GetObject("tbpOutput.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOutput.AutoScroll = CType(resources.GetObject("tbpOutput.AutoScroll"), Boolean)
        Me.tbpOutput.AutoScrollMargin = CType(resources.GetObject("tbpOutput.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOutput.AutoScrollMinSize = CType(resources.GetObject("tbpOutput.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOutput.BackgroundImage = CType(resources.GetObject("tbpOutput.BackgroundImage"), System.Drawing.Image)
        Me.tbpOutput.Controls.Add(Me.lblNBAxis)
        Me.tbpOutput.Controls.Add(Me.cboNumberAxe)
        Me.tbpOutput.Controls.Add(Me.grpPrint)
        Me.tbpOutput.Controls.Add(Me.lblWindow)
        Me.tbpOutput.Controls.Add(Me.cboWindow)
        Me.tbpOutput.Dock = CType(resources.GetObject("tbpOutput.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOutput.Enabled = CType(resources.GetObject("tbpOutput.Enabled"), Boolean)
        Me.tbpOutput.Font = CType(resources.GetObject("tbpOutput.Font"), System.Drawing.Font)
        Me.tbpOutput.ImageIndex = CType(resources.GetObject("tbpOutput.ImageIndex"), Integer)
        Me.tbpOutput.ImeMode = CType(resources.GetObject("tbpOutput.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOutput.Location = CType(resources.GetObject("tbpOutput.Location"), System.Drawing.Point)
        Me.tbpOutput.Name = "tbpOutput"
        Me.tbpOutput.RightToLeft = CType(resources.GetObject("tbpOutput.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpOutput.Size = CType(resources.GetObject("tbpOutput.Size"), System.Drawing.Size)
        Me.tbpOutput.TabIndex = CType(resources.GetObject("tbpOutput.TabIndex"), Integer)
        Me.tbpOutput.Text = resources.GetString("tbpOutput.Text")
        Me.tltSTAT.SetToolTip(Me.tbpOutput, resources.GetString("tbpOutput.ToolTip"))
        Me.tbpOutput.ToolTipText = resources.GetString("tbpOutput.ToolTipText")
        Me.tbpOutput.Visible = CType(resources.GetObject("tbpOutput.Visible"), Boolean)
        '
        'lblNBAxis
        '
        Me.lblNBAxis.AccessibleDescription = resources.GetString("lblNBAxis.AccessibleDescription")
        Me.lblNBAxis.AccessibleName = resources.GetString("lblNBAxis.AccessibleName")
        Me.lblNBAxis.Anchor = CType(resources.GetObject("lblNBAxis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNBAxis.AutoSize = CType(resources.GetObject("lblNBAxis.AutoSize"), Boolean)
        Me.lblNBAxis.Dock = CType(resources.GetObject("lblNBAxis.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNBAxis.Enabled = CType(resources.GetObject("lblNBAxis.Enabled"), Boolean)
        Me.lblNBAxis.Font = CType(resources.GetObject("lblNBAxis.Font"), System.Drawing.Font)
        Me.lblNBAxis.Image = CType(resources.GetObject("lblNBAxis.Image"), System.Drawing.Image)
        Me.lblNBAxis.ImageAlign = CType(resources.GetObject("lblNBAxis.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNBAxis.ImageIndex = CType(resources.GetObject("lblNBAxis.ImageIndex"), Integer)
        Me.lblNBAxis.ImeMode = CType(resources.GetObject("lblNBAxis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNBAxis.Location = CType(resources.GetObject("lblNBAxis.Location"), System.Drawing.Point)
        Me.lblNBAxis.Name = "lblNBAxis"
        Me.lblNBAxis.RightToLeft = CType(resources.GetObject("lblNBAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNBAxis.Size = CType(resources.GetObject("lblNBAxis.Size"), System.Drawing.Size)
        Me.lblNBAxis.TabIndex = CType(resources.GetObject("lblNBAxis.TabIndex"), Integer)
        Me.lblNBAxis.Text = resources.GetString("lblNBAxis.Text")
        Me.lblNBAxis.TextAlign = CType(resources.GetObject("lblNBAxis.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.lblNBAxis, resources.GetString("lblNBAxis.ToolTip"))
        Me.lblNBAxis.Visible = CType(resources.GetObject("lblNBAxis.Visible"), Boolean)
        '
        'cboNumberAxe
        '
        Me.cboNumberAxe.AccessibleDescription = resources.GetString("cboNumberAxe.AccessibleDescription")
        Me.cboNumberAxe.AccessibleName = resources.GetString("cboNumberAxe.AccessibleName")
        Me.cboNumberAxe.Anchor = CType(resources.GetObject("cboNumberAxe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboNumberAxe.BackgroundImage = CType(resources.GetObject("cboNumberAxe.BackgroundImage"), System.Drawing.Image)
        Me.cboNumberAxe.Dock = CType(resources.GetObject("cboNumberAxe.Dock"), System.Windows.Forms.DockStyle)
        Me.cboNumberAxe.Enabled = CType(resources.GetObject("cboNumberAxe.Enabled"), Boolean)
        Me.cboNumberAxe.Font = CType(resources.GetObject("cboNumberAxe.Font"), System.Drawing.Font)
        Me.cboNumberAxe.ImeMode = CType(resources.GetObject("cboNumberAxe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboNumberAxe.IntegralHeight = CType(resources.GetObject("cboNumberAxe.IntegralHeight"), Boolean)
        Me.cboNumberAxe.ItemHeight = CType(resources.GetObject("cboNumberAxe.ItemHeight"), Integer)
        Me.cboNumberAxe.Items.AddRange(New Object() {resources.GetString("cboNumberAxe.Items"), resources.GetString("cboNumberAxe.Items1"), resources.GetString("cboNumberAxe.Items2"), resources.GetString("cboNumberAxe.Items3"), resources.GetString("cboNumberAxe.Items4"), resources.GetString("cboNumberAxe.Items5"), resources.GetString("cboNumberAxe.Items6"), resources.GetString("cboNumberAxe.Items7")})
        Me.cboNumberAxe.Location = CType(resources.GetObject("cboNumberAxe.Location"), System.Drawing.Point)
        Me.cboNumberAxe.MaxDropDownItems = CType(resources.GetObject("cboNumberAxe.MaxDropDownItems"), Integer)
        Me.cboNumberAxe.MaxLength = CType(resources.GetObject("cboNumberAxe.MaxLength"), Integer)
        Me.cboNumberAxe.Name = "cboNumberAxe"
        Me.cboNumberAxe.RightToLeft = CType(resources.GetObject("cboNumberAxe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboNumberAxe.Size = CType(resources.GetObject("cboNumberAxe.Size"), System.Drawing.Size)
        Me.cboNumberAxe.TabIndex = CType(resources.GetObject("cboNumberAxe.TabIndex"), Integer)
        Me.cboNumberAxe.Text = resources.GetString("cboNumberAxe.Text")
        Me.tltSTAT.SetToolTip(Me.cboNumberAxe, resources.GetString("cboNumberAxe.ToolTip"))
        Me.cboNumberAxe.Visible = CType(resources.GetObject("cboNumberAxe.Visible"), Boolean)
        '
        'grpPrint
        '
        Me.grpPrint.AccessibleDescription = resources.GetString("grpPrint.AccessibleDescription")
        Me.grpPrint.AccessibleName = resources.GetString("grpPrint.AccessibleName")
        Me.grpPrint.Anchor = CType(resources.GetObject("grpPrint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPrint.BackgroundImage = CType(resources.GetObject("grpPrint.BackgroundImage"), System.Drawing.Image)
        Me.grpPrint.Controls.Add(Me.chkPrintJSupp)
        Me.grpPrint.Controls.Add(Me.chkPrintJMain)
        Me.grpPrint.Controls.Add(Me.chkPrintISupp)
        Me.grpPrint.Controls.Add(Me.chkPrintIMain)
        Me.grpPrint.Controls.Add(Me.chkPrintVector)
        Me.grpPrint.Controls.Add(Me.chkStatTable)
        Me.grpPrint.Dock = CType(resources.GetObject("grpPrint.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPrint.Enabled = CType(resources.GetObject("grpPrint.Enabled"), Boolean)
        Me.grpPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPrint.Font = CType(resources.GetObject("grpPrint.Font"), System.Drawing.Font)
        Me.grpPrint.ImeMode = CType(resources.GetObject("grpPrint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPrint.Location = CType(resources.GetObject("grpPrint.Location"), System.Drawing.Point)
        Me.grpPrint.Name = "grpPrint"
        Me.grpPrint.RightToLeft = CType(resources.GetObject("grpPrint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPrint.Size = CType(resources.GetObject("grpPrint.Size"), System.Drawing.Size)
        Me.grpPrint.TabIndex = CType(resources.GetObject("grpPrint.TabIndex"), Integer)
        Me.grpPrint.TabStop = False
        Me.grpPrint.Text = resources.GetString("grpPrint.Text")
        Me.tltSTAT.SetToolTip(Me.grpPrint, resources.GetString("grpPrint.ToolTip"))
        Me.grpPrint.Visible = CType(resources.GetObject("grpPrint.Visible"), Boolean)
        '
        'chkPrintJSupp
        '
        Me.chkPrintJSupp.AccessibleDescription = resources.GetString("chkPrintJSupp.AccessibleDescription")
        Me.chkPrintJSupp.AccessibleName = resources.GetString("chkPrintJSupp.AccessibleName")
        Me.chkPrintJSupp.Anchor = CType(resources.GetObject("chkPrintJSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPrintJSupp.Appearance = CType(resources.GetObject("chkPrintJSupp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPrintJSupp.BackgroundImage = CType(resources.GetObject("chkPrintJSupp.BackgroundImage"), System.Drawing.Image)
        Me.chkPrintJSupp.CheckAlign = CType(resources.GetObject("chkPrintJSupp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintJSupp.Checked = True
        Me.chkPrintJSupp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintJSupp.Dock = CType(resources.GetObject("chkPrintJSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPrintJSupp.Enabled = CType(resources.GetObject("chkPrintJSupp.Enabled"), Boolean)
        Me.chkPrintJSupp.FlatStyle = CType(resources.GetObject("chkPrintJSupp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPrintJSupp.Font = CType(resources.GetObject("chkPrintJSupp.Font"), System.Drawing.Font)
        Me.chkPrintJSupp.Image = CType(resources.GetObject("chkPrintJSupp.Image"), System.Drawing.Image)
        Me.chkPrintJSupp.ImageAlign = CType(resources.GetObject("chkPrintJSupp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintJSupp.ImageIndex = CType(resources.GetObject("chkPrintJSupp.ImageIndex"), Integer)
        Me.chkPrintJSupp.ImeMode = CType(resources.GetObject("chkPrintJSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPrintJSupp.Location = CType(resources.GetObject("chkPrintJSupp.Location"), System.Drawing.Point)
        Me.chkPrintJSupp.Name = "chkPrintJSupp"
        Me.chkPrintJSupp.RightToLeft = CType(resources.GetObject("chkPrintJSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPrintJSupp.Size = CType(resources.GetObject("chkPrintJSupp.Size"), System.Drawing.Size)
        Me.chkPrintJSupp.TabIndex = CType(resources.GetObject("chkPrintJSupp.TabIndex"), Integer)
        Me.chkPrintJSupp.Text = resources.GetString("chkPrintJSupp.Text")
        Me.chkPrintJSupp.TextAlign = CType(resources.GetObject("chkPrintJSupp.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPrintJSupp, resources.GetString("chkPrintJSupp.ToolTip"))
        Me.chkPrintJSupp.Visible = CType(resources.GetObject("chkPrintJSupp.Visible"), Boolean)
        '
        'chkPrintJMain
        '
        Me.chkPrintJMain.AccessibleDescription = resources.GetString("chkPrintJMain.AccessibleDescription")
        Me.chkPrintJMain.AccessibleName = resources.GetString("chkPrintJMain.AccessibleName")
        Me.chkPrintJMain.Anchor = CType(resources.GetObject("chkPrintJMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPrintJMain.Appearance = CType(resources.GetObject("chkPrintJMain.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPrintJMain.BackgroundImage = CType(resources.GetObject("chkPrintJMain.BackgroundImage"), System.Drawing.Image)
        Me.chkPrintJMain.CheckAlign = CType(resources.GetObject("chkPrintJMain.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintJMain.Checked = True
        Me.chkPrintJMain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintJMain.Dock = CType(resources.GetObject("chkPrintJMain.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPrintJMain.Enabled = CType(resources.GetObject("chkPrintJMain.Enabled"), Boolean)
        Me.chkPrintJMain.FlatStyle = CType(resources.GetObject("chkPrintJMain.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPrintJMain.Font = CType(resources.GetObject("chkPrintJMain.Font"), System.Drawing.Font)
        Me.chkPrintJMain.Image = CType(resources.GetObject("chkPrintJMain.Image"), System.Drawing.Image)
        Me.chkPrintJMain.ImageAlign = CType(resources.GetObject("chkPrintJMain.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintJMain.ImageIndex = CType(resources.GetObject("chkPrintJMain.ImageIndex"), Integer)
        Me.chkPrintJMain.ImeMode = CType(resources.GetObject("chkPrintJMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPrintJMain.Location = CType(resources.GetObject("chkPrintJMain.Location"), System.Drawing.Point)
        Me.chkPrintJMain.Name = "chkPrintJMain"
        Me.chkPrintJMain.RightToLeft = CType(resources.GetObject("chkPrintJMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPrintJMain.Size = CType(resources.GetObject("chkPrintJMain.Size"), System.Drawing.Size)
        Me.chkPrintJMain.TabIndex = CType(resources.GetObject("chkPrintJMain.TabIndex"), Integer)
        Me.chkPrintJMain.Text = resources.GetString("chkPrintJMain.Text")
        Me.chkPrintJMain.TextAlign = CType(resources.GetObject("chkPrintJMain.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPrintJMain, resources.GetString("chkPrintJMain.ToolTip"))
        Me.chkPrintJMain.Visible = CType(resources.GetObject("chkPrintJMain.Visible"), Boolean)
        '
        'chkPrintISupp
        '
        Me.chkPrintISupp.AccessibleDescription = resources.GetString("chkPrintISupp.AccessibleDescription")
        Me.chkPrintISupp.AccessibleName = resources.GetString("chkPrintISupp.AccessibleName")
        Me.chkPrintISupp.Anchor = CType(resources.GetObject("chkPrintISupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPrintISupp.Appearance = CType(resources.GetObject("chkPrintISupp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPrintISupp.BackgroundImage = CType(resources.GetObject("chkPrintISupp.BackgroundImage"), System.Drawing.Image)
        Me.chkPrintISupp.CheckAlign = CType(resources.GetObject("chkPrintISupp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintISupp.Checked = True
        Me.chkPrintISupp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintISupp.Dock = CType(resources.GetObject("chkPrintISupp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPrintISupp.Enabled = CType(resources.GetObject("chkPrintISupp.Enabled"), Boolean)
        Me.chkPrintISupp.FlatStyle = CType(resources.GetObject("chkPrintISupp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPrintISupp.Font = CType(resources.GetObject("chkPrintISupp.Font"), System.Drawing.Font)
        Me.chkPrintISupp.Image = CType(resources.GetObject("chkPrintISupp.Image"), System.Drawing.Image)
        Me.chkPrintISupp.ImageAlign = CType(resources.GetObject("chkPrintISupp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintISupp.ImageIndex = CType(resources.GetObject("chkPrintISupp.ImageIndex"), Integer)
        Me.chkPrintISupp.ImeMode = CType(resources.GetObject("chkPrintISupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPrintISupp.Location = CType(resources.GetObject("chkPrintISupp.Location"), System.Drawing.Point)
        Me.chkPrintISupp.Name = "chkPrintISupp"
        Me.chkPrintISupp.RightToLeft = CType(resources.GetObject("chkPrintISupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPrintISupp.Size = CType(resources.GetObject("chkPrintISupp.Size"), System.Drawing.Size)
        Me.chkPrintISupp.TabIndex = CType(resources.GetObject("chkPrintISupp.TabIndex"), Integer)
        Me.chkPrintISupp.Text = resources.GetString("chkPrintISupp.Text")
        Me.chkPrintISupp.TextAlign = CType(resources.GetObject("chkPrintISupp.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPrintISupp, resources.GetString("chkPrintISupp.ToolTip"))
        Me.chkPrintISupp.Visible = CType(resources.GetObject("chkPrintISupp.Visible"), Boolean)
        '
        'chkPrintIMain
        '
        Me.chkPrintIMain.AccessibleDescription = resources.GetString("chkPrintIMain.AccessibleDescription")
        Me.chkPrintIMain.AccessibleName = resources.GetString("chkPrintIMain.AccessibleName")
        Me.chkPrintIMain.Anchor = CType(resources.GetObject("chkPrintIMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPrintIMain.Appearance = CType(resources.GetObject("chkPrintIMain.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPrintIMain.BackgroundImage = CType(resources.GetObject("chkPrintIMain.BackgroundImage"), System.Drawing.Image)
        Me.chkPrintIMain.CheckAlign = CType(resources.GetObject("chkPrintIMain.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintIMain.Dock = CType(resources.GetObject("chkPrintIMain.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPrintIMain.Enabled = CType(resources.GetObject("chkPrintIMain.Enabled"), Boolean)
        Me.chkPrintIMain.FlatStyle = CType(resources.GetObject("chkPrintIMain.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPrintIMain.Font = CType(resources.GetObject("chkPrintIMain.Font"), System.Drawing.Font)
        Me.chkPrintIMain.Image = CType(resources.GetObject("chkPrintIMain.Image"), System.Drawing.Image)
        Me.chkPrintIMain.ImageAlign = CType(resources.GetObject("chkPrintIMain.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintIMain.ImageIndex = CType(resources.GetObject("chkPrintIMain.ImageIndex"), Integer)
        Me.chkPrintIMain.ImeMode = CType(resources.GetObject("chkPrintIMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPrintIMain.Location = CType(resources.GetObject("chkPrintIMain.Location"), System.Drawing.Point)
        Me.chkPrintIMain.Name = "chkPrintIMain"
        Me.chkPrintIMain.RightToLeft = CType(resources.GetObject("chkPrintIMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPrintIMain.Size = CType(resources.GetObject("chkPrintIMain.Size"), System.Drawing.Size)
        Me.chkPrintIMain.TabIndex = CType(resources.GetObject("chkPrintIMain.TabIndex"), Integer)
        Me.chkPrintIMain.Text = resources.GetString("chkPrintIMain.Text")
        Me.chkPrintIMain.TextAlign = CType(resources.GetObject("chkPrintIMain.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPrintIMain, resources.GetString("chkPrintIMain.ToolTip"))
        Me.chkPrintIMain.Visible = CType(resources.GetObject("chkPrintIMain.Visible"), Boolean)
        '
        'chkPrintVector
        '
        Me.chkPrintVector.AccessibleDescription = resources.GetString("chkPrintVector.AccessibleDescription")
        Me.chkPrintVector.AccessibleName = resources.GetString("chkPrintVector.AccessibleName")
        Me.chkPrintVector.Anchor = CType(resources.GetObject("chkPrintVector.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPrintVector.Appearance = CType(resources.GetObject("chkPrintVector.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPrintVector.BackgroundImage = CType(resources.GetObject("chkPrintVector.BackgroundImage"), System.Drawing.Image)
        Me.chkPrintVector.CheckAlign = CType(resources.GetObject("chkPrintVector.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintVector.Dock = CType(resources.GetObject("chkPrintVector.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPrintVector.Enabled = CType(resources.GetObject("chkPrintVector.Enabled"), Boolean)
        Me.chkPrintVector.FlatStyle = CType(resources.GetObject("chkPrintVector.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPrintVector.Font = CType(resources.GetObject("chkPrintVector.Font"), System.Drawing.Font)
        Me.chkPrintVector.Image = CType(resources.GetObject("chkPrintVector.Image"), System.Drawing.Image)
        Me.chkPrintVector.ImageAlign = CType(resources.GetObject("chkPrintVector.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPrintVector.ImageIndex = CType(resources.GetObject("chkPrintVector.ImageIndex"), Integer)
        Me.chkPrintVector.ImeMode = CType(resources.GetObject("chkPrintVector.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPrintVector.Location = CType(resources.GetObject("chkPrintVector.Location"), System.Drawing.Point)
        Me.chkPrintVector.Name = "chkPrintVector"
        Me.chkPrintVector.RightToLeft = CType(resources.GetObject("chkPrintVector.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPrintVector.Size = CType(resources.GetObject("chkPrintVector.Size"), System.Drawing.Size)
        Me.chkPrintVector.TabIndex = CType(resources.GetObject("chkPrintVector.TabIndex"), Integer)
        Me.chkPrintVector.Text = resources.GetString("chkPrintVector.Text")
        Me.chkPrintVector.TextAlign = CType(resources.GetObject("chkPrintVector.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPrintVector, resources.GetString("chkPrintVector.ToolTip"))
        Me.chkPrintVector.Visible = CType(resources.GetObject("chkPrintVector.Visible"), Boolean)
        '
        'chkStatTable
        '
        Me.chkStatTable.AccessibleDescription = resources.GetString("chkStatTable.AccessibleDescription")
        Me.chkStatTable.AccessibleName = resources.GetString("chkStatTable.AccessibleName")
        Me.chkStatTable.Anchor = CType(resources.GetObject("chkStatTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkStatTable.Appearance = CType(resources.GetObject("chkStatTable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkStatTable.BackgroundImage = CType(resources.GetObject("chkStatTable.BackgroundImage"), System.Drawing.Image)
        Me.chkStatTable.CheckAlign = CType(resources.GetObject("chkStatTable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkStatTable.Dock = CType(resources.GetObject("chkStatTable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkStatTable.Enabled = CType(resources.GetObject("chkStatTable.Enabled"), Boolean)
        Me.chkStatTable.FlatStyle = CType(resources.GetObject("chkStatTable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkStatTable.Font = CType(resources.GetObject("chkStatTable.Font"), System.Drawing.Font)
        Me.chkStatTable.Image = CType(resources.GetObject("chkStatTable.Image"), System.Drawing.Image)
        Me.chkStatTable.ImageAlign = CType(resources.GetObject("chkStatTable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkStatTable.ImageIndex = CType(resources.GetObject("chkStatTable.ImageIndex"), Integer)
        Me.chkStatTable.ImeMode = CType(resources.GetObject("chkStatTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkStatTable.Location = CType(resources.GetObject("chkStatTable.Location"), System.Drawing.Point)
        Me.chkStatTable.Name = "chkStatTable"
        Me.chkStatTable.RightToLeft = CType(resources.GetObject("chkStatTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkStatTable.Size = CType(resources.GetObject("chkStatTable.Size"), System.Drawing.Size)
        Me.chkStatTable.TabIndex = CType(resources.GetObject("chkStatTable.TabIndex"), Integer)
        Me.chkStatTable.Text = resources.GetString("chkStatTable.Text")
        Me.chkStatTable.TextAlign = CType(resources.GetObject("chkStatTable.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkStatTable, resources.GetString("chkStatTable.ToolTip"))
        Me.chkStatTable.Visible = CType(resources.GetObject("chkStatTable.Visible"), Boolean)
        '
        'lblWindow
        '
        Me.lblWindow.AccessibleDescription = resources.GetString("lblWindow.AccessibleDescription")
        Me.lblWindow.AccessibleName = resources.GetString("lblWindow.AccessibleName")
        Me.lblWindow.Anchor = CType(resources.GetObject("lblWindow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblWindow.AutoSize = CType(resources.GetObject("lblWindow.AutoSize"), Boolean)
        Me.lblWindow.Dock = CType(resources.GetObject("lblWindow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblWindow.Enabled = CType(resources.GetObject("lblWindow.Enabled"), Boolean)
        Me.lblWindow.Font = CType(resources.GetObject("lblWindow.Font"), System.Drawing.Font)
        Me.lblWindow.Image = CType(resources.GetObject("lblWindow.Image"), System.Drawing.Image)
        Me.lblWindow.ImageAlign = CType(resources.GetObject("lblWindow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblWindow.ImageIndex = CType(resources.GetObject("lblWindow.ImageIndex"), Integer)
        Me.lblWindow.ImeMode = CType(resources.GetObject("lblWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblWindow.Location = CType(resources.GetObject("lblWindow.Location"), System.Drawing.Point)
        Me.lblWindow.Name = "lblWindow"
        Me.lblWindow.RightToLeft = CType(resources.GetObject("lblWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblWindow.Size = CType(resources.GetObject("lblWindow.Size"), System.Drawing.Size)
        Me.lblWindow.TabIndex = CType(resources.GetObject("lblWindow.TabIndex"), Integer)
        Me.lblWindow.Text = resources.GetString("lblWindow.Text")
        Me.lblWindow.TextAlign = CType(resources.GetObject("lblWindow.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.lblWindow, resources.GetString("lblWindow.ToolTip"))
        Me.lblWindow.Visible = CType(resources.GetObject("lblWindow.Visible"), Boolean)
        '
        'cboWindow
        '
        Me.cboWindow.AccessibleDescription = resources.GetString("cboWindow.AccessibleDescription")
        Me.cboWindow.AccessibleName = resources.GetString("cboWindow.AccessibleName")
        Me.cboWindow.Anchor = CType(resources.GetObject("cboWindow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboWindow.BackgroundImage = CType(resources.GetObject("cboWindow.BackgroundImage"), System.Drawing.Image)
        Me.cboWindow.Dock = CType(resources.GetObject("cboWindow.Dock"), System.Windows.Forms.DockStyle)
        Me.cboWindow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindow.Enabled = CType(resources.GetObject("cboWindow.Enabled"), Boolean)
        Me.cboWindow.Font = CType(resources.GetObject("cboWindow.Font"), System.Drawing.Font)
        Me.cboWindow.ImeMode = CType(resources.GetObject("cboWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboWindow.IntegralHeight = CType(resources.GetObject("cboWindow.IntegralHeight"), Boolean)
        Me.cboWindow.ItemHeight = CType(resources.GetObject("cboWindow.ItemHeight"), Integer)
        Me.cboWindow.Location = CType(resources.GetObject("cboWindow.Location"), System.Drawing.Point)
        Me.cboWindow.MaxDropDownItems = CType(resources.GetObject("cboWindow.MaxDropDownItems"), Integer)
        Me.cboWindow.MaxLength = CType(resources.GetObject("cboWindow.MaxLength"), Integer)
        Me.cboWindow.Name = "cboWindow"
        Me.cboWindow.RightToLeft = CType(resources.GetObject("cboWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboWindow.Size = CType(resources.GetObject("cboWindow.Size"), System.Drawing.Size)
        Me.cboWindow.TabIndex = CType(resources.GetObject("cboWindow.TabIndex"), Integer)
        Me.cboWindow.Text = resources.GetString("cboWindow.Text")
        Me.tltSTAT.SetToolTip(Me.cboWindow, resources.GetString("cboWindow.ToolTip"))
        Me.cboWindow.Visible = CType(resources.GetObject("cboWindow.Visible"), Boolean)
        '
        'tbpPlot
        '
        Me.tbpPlot.AccessibleDescription = resources.GetString("tbpPlot.AccessibleDescription")
        Me.tbpPlot.AccessibleName = resources.GetString("tbpPlot.AccessibleName")
        Me.tbpPlot.Anchor = CType(resources.GetObject("tbpPlot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpPlot.AutoScroll = CType(resources.GetObject("tbpPlot.AutoScroll"), Boolean)
        Me.tbpPlot.AutoScrollMargin = CType(resources.GetObject("tbpPlot.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpPlot.AutoScrollMinSize = CType(resources.GetObject("tbpPlot.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpPlot.BackgroundImage = CType(resources.GetObject("tbpPlot.BackgroundImage"), System.Drawing.Image)
        Me.tbpPlot.Controls.Add(Me.grpBiplot)
        Me.tbpPlot.Controls.Add(Me.grpPlot)
        Me.tbpPlot.Dock = CType(resources.GetObject("tbpPlot.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpPlot.Enabled = CType(resources.GetObject("tbpPlot.Enabled"), Boolean)
        Me.tbpPlot.Font = CType(resources.GetObject("tbpPlot.Font"), System.Drawing.Font)
        Me.tbpPlot.ImageIndex = CType(resources.GetObject("tbpPlot.ImageIndex"), Integer)
        Me.tbpPlot.ImeMode = CType(resources.GetObject("tbpPlot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpPlot.Location = CType(resources.GetObject("tbpPlot.Location"), System.Drawing.Point)
        Me.tbpPlot.Name = "tbpPlot"
        Me.tbpPlot.RightToLeft = CType(resources.GetObject("tbpPlot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpPlot.Size = CType(resources.GetObject("tbpPlot.Size"), System.Drawing.Size)
        Me.tbpPlot.TabIndex = CType(resources.GetObject("tbpPlot.TabIndex"), Integer)
        Me.tbpPlot.Text = resources.GetString("tbpPlot.Text")
        Me.tltSTAT.SetToolTip(Me.tbpPlot, resources.GetString("tbpPlot.ToolTip"))
        Me.tbpPlot.ToolTipText = resources.GetString("tbpPlot.ToolTipText")
        Me.tbpPlot.Visible = CType(resources.GetObject("tbpPlot.Visible"), Boolean)
        '
        'grpBiplot
        '
        Me.grpBiplot.AccessibleDescription = resources.GetString("grpBiplot.AccessibleDescription")
        Me.grpBiplot.AccessibleName = resources.GetString("grpBiplot.AccessibleName")
        Me.grpBiplot.Anchor = CType(resources.GetObject("grpBiplot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpBiplot.BackgroundImage = CType(resources.GetObject("grpBiplot.BackgroundImage"), System.Drawing.Image)
        Me.grpBiplot.Controls.Add(Me.cboBiplot)
        Me.grpBiplot.Controls.Add(Me.cmdBiplotSet)
        Me.grpBiplot.Controls.Add(Me.cmdBiplotClear)
        Me.grpBiplot.Controls.Add(Me.ddbPointLabel)
        Me.grpBiplot.Dock = CType(resources.GetObject("grpBiplot.Dock"), System.Windows.Forms.DockStyle)
        Me.grpBiplot.Enabled = CType(resources.GetObject("grpBiplot.Enabled"), Boolean)
        Me.grpBiplot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpBiplot.Font = CType(resources.GetObject("grpBiplot.Font"), System.Drawing.Font)
        Me.grpBiplot.ImeMode = CType(resources.GetObject("grpBiplot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpBiplot.Location = CType(resources.GetObject("grpBiplot.Location"), System.Drawing.Point)
        Me.grpBiplot.Name = "grpBiplot"
        Me.grpBiplot.RightToLeft = CType(resources.GetObject("grpBiplot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpBiplot.Size = CType(resources.GetObject("grpBiplot.Size"), System.Drawing.Size)
        Me.grpBiplot.TabIndex = CType(resources.GetObject("grpBiplot.TabIndex"), Integer)
        Me.grpBiplot.TabStop = False
        Me.grpBiplot.Text = resources.GetString("grpBiplot.Text")
        Me.tltSTAT.SetToolTip(Me.grpBiplot, resources.GetString("grpBiplot.ToolTip"))
        Me.grpBiplot.Visible = CType(resources.GetObject("grpBiplot.Visible"), Boolean)
        '
        'cboBiplot
        '
        Me.cboBiplot.AccessibleDescription = resources.GetString("cboBiplot.AccessibleDescription")
        Me.cboBiplot.AccessibleName = resources.GetString("cboBiplot.AccessibleName")
        Me.cboBiplot.Anchor = CType(resources.GetObject("cboBiplot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboBiplot.BackgroundImage = CType(resources.GetObject("cboBiplot.BackgroundImage"), System.Drawing.Image)
        Me.cboBiplot.Dock = CType(resources.GetObject("cboBiplot.Dock"), System.Windows.Forms.DockStyle)
        Me.cboBiplot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboBiplot.Enabled = CType(resources.GetObject("cboBiplot.Enabled"), Boolean)
        Me.cboBiplot.Font = CType(resources.GetObject("cboBiplot.Font"), System.Drawing.Font)
        Me.cboBiplot.ImeMode = CType(resources.GetObject("cboBiplot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboBiplot.IntegralHeight = CType(resources.GetObject("cboBiplot.IntegralHeight"), Boolean)
        Me.cboBiplot.ItemHeight = CType(resources.GetObject("cboBiplot.ItemHeight"), Integer)
        Me.cboBiplot.Items.AddRange(New Object() {resources.GetString("cboBiplot.Items")})
        Me.cboBiplot.Location = CType(resources.GetObject("cboBiplot.Location"), System.Drawing.Point)
        Me.cboBiplot.MaxDropDownItems = CType(resources.GetObject("cboBiplot.MaxDropDownItems"), Integer)
        Me.cboBiplot.MaxLength = CType(resources.GetObject("cboBiplot.MaxLength"), Integer)
        Me.cboBiplot.Name = "cboBiplot"
        Me.cboBiplot.RightToLeft = CType(resources.GetObject("cboBiplot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboBiplot.Size = CType(resources.GetObject("cboBiplot.Size"), System.Drawing.Size)
        Me.cboBiplot.TabIndex = CType(resources.GetObject("cboBiplot.TabIndex"), Integer)
        Me.cboBiplot.Text = resources.GetString("cboBiplot.Text")
        Me.tltSTAT.SetToolTip(Me.cboBiplot, resources.GetString("cboBiplot.ToolTip"))
        Me.cboBiplot.Visible = CType(resources.GetObject("cboBiplot.Visible"), Boolean)
        '
        'cmdBiplotSet
        '
        Me.cmdBiplotSet.AccessibleDescription = resources.GetString("cmdBiplotSet.AccessibleDescription")
        Me.cmdBiplotSet.AccessibleName = resources.GetString("cmdBiplotSet.AccessibleName")
        Me.cmdBiplotSet.Anchor = CType(resources.GetObject("cmdBiplotSet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBiplotSet.BackgroundImage = CType(resources.GetObject("cmdBiplotSet.BackgroundImage"), System.Drawing.Image)
        Me.cmdBiplotSet.Dock = CType(resources.GetObject("cmdBiplotSet.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBiplotSet.Enabled = CType(resources.GetObject("cmdBiplotSet.Enabled"), Boolean)
        Me.cmdBiplotSet.FlatStyle = CType(resources.GetObject("cmdBiplotSet.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBiplotSet.Font = CType(resources.GetObject("cmdBiplotSet.Font"), System.Drawing.Font)
        Me.cmdBiplotSet.Image = CType(resources.GetObject("cmdBiplotSet.Image"), System.Drawing.Image)
        Me.cmdBiplotSet.ImageAlign = CType(resources.GetObject("cmdBiplotSet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBiplotSet.ImageIndex = CType(resources.GetObject("cmdBiplotSet.ImageIndex"), Integer)
        Me.cmdBiplotSet.ImeMode = CType(resources.GetObject("cmdBiplotSet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBiplotSet.Location = CType(resources.GetObject("cmdBiplotSet.Location"), System.Drawing.Point)
        Me.cmdBiplotSet.Name = "cmdBiplotSet"
        Me.cmdBiplotSet.RightToLeft = CType(resources.GetObject("cmdBiplotSet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBiplotSet.Size = CType(resources.GetObject("cmdBiplotSet.Size"), System.Drawing.Size)
        Me.cmdBiplotSet.TabIndex = CType(resources.GetObject("cmdBiplotSet.TabIndex"), Integer)
        Me.cmdBiplotSet.Text = resources.GetString("cmdBiplotSet.Text")
        Me.cmdBiplotSet.TextAlign = CType(resources.GetObject("cmdBiplotSet.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.cmdBiplotSet, resources.GetString("cmdBiplotSet.ToolTip"))
        Me.cmdBiplotSet.Visible = CType(resources.GetObject("cmdBiplotSet.Visible"), Boolean)
        '
        'cmdBiplotClear
        '
        Me.cmdBiplotClear.AccessibleDescription = resources.GetString("cmdBiplotClear.AccessibleDescription")
        Me.cmdBiplotClear.AccessibleName = resources.GetString("cmdBiplotClear.AccessibleName")
        Me.cmdBiplotClear.Anchor = CType(resources.GetObject("cmdBiplotClear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBiplotClear.BackgroundImage = CType(resources.GetObject("cmdBiplotClear.BackgroundImage"), System.Drawing.Image)
        Me.cmdBiplotClear.Dock = CType(resources.GetObject("cmdBiplotClear.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBiplotClear.Enabled = CType(resources.GetObject("cmdBiplotClear.Enabled"), Boolean)
        Me.cmdBiplotClear.FlatStyle = CType(resources.GetObject("cmdBiplotClear.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBiplotClear.Font = CType(resources.GetObject("cmdBiplotClear.Font"), System.Drawing.Font)
        Me.cmdBiplotClear.Image = CType(resources.GetObject("cmdBiplotClear.Image"), System.Drawing.Image)
        Me.cmdBiplotClear.ImageAlign = CType(resources.GetObject("cmdBiplotClear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBiplotClear.ImageIndex = CType(resources.GetObject("cmdBiplotClear.ImageIndex"), Integer)
        Me.cmdBiplotClear.ImeMode = CType(resources.GetObject("cmdBiplotClear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBiplotClear.Location = CType(resources.GetObject("cmdBiplotClear.Location"), System.Drawing.Point)
        Me.cmdBiplotClear.Name = "cmdBiplotClear"
        Me.cmdBiplotClear.RightToLeft = CType(resources.GetObject("cmdBiplotClear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBiplotClear.Size = CType(resources.GetObject("cmdBiplotClear.Size"), System.Drawing.Size)
        Me.cmdBiplotClear.TabIndex = CType(resources.GetObject("cmdBiplotClear.TabIndex"), Integer)
        Me.cmdBiplotClear.Text = resources.GetString("cmdBiplotClear.Text")
        Me.cmdBiplotClear.TextAlign = CType(resources.GetObject("cmdBiplotClear.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.cmdBiplotClear, resources.GetString("cmdBiplotClear.ToolTip"))
        Me.cmdBiplotClear.Visible = CType(resources.GetObject("cmdBiplotClear.Visible"), Boolean)
        '
        'ddbPointLabel
        '
        Me.ddbPointLabel.AcceptsFocus = False
        Me.ddbPointLabel.AccessibleDescription = resources.GetString("ddbPointLabel.AccessibleDescription")
        Me.ddbPointLabel.AccessibleName = resources.GetString("ddbPointLabel.AccessibleName")
        Me.ddbPointLabel.Anchor = CType(resources.GetObject("ddbPointLabel.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = 1
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbPointLabel.Appearance = Appearance6
        Me.ddbPointLabel.BackgroundImage = CType(resources.GetObject("ddbPointLabel.BackgroundImage"), System.Drawing.Image)
        Me.ddbPointLabel.Dock = CType(resources.GetObject("ddbPointLabel.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbPointLabel.Enabled = CType(resources.GetObject("ddbPointLabel.Enabled"), Boolean)
        Me.ddbPointLabel.Font = CType(resources.GetObject("ddbPointLabel.Font"), System.Drawing.Font)
        Me.ddbPointLabel.ImeMode = CType(resources.GetObject("ddbPointLabel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbPointLabel.Location = CType(resources.GetObject("ddbPointLabel.Location"), System.Drawing.Point)
        Me.ddbPointLabel.Name = "ddbPointLabel"
        Me.ddbPointLabel.RightToLeft = CType(resources.GetObject("ddbPointLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbPointLabel.Size = CType(resources.GetObject("ddbPointLabel.Size"), System.Drawing.Size)
        Me.ddbPointLabel.TabIndex = CType(resources.GetObject("ddbPointLabel.TabIndex"), Integer)
        Me.ddbPointLabel.Text = resources.GetString("ddbPointLabel.Text")
        Me.tltSTAT.SetToolTip(Me.ddbPointLabel, resources.GetString("ddbPointLabel.ToolTip"))
        Me.ddbPointLabel.Visible = CType(resources.GetObject("ddbPointLabel.Visible"), Boolean)
        '
        'grpPlot
        '
        Me.grpPlot.AccessibleDescription = resources.GetString("grpPlot.AccessibleDescription")
        Me.grpPlot.AccessibleName = resources.GetString("grpPlot.AccessibleName")
        Me.grpPlot.Anchor = CType(resources.GetObject("grpPlot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPlot.BackgroundImage = CType(resources.GetObject("grpPlot.BackgroundImage"), System.Drawing.Image)
        Me.grpPlot.Controls.Add(Me.chkPlotRow)
        Me.grpPlot.Controls.Add(Me.chkPlotRowSupp)
        Me.grpPlot.Controls.Add(Me.chkPlotColumnSupp)
        Me.grpPlot.Controls.Add(Me.chkPlotColumn)
        Me.grpPlot.Dock = CType(resources.GetObject("grpPlot.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPlot.Enabled = CType(resources.GetObject("grpPlot.Enabled"), Boolean)
        Me.grpPlot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPlot.Font = CType(resources.GetObject("grpPlot.Font"), System.Drawing.Font)
        Me.grpPlot.ImeMode = CType(resources.GetObject("grpPlot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPlot.Location = CType(resources.GetObject("grpPlot.Location"), System.Drawing.Point)
        Me.grpPlot.Name = "grpPlot"
        Me.grpPlot.RightToLeft = CType(resources.GetObject("grpPlot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPlot.Size = CType(resources.GetObject("grpPlot.Size"), System.Drawing.Size)
        Me.grpPlot.TabIndex = CType(resources.GetObject("grpPlot.TabIndex"), Integer)
        Me.grpPlot.TabStop = False
        Me.grpPlot.Text = resources.GetString("grpPlot.Text")
        Me.tltSTAT.SetToolTip(Me.grpPlot, resources.GetString("grpPlot.ToolTip"))
        Me.grpPlot.Visible = CType(resources.GetObject("grpPlot.Visible"), Boolean)
        '
        'chkPlotRow
        '
        Me.chkPlotRow.AccessibleDescription = resources.GetString("chkPlotRow.AccessibleDescription")
        Me.chkPlotRow.AccessibleName = resources.GetString("chkPlotRow.AccessibleName")
        Me.chkPlotRow.Anchor = CType(resources.GetObject("chkPlotRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPlotRow.Appearance = CType(resources.GetObject("chkPlotRow.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPlotRow.BackgroundImage = CType(resources.GetObject("chkPlotRow.BackgroundImage"), System.Drawing.Image)
        Me.chkPlotRow.CheckAlign = CType(resources.GetObject("chkPlotRow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotRow.Dock = CType(resources.GetObject("chkPlotRow.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPlotRow.Enabled = CType(resources.GetObject("chkPlotRow.Enabled"), Boolean)
        Me.chkPlotRow.FlatStyle = CType(resources.GetObject("chkPlotRow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPlotRow.Font = CType(resources.GetObject("chkPlotRow.Font"), System.Drawing.Font)
        Me.chkPlotRow.Image = CType(resources.GetObject("chkPlotRow.Image"), System.Drawing.Image)
        Me.chkPlotRow.ImageAlign = CType(resources.GetObject("chkPlotRow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotRow.ImageIndex = CType(resources.GetObject("chkPlotRow.ImageIndex"), Integer)
        Me.chkPlotRow.ImeMode = CType(resources.GetObject("chkPlotRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPlotRow.Location = CType(resources.GetObject("chkPlotRow.Location"), System.Drawing.Point)
        Me.chkPlotRow.Name = "chkPlotRow"
        Me.chkPlotRow.RightToLeft = CType(resources.GetObject("chkPlotRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPlotRow.Size = CType(resources.GetObject("chkPlotRow.Size"), System.Drawing.Size)
        Me.chkPlotRow.TabIndex = CType(resources.GetObject("chkPlotRow.TabIndex"), Integer)
        Me.chkPlotRow.Text = resources.GetString("chkPlotRow.Text")
        Me.chkPlotRow.TextAlign = CType(resources.GetObject("chkPlotRow.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPlotRow, resources.GetString("chkPlotRow.ToolTip"))
        Me.chkPlotRow.Visible = CType(resources.GetObject("chkPlotRow.Visible"), Boolean)
        '
        'chkPlotRowSupp
        '
        Me.chkPlotRowSupp.AccessibleDescription = resources.GetString("chkPlotRowSupp.AccessibleDescription")
        Me.chkPlotRowSupp.AccessibleName = resources.GetString("chkPlotRowSupp.AccessibleName")
        Me.chkPlotRowSupp.Anchor = CType(resources.GetObject("chkPlotRowSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPlotRowSupp.Appearance = CType(resources.GetObject("chkPlotRowSupp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPlotRowSupp.BackgroundImage = CType(resources.GetObject("chkPlotRowSupp.BackgroundImage"), System.Drawing.Image)
        Me.chkPlotRowSupp.CheckAlign = CType(resources.GetObject("chkPlotRowSupp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotRowSupp.Dock = CType(resources.GetObject("chkPlotRowSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPlotRowSupp.Enabled = CType(resources.GetObject("chkPlotRowSupp.Enabled"), Boolean)
        Me.chkPlotRowSupp.FlatStyle = CType(resources.GetObject("chkPlotRowSupp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPlotRowSupp.Font = CType(resources.GetObject("chkPlotRowSupp.Font"), System.Drawing.Font)
        Me.chkPlotRowSupp.Image = CType(resources.GetObject("chkPlotRowSupp.Image"), System.Drawing.Image)
        Me.chkPlotRowSupp.ImageAlign = CType(resources.GetObject("chkPlotRowSupp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotRowSupp.ImageIndex = CType(resources.GetObject("chkPlotRowSupp.ImageIndex"), Integer)
        Me.chkPlotRowSupp.ImeMode = CType(resources.GetObject("chkPlotRowSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPlotRowSupp.Location = CType(resources.GetObject("chkPlotRowSupp.Location"), System.Drawing.Point)
        Me.chkPlotRowSupp.Name = "chkPlotRowSupp"
        Me.chkPlotRowSupp.RightToLeft = CType(resources.GetObject("chkPlotRowSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPlotRowSupp.Size = CType(resources.GetObject("chkPlotRowSupp.Size"), System.Drawing.Size)
        Me.chkPlotRowSupp.TabIndex = CType(resources.GetObject("chkPlotRowSupp.TabIndex"), Integer)
        Me.chkPlotRowSupp.Text = resources.GetString("chkPlotRowSupp.Text")
        Me.chkPlotRowSupp.TextAlign = CType(resources.GetObject("chkPlotRowSupp.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPlotRowSupp, resources.GetString("chkPlotRowSupp.ToolTip"))
        Me.chkPlotRowSupp.Visible = CType(resources.GetObject("chkPlotRowSupp.Visible"), Boolean)
        '
        'chkPlotColumnSupp
        '
        Me.chkPlotColumnSupp.AccessibleDescription = resources.GetString("chkPlotColumnSupp.AccessibleDescription")
        Me.chkPlotColumnSupp.AccessibleName = resources.GetString("chkPlotColumnSupp.AccessibleName")
        Me.chkPlotColumnSupp.Anchor = CType(resources.GetObject("chkPlotColumnSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPlotColumnSupp.Appearance = CType(resources.GetObject("chkPlotColumnSupp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPlotColumnSupp.BackgroundImage = CType(resources.GetObject("chkPlotColumnSupp.BackgroundImage"), System.Drawing.Image)
        Me.chkPlotColumnSupp.CheckAlign = CType(resources.GetObject("chkPlotColumnSupp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotColumnSupp.Dock = CType(resources.GetObject("chkPlotColumnSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPlotColumnSupp.Enabled = CType(resources.GetObject("chkPlotColumnSupp.Enabled"), Boolean)
        Me.chkPlotColumnSupp.FlatStyle = CType(resources.GetObject("chkPlotColumnSupp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPlotColumnSupp.Font = CType(resources.GetObject("chkPlotColumnSupp.Font"), System.Drawing.Font)
        Me.chkPlotColumnSupp.Image = CType(resources.GetObject("chkPlotColumnSupp.Image"), System.Drawing.Image)
        Me.chkPlotColumnSupp.ImageAlign = CType(resources.GetObject("chkPlotColumnSupp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotColumnSupp.ImageIndex = CType(resources.GetObject("chkPlotColumnSupp.ImageIndex"), Integer)
        Me.chkPlotColumnSupp.ImeMode = CType(resources.GetObject("chkPlotColumnSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPlotColumnSupp.Location = CType(resources.GetObject("chkPlotColumnSupp.Location"), System.Drawing.Point)
        Me.chkPlotColumnSupp.Name = "chkPlotColumnSupp"
        Me.chkPlotColumnSupp.RightToLeft = CType(resources.GetObject("chkPlotColumnSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPlotColumnSupp.Size = CType(resources.GetObject("chkPlotColumnSupp.Size"), System.Drawing.Size)
        Me.chkPlotColumnSupp.TabIndex = CType(resources.GetObject("chkPlotColumnSupp.TabIndex"), Integer)
        Me.chkPlotColumnSupp.Text = resources.GetString("chkPlotColumnSupp.Text")
        Me.chkPlotColumnSupp.TextAlign = CType(resources.GetObject("chkPlotColumnSupp.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPlotColumnSupp, resources.GetString("chkPlotColumnSupp.ToolTip"))
        Me.chkPlotColumnSupp.Visible = CType(resources.GetObject("chkPlotColumnSupp.Visible"), Boolean)
        '
        'chkPlotColumn
        '
        Me.chkPlotColumn.AccessibleDescription = resources.GetString("chkPlotColumn.AccessibleDescription")
        Me.chkPlotColumn.AccessibleName = resources.GetString("chkPlotColumn.AccessibleName")
        Me.chkPlotColumn.Anchor = CType(resources.GetObject("chkPlotColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPlotColumn.Appearance = CType(resources.GetObject("chkPlotColumn.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPlotColumn.BackgroundImage = CType(resources.GetObject("chkPlotColumn.BackgroundImage"), System.Drawing.Image)
        Me.chkPlotColumn.CheckAlign = CType(resources.GetObject("chkPlotColumn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotColumn.Dock = CType(resources.GetObject("chkPlotColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPlotColumn.Enabled = CType(resources.GetObject("chkPlotColumn.Enabled"), Boolean)
        Me.chkPlotColumn.FlatStyle = CType(resources.GetObject("chkPlotColumn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPlotColumn.Font = CType(resources.GetObject("chkPlotColumn.Font"), System.Drawing.Font)
        Me.chkPlotColumn.Image = CType(resources.GetObject("chkPlotColumn.Image"), System.Drawing.Image)
        Me.chkPlotColumn.ImageAlign = CType(resources.GetObject("chkPlotColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPlotColumn.ImageIndex = CType(resources.GetObject("chkPlotColumn.ImageIndex"), Integer)
        Me.chkPlotColumn.ImeMode = CType(resources.GetObject("chkPlotColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPlotColumn.Location = CType(resources.GetObject("chkPlotColumn.Location"), System.Drawing.Point)
        Me.chkPlotColumn.Name = "chkPlotColumn"
        Me.chkPlotColumn.RightToLeft = CType(resources.GetObject("chkPlotColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPlotColumn.Size = CType(resources.GetObject("chkPlotColumn.Size"), System.Drawing.Size)
        Me.chkPlotColumn.TabIndex = CType(resources.GetObject("chkPlotColumn.TabIndex"), Integer)
        Me.chkPlotColumn.Text = resources.GetString("chkPlotColumn.Text")
        Me.chkPlotColumn.TextAlign = CType(resources.GetObject("chkPlotColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkPlotColumn, resources.GetString("chkPlotColumn.ToolTip"))
        Me.chkPlotColumn.Visible = CType(resources.GetObject("chkPlotColumn.Visible"), Boolean)
        '
        'tbpStorage
        '
        Me.tbpStorage.AccessibleDescription = resources.GetString("tbpStorage.AccessibleDescription")
        Me.tbpStorage.AccessibleName = resources.GetString("tbpStorage.AccessibleName")
        Me.tbpStorage.Anchor = CType(resources.GetObject("tbpStorage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpStorage.AutoScroll = CType(resources.GetObject("tbpStorage.AutoScroll"), Boolean)
        Me.tbpStorage.AutoScrollMargin = CType(resources.GetObject("tbpStorage.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpStorage.AutoScrollMinSize = CType(resources.GetObject("tbpStorage.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpStorage.BackgroundImage = CType(resources.GetObject("tbpStorage.BackgroundImage"), System.Drawing.Image)
        Me.tbpStorage.Controls.Add(Me.cboStorage)
        Me.tbpStorage.Controls.Add(Me.lblStorage)
        Me.tbpStorage.Controls.Add(Me.grpSave)
        Me.tbpStorage.Dock = CType(resources.GetObject("tbpStorage.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpStorage.Enabled = CType(resources.GetObject("tbpStorage.Enabled"), Boolean)
        Me.tbpStorage.Font = CType(resources.GetObject("tbpStorage.Font"), System.Drawing.Font)
        Me.tbpStorage.ImageIndex = CType(resources.GetObject("tbpStorage.ImageIndex"), Integer)
        Me.tbpStorage.ImeMode = CType(resources.GetObject("tbpStorage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpStorage.Location = CType(resources.GetObject("tbpStorage.Location"), System.Drawing.Point)
        Me.tbpStorage.Name = "tbpStorage"
        Me.tbpStorage.RightToLeft = CType(resources.GetObject("tbpStorage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpStorage.Size = CType(resources.GetObject("tbpStorage.Size"), System.Drawing.Size)
        Me.tbpStorage.TabIndex = CType(resources.GetObject("tbpStorage.TabIndex"), Integer)
        Me.tbpStorage.Text = resources.GetString("tbpStorage.Text")
        Me.tltSTAT.SetToolTip(Me.tbpStorage, resources.GetString("tbpStorage.ToolTip"))
        Me.tbpStorage.ToolTipText = resources.GetString("tbpStorage.ToolTipText")
        Me.tbpStorage.Visible = CType(resources.GetObject("tbpStorage.Visible"), Boolean)
        '
        'cboStorage
        '
        Me.cboStorage.AccessibleDescription = resources.GetString("cboStorage.AccessibleDescription")
        Me.cboStorage.AccessibleName = resources.GetString("cboStorage.AccessibleName")
        Me.cboStorage.Anchor = CType(resources.GetObject("cboStorage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboStorage.BackgroundImage = CType(resources.GetObject("cboStorage.BackgroundImage"), System.Drawing.Image)
        Me.cboStorage.Dock = CType(resources.GetObject("cboStorage.Dock"), System.Windows.Forms.DockStyle)
        Me.cboStorage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStorage.Enabled = CType(resources.GetObject("cboStorage.Enabled"), Boolean)
        Me.cboStorage.Font = CType(resources.GetObject("cboStorage.Font"), System.Drawing.Font)
        Me.cboStorage.ImeMode = CType(resources.GetObject("cboStorage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboStorage.IntegralHeight = CType(resources.GetObject("cboStorage.IntegralHeight"), Boolean)
        Me.cboStorage.ItemHeight = CType(resources.GetObject("cboStorage.ItemHeight"), Integer)
        Me.cboStorage.Location = CType(resources.GetObject("cboStorage.Location"), System.Drawing.Point)
        Me.cboStorage.MaxDropDownItems = CType(resources.GetObject("cboStorage.MaxDropDownItems"), Integer)
        Me.cboStorage.MaxLength = CType(resources.GetObject("cboStorage.MaxLength"), Integer)
        Me.cboStorage.Name = "cboStorage"
        Me.cboStorage.RightToLeft = CType(resources.GetObject("cboStorage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboStorage.Size = CType(resources.GetObject("cboStorage.Size"), System.Drawing.Size)
        Me.cboStorage.TabIndex = CType(resources.GetObject("cboStorage.TabIndex"), Integer)
        Me.cboStorage.Text = resources.GetString("cboStorage.Text")
        Me.tltSTAT.SetToolTip(Me.cboStorage, resources.GetString("cboStorage.ToolTip"))
        Me.cboStorage.Visible = CType(resources.GetObject("cboStorage.Visible"), Boolean)
        '
        'lblStorage
        '
        Me.lblStorage.AccessibleDescription = resources.GetString("lblStorage.AccessibleDescription")
        Me.lblStorage.AccessibleName = resources.GetString("lblStorage.AccessibleName")
        Me.lblStorage.Anchor = CType(resources.GetObject("lblStorage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblStorage.AutoSize = CType(resources.GetObject("lblStorage.AutoSize"), Boolean)
        Me.lblStorage.Dock = CType(resources.GetObject("lblStorage.Dock"), System.Windows.Forms.DockStyle)
        Me.lblStorage.Enabled = CType(resources.GetObject("lblStorage.Enabled"), Boolean)
        Me.lblStorage.Font = CType(resources.GetObject("lblStorage.Font"), System.Drawing.Font)
        Me.lblStorage.Image = CType(resources.GetObject("lblStorage.Image"), System.Drawing.Image)
        Me.lblStorage.ImageAlign = CType(resources.GetObject("lblStorage.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblStorage.ImageIndex = CType(resources.GetObject("lblStorage.ImageIndex"), Integer)
        Me.lblStorage.ImeMode = CType(resources.GetObject("lblStorage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblStorage.Location = CType(resources.GetObject("lblStorage.Location"), System.Drawing.Point)
        Me.lblStorage.Name = "lblStorage"
        Me.lblStorage.RightToLeft = CType(resources.GetObject("lblStorage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblStorage.Size = CType(resources.GetObject("lblStorage.Size"), System.Drawing.Size)
        Me.lblStorage.TabIndex = CType(resources.GetObject("lblStorage.TabIndex"), Integer)
        Me.lblStorage.Text = resources.GetString("lblStorage.Text")
        Me.lblStorage.TextAlign = CType(resources.GetObject("lblStorage.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.lblStorage, resources.GetString("lblStorage.ToolTip"))
        Me.lblStorage.Visible = CType(resources.GetObject("lblStorage.Visible"), Boolean)
        '
        'grpSave
        '
        Me.grpSave.AccessibleDescription = resources.GetString("grpSave.AccessibleDescription")
        Me.grpSave.AccessibleName = resources.GetString("grpSave.AccessibleName")
        Me.grpSave.Anchor = CType(resources.GetObject("grpSave.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSave.BackgroundImage = CType(resources.GetObject("grpSave.BackgroundImage"), System.Drawing.Image)
        Me.grpSave.Controls.Add(Me.chkSaveRowSupp)
        Me.grpSave.Controls.Add(Me.chkSaveColumnSupp)
        Me.grpSave.Controls.Add(Me.chkSaveRow)
        Me.grpSave.Controls.Add(Me.chkSaveColumn)
        Me.grpSave.Dock = CType(resources.GetObject("grpSave.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSave.Enabled = CType(resources.GetObject("grpSave.Enabled"), Boolean)
        Me.grpSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSave.Font = CType(resources.GetObject("grpSave.Font"), System.Drawing.Font)
        Me.grpSave.ImeMode = CType(resources.GetObject("grpSave.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSave.Location = CType(resources.GetObject("grpSave.Location"), System.Drawing.Point)
        Me.grpSave.Name = "grpSave"
        Me.grpSave.RightToLeft = CType(resources.GetObject("grpSave.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSave.Size = CType(resources.GetObject("grpSave.Size"), System.Drawing.Size)
        Me.grpSave.TabIndex = CType(resources.GetObject("grpSave.TabIndex"), Integer)
        Me.grpSave.TabStop = False
        Me.grpSave.Text = resources.GetString("grpSave.Text")
        Me.tltSTAT.SetToolTip(Me.grpSave, resources.GetString("grpSave.ToolTip"))
        Me.grpSave.Visible = CType(resources.GetObject("grpSave.Visible"), Boolean)
        '
        'chkSaveRowSupp
        '
        Me.chkSaveRowSupp.AccessibleDescription = resources.GetString("chkSaveRowSupp.AccessibleDescription")
        Me.chkSaveRowSupp.AccessibleName = resources.GetString("chkSaveRowSupp.AccessibleName")
        Me.chkSaveRowSupp.Anchor = CType(resources.GetObject("chkSaveRowSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveRowSupp.Appearance = CType(resources.GetObject("chkSaveRowSupp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveRowSupp.BackgroundImage = CType(resources.GetObject("chkSaveRowSupp.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveRowSupp.CheckAlign = CType(resources.GetObject("chkSaveRowSupp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRowSupp.Dock = CType(resources.GetObject("chkSaveRowSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveRowSupp.Enabled = CType(resources.GetObject("chkSaveRowSupp.Enabled"), Boolean)
        Me.chkSaveRowSupp.FlatStyle = CType(resources.GetObject("chkSaveRowSupp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveRowSupp.Font = CType(resources.GetObject("chkSaveRowSupp.Font"), System.Drawing.Font)
        Me.chkSaveRowSupp.Image = CType(resources.GetObject("chkSaveRowSupp.Image"), System.Drawing.Image)
        Me.chkSaveRowSupp.ImageAlign = CType(resources.GetObject("chkSaveRowSupp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRowSupp.ImageIndex = CType(resources.GetObject("chkSaveRowSupp.ImageIndex"), Integer)
        Me.chkSaveRowSupp.ImeMode = CType(resources.GetObject("chkSaveRowSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveRowSupp.Location = CType(resources.GetObject("chkSaveRowSupp.Location"), System.Drawing.Point)
        Me.chkSaveRowSupp.Name = "chkSaveRowSupp"
        Me.chkSaveRowSupp.RightToLeft = CType(resources.GetObject("chkSaveRowSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveRowSupp.Size = CType(resources.GetObject("chkSaveRowSupp.Size"), System.Drawing.Size)
        Me.chkSaveRowSupp.TabIndex = CType(resources.GetObject("chkSaveRowSupp.TabIndex"), Integer)
        Me.chkSaveRowSupp.Text = resources.GetString("chkSaveRowSupp.Text")
        Me.chkSaveRowSupp.TextAlign = CType(resources.GetObject("chkSaveRowSupp.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkSaveRowSupp, resources.GetString("chkSaveRowSupp.ToolTip"))
        Me.chkSaveRowSupp.Visible = CType(resources.GetObject("chkSaveRowSupp.Visible"), Boolean)
        '
        'chkSaveColumnSupp
        '
        Me.chkSaveColumnSupp.AccessibleDescription = resources.GetString("chkSaveColumnSupp.AccessibleDescription")
        Me.chkSaveColumnSupp.AccessibleName = resources.GetString("chkSaveColumnSupp.AccessibleName")
        Me.chkSaveColumnSupp.Anchor = CType(resources.GetObject("chkSaveColumnSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveColumnSupp.Appearance = CType(resources.GetObject("chkSaveColumnSupp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveColumnSupp.BackgroundImage = CType(resources.GetObject("chkSaveColumnSupp.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveColumnSupp.CheckAlign = CType(resources.GetObject("chkSaveColumnSupp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveColumnSupp.Dock = CType(resources.GetObject("chkSaveColumnSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveColumnSupp.Enabled = CType(resources.GetObject("chkSaveColumnSupp.Enabled"), Boolean)
        Me.chkSaveColumnSupp.FlatStyle = CType(resources.GetObject("chkSaveColumnSupp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveColumnSupp.Font = CType(resources.GetObject("chkSaveColumnSupp.Font"), System.Drawing.Font)
        Me.chkSaveColumnSupp.Image = CType(resources.GetObject("chkSaveColumnSupp.Image"), System.Drawing.Image)
        Me.chkSaveColumnSupp.ImageAlign = CType(resources.GetObject("chkSaveColumnSupp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveColumnSupp.ImageIndex = CType(resources.GetObject("chkSaveColumnSupp.ImageIndex"), Integer)
        Me.chkSaveColumnSupp.ImeMode = CType(resources.GetObject("chkSaveColumnSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveColumnSupp.Location = CType(resources.GetObject("chkSaveColumnSupp.Location"), System.Drawing.Point)
        Me.chkSaveColumnSupp.Name = "chkSaveColumnSupp"
        Me.chkSaveColumnSupp.RightToLeft = CType(resources.GetObject("chkSaveColumnSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveColumnSupp.Size = CType(resources.GetObject("chkSaveColumnSupp.Size"), System.Drawing.Size)
        Me.chkSaveColumnSupp.TabIndex = CType(resources.GetObject("chkSaveColumnSupp.TabIndex"), Integer)
        Me.chkSaveColumnSupp.Text = resources.GetString("chkSaveColumnSupp.Text")
        Me.chkSaveColumnSupp.TextAlign = CType(resources.GetObject("chkSaveColumnSupp.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkSaveColumnSupp, resources.GetString("chkSaveColumnSupp.ToolTip"))
        Me.chkSaveColumnSupp.Visible = CType(resources.GetObject("chkSaveColumnSupp.Visible"), Boolean)
        '
        'chkSaveRow
        '
        Me.chkSaveRow.AccessibleDescription = resources.GetString("chkSaveRow.AccessibleDescription")
        Me.chkSaveRow.AccessibleName = resources.GetString("chkSaveRow.AccessibleName")
        Me.chkSaveRow.Anchor = CType(resources.GetObject("chkSaveRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveRow.Appearance = CType(resources.GetObject("chkSaveRow.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveRow.BackgroundImage = CType(resources.GetObject("chkSaveRow.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveRow.CheckAlign = CType(resources.GetObject("chkSaveRow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRow.Dock = CType(resources.GetObject("chkSaveRow.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveRow.Enabled = CType(resources.GetObject("chkSaveRow.Enabled"), Boolean)
        Me.chkSaveRow.FlatStyle = CType(resources.GetObject("chkSaveRow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveRow.Font = CType(resources.GetObject("chkSaveRow.Font"), System.Drawing.Font)
        Me.chkSaveRow.Image = CType(resources.GetObject("chkSaveRow.Image"), System.Drawing.Image)
        Me.chkSaveRow.ImageAlign = CType(resources.GetObject("chkSaveRow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRow.ImageIndex = CType(resources.GetObject("chkSaveRow.ImageIndex"), Integer)
        Me.chkSaveRow.ImeMode = CType(resources.GetObject("chkSaveRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveRow.Location = CType(resources.GetObject("chkSaveRow.Location"), System.Drawing.Point)
        Me.chkSaveRow.Name = "chkSaveRow"
        Me.chkSaveRow.RightToLeft = CType(resources.GetObject("chkSaveRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveRow.Size = CType(resources.GetObject("chkSaveRow.Size"), System.Drawing.Size)
        Me.chkSaveRow.TabIndex = CType(resources.GetObject("chkSaveRow.TabIndex"), Integer)
        Me.chkSaveRow.Text = resources.GetString("chkSaveRow.Text")
        Me.chkSaveRow.TextAlign = CType(resources.GetObject("chkSaveRow.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkSaveRow, resources.GetString("chkSaveRow.ToolTip"))
        Me.chkSaveRow.Visible = CType(resources.GetObject("chkSaveRow.Visible"), Boolean)
        '
        'chkSaveColumn
        '
        Me.chkSaveColumn.AccessibleDescription = resources.GetString("chkSaveColumn.AccessibleDescription")
        Me.chkSaveColumn.AccessibleName = resources.GetString("chkSaveColumn.AccessibleName")
        Me.chkSaveColumn.Anchor = CType(resources.GetObject("chkSaveColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveColumn.Appearance = CType(resources.GetObject("chkSaveColumn.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveColumn.BackgroundImage = CType(resources.GetObject("chkSaveColumn.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveColumn.CheckAlign = CType(resources.GetObject("chkSaveColumn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveColumn.Dock = CType(resources.GetObject("chkSaveColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveColumn.Enabled = CType(resources.GetObject("chkSaveColumn.Enabled"), Boolean)
        Me.chkSaveColumn.FlatStyle = CType(resources.GetObject("chkSaveColumn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveColumn.Font = CType(resources.GetObject("chkSaveColumn.Font"), System.Drawing.Font)
        Me.chkSaveColumn.Image = CType(resources.GetObject("chkSaveColumn.Image"), System.Drawing.Image)
        Me.chkSaveColumn.ImageAlign = CType(resources.GetObject("chkSaveColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveColumn.ImageIndex = CType(resources.GetObject("chkSaveColumn.ImageIndex"), Integer)
        Me.chkSaveColumn.ImeMode = CType(resources.GetObject("chkSaveColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveColumn.Location = CType(resources.GetObject("chkSaveColumn.Location"), System.Drawing.Point)
        Me.chkSaveColumn.Name = "chkSaveColumn"
        Me.chkSaveColumn.RightToLeft = CType(resources.GetObject("chkSaveColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveColumn.Size = CType(resources.GetObject("chkSaveColumn.Size"), System.Drawing.Size)
        Me.chkSaveColumn.TabIndex = CType(resources.GetObject("chkSaveColumn.TabIndex"), Integer)
        Me.chkSaveColumn.Text = resources.GetString("chkSaveColumn.Text")
        Me.chkSaveColumn.TextAlign = CType(resources.GetObject("chkSaveColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkSaveColumn, resources.GetString("chkSaveColumn.ToolTip"))
        Me.chkSaveColumn.Visible = CType(resources.GetObject("chkSaveColumn.Visible"), Boolean)
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = resources.GetString("cmdCancel.AccessibleDescription")
        Me.cmdCancel.AccessibleName = resources.GetString("cmdCancel.AccessibleName")
        Me.cmdCancel.Anchor = CType(resources.GetObject("cmdCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Dock = CType(resources.GetObject("cmdCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCancel.Enabled = CType(resources.GetObject("cmdCancel.Enabled"), Boolean)
        Me.cmdCancel.FlatStyle = CType(resources.GetObject("cmdCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCancel.Font = CType(resources.GetObject("cmdCancel.Font"), System.Drawing.Font)
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = CType(resources.GetObject("cmdCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.ImageIndex = CType(resources.GetObject("cmdCancel.ImageIndex"), Integer)
        Me.cmdCancel.ImeMode = CType(resources.GetObject("cmdCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCancel.Location = CType(resources.GetObject("cmdCancel.Location"), System.Drawing.Point)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = CType(resources.GetObject("cmdCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCancel.Size = CType(resources.GetObject("cmdCancel.Size"), System.Drawing.Size)
        Me.cmdCancel.TabIndex = CType(resources.GetObject("cmdCancel.TabIndex"), Integer)
        Me.cmdCancel.Text = resources.GetString("cmdCancel.Text")
        Me.cmdCancel.TextAlign = CType(resources.GetObject("cmdCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.cmdCancel, resources.GetString("cmdCancel.ToolTip"))
        Me.cmdCancel.Visible = CType(resources.GetObject("cmdCancel.Visible"), Boolean)
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.Dock = CType(resources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOK.Enabled = CType(resources.GetObject("cmdOK.Enabled"), Boolean)
        Me.cmdOK.FlatStyle = CType(resources.GetObject("cmdOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOK.Font = CType(resources.GetObject("cmdOK.Font"), System.Drawing.Font)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = CType(resources.GetObject("cmdOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.ImageIndex = CType(resources.GetObject("cmdOK.ImageIndex"), Integer)
        Me.cmdOK.ImeMode = CType(resources.GetObject("cmdOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOK.Location = CType(resources.GetObject("cmdOK.Location"), System.Drawing.Point)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = CType(resources.GetObject("cmdOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOK.Size = CType(resources.GetObject("cmdOK.Size"), System.Drawing.Size)
        Me.cmdOK.TabIndex = CType(resources.GetObject("cmdOK.TabIndex"), Integer)
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        Me.cmdOK.TextAlign = CType(resources.GetObject("cmdOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.cmdOK, resources.GetString("cmdOK.ToolTip"))
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'pnlSuppData
        '
        Me.pnlSuppData.AccessibleDescription = resources.GetString("pnlSuppData.AccessibleDescription")
        Me.pnlSuppData.AccessibleName = resources.GetString("pnlSuppData.AccessibleName")
        Me.pnlSuppData.Anchor = CType(resources.GetObject("pnlSuppData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pnlSuppData.AutoScroll = CType(resources.GetObject("pnlSuppData.AutoScroll"), Boolean)
        Me.pnlSuppData.AutoScrollMargin = CType(resources.GetObject("pnlSuppData.AutoScrollMargin"), System.Drawing.Size)
        Me.pnlSuppData.AutoScrollMinSize = CType(resources.GetObject("pnlSuppData.AutoScrollMinSize"), System.Drawing.Size)
        Me.pnlSuppData.BackgroundImage = CType(resources.GetObject("pnlSuppData.BackgroundImage"), System.Drawing.Image)
        Me.pnlSuppData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSuppData.Controls.Add(Me.grpVariableSupp)
        Me.pnlSuppData.Controls.Add(Me.grpRowType)
        Me.pnlSuppData.Dock = CType(resources.GetObject("pnlSuppData.Dock"), System.Windows.Forms.DockStyle)
        Me.pnlSuppData.Enabled = CType(resources.GetObject("pnlSuppData.Enabled"), Boolean)
        Me.pnlSuppData.Font = CType(resources.GetObject("pnlSuppData.Font"), System.Drawing.Font)
        Me.pnlSuppData.ImeMode = CType(resources.GetObject("pnlSuppData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pnlSuppData.Location = CType(resources.GetObject("pnlSuppData.Location"), System.Drawing.Point)
        Me.pnlSuppData.Name = "pnlSuppData"
        Me.pnlSuppData.RightToLeft = CType(resources.GetObject("pnlSuppData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pnlSuppData.Size = CType(resources.GetObject("pnlSuppData.Size"), System.Drawing.Size)
        Me.pnlSuppData.TabIndex = CType(resources.GetObject("pnlSuppData.TabIndex"), Integer)
        Me.pnlSuppData.Text = resources.GetString("pnlSuppData.Text")
        Me.tltSTAT.SetToolTip(Me.pnlSuppData, resources.GetString("pnlSuppData.ToolTip"))
        Me.pnlSuppData.Visible = CType(resources.GetObject("pnlSuppData.Visible"), Boolean)
        '
        'frmMultivariatePCA
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pnlSuppData)
        Me.Controls.Add(Me.lstVariable)
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMultivariatePCA"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tltSTAT.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.grpVariable.ResumeLayout(False)
        Me.grpRowType.ResumeLayout(False)
        Me.grpVariableSupp.ResumeLayout(False)
        Me.grpScaling.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        Me.tbpOutput.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.tbpPlot.ResumeLayout(False)
        Me.grpBiplot.ResumeLayout(False)
        Me.grpPlot.ResumeLayout(False)
        Me.tbpStorage.ResumeLayout(False)
        Me.grpSave.ResumeLayout(False)
        Me.pnlSuppData.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
