Partial Public Class frmSummaryDesc
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryDesc))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.tbpPlot = New System.Windows.Forms.TabPage
        Me.grpPlot = New System.Windows.Forms.GroupBox
        Me.chkBoxplot = New System.Windows.Forms.CheckBox
        Me.chkErrorBar = New System.Windows.Forms.CheckBox
        Me.grpPlotOptions = New System.Windows.Forms.GroupBox
        Me.cboOrientation = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboMeanOption = New System.Windows.Forms.ComboBox
        Me.lblAutoError = New System.Windows.Forms.Label
        Me.txtMultiplier = New System.Windows.Forms.TextBox
        Me.lblMultiplier = New System.Windows.Forms.Label
        Me.chkShowLines = New System.Windows.Forms.CheckBox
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
        Me.tbpHypothesis.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpHypothesis)
        Me.tabOptions.Controls.Add(Me.tbpStatistics)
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
        'tbpHypothesis
        '
        Me.tbpHypothesis.AccessibleDescription = resources.GetString("tbpHypothesis.AccessibleDescription")
        Me.tbpHypothesis.AccessibleName = resources.GetString("tbpHypothesis.AccessibleName")
        Me.tbpHypothesis.Anchor = CType(resources.GetObject("tbpHypothesis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpHypothesis.AutoScroll = CType(resources.GetObject("tbpHypothesis.AutoScroll"), Boolean)
        Me.tbpHypothesis.AutoScrollMargin = CType(resources.GetObject("tbpHypothesis.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpHypothesis.AutoScrollMinSize = CType(resources.GetObject("tbpHypothesis.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpHypothesis.BackgroundImage = CType(resources.GetObject("tbpHypothesis.BackgroundImage"), System.Drawing.Image)
        Me.tbpHypothesis.Controls.Add(Me.grpLevel)
        Me.tbpHypothesis.Controls.Add(Me.grpHypothesis)
        Me.tbpHypothesis.Dock = CType(resources.GetObject("tbpHypothesis.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpHypothesis.Enabled = CType(resources.GetObject("tbpHypothesis.Enabled"), Boolean)
        Me.tbpHypothesis.Font = CType(resources.GetObject("tbpHypothesis.Font"), System.Drawing.Font)
        Me.tbpHypothesis.ImageIndex = CType(resources.GetObject("tbpHypothesis.ImageIndex"), Integer)
        Me.tbpHypothesis.ImeMode = CType(resources.GetObject("tbpHypothesis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpHypothesis.Location = CType(resources.GetObject("tbpHypothesis.Location"), System.Drawing.Point)
        Me.tbpHypothesis.Name = "tbpHypothesis"
        Me.tbpHypothesis.RightToLeft = CType(resources.GetObject("tbpHypothesis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpHypothesis.Size = CType(resources.GetObject("tbpHypothesis.Size"), System.Drawing.Size)
        Me.tbpHypothesis.TabIndex = CType(resources.GetObject("tbpHypothesis.TabIndex"), Integer)
        Me.tbpHypothesis.Text = resources.GetString("tbpHypothesis.Text")
        Me.tbpHypothesis.ToolTipText = resources.GetString("tbpHypothesis.ToolTipText")
        Me.tbpHypothesis.Visible = CType(resources.GetObject("tbpHypothesis.Visible"), Boolean)
        '
        'grpLevel
        '
        Me.grpLevel.AccessibleDescription = resources.GetString("grpLevel.AccessibleDescription")
        Me.grpLevel.AccessibleName = resources.GetString("grpLevel.AccessibleName")
        Me.grpLevel.Anchor = CType(resources.GetObject("grpLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpLevel.BackgroundImage = CType(resources.GetObject("grpLevel.BackgroundImage"), System.Drawing.Image)
        Me.grpLevel.Controls.Add(Me.lblAlpha)
        Me.grpLevel.Controls.Add(Me.txtLevel)
        Me.grpLevel.Dock = CType(resources.GetObject("grpLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.grpLevel.Enabled = CType(resources.GetObject("grpLevel.Enabled"), Boolean)
        Me.grpLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLevel.Font = CType(resources.GetObject("grpLevel.Font"), System.Drawing.Font)
        Me.grpLevel.ImeMode = CType(resources.GetObject("grpLevel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpLevel.Location = CType(resources.GetObject("grpLevel.Location"), System.Drawing.Point)
        Me.grpLevel.Name = "grpLevel"
        Me.grpLevel.RightToLeft = CType(resources.GetObject("grpLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpLevel.Size = CType(resources.GetObject("grpLevel.Size"), System.Drawing.Size)
        Me.grpLevel.TabIndex = CType(resources.GetObject("grpLevel.TabIndex"), Integer)
        Me.grpLevel.TabStop = False
        Me.grpLevel.Text = resources.GetString("grpLevel.Text")
        Me.grpLevel.Visible = CType(resources.GetObject("grpLevel.Visible"), Boolean)
        '
        'lblAlpha
        '
        Me.lblAlpha.AccessibleDescription = resources.GetString("lblAlpha.AccessibleDescription")
        Me.lblAlpha.AccessibleName = resources.GetString("lblAlpha.AccessibleName")
        Me.lblAlpha.Anchor = CType(resources.GetObject("lblAlpha.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAlpha.AutoSize = CType(resources.GetObject("lblAlpha.AutoSize"), Boolean)
        Me.lblAlpha.Dock = CType(resources.GetObject("lblAlpha.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAlpha.Enabled = CType(resources.GetObject("lblAlpha.Enabled"), Boolean)
        Me.lblAlpha.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblAlpha.Font = CType(resources.GetObject("lblAlpha.Font"), System.Drawing.Font)
        Me.lblAlpha.Image = CType(resources.GetObject("lblAlpha.Image"), System.Drawing.Image)
        Me.lblAlpha.ImageAlign = CType(resources.GetObject("lblAlpha.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAlpha.ImageIndex = CType(resources.GetObject("lblAlpha.ImageIndex"), Integer)
        Me.lblAlpha.ImeMode = CType(resources.GetObject("lblAlpha.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAlpha.Location = CType(resources.GetObject("lblAlpha.Location"), System.Drawing.Point)
        Me.lblAlpha.Name = "lblAlpha"
        Me.lblAlpha.RightToLeft = CType(resources.GetObject("lblAlpha.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAlpha.Size = CType(resources.GetObject("lblAlpha.Size"), System.Drawing.Size)
        Me.lblAlpha.TabIndex = CType(resources.GetObject("lblAlpha.TabIndex"), Integer)
        Me.lblAlpha.Text = resources.GetString("lblAlpha.Text")
        Me.lblAlpha.TextAlign = CType(resources.GetObject("lblAlpha.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAlpha.Visible = CType(resources.GetObject("lblAlpha.Visible"), Boolean)
        '
        'txtLevel
        '
        Me.txtLevel.AccessibleDescription = resources.GetString("txtLevel.AccessibleDescription")
        Me.txtLevel.AccessibleName = resources.GetString("txtLevel.AccessibleName")
        Me.txtLevel.Anchor = CType(resources.GetObject("txtLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtLevel.AutoSize = CType(resources.GetObject("txtLevel.AutoSize"), Boolean)
        Me.txtLevel.BackgroundImage = CType(resources.GetObject("txtLevel.BackgroundImage"), System.Drawing.Image)
        Me.txtLevel.Dock = CType(resources.GetObject("txtLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.txtLevel.Enabled = CType(resources.GetObject("txtLevel.Enabled"), Boolean)
        Me.txtLevel.Font = CType(resources.GetObject("txtLevel.Font"), System.Drawing.Font)
        Me.txtLevel.ImeMode = CType(resources.GetObject("txtLevel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtLevel.Location = CType(resources.GetObject("txtLevel.Location"), System.Drawing.Point)
        Me.txtLevel.MaxLength = CType(resources.GetObject("txtLevel.MaxLength"), Integer)
        Me.txtLevel.Multiline = CType(resources.GetObject("txtLevel.Multiline"), Boolean)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.PasswordChar = CType(resources.GetObject("txtLevel.PasswordChar"), Char)
        Me.txtLevel.RightToLeft = CType(resources.GetObject("txtLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtLevel.ScrollBars = CType(resources.GetObject("txtLevel.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtLevel.Size = CType(resources.GetObject("txtLevel.Size"), System.Drawing.Size)
        Me.txtLevel.TabIndex = CType(resources.GetObject("txtLevel.TabIndex"), Integer)
        Me.txtLevel.Text = resources.GetString("txtLevel.Text")
        Me.txtLevel.TextAlign = CType(resources.GetObject("txtLevel.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtLevel.Visible = CType(resources.GetObject("txtLevel.Visible"), Boolean)
        Me.txtLevel.WordWrap = CType(resources.GetObject("txtLevel.WordWrap"), Boolean)
        '
        'grpHypothesis
        '
        Me.grpHypothesis.AccessibleDescription = resources.GetString("grpHypothesis.AccessibleDescription")
        Me.grpHypothesis.AccessibleName = resources.GetString("grpHypothesis.AccessibleName")
        Me.grpHypothesis.Anchor = CType(resources.GetObject("grpHypothesis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpHypothesis.BackgroundImage = CType(resources.GetObject("grpHypothesis.BackgroundImage"), System.Drawing.Image)
        Me.grpHypothesis.Controls.Add(Me.rdbHypTwoSided)
        Me.grpHypothesis.Controls.Add(Me.rdbHypLeftSided)
        Me.grpHypothesis.Controls.Add(Me.rdbHypRightSided)
        Me.grpHypothesis.Dock = CType(resources.GetObject("grpHypothesis.Dock"), System.Windows.Forms.DockStyle)
        Me.grpHypothesis.Enabled = CType(resources.GetObject("grpHypothesis.Enabled"), Boolean)
        Me.grpHypothesis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpHypothesis.Font = CType(resources.GetObject("grpHypothesis.Font"), System.Drawing.Font)
        Me.grpHypothesis.ImeMode = CType(resources.GetObject("grpHypothesis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpHypothesis.Location = CType(resources.GetObject("grpHypothesis.Location"), System.Drawing.Point)
        Me.grpHypothesis.Name = "grpHypothesis"
        Me.grpHypothesis.RightToLeft = CType(resources.GetObject("grpHypothesis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpHypothesis.Size = CType(resources.GetObject("grpHypothesis.Size"), System.Drawing.Size)
        Me.grpHypothesis.TabIndex = CType(resources.GetObject("grpHypothesis.TabIndex"), Integer)
        Me.grpHypothesis.TabStop = False
        Me.grpHypothesis.Text = resources.GetString("grpHypothesis.Text")
        Me.grpHypothesis.Visible = CType(resources.GetObject("grpHypothesis.Visible"), Boolean)
        '
        'rdbHypTwoSided
        '
        Me.rdbHypTwoSided.AccessibleDescription = resources.GetString("rdbHypTwoSided.AccessibleDescription")
        Me.rdbHypTwoSided.AccessibleName = resources.GetString("rdbHypTwoSided.AccessibleName")
        Me.rdbHypTwoSided.Anchor = CType(resources.GetObject("rdbHypTwoSided.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbHypTwoSided.Appearance = CType(resources.GetObject("rdbHypTwoSided.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbHypTwoSided.BackgroundImage = CType(resources.GetObject("rdbHypTwoSided.BackgroundImage"), System.Drawing.Image)
        Me.rdbHypTwoSided.CheckAlign = CType(resources.GetObject("rdbHypTwoSided.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypTwoSided.Checked = True
        Me.rdbHypTwoSided.Dock = CType(resources.GetObject("rdbHypTwoSided.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbHypTwoSided.Enabled = CType(resources.GetObject("rdbHypTwoSided.Enabled"), Boolean)
        Me.rdbHypTwoSided.FlatStyle = CType(resources.GetObject("rdbHypTwoSided.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbHypTwoSided.Font = CType(resources.GetObject("rdbHypTwoSided.Font"), System.Drawing.Font)
        Me.rdbHypTwoSided.Image = CType(resources.GetObject("rdbHypTwoSided.Image"), System.Drawing.Image)
        Me.rdbHypTwoSided.ImageAlign = CType(resources.GetObject("rdbHypTwoSided.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypTwoSided.ImageIndex = CType(resources.GetObject("rdbHypTwoSided.ImageIndex"), Integer)
        Me.rdbHypTwoSided.ImeMode = CType(resources.GetObject("rdbHypTwoSided.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbHypTwoSided.Location = CType(resources.GetObject("rdbHypTwoSided.Location"), System.Drawing.Point)
        Me.rdbHypTwoSided.Name = "rdbHypTwoSided"
        Me.rdbHypTwoSided.RightToLeft = CType(resources.GetObject("rdbHypTwoSided.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbHypTwoSided.Size = CType(resources.GetObject("rdbHypTwoSided.Size"), System.Drawing.Size)
        Me.rdbHypTwoSided.TabIndex = CType(resources.GetObject("rdbHypTwoSided.TabIndex"), Integer)
        Me.rdbHypTwoSided.TabStop = True
        Me.rdbHypTwoSided.Text = resources.GetString("rdbHypTwoSided.Text")
        Me.rdbHypTwoSided.TextAlign = CType(resources.GetObject("rdbHypTwoSided.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypTwoSided.Visible = CType(resources.GetObject("rdbHypTwoSided.Visible"), Boolean)
        '
        'rdbHypLeftSided
        '
        Me.rdbHypLeftSided.AccessibleDescription = resources.GetString("rdbHypLeftSided.AccessibleDescription")
        Me.rdbHypLeftSided.AccessibleName = resources.GetString("rdbHypLeftSided.AccessibleName")
        Me.rdbHypLeftSided.Anchor = CType(resources.GetObject("rdbHypLeftSided.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbHypLeftSided.Appearance = CType(resources.GetObject("rdbHypLeftSided.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbHypLeftSided.BackgroundImage = CType(resources.GetObject("rdbHypLeftSided.BackgroundImage"), System.Drawing.Image)
        Me.rdbHypLeftSided.CheckAlign = CType(resources.GetObject("rdbHypLeftSided.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypLeftSided.Dock = CType(resources.GetObject("rdbHypLeftSided.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbHypLeftSided.Enabled = CType(resources.GetObject("rdbHypLeftSided.Enabled"), Boolean)
        Me.rdbHypLeftSided.FlatStyle = CType(resources.GetObject("rdbHypLeftSided.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbHypLeftSided.Font = CType(resources.GetObject("rdbHypLeftSided.Font"), System.Drawing.Font)
        Me.rdbHypLeftSided.Image = CType(resources.GetObject("rdbHypLeftSided.Image"), System.Drawing.Image)
        Me.rdbHypLeftSided.ImageAlign = CType(resources.GetObject("rdbHypLeftSided.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypLeftSided.ImageIndex = CType(resources.GetObject("rdbHypLeftSided.ImageIndex"), Integer)
        Me.rdbHypLeftSided.ImeMode = CType(resources.GetObject("rdbHypLeftSided.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbHypLeftSided.Location = CType(resources.GetObject("rdbHypLeftSided.Location"), System.Drawing.Point)
        Me.rdbHypLeftSided.Name = "rdbHypLeftSided"
        Me.rdbHypLeftSided.RightToLeft = CType(resources.GetObject("rdbHypLeftSided.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbHypLeftSided.Size = CType(resources.GetObject("rdbHypLeftSided.Size"), System.Drawing.Size)
        Me.rdbHypLeftSided.TabIndex = CType(resources.GetObject("rdbHypLeftSided.TabIndex"), Integer)
        Me.rdbHypLeftSided.Text = resources.GetString("rdbHypLeftSided.Text")
        Me.rdbHypLeftSided.TextAlign = CType(resources.GetObject("rdbHypLeftSided.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypLeftSided.Visible = CType(resources.GetObject("rdbHypLeftSided.Visible"), Boolean)
        '
        'rdbHypRightSided
        '
        Me.rdbHypRightSided.AccessibleDescription = resources.GetString("rdbHypRightSided.AccessibleDescription")
        Me.rdbHypRightSided.AccessibleName = resources.GetString("rdbHypRightSided.AccessibleName")
        Me.rdbHypRightSided.Anchor = CType(resources.GetObject("rdbHypRightSided.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbHypRightSided.Appearance = CType(resources.GetObject("rdbHypRightSided.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbHypRightSided.BackgroundImage = CType(resources.GetObject("rdbHypRightSided.BackgroundImage"), System.Drawing.Image)
        Me.rdbHypRightSided.CheckAlign = CType(resources.GetObject("rdbHypRightSided.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypRightSided.Dock = CType(resources.GetObject("rdbHypRightSided.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbHypRightSided.Enabled = CType(resources.GetObject("rdbHypRightSided.Enabled"), Boolean)
        Me.rdbHypRightSided.FlatStyle = CType(resources.GetObject("rdbHypRightSided.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbHypRightSided.Font = CType(resources.GetObject("rdbHypRightSided.Font"), System.Drawing.Font)
        Me.rdbHypRightSided.Image = CType(resources.GetObject("rdbHypRightSided.Image"), System.Drawing.Image)
        Me.rdbHypRightSided.ImageAlign = CType(resources.GetObject("rdbHypRightSided.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypRightSided.ImageIndex = CType(resources.GetObject("rdbHypRightSided.ImageIndex"), Integer)
        Me.rdbHypRightSided.ImeMode = CType(resources.GetObject("rdbHypRightSided.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbHypRightSided.Location = CType(resources.GetObject("rdbHypRightSided.Location"), System.Drawing.Point)
        Me.rdbHypRightSided.Name = "rdbHypRightSided"
        Me.rdbHypRightSided.RightToLeft = CType(resources.GetObject("rdbHypRightSided.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbHypRightSided.Size = CType(resources.GetObject("rdbHypRightSided.Size"), System.Drawing.Size)
        Me.rdbHypRightSided.TabIndex = CType(resources.GetObject("rdbHypRightSided.TabIndex"), Integer)
        Me.rdbHypRightSided.Text = resources.GetString("rdbHypRightSided.Text")
        Me.rdbHypRightSided.TextAlign = CType(resources.GetObject("rdbHypRightSided.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbHypRightSided.Visible = CType(resources.GetObject("rdbHypRightSided.Visible"), Boolean)
        '
        'tbpStatistics
        '
        Me.tbpStatistics.AccessibleDescription = resources.GetString("tbpStatistics.AccessibleDescription")
        Me.tbpStatistics.AccessibleName = resources.GetString("tbpStatistics.AccessibleName")
        Me.tbpStatistics.Anchor = CType(resources.GetObject("tbpStatistics.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpStatistics.AutoScroll = CType(resources.GetObject("tbpStatistics.AutoScroll"), Boolean)
        Me.tbpStatistics.AutoScrollMargin = CType(resources.GetObject("tbpStatistics.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpStatistics.AutoScrollMinSize = CType(resources.GetObject("tbpStatistics.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpStatistics.BackgroundImage = CType(resources.GetObject("tbpStatistics.BackgroundImage"), System.Drawing.Image)
        Me.tbpStatistics.Controls.Add(Me.grpStatistic)
        Me.tbpStatistics.Dock = CType(resources.GetObject("tbpStatistics.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpStatistics.Enabled = CType(resources.GetObject("tbpStatistics.Enabled"), Boolean)
        Me.tbpStatistics.Font = CType(resources.GetObject("tbpStatistics.Font"), System.Drawing.Font)
        Me.tbpStatistics.ImageIndex = CType(resources.GetObject("tbpStatistics.ImageIndex"), Integer)
        Me.tbpStatistics.ImeMode = CType(resources.GetObject("tbpStatistics.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpStatistics.Location = CType(resources.GetObject("tbpStatistics.Location"), System.Drawing.Point)
        Me.tbpStatistics.Name = "tbpStatistics"
        Me.tbpStatistics.RightToLeft = CType(resources.GetObject("tbpStatistics.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpStatistics.Size = CType(resources.GetObject("tbpStatistics.Size"), System.Drawing.Size)
        Me.tbpStatistics.TabIndex = CType(resources.GetObject("tbpStatistics.TabIndex"), Integer)
        Me.tbpStatistics.Text = resources.GetString("tbpStatistics.Text")
        Me.tbpStatistics.ToolTipText = resources.GetString("tbpStatistics.ToolTipText")
        Me.tbpStatistics.Visible = CType(resources.GetObject("tbpStatistics.Visible"), Boolean)
        '
        'grpStatistic
        '
        Me.grpStatistic.AccessibleDescription = resources.GetString("grpStatistic.AccessibleDescription")
        Me.grpStatistic.AccessibleName = resources.GetString("grpStatistic.AccessibleName")
        Me.grpStatistic.Anchor = CType(resources.GetObject("grpStatistic.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpStatistic.BackgroundImage = CType(resources.GetObject("grpStatistic.BackgroundImage"), System.Drawing.Image)
        Me.grpStatistic.Controls.Add(Me.lstStatistic)
        Me.grpStatistic.Dock = CType(resources.GetObject("grpStatistic.Dock"), System.Windows.Forms.DockStyle)
        Me.grpStatistic.Enabled = CType(resources.GetObject("grpStatistic.Enabled"), Boolean)
        Me.grpStatistic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpStatistic.Font = CType(resources.GetObject("grpStatistic.Font"), System.Drawing.Font)
        Me.grpStatistic.ImeMode = CType(resources.GetObject("grpStatistic.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpStatistic.Location = CType(resources.GetObject("grpStatistic.Location"), System.Drawing.Point)
        Me.grpStatistic.Name = "grpStatistic"
        Me.grpStatistic.RightToLeft = CType(resources.GetObject("grpStatistic.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpStatistic.Size = CType(resources.GetObject("grpStatistic.Size"), System.Drawing.Size)
        Me.grpStatistic.TabIndex = CType(resources.GetObject("grpStatistic.TabIndex"), Integer)
        Me.grpStatistic.TabStop = False
        Me.grpStatistic.Text = resources.GetString("grpStatistic.Text")
        Me.grpStatistic.Visible = CType(resources.GetObject("grpStatistic.Visible"), Boolean)
        '
        'lstStatistic
        '
        Me.lstStatistic.AccessibleDescription = resources.GetString("lstStatistic.AccessibleDescription")
        Me.lstStatistic.AccessibleName = resources.GetString("lstStatistic.AccessibleName")
        Me.lstStatistic.Anchor = CType(resources.GetObject("lstStatistic.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstStatistic.BackgroundImage = CType(resources.GetObject("lstStatistic.BackgroundImage"), System.Drawing.Image)
        Me.lstStatistic.ColumnWidth = CType(resources.GetObject("lstStatistic.ColumnWidth"), Integer)
        Me.lstStatistic.Dock = CType(resources.GetObject("lstStatistic.Dock"), System.Windows.Forms.DockStyle)
        Me.lstStatistic.Enabled = CType(resources.GetObject("lstStatistic.Enabled"), Boolean)
        Me.lstStatistic.Font = CType(resources.GetObject("lstStatistic.Font"), System.Drawing.Font)
        Me.lstStatistic.HorizontalExtent = CType(resources.GetObject("lstStatistic.HorizontalExtent"), Integer)
        Me.lstStatistic.HorizontalScrollbar = CType(resources.GetObject("lstStatistic.HorizontalScrollbar"), Boolean)
        Me.lstStatistic.ImeMode = CType(resources.GetObject("lstStatistic.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstStatistic.IntegralHeight = CType(resources.GetObject("lstStatistic.IntegralHeight"), Boolean)
        Me.lstStatistic.Location = CType(resources.GetObject("lstStatistic.Location"), System.Drawing.Point)
        Me.lstStatistic.Name = "lstStatistic"
        Me.lstStatistic.RightToLeft = CType(resources.GetObject("lstStatistic.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstStatistic.ScrollAlwaysVisible = CType(resources.GetObject("lstStatistic.ScrollAlwaysVisible"), Boolean)
        Me.lstStatistic.Size = CType(resources.GetObject("lstStatistic.Size"), System.Drawing.Size)
        Me.lstStatistic.TabIndex = CType(resources.GetObject("lstStatistic.TabIndex"), Integer)
        Me.lstStatistic.Visible = CType(resources.GetObject("lstStatistic.Visible"), Boolean)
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
        Me.tbpPlot.Controls.Add(Me.grpPlot)
        Me.tbpPlot.Controls.Add(Me.grpPlotOptions)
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
        'grpPlot
        '
        Me.grpPlot.AccessibleDescription = resources.GetString("grpPlot.AccessibleDescription")
        Me.grpPlot.AccessibleName = resources.GetString("grpPlot.AccessibleName")
        Me.grpPlot.Anchor = CType(resources.GetObject("grpPlot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPlot.BackgroundImage = CType(resources.GetObject("grpPlot.BackgroundImage"), System.Drawing.Image)
        Me.grpPlot.Controls.Add(Me.chkBoxplot)
        Me.grpPlot.Controls.Add(Me.chkErrorBar)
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
        Me.grpPlot.Visible = CType(resources.GetObject("grpPlot.Visible"), Boolean)
        '
        'chkBoxplot
        '
        Me.chkBoxplot.AccessibleDescription = resources.GetString("chkBoxplot.AccessibleDescription")
        Me.chkBoxplot.AccessibleName = resources.GetString("chkBoxplot.AccessibleName")
        Me.chkBoxplot.Anchor = CType(resources.GetObject("chkBoxplot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkBoxplot.Appearance = CType(resources.GetObject("chkBoxplot.Appearance"), System.Windows.Forms.Appearance)
        Me.chkBoxplot.BackgroundImage = CType(resources.GetObject("chkBoxplot.BackgroundImage"), System.Drawing.Image)
        Me.chkBoxplot.CheckAlign = CType(resources.GetObject("chkBoxplot.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkBoxplot.Dock = CType(resources.GetObject("chkBoxplot.Dock"), System.Windows.Forms.DockStyle)
        Me.chkBoxplot.Enabled = CType(resources.GetObject("chkBoxplot.Enabled"), Boolean)
        Me.chkBoxplot.FlatStyle = CType(resources.GetObject("chkBoxplot.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkBoxplot.Font = CType(resources.GetObject("chkBoxplot.Font"), System.Drawing.Font)
        Me.chkBoxplot.Image = CType(resources.GetObject("chkBoxplot.Image"), System.Drawing.Image)
        Me.chkBoxplot.ImageAlign = CType(resources.GetObject("chkBoxplot.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkBoxplot.ImageIndex = CType(resources.GetObject("chkBoxplot.ImageIndex"), Integer)
        Me.chkBoxplot.ImeMode = CType(resources.GetObject("chkBoxplot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkBoxplot.Location = CType(resources.GetObject("chkBoxplot.Location"), System.Drawing.Point)
        Me.chkBoxplot.Name = "chkBoxplot"
        Me.chkBoxplot.RightToLeft = CType(resources.GetObject("chkBoxplot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkBoxplot.Size = CType(resources.GetObject("chkBoxplot.Size"), System.Drawing.Size)
        Me.chkBoxplot.TabIndex = CType(resources.GetObject("chkBoxplot.TabIndex"), Integer)
        Me.chkBoxplot.Text = resources.GetString("chkBoxplot.Text")
        Me.chkBoxplot.TextAlign = CType(resources.GetObject("chkBoxplot.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkBoxplot.Visible = CType(resources.GetObject("chkBoxplot.Visible"), Boolean)
        '
        'chkErrorBar
        '
        Me.chkErrorBar.AccessibleDescription = resources.GetString("chkErrorBar.AccessibleDescription")
        Me.chkErrorBar.AccessibleName = resources.GetString("chkErrorBar.AccessibleName")
        Me.chkErrorBar.Anchor = CType(resources.GetObject("chkErrorBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkErrorBar.Appearance = CType(resources.GetObject("chkErrorBar.Appearance"), System.Windows.Forms.Appearance)
        Me.chkErrorBar.BackgroundImage = CType(resources.GetObject("chkErrorBar.BackgroundImage"), System.Drawing.Image)
        Me.chkErrorBar.CheckAlign = CType(resources.GetObject("chkErrorBar.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkErrorBar.Dock = CType(resources.GetObject("chkErrorBar.Dock"), System.Windows.Forms.DockStyle)
        Me.chkErrorBar.Enabled = CType(resources.GetObject("chkErrorBar.Enabled"), Boolean)
        Me.chkErrorBar.FlatStyle = CType(resources.GetObject("chkErrorBar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkErrorBar.Font = CType(resources.GetObject("chkErrorBar.Font"), System.Drawing.Font)
        Me.chkErrorBar.Image = CType(resources.GetObject("chkErrorBar.Image"), System.Drawing.Image)
        Me.chkErrorBar.ImageAlign = CType(resources.GetObject("chkErrorBar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkErrorBar.ImageIndex = CType(resources.GetObject("chkErrorBar.ImageIndex"), Integer)
        Me.chkErrorBar.ImeMode = CType(resources.GetObject("chkErrorBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkErrorBar.Location = CType(resources.GetObject("chkErrorBar.Location"), System.Drawing.Point)
        Me.chkErrorBar.Name = "chkErrorBar"
        Me.chkErrorBar.RightToLeft = CType(resources.GetObject("chkErrorBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkErrorBar.Size = CType(resources.GetObject("chkErrorBar.Size"), System.Drawing.Size)
        Me.chkErrorBar.TabIndex = CType(resources.GetObject("chkErrorBar.TabIndex"), Integer)
        Me.chkErrorBar.Text = resources.GetString("chkErrorBar.Text")
        Me.chkErrorBar.TextAlign = CType(resources.GetObject("chkErrorBar.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkErrorBar.Visible = CType(resources.GetObject("chkErrorBar.Visible"), Boolean)
        '
        'grpPlotOptions
        '
        Me.grpPlotOptions.AccessibleDescription = resources.GetString("grpPlotOptions.AccessibleDescription")
        Me.grpPlotOptions.AccessibleName = resources.GetString("grpPlotOptions.AccessibleName")
        Me.grpPlotOptions.Anchor = CType(resources.GetObject("grpPlotOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPlotOptions.BackgroundImage = CType(resources.GetObject("grpPlotOptions.BackgroundImage"), System.Drawing.Image)
        Me.grpPlotOptions.Controls.Add(Me.cboOrientation)
        Me.grpPlotOptions.Controls.Add(Me.Label2)
        Me.grpPlotOptions.Controls.Add(Me.cboMeanOption)
        Me.grpPlotOptions.Controls.Add(Me.lblAutoError)
        Me.grpPlotOptions.Controls.Add(Me.txtMultiplier)
        Me.grpPlotOptions.Controls.Add(Me.lblMultiplier)
        Me.grpPlotOptions.Controls.Add(Me.chkShowLines)
        Me.grpPlotOptions.Dock = CType(resources.GetObject("grpPlotOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPlotOptions.Enabled = CType(resources.GetObject("grpPlotOptions.Enabled"), Boolean)
        Me.grpPlotOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPlotOptions.Font = CType(resources.GetObject("grpPlotOptions.Font"), System.Drawing.Font)
        Me.grpPlotOptions.ImeMode = CType(resources.GetObject("grpPlotOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPlotOptions.Location = CType(resources.GetObject("grpPlotOptions.Location"), System.Drawing.Point)
        Me.grpPlotOptions.Name = "grpPlotOptions"
        Me.grpPlotOptions.RightToLeft = CType(resources.GetObject("grpPlotOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPlotOptions.Size = CType(resources.GetObject("grpPlotOptions.Size"), System.Drawing.Size)
        Me.grpPlotOptions.TabIndex = CType(resources.GetObject("grpPlotOptions.TabIndex"), Integer)
        Me.grpPlotOptions.TabStop = False
        Me.grpPlotOptions.Text = resources.GetString("grpPlotOptions.Text")
        Me.grpPlotOptions.Visible = CType(resources.GetObject("grpPlotOptions.Visible"), Boolean)
        '
        'cboOrientation
        '
        Me.cboOrientation.AccessibleDescription = resources.GetString("cboOrientation.AccessibleDescription")
        Me.cboOrientation.AccessibleName = resources.GetString("cboOrientation.AccessibleName")
        Me.cboOrientation.Anchor = CType(resources.GetObject("cboOrientation.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboOrientation.BackgroundImage = CType(resources.GetObject("cboOrientation.BackgroundImage"), System.Drawing.Image)
        Me.cboOrientation.Dock = CType(resources.GetObject("cboOrientation.Dock"), System.Windows.Forms.DockStyle)
        Me.cboOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOrientation.Enabled = CType(resources.GetObject("cboOrientation.Enabled"), Boolean)
        Me.cboOrientation.Font = CType(resources.GetObject("cboOrientation.Font"), System.Drawing.Font)
        Me.cboOrientation.ImeMode = CType(resources.GetObject("cboOrientation.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboOrientation.IntegralHeight = CType(resources.GetObject("cboOrientation.IntegralHeight"), Boolean)
        Me.cboOrientation.ItemHeight = CType(resources.GetObject("cboOrientation.ItemHeight"), Integer)
        Me.cboOrientation.Location = CType(resources.GetObject("cboOrientation.Location"), System.Drawing.Point)
        Me.cboOrientation.MaxDropDownItems = CType(resources.GetObject("cboOrientation.MaxDropDownItems"), Integer)
        Me.cboOrientation.MaxLength = CType(resources.GetObject("cboOrientation.MaxLength"), Integer)
        Me.cboOrientation.Name = "cboOrientation"
        Me.cboOrientation.RightToLeft = CType(resources.GetObject("cboOrientation.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboOrientation.Size = CType(resources.GetObject("cboOrientation.Size"), System.Drawing.Size)
        Me.cboOrientation.TabIndex = CType(resources.GetObject("cboOrientation.TabIndex"), Integer)
        Me.cboOrientation.Text = resources.GetString("cboOrientation.Text")
        Me.cboOrientation.Visible = CType(resources.GetObject("cboOrientation.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'cboMeanOption
        '
        Me.cboMeanOption.AccessibleDescription = resources.GetString("cboMeanOption.AccessibleDescription")
        Me.cboMeanOption.AccessibleName = resources.GetString("cboMeanOption.AccessibleName")
        Me.cboMeanOption.Anchor = CType(resources.GetObject("cboMeanOption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboMeanOption.BackgroundImage = CType(resources.GetObject("cboMeanOption.BackgroundImage"), System.Drawing.Image)
        Me.cboMeanOption.Dock = CType(resources.GetObject("cboMeanOption.Dock"), System.Windows.Forms.DockStyle)
        Me.cboMeanOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMeanOption.Enabled = CType(resources.GetObject("cboMeanOption.Enabled"), Boolean)
        Me.cboMeanOption.Font = CType(resources.GetObject("cboMeanOption.Font"), System.Drawing.Font)
        Me.cboMeanOption.ImeMode = CType(resources.GetObject("cboMeanOption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboMeanOption.IntegralHeight = CType(resources.GetObject("cboMeanOption.IntegralHeight"), Boolean)
        Me.cboMeanOption.ItemHeight = CType(resources.GetObject("cboMeanOption.ItemHeight"), Integer)
        Me.cboMeanOption.Location = CType(resources.GetObject("cboMeanOption.Location"), System.Drawing.Point)
        Me.cboMeanOption.MaxDropDownItems = CType(resources.GetObject("cboMeanOption.MaxDropDownItems"), Integer)
        Me.cboMeanOption.MaxLength = CType(resources.GetObject("cboMeanOption.MaxLength"), Integer)
        Me.cboMeanOption.Name = "cboMeanOption"
        Me.cboMeanOption.RightToLeft = CType(resources.GetObject("cboMeanOption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboMeanOption.Size = CType(resources.GetObject("cboMeanOption.Size"), System.Drawing.Size)
        Me.cboMeanOption.TabIndex = CType(resources.GetObject("cboMeanOption.TabIndex"), Integer)
        Me.cboMeanOption.Text = resources.GetString("cboMeanOption.Text")
        Me.cboMeanOption.Visible = CType(resources.GetObject("cboMeanOption.Visible"), Boolean)
        '
        'lblAutoError
        '
        Me.lblAutoError.AccessibleDescription = resources.GetString("lblAutoError.AccessibleDescription")
        Me.lblAutoError.AccessibleName = resources.GetString("lblAutoError.AccessibleName")
        Me.lblAutoError.Anchor = CType(resources.GetObject("lblAutoError.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAutoError.AutoSize = CType(resources.GetObject("lblAutoError.AutoSize"), Boolean)
        Me.lblAutoError.Dock = CType(resources.GetObject("lblAutoError.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAutoError.Enabled = CType(resources.GetObject("lblAutoError.Enabled"), Boolean)
        Me.lblAutoError.Font = CType(resources.GetObject("lblAutoError.Font"), System.Drawing.Font)
        Me.lblAutoError.Image = CType(resources.GetObject("lblAutoError.Image"), System.Drawing.Image)
        Me.lblAutoError.ImageAlign = CType(resources.GetObject("lblAutoError.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAutoError.ImageIndex = CType(resources.GetObject("lblAutoError.ImageIndex"), Integer)
        Me.lblAutoError.ImeMode = CType(resources.GetObject("lblAutoError.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAutoError.Location = CType(resources.GetObject("lblAutoError.Location"), System.Drawing.Point)
        Me.lblAutoError.Name = "lblAutoError"
        Me.lblAutoError.RightToLeft = CType(resources.GetObject("lblAutoError.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAutoError.Size = CType(resources.GetObject("lblAutoError.Size"), System.Drawing.Size)
        Me.lblAutoError.TabIndex = CType(resources.GetObject("lblAutoError.TabIndex"), Integer)
        Me.lblAutoError.Text = resources.GetString("lblAutoError.Text")
        Me.lblAutoError.TextAlign = CType(resources.GetObject("lblAutoError.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAutoError.Visible = CType(resources.GetObject("lblAutoError.Visible"), Boolean)
        '
        'txtMultiplier
        '
        Me.txtMultiplier.AccessibleDescription = resources.GetString("txtMultiplier.AccessibleDescription")
        Me.txtMultiplier.AccessibleName = resources.GetString("txtMultiplier.AccessibleName")
        Me.txtMultiplier.Anchor = CType(resources.GetObject("txtMultiplier.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMultiplier.AutoSize = CType(resources.GetObject("txtMultiplier.AutoSize"), Boolean)
        Me.txtMultiplier.BackgroundImage = CType(resources.GetObject("txtMultiplier.BackgroundImage"), System.Drawing.Image)
        Me.txtMultiplier.Dock = CType(resources.GetObject("txtMultiplier.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMultiplier.Enabled = CType(resources.GetObject("txtMultiplier.Enabled"), Boolean)
        Me.txtMultiplier.Font = CType(resources.GetObject("txtMultiplier.Font"), System.Drawing.Font)
        Me.txtMultiplier.ImeMode = CType(resources.GetObject("txtMultiplier.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMultiplier.Location = CType(resources.GetObject("txtMultiplier.Location"), System.Drawing.Point)
        Me.txtMultiplier.MaxLength = CType(resources.GetObject("txtMultiplier.MaxLength"), Integer)
        Me.txtMultiplier.Multiline = CType(resources.GetObject("txtMultiplier.Multiline"), Boolean)
        Me.txtMultiplier.Name = "txtMultiplier"
        Me.txtMultiplier.PasswordChar = CType(resources.GetObject("txtMultiplier.PasswordChar"), Char)
        Me.txtMultiplier.RightToLeft = CType(resources.GetObject("txtMultiplier.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMultiplier.ScrollBars = CType(resources.GetObject("txtMultiplier.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMultiplier.Size = CType(resources.GetObject("txtMultiplier.Size"), System.Drawing.Size)
        Me.txtMultiplier.TabIndex = CType(resources.GetObject("txtMultiplier.TabIndex"), Integer)
        Me.txtMultiplier.Text = resources.GetString("txtMultiplier.Text")
        Me.txtMultiplier.TextAlign = CType(resources.GetObject("txtMultiplier.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMultiplier.Visible = CType(resources.GetObject("txtMultiplier.Visible"), Boolean)
        Me.txtMultiplier.WordWrap = CType(resources.GetObject("txtMultiplier.WordWrap"), Boolean)
        '
        'lblMultiplier
        '
        Me.lblMultiplier.AccessibleDescription = resources.GetString("lblMultiplier.AccessibleDescription")
        Me.lblMultiplier.AccessibleName = resources.GetString("lblMultiplier.AccessibleName")
        Me.lblMultiplier.Anchor = CType(resources.GetObject("lblMultiplier.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMultiplier.AutoSize = CType(resources.GetObject("lblMultiplier.AutoSize"), Boolean)
        Me.lblMultiplier.Dock = CType(resources.GetObject("lblMultiplier.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMultiplier.Enabled = CType(resources.GetObject("lblMultiplier.Enabled"), Boolean)
        Me.lblMultiplier.Font = CType(resources.GetObject("lblMultiplier.Font"), System.Drawing.Font)
        Me.lblMultiplier.Image = CType(resources.GetObject("lblMultiplier.Image"), System.Drawing.Image)
        Me.lblMultiplier.ImageAlign = CType(resources.GetObject("lblMultiplier.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMultiplier.ImageIndex = CType(resources.GetObject("lblMultiplier.ImageIndex"), Integer)
        Me.lblMultiplier.ImeMode = CType(resources.GetObject("lblMultiplier.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMultiplier.Location = CType(resources.GetObject("lblMultiplier.Location"), System.Drawing.Point)
        Me.lblMultiplier.Name = "lblMultiplier"
        Me.lblMultiplier.RightToLeft = CType(resources.GetObject("lblMultiplier.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMultiplier.Size = CType(resources.GetObject("lblMultiplier.Size"), System.Drawing.Size)
        Me.lblMultiplier.TabIndex = CType(resources.GetObject("lblMultiplier.TabIndex"), Integer)
        Me.lblMultiplier.Text = resources.GetString("lblMultiplier.Text")
        Me.lblMultiplier.TextAlign = CType(resources.GetObject("lblMultiplier.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMultiplier.Visible = CType(resources.GetObject("lblMultiplier.Visible"), Boolean)
        '
        'chkShowLines
        '
        Me.chkShowLines.AccessibleDescription = resources.GetString("chkShowLines.AccessibleDescription")
        Me.chkShowLines.AccessibleName = resources.GetString("chkShowLines.AccessibleName")
        Me.chkShowLines.Anchor = CType(resources.GetObject("chkShowLines.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkShowLines.Appearance = CType(resources.GetObject("chkShowLines.Appearance"), System.Windows.Forms.Appearance)
        Me.chkShowLines.BackgroundImage = CType(resources.GetObject("chkShowLines.BackgroundImage"), System.Drawing.Image)
        Me.chkShowLines.CheckAlign = CType(resources.GetObject("chkShowLines.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkShowLines.Dock = CType(resources.GetObject("chkShowLines.Dock"), System.Windows.Forms.DockStyle)
        Me.chkShowLines.Enabled = CType(resources.GetObject("chkShowLines.Enabled"), Boolean)
        Me.chkShowLines.FlatStyle = CType(resources.GetObject("chkShowLines.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkShowLines.Font = CType(resources.GetObject("chkShowLines.Font"), System.Drawing.Font)
        Me.chkShowLines.Image = CType(resources.GetObject("chkShowLines.Image"), System.Drawing.Image)
        Me.chkShowLines.ImageAlign = CType(resources.GetObject("chkShowLines.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkShowLines.ImageIndex = CType(resources.GetObject("chkShowLines.ImageIndex"), Integer)
        Me.chkShowLines.ImeMode = CType(resources.GetObject("chkShowLines.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkShowLines.Location = CType(resources.GetObject("chkShowLines.Location"), System.Drawing.Point)
        Me.chkShowLines.Name = "chkShowLines"
        Me.chkShowLines.RightToLeft = CType(resources.GetObject("chkShowLines.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkShowLines.Size = CType(resources.GetObject("chkShowLines.Size"), System.Drawing.Size)
        Me.chkShowLines.TabIndex = CType(resources.GetObject("chkShowLines.TabIndex"), Integer)
        Me.chkShowLines.Text = resources.GetString("chkShowLines.Text")
        Me.chkShowLines.TextAlign = CType(resources.GetObject("chkShowLines.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkShowLines.Visible = CType(resources.GetObject("chkShowLines.Visible"), Boolean)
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
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Me.exbReport.GroupSettings.AppearancesSmall.Appearance = Appearance2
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
        'frmSummaryDesc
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
        Me.Name = "frmSummaryDesc"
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
        Me.tbpHypothesis.ResumeLayout(False)
        Me.grpLevel.ResumeLayout(False)
        Me.grpHypothesis.ResumeLayout(False)
        Me.tbpStatistics.ResumeLayout(False)
        Me.grpStatistic.ResumeLayout(False)
        Me.tbpPlot.ResumeLayout(False)
        Me.grpPlot.ResumeLayout(False)
        Me.grpPlotOptions.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
