Partial Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmParamTTestTwo))
        Me.exbDataColumn = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdInsertVariable1 = New System.Windows.Forms.Button
        Me.lstVariable1 = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdInsertVariable2 = New System.Windows.Forms.Button
        Me.lstVariable2 = New System.Windows.Forms.ListBox
        Me.exbDataFactor = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grpFactor = New System.Windows.Forms.GroupBox
        Me.lstFactor = New System.Windows.Forms.ListBox
        Me.cmdInsertFactor = New System.Windows.Forms.Button
        Me.cboSample1 = New System.Windows.Forms.ComboBox
        Me.cboSample2 = New System.Windows.Forms.ComboBox
        Me.lblSample1 = New System.Windows.Forms.Label
        Me.lblSample2 = New System.Windows.Forms.Label
        Me.grpData = New System.Windows.Forms.GroupBox
        Me.lstData = New System.Windows.Forms.ListBox
        Me.cmdInsertData = New System.Windows.Forms.Button
        Me.exbReportWindow = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grpTitle = New System.Windows.Forms.GroupBox
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWindow = New System.Windows.Forms.Label
        Me.grpFormatTab = New System.Windows.Forms.GroupBox
        Me.cmdTabSet = New System.Windows.Forms.Button
        Me.cmdTabClear = New System.Windows.Forms.Button
        Me.cboTabStop = New System.Windows.Forms.ComboBox
        Me.exbReportRegional = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grpFormatNum = New System.Windows.Forms.GroupBox
        Me.cboLeadingDigit = New System.Windows.Forms.ComboBox
        Me.cboNegativeNumbers = New System.Windows.Forms.ComboBox
        Me.cboDigitsAfterDecimal = New System.Windows.Forms.ComboBox
        Me.lblLeadingDigit = New System.Windows.Forms.Label
        Me.lblDigitsAfterDecimal = New System.Windows.Forms.Label
        Me.cboGroupDigits = New System.Windows.Forms.ComboBox
        Me.lblNegativeNumbers = New System.Windows.Forms.Label
        Me.lblGroupDigits = New System.Windows.Forms.Label
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.exbData = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.tbpHypothesis = New System.Windows.Forms.TabPage
        Me.grpNullHypothesis = New System.Windows.Forms.GroupBox
        Me.txtMean = New System.Windows.Forms.TextBox
        Me.lblValue = New System.Windows.Forms.Label
        Me.grpLevel = New System.Windows.Forms.GroupBox
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.grpHypothesis = New System.Windows.Forms.GroupBox
        Me.rdbHypTwoSided = New System.Windows.Forms.RadioButton
        Me.rdbHypRightSided = New System.Windows.Forms.RadioButton
        Me.rdbHypLeftSided = New System.Windows.Forms.RadioButton
        Me.chkEqualVariance = New System.Windows.Forms.CheckBox
        Me.tbpStatistics = New System.Windows.Forms.TabPage
        Me.grpStatistic = New System.Windows.Forms.GroupBox
        Me.lstStatistic = New System.Windows.Forms.CheckedListBox
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpPlot = New System.Windows.Forms.GroupBox
        Me.chkBoxplot = New System.Windows.Forms.CheckBox
        Me.chkBarChart = New System.Windows.Forms.CheckBox
        Me.chkErrorBar = New System.Windows.Forms.CheckBox
        Me.grpPlotOptions = New System.Windows.Forms.GroupBox
        Me.cboOrientation = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboMeanOption = New System.Windows.Forms.ComboBox
        Me.lblAutoError = New System.Windows.Forms.Label
        Me.txtMultiplier = New System.Windows.Forms.TextBox
        Me.lblMultiplier = New System.Windows.Forms.Label
        Me.chkShowLines = New System.Windows.Forms.CheckBox
        Me.chkIrrelevant = New System.Windows.Forms.CheckBox
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.exbReport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.exbDataColumn.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.exbDataFactor.SuspendLayout()
        Me.grpFactor.SuspendLayout()
        Me.grpData.SuspendLayout()
        Me.exbReportWindow.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpFormatTab.SuspendLayout()
        Me.exbReportRegional.SuspendLayout()
        Me.grpFormatNum.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        CType(Me.exbData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbData.SuspendLayout()
        Me.tbpHypothesis.SuspendLayout()
        Me.grpNullHypothesis.SuspendLayout()
        Me.grpLevel.SuspendLayout()
        Me.grpHypothesis.SuspendLayout()
        Me.tbpStatistics.SuspendLayout()
        Me.grpStatistic.SuspendLayout()
        Me.tbpPlot.SuspendLayout()
        Me.grpPlot.SuspendLayout()
        Me.grpPlotOptions.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbReport.SuspendLayout()
        Me.SuspendLayout()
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
        Me.exbDataColumn.Controls.Add(Me.GroupBox1)
        Me.exbDataColumn.Controls.Add(Me.GroupBox2)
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
        Me.exbDataColumn.Visible = CType(resources.GetObject("exbDataColumn.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.cmdInsertVariable1)
        Me.GroupBox1.Controls.Add(Me.lstVariable1)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'cmdInsertVariable1
        '
        Me.cmdInsertVariable1.AccessibleDescription = resources.GetString("cmdInsertVariable1.AccessibleDescription")
        Me.cmdInsertVariable1.AccessibleName = resources.GetString("cmdInsertVariable1.AccessibleName")
        Me.cmdInsertVariable1.Anchor = CType(resources.GetObject("cmdInsertVariable1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertVariable1.BackgroundImage = CType(resources.GetObject("cmdInsertVariable1.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertVariable1.Dock = CType(resources.GetObject("cmdInsertVariable1.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertVariable1.Enabled = CType(resources.GetObject("cmdInsertVariable1.Enabled"), Boolean)
        Me.cmdInsertVariable1.FlatStyle = CType(resources.GetObject("cmdInsertVariable1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertVariable1.Font = CType(resources.GetObject("cmdInsertVariable1.Font"), System.Drawing.Font)
        Me.cmdInsertVariable1.Image = CType(resources.GetObject("cmdInsertVariable1.Image"), System.Drawing.Image)
        Me.cmdInsertVariable1.ImageAlign = CType(resources.GetObject("cmdInsertVariable1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertVariable1.ImageIndex = CType(resources.GetObject("cmdInsertVariable1.ImageIndex"), Integer)
        Me.cmdInsertVariable1.ImeMode = CType(resources.GetObject("cmdInsertVariable1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertVariable1.Location = CType(resources.GetObject("cmdInsertVariable1.Location"), System.Drawing.Point)
        Me.cmdInsertVariable1.Name = "cmdInsertVariable1"
        Me.cmdInsertVariable1.RightToLeft = CType(resources.GetObject("cmdInsertVariable1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertVariable1.Size = CType(resources.GetObject("cmdInsertVariable1.Size"), System.Drawing.Size)
        Me.cmdInsertVariable1.TabIndex = CType(resources.GetObject("cmdInsertVariable1.TabIndex"), Integer)
        Me.cmdInsertVariable1.Text = resources.GetString("cmdInsertVariable1.Text")
        Me.cmdInsertVariable1.TextAlign = CType(resources.GetObject("cmdInsertVariable1.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertVariable1.Visible = CType(resources.GetObject("cmdInsertVariable1.Visible"), Boolean)
        '
        'lstVariable1
        '
        Me.lstVariable1.AccessibleDescription = resources.GetString("lstVariable1.AccessibleDescription")
        Me.lstVariable1.AccessibleName = resources.GetString("lstVariable1.AccessibleName")
        Me.lstVariable1.AllowDrop = True
        Me.lstVariable1.Anchor = CType(resources.GetObject("lstVariable1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariable1.BackgroundImage = CType(resources.GetObject("lstVariable1.BackgroundImage"), System.Drawing.Image)
        Me.lstVariable1.ColumnWidth = CType(resources.GetObject("lstVariable1.ColumnWidth"), Integer)
        Me.lstVariable1.Dock = CType(resources.GetObject("lstVariable1.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariable1.Enabled = CType(resources.GetObject("lstVariable1.Enabled"), Boolean)
        Me.lstVariable1.Font = CType(resources.GetObject("lstVariable1.Font"), System.Drawing.Font)
        Me.lstVariable1.HorizontalExtent = CType(resources.GetObject("lstVariable1.HorizontalExtent"), Integer)
        Me.lstVariable1.HorizontalScrollbar = CType(resources.GetObject("lstVariable1.HorizontalScrollbar"), Boolean)
        Me.lstVariable1.ImeMode = CType(resources.GetObject("lstVariable1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariable1.IntegralHeight = CType(resources.GetObject("lstVariable1.IntegralHeight"), Boolean)
        Me.lstVariable1.ItemHeight = CType(resources.GetObject("lstVariable1.ItemHeight"), Integer)
        Me.lstVariable1.Location = CType(resources.GetObject("lstVariable1.Location"), System.Drawing.Point)
        Me.lstVariable1.Name = "lstVariable1"
        Me.lstVariable1.RightToLeft = CType(resources.GetObject("lstVariable1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable1.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable1.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable1.Size = CType(resources.GetObject("lstVariable1.Size"), System.Drawing.Size)
        Me.lstVariable1.TabIndex = CType(resources.GetObject("lstVariable1.TabIndex"), Integer)
        Me.lstVariable1.Visible = CType(resources.GetObject("lstVariable1.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.cmdInsertVariable2)
        Me.GroupBox2.Controls.Add(Me.lstVariable2)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'cmdInsertVariable2
        '
        Me.cmdInsertVariable2.AccessibleDescription = resources.GetString("cmdInsertVariable2.AccessibleDescription")
        Me.cmdInsertVariable2.AccessibleName = resources.GetString("cmdInsertVariable2.AccessibleName")
        Me.cmdInsertVariable2.Anchor = CType(resources.GetObject("cmdInsertVariable2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertVariable2.BackgroundImage = CType(resources.GetObject("cmdInsertVariable2.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertVariable2.Dock = CType(resources.GetObject("cmdInsertVariable2.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertVariable2.Enabled = CType(resources.GetObject("cmdInsertVariable2.Enabled"), Boolean)
        Me.cmdInsertVariable2.FlatStyle = CType(resources.GetObject("cmdInsertVariable2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertVariable2.Font = CType(resources.GetObject("cmdInsertVariable2.Font"), System.Drawing.Font)
        Me.cmdInsertVariable2.Image = CType(resources.GetObject("cmdInsertVariable2.Image"), System.Drawing.Image)
        Me.cmdInsertVariable2.ImageAlign = CType(resources.GetObject("cmdInsertVariable2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertVariable2.ImageIndex = CType(resources.GetObject("cmdInsertVariable2.ImageIndex"), Integer)
        Me.cmdInsertVariable2.ImeMode = CType(resources.GetObject("cmdInsertVariable2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertVariable2.Location = CType(resources.GetObject("cmdInsertVariable2.Location"), System.Drawing.Point)
        Me.cmdInsertVariable2.Name = "cmdInsertVariable2"
        Me.cmdInsertVariable2.RightToLeft = CType(resources.GetObject("cmdInsertVariable2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertVariable2.Size = CType(resources.GetObject("cmdInsertVariable2.Size"), System.Drawing.Size)
        Me.cmdInsertVariable2.TabIndex = CType(resources.GetObject("cmdInsertVariable2.TabIndex"), Integer)
        Me.cmdInsertVariable2.Text = resources.GetString("cmdInsertVariable2.Text")
        Me.cmdInsertVariable2.TextAlign = CType(resources.GetObject("cmdInsertVariable2.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertVariable2.Visible = CType(resources.GetObject("cmdInsertVariable2.Visible"), Boolean)
        '
        'lstVariable2
        '
        Me.lstVariable2.AccessibleDescription = resources.GetString("lstVariable2.AccessibleDescription")
        Me.lstVariable2.AccessibleName = resources.GetString("lstVariable2.AccessibleName")
        Me.lstVariable2.AllowDrop = True
        Me.lstVariable2.Anchor = CType(resources.GetObject("lstVariable2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariable2.BackgroundImage = CType(resources.GetObject("lstVariable2.BackgroundImage"), System.Drawing.Image)
        Me.lstVariable2.ColumnWidth = CType(resources.GetObject("lstVariable2.ColumnWidth"), Integer)
        Me.lstVariable2.Dock = CType(resources.GetObject("lstVariable2.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariable2.Enabled = CType(resources.GetObject("lstVariable2.Enabled"), Boolean)
        Me.lstVariable2.Font = CType(resources.GetObject("lstVariable2.Font"), System.Drawing.Font)
        Me.lstVariable2.HorizontalExtent = CType(resources.GetObject("lstVariable2.HorizontalExtent"), Integer)
        Me.lstVariable2.HorizontalScrollbar = CType(resources.GetObject("lstVariable2.HorizontalScrollbar"), Boolean)
        Me.lstVariable2.ImeMode = CType(resources.GetObject("lstVariable2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariable2.IntegralHeight = CType(resources.GetObject("lstVariable2.IntegralHeight"), Boolean)
        Me.lstVariable2.ItemHeight = CType(resources.GetObject("lstVariable2.ItemHeight"), Integer)
        Me.lstVariable2.Location = CType(resources.GetObject("lstVariable2.Location"), System.Drawing.Point)
        Me.lstVariable2.Name = "lstVariable2"
        Me.lstVariable2.RightToLeft = CType(resources.GetObject("lstVariable2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable2.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable2.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable2.Size = CType(resources.GetObject("lstVariable2.Size"), System.Drawing.Size)
        Me.lstVariable2.TabIndex = CType(resources.GetObject("lstVariable2.TabIndex"), Integer)
        Me.lstVariable2.Visible = CType(resources.GetObject("lstVariable2.Visible"), Boolean)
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
        Me.exbDataFactor.Controls.Add(Me.grpFactor)
        Me.exbDataFactor.Controls.Add(Me.grpData)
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
        Me.exbDataFactor.Visible = CType(resources.GetObject("exbDataFactor.Visible"), Boolean)
        '
        'grpFactor
        '
        Me.grpFactor.AccessibleDescription = resources.GetString("grpFactor.AccessibleDescription")
        Me.grpFactor.AccessibleName = resources.GetString("grpFactor.AccessibleName")
        Me.grpFactor.Anchor = CType(resources.GetObject("grpFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFactor.BackgroundImage = CType(resources.GetObject("grpFactor.BackgroundImage"), System.Drawing.Image)
        Me.grpFactor.Controls.Add(Me.lstFactor)
        Me.grpFactor.Controls.Add(Me.cmdInsertFactor)
        Me.grpFactor.Controls.Add(Me.cboSample1)
        Me.grpFactor.Controls.Add(Me.cboSample2)
        Me.grpFactor.Controls.Add(Me.lblSample1)
        Me.grpFactor.Controls.Add(Me.lblSample2)
        Me.grpFactor.Dock = CType(resources.GetObject("grpFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.grpFactor.Enabled = CType(resources.GetObject("grpFactor.Enabled"), Boolean)
        Me.grpFactor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFactor.Font = CType(resources.GetObject("grpFactor.Font"), System.Drawing.Font)
        Me.grpFactor.ImeMode = CType(resources.GetObject("grpFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpFactor.Location = CType(resources.GetObject("grpFactor.Location"), System.Drawing.Point)
        Me.grpFactor.Name = "grpFactor"
        Me.grpFactor.RightToLeft = CType(resources.GetObject("grpFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpFactor.Size = CType(resources.GetObject("grpFactor.Size"), System.Drawing.Size)
        Me.grpFactor.TabIndex = CType(resources.GetObject("grpFactor.TabIndex"), Integer)
        Me.grpFactor.TabStop = False
        Me.grpFactor.Text = resources.GetString("grpFactor.Text")
        Me.grpFactor.Visible = CType(resources.GetObject("grpFactor.Visible"), Boolean)
        '
        'lstFactor
        '
        Me.lstFactor.AccessibleDescription = resources.GetString("lstFactor.AccessibleDescription")
        Me.lstFactor.AccessibleName = resources.GetString("lstFactor.AccessibleName")
        Me.lstFactor.AllowDrop = True
        Me.lstFactor.Anchor = CType(resources.GetObject("lstFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstFactor.BackgroundImage = CType(resources.GetObject("lstFactor.BackgroundImage"), System.Drawing.Image)
        Me.lstFactor.ColumnWidth = CType(resources.GetObject("lstFactor.ColumnWidth"), Integer)
        Me.lstFactor.Dock = CType(resources.GetObject("lstFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.lstFactor.Enabled = CType(resources.GetObject("lstFactor.Enabled"), Boolean)
        Me.lstFactor.Font = CType(resources.GetObject("lstFactor.Font"), System.Drawing.Font)
        Me.lstFactor.HorizontalExtent = CType(resources.GetObject("lstFactor.HorizontalExtent"), Integer)
        Me.lstFactor.HorizontalScrollbar = CType(resources.GetObject("lstFactor.HorizontalScrollbar"), Boolean)
        Me.lstFactor.ImeMode = CType(resources.GetObject("lstFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstFactor.IntegralHeight = CType(resources.GetObject("lstFactor.IntegralHeight"), Boolean)
        Me.lstFactor.ItemHeight = CType(resources.GetObject("lstFactor.ItemHeight"), Integer)
        Me.lstFactor.Location = CType(resources.GetObject("lstFactor.Location"), System.Drawing.Point)
        Me.lstFactor.Name = "lstFactor"
        Me.lstFactor.RightToLeft = CType(resources.GetObject("lstFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstFactor.ScrollAlwaysVisible = CType(resources.GetObject("lstFactor.ScrollAlwaysVisible"), Boolean)
        Me.lstFactor.Size = CType(resources.GetObject("lstFactor.Size"), System.Drawing.Size)
        Me.lstFactor.TabIndex = CType(resources.GetObject("lstFactor.TabIndex"), Integer)
        Me.lstFactor.Visible = CType(resources.GetObject("lstFactor.Visible"), Boolean)
        '
        'cmdInsertFactor
        '
        Me.cmdInsertFactor.AccessibleDescription = resources.GetString("cmdInsertFactor.AccessibleDescription")
        Me.cmdInsertFactor.AccessibleName = resources.GetString("cmdInsertFactor.AccessibleName")
        Me.cmdInsertFactor.Anchor = CType(resources.GetObject("cmdInsertFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertFactor.BackgroundImage = CType(resources.GetObject("cmdInsertFactor.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertFactor.Dock = CType(resources.GetObject("cmdInsertFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertFactor.Enabled = CType(resources.GetObject("cmdInsertFactor.Enabled"), Boolean)
        Me.cmdInsertFactor.FlatStyle = CType(resources.GetObject("cmdInsertFactor.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertFactor.Font = CType(resources.GetObject("cmdInsertFactor.Font"), System.Drawing.Font)
        Me.cmdInsertFactor.Image = CType(resources.GetObject("cmdInsertFactor.Image"), System.Drawing.Image)
        Me.cmdInsertFactor.ImageAlign = CType(resources.GetObject("cmdInsertFactor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertFactor.ImageIndex = CType(resources.GetObject("cmdInsertFactor.ImageIndex"), Integer)
        Me.cmdInsertFactor.ImeMode = CType(resources.GetObject("cmdInsertFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertFactor.Location = CType(resources.GetObject("cmdInsertFactor.Location"), System.Drawing.Point)
        Me.cmdInsertFactor.Name = "cmdInsertFactor"
        Me.cmdInsertFactor.RightToLeft = CType(resources.GetObject("cmdInsertFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertFactor.Size = CType(resources.GetObject("cmdInsertFactor.Size"), System.Drawing.Size)
        Me.cmdInsertFactor.TabIndex = CType(resources.GetObject("cmdInsertFactor.TabIndex"), Integer)
        Me.cmdInsertFactor.Text = resources.GetString("cmdInsertFactor.Text")
        Me.cmdInsertFactor.TextAlign = CType(resources.GetObject("cmdInsertFactor.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertFactor.Visible = CType(resources.GetObject("cmdInsertFactor.Visible"), Boolean)
        '
        'cboSample1
        '
        Me.cboSample1.AccessibleDescription = resources.GetString("cboSample1.AccessibleDescription")
        Me.cboSample1.AccessibleName = resources.GetString("cboSample1.AccessibleName")
        Me.cboSample1.Anchor = CType(resources.GetObject("cboSample1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboSample1.BackgroundImage = CType(resources.GetObject("cboSample1.BackgroundImage"), System.Drawing.Image)
        Me.cboSample1.Dock = CType(resources.GetObject("cboSample1.Dock"), System.Windows.Forms.DockStyle)
        Me.cboSample1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSample1.Enabled = CType(resources.GetObject("cboSample1.Enabled"), Boolean)
        Me.cboSample1.Font = CType(resources.GetObject("cboSample1.Font"), System.Drawing.Font)
        Me.cboSample1.ImeMode = CType(resources.GetObject("cboSample1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboSample1.IntegralHeight = CType(resources.GetObject("cboSample1.IntegralHeight"), Boolean)
        Me.cboSample1.ItemHeight = CType(resources.GetObject("cboSample1.ItemHeight"), Integer)
        Me.cboSample1.Location = CType(resources.GetObject("cboSample1.Location"), System.Drawing.Point)
        Me.cboSample1.MaxDropDownItems = CType(resources.GetObject("cboSample1.MaxDropDownItems"), Integer)
        Me.cboSample1.MaxLength = CType(resources.GetObject("cboSample1.MaxLength"), Integer)
        Me.cboSample1.Name = "cboSample1"
        Me.cboSample1.RightToLeft = CType(resources.GetObject("cboSample1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboSample1.Size = CType(resources.GetObject("cboSample1.Size"), System.Drawing.Size)
        Me.cboSample1.TabIndex = CType(resources.GetObject("cboSample1.TabIndex"), Integer)
        Me.cboSample1.Text = resources.GetString("cboSample1.Text")
        Me.cboSample1.Visible = CType(resources.GetObject("cboSample1.Visible"), Boolean)
        '
        'cboSample2
        '
        Me.cboSample2.AccessibleDescription = resources.GetString("cboSample2.AccessibleDescription")
        Me.cboSample2.AccessibleName = resources.GetString("cboSample2.AccessibleName")
        Me.cboSample2.Anchor = CType(resources.GetObject("cboSample2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboSample2.BackgroundImage = CType(resources.GetObject("cboSample2.BackgroundImage"), System.Drawing.Image)
        Me.cboSample2.Dock = CType(resources.GetObject("cboSample2.Dock"), System.Windows.Forms.DockStyle)
        Me.cboSample2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSample2.Enabled = CType(resources.GetObject("cboSample2.Enabled"), Boolean)
        Me.cboSample2.Font = CType(resources.GetObject("cboSample2.Font"), System.Drawing.Font)
        Me.cboSample2.ImeMode = CType(resources.GetObject("cboSample2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboSample2.IntegralHeight = CType(resources.GetObject("cboSample2.IntegralHeight"), Boolean)
        Me.cboSample2.ItemHeight = CType(resources.GetObject("cboSample2.ItemHeight"), Integer)
        Me.cboSample2.Location = CType(resources.GetObject("cboSample2.Location"), System.Drawing.Point)
        Me.cboSample2.MaxDropDownItems = CType(resources.GetObject("cboSample2.MaxDropDownItems"), Integer)
        Me.cboSample2.MaxLength = CType(resources.GetObject("cboSample2.MaxLength"), Integer)
        Me.cboSample2.Name = "cboSample2"
        Me.cboSample2.RightToLeft = CType(resources.GetObject("cboSample2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboSample2.Size = CType(resources.GetObject("cboSample2.Size"), System.Drawing.Size)
        Me.cboSample2.TabIndex = CType(resources.GetObject("cboSample2.TabIndex"), Integer)
        Me.cboSample2.Text = resources.GetString("cboSample2.Text")
        Me.cboSample2.Visible = CType(resources.GetObject("cboSample2.Visible"), Boolean)
        '
        'lblSample1
        '
        Me.lblSample1.Location = CType(resources.GetObject("lblSample1.Location"), System.Drawing.Point)
        Me.lblSample1.Name = "lblSample1"
        Me.lblSample1.Size = CType(resources.GetObject("lblSample1.Size"), System.Drawing.Size)
        Me.lblSample1.TabIndex = CType(resources.GetObject("lblSample1.TabIndex"), Integer)
        Me.lblSample1.Text = resources.GetString("lblSample1.Text")
        Me.lblSample1.TextAlign = CType(resources.GetObject("lblSample1.TextAlign"), System.Drawing.ContentAlignment)
        '
        'lblSample2
        '
        Me.lblSample2.Location = CType(resources.GetObject("lblSample2.Location"), System.Drawing.Point)
        Me.lblSample2.Name = "lblSample2"
        Me.lblSample2.Size = CType(resources.GetObject("lblSample2.Size"), System.Drawing.Size)
        Me.lblSample2.TabIndex = CType(resources.GetObject("lblSample2.TabIndex"), Integer)
        Me.lblSample2.Text = resources.GetString("lblSample2.Text")
        Me.lblSample2.TextAlign = CType(resources.GetObject("lblSample2.TextAlign"), System.Drawing.ContentAlignment)
        '
        'grpData
        '
        Me.grpData.AccessibleDescription = resources.GetString("grpData.AccessibleDescription")
        Me.grpData.AccessibleName = resources.GetString("grpData.AccessibleName")
        Me.grpData.Anchor = CType(resources.GetObject("grpData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpData.BackgroundImage = CType(resources.GetObject("grpData.BackgroundImage"), System.Drawing.Image)
        Me.grpData.Controls.Add(Me.lstData)
        Me.grpData.Controls.Add(Me.cmdInsertData)
        Me.grpData.Dock = CType(resources.GetObject("grpData.Dock"), System.Windows.Forms.DockStyle)
        Me.grpData.Enabled = CType(resources.GetObject("grpData.Enabled"), Boolean)
        Me.grpData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpData.Font = CType(resources.GetObject("grpData.Font"), System.Drawing.Font)
        Me.grpData.ImeMode = CType(resources.GetObject("grpData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpData.Location = CType(resources.GetObject("grpData.Location"), System.Drawing.Point)
        Me.grpData.Name = "grpData"
        Me.grpData.RightToLeft = CType(resources.GetObject("grpData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpData.Size = CType(resources.GetObject("grpData.Size"), System.Drawing.Size)
        Me.grpData.TabIndex = CType(resources.GetObject("grpData.TabIndex"), Integer)
        Me.grpData.TabStop = False
        Me.grpData.Text = resources.GetString("grpData.Text")
        Me.grpData.Visible = CType(resources.GetObject("grpData.Visible"), Boolean)
        '
        'lstData
        '
        Me.lstData.AccessibleDescription = resources.GetString("lstData.AccessibleDescription")
        Me.lstData.AccessibleName = resources.GetString("lstData.AccessibleName")
        Me.lstData.AllowDrop = True
        Me.lstData.Anchor = CType(resources.GetObject("lstData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstData.BackgroundImage = CType(resources.GetObject("lstData.BackgroundImage"), System.Drawing.Image)
        Me.lstData.ColumnWidth = CType(resources.GetObject("lstData.ColumnWidth"), Integer)
        Me.lstData.Dock = CType(resources.GetObject("lstData.Dock"), System.Windows.Forms.DockStyle)
        Me.lstData.Enabled = CType(resources.GetObject("lstData.Enabled"), Boolean)
        Me.lstData.Font = CType(resources.GetObject("lstData.Font"), System.Drawing.Font)
        Me.lstData.HorizontalExtent = CType(resources.GetObject("lstData.HorizontalExtent"), Integer)
        Me.lstData.HorizontalScrollbar = CType(resources.GetObject("lstData.HorizontalScrollbar"), Boolean)
        Me.lstData.ImeMode = CType(resources.GetObject("lstData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstData.IntegralHeight = CType(resources.GetObject("lstData.IntegralHeight"), Boolean)
        Me.lstData.ItemHeight = CType(resources.GetObject("lstData.ItemHeight"), Integer)
        Me.lstData.Location = CType(resources.GetObject("lstData.Location"), System.Drawing.Point)
        Me.lstData.Name = "lstData"
        Me.lstData.RightToLeft = CType(resources.GetObject("lstData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstData.ScrollAlwaysVisible = CType(resources.GetObject("lstData.ScrollAlwaysVisible"), Boolean)
        Me.lstData.Size = CType(resources.GetObject("lstData.Size"), System.Drawing.Size)
        Me.lstData.TabIndex = CType(resources.GetObject("lstData.TabIndex"), Integer)
        Me.lstData.Visible = CType(resources.GetObject("lstData.Visible"), Boolean)
        '
        'cmdInsertData
        '
        Me.cmdInsertData.AccessibleDescription = resources.GetString("cmdInsertData.AccessibleDescription")
        Me.cmdInsertData.AccessibleName = resources.GetString("cmdInsertData.AccessibleName")
        Me.cmdInsertData.Anchor = CType(resources.GetObject("cmdInsertData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertData.BackgroundImage = CType(resources.GetObject("cmdInsertData.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertData.Dock = CType(resources.GetObject("cmdInsertData.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertData.Enabled = CType(resources.GetObject("cmdInsertData.Enabled"), Boolean)
        Me.cmdInsertData.FlatStyle = CType(resources.GetObject("cmdInsertData.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertData.Font = CType(resources.GetObject("cmdInsertData.Font"), System.Drawing.Font)
        Me.cmdInsertData.Image = CType(resources.GetObject("cmdInsertData.Image"), System.Drawing.Image)
        Me.cmdInsertData.ImageAlign = CType(resources.GetObject("cmdInsertData.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertData.ImageIndex = CType(resources.GetObject("cmdInsertData.ImageIndex"), Integer)
        Me.cmdInsertData.ImeMode = CType(resources.GetObject("cmdInsertData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertData.Location = CType(resources.GetObject("cmdInsertData.Location"), System.Drawing.Point)
        Me.cmdInsertData.Name = "cmdInsertData"
        Me.cmdInsertData.RightToLeft = CType(resources.GetObject("cmdInsertData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertData.Size = CType(resources.GetObject("cmdInsertData.Size"), System.Drawing.Size)
        Me.cmdInsertData.TabIndex = CType(resources.GetObject("cmdInsertData.TabIndex"), Integer)
        Me.cmdInsertData.Text = resources.GetString("cmdInsertData.Text")
        Me.cmdInsertData.TextAlign = CType(resources.GetObject("cmdInsertData.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertData.Visible = CType(resources.GetObject("cmdInsertData.Visible"), Boolean)
        '
        'exbReportWindow
        '
        Me.exbReportWindow.AccessibleDescription = resources.GetString("exbReportWindow.AccessibleDescription")
        Me.exbReportWindow.AccessibleName = resources.GetString("exbReportWindow.AccessibleName")
        Me.exbReportWindow.Anchor = CType(resources.GetObject("exbReportWindow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbReportWindow.AutoScroll = CType(resources.GetObject("exbReportWindow.AutoScroll"), Boolean)
        Me.exbReportWindow.AutoScrollMargin = CType(resources.GetObject("exbReportWindow.AutoScrollMargin"), System.Drawing.Size)
        Me.exbReportWindow.AutoScrollMinSize = CType(resources.GetObject("exbReportWindow.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbReportWindow.BackgroundImage = CType(resources.GetObject("exbReportWindow.BackgroundImage"), System.Drawing.Image)
        Me.exbReportWindow.Controls.Add(Me.grpTitle)
        Me.exbReportWindow.Controls.Add(Me.grpFormatTab)
        Me.exbReportWindow.Dock = CType(resources.GetObject("exbReportWindow.Dock"), System.Windows.Forms.DockStyle)
        Me.exbReportWindow.Enabled = CType(resources.GetObject("exbReportWindow.Enabled"), Boolean)
        Me.exbReportWindow.Font = CType(resources.GetObject("exbReportWindow.Font"), System.Drawing.Font)
        Me.exbReportWindow.ImeMode = CType(resources.GetObject("exbReportWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
    End Sub
End Class
