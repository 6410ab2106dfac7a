#Region "Imports statements"
Imports GaldaNex.IntegratedSystem.Statistics.Report
Imports GaldaNex.IntegratedSystem.Statistics
Imports GaldaNex.IntegratedSystem.Statistics.Toolkit
Imports GaldaNex.DBUtility
Imports System
Imports System.Text

Imports C1.Win.C1Chart
Imports FarPoint.Win.Spread
Imports FarPoint.Win

#End Region

Partial Public Class frmSummaryCrossTabulation
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryCrossTabulation))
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
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.grpRowList = New System.Windows.Forms.GroupBox
        Me.lstRowCategoryList = New System.Windows.Forms.ListBox
        Me.cmdInsertRowCategory = New System.Windows.Forms.Button
        Me.grpColList = New System.Windows.Forms.GroupBox
        Me.lstColumnCategoryList = New System.Windows.Forms.ListBox
        Me.cmdInsertColumnCategory = New System.Windows.Forms.Button
        Me.tbpStatistic = New System.Windows.Forms.TabPage
        Me.grpAnalysis = New System.Windows.Forms.GroupBox
        Me.chkChi2ExpectedCount = New System.Windows.Forms.CheckBox
        Me.chkChi2StandardizedResidual = New System.Windows.Forms.CheckBox
        Me.chkChi2Count = New System.Windows.Forms.CheckBox
        Me.grpCell = New System.Windows.Forms.GroupBox
        Me.cboStorage = New System.Windows.Forms.ComboBox
        Me.chkDisplayColumnPercent = New System.Windows.Forms.CheckBox
        Me.chkDisplayRowPercent = New System.Windows.Forms.CheckBox
        Me.chkDisplayCount = New System.Windows.Forms.CheckBox
        Me.chkDisplayTotalPercent = New System.Windows.Forms.CheckBox
        Me.chkSaveCellContent = New System.Windows.Forms.CheckBox
        Me.tbpOption = New System.Windows.Forms.TabPage
        Me.grpTest = New System.Windows.Forms.GroupBox
        Me.chkTestPearson = New System.Windows.Forms.CheckBox
        Me.chkTestLikelihoodRatio = New System.Windows.Forms.CheckBox
        Me.grpMisplacedData = New System.Windows.Forms.GroupBox
        Me.chkIncludeMissingValue = New System.Windows.Forms.CheckBox
        Me.chkIncludeErrorValue = New System.Windows.Forms.CheckBox
        Me.chkExcludeEmptyGroup = New System.Windows.Forms.CheckBox
        Me.tpbPlot = New System.Windows.Forms.TabPage
        Me.grpChartType = New System.Windows.Forms.GroupBox
        Me.rdbPlotNone = New System.Windows.Forms.RadioButton
        Me.rdbPlotBar = New System.Windows.Forms.RadioButton
        Me.rdbPlotLine = New System.Windows.Forms.RadioButton
        Me.grpChartData = New System.Windows.Forms.GroupBox
        Me.rdbDataCount = New System.Windows.Forms.RadioButton
        Me.rdbDataRowPercent = New System.Windows.Forms.RadioButton
        Me.rdbDataColumnPercent = New System.Windows.Forms.RadioButton
        Me.rdbDataTotalPercent = New System.Windows.Forms.RadioButton
        Me.rdbDataExpectedCount = New System.Windows.Forms.RadioButton
        Me.rdbDataStandarizedResidual = New System.Windows.Forms.RadioButton
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.exbReport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.exbReportWindow.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpFormatTab.SuspendLayout()
        Me.exbReportRegional.SuspendLayout()
        Me.grpFormatNum.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        Me.grpRowList.SuspendLayout()
        Me.grpColList.SuspendLayout()
        Me.tbpStatistic.SuspendLayout()
        Me.grpAnalysis.SuspendLayout()
        Me.grpCell.SuspendLayout()
        Me.tbpOption.SuspendLayout()
        Me.grpTest.SuspendLayout()
        Me.grpMisplacedData.SuspendLayout()
        Me.tpbPlot.SuspendLayout()
        Me.grpChartType.SuspendLayout()
        Me.grpChartData.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbReport.SuspendLayout()
        Me.SuspendLayout()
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
        Me.cmdTabSet.Location = CType(resources.GetObject("cmdTabSet.Location"), System.Drawing.Point)
        Me.cmdTabSet.Name = "cmdTabSet"
        Me.cmdTabSet.RightToLeft = CType(resources.GetObject("cmdTabSet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdTabSet.Size = CType(resources.GetObject("cmdTabSet.Size"), System.Drawing.Size)
        Me.cmdTabSet.TabIndex = CType(resources.GetObject("cmdTabSet.TabIndex"), Integer)
        Me.cmdTabSet.Text = resources.GetString("cmdTabSet.Text")
        Me.cmdTabSet.TextAlign = CType(resources.GetObject("cmdTabSet.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabSet.Visible = CType(resources.GetObject("cmdTabSet.Visible"), Boolean)
        '
        'cmdTabClear
        '
        Me.cmdTabClear.AccessibleDescription = resources.GetString("cmdTabClear.AccessibleDescription")
        Me.cmdTabClear.AccessibleName = resources.GetString("cmdTabClear.AccessibleName")
        Me.cmdTabClear.Anchor = CType(resources.GetObject("cmdTabClear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdTabClear.BackgroundImage = CType(resources.GetObject("cmdTabClear.BackgroundImage"), System.Drawing.Image)
        Me.cmdTabClear.Dock = CType(resources.GetObject("cmdTabClear.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdTabClear.Enabled = CType(resources.GetObject("cmdTabClear.Enabled"), Boolean)
        Me.cmdTabClear.FlatStyle = CType(resources.GetObject("cmdTabClear.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdTabClear.Font = CType(resources.GetObject("cmdTabClear.Font"), System.Drawing.Font)
        Me.cmdTabClear.Image = CType(resources.GetObject("cmdTabClear.Image"), System.Drawing.Image)
        Me.cmdTabClear.ImageAlign = CType(resources.GetObject("cmdTabClear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabClear.ImageIndex = CType(resources.GetObject("cmdTabClear.ImageIndex"), Integer)
        Me.cmdTabClear.ImeMode = CType(resources.GetObject("cmdTabClear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdTabClear.Location = CType(resources.GetObject("cmdTabClear.Location"), System.Drawing.Point)
        Me.cmdTabClear.Name = "cmdTabClear"
        Me.cmdTabClear.RightToLeft = CType(resources.GetObject("cmdTabClear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdTabClear.Size = CType(resources.GetObject("cmdTabClear.Size"), System.Drawing.Size)
        Me.cmdTabClear.TabIndex = CType(resources.GetObject("cmdTabClear.TabIndex"), Integer)
        Me.cmdTabClear.Text = resources.GetString("cmdTabClear.Text")
        Me.cmdTabClear.TextAlign = CType(resources.GetObject("cmdTabClear.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabClear.Visible = CType(resources.GetObject("cmdTabClear.Visible"), Boolean)
        '
        'cboTabStop
        '
        Me.cboTabStop.AccessibleDescription = resources.GetString("cboTabStop.AccessibleDescription")
        Me.cboTabStop.AccessibleName = resources.GetString("cboTabStop.AccessibleName")
        Me.cboTabStop.Anchor = CType(resources.GetObject("cboTabStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboTabStop.BackgroundImage = CType(resources.GetObject("cboTabStop.BackgroundImage"), System.Drawing.Image)
        Me.cboTabStop.Dock = CType(resources.GetObject("cboTabStop.Dock"), System.Windows.Forms.DockStyle)
        Me.cboTabStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboTabStop.Enabled = CType(resources.GetObject("cboTabStop.Enabled"), Boolean)
        Me.cboTabStop.Font = CType(resources.GetObject("cboTabStop.Font"), System.Drawing.Font)
        Me.cboTabStop.ImeMode = CType(resources.GetObject("cboTabStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboTabStop.IntegralHeight = CType(resources.GetObject("cboTabStop.IntegralHeight"), Boolean)
        Me.cboTabStop.ItemHeight = CType(resources.GetObject("cboTabStop.ItemHeight"), Integer)
        Me.cboTabStop.Location = CType(resources.GetObject("cboTabStop.Location"), System.Drawing.Point)
        Me.cboTabStop.MaxDropDownItems = CType(resources.GetObject("cboTabStop.MaxDropDownItems"), Integer)
        Me.cboTabStop.MaxLength = CType(resources.GetObject("cboTabStop.MaxLength"), Integer)
        Me.cboTabStop.Name = "cboTabStop"
        Me.cboTabStop.RightToLeft = CType(resources.GetObject("cboTabStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboTabStop.Size = CType(resources.GetObject("cboTabStop.Size"), System.Drawing.Size)
        Me.cboTabStop.TabIndex = CType(resources.GetObject("cboTabStop.TabIndex"), Integer)
        Me.cboTabStop.Text = resources.GetString("cboTabStop.Text")
        Me.cboTabStop.Visible = CType(resources.GetObject("cboTabStop.Visible"), Boolean)
        '
        'exbReportRegional
        '
        Me.exbReportRegional.AccessibleDescription = resources.GetString("exbReportRegional.AccessibleDescription")
        Me.exbReportRegional.AccessibleName = resources.GetString("exbReportRegional.AccessibleName")
        Me.exbReportRegional.Anchor = CType(resources.GetObject("exbReportRegional.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbReportRegional.AutoScroll = CType(resources.GetObject("exbReportRegional.AutoScroll"), Boolean)
        Me.exbReportRegional.AutoScrollMargin = CType(resources.GetObject("exbReportRegional.AutoScrollMargin"), System.Drawing.Size)
        Me.exbReportRegional.AutoScrollMinSize = CType(resources.GetObject("exbReportRegional.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbReportRegional.BackgroundImage = CType(resources.GetObject("exbReportRegional.BackgroundImage"), System.Drawing.Image)
        Me.exbReportRegional.Controls.Add(Me.grpFormatNum)
        Me.exbReportRegional.Dock = CType(resources.GetObject("exbReportRegional.Dock"), System.Windows.Forms.DockStyle)
        Me.exbReportRegional.Enabled = CType(resources.GetObject("exbReportRegional.Enabled"), Boolean)
        Me.exbReportRegional.Font = CType(resources.GetObject("exbReportRegional.Font"), System.Drawing.Font)
        Me.exbReportRegional.ImeMode = CType(resources.GetObject("exbReportRegional.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReportRegional.Location = CType(resources.GetObject("exbReportRegional.Location"), System.Drawing.Point)
        Me.exbReportRegional.Name = "exbReportRegional"
        Me.exbReportRegional.RightToLeft = CType(resources.GetObject("exbReportRegional.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReportRegional.Size = CType(resources.GetObject("exbReportRegional.Size"), System.Drawing.Size)
        Me.exbReportRegional.TabIndex = CType(resources.GetObject("exbReportRegional.TabIndex"), Integer)
        Me.exbReportRegional.Text = resources.GetString("exbReportRegional.Text")
        Me.exbReportRegional.Visible = CType(resources.GetObject("exbReportRegional.Visible"), Boolean)
        '
        'grpFormatNum
        '
        Me.grpFormatNum.AccessibleDescription = resources.GetString("grpFormatNum.AccessibleDescription")
        Me.grpFormatNum.AccessibleName = resources.GetString("grpFormatNum.AccessibleName")
        Me.grpFormatNum.Anchor = CType(resources.GetObject("grpFormatNum.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFormatNum.BackgroundImage = CType(resources.GetObject("grpFormatNum.BackgroundImage"), System.Drawing.Image)
        Me.grpFormatNum.Controls.Add(Me.cboLeadingDigit)
        Me.grpFormatNum.Controls.Add(Me.cboNegativeNumbers)
        Me.grpFormatNum.Controls.Add(Me.cboDigitsAfterDecimal)
        Me.grpFormatNum.Controls.Add(Me.lblLeadingDigit)
        Me.grpFormatNum.Controls.Add(Me.lblDigitsAfterDecimal)
        Me.grpFormatNum.Controls.Add(Me.cboGroupDigits)
        Me.grpFormatNum.Controls.Add(Me.lblNegativeNumbers)
        Me.grpFormatNum.Controls.Add(Me.lblGroupDigits)
        Me.grpFormatNum.Dock = CType(resources.GetObject("grpFormatNum.Dock"), System.Windows.Forms.DockStyle)
        Me.grpFormatNum.Enabled = CType(resources.GetObject("grpFormatNum.Enabled"), Boolean)
        Me.grpFormatNum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFormatNum.Font = CType(resources.GetObject("grpFormatNum.Font"), System.Drawing.Font)
        Me.grpFormatNum.ImeMode = CType(resources.GetObject("grpFormatNum.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpFormatNum.Location = CType(resources.GetObject("grpFormatNum.Location"), System.Drawing.Point)
        Me.grpFormatNum.Name = "grpFormatNum"
        Me.grpFormatNum.RightToLeft = CType(resources.GetObject("grpFormatNum.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpFormatNum.Size = CType(resources.GetObject("grpFormatNum.Size"), System.Drawing.Size)
        Me.grpFormatNum.TabIndex = CType(resources.GetObject("grpFormatNum.TabIndex"), Integer)
        Me.grpFormatNum.TabStop = False
        Me.grpFormatNum.Text = resources.GetString("grpFormatNum.Text")
        Me.grpFormatNum.Visible = CType(resources.GetObject("grpFormatNum.Visible"), Boolean)
        '
        'cboLeadingDigit
        '
        Me.cboLeadingDigit.AccessibleDescription = resources.GetString("cboLeadingDigit.AccessibleDescription")
        Me.cboLeadingDigit.AccessibleName = resources.GetString("cboLeadingDigit.AccessibleName")
        Me.cboLeadingDigit.Anchor = CType(resources.GetObject("cboLeadingDigit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboLeadingDigit.BackgroundImage = CType(resources.GetObject("cboLeadingDigit.BackgroundImage"), System.Drawing.Image)
        Me.cboLeadingDigit.Dock = CType(resources.GetObject("cboLeadingDigit.Dock"), System.Windows.Forms.DockStyle)
        Me.cboLeadingDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeadingDigit.Enabled = CType(resources.GetObject("cboLeadingDigit.Enabled"), Boolean)
        Me.cboLeadingDigit.Font = CType(resources.GetObject("cboLeadingDigit.Font"), System.Drawing.Font)
        Me.cboLeadingDigit.ImeMode = CType(resources.GetObject("cboLeadingDigit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboLeadingDigit.IntegralHeight = CType(resources.GetObject("cboLeadingDigit.IntegralHeight"), Boolean)
        Me.cboLeadingDigit.ItemHeight = CType(resources.GetObject("cboLeadingDigit.ItemHeight"), Integer)
        Me.cboLeadingDigit.Location = CType(resources.GetObject("cboLeadingDigit.Location"), System.Drawing.Point)
        Me.cboLeadingDigit.MaxDropDownItems = CType(resources.GetObject("cboLeadingDigit.MaxDropDownItems"), Integer)
        Me.cboLeadingDigit.MaxLength = CType(resources.GetObject("cboLeadingDigit.MaxLength"), Integer)
        Me.cboLeadingDigit.Name = "cboLeadingDigit"
        Me.cboLeadingDigit.RightToLeft = CType(resources.GetObject("cboLeadingDigit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboLeadingDigit.Size = CType(resources.GetObject("cboLeadingDigit.Size"), System.Drawing.Size)
        Me.cboLeadingDigit.TabIndex = CType(resources.GetObject("cboLeadingDigit.TabIndex"), Integer)
        Me.cboLeadingDigit.Text = resources.GetString("cboLeadingDigit.Text")
        Me.cboLeadingDigit.Visible = CType(resources.GetObject("cboLeadingDigit.Visible"), Boolean)
        '
        'cboNegativeNumbers
        '
        Me.cboNegativeNumbers.AccessibleDescription = resources.GetString("cboNegativeNumbers.AccessibleDescription")
        Me.cboNegativeNumbers.AccessibleName = resources.GetString("cboNegativeNumbers.AccessibleName")
        Me.cboNegativeNumbers.Anchor = CType(resources.GetObject("cboNegativeNumbers.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboNegativeNumbers.BackgroundImage = CType(resources.GetObject("cboNegativeNumbers.BackgroundImage"), System.Drawing.Image)
        Me.cboNegativeNumbers.Dock = CType(resources.GetObject("cboNegativeNumbers.Dock"), System.Windows.Forms.DockStyle)
        Me.cboNegativeNumbers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNegativeNumbers.Enabled = CType(resources.GetObject("cboNegativeNumbers.Enabled"), Boolean)
        Me.cboNegativeNumbers.Font = CType(resources.GetObject("cboNegativeNumbers.Font"), System.Drawing.Font)
        Me.cboNegativeNumbers.ImeMode = CType(resources.GetObject("cboNegativeNumbers.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboNegativeNumbers.IntegralHeight = CType(resources.GetObject("cboNegativeNumbers.IntegralHeight"), Boolean)
        Me.cboNegativeNumbers.ItemHeight = CType(resources.GetObject("cboNegativeNumbers.ItemHeight"), Integer)
        Me.cboNegativeNumbers.Location = CType(resources.GetObject("cboNegativeNumbers.Location"), System.Drawing.Point)
        Me.cboNegativeNumbers.MaxDropDownItems = CType(resources.GetObject("cboNegativeNumbers.MaxDropDownItems"), Integer)
        Me.cboNegativeNumbers.MaxLength = CType(resources.GetObject("cboNegativeNumbers.MaxLength"), Integer)
        Me.cboNegativeNumbers.Name = "cboNegativeNumbers"
        Me.cboNegativeNumbers.RightToLeft = CType(resources.GetObject("cboNegativeNumbers.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboNegativeNumbers.Size = CType(resources.GetObject("cboNegativeNumbers.Size"), System.Drawing.Size)
        Me.cboNegativeNumbers.TabIndex = CType(resources.GetObject("cboNegativeNumbers.TabIndex"), Integer)
        Me.cboNegativeNumbers.Text = resources.GetString("cboNegativeNumbers.Text")
        Me.cboNegativeNumbers.Visible = CType(resources.GetObject("cboNegativeNumbers.Visible"), Boolean)
        '
        'cboDigitsAfterDecimal
        '
        Me.cboDigitsAfterDecimal.AccessibleDescription = resources.GetString("cboDigitsAfterDecimal.AccessibleDescription")
        Me.cboDigitsAfterDecimal.AccessibleName = resources.GetString("cboDigitsAfterDecimal.AccessibleName")
        Me.cboDigitsAfterDecimal.Anchor = CType(resources.GetObject("cboDigitsAfterDecimal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboDigitsAfterDecimal.BackgroundImage = CType(resources.GetObject("cboDigitsAfterDecimal.BackgroundImage"), System.Drawing.Image)
        Me.cboDigitsAfterDecimal.Dock = CType(resources.GetObject("cboDigitsAfterDecimal.Dock"), System.Windows.Forms.DockStyle)
        Me.cboDigitsAfterDecimal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDigitsAfterDecimal.Enabled = CType(resources.GetObject("cboDigitsAfterDecimal.Enabled"), Boolean)
        Me.cboDigitsAfterDecimal.Font = CType(resources.GetObject("cboDigitsAfterDecimal.Font"), System.Drawing.Font)
        Me.cboDigitsAfterDecimal.ImeMode = CType(resources.GetObject("cboDigitsAfterDecimal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboDigitsAfterDecimal.IntegralHeight = CType(resources.GetObject("cboDigitsAfterDecimal.IntegralHeight"), Boolean)
        Me.cboDigitsAfterDecimal.ItemHeight = CType(resources.GetObject("cboDigitsAfterDecimal.ItemHeight"), Integer)
        Me.cboDigitsAfterDecimal.Location = CType(resources.GetObject("cboDigitsAfterDecimal.Location"), System.Drawing.Point)
        Me.cboDigitsAfterDecimal.MaxDropDownItems = CType(resources.GetObject("cboDigitsAfterDecimal.MaxDropDownItems"), Integer)
        Me.cboDigitsAfterDecimal.MaxLength = CType(resources.GetObject("cboDigitsAfterDecimal.MaxLength"), Integer)
        Me.cboDigitsAfterDecimal.Name = "cboDigitsAfterDecimal"
        Me.cboDigitsAfterDecimal.RightToLeft = CType(resources.GetObject("cboDigitsAfterDecimal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboDigitsAfterDecimal.Size = CType(resources.GetObject("cboDigitsAfterDecimal.Size"), System.Drawing.Size)
        Me.cboDigitsAfterDecimal.TabIndex = CType(resources.GetObject("cboDigitsAfterDecimal.TabIndex"), Integer)
        Me.cboDigitsAfterDecimal.Text = resources.GetString("cboDigitsAfterDecimal.Text")
        Me.cboDigitsAfterDecimal.Visible = CType(resources.GetObject("cboDigitsAfterDecimal.Visible"), Boolean)
        '
        'lblLeadingDigit
        '
        Me.lblLeadingDigit.AccessibleDescription = resources.GetString("lblLeadingDigit.AccessibleDescription")
        Me.lblLeadingDigit.AccessibleName = resources.GetString("lblLeadingDigit.AccessibleName")
        Me.lblLeadingDigit.Anchor = CType(resources.GetObject("lblLeadingDigit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLeadingDigit.AutoSize = CType(resources.GetObject("lblLeadingDigit.AutoSize"), Boolean)
        Me.lblLeadingDigit.Dock = CType(resources.GetObject("lblLeadingDigit.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLeadingDigit.Enabled = CType(resources.GetObject("lblLeadingDigit.Enabled"), Boolean)
        Me.lblLeadingDigit.Font = CType(resources.GetObject("lblLeadingDigit.Font"), System.Drawing.Font)
        Me.lblLeadingDigit.Image = CType(resources.GetObject("lblLeadingDigit.Image"), System.Drawing.Image)
        Me.lblLeadingDigit.ImageAlign = CType(resources.GetObject("lblLeadingDigit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLeadingDigit.ImageIndex = CType(resources.GetObject("lblLeadingDigit.ImageIndex"), Integer)
        Me.lblLeadingDigit.ImeMode = CType(resources.GetObject("lblLeadingDigit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLeadingDigit.Location = CType(resources.GetObject("lblLeadingDigit.Location"), System.Drawing.Point)
        Me.lblLeadingDigit.Name = "lblLeadingDigit"
        Me.lblLeadingDigit.RightToLeft = CType(resources.GetObject("lblLeadingDigit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLeadingDigit.Size = CType(resources.GetObject("lblLeadingDigit.Size"), System.Drawing.Size)
        Me.lblLeadingDigit.TabIndex = CType(resources.GetObject("lblLeadingDigit.TabIndex"), Integer)
        Me.lblLeadingDigit.Text = resources.GetString("lblLeadingDigit.Text")
        Me.lblLeadingDigit.TextAlign = CType(resources.GetObject("lblLeadingDigit.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLeadingDigit.Visible = CType(resources.GetObject("lblLeadingDigit.Visible"), Boolean)
        '
        'lblDigitsAfterDecimal
        '
        Me.lblDigitsAfterDecimal.AccessibleDescription = resources.GetString("lblDigitsAfterDecimal.AccessibleDescription")
        Me.lblDigitsAfterDecimal.AccessibleName = resources.GetString("lblDigitsAfterDecimal.AccessibleName")
        Me.lblDigitsAfterDecimal.Anchor = CType(resources.GetObject("lblDigitsAfterDecimal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDigitsAfterDecimal.AutoSize = CType(resources.GetObject("lblDigitsAfterDecimal.AutoSize"), Boolean)
        Me.lblDigitsAfterDecimal.Dock = CType(resources.GetObject("lblDigitsAfterDecimal.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDigitsAfterDecimal.Enabled = CType(resources.GetObject("lblDigitsAfterDecimal.Enabled"), Boolean)
        Me.lblDigitsAfterDecimal.Font = CType(resources.GetObject("lblDigitsAfterDecimal.Font"), System.Drawing.Font)
        Me.lblDigitsAfterDecimal.Image = CType(resources.GetObject("lblDigitsAfterDecimal.Image"), System.Drawing.Image)
        Me.lblDigitsAfterDecimal.ImageAlign = CType(resources.GetObject("lblDigitsAfterDecimal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDigitsAfterDecimal.ImageIndex = CType(resources.GetObject("lblDigitsAfterDecimal.ImageIndex"), Integer)
        Me.lblDigitsAfterDecimal.ImeMode = CType(resources.GetObject("lblDigitsAfterDecimal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDigitsAfterDecimal.Location = CType(resources.GetObject("lblDigitsAfterDecimal.Location"), System.Drawing.Point)
        Me.lblDigitsAfterDecimal.Name = "lblDigitsAfterDecimal"
        Me.lblDigitsAfterDecimal.RightToLeft = CType(resources.GetObject("lblDigitsAfterDecimal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDigitsAfterDecimal.Size = CType(resources.GetObject("lblDigitsAfterDecimal.Size"), System.Drawing.Size)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region


End Class
