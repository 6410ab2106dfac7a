Option Explicit On 

Imports VB = Microsoft.VisualBasic
#Const conClassic = -1
Partial Public Class frmANOVAOneWay
	Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmANOVAOneWay))
        Me.exbDataFactor = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grplResponse = New System.Windows.Forms.GroupBox
        Me.lstResponse = New System.Windows.Forms.ListBox
        Me.cmdInsertResponse = New System.Windows.Forms.Button
        Me.grpFactor = New System.Windows.Forms.GroupBox
        Me.lstFactor = New System.Windows.Forms.ListBox
        Me.cmdInsertFactor = New System.Windows.Forms.Button
        Me.exbDataColumn = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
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
        Me.grpLevel = New System.Windows.Forms.GroupBox
        Me.lblAlpha = New System.Windows.Forms.Label
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.grpHypothesis = New System.Windows.Forms.GroupBox
        Me.rdbHypTwoSided = New System.Windows.Forms.RadioButton
        Me.rdbHypLeftSided = New System.Windows.Forms.RadioButton
        Me.rdbHypRightSided = New System.Windows.Forms.RadioButton
        Me.tbpStatistic = New System.Windows.Forms.TabPage
        Me.grpAdditionalStat = New System.Windows.Forms.GroupBox
        Me.chkDes = New System.Windows.Forms.CheckBox
        Me.chkLevene = New System.Windows.Forms.CheckBox
        Me.grpPostHoc = New System.Windows.Forms.GroupBox
        Me.chkFisher = New System.Windows.Forms.CheckBox
        Me.chkBonferroni = New System.Windows.Forms.CheckBox
        Me.chkScheffe = New System.Windows.Forms.CheckBox
        Me.chkSidak = New System.Windows.Forms.CheckBox
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpPlot = New System.Windows.Forms.GroupBox
        Me.chkBoxplot = New System.Windows.Forms.CheckBox
        Me.chkBarChart = New System.Windows.Forms.CheckBox
        Me.chkErrorBar = New System.Windows.Forms.CheckBox
        Me.chkIntervalPlotPostHoc = New System.Windows.Forms.CheckBox
        Me.grpPlotOptions = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboMeanOption = New System.Windows.Forms.ComboBox
        Me.lblAutoError = New System.Windows.Forms.Label
        Me.cboPostHoc = New System.Windows.Forms.ComboBox
        Me.cboOrientation = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMultiplier = New System.Windows.Forms.TextBox
        Me.lblMultiplier = New System.Windows.Forms.Label
        Me.chkIrrelevant = New System.Windows.Forms.CheckBox
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.exbReport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.exbDataFactor.SuspendLayout()
        Me.grplResponse.SuspendLayout()
        Me.grpFactor.SuspendLayout()
        Me.exbDataColumn.SuspendLayout()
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
        Me.grpLevel.SuspendLayout()
        Me.grpHypothesis.SuspendLayout()
        Me.tbpStatistic.SuspendLayout()
        Me.grpAdditionalStat.SuspendLayout()
        Me.grpPostHoc.SuspendLayout()
        Me.tbpPlot.SuspendLayout()
        Me.grpPlot.SuspendLayout()
        Me.grpPlotOptions.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbReport.SuspendLayout()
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
        Me.exbDataFactor.Controls.Add(Me.grplResponse)
        Me.exbDataFactor.Controls.Add(Me.grpFactor)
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
        'grplResponse
        '
        Me.grplResponse.AccessibleDescription = resources.GetString("grplResponse.AccessibleDescription")
        Me.grplResponse.AccessibleName = resources.GetString("grplResponse.AccessibleName")
        Me.grplResponse.Anchor = CType(resources.GetObject("grplResponse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grplResponse.BackgroundImage = CType(resources.GetObject("grplResponse.BackgroundImage"), System.Drawing.Image)
        Me.grplResponse.Controls.Add(Me.lstResponse)
        Me.grplResponse.Controls.Add(Me.cmdInsertResponse)
        Me.grplResponse.Dock = CType(resources.GetObject("grplResponse.Dock"), System.Windows.Forms.DockStyle)
        Me.grplResponse.Enabled = CType(resources.GetObject("grplResponse.Enabled"), Boolean)
        Me.grplResponse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grplResponse.Font = CType(resources.GetObject("grplResponse.Font"), System.Drawing.Font)
        Me.grplResponse.ImeMode = CType(resources.GetObject("grplResponse.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grplResponse.Location = CType(resources.GetObject("grplResponse.Location"), System.Drawing.Point)
        Me.grplResponse.Name = "grplResponse"
        Me.grplResponse.RightToLeft = CType(resources.GetObject("grplResponse.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grplResponse.Size = CType(resources.GetObject("grplResponse.Size"), System.Drawing.Size)
        Me.grplResponse.TabIndex = CType(resources.GetObject("grplResponse.TabIndex"), Integer)
        Me.grplResponse.TabStop = False
        Me.grplResponse.Text = resources.GetString("grplResponse.Text")
        Me.grplResponse.Visible = CType(resources.GetObject("grplResponse.Visible"), Boolean)
        '
        'lstResponse
        '
        Me.lstResponse.AccessibleDescription = resources.GetString("lstResponse.AccessibleDescription")
        Me.lstResponse.AccessibleName = resources.GetString("lstResponse.AccessibleName")
        Me.lstResponse.AllowDrop = True
        Me.lstResponse.Anchor = CType(resources.GetObject("lstResponse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstResponse.BackgroundImage = CType(resources.GetObject("lstResponse.BackgroundImage"), System.Drawing.Image)
        Me.lstResponse.ColumnWidth = CType(resources.GetObject("lstResponse.ColumnWidth"), Integer)
        Me.lstResponse.Dock = CType(resources.GetObject("lstResponse.Dock"), System.Windows.Forms.DockStyle)
        Me.lstResponse.Enabled = CType(resources.GetObject("lstResponse.Enabled"), Boolean)
        Me.lstResponse.Font = CType(resources.GetObject("lstResponse.Font"), System.Drawing.Font)
        Me.lstResponse.HorizontalExtent = CType(resources.GetObject("lstResponse.HorizontalExtent"), Integer)
        Me.lstResponse.HorizontalScrollbar = CType(resources.GetObject("lstResponse.HorizontalScrollbar"), Boolean)
        Me.lstResponse.ImeMode = CType(resources.GetObject("lstResponse.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstResponse.IntegralHeight = CType(resources.GetObject("lstResponse.IntegralHeight"), Boolean)
        Me.lstResponse.ItemHeight = CType(resources.GetObject("lstResponse.ItemHeight"), Integer)
        Me.lstResponse.Location = CType(resources.GetObject("lstResponse.Location"), System.Drawing.Point)
        Me.lstResponse.Name = "lstResponse"
        Me.lstResponse.RightToLeft = CType(resources.GetObject("lstResponse.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstResponse.ScrollAlwaysVisible = CType(resources.GetObject("lstResponse.ScrollAlwaysVisible"), Boolean)
        Me.lstResponse.Size = CType(resources.GetObject("lstResponse.Size"), System.Drawing.Size)
        Me.lstResponse.TabIndex = CType(resources.GetObject("lstResponse.TabIndex"), Integer)
        Me.lstResponse.Visible = CType(resources.GetObject("lstResponse.Visible"), Boolean)
        '
        'cmdInsertResponse
        '
        Me.cmdInsertResponse.AccessibleDescription = resources.GetString("cmdInsertResponse.AccessibleDescription")
        Me.cmdInsertResponse.AccessibleName = resources.GetString("cmdInsertResponse.AccessibleName")
        Me.cmdInsertResponse.Anchor = CType(resources.GetObject("cmdInsertResponse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertResponse.BackgroundImage = CType(resources.GetObject("cmdInsertResponse.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertResponse.Dock = CType(resources.GetObject("cmdInsertResponse.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertResponse.Enabled = CType(resources.GetObject("cmdInsertResponse.Enabled"), Boolean)
        Me.cmdInsertResponse.FlatStyle = CType(resources.GetObject("cmdInsertResponse.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertResponse.Font = CType(resources.GetObject("cmdInsertResponse.Font"), System.Drawing.Font)
        Me.cmdInsertResponse.Image = CType(resources.GetObject("cmdInsertResponse.Image"), System.Drawing.Image)
        Me.cmdInsertResponse.ImageAlign = CType(resources.GetObject("cmdInsertResponse.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertResponse.ImageIndex = CType(resources.GetObject("cmdInsertResponse.ImageIndex"), Integer)
        Me.cmdInsertResponse.ImeMode = CType(resources.GetObject("cmdInsertResponse.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertResponse.Location = CType(resources.GetObject("cmdInsertResponse.Location"), System.Drawing.Point)
        Me.cmdInsertResponse.Name = "cmdInsertResponse"
        Me.cmdInsertResponse.RightToLeft = CType(resources.GetObject("cmdInsertResponse.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertResponse.Size = CType(resources.GetObject("cmdInsertResponse.Size"), System.Drawing.Size)
        Me.cmdInsertResponse.TabIndex = CType(resources.GetObject("cmdInsertResponse.TabIndex"), Integer)
        Me.cmdInsertResponse.Text = resources.GetString("cmdInsertResponse.Text")
        Me.cmdInsertResponse.TextAlign = CType(resources.GetObject("cmdInsertResponse.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertResponse.Visible = CType(resources.GetObject("cmdInsertResponse.Visible"), Boolean)
        '
        'grpFactor
        '
        Me.grpFactor.AccessibleDescription = resources.GetString("grpFactor.AccessibleDescription")
        Me.grpFactor.AccessibleName = resources.GetString("grpFactor.AccessibleName")
        Me.grpFactor.Anchor = CType(resources.GetObject("grpFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFactor.BackgroundImage = CType(resources.GetObject("grpFactor.BackgroundImage"), System.Drawing.Image)
        Me.grpFactor.Controls.Add(Me.lstFactor)
        Me.grpFactor.Controls.Add(Me.cmdInsertFactor)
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
        'exbDataColumn
        '
        Me.exbDataColumn.AccessibleDescription = resources.GetString("exbDataColumn.AccessibleDescription")
        Me.exbDataColumn.AccessibleName = resources.GetString("exbDataColumn.AccessibleName")
        Me.exbDataColumn.Anchor = CType(resources.GetObject("exbDataColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbDataColumn.AutoScroll = CType(resources.GetObject("exbDataColumn.AutoScroll"), Boolean)
        Me.exbDataColumn.AutoScrollMargin = CType(resources.GetObject("exbDataColumn.AutoScrollMargin"), System.Drawing.Size)
        Me.exbDataColumn.AutoScrollMinSize = CType(resources.GetObject("exbDataColumn.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbDataColumn.BackgroundImage = CType(resources.GetObject("exbDataColumn.BackgroundImage"), System.Drawing.Image)
        Me.exbDataColumn.Controls.Add(Me.grpData)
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

#End Region

End Class
#If conClassic = -1 Then
#End If
