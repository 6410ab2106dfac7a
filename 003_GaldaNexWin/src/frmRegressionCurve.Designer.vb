Partial Public Class frmRegressionCurve
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegressionCurve))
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
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.grpResponse = New System.Windows.Forms.GroupBox
        Me.lstDependent = New System.Windows.Forms.ListBox
        Me.cmdInsertDependent = New System.Windows.Forms.Button
        Me.grpPredictor = New System.Windows.Forms.GroupBox
        Me.lstIndependent = New System.Windows.Forms.ListBox
        Me.cmdInsertIndependent = New System.Windows.Forms.Button
        Me.tbpHypothesis = New System.Windows.Forms.TabPage
        Me.grpHypothesis = New System.Windows.Forms.GroupBox
        Me.rdbHypTwoSided = New System.Windows.Forms.RadioButton
        Me.rdbHypRightSided = New System.Windows.Forms.RadioButton
        Me.rdbHypLeftSided = New System.Windows.Forms.RadioButton
        Me.grpLevel = New System.Windows.Forms.GroupBox
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.tbpStatistics = New System.Windows.Forms.TabPage
        Me.grpModel = New System.Windows.Forms.GroupBox
        Me.lstModel = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdbReportShort = New System.Windows.Forms.RadioButton
        Me.chkAnova = New System.Windows.Forms.CheckBox
        Me.rdbReportFull = New System.Windows.Forms.RadioButton
        Me.tbpStorage = New System.Windows.Forms.TabPage
        Me.cboStorage = New System.Windows.Forms.ComboBox
        Me.lblStorage = New System.Windows.Forms.Label
        Me.grpDiagnostic = New System.Windows.Forms.GroupBox
        Me.chkSaveFit = New System.Windows.Forms.CheckBox
        Me.chkSaveRes = New System.Windows.Forms.CheckBox
        Me.chkSaveFitCI = New System.Windows.Forms.CheckBox
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.exbReport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.exbReportWindow.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpFormatTab.SuspendLayout()
        Me.exbReportRegional.SuspendLayout()
        Me.grpFormatNum.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        Me.grpResponse.SuspendLayout()
        Me.grpPredictor.SuspendLayout()
        Me.tbpHypothesis.SuspendLayout()
        Me.grpHypothesis.SuspendLayout()
        Me.grpLevel.SuspendLayout()
        Me.tbpStatistics.SuspendLayout()
        Me.grpModel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbpStorage.SuspendLayout()
        Me.grpDiagnostic.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpStorage)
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
        Me.tbpData.Controls.Add(Me.grpResponse)
        Me.tbpData.Controls.Add(Me.grpPredictor)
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
        'grpResponse
        '
        Me.grpResponse.AccessibleDescription = resources.GetString("grpResponse.AccessibleDescription")
        Me.grpResponse.AccessibleName = resources.GetString("grpResponse.AccessibleName")
        Me.grpResponse.Anchor = CType(resources.GetObject("grpResponse.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpResponse.BackgroundImage = CType(resources.GetObject("grpResponse.BackgroundImage"), System.Drawing.Image)
        Me.grpResponse.Controls.Add(Me.lstDependent)
        Me.grpResponse.Controls.Add(Me.cmdInsertDependent)
        Me.grpResponse.Dock = CType(resources.GetObject("grpResponse.Dock"), System.Windows.Forms.DockStyle)
        Me.grpResponse.Enabled = CType(resources.GetObject("grpResponse.Enabled"), Boolean)
        Me.grpResponse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpResponse.Font = CType(resources.GetObject("grpResponse.Font"), System.Drawing.Font)
        Me.grpResponse.ImeMode = CType(resources.GetObject("grpResponse.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpResponse.Location = CType(resources.GetObject("grpResponse.Location"), System.Drawing.Point)
        Me.grpResponse.Name = "grpResponse"
        Me.grpResponse.RightToLeft = CType(resources.GetObject("grpResponse.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpResponse.Size = CType(resources.GetObject("grpResponse.Size"), System.Drawing.Size)
        Me.grpResponse.TabIndex = CType(resources.GetObject("grpResponse.TabIndex"), Integer)
        Me.grpResponse.TabStop = False
        Me.grpResponse.Text = resources.GetString("grpResponse.Text")
        Me.grpResponse.Visible = CType(resources.GetObject("grpResponse.Visible"), Boolean)
        '
        'lstDependent
        '
        Me.lstDependent.AccessibleDescription = resources.GetString("lstDependent.AccessibleDescription")
        Me.lstDependent.AccessibleName = resources.GetString("lstDependent.AccessibleName")
        Me.lstDependent.AllowDrop = True
        Me.lstDependent.Anchor = CType(resources.GetObject("lstDependent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstDependent.BackgroundImage = CType(resources.GetObject("lstDependent.BackgroundImage"), System.Drawing.Image)
        Me.lstDependent.ColumnWidth = CType(resources.GetObject("lstDependent.ColumnWidth"), Integer)
        Me.lstDependent.Dock = CType(resources.GetObject("lstDependent.Dock"), System.Windows.Forms.DockStyle)
        Me.lstDependent.Enabled = CType(resources.GetObject("lstDependent.Enabled"), Boolean)
        Me.lstDependent.Font = CType(resources.GetObject("lstDependent.Font"), System.Drawing.Font)
        Me.lstDependent.HorizontalExtent = CType(resources.GetObject("lstDependent.HorizontalExtent"), Integer)
        Me.lstDependent.HorizontalScrollbar = CType(resources.GetObject("lstDependent.HorizontalScrollbar"), Boolean)
        Me.lstDependent.ImeMode = CType(resources.GetObject("lstDependent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstDependent.IntegralHeight = CType(resources.GetObject("lstDependent.IntegralHeight"), Boolean)
        Me.lstDependent.ItemHeight = CType(resources.GetObject("lstDependent.ItemHeight"), Integer)
        Me.lstDependent.Location = CType(resources.GetObject("lstDependent.Location"), System.Drawing.Point)
        Me.lstDependent.Name = "lstDependent"
        Me.lstDependent.RightToLeft = CType(resources.GetObject("lstDependent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstDependent.ScrollAlwaysVisible = CType(resources.GetObject("lstDependent.ScrollAlwaysVisible"), Boolean)
        Me.lstDependent.Size = CType(resources.GetObject("lstDependent.Size"), System.Drawing.Size)
        Me.lstDependent.TabIndex = CType(resources.GetObject("lstDependent.TabIndex"), Integer)
        Me.lstDependent.Visible = CType(resources.GetObject("lstDependent.Visible"), Boolean)
        '
        'cmdInsertDependent
        '
        Me.cmdInsertDependent.AccessibleDescription = resources.GetString("cmdInsertDependent.AccessibleDescription")
        Me.cmdInsertDependent.AccessibleName = resources.GetString("cmdInsertDependent.AccessibleName")
        Me.cmdInsertDependent.Anchor = CType(resources.GetObject("cmdInsertDependent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertDependent.BackgroundImage = CType(resources.GetObject("cmdInsertDependent.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertDependent.Dock = CType(resources.GetObject("cmdInsertDependent.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertDependent.Enabled = CType(resources.GetObject("cmdInsertDependent.Enabled"), Boolean)
        Me.cmdInsertDependent.FlatStyle = CType(resources.GetObject("cmdInsertDependent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertDependent.Font = CType(resources.GetObject("cmdInsertDependent.Font"), System.Drawing.Font)
        Me.cmdInsertDependent.Image = CType(resources.GetObject("cmdInsertDependent.Image"), System.Drawing.Image)
        Me.cmdInsertDependent.ImageAlign = CType(resources.GetObject("cmdInsertDependent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertDependent.ImageIndex = CType(resources.GetObject("cmdInsertDependent.ImageIndex"), Integer)
        Me.cmdInsertDependent.ImeMode = CType(resources.GetObject("cmdInsertDependent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertDependent.Location = CType(resources.GetObject("cmdInsertDependent.Location"), System.Drawing.Point)
        Me.cmdInsertDependent.Name = "cmdInsertDependent"
        Me.cmdInsertDependent.RightToLeft = CType(resources.GetObject("cmdInsertDependent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertDependent.Size = CType(resources.GetObject("cmdInsertDependent.Size"), System.Drawing.Size)
        Me.cmdInsertDependent.TabIndex = CType(resources.GetObject("cmdInsertDependent.TabIndex"), Integer)
        Me.cmdInsertDependent.Text = resources.GetString("cmdInsertDependent.Text")
        Me.cmdInsertDependent.TextAlign = CType(resources.GetObject("cmdInsertDependent.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertDependent.Visible = CType(resources.GetObject("cmdInsertDependent.Visible"), Boolean)
        '
        'grpPredictor
        '
        Me.grpPredictor.AccessibleDescription = resources.GetString("grpPredictor.AccessibleDescription")
        Me.grpPredictor.AccessibleName = resources.GetString("grpPredictor.AccessibleName")
        Me.grpPredictor.Anchor = CType(resources.GetObject("grpPredictor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPredictor.BackgroundImage = CType(resources.GetObject("grpPredictor.BackgroundImage"), System.Drawing.Image)
        Me.grpPredictor.Controls.Add(Me.lstIndependent)
        Me.grpPredictor.Controls.Add(Me.cmdInsertIndependent)
        Me.grpPredictor.Dock = CType(resources.GetObject("grpPredictor.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPredictor.Enabled = CType(resources.GetObject("grpPredictor.Enabled"), Boolean)
        Me.grpPredictor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPredictor.Font = CType(resources.GetObject("grpPredictor.Font"), System.Drawing.Font)
        Me.grpPredictor.ImeMode = CType(resources.GetObject("grpPredictor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPredictor.Location = CType(resources.GetObject("grpPredictor.Location"), System.Drawing.Point)
        Me.grpPredictor.Name = "grpPredictor"
        Me.grpPredictor.RightToLeft = CType(resources.GetObject("grpPredictor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPredictor.Size = CType(resources.GetObject("grpPredictor.Size"), System.Drawing.Size)
        Me.grpPredictor.TabIndex = CType(resources.GetObject("grpPredictor.TabIndex"), Integer)
        Me.grpPredictor.TabStop = False
        Me.grpPredictor.Text = resources.GetString("grpPredictor.Text")
        Me.grpPredictor.Visible = CType(resources.GetObject("grpPredictor.Visible"), Boolean)
        '
        'lstIndependent
        '
        Me.lstIndependent.AccessibleDescription = resources.GetString("lstIndependent.AccessibleDescription")
        Me.lstIndependent.AccessibleName = resources.GetString("lstIndependent.AccessibleName")
        Me.lstIndependent.AllowDrop = True
        Me.lstIndependent.Anchor = CType(resources.GetObject("lstIndependent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstIndependent.BackgroundImage = CType(resources.GetObject("lstIndependent.BackgroundImage"), System.Drawing.Image)
        Me.lstIndependent.ColumnWidth = CType(resources.GetObject("lstIndependent.ColumnWidth"), Integer)
        Me.lstIndependent.Dock = CType(resources.GetObject("lstIndependent.Dock"), System.Windows.Forms.DockStyle)
        Me.lstIndependent.Enabled = CType(resources.GetObject("lstIndependent.Enabled"), Boolean)
        Me.lstIndependent.Font = CType(resources.GetObject("lstIndependent.Font"), System.Drawing.Font)
        Me.lstIndependent.HorizontalExtent = CType(resources.GetObject("lstIndependent.HorizontalExtent"), Integer)
        Me.lstIndependent.HorizontalScrollbar = CType(resources.GetObject("lstIndependent.HorizontalScrollbar"), Boolean)
        Me.lstIndependent.ImeMode = CType(resources.GetObject("lstIndependent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstIndependent.IntegralHeight = CType(resources.GetObject("lstIndependent.IntegralHeight"), Boolean)
        Me.lstIndependent.ItemHeight = CType(resources.GetObject("lstIndependent.ItemHeight"), Integer)
        Me.lstIndependent.Location = CType(resources.GetObject("lstIndependent.Location"), System.Drawing.Point)
        Me.lstIndependent.Name = "lstIndependent"
        Me.lstIndependent.RightToLeft = CType(resources.GetObject("lstIndependent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstIndependent.ScrollAlwaysVisible = CType(resources.GetObject("lstIndependent.ScrollAlwaysVisible"), Boolean)
        Me.lstIndependent.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstIndependent.Size = CType(resources.GetObject("lstIndependent.Size"), System.Drawing.Size)
        Me.lstIndependent.TabIndex = CType(resources.GetObject("lstIndependent.TabIndex"), Integer)
        Me.lstIndependent.Visible = CType(resources.GetObject("lstIndependent.Visible"), Boolean)
        '
        'cmdInsertIndependent
        '
        Me.cmdInsertIndependent.AccessibleDescription = resources.GetString("cmdInsertIndependent.AccessibleDescription")
        Me.cmdInsertIndependent.AccessibleName = resources.GetString("cmdInsertIndependent.AccessibleName")
        Me.cmdInsertIndependent.Anchor = CType(resources.GetObject("cmdInsertIndependent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertIndependent.BackgroundImage = CType(resources.GetObject("cmdInsertIndependent.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertIndependent.Dock = CType(resources.GetObject("cmdInsertIndependent.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertIndependent.Enabled = CType(resources.GetObject("cmdInsertIndependent.Enabled"), Boolean)
        Me.cmdInsertIndependent.FlatStyle = CType(resources.GetObject("cmdInsertIndependent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertIndependent.Font = CType(resources.GetObject("cmdInsertIndependent.Font"), System.Drawing.Font)
        Me.cmdInsertIndependent.Image = CType(resources.GetObject("cmdInsertIndependent.Image"), System.Drawing.Image)
        Me.cmdInsertIndependent.ImageAlign = CType(resources.GetObject("cmdInsertIndependent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertIndependent.ImageIndex = CType(resources.GetObject("cmdInsertIndependent.ImageIndex"), Integer)
        Me.cmdInsertIndependent.ImeMode = CType(resources.GetObject("cmdInsertIndependent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertIndependent.Location = CType(resources.GetObject("cmdInsertIndependent.Location"), System.Drawing.Point)
        Me.cmdInsertIndependent.Name = "cmdInsertIndependent"
        Me.cmdInsertIndependent.RightToLeft = CType(resources.GetObject("cmdInsertIndependent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertIndependent.Size = CType(resources.GetObject("cmdInsertIndependent.Size"), System.Drawing.Size)
        Me.cmdInsertIndependent.TabIndex = CType(resources.GetObject("cmdInsertIndependent.TabIndex"), Integer)
        Me.cmdInsertIndependent.Text = resources.GetString("cmdInsertIndependent.Text")
        Me.cmdInsertIndependent.TextAlign = CType(resources.GetObject("cmdInsertIndependent.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertIndependent.Visible = CType(resources.GetObject("cmdInsertIndependent.Visible"), Boolean)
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
        Me.tbpHypothesis.Controls.Add(Me.grpHypothesis)
        Me.tbpHypothesis.Controls.Add(Me.grpLevel)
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
        'grpHypothesis
        '
        Me.grpHypothesis.AccessibleDescription = resources.GetString("grpHypothesis.AccessibleDescription")
        Me.grpHypothesis.AccessibleName = resources.GetString("grpHypothesis.AccessibleName")
        Me.grpHypothesis.Anchor = CType(resources.GetObject("grpHypothesis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpHypothesis.BackgroundImage = CType(resources.GetObject("grpHypothesis.BackgroundImage"), System.Drawing.Image)
        Me.grpHypothesis.Controls.Add(Me.rdbHypTwoSided)
        Me.grpHypothesis.Controls.Add(Me.rdbHypRightSided)
        Me.grpHypothesis.Controls.Add(Me.rdbHypLeftSided)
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
        'grpLevel
        '
        Me.grpLevel.AccessibleDescription = resources.GetString("grpLevel.AccessibleDescription")
        Me.grpLevel.AccessibleName = resources.GetString("grpLevel.AccessibleName")
        Me.grpLevel.Anchor = CType(resources.GetObject("grpLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpLevel.BackgroundImage = CType(resources.GetObject("grpLevel.BackgroundImage"), System.Drawing.Image)
        Me.grpLevel.Controls.Add(Me.txtLevel)
        Me.grpLevel.Controls.Add(Me.lblLevel)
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
        'lblLevel
        '
        Me.lblLevel.AccessibleDescription = resources.GetString("lblLevel.AccessibleDescription")
        Me.lblLevel.AccessibleName = resources.GetString("lblLevel.AccessibleName")
        Me.lblLevel.Anchor = CType(resources.GetObject("lblLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLevel.AutoSize = CType(resources.GetObject("lblLevel.AutoSize"), Boolean)
        Me.lblLevel.Dock = CType(resources.GetObject("lblLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLevel.Enabled = CType(resources.GetObject("lblLevel.Enabled"), Boolean)
        Me.lblLevel.Font = CType(resources.GetObject("lblLevel.Font"), System.Drawing.Font)
        Me.lblLevel.Image = CType(resources.GetObject("lblLevel.Image"), System.Drawing.Image)
        Me.lblLevel.ImageAlign = CType(resources.GetObject("lblLevel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLevel.ImageIndex = CType(resources.GetObject("lblLevel.ImageIndex"), Integer)
        Me.lblLevel.ImeMode = CType(resources.GetObject("lblLevel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLevel.Location = CType(resources.GetObject("lblLevel.Location"), System.Drawing.Point)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.RightToLeft = CType(resources.GetObject("lblLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLevel.Size = CType(resources.GetObject("lblLevel.Size"), System.Drawing.Size)
        Me.lblLevel.TabIndex = CType(resources.GetObject("lblLevel.TabIndex"), Integer)
        Me.lblLevel.Text = resources.GetString("lblLevel.Text")
        Me.lblLevel.TextAlign = CType(resources.GetObject("lblLevel.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLevel.Visible = CType(resources.GetObject("lblLevel.Visible"), Boolean)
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
        Me.tbpStatistics.Controls.Add(Me.grpModel)
        Me.tbpStatistics.Controls.Add(Me.GroupBox1)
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
        'grpModel
        '
        Me.grpModel.AccessibleDescription = resources.GetString("grpModel.AccessibleDescription")
        Me.grpModel.AccessibleName = resources.GetString("grpModel.AccessibleName")
        Me.grpModel.Anchor = CType(resources.GetObject("grpModel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpModel.BackgroundImage = CType(resources.GetObject("grpModel.BackgroundImage"), System.Drawing.Image)
        Me.grpModel.Controls.Add(Me.lstModel)
        Me.grpModel.Dock = CType(resources.GetObject("grpModel.Dock"), System.Windows.Forms.DockStyle)
        Me.grpModel.Enabled = CType(resources.GetObject("grpModel.Enabled"), Boolean)
        Me.grpModel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpModel.Font = CType(resources.GetObject("grpModel.Font"), System.Drawing.Font)
        Me.grpModel.ImeMode = CType(resources.GetObject("grpModel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpModel.Location = CType(resources.GetObject("grpModel.Location"), System.Drawing.Point)
        Me.grpModel.Name = "grpModel"
        Me.grpModel.RightToLeft = CType(resources.GetObject("grpModel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpModel.Size = CType(resources.GetObject("grpModel.Size"), System.Drawing.Size)
        Me.grpModel.TabIndex = CType(resources.GetObject("grpModel.TabIndex"), Integer)
        Me.grpModel.TabStop = False
        Me.grpModel.Text = resources.GetString("grpModel.Text")
        Me.grpModel.Visible = CType(resources.GetObject("grpModel.Visible"), Boolean)
        '
        'lstModel
        '
        Me.lstModel.AccessibleDescription = resources.GetString("lstModel.AccessibleDescription")
        Me.lstModel.AccessibleName = resources.GetString("lstModel.AccessibleName")
        Me.lstModel.Anchor = CType(resources.GetObject("lstModel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstModel.BackgroundImage = CType(resources.GetObject("lstModel.BackgroundImage"), System.Drawing.Image)
        Me.lstModel.ColumnWidth = CType(resources.GetObject("lstModel.ColumnWidth"), Integer)
        Me.lstModel.Dock = CType(resources.GetObject("lstModel.Dock"), System.Windows.Forms.DockStyle)
        Me.lstModel.Enabled = CType(resources.GetObject("lstModel.Enabled"), Boolean)
        Me.lstModel.Font = CType(resources.GetObject("lstModel.Font"), System.Drawing.Font)
        Me.lstModel.HorizontalExtent = CType(resources.GetObject("lstModel.HorizontalExtent"), Integer)
        Me.lstModel.HorizontalScrollbar = CType(resources.GetObject("lstModel.HorizontalScrollbar"), Boolean)
        Me.lstModel.ImeMode = CType(resources.GetObject("lstModel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstModel.IntegralHeight = CType(resources.GetObject("lstModel.IntegralHeight"), Boolean)
        Me.lstModel.Location = CType(resources.GetObject("lstModel.Location"), System.Drawing.Point)
        Me.lstModel.Name = "lstModel"
        Me.lstModel.RightToLeft = CType(resources.GetObject("lstModel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstModel.ScrollAlwaysVisible = CType(resources.GetObject("lstModel.ScrollAlwaysVisible"), Boolean)
        Me.lstModel.Size = CType(resources.GetObject("lstModel.Size"), System.Drawing.Size)
        Me.lstModel.TabIndex = CType(resources.GetObject("lstModel.TabIndex"), Integer)
        Me.lstModel.Visible = CType(resources.GetObject("lstModel.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.rdbReportShort)
        Me.GroupBox1.Controls.Add(Me.chkAnova)
        Me.GroupBox1.Controls.Add(Me.rdbReportFull)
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
        'rdbReportShort
        '
        Me.rdbReportShort.AccessibleDescription = resources.GetString("rdbReportShort.AccessibleDescription")
        Me.rdbReportShort.AccessibleName = resources.GetString("rdbReportShort.AccessibleName")
        Me.rdbReportShort.Anchor = CType(resources.GetObject("rdbReportShort.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbReportShort.Appearance = CType(resources.GetObject("rdbReportShort.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbReportShort.BackgroundImage = CType(resources.GetObject("rdbReportShort.BackgroundImage"), System.Drawing.Image)
        Me.rdbReportShort.CheckAlign = CType(resources.GetObject("rdbReportShort.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbReportShort.Checked = True
        Me.rdbReportShort.Dock = CType(resources.GetObject("rdbReportShort.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbReportShort.Enabled = CType(resources.GetObject("rdbReportShort.Enabled"), Boolean)
        Me.rdbReportShort.FlatStyle = CType(resources.GetObject("rdbReportShort.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbReportShort.Font = CType(resources.GetObject("rdbReportShort.Font"), System.Drawing.Font)
        Me.rdbReportShort.Image = CType(resources.GetObject("rdbReportShort.Image"), System.Drawing.Image)
        Me.rdbReportShort.ImageAlign = CType(resources.GetObject("rdbReportShort.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbReportShort.ImageIndex = CType(resources.GetObject("rdbReportShort.ImageIndex"), Integer)
        Me.rdbReportShort.ImeMode = CType(resources.GetObject("rdbReportShort.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbReportShort.Location = CType(resources.GetObject("rdbReportShort.Location"), System.Drawing.Point)
        Me.rdbReportShort.Name = "rdbReportShort"
        Me.rdbReportShort.RightToLeft = CType(resources.GetObject("rdbReportShort.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbReportShort.Size = CType(resources.GetObject("rdbReportShort.Size"), System.Drawing.Size)
        Me.rdbReportShort.TabIndex = CType(resources.GetObject("rdbReportShort.TabIndex"), Integer)
        Me.rdbReportShort.TabStop = True
        Me.rdbReportShort.Text = resources.GetString("rdbReportShort.Text")
        Me.rdbReportShort.TextAlign = CType(resources.GetObject("rdbReportShort.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbReportShort.Visible = CType(resources.GetObject("rdbReportShort.Visible"), Boolean)
        '
        'chkAnova
        '
        Me.chkAnova.AccessibleDescription = resources.GetString("chkAnova.AccessibleDescription")
        Me.chkAnova.AccessibleName = resources.GetString("chkAnova.AccessibleName")
        Me.chkAnova.Anchor = CType(resources.GetObject("chkAnova.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAnova.Appearance = CType(resources.GetObject("chkAnova.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAnova.BackgroundImage = CType(resources.GetObject("chkAnova.BackgroundImage"), System.Drawing.Image)
        Me.chkAnova.CheckAlign = CType(resources.GetObject("chkAnova.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAnova.Dock = CType(resources.GetObject("chkAnova.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAnova.Enabled = CType(resources.GetObject("chkAnova.Enabled"), Boolean)
        Me.chkAnova.FlatStyle = CType(resources.GetObject("chkAnova.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAnova.Font = CType(resources.GetObject("chkAnova.Font"), System.Drawing.Font)
        Me.chkAnova.Image = CType(resources.GetObject("chkAnova.Image"), System.Drawing.Image)
        Me.chkAnova.ImageAlign = CType(resources.GetObject("chkAnova.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAnova.ImageIndex = CType(resources.GetObject("chkAnova.ImageIndex"), Integer)
        Me.chkAnova.ImeMode = CType(resources.GetObject("chkAnova.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAnova.Location = CType(resources.GetObject("chkAnova.Location"), System.Drawing.Point)
        Me.chkAnova.Name = "chkAnova"
        Me.chkAnova.RightToLeft = CType(resources.GetObject("chkAnova.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAnova.Size = CType(resources.GetObject("chkAnova.Size"), System.Drawing.Size)
        Me.chkAnova.TabIndex = CType(resources.GetObject("chkAnova.TabIndex"), Integer)
        Me.chkAnova.Text = resources.GetString("chkAnova.Text")
        Me.chkAnova.TextAlign = CType(resources.GetObject("chkAnova.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAnova.Visible = CType(resources.GetObject("chkAnova.Visible"), Boolean)
        '
        'rdbReportFull
        '
        Me.rdbReportFull.AccessibleDescription = resources.GetString("rdbReportFull.AccessibleDescription")
        Me.rdbReportFull.AccessibleName = resources.GetString("rdbReportFull.AccessibleName")
        Me.rdbReportFull.Anchor = CType(resources.GetObject("rdbReportFull.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbReportFull.Appearance = CType(resources.GetObject("rdbReportFull.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbReportFull.BackgroundImage = CType(resources.GetObject("rdbReportFull.BackgroundImage"), System.Drawing.Image)
        Me.rdbReportFull.CheckAlign = CType(resources.GetObject("rdbReportFull.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbReportFull.Dock = CType(resources.GetObject("rdbReportFull.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbReportFull.Enabled = CType(resources.GetObject("rdbReportFull.Enabled"), Boolean)
        Me.rdbReportFull.FlatStyle = CType(resources.GetObject("rdbReportFull.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbReportFull.Font = CType(resources.GetObject("rdbReportFull.Font"), System.Drawing.Font)
        Me.rdbReportFull.Image = CType(resources.GetObject("rdbReportFull.Image"), System.Drawing.Image)
        Me.rdbReportFull.ImageAlign = CType(resources.GetObject("rdbReportFull.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbReportFull.ImageIndex = CType(resources.GetObject("rdbReportFull.ImageIndex"), Integer)
        Me.rdbReportFull.ImeMode = CType(resources.GetObject("rdbReportFull.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbReportFull.Location = CType(resources.GetObject("rdbReportFull.Location"), System.Drawing.Point)
        Me.rdbReportFull.Name = "rdbReportFull"
        Me.rdbReportFull.RightToLeft = CType(resources.GetObject("rdbReportFull.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbReportFull.Size = CType(resources.GetObject("rdbReportFull.Size"), System.Drawing.Size)
        Me.rdbReportFull.TabIndex = CType(resources.GetObject("rdbReportFull.TabIndex"), Integer)
        Me.rdbReportFull.Text = resources.GetString("rdbReportFull.Text")
        Me.rdbReportFull.TextAlign = CType(resources.GetObject("rdbReportFull.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbReportFull.Visible = CType(resources.GetObject("rdbReportFull.Visible"), Boolean)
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
        Me.tbpStorage.Controls.Add(Me.grpDiagnostic)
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
        Me.lblStorage.Visible = CType(resources.GetObject("lblStorage.Visible"), Boolean)
        '
        'grpDiagnostic
        '
        Me.grpDiagnostic.AccessibleDescription = resources.GetString("grpDiagnostic.AccessibleDescription")
        Me.grpDiagnostic.AccessibleName = resources.GetString("grpDiagnostic.AccessibleName")
        Me.grpDiagnostic.Anchor = CType(resources.GetObject("grpDiagnostic.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDiagnostic.BackgroundImage = CType(resources.GetObject("grpDiagnostic.BackgroundImage"), System.Drawing.Image)
        Me.grpDiagnostic.Controls.Add(Me.chkSaveFit)
        Me.grpDiagnostic.Controls.Add(Me.chkSaveRes)
        Me.grpDiagnostic.Controls.Add(Me.chkSaveFitCI)
        Me.grpDiagnostic.Dock = CType(resources.GetObject("grpDiagnostic.Dock"), System.Windows.Forms.DockStyle)
        Me.grpDiagnostic.Enabled = CType(resources.GetObject("grpDiagnostic.Enabled"), Boolean)
        Me.grpDiagnostic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDiagnostic.Font = CType(resources.GetObject("grpDiagnostic.Font"), System.Drawing.Font)
        Me.grpDiagnostic.ImeMode = CType(resources.GetObject("grpDiagnostic.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpDiagnostic.Location = CType(resources.GetObject("grpDiagnostic.Location"), System.Drawing.Point)
        Me.grpDiagnostic.Name = "grpDiagnostic"
        Me.grpDiagnostic.RightToLeft = CType(resources.GetObject("grpDiagnostic.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpDiagnostic.Size = CType(resources.GetObject("grpDiagnostic.Size"), System.Drawing.Size)
        Me.grpDiagnostic.TabIndex = CType(resources.GetObject("grpDiagnostic.TabIndex"), Integer)
        Me.grpDiagnostic.TabStop = False
        Me.grpDiagnostic.Text = resources.GetString("grpDiagnostic.Text")
        Me.grpDiagnostic.Visible = CType(resources.GetObject("grpDiagnostic.Visible"), Boolean)
        '
        'chkSaveFit
        '
        Me.chkSaveFit.AccessibleDescription = resources.GetString("chkSaveFit.AccessibleDescription")
        Me.chkSaveFit.AccessibleName = resources.GetString("chkSaveFit.AccessibleName")
        Me.chkSaveFit.Anchor = CType(resources.GetObject("chkSaveFit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveFit.Appearance = CType(resources.GetObject("chkSaveFit.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveFit.BackgroundImage = CType(resources.GetObject("chkSaveFit.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveFit.CheckAlign = CType(resources.GetObject("chkSaveFit.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveFit.Dock = CType(resources.GetObject("chkSaveFit.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveFit.Enabled = CType(resources.GetObject("chkSaveFit.Enabled"), Boolean)
        Me.chkSaveFit.FlatStyle = CType(resources.GetObject("chkSaveFit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveFit.Font = CType(resources.GetObject("chkSaveFit.Font"), System.Drawing.Font)
        Me.chkSaveFit.Image = CType(resources.GetObject("chkSaveFit.Image"), System.Drawing.Image)
        Me.chkSaveFit.ImageAlign = CType(resources.GetObject("chkSaveFit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveFit.ImageIndex = CType(resources.GetObject("chkSaveFit.ImageIndex"), Integer)
        Me.chkSaveFit.ImeMode = CType(resources.GetObject("chkSaveFit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveFit.Location = CType(resources.GetObject("chkSaveFit.Location"), System.Drawing.Point)
        Me.chkSaveFit.Name = "chkSaveFit"
        Me.chkSaveFit.RightToLeft = CType(resources.GetObject("chkSaveFit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveFit.Size = CType(resources.GetObject("chkSaveFit.Size"), System.Drawing.Size)
        Me.chkSaveFit.TabIndex = CType(resources.GetObject("chkSaveFit.TabIndex"), Integer)
        Me.chkSaveFit.Text = resources.GetString("chkSaveFit.Text")
        Me.chkSaveFit.TextAlign = CType(resources.GetObject("chkSaveFit.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveFit.Visible = CType(resources.GetObject("chkSaveFit.Visible"), Boolean)
        '
        'chkSaveRes
        '
        Me.chkSaveRes.AccessibleDescription = resources.GetString("chkSaveRes.AccessibleDescription")
        Me.chkSaveRes.AccessibleName = resources.GetString("chkSaveRes.AccessibleName")
        Me.chkSaveRes.Anchor = CType(resources.GetObject("chkSaveRes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveRes.Appearance = CType(resources.GetObject("chkSaveRes.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveRes.BackgroundImage = CType(resources.GetObject("chkSaveRes.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveRes.CheckAlign = CType(resources.GetObject("chkSaveRes.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRes.Dock = CType(resources.GetObject("chkSaveRes.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveRes.Enabled = CType(resources.GetObject("chkSaveRes.Enabled"), Boolean)
        Me.chkSaveRes.FlatStyle = CType(resources.GetObject("chkSaveRes.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveRes.Font = CType(resources.GetObject("chkSaveRes.Font"), System.Drawing.Font)
        Me.chkSaveRes.Image = CType(resources.GetObject("chkSaveRes.Image"), System.Drawing.Image)
        Me.chkSaveRes.ImageAlign = CType(resources.GetObject("chkSaveRes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRes.ImageIndex = CType(resources.GetObject("chkSaveRes.ImageIndex"), Integer)
        Me.chkSaveRes.ImeMode = CType(resources.GetObject("chkSaveRes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveRes.Location = CType(resources.GetObject("chkSaveRes.Location"), System.Drawing.Point)
        Me.chkSaveRes.Name = "chkSaveRes"
        Me.chkSaveRes.RightToLeft = CType(resources.GetObject("chkSaveRes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveRes.Size = CType(resources.GetObject("chkSaveRes.Size"), System.Drawing.Size)
        Me.chkSaveRes.TabIndex = CType(resources.GetObject("chkSaveRes.TabIndex"), Integer)
        Me.chkSaveRes.Text = resources.GetString("chkSaveRes.Text")
        Me.chkSaveRes.TextAlign = CType(resources.GetObject("chkSaveRes.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveRes.Visible = CType(resources.GetObject("chkSaveRes.Visible"), Boolean)
        '
        'chkSaveFitCI
        '
        Me.chkSaveFitCI.AccessibleDescription = resources.GetString("chkSaveFitCI.AccessibleDescription")
        Me.chkSaveFitCI.AccessibleName = resources.GetString("chkSaveFitCI.AccessibleName")
        Me.chkSaveFitCI.Anchor = CType(resources.GetObject("chkSaveFitCI.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveFitCI.Appearance = CType(resources.GetObject("chkSaveFitCI.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveFitCI.BackgroundImage = CType(resources.GetObject("chkSaveFitCI.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveFitCI.CheckAlign = CType(resources.GetObject("chkSaveFitCI.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveFitCI.Dock = CType(resources.GetObject("chkSaveFitCI.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveFitCI.Enabled = CType(resources.GetObject("chkSaveFitCI.Enabled"), Boolean)
        Me.chkSaveFitCI.FlatStyle = CType(resources.GetObject("chkSaveFitCI.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveFitCI.Font = CType(resources.GetObject("chkSaveFitCI.Font"), System.Drawing.Font)
        Me.chkSaveFitCI.Image = CType(resources.GetObject("chkSaveFitCI.Image"), System.Drawing.Image)
        Me.chkSaveFitCI.ImageAlign = CType(resources.GetObject("chkSaveFitCI.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveFitCI.ImageIndex = CType(resources.GetObject("chkSaveFitCI.ImageIndex"), Integer)
        Me.chkSaveFitCI.ImeMode = CType(resources.GetObject("chkSaveFitCI.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveFitCI.Location = CType(resources.GetObject("chkSaveFitCI.Location"), System.Drawing.Point)
        Me.chkSaveFitCI.Name = "chkSaveFitCI"
        Me.chkSaveFitCI.RightToLeft = CType(resources.GetObject("chkSaveFitCI.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveFitCI.Size = CType(resources.GetObject("chkSaveFitCI.Size"), System.Drawing.Size)
        Me.chkSaveFitCI.TabIndex = CType(resources.GetObject("chkSaveFitCI.TabIndex"), Integer)
        Me.chkSaveFitCI.Text = resources.GetString("chkSaveFitCI.Text")
        Me.chkSaveFitCI.TextAlign = CType(resources.GetObject("chkSaveFitCI.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveFitCI.Visible = CType(resources.GetObject("chkSaveFitCI.Visible"), Boolean)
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
        Me.exbReport.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.exbReport.ImeMode = CType(resources.GetObject("exbReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReport.Location = CType(resources.GetObject("exbReport.Location"), System.Drawing.Point)
        Me.exbReport.Name = "exbReport"
        Me.exbReport.RightToLeft = CType(resources.GetObject("exbReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReport.ShowDefaultContextMenu = False
        Me.exbReport.Size = CType(resources.GetObject("exbReport.Size"), System.Drawing.Size)
        Me.exbReport.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.exbReport.TabIndex = CType(resources.GetObject("exbReport.TabIndex"), Integer)
        Me.exbReport.Visible = CType(resources.GetObject("exbReport.Visible"), Boolean)
        '
        'frmRegressionCurve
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
        Me.Name = "frmRegressionCurve"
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
        Me.grpResponse.ResumeLayout(False)
        Me.grpPredictor.ResumeLayout(False)
        Me.tbpHypothesis.ResumeLayout(False)
        Me.grpHypothesis.ResumeLayout(False)
        Me.grpLevel.ResumeLayout(False)
        Me.tbpStatistics.ResumeLayout(False)
        Me.grpModel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tbpStorage.ResumeLayout(False)
        Me.grpDiagnostic.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
