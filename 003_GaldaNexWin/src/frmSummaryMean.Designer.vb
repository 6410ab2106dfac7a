Partial Public Class frmSummaryMean
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryMean))
        Me.exbDataDependent = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.lstData = New System.Windows.Forms.ListBox
        Me.cmdInsertData = New System.Windows.Forms.Button
        Me.exbDataInd1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.lstLayer1 = New System.Windows.Forms.ListBox
        Me.cmdInsertLayer1 = New System.Windows.Forms.Button
        Me.exbDataInd2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.lstLayer2 = New System.Windows.Forms.ListBox
        Me.cmdInsertLayer2 = New System.Windows.Forms.Button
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
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.exbData = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.tbpHypothesis = New System.Windows.Forms.TabPage
        Me.grpLevel = New System.Windows.Forms.GroupBox
        Me.lblAlpha = New System.Windows.Forms.Label
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.grpHypothesis = New System.Windows.Forms.GroupBox
        Me.rdbHypTwoSided = New System.Windows.Forms.RadioButton
        Me.rdbHypLeftSided = New System.Windows.Forms.RadioButton
        Me.rdbHypRightSided = New System.Windows.Forms.RadioButton
        Me.tbpStatistics = New System.Windows.Forms.TabPage
        Me.grpStatistic = New System.Windows.Forms.GroupBox
        Me.lstStatistic = New System.Windows.Forms.CheckedListBox
        Me.tbpOptions = New System.Windows.Forms.TabPage
        Me.grpMisplacedData = New System.Windows.Forms.GroupBox
        Me.chkIncludeErrorValue = New System.Windows.Forms.CheckBox
        Me.chkExcludeEmptyGroup = New System.Windows.Forms.CheckBox
        Me.chkIncludeMissingValue = New System.Windows.Forms.CheckBox
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpPlot = New System.Windows.Forms.GroupBox
        Me.chkBoxplot = New System.Windows.Forms.CheckBox
        Me.chkBarChart = New System.Windows.Forms.CheckBox
        Me.chkErrorBar = New System.Windows.Forms.CheckBox
        Me.grpIntervalPlot = New System.Windows.Forms.GroupBox
        Me.cboMeanOption = New System.Windows.Forms.ComboBox
        Me.lblAutoError = New System.Windows.Forms.Label
        Me.txtMultiplier = New System.Windows.Forms.TextBox
        Me.lblMultiplier = New System.Windows.Forms.Label
        Me.chkShowLines = New System.Windows.Forms.CheckBox
        Me.cboOrientation = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.exbReport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.exbDataDependent.SuspendLayout()
        Me.exbDataInd1.SuspendLayout()
        Me.exbDataInd2.SuspendLayout()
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
        Me.grpLevel.SuspendLayout()
        Me.grpHypothesis.SuspendLayout()
        Me.tbpStatistics.SuspendLayout()
        Me.grpStatistic.SuspendLayout()
        Me.tbpOptions.SuspendLayout()
        Me.grpMisplacedData.SuspendLayout()
        Me.tbpPlot.SuspendLayout()
        Me.grpPlot.SuspendLayout()
        Me.grpIntervalPlot.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'exbDataDependent
        '
        Me.exbDataDependent.AccessibleDescription = resources.GetString("exbDataDependent.AccessibleDescription")
        Me.exbDataDependent.AccessibleName = resources.GetString("exbDataDependent.AccessibleName")
        Me.exbDataDependent.Anchor = CType(resources.GetObject("exbDataDependent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbDataDependent.AutoScroll = CType(resources.GetObject("exbDataDependent.AutoScroll"), Boolean)
        Me.exbDataDependent.AutoScrollMargin = CType(resources.GetObject("exbDataDependent.AutoScrollMargin"), System.Drawing.Size)
        Me.exbDataDependent.AutoScrollMinSize = CType(resources.GetObject("exbDataDependent.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbDataDependent.BackgroundImage = CType(resources.GetObject("exbDataDependent.BackgroundImage"), System.Drawing.Image)
        Me.exbDataDependent.Controls.Add(Me.lstData)
        Me.exbDataDependent.Controls.Add(Me.cmdInsertData)
        Me.exbDataDependent.Dock = CType(resources.GetObject("exbDataDependent.Dock"), System.Windows.Forms.DockStyle)
        Me.exbDataDependent.Enabled = CType(resources.GetObject("exbDataDependent.Enabled"), Boolean)
        Me.exbDataDependent.Font = CType(resources.GetObject("exbDataDependent.Font"), System.Drawing.Font)
        Me.exbDataDependent.ImeMode = CType(resources.GetObject("exbDataDependent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbDataDependent.Location = CType(resources.GetObject("exbDataDependent.Location"), System.Drawing.Point)
        Me.exbDataDependent.Name = "exbDataDependent"
        Me.exbDataDependent.RightToLeft = CType(resources.GetObject("exbDataDependent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbDataDependent.Size = CType(resources.GetObject("exbDataDependent.Size"), System.Drawing.Size)
        Me.exbDataDependent.TabIndex = CType(resources.GetObject("exbDataDependent.TabIndex"), Integer)
        Me.exbDataDependent.Text = resources.GetString("exbDataDependent.Text")
        Me.exbDataDependent.Visible = CType(resources.GetObject("exbDataDependent.Visible"), Boolean)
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
        'exbDataInd1
        '
        Me.exbDataInd1.AccessibleDescription = resources.GetString("exbDataInd1.AccessibleDescription")
        Me.exbDataInd1.AccessibleName = resources.GetString("exbDataInd1.AccessibleName")
        Me.exbDataInd1.Anchor = CType(resources.GetObject("exbDataInd1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbDataInd1.AutoScroll = CType(resources.GetObject("exbDataInd1.AutoScroll"), Boolean)
        Me.exbDataInd1.AutoScrollMargin = CType(resources.GetObject("exbDataInd1.AutoScrollMargin"), System.Drawing.Size)
        Me.exbDataInd1.AutoScrollMinSize = CType(resources.GetObject("exbDataInd1.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbDataInd1.BackgroundImage = CType(resources.GetObject("exbDataInd1.BackgroundImage"), System.Drawing.Image)
        Me.exbDataInd1.Controls.Add(Me.lstLayer1)
        Me.exbDataInd1.Controls.Add(Me.cmdInsertLayer1)
        Me.exbDataInd1.Dock = CType(resources.GetObject("exbDataInd1.Dock"), System.Windows.Forms.DockStyle)
        Me.exbDataInd1.Enabled = CType(resources.GetObject("exbDataInd1.Enabled"), Boolean)
        Me.exbDataInd1.Font = CType(resources.GetObject("exbDataInd1.Font"), System.Drawing.Font)
        Me.exbDataInd1.ImeMode = CType(resources.GetObject("exbDataInd1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbDataInd1.Location = CType(resources.GetObject("exbDataInd1.Location"), System.Drawing.Point)
        Me.exbDataInd1.Name = "exbDataInd1"
        Me.exbDataInd1.RightToLeft = CType(resources.GetObject("exbDataInd1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbDataInd1.Size = CType(resources.GetObject("exbDataInd1.Size"), System.Drawing.Size)
        Me.exbDataInd1.TabIndex = CType(resources.GetObject("exbDataInd1.TabIndex"), Integer)
        Me.exbDataInd1.Text = resources.GetString("exbDataInd1.Text")
        Me.exbDataInd1.Visible = CType(resources.GetObject("exbDataInd1.Visible"), Boolean)
        '
        'lstLayer1
        '
        Me.lstLayer1.AccessibleDescription = resources.GetString("lstLayer1.AccessibleDescription")
        Me.lstLayer1.AccessibleName = resources.GetString("lstLayer1.AccessibleName")
        Me.lstLayer1.AllowDrop = True
        Me.lstLayer1.Anchor = CType(resources.GetObject("lstLayer1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstLayer1.BackgroundImage = CType(resources.GetObject("lstLayer1.BackgroundImage"), System.Drawing.Image)
        Me.lstLayer1.ColumnWidth = CType(resources.GetObject("lstLayer1.ColumnWidth"), Integer)
        Me.lstLayer1.Dock = CType(resources.GetObject("lstLayer1.Dock"), System.Windows.Forms.DockStyle)
        Me.lstLayer1.Enabled = CType(resources.GetObject("lstLayer1.Enabled"), Boolean)
        Me.lstLayer1.Font = CType(resources.GetObject("lstLayer1.Font"), System.Drawing.Font)
        Me.lstLayer1.HorizontalExtent = CType(resources.GetObject("lstLayer1.HorizontalExtent"), Integer)
        Me.lstLayer1.HorizontalScrollbar = CType(resources.GetObject("lstLayer1.HorizontalScrollbar"), Boolean)
        Me.lstLayer1.ImeMode = CType(resources.GetObject("lstLayer1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstLayer1.IntegralHeight = CType(resources.GetObject("lstLayer1.IntegralHeight"), Boolean)
        Me.lstLayer1.ItemHeight = CType(resources.GetObject("lstLayer1.ItemHeight"), Integer)
        Me.lstLayer1.Location = CType(resources.GetObject("lstLayer1.Location"), System.Drawing.Point)
        Me.lstLayer1.Name = "lstLayer1"
        Me.lstLayer1.RightToLeft = CType(resources.GetObject("lstLayer1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstLayer1.ScrollAlwaysVisible = CType(resources.GetObject("lstLayer1.ScrollAlwaysVisible"), Boolean)
        Me.lstLayer1.Size = CType(resources.GetObject("lstLayer1.Size"), System.Drawing.Size)
        Me.lstLayer1.TabIndex = CType(resources.GetObject("lstLayer1.TabIndex"), Integer)
        Me.lstLayer1.Visible = CType(resources.GetObject("lstLayer1.Visible"), Boolean)
        '
        'cmdInsertLayer1
        '
        Me.cmdInsertLayer1.AccessibleDescription = resources.GetString("cmdInsertLayer1.AccessibleDescription")
        Me.cmdInsertLayer1.AccessibleName = resources.GetString("cmdInsertLayer1.AccessibleName")
        Me.cmdInsertLayer1.Anchor = CType(resources.GetObject("cmdInsertLayer1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertLayer1.BackgroundImage = CType(resources.GetObject("cmdInsertLayer1.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertLayer1.Dock = CType(resources.GetObject("cmdInsertLayer1.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertLayer1.Enabled = CType(resources.GetObject("cmdInsertLayer1.Enabled"), Boolean)
        Me.cmdInsertLayer1.FlatStyle = CType(resources.GetObject("cmdInsertLayer1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertLayer1.Font = CType(resources.GetObject("cmdInsertLayer1.Font"), System.Drawing.Font)
        Me.cmdInsertLayer1.Image = CType(resources.GetObject("cmdInsertLayer1.Image"), System.Drawing.Image)
        Me.cmdInsertLayer1.ImageAlign = CType(resources.GetObject("cmdInsertLayer1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertLayer1.ImageIndex = CType(resources.GetObject("cmdInsertLayer1.ImageIndex"), Integer)
        Me.cmdInsertLayer1.ImeMode = CType(resources.GetObject("cmdInsertLayer1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertLayer1.Location = CType(resources.GetObject("cmdInsertLayer1.Location"), System.Drawing.Point)
        Me.cmdInsertLayer1.Name = "cmdInsertLayer1"
        Me.cmdInsertLayer1.RightToLeft = CType(resources.GetObject("cmdInsertLayer1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertLayer1.Size = CType(resources.GetObject("cmdInsertLayer1.Size"), System.Drawing.Size)
        Me.cmdInsertLayer1.TabIndex = CType(resources.GetObject("cmdInsertLayer1.TabIndex"), Integer)
        Me.cmdInsertLayer1.Text = resources.GetString("cmdInsertLayer1.Text")
        Me.cmdInsertLayer1.TextAlign = CType(resources.GetObject("cmdInsertLayer1.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertLayer1.Visible = CType(resources.GetObject("cmdInsertLayer1.Visible"), Boolean)
        '
        'exbDataInd2
        '
        Me.exbDataInd2.AccessibleDescription = resources.GetString("exbDataInd2.AccessibleDescription")
        Me.exbDataInd2.AccessibleName = resources.GetString("exbDataInd2.AccessibleName")
        Me.exbDataInd2.Anchor = CType(resources.GetObject("exbDataInd2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbDataInd2.AutoScroll = CType(resources.GetObject("exbDataInd2.AutoScroll"), Boolean)
        Me.exbDataInd2.AutoScrollMargin = CType(resources.GetObject("exbDataInd2.AutoScrollMargin"), System.Drawing.Size)
        Me.exbDataInd2.AutoScrollMinSize = CType(resources.GetObject("exbDataInd2.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbDataInd2.BackgroundImage = CType(resources.GetObject("exbDataInd2.BackgroundImage"), System.Drawing.Image)
        Me.exbDataInd2.Controls.Add(Me.lstLayer2)
        Me.exbDataInd2.Controls.Add(Me.cmdInsertLayer2)
        Me.exbDataInd2.Dock = CType(resources.GetObject("exbDataInd2.Dock"), System.Windows.Forms.DockStyle)
        Me.exbDataInd2.Enabled = CType(resources.GetObject("exbDataInd2.Enabled"), Boolean)
        Me.exbDataInd2.Font = CType(resources.GetObject("exbDataInd2.Font"), System.Drawing.Font)
        Me.exbDataInd2.ImeMode = CType(resources.GetObject("exbDataInd2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbDataInd2.Location = CType(resources.GetObject("exbDataInd2.Location"), System.Drawing.Point)
        Me.exbDataInd2.Name = "exbDataInd2"
        Me.exbDataInd2.RightToLeft = CType(resources.GetObject("exbDataInd2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbDataInd2.Size = CType(resources.GetObject("exbDataInd2.Size"), System.Drawing.Size)
        Me.exbDataInd2.TabIndex = CType(resources.GetObject("exbDataInd2.TabIndex"), Integer)
        Me.exbDataInd2.Text = resources.GetString("exbDataInd2.Text")
        Me.exbDataInd2.Visible = CType(resources.GetObject("exbDataInd2.Visible"), Boolean)
        '
        'lstLayer2
        '
        Me.lstLayer2.AccessibleDescription = resources.GetString("lstLayer2.AccessibleDescription")
        Me.lstLayer2.AccessibleName = resources.GetString("lstLayer2.AccessibleName")
        Me.lstLayer2.AllowDrop = True
        Me.lstLayer2.Anchor = CType(resources.GetObject("lstLayer2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstLayer2.BackgroundImage = CType(resources.GetObject("lstLayer2.BackgroundImage"), System.Drawing.Image)
        Me.lstLayer2.ColumnWidth = CType(resources.GetObject("lstLayer2.ColumnWidth"), Integer)
        Me.lstLayer2.Dock = CType(resources.GetObject("lstLayer2.Dock"), System.Windows.Forms.DockStyle)
        Me.lstLayer2.Enabled = CType(resources.GetObject("lstLayer2.Enabled"), Boolean)
        Me.lstLayer2.Font = CType(resources.GetObject("lstLayer2.Font"), System.Drawing.Font)
        Me.lstLayer2.HorizontalExtent = CType(resources.GetObject("lstLayer2.HorizontalExtent"), Integer)
        Me.lstLayer2.HorizontalScrollbar = CType(resources.GetObject("lstLayer2.HorizontalScrollbar"), Boolean)
        Me.lstLayer2.ImeMode = CType(resources.GetObject("lstLayer2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstLayer2.IntegralHeight = CType(resources.GetObject("lstLayer2.IntegralHeight"), Boolean)
        Me.lstLayer2.ItemHeight = CType(resources.GetObject("lstLayer2.ItemHeight"), Integer)
        Me.lstLayer2.Location = CType(resources.GetObject("lstLayer2.Location"), System.Drawing.Point)
        Me.lstLayer2.Name = "lstLayer2"
        Me.lstLayer2.RightToLeft = CType(resources.GetObject("lstLayer2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstLayer2.ScrollAlwaysVisible = CType(resources.GetObject("lstLayer2.ScrollAlwaysVisible"), Boolean)
        Me.lstLayer2.Size = CType(resources.GetObject("lstLayer2.Size"), System.Drawing.Size)
        Me.lstLayer2.TabIndex = CType(resources.GetObject("lstLayer2.TabIndex"), Integer)
        Me.lstLayer2.Visible = CType(resources.GetObject("lstLayer2.Visible"), Boolean)
        '
        'cmdInsertLayer2
        '
        Me.cmdInsertLayer2.AccessibleDescription = resources.GetString("cmdInsertLayer2.AccessibleDescription")
        Me.cmdInsertLayer2.AccessibleName = resources.GetString("cmdInsertLayer2.AccessibleName")
        Me.cmdInsertLayer2.Anchor = CType(resources.GetObject("cmdInsertLayer2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertLayer2.BackgroundImage = CType(resources.GetObject("cmdInsertLayer2.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertLayer2.Dock = CType(resources.GetObject("cmdInsertLayer2.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertLayer2.Enabled = CType(resources.GetObject("cmdInsertLayer2.Enabled"), Boolean)
        Me.cmdInsertLayer2.FlatStyle = CType(resources.GetObject("cmdInsertLayer2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertLayer2.Font = CType(resources.GetObject("cmdInsertLayer2.Font"), System.Drawing.Font)
        Me.cmdInsertLayer2.Image = CType(resources.GetObject("cmdInsertLayer2.Image"), System.Drawing.Image)
        Me.cmdInsertLayer2.ImageAlign = CType(resources.GetObject("cmdInsertLayer2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertLayer2.ImageIndex = CType(resources.GetObject("cmdInsertLayer2.ImageIndex"), Integer)
        Me.cmdInsertLayer2.ImeMode = CType(resources.GetObject("cmdInsertLayer2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertLayer2.Location = CType(resources.GetObject("cmdInsertLayer2.Location"), System.Drawing.Point)
        Me.cmdInsertLayer2.Name = "cmdInsertLayer2"
        Me.cmdInsertLayer2.RightToLeft = CType(resources.GetObject("cmdInsertLayer2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertLayer2.Size = CType(resources.GetObject("cmdInsertLayer2.Size"), System.Drawing.Size)
        Me.cmdInsertLayer2.TabIndex = CType(resources.GetObject("cmdInsertLayer2.TabIndex"), Integer)
        Me.cmdInsertLayer2.Text = resources.GetString("cmdInsertLayer2.Text")
        Me.cmdInsertLayer2.TextAlign = CType(resources.GetObject("cmdInsertLayer2.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertLayer2.Visible = CType(resources.GetObject("cmdInsertLayer2.Visible"), Boolean)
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
        Me.exbReportWindow.Location = CType(resources.GetObject("exbReportWindow.Location"), System.Drawing.Point)
        Me.exbReportWindow.Name = "exbReportWindow"
        Me.exbReportWindow.RightToLeft = CType(resources.GetObject("exbReportWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReportWindow.Size = CType(resources.GetObject("exbReportWindow.Size"), System.Drawing.Size)
        Me.exbReportWindow.TabIndex = CType(resources.GetObject("exbReportWindow.TabIndex"), Integer)
        Me.exbReportWindow.Text = resources.GetString("exbReportWindow.Text")
        Me.exbReportWindow.Visible = CType(resources.GetObject("exbReportWindow.Visible"), Boolean)
        '
        'grpTitle
        '
        Me.grpTitle.AccessibleDescription = resources.GetString("grpTitle.AccessibleDescription")
        Me.grpTitle.AccessibleName = resources.GetString("grpTitle.AccessibleName")
        Me.grpTitle.Anchor = CType(resources.GetObject("grpTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpTitle.BackgroundImage = CType(resources.GetObject("grpTitle.BackgroundImage"), System.Drawing.Image)
        Me.grpTitle.Controls.Add(Me.cboWindow)
        Me.grpTitle.Controls.Add(Me.txtTitle)
        Me.grpTitle.Controls.Add(Me.lblTitle)
        Me.grpTitle.Controls.Add(Me.lblWindow)
        Me.grpTitle.Dock = CType(resources.GetObject("grpTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.grpTitle.Enabled = CType(resources.GetObject("grpTitle.Enabled"), Boolean)
        Me.grpTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTitle.Font = CType(resources.GetObject("grpTitle.Font"), System.Drawing.Font)
        Me.grpTitle.ImeMode = CType(resources.GetObject("grpTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpTitle.Location = CType(resources.GetObject("grpTitle.Location"), System.Drawing.Point)
        Me.grpTitle.Name = "grpTitle"
        Me.grpTitle.RightToLeft = CType(resources.GetObject("grpTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpTitle.Size = CType(resources.GetObject("grpTitle.Size"), System.Drawing.Size)
        Me.grpTitle.TabIndex = CType(resources.GetObject("grpTitle.TabIndex"), Integer)
        Me.grpTitle.TabStop = False
        Me.grpTitle.Text = resources.GetString("grpTitle.Text")
        Me.grpTitle.Visible = CType(resources.GetObject("grpTitle.Visible"), Boolean)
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
        Me.cboWindow.Visible = CType(resources.GetObject("cboWindow.Visible"), Boolean)
        '
        'txtTitle
        '
        Me.txtTitle.AccessibleDescription = resources.GetString("txtTitle.AccessibleDescription")
        Me.txtTitle.AccessibleName = resources.GetString("txtTitle.AccessibleName")
        Me.txtTitle.Anchor = CType(resources.GetObject("txtTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.AutoSize = CType(resources.GetObject("txtTitle.AutoSize"), Boolean)
        Me.txtTitle.BackgroundImage = CType(resources.GetObject("txtTitle.BackgroundImage"), System.Drawing.Image)
        Me.txtTitle.Dock = CType(resources.GetObject("txtTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.txtTitle.Enabled = CType(resources.GetObject("txtTitle.Enabled"), Boolean)
        Me.txtTitle.Font = CType(resources.GetObject("txtTitle.Font"), System.Drawing.Font)
        Me.txtTitle.ImeMode = CType(resources.GetObject("txtTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtTitle.Location = CType(resources.GetObject("txtTitle.Location"), System.Drawing.Point)
        Me.txtTitle.MaxLength = CType(resources.GetObject("txtTitle.MaxLength"), Integer)
        Me.txtTitle.Multiline = CType(resources.GetObject("txtTitle.Multiline"), Boolean)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.PasswordChar = CType(resources.GetObject("txtTitle.PasswordChar"), Char)
        Me.txtTitle.RightToLeft = CType(resources.GetObject("txtTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtTitle.ScrollBars = CType(resources.GetObject("txtTitle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtTitle.Size = CType(resources.GetObject("txtTitle.Size"), System.Drawing.Size)
        Me.txtTitle.TabIndex = CType(resources.GetObject("txtTitle.TabIndex"), Integer)
        Me.txtTitle.Text = resources.GetString("txtTitle.Text")
        Me.txtTitle.TextAlign = CType(resources.GetObject("txtTitle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtTitle.Visible = CType(resources.GetObject("txtTitle.Visible"), Boolean)
        Me.txtTitle.WordWrap = CType(resources.GetObject("txtTitle.WordWrap"), Boolean)
        '
        'lblTitle
        '
        Me.lblTitle.AccessibleDescription = resources.GetString("lblTitle.AccessibleDescription")
        Me.lblTitle.AccessibleName = resources.GetString("lblTitle.AccessibleName")
        Me.lblTitle.Anchor = CType(resources.GetObject("lblTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = CType(resources.GetObject("lblTitle.AutoSize"), Boolean)
        Me.lblTitle.Dock = CType(resources.GetObject("lblTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitle.Enabled = CType(resources.GetObject("lblTitle.Enabled"), Boolean)
        Me.lblTitle.Font = CType(resources.GetObject("lblTitle.Font"), System.Drawing.Font)
        Me.lblTitle.Image = CType(resources.GetObject("lblTitle.Image"), System.Drawing.Image)
        Me.lblTitle.ImageAlign = CType(resources.GetObject("lblTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.ImageIndex = CType(resources.GetObject("lblTitle.ImageIndex"), Integer)
        Me.lblTitle.ImeMode = CType(resources.GetObject("lblTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.Point)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = CType(resources.GetObject("lblTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitle.Size = CType(resources.GetObject("lblTitle.Size"), System.Drawing.Size)
        Me.lblTitle.TabIndex = CType(resources.GetObject("lblTitle.TabIndex"), Integer)
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = CType(resources.GetObject("lblTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.Visible = CType(resources.GetObject("lblTitle.Visible"), Boolean)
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
        Me.lblWindow.Visible = CType(resources.GetObject("lblWindow.Visible"), Boolean)
        '
        'grpFormatTab
        '
        Me.grpFormatTab.AccessibleDescription = resources.GetString("grpFormatTab.AccessibleDescription")
        Me.grpFormatTab.AccessibleName = resources.GetString("grpFormatTab.AccessibleName")
        Me.grpFormatTab.Anchor = CType(resources.GetObject("grpFormatTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFormatTab.BackgroundImage = CType(resources.GetObject("grpFormatTab.BackgroundImage"), System.Drawing.Image)
        Me.grpFormatTab.Controls.Add(Me.cmdTabSet)
        Me.grpFormatTab.Controls.Add(Me.cmdTabClear)
        Me.grpFormatTab.Controls.Add(Me.cboTabStop)
        Me.grpFormatTab.Dock = CType(resources.GetObject("grpFormatTab.Dock"), System.Windows.Forms.DockStyle)
        Me.grpFormatTab.Enabled = CType(resources.GetObject("grpFormatTab.Enabled"), Boolean)
        Me.grpFormatTab.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFormatTab.Font = CType(resources.GetObject("grpFormatTab.Font"), System.Drawing.Font)
        Me.grpFormatTab.ImeMode = CType(resources.GetObject("grpFormatTab.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpFormatTab.Location = CType(resources.GetObject("grpFormatTab.Location"), System.Drawing.Point)
        Me.grpFormatTab.Name = "grpFormatTab"
        Me.grpFormatTab.RightToLeft = CType(resources.GetObject("grpFormatTab.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpFormatTab.Size = CType(resources.GetObject("grpFormatTab.Size"), System.Drawing.Size)
        Me.grpFormatTab.TabIndex = CType(resources.GetObject("grpFormatTab.TabIndex"), Integer)
        Me.grpFormatTab.TabStop = False
        Me.grpFormatTab.Text = resources.GetString("grpFormatTab.Text")
        Me.grpFormatTab.Visible = CType(resources.GetObject("grpFormatTab.Visible"), Boolean)
        '
        'cmdTabSet
        '
        Me.cmdTabSet.AccessibleDescription = resources.GetString("cmdTabSet.AccessibleDescription")
        Me.cmdTabSet.AccessibleName = resources.GetString("cmdTabSet.AccessibleName")
        Me.cmdTabSet.Anchor = CType(resources.GetObject("cmdTabSet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdTabSet.BackgroundImage = CType(resources.GetObject("cmdTabSet.BackgroundImage"), System.Drawing.Image)
        Me.cmdTabSet.Dock = CType(resources.GetObject("cmdTabSet.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdTabSet.Enabled = CType(resources.GetObject("cmdTabSet.Enabled"), Boolean)
        Me.cmdTabSet.FlatStyle = CType(resources.GetObject("cmdTabSet.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdTabSet.Font = CType(resources.GetObject("cmdTabSet.Font"), System.Drawing.Font)
        Me.cmdTabSet.Image = CType(resources.GetObject("cmdTabSet.Image"), System.Drawing.Image)
        Me.cmdTabSet.ImageAlign = CType(resources.GetObject("cmdTabSet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabSet.ImageIndex = CType(resources.GetObject("cmdTabSet.ImageIndex"), Integer)
        Me.cmdTabSet.ImeMode = CType(resources.GetObject("cmdTabSet.ImeMode"), System.Windows.Forms.ImeMode)
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
    End Sub

End Class
