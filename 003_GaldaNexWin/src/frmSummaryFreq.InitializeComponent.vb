Partial Public Class frmSummaryFreq
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryFreq))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.grpSelection = New System.Windows.Forms.GroupBox
        Me.lstData = New System.Windows.Forms.ListBox
        Me.cmdInsertData = New System.Windows.Forms.Button
        Me.tbpOptions = New System.Windows.Forms.TabPage
        Me.grpMisplacedData = New System.Windows.Forms.GroupBox
        Me.chkExcludeEmptyGroup = New System.Windows.Forms.CheckBox
        Me.chkIncludeMissingValue = New System.Windows.Forms.CheckBox
        Me.chkIncludeErrorValue = New System.Windows.Forms.CheckBox
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpChartType = New System.Windows.Forms.GroupBox
        Me.rdbPlotNone = New System.Windows.Forms.RadioButton
        Me.rdbPlotBar = New System.Windows.Forms.RadioButton
        Me.rdbPlotLine = New System.Windows.Forms.RadioButton
        Me.grpAxis = New System.Windows.Forms.GroupBox
        Me.rdbPlotCount = New System.Windows.Forms.RadioButton
        Me.rdbPlotPercent = New System.Windows.Forms.RadioButton
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.exbReport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.exbReportWindow.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpFormatTab.SuspendLayout()
        Me.exbReportRegional.SuspendLayout()
        Me.grpFormatNum.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        Me.grpSelection.SuspendLayout()
        Me.tbpOptions.SuspendLayout()
        Me.grpMisplacedData.SuspendLayout()
        Me.tbpPlot.SuspendLayout()
        Me.grpChartType.SuspendLayout()
        Me.grpAxis.SuspendLayout()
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
        Me.lblDigitsAfterDecimal.TabIndex = CType(resources.GetObject("lblDigitsAfterDecimal.TabIndex"), Integer)
        Me.lblDigitsAfterDecimal.Text = resources.GetString("lblDigitsAfterDecimal.Text")
        Me.lblDigitsAfterDecimal.TextAlign = CType(resources.GetObject("lblDigitsAfterDecimal.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDigitsAfterDecimal.Visible = CType(resources.GetObject("lblDigitsAfterDecimal.Visible"), Boolean)
        '
        'cboGroupDigits
        '
        Me.cboGroupDigits.AccessibleDescription = resources.GetString("cboGroupDigits.AccessibleDescription")
        Me.cboGroupDigits.AccessibleName = resources.GetString("cboGroupDigits.AccessibleName")
        Me.cboGroupDigits.Anchor = CType(resources.GetObject("cboGroupDigits.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboGroupDigits.BackgroundImage = CType(resources.GetObject("cboGroupDigits.BackgroundImage"), System.Drawing.Image)
        Me.cboGroupDigits.Dock = CType(resources.GetObject("cboGroupDigits.Dock"), System.Windows.Forms.DockStyle)
        Me.cboGroupDigits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupDigits.Enabled = CType(resources.GetObject("cboGroupDigits.Enabled"), Boolean)
        Me.cboGroupDigits.Font = CType(resources.GetObject("cboGroupDigits.Font"), System.Drawing.Font)
        Me.cboGroupDigits.ImeMode = CType(resources.GetObject("cboGroupDigits.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboGroupDigits.IntegralHeight = CType(resources.GetObject("cboGroupDigits.IntegralHeight"), Boolean)
        Me.cboGroupDigits.ItemHeight = CType(resources.GetObject("cboGroupDigits.ItemHeight"), Integer)
        Me.cboGroupDigits.Location = CType(resources.GetObject("cboGroupDigits.Location"), System.Drawing.Point)
        Me.cboGroupDigits.MaxDropDownItems = CType(resources.GetObject("cboGroupDigits.MaxDropDownItems"), Integer)
        Me.cboGroupDigits.MaxLength = CType(resources.GetObject("cboGroupDigits.MaxLength"), Integer)
        Me.cboGroupDigits.Name = "cboGroupDigits"
        Me.cboGroupDigits.RightToLeft = CType(resources.GetObject("cboGroupDigits.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboGroupDigits.Size = CType(resources.GetObject("cboGroupDigits.Size"), System.Drawing.Size)
        Me.cboGroupDigits.TabIndex = CType(resources.GetObject("cboGroupDigits.TabIndex"), Integer)
        Me.cboGroupDigits.Text = resources.GetString("cboGroupDigits.Text")
        Me.cboGroupDigits.Visible = CType(resources.GetObject("cboGroupDigits.Visible"), Boolean)
        '
        'lblNegativeNumbers
        '
        Me.lblNegativeNumbers.AccessibleDescription = resources.GetString("lblNegativeNumbers.AccessibleDescription")
        Me.lblNegativeNumbers.AccessibleName = resources.GetString("lblNegativeNumbers.AccessibleName")
        Me.lblNegativeNumbers.Anchor = CType(resources.GetObject("lblNegativeNumbers.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNegativeNumbers.AutoSize = CType(resources.GetObject("lblNegativeNumbers.AutoSize"), Boolean)
        Me.lblNegativeNumbers.Dock = CType(resources.GetObject("lblNegativeNumbers.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNegativeNumbers.Enabled = CType(resources.GetObject("lblNegativeNumbers.Enabled"), Boolean)
        Me.lblNegativeNumbers.Font = CType(resources.GetObject("lblNegativeNumbers.Font"), System.Drawing.Font)
        Me.lblNegativeNumbers.Image = CType(resources.GetObject("lblNegativeNumbers.Image"), System.Drawing.Image)
        Me.lblNegativeNumbers.ImageAlign = CType(resources.GetObject("lblNegativeNumbers.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNegativeNumbers.ImageIndex = CType(resources.GetObject("lblNegativeNumbers.ImageIndex"), Integer)
        Me.lblNegativeNumbers.ImeMode = CType(resources.GetObject("lblNegativeNumbers.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNegativeNumbers.Location = CType(resources.GetObject("lblNegativeNumbers.Location"), System.Drawing.Point)
        Me.lblNegativeNumbers.Name = "lblNegativeNumbers"
        Me.lblNegativeNumbers.RightToLeft = CType(resources.GetObject("lblNegativeNumbers.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNegativeNumbers.Size = CType(resources.GetObject("lblNegativeNumbers.Size"), System.Drawing.Size)
        Me.lblNegativeNumbers.TabIndex = CType(resources.GetObject("lblNegativeNumbers.TabIndex"), Integer)
        Me.lblNegativeNumbers.Text = resources.GetString("lblNegativeNumbers.Text")
        Me.lblNegativeNumbers.TextAlign = CType(resources.GetObject("lblNegativeNumbers.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNegativeNumbers.Visible = CType(resources.GetObject("lblNegativeNumbers.Visible"), Boolean)
        '
        'lblGroupDigits
        '
        Me.lblGroupDigits.AccessibleDescription = resources.GetString("lblGroupDigits.AccessibleDescription")
        Me.lblGroupDigits.AccessibleName = resources.GetString("lblGroupDigits.AccessibleName")
        Me.lblGroupDigits.Anchor = CType(resources.GetObject("lblGroupDigits.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGroupDigits.AutoSize = CType(resources.GetObject("lblGroupDigits.AutoSize"), Boolean)
        Me.lblGroupDigits.Dock = CType(resources.GetObject("lblGroupDigits.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGroupDigits.Enabled = CType(resources.GetObject("lblGroupDigits.Enabled"), Boolean)
        Me.lblGroupDigits.Font = CType(resources.GetObject("lblGroupDigits.Font"), System.Drawing.Font)
        Me.lblGroupDigits.Image = CType(resources.GetObject("lblGroupDigits.Image"), System.Drawing.Image)
        Me.lblGroupDigits.ImageAlign = CType(resources.GetObject("lblGroupDigits.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupDigits.ImageIndex = CType(resources.GetObject("lblGroupDigits.ImageIndex"), Integer)
        Me.lblGroupDigits.ImeMode = CType(resources.GetObject("lblGroupDigits.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGroupDigits.Location = CType(resources.GetObject("lblGroupDigits.Location"), System.Drawing.Point)
        Me.lblGroupDigits.Name = "lblGroupDigits"
        Me.lblGroupDigits.RightToLeft = CType(resources.GetObject("lblGroupDigits.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGroupDigits.Size = CType(resources.GetObject("lblGroupDigits.Size"), System.Drawing.Size)
        Me.lblGroupDigits.TabIndex = CType(resources.GetObject("lblGroupDigits.TabIndex"), Integer)
        Me.lblGroupDigits.Text = resources.GetString("lblGroupDigits.Text")
        Me.lblGroupDigits.TextAlign = CType(resources.GetObject("lblGroupDigits.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupDigits.Visible = CType(resources.GetObject("lblGroupDigits.Visible"), Boolean)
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
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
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
        Me.cmdCancel.Visible = CType(resources.GetObject("cmdCancel.Visible"), Boolean)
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
        Me.tabOptions.Controls.Add(Me.tbpOptions)
        Me.tabOptions.Controls.Add(Me.tbpPlot)
        Me.tabOptions.Controls.Add(Me.tbpReport)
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
        Me.tbpData.Controls.Add(Me.grpSelection)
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
        Me.tbpData.ToolTipText = resources.GetString("tbpData.ToolTipText")
        Me.tbpData.Visible = CType(resources.GetObject("tbpData.Visible"), Boolean)
        '
        'grpSelection
        '
        Me.grpSelection.AccessibleDescription = resources.GetString("grpSelection.AccessibleDescription")
        Me.grpSelection.AccessibleName = resources.GetString("grpSelection.AccessibleName")
        Me.grpSelection.Anchor = CType(resources.GetObject("grpSelection.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSelection.BackgroundImage = CType(resources.GetObject("grpSelection.BackgroundImage"), System.Drawing.Image)
        Me.grpSelection.Controls.Add(Me.lstData)
        Me.grpSelection.Controls.Add(Me.cmdInsertData)
        Me.grpSelection.Dock = CType(resources.GetObject("grpSelection.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSelection.Enabled = CType(resources.GetObject("grpSelection.Enabled"), Boolean)
        Me.grpSelection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSelection.Font = CType(resources.GetObject("grpSelection.Font"), System.Drawing.Font)
        Me.grpSelection.ImeMode = CType(resources.GetObject("grpSelection.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSelection.Location = CType(resources.GetObject("grpSelection.Location"), System.Drawing.Point)
        Me.grpSelection.Name = "grpSelection"
        Me.grpSelection.RightToLeft = CType(resources.GetObject("grpSelection.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSelection.Size = CType(resources.GetObject("grpSelection.Size"), System.Drawing.Size)
        Me.grpSelection.TabIndex = CType(resources.GetObject("grpSelection.TabIndex"), Integer)
        Me.grpSelection.TabStop = False
        Me.grpSelection.Text = resources.GetString("grpSelection.Text")
        Me.grpSelection.Visible = CType(resources.GetObject("grpSelection.Visible"), Boolean)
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
        'tbpOptions
        '
        Me.tbpOptions.AccessibleDescription = resources.GetString("tbpOptions.AccessibleDescription")
        Me.tbpOptions.AccessibleName = resources.GetString("tbpOptions.AccessibleName")
        Me.tbpOptions.Anchor = CType(resources.GetObject("tbpOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOptions.AutoScroll = CType(resources.GetObject("tbpOptions.AutoScroll"), Boolean)
        Me.tbpOptions.AutoScrollMargin = CType(resources.GetObject("tbpOptions.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOptions.AutoScrollMinSize = CType(resources.GetObject("tbpOptions.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOptions.BackColor = System.Drawing.SystemColors.Control
        Me.tbpOptions.BackgroundImage = CType(resources.GetObject("tbpOptions.BackgroundImage"), System.Drawing.Image)
        Me.tbpOptions.Controls.Add(Me.grpMisplacedData)
        Me.tbpOptions.Dock = CType(resources.GetObject("tbpOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOptions.Enabled = CType(resources.GetObject("tbpOptions.Enabled"), Boolean)
        Me.tbpOptions.Font = CType(resources.GetObject("tbpOptions.Font"), System.Drawing.Font)
        Me.tbpOptions.ImageIndex = CType(resources.GetObject("tbpOptions.ImageIndex"), Integer)
        Me.tbpOptions.ImeMode = CType(resources.GetObject("tbpOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOptions.Location = CType(resources.GetObject("tbpOptions.Location"), System.Drawing.Point)
        Me.tbpOptions.Name = "tbpOptions"
        Me.tbpOptions.RightToLeft = CType(resources.GetObject("tbpOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpOptions.Size = CType(resources.GetObject("tbpOptions.Size"), System.Drawing.Size)
        Me.tbpOptions.TabIndex = CType(resources.GetObject("tbpOptions.TabIndex"), Integer)
        Me.tbpOptions.Text = resources.GetString("tbpOptions.Text")
        Me.tbpOptions.ToolTipText = resources.GetString("tbpOptions.ToolTipText")
        Me.tbpOptions.Visible = CType(resources.GetObject("tbpOptions.Visible"), Boolean)
        '
        'grpMisplacedData
        '
        Me.grpMisplacedData.AccessibleDescription = resources.GetString("grpMisplacedData.AccessibleDescription")
        Me.grpMisplacedData.AccessibleName = resources.GetString("grpMisplacedData.AccessibleName")
        Me.grpMisplacedData.Anchor = CType(resources.GetObject("grpMisplacedData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpMisplacedData.BackgroundImage = CType(resources.GetObject("grpMisplacedData.BackgroundImage"), System.Drawing.Image)
        Me.grpMisplacedData.Controls.Add(Me.chkExcludeEmptyGroup)
        Me.grpMisplacedData.Controls.Add(Me.chkIncludeMissingValue)
        Me.grpMisplacedData.Controls.Add(Me.chkIncludeErrorValue)
        Me.grpMisplacedData.Dock = CType(resources.GetObject("grpMisplacedData.Dock"), System.Windows.Forms.DockStyle)
        Me.grpMisplacedData.Enabled = CType(resources.GetObject("grpMisplacedData.Enabled"), Boolean)
        Me.grpMisplacedData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpMisplacedData.Font = CType(resources.GetObject("grpMisplacedData.Font"), System.Drawing.Font)
        Me.grpMisplacedData.ImeMode = CType(resources.GetObject("grpMisplacedData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpMisplacedData.Location = CType(resources.GetObject("grpMisplacedData.Location"), System.Drawing.Point)
        Me.grpMisplacedData.Name = "grpMisplacedData"
        Me.grpMisplacedData.RightToLeft = CType(resources.GetObject("grpMisplacedData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpMisplacedData.Size = CType(resources.GetObject("grpMisplacedData.Size"), System.Drawing.Size)
        Me.grpMisplacedData.TabIndex = CType(resources.GetObject("grpMisplacedData.TabIndex"), Integer)
        Me.grpMisplacedData.TabStop = False
        Me.grpMisplacedData.Text = resources.GetString("grpMisplacedData.Text")
        Me.grpMisplacedData.Visible = CType(resources.GetObject("grpMisplacedData.Visible"), Boolean)
        '
        'chkExcludeEmptyGroup
        '
        Me.chkExcludeEmptyGroup.AccessibleDescription = resources.GetString("chkExcludeEmptyGroup.AccessibleDescription")
        Me.chkExcludeEmptyGroup.AccessibleName = resources.GetString("chkExcludeEmptyGroup.AccessibleName")
        Me.chkExcludeEmptyGroup.Anchor = CType(resources.GetObject("chkExcludeEmptyGroup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkExcludeEmptyGroup.Appearance = CType(resources.GetObject("chkExcludeEmptyGroup.Appearance"), System.Windows.Forms.Appearance)
        Me.chkExcludeEmptyGroup.BackgroundImage = CType(resources.GetObject("chkExcludeEmptyGroup.BackgroundImage"), System.Drawing.Image)
        Me.chkExcludeEmptyGroup.CheckAlign = CType(resources.GetObject("chkExcludeEmptyGroup.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkExcludeEmptyGroup.Dock = CType(resources.GetObject("chkExcludeEmptyGroup.Dock"), System.Windows.Forms.DockStyle)
        Me.chkExcludeEmptyGroup.Enabled = CType(resources.GetObject("chkExcludeEmptyGroup.Enabled"), Boolean)
        Me.chkExcludeEmptyGroup.FlatStyle = CType(resources.GetObject("chkExcludeEmptyGroup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkExcludeEmptyGroup.Font = CType(resources.GetObject("chkExcludeEmptyGroup.Font"), System.Drawing.Font)
        Me.chkExcludeEmptyGroup.Image = CType(resources.GetObject("chkExcludeEmptyGroup.Image"), System.Drawing.Image)
        Me.chkExcludeEmptyGroup.ImageAlign = CType(resources.GetObject("chkExcludeEmptyGroup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkExcludeEmptyGroup.ImageIndex = CType(resources.GetObject("chkExcludeEmptyGroup.ImageIndex"), Integer)
        Me.chkExcludeEmptyGroup.ImeMode = CType(resources.GetObject("chkExcludeEmptyGroup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkExcludeEmptyGroup.Location = CType(resources.GetObject("chkExcludeEmptyGroup.Location"), System.Drawing.Point)
        Me.chkExcludeEmptyGroup.Name = "chkExcludeEmptyGroup"
        Me.chkExcludeEmptyGroup.RightToLeft = CType(resources.GetObject("chkExcludeEmptyGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkExcludeEmptyGroup.Size = CType(resources.GetObject("chkExcludeEmptyGroup.Size"), System.Drawing.Size)
        Me.chkExcludeEmptyGroup.TabIndex = CType(resources.GetObject("chkExcludeEmptyGroup.TabIndex"), Integer)
        Me.chkExcludeEmptyGroup.Text = resources.GetString("chkExcludeEmptyGroup.Text")
        Me.chkExcludeEmptyGroup.TextAlign = CType(resources.GetObject("chkExcludeEmptyGroup.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkExcludeEmptyGroup.Visible = CType(resources.GetObject("chkExcludeEmptyGroup.Visible"), Boolean)
        '
        'chkIncludeMissingValue
        '
        Me.chkIncludeMissingValue.AccessibleDescription = resources.GetString("chkIncludeMissingValue.AccessibleDescription")
        Me.chkIncludeMissingValue.AccessibleName = resources.GetString("chkIncludeMissingValue.AccessibleName")
        Me.chkIncludeMissingValue.Anchor = CType(resources.GetObject("chkIncludeMissingValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeMissingValue.Appearance = CType(resources.GetObject("chkIncludeMissingValue.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeMissingValue.BackgroundImage = CType(resources.GetObject("chkIncludeMissingValue.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeMissingValue.CheckAlign = CType(resources.GetObject("chkIncludeMissingValue.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeMissingValue.Checked = True
        Me.chkIncludeMissingValue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeMissingValue.Dock = CType(resources.GetObject("chkIncludeMissingValue.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeMissingValue.Enabled = CType(resources.GetObject("chkIncludeMissingValue.Enabled"), Boolean)
        Me.chkIncludeMissingValue.FlatStyle = CType(resources.GetObject("chkIncludeMissingValue.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeMissingValue.Font = CType(resources.GetObject("chkIncludeMissingValue.Font"), System.Drawing.Font)
        Me.chkIncludeMissingValue.Image = CType(resources.GetObject("chkIncludeMissingValue.Image"), System.Drawing.Image)
        Me.chkIncludeMissingValue.ImageAlign = CType(resources.GetObject("chkIncludeMissingValue.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeMissingValue.ImageIndex = CType(resources.GetObject("chkIncludeMissingValue.ImageIndex"), Integer)
        Me.chkIncludeMissingValue.ImeMode = CType(resources.GetObject("chkIncludeMissingValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIncludeMissingValue.Location = CType(resources.GetObject("chkIncludeMissingValue.Location"), System.Drawing.Point)
        Me.chkIncludeMissingValue.Name = "chkIncludeMissingValue"
        Me.chkIncludeMissingValue.RightToLeft = CType(resources.GetObject("chkIncludeMissingValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIncludeMissingValue.Size = CType(resources.GetObject("chkIncludeMissingValue.Size"), System.Drawing.Size)
        Me.chkIncludeMissingValue.TabIndex = CType(resources.GetObject("chkIncludeMissingValue.TabIndex"), Integer)
        Me.chkIncludeMissingValue.Text = resources.GetString("chkIncludeMissingValue.Text")
        Me.chkIncludeMissingValue.TextAlign = CType(resources.GetObject("chkIncludeMissingValue.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeMissingValue.Visible = CType(resources.GetObject("chkIncludeMissingValue.Visible"), Boolean)
        '
        'chkIncludeErrorValue
        '
        Me.chkIncludeErrorValue.AccessibleDescription = resources.GetString("chkIncludeErrorValue.AccessibleDescription")
        Me.chkIncludeErrorValue.AccessibleName = resources.GetString("chkIncludeErrorValue.AccessibleName")
        Me.chkIncludeErrorValue.Anchor = CType(resources.GetObject("chkIncludeErrorValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeErrorValue.Appearance = CType(resources.GetObject("chkIncludeErrorValue.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeErrorValue.BackgroundImage = CType(resources.GetObject("chkIncludeErrorValue.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeErrorValue.CheckAlign = CType(resources.GetObject("chkIncludeErrorValue.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeErrorValue.Dock = CType(resources.GetObject("chkIncludeErrorValue.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeErrorValue.Enabled = CType(resources.GetObject("chkIncludeErrorValue.Enabled"), Boolean)
        Me.chkIncludeErrorValue.FlatStyle = CType(resources.GetObject("chkIncludeErrorValue.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeErrorValue.Font = CType(resources.GetObject("chkIncludeErrorValue.Font"), System.Drawing.Font)
        Me.chkIncludeErrorValue.Image = CType(resources.GetObject("chkIncludeErrorValue.Image"), System.Drawing.Image)
        Me.chkIncludeErrorValue.ImageAlign = CType(resources.GetObject("chkIncludeErrorValue.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeErrorValue.ImageIndex = CType(resources.GetObject("chkIncludeErrorValue.ImageIndex"), Integer)
        Me.chkIncludeErrorValue.ImeMode = CType(resources.GetObject("chkIncludeErrorValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIncludeErrorValue.Location = CType(resources.GetObject("chkIncludeErrorValue.Location"), System.Drawing.Point)
        Me.chkIncludeErrorValue.Name = "chkIncludeErrorValue"
        Me.chkIncludeErrorValue.RightToLeft = CType(resources.GetObject("chkIncludeErrorValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIncludeErrorValue.Size = CType(resources.GetObject("chkIncludeErrorValue.Size"), System.Drawing.Size)
        Me.chkIncludeErrorValue.TabIndex = CType(resources.GetObject("chkIncludeErrorValue.TabIndex"), Integer)
        Me.chkIncludeErrorValue.Text = resources.GetString("chkIncludeErrorValue.Text")
        Me.chkIncludeErrorValue.TextAlign = CType(resources.GetObject("chkIncludeErrorValue.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeErrorValue.Visible = CType(resources.GetObject("chkIncludeErrorValue.Visible"), Boolean)
        '
        'tbpPlot
        '
        Me.tbpPlot.AccessibleDescription = resources.GetString("tbpPlot.AccessibleDescription")
        Me.tbpPlot.AccessibleName = resources.GetString("tbpPlot.AccessibleName")
        Me.tbpPlot.Anchor = CType(resources.GetObject("tbpPlot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpPlot.AutoScroll = CType(resources.GetObject("tbpPlot.AutoScroll"), Boolean)
        Me.tbpPlot.AutoScrollMargin = CType(resources.GetObject("tbpPlot.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpPlot.AutoScrollMinSize = CType(resources.GetObject("tbpPlot.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpPlot.BackColor = System.Drawing.SystemColors.Control
        Me.tbpPlot.BackgroundImage = CType(resources.GetObject("tbpPlot.BackgroundImage"), System.Drawing.Image)
        Me.tbpPlot.Controls.Add(Me.grpChartType)
        Me.tbpPlot.Controls.Add(Me.grpAxis)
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
        Me.tbpPlot.ToolTipText = resources.GetString("tbpPlot.ToolTipText")
        Me.tbpPlot.Visible = CType(resources.GetObject("tbpPlot.Visible"), Boolean)
        '
        'grpChartType
        '
        Me.grpChartType.AccessibleDescription = resources.GetString("grpChartType.AccessibleDescription")
        Me.grpChartType.AccessibleName = resources.GetString("grpChartType.AccessibleName")
        Me.grpChartType.Anchor = CType(resources.GetObject("grpChartType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpChartType.BackgroundImage = CType(resources.GetObject("grpChartType.BackgroundImage"), System.Drawing.Image)
        Me.grpChartType.Controls.Add(Me.rdbPlotNone)
        Me.grpChartType.Controls.Add(Me.rdbPlotBar)
        Me.grpChartType.Controls.Add(Me.rdbPlotLine)
        Me.grpChartType.Dock = CType(resources.GetObject("grpChartType.Dock"), System.Windows.Forms.DockStyle)
        Me.grpChartType.Enabled = CType(resources.GetObject("grpChartType.Enabled"), Boolean)
        Me.grpChartType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpChartType.Font = CType(resources.GetObject("grpChartType.Font"), System.Drawing.Font)
        Me.grpChartType.ImeMode = CType(resources.GetObject("grpChartType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpChartType.Location = CType(resources.GetObject("grpChartType.Location"), System.Drawing.Point)
        Me.grpChartType.Name = "grpChartType"
        Me.grpChartType.RightToLeft = CType(resources.GetObject("grpChartType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpChartType.Size = CType(resources.GetObject("grpChartType.Size"), System.Drawing.Size)
        Me.grpChartType.TabIndex = CType(resources.GetObject("grpChartType.TabIndex"), Integer)
        Me.grpChartType.TabStop = False
        Me.grpChartType.Text = resources.GetString("grpChartType.Text")
        Me.grpChartType.Visible = CType(resources.GetObject("grpChartType.Visible"), Boolean)
        '
        'rdbPlotNone
        '
        Me.rdbPlotNone.AccessibleDescription = resources.GetString("rdbPlotNone.AccessibleDescription")
        Me.rdbPlotNone.AccessibleName = resources.GetString("rdbPlotNone.AccessibleName")
        Me.rdbPlotNone.Anchor = CType(resources.GetObject("rdbPlotNone.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotNone.Appearance = CType(resources.GetObject("rdbPlotNone.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotNone.BackgroundImage = CType(resources.GetObject("rdbPlotNone.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotNone.CheckAlign = CType(resources.GetObject("rdbPlotNone.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotNone.Checked = True
        Me.rdbPlotNone.Dock = CType(resources.GetObject("rdbPlotNone.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotNone.Enabled = CType(resources.GetObject("rdbPlotNone.Enabled"), Boolean)
        Me.rdbPlotNone.FlatStyle = CType(resources.GetObject("rdbPlotNone.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotNone.Font = CType(resources.GetObject("rdbPlotNone.Font"), System.Drawing.Font)
        Me.rdbPlotNone.Image = CType(resources.GetObject("rdbPlotNone.Image"), System.Drawing.Image)
        Me.rdbPlotNone.ImageAlign = CType(resources.GetObject("rdbPlotNone.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotNone.ImageIndex = CType(resources.GetObject("rdbPlotNone.ImageIndex"), Integer)
        Me.rdbPlotNone.ImeMode = CType(resources.GetObject("rdbPlotNone.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotNone.Location = CType(resources.GetObject("rdbPlotNone.Location"), System.Drawing.Point)
        Me.rdbPlotNone.Name = "rdbPlotNone"
        Me.rdbPlotNone.RightToLeft = CType(resources.GetObject("rdbPlotNone.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotNone.Size = CType(resources.GetObject("rdbPlotNone.Size"), System.Drawing.Size)
        Me.rdbPlotNone.TabIndex = CType(resources.GetObject("rdbPlotNone.TabIndex"), Integer)
        Me.rdbPlotNone.TabStop = True
        Me.rdbPlotNone.Text = resources.GetString("rdbPlotNone.Text")
        Me.rdbPlotNone.TextAlign = CType(resources.GetObject("rdbPlotNone.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotNone.Visible = CType(resources.GetObject("rdbPlotNone.Visible"), Boolean)
        '
        'rdbPlotBar
        '
        Me.rdbPlotBar.AccessibleDescription = resources.GetString("rdbPlotBar.AccessibleDescription")
        Me.rdbPlotBar.AccessibleName = resources.GetString("rdbPlotBar.AccessibleName")
        Me.rdbPlotBar.Anchor = CType(resources.GetObject("rdbPlotBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotBar.Appearance = CType(resources.GetObject("rdbPlotBar.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotBar.BackgroundImage = CType(resources.GetObject("rdbPlotBar.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotBar.CheckAlign = CType(resources.GetObject("rdbPlotBar.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotBar.Dock = CType(resources.GetObject("rdbPlotBar.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotBar.Enabled = CType(resources.GetObject("rdbPlotBar.Enabled"), Boolean)
        Me.rdbPlotBar.FlatStyle = CType(resources.GetObject("rdbPlotBar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotBar.Font = CType(resources.GetObject("rdbPlotBar.Font"), System.Drawing.Font)
        Me.rdbPlotBar.Image = CType(resources.GetObject("rdbPlotBar.Image"), System.Drawing.Image)
        Me.rdbPlotBar.ImageAlign = CType(resources.GetObject("rdbPlotBar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotBar.ImageIndex = CType(resources.GetObject("rdbPlotBar.ImageIndex"), Integer)
        Me.rdbPlotBar.ImeMode = CType(resources.GetObject("rdbPlotBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotBar.Location = CType(resources.GetObject("rdbPlotBar.Location"), System.Drawing.Point)
        Me.rdbPlotBar.Name = "rdbPlotBar"
        Me.rdbPlotBar.RightToLeft = CType(resources.GetObject("rdbPlotBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotBar.Size = CType(resources.GetObject("rdbPlotBar.Size"), System.Drawing.Size)
        Me.rdbPlotBar.TabIndex = CType(resources.GetObject("rdbPlotBar.TabIndex"), Integer)
        Me.rdbPlotBar.Text = resources.GetString("rdbPlotBar.Text")
        Me.rdbPlotBar.TextAlign = CType(resources.GetObject("rdbPlotBar.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotBar.Visible = CType(resources.GetObject("rdbPlotBar.Visible"), Boolean)
        '
        'rdbPlotLine
        '
        Me.rdbPlotLine.AccessibleDescription = resources.GetString("rdbPlotLine.AccessibleDescription")
        Me.rdbPlotLine.AccessibleName = resources.GetString("rdbPlotLine.AccessibleName")
        Me.rdbPlotLine.Anchor = CType(resources.GetObject("rdbPlotLine.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotLine.Appearance = CType(resources.GetObject("rdbPlotLine.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotLine.BackgroundImage = CType(resources.GetObject("rdbPlotLine.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotLine.CheckAlign = CType(resources.GetObject("rdbPlotLine.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotLine.Dock = CType(resources.GetObject("rdbPlotLine.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotLine.Enabled = CType(resources.GetObject("rdbPlotLine.Enabled"), Boolean)
        Me.rdbPlotLine.FlatStyle = CType(resources.GetObject("rdbPlotLine.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotLine.Font = CType(resources.GetObject("rdbPlotLine.Font"), System.Drawing.Font)
        Me.rdbPlotLine.Image = CType(resources.GetObject("rdbPlotLine.Image"), System.Drawing.Image)
        Me.rdbPlotLine.ImageAlign = CType(resources.GetObject("rdbPlotLine.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotLine.ImageIndex = CType(resources.GetObject("rdbPlotLine.ImageIndex"), Integer)
        Me.rdbPlotLine.ImeMode = CType(resources.GetObject("rdbPlotLine.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotLine.Location = CType(resources.GetObject("rdbPlotLine.Location"), System.Drawing.Point)
        Me.rdbPlotLine.Name = "rdbPlotLine"
        Me.rdbPlotLine.RightToLeft = CType(resources.GetObject("rdbPlotLine.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotLine.Size = CType(resources.GetObject("rdbPlotLine.Size"), System.Drawing.Size)
        Me.rdbPlotLine.TabIndex = CType(resources.GetObject("rdbPlotLine.TabIndex"), Integer)
        Me.rdbPlotLine.Text = resources.GetString("rdbPlotLine.Text")
        Me.rdbPlotLine.TextAlign = CType(resources.GetObject("rdbPlotLine.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotLine.Visible = CType(resources.GetObject("rdbPlotLine.Visible"), Boolean)
        '
        'grpAxis
        '
        Me.grpAxis.AccessibleDescription = resources.GetString("grpAxis.AccessibleDescription")
        Me.grpAxis.AccessibleName = resources.GetString("grpAxis.AccessibleName")
        Me.grpAxis.Anchor = CType(resources.GetObject("grpAxis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpAxis.BackgroundImage = CType(resources.GetObject("grpAxis.BackgroundImage"), System.Drawing.Image)
        Me.grpAxis.Controls.Add(Me.rdbPlotCount)
        Me.grpAxis.Controls.Add(Me.rdbPlotPercent)
        Me.grpAxis.Dock = CType(resources.GetObject("grpAxis.Dock"), System.Windows.Forms.DockStyle)
        Me.grpAxis.Enabled = CType(resources.GetObject("grpAxis.Enabled"), Boolean)
        Me.grpAxis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAxis.Font = CType(resources.GetObject("grpAxis.Font"), System.Drawing.Font)
        Me.grpAxis.ImeMode = CType(resources.GetObject("grpAxis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpAxis.Location = CType(resources.GetObject("grpAxis.Location"), System.Drawing.Point)
        Me.grpAxis.Name = "grpAxis"
        Me.grpAxis.RightToLeft = CType(resources.GetObject("grpAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpAxis.Size = CType(resources.GetObject("grpAxis.Size"), System.Drawing.Size)
        Me.grpAxis.TabIndex = CType(resources.GetObject("grpAxis.TabIndex"), Integer)
        Me.grpAxis.TabStop = False
        Me.grpAxis.Text = resources.GetString("grpAxis.Text")
        Me.grpAxis.Visible = CType(resources.GetObject("grpAxis.Visible"), Boolean)
        '
        'rdbPlotCount
        '
        Me.rdbPlotCount.AccessibleDescription = resources.GetString("rdbPlotCount.AccessibleDescription")
        Me.rdbPlotCount.AccessibleName = resources.GetString("rdbPlotCount.AccessibleName")
        Me.rdbPlotCount.Anchor = CType(resources.GetObject("rdbPlotCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotCount.Appearance = CType(resources.GetObject("rdbPlotCount.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotCount.BackgroundImage = CType(resources.GetObject("rdbPlotCount.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotCount.CheckAlign = CType(resources.GetObject("rdbPlotCount.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotCount.Checked = True
        Me.rdbPlotCount.Dock = CType(resources.GetObject("rdbPlotCount.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotCount.Enabled = CType(resources.GetObject("rdbPlotCount.Enabled"), Boolean)
        Me.rdbPlotCount.FlatStyle = CType(resources.GetObject("rdbPlotCount.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotCount.Font = CType(resources.GetObject("rdbPlotCount.Font"), System.Drawing.Font)
        Me.rdbPlotCount.Image = CType(resources.GetObject("rdbPlotCount.Image"), System.Drawing.Image)
        Me.rdbPlotCount.ImageAlign = CType(resources.GetObject("rdbPlotCount.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotCount.ImageIndex = CType(resources.GetObject("rdbPlotCount.ImageIndex"), Integer)
        Me.rdbPlotCount.ImeMode = CType(resources.GetObject("rdbPlotCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotCount.Location = CType(resources.GetObject("rdbPlotCount.Location"), System.Drawing.Point)
        Me.rdbPlotCount.Name = "rdbPlotCount"
        Me.rdbPlotCount.RightToLeft = CType(resources.GetObject("rdbPlotCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotCount.Size = CType(resources.GetObject("rdbPlotCount.Size"), System.Drawing.Size)
        Me.rdbPlotCount.TabIndex = CType(resources.GetObject("rdbPlotCount.TabIndex"), Integer)
        Me.rdbPlotCount.TabStop = True
        Me.rdbPlotCount.Text = resources.GetString("rdbPlotCount.Text")
        Me.rdbPlotCount.TextAlign = CType(resources.GetObject("rdbPlotCount.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotCount.Visible = CType(resources.GetObject("rdbPlotCount.Visible"), Boolean)
        '
        'rdbPlotPercent
        '
        Me.rdbPlotPercent.AccessibleDescription = resources.GetString("rdbPlotPercent.AccessibleDescription")
        Me.rdbPlotPercent.AccessibleName = resources.GetString("rdbPlotPercent.AccessibleName")
        Me.rdbPlotPercent.Anchor = CType(resources.GetObject("rdbPlotPercent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotPercent.Appearance = CType(resources.GetObject("rdbPlotPercent.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotPercent.BackgroundImage = CType(resources.GetObject("rdbPlotPercent.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotPercent.CheckAlign = CType(resources.GetObject("rdbPlotPercent.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotPercent.Dock = CType(resources.GetObject("rdbPlotPercent.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotPercent.Enabled = CType(resources.GetObject("rdbPlotPercent.Enabled"), Boolean)
        Me.rdbPlotPercent.FlatStyle = CType(resources.GetObject("rdbPlotPercent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotPercent.Font = CType(resources.GetObject("rdbPlotPercent.Font"), System.Drawing.Font)
        Me.rdbPlotPercent.Image = CType(resources.GetObject("rdbPlotPercent.Image"), System.Drawing.Image)
        Me.rdbPlotPercent.ImageAlign = CType(resources.GetObject("rdbPlotPercent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotPercent.ImageIndex = CType(resources.GetObject("rdbPlotPercent.ImageIndex"), Integer)
        Me.rdbPlotPercent.ImeMode = CType(resources.GetObject("rdbPlotPercent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotPercent.Location = CType(resources.GetObject("rdbPlotPercent.Location"), System.Drawing.Point)
        Me.rdbPlotPercent.Name = "rdbPlotPercent"
        Me.rdbPlotPercent.RightToLeft = CType(resources.GetObject("rdbPlotPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotPercent.Size = CType(resources.GetObject("rdbPlotPercent.Size"), System.Drawing.Size)
        Me.rdbPlotPercent.TabIndex = CType(resources.GetObject("rdbPlotPercent.TabIndex"), Integer)
        Me.rdbPlotPercent.Text = resources.GetString("rdbPlotPercent.Text")
        Me.rdbPlotPercent.TextAlign = CType(resources.GetObject("rdbPlotPercent.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotPercent.Visible = CType(resources.GetObject("rdbPlotPercent.Visible"), Boolean)
        '
        'tbpReport
        '
        Me.tbpReport.AccessibleDescription = resources.GetString("tbpReport.AccessibleDescription")
        Me.tbpReport.AccessibleName = resources.GetString("tbpReport.AccessibleName")
        Me.tbpReport.Anchor = CType(resources.GetObject("tbpReport.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpReport.AutoScroll = CType(resources.GetObject("tbpReport.AutoScroll"), Boolean)
        Me.tbpReport.AutoScrollMargin = CType(resources.GetObject("tbpReport.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpReport.AutoScrollMinSize = CType(resources.GetObject("tbpReport.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpReport.BackgroundImage = CType(resources.GetObject("tbpReport.BackgroundImage"), System.Drawing.Image)
        Me.tbpReport.Controls.Add(Me.exbReport)
        Me.tbpReport.Dock = CType(resources.GetObject("tbpReport.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpReport.Enabled = CType(resources.GetObject("tbpReport.Enabled"), Boolean)
        Me.tbpReport.Font = CType(resources.GetObject("tbpReport.Font"), System.Drawing.Font)
        Me.tbpReport.ImageIndex = CType(resources.GetObject("tbpReport.ImageIndex"), Integer)
        Me.tbpReport.ImeMode = CType(resources.GetObject("tbpReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpReport.Location = CType(resources.GetObject("tbpReport.Location"), System.Drawing.Point)
        Me.tbpReport.Name = "tbpReport"
        Me.tbpReport.RightToLeft = CType(resources.GetObject("tbpReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpReport.Size = CType(resources.GetObject("tbpReport.Size"), System.Drawing.Size)
        Me.tbpReport.TabIndex = CType(resources.GetObject("tbpReport.TabIndex"), Integer)
        Me.tbpReport.Text = resources.GetString("tbpReport.Text")
        Me.tbpReport.ToolTipText = resources.GetString("tbpReport.ToolTipText")
        Me.tbpReport.Visible = CType(resources.GetObject("tbpReport.Visible"), Boolean)
        '
        'exbReport
        '
        Me.exbReport.AccessibleDescription = resources.GetString("exbReport.AccessibleDescription")
        Me.exbReport.AccessibleName = resources.GetString("exbReport.AccessibleName")
        Me.exbReport.Anchor = CType(resources.GetObject("exbReport.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbReport.Controls.Add(Me.exbReportWindow)
        Me.exbReport.Controls.Add(Me.exbReportRegional)
        Me.exbReport.Dock = CType(resources.GetObject("exbReport.Dock"), System.Windows.Forms.DockStyle)
        Me.exbReport.Enabled = CType(resources.GetObject("exbReport.Enabled"), Boolean)
        Me.exbReport.Font = CType(resources.GetObject("exbReport.Font"), System.Drawing.Font)
        UltraExplorerBarGroup1.Container = Me.exbReportWindow
        UltraExplorerBarGroup1.Key = "grpWindow"
        UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup2.Container = Me.exbReportRegional
        UltraExplorerBarGroup2.Key = "grpRegionalOption"
        UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        Me.exbReport.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Me.exbReport.GroupSettings.AppearancesSmall.Appearance = Appearance1
        Me.exbReport.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.exbReport.ImeMode = CType(resources.GetObject("exbReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReport.Location = CType(resources.GetObject("exbReport.Location"), System.Drawing.Point)
        Me.exbReport.Name = "exbReport"
        Me.exbReport.RightToLeft = CType(resources.GetObject("exbReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReport.ShowDefaultContextMenu = False
        Me.exbReport.Size = CType(resources.GetObject("exbReport.Size"), System.Drawing.Size)
        Me.exbReport.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.exbReport.TabIndex = CType(resources.GetObject("exbReport.TabIndex"), Integer)
        Me.exbReport.Visible = CType(resources.GetObject("exbReport.Visible"), Boolean)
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
        Me.lstVariable.Visible = CType(resources.GetObject("lstVariable.Visible"), Boolean)
        '
        'frmSummaryFreq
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
        Me.Controls.Add(Me.lstVariable)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tabOptions)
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
        Me.Name = "frmSummaryFreq"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.exbReportWindow.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpFormatTab.ResumeLayout(False)
        Me.exbReportRegional.ResumeLayout(False)
        Me.grpFormatNum.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        Me.grpSelection.ResumeLayout(False)
        Me.tbpOptions.ResumeLayout(False)
        Me.grpMisplacedData.ResumeLayout(False)
        Me.tbpPlot.ResumeLayout(False)
        Me.grpChartType.ResumeLayout(False)
        Me.grpAxis.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
