Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateSCA))
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.exbDataFactor = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grpRow = New System.Windows.Forms.GroupBox
        Me.lstRow = New System.Windows.Forms.ListBox
        Me.cmdRow = New Infragistics.Win.Misc.UltraButton
        Me.ilsSTAT = New System.Windows.Forms.ImageList(Me.components)
        Me.grpColumn = New System.Windows.Forms.GroupBox
        Me.lstColumn = New System.Windows.Forms.ListBox
        Me.cmdColumn = New Infragistics.Win.Misc.UltraButton
        Me.ddbSuppData = New Infragistics.Win.Misc.UltraDropDownButton
        Me.exbDataColumn = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grpVariable = New System.Windows.Forms.GroupBox
        Me.lstVariableMain = New System.Windows.Forms.ListBox
        Me.cmdVariableMain = New Infragistics.Win.Misc.UltraButton
        Me.grpVariableSupp = New System.Windows.Forms.GroupBox
        Me.lstVariableSupp = New System.Windows.Forms.ListBox
        Me.cmdVariableSupp = New Infragistics.Win.Misc.UltraButton
        Me.grpRowType = New System.Windows.Forms.GroupBox
        Me.lstRowType = New System.Windows.Forms.ListBox
        Me.cmdRowType = New Infragistics.Win.Misc.UltraButton
        Me.pccStat = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.pnlSuppData = New System.Windows.Forms.Panel
        Me.grpRowSupp = New System.Windows.Forms.GroupBox
        Me.lstRowSupp = New System.Windows.Forms.ListBox
        Me.cmdRowSupp = New Infragistics.Win.Misc.UltraButton
        Me.grpColumnSupp = New System.Windows.Forms.GroupBox
        Me.lstColumnSupp = New System.Windows.Forms.ListBox
        Me.cmdColumnSupp = New Infragistics.Win.Misc.UltraButton
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.lblWindow = New System.Windows.Forms.Label
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.exbData = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.tbpStatistic = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkStatRowProfile = New System.Windows.Forms.CheckBox
        Me.chkStatColumnProfile = New System.Windows.Forms.CheckBox
        Me.chkStatExpectedFreq = New System.Windows.Forms.CheckBox
        Me.chkStatObsExpFreq = New System.Windows.Forms.CheckBox
        Me.chkStatChi2Value = New System.Windows.Forms.CheckBox
        Me.chkStatRelativeInertia = New System.Windows.Forms.CheckBox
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
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpBiplot = New System.Windows.Forms.GroupBox
        Me.cboBiplot = New System.Windows.Forms.ComboBox
        Me.cmdBiplotSet = New System.Windows.Forms.Button
        Me.cmdBiplotClear = New System.Windows.Forms.Button
        Me.ddbPointLabel = New Infragistics.Win.Misc.UltraDropDownButton
        Me.grpPlot = New System.Windows.Forms.GroupBox
        Me.ddbPlotAsymRow = New Infragistics.Win.Misc.UltraDropDownButton
        Me.ddbPlotSym = New Infragistics.Win.Misc.UltraDropDownButton
        Me.ddbPlotAsymColumn = New Infragistics.Win.Misc.UltraDropDownButton
        Me.tbpStorage = New System.Windows.Forms.TabPage
        Me.cboStorage = New System.Windows.Forms.ComboBox
        Me.lblStorage = New System.Windows.Forms.Label
        Me.grpSave = New System.Windows.Forms.GroupBox
        Me.ddbSaveStandardizedCoord = New Infragistics.Win.Misc.UltraDropDownButton
        Me.ddbSavePrincipalCoord = New Infragistics.Win.Misc.UltraDropDownButton
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tltSTAT = New System.Windows.Forms.ToolTip(Me.components)
        Me.exbDataFactor.SuspendLayout()
        Me.grpRow.SuspendLayout()
        Me.grpColumn.SuspendLayout()
        Me.exbDataColumn.SuspendLayout()
        Me.grpVariable.SuspendLayout()
        Me.grpVariableSupp.SuspendLayout()
        Me.grpRowType.SuspendLayout()
        Me.pnlSuppData.SuspendLayout()
        Me.grpRowSupp.SuspendLayout()
        Me.grpColumnSupp.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        CType(Me.exbData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbData.SuspendLayout()
        Me.tbpStatistic.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbpOutput.SuspendLayout()
        Me.grpPrint.SuspendLayout()
        Me.tbpPlot.SuspendLayout()
        Me.grpBiplot.SuspendLayout()
        Me.grpPlot.SuspendLayout()
        Me.tbpStorage.SuspendLayout()
        Me.grpSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'exbDataFactor
        '
        Me.exbDataFactor.AccessibleDescription = resources.GetString("exbDataFactor.AccessibleDescription")
        Me.exbDataFactor.AccessibleName = resources.GetString("exbDataFactor.AccessibleName")
        Me.exbDataFactor.Anchor = CType(resources.GetObject("exbDataFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbDataFactor.AutoScroll = CType(resources.GetObject("exbDataFactor.AutoScroll"), Boolean)
        Me.exbDataFactor.AutoScrollMargin = CType(resources.GetObject("exbDataFactor.AutoScrollMargin"), System.Drawing.Size)
        Me.exbDataFactor.AutoScrollMinSize = CType(resources.GetObject("exbDataFactor.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbDataFactor.BackgroundImage = CType(resources.GetObject("exbDataFactor.BackgroundImage"), System.Drawing.Image)
        Me.exbDataFactor.Controls.Add(Me.grpRow)
        Me.exbDataFactor.Controls.Add(Me.grpColumn)
        Me.exbDataFactor.Controls.Add(Me.ddbSuppData)
        Me.exbDataFactor.Dock = CType(resources.GetObject("exbDataFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.exbDataFactor.Enabled = CType(resources.GetObject("exbDataFactor.Enabled"), Boolean)
        Me.exbDataFactor.Font = CType(resources.GetObject("exbDataFactor.Font"), System.Drawing.Font)
        Me.exbDataFactor.ImeMode = CType(resources.GetObject("exbDataFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbDataFactor.Location = CType(resources.GetObject("exbDataFactor.Location"), System.Drawing.Point)
        Me.exbDataFactor.Name = "exbDataFactor"
        Me.exbDataFactor.RightToLeft = CType(resources.GetObject("exbDataFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbDataFactor.Size = CType(resources.GetObject("exbDataFactor.Size"), System.Drawing.Size)
        Me.exbDataFactor.TabIndex = CType(resources.GetObject("exbDataFactor.TabIndex"), Integer)
        Me.exbDataFactor.Text = resources.GetString("exbDataFactor.Text")
        Me.tltSTAT.SetToolTip(Me.exbDataFactor, resources.GetString("exbDataFactor.ToolTip"))
        Me.exbDataFactor.Visible = CType(resources.GetObject("exbDataFactor.Visible"), Boolean)
        '
        'grpRow
        '
        Me.grpRow.AccessibleDescription = resources.GetString("grpRow.AccessibleDescription")
        Me.grpRow.AccessibleName = resources.GetString("grpRow.AccessibleName")
        Me.grpRow.Anchor = CType(resources.GetObject("grpRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpRow.BackgroundImage = CType(resources.GetObject("grpRow.BackgroundImage"), System.Drawing.Image)
        Me.grpRow.Controls.Add(Me.lstRow)
        Me.grpRow.Controls.Add(Me.cmdRow)
        Me.grpRow.Dock = CType(resources.GetObject("grpRow.Dock"), System.Windows.Forms.DockStyle)
        Me.grpRow.Enabled = CType(resources.GetObject("grpRow.Enabled"), Boolean)
        Me.grpRow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRow.Font = CType(resources.GetObject("grpRow.Font"), System.Drawing.Font)
        Me.grpRow.ImeMode = CType(resources.GetObject("grpRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpRow.Location = CType(resources.GetObject("grpRow.Location"), System.Drawing.Point)
        Me.grpRow.Name = "grpRow"
        Me.grpRow.RightToLeft = CType(resources.GetObject("grpRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpRow.Size = CType(resources.GetObject("grpRow.Size"), System.Drawing.Size)
        Me.grpRow.TabIndex = CType(resources.GetObject("grpRow.TabIndex"), Integer)
        Me.grpRow.TabStop = False
        Me.grpRow.Text = resources.GetString("grpRow.Text")
        Me.tltSTAT.SetToolTip(Me.grpRow, resources.GetString("grpRow.ToolTip"))
        Me.grpRow.Visible = CType(resources.GetObject("grpRow.Visible"), Boolean)
        '
        'lstRow
        '
        Me.lstRow.AccessibleDescription = resources.GetString("lstRow.AccessibleDescription")
        Me.lstRow.AccessibleName = resources.GetString("lstRow.AccessibleName")
        Me.lstRow.AllowDrop = True
        Me.lstRow.Anchor = CType(resources.GetObject("lstRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstRow.BackgroundImage = CType(resources.GetObject("lstRow.BackgroundImage"), System.Drawing.Image)
        Me.lstRow.ColumnWidth = CType(resources.GetObject("lstRow.ColumnWidth"), Integer)
        Me.lstRow.Dock = CType(resources.GetObject("lstRow.Dock"), System.Windows.Forms.DockStyle)
        Me.lstRow.Enabled = CType(resources.GetObject("lstRow.Enabled"), Boolean)
        Me.lstRow.Font = CType(resources.GetObject("lstRow.Font"), System.Drawing.Font)
        Me.lstRow.HorizontalExtent = CType(resources.GetObject("lstRow.HorizontalExtent"), Integer)
        Me.lstRow.HorizontalScrollbar = CType(resources.GetObject("lstRow.HorizontalScrollbar"), Boolean)
        Me.lstRow.ImeMode = CType(resources.GetObject("lstRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstRow.IntegralHeight = CType(resources.GetObject("lstRow.IntegralHeight"), Boolean)
        Me.lstRow.ItemHeight = CType(resources.GetObject("lstRow.ItemHeight"), Integer)
        Me.lstRow.Location = CType(resources.GetObject("lstRow.Location"), System.Drawing.Point)
        Me.lstRow.Name = "lstRow"
        Me.lstRow.RightToLeft = CType(resources.GetObject("lstRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstRow.ScrollAlwaysVisible = CType(resources.GetObject("lstRow.ScrollAlwaysVisible"), Boolean)
        Me.lstRow.Size = CType(resources.GetObject("lstRow.Size"), System.Drawing.Size)
        Me.lstRow.TabIndex = CType(resources.GetObject("lstRow.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstRow, resources.GetString("lstRow.ToolTip"))
        Me.lstRow.Visible = CType(resources.GetObject("lstRow.Visible"), Boolean)
        '
        'cmdRow
        '
        Me.cmdRow.AcceptsFocus = False
        Me.cmdRow.AccessibleDescription = resources.GetString("cmdRow.AccessibleDescription")
        Me.cmdRow.AccessibleName = resources.GetString("cmdRow.AccessibleName")
        Me.cmdRow.Anchor = CType(resources.GetObject("cmdRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance26.Image = 4
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdRow.Appearance = Appearance26
        Me.cmdRow.BackgroundImage = CType(resources.GetObject("cmdRow.BackgroundImage"), System.Drawing.Image)
        Me.cmdRow.Dock = CType(resources.GetObject("cmdRow.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRow.Enabled = CType(resources.GetObject("cmdRow.Enabled"), Boolean)
        Me.cmdRow.Font = CType(resources.GetObject("cmdRow.Font"), System.Drawing.Font)
        Me.cmdRow.ImageList = Me.ilsSTAT
        Me.cmdRow.ImeMode = CType(resources.GetObject("cmdRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRow.Location = CType(resources.GetObject("cmdRow.Location"), System.Drawing.Point)
        Me.cmdRow.Name = "cmdRow"
        Me.cmdRow.RightToLeft = CType(resources.GetObject("cmdRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRow.Size = CType(resources.GetObject("cmdRow.Size"), System.Drawing.Size)
        Me.cmdRow.TabIndex = CType(resources.GetObject("cmdRow.TabIndex"), Integer)
        Me.cmdRow.Text = resources.GetString("cmdRow.Text")
        Me.tltSTAT.SetToolTip(Me.cmdRow, resources.GetString("cmdRow.ToolTip"))
        Me.cmdRow.Visible = CType(resources.GetObject("cmdRow.Visible"), Boolean)
        '
        'ilsSTAT
        '
        Me.ilsSTAT.ImageSize = CType(resources.GetObject("ilsSTAT.ImageSize"), System.Drawing.Size)
        Me.ilsSTAT.ImageStream = CType(resources.GetObject("ilsSTAT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsSTAT.TransparentColor = System.Drawing.Color.Transparent
        '
        'grpColumn
        '
        Me.grpColumn.AccessibleDescription = resources.GetString("grpColumn.AccessibleDescription")
        Me.grpColumn.AccessibleName = resources.GetString("grpColumn.AccessibleName")
        Me.grpColumn.Anchor = CType(resources.GetObject("grpColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpColumn.BackgroundImage = CType(resources.GetObject("grpColumn.BackgroundImage"), System.Drawing.Image)
        Me.grpColumn.Controls.Add(Me.lstColumn)
        Me.grpColumn.Controls.Add(Me.cmdColumn)
        Me.grpColumn.Dock = CType(resources.GetObject("grpColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.grpColumn.Enabled = CType(resources.GetObject("grpColumn.Enabled"), Boolean)
        Me.grpColumn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpColumn.Font = CType(resources.GetObject("grpColumn.Font"), System.Drawing.Font)
        Me.grpColumn.ImeMode = CType(resources.GetObject("grpColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpColumn.Location = CType(resources.GetObject("grpColumn.Location"), System.Drawing.Point)
        Me.grpColumn.Name = "grpColumn"
        Me.grpColumn.RightToLeft = CType(resources.GetObject("grpColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpColumn.Size = CType(resources.GetObject("grpColumn.Size"), System.Drawing.Size)
        Me.grpColumn.TabIndex = CType(resources.GetObject("grpColumn.TabIndex"), Integer)
        Me.grpColumn.TabStop = False
        Me.grpColumn.Text = resources.GetString("grpColumn.Text")
        Me.tltSTAT.SetToolTip(Me.grpColumn, resources.GetString("grpColumn.ToolTip"))
        Me.grpColumn.Visible = CType(resources.GetObject("grpColumn.Visible"), Boolean)
        '
        'lstColumn
        '
        Me.lstColumn.AccessibleDescription = resources.GetString("lstColumn.AccessibleDescription")
        Me.lstColumn.AccessibleName = resources.GetString("lstColumn.AccessibleName")
        Me.lstColumn.AllowDrop = True
        Me.lstColumn.Anchor = CType(resources.GetObject("lstColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstColumn.BackgroundImage = CType(resources.GetObject("lstColumn.BackgroundImage"), System.Drawing.Image)
        Me.lstColumn.ColumnWidth = CType(resources.GetObject("lstColumn.ColumnWidth"), Integer)
        Me.lstColumn.Dock = CType(resources.GetObject("lstColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lstColumn.Enabled = CType(resources.GetObject("lstColumn.Enabled"), Boolean)
        Me.lstColumn.Font = CType(resources.GetObject("lstColumn.Font"), System.Drawing.Font)
        Me.lstColumn.HorizontalExtent = CType(resources.GetObject("lstColumn.HorizontalExtent"), Integer)
        Me.lstColumn.HorizontalScrollbar = CType(resources.GetObject("lstColumn.HorizontalScrollbar"), Boolean)
        Me.lstColumn.ImeMode = CType(resources.GetObject("lstColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstColumn.IntegralHeight = CType(resources.GetObject("lstColumn.IntegralHeight"), Boolean)
        Me.lstColumn.ItemHeight = CType(resources.GetObject("lstColumn.ItemHeight"), Integer)
        Me.lstColumn.Location = CType(resources.GetObject("lstColumn.Location"), System.Drawing.Point)
        Me.lstColumn.Name = "lstColumn"
        Me.lstColumn.RightToLeft = CType(resources.GetObject("lstColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstColumn.ScrollAlwaysVisible = CType(resources.GetObject("lstColumn.ScrollAlwaysVisible"), Boolean)
        Me.lstColumn.Size = CType(resources.GetObject("lstColumn.Size"), System.Drawing.Size)
        Me.lstColumn.TabIndex = CType(resources.GetObject("lstColumn.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstColumn, resources.GetString("lstColumn.ToolTip"))
        Me.lstColumn.Visible = CType(resources.GetObject("lstColumn.Visible"), Boolean)
        '
        'cmdColumn
        '
        Me.cmdColumn.AcceptsFocus = False
        Me.cmdColumn.AccessibleDescription = resources.GetString("cmdColumn.AccessibleDescription")
        Me.cmdColumn.AccessibleName = resources.GetString("cmdColumn.AccessibleName")
        Me.cmdColumn.Anchor = CType(resources.GetObject("cmdColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance27.Image = 4
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdColumn.Appearance = Appearance27
        Me.cmdColumn.BackgroundImage = CType(resources.GetObject("cmdColumn.BackgroundImage"), System.Drawing.Image)
        Me.cmdColumn.Dock = CType(resources.GetObject("cmdColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdColumn.Enabled = CType(resources.GetObject("cmdColumn.Enabled"), Boolean)
        Me.cmdColumn.Font = CType(resources.GetObject("cmdColumn.Font"), System.Drawing.Font)
        Me.cmdColumn.ImageList = Me.ilsSTAT
        Me.cmdColumn.ImeMode = CType(resources.GetObject("cmdColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdColumn.Location = CType(resources.GetObject("cmdColumn.Location"), System.Drawing.Point)
        Me.cmdColumn.Name = "cmdColumn"
        Me.cmdColumn.RightToLeft = CType(resources.GetObject("cmdColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdColumn.Size = CType(resources.GetObject("cmdColumn.Size"), System.Drawing.Size)
        Me.cmdColumn.TabIndex = CType(resources.GetObject("cmdColumn.TabIndex"), Integer)
        Me.cmdColumn.Text = resources.GetString("cmdColumn.Text")
        Me.tltSTAT.SetToolTip(Me.cmdColumn, resources.GetString("cmdColumn.ToolTip"))
        Me.cmdColumn.Visible = CType(resources.GetObject("cmdColumn.Visible"), Boolean)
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
        'exbDataColumn
        '
        Me.exbDataColumn.AccessibleDescription = resources.GetString("exbDataColumn.AccessibleDescription")
        Me.exbDataColumn.AccessibleName = resources.GetString("exbDataColumn.AccessibleName")
        Me.exbDataColumn.Anchor = CType(resources.GetObject("exbDataColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbDataColumn.AutoScroll = CType(resources.GetObject("exbDataColumn.AutoScroll"), Boolean)
        Me.exbDataColumn.AutoScrollMargin = CType(resources.GetObject("exbDataColumn.AutoScrollMargin"), System.Drawing.Size)
        Me.exbDataColumn.AutoScrollMinSize = CType(resources.GetObject("exbDataColumn.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbDataColumn.BackgroundImage = CType(resources.GetObject("exbDataColumn.BackgroundImage"), System.Drawing.Image)
        Me.exbDataColumn.Controls.Add(Me.grpVariable)
        Me.exbDataColumn.Controls.Add(Me.grpVariableSupp)
        Me.exbDataColumn.Controls.Add(Me.grpRowType)
        Me.exbDataColumn.Dock = CType(resources.GetObject("exbDataColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.exbDataColumn.Enabled = CType(resources.GetObject("exbDataColumn.Enabled"), Boolean)
        Me.exbDataColumn.Font = CType(resources.GetObject("exbDataColumn.Font"), System.Drawing.Font)
        Me.exbDataColumn.ImeMode = CType(resources.GetObject("exbDataColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbDataColumn.Location = CType(resources.GetObject("exbDataColumn.Location"), System.Drawing.Point)
        Me.exbDataColumn.Name = "exbDataColumn"
        Me.exbDataColumn.RightToLeft = CType(resources.GetObject("exbDataColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbDataColumn.Size = CType(resources.GetObject("exbDataColumn.Size"), System.Drawing.Size)
        Me.exbDataColumn.TabIndex = CType(resources.GetObject("exbDataColumn.TabIndex"), Integer)
        Me.exbDataColumn.Text = resources.GetString("exbDataColumn.Text")
        Me.tltSTAT.SetToolTip(Me.exbDataColumn, resources.GetString("exbDataColumn.ToolTip"))
        Me.exbDataColumn.Visible = CType(resources.GetObject("exbDataColumn.Visible"), Boolean)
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
        Appearance28.Image = 4
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdVariableMain.Appearance = Appearance28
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
        Appearance29.Image = 4
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdVariableSupp.Appearance = Appearance29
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
