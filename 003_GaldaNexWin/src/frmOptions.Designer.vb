Option Strict Off
Option Explicit On
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpGeneral = New System.Windows.Forms.TabPage
        Me.txtMaxWindowsMenuItems = New System.Windows.Forms.TextBox
        Me.txtMaxMRUItems = New System.Windows.Forms.TextBox
        Me.lblShow = New System.Windows.Forms.Label
        Me.grpSettings1 = New System.Windows.Forms.GroupBox
        Me.chkFormattedData = New System.Windows.Forms.CheckBox
        Me.chkMDIList = New System.Windows.Forms.CheckBox
        Me.chkFullExMsg = New System.Windows.Forms.CheckBox
        Me.lblShow2 = New System.Windows.Forms.Label
        Me.lblMaxWindowsMenuItems = New System.Windows.Forms.Label
        Me.lblMaxMRUItems = New System.Windows.Forms.Label
        Me.tbpEdit = New System.Windows.Forms.TabPage
        Me.grpSettings2 = New System.Windows.Forms.GroupBox
        Me.chkAutoAddColumn = New System.Windows.Forms.CheckBox
        Me.chkFormulaOnCell = New System.Windows.Forms.CheckBox
        Me.chkPinFormattedData = New System.Windows.Forms.CheckBox
        Me.grpNonValid = New System.Windows.Forms.GroupBox
        Me.rdbNonValidLevelAllow = New System.Windows.Forms.RadioButton
        Me.rdbNonValidLevelBeep = New System.Windows.Forms.RadioButton
        Me.rdbNonValidLevelAdd = New System.Windows.Forms.RadioButton
        Me.tbpCulture = New System.Windows.Forms.TabPage
        Me.grpLanguage = New System.Windows.Forms.GroupBox
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.grpCulture = New System.Windows.Forms.GroupBox
        Me.lstCulture = New System.Windows.Forms.ListBox
        Me.tbpNotification = New System.Windows.Forms.TabPage
        Me.grpSound = New System.Windows.Forms.GroupBox
        Me.cmdBrowser = New System.Windows.Forms.Button
        Me.cmdPlay = New System.Windows.Forms.Button
        Me.txtPath = New System.Windows.Forms.TextBox
        Me.grpEvents = New System.Windows.Forms.GroupBox
        Me.lstEvent = New System.Windows.Forms.CheckedListBox
        Me.tbpAnalysis = New System.Windows.Forms.TabPage
        Me.grpSettings3 = New System.Windows.Forms.GroupBox
        Me.chkSetDefaultTabStop = New System.Windows.Forms.CheckBox
        Me.chkActivateChangedDocument = New System.Windows.Forms.CheckBox
        Me.chkCheckOnClickVariable = New System.Windows.Forms.CheckBox
        Me.chkCheckOnClickStatistic = New System.Windows.Forms.CheckBox
        Me.tbpChart = New System.Windows.Forms.TabPage
        Me.grpChartTip = New System.Windows.Forms.GroupBox
        Me.chkChartTipName = New System.Windows.Forms.CheckBox
        Me.chkChartTipValue = New System.Windows.Forms.CheckBox
        Me.tbpAdvanced = New System.Windows.Forms.TabPage
        Me.grpSettings4 = New System.Windows.Forms.GroupBox
        Me.cmdViewLog = New System.Windows.Forms.Button
        Me.chkResetPointChart = New System.Windows.Forms.CheckBox
        Me.chkAppend2Log = New System.Windows.Forms.CheckBox
        Me.cboVSTStart = New System.Windows.Forms.ComboBox
        Me.lblVSTStart = New System.Windows.Forms.Label
        Me.cboToolbarViewStyle = New System.Windows.Forms.ComboBox
        Me.lblToolbarViewStyle = New System.Windows.Forms.Label
        Me.cmdReset = New System.Windows.Forms.Button
        Me.chkChartMousePointerCross = New System.Windows.Forms.CheckBox
        Me.tabOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.grpSettings1.SuspendLayout()
        Me.tbpEdit.SuspendLayout()
        Me.grpSettings2.SuspendLayout()
        Me.grpNonValid.SuspendLayout()
        Me.tbpCulture.SuspendLayout()
        Me.grpLanguage.SuspendLayout()
        Me.grpCulture.SuspendLayout()
        Me.tbpNotification.SuspendLayout()
        Me.grpSound.SuspendLayout()
        Me.grpEvents.SuspendLayout()
        Me.tbpAnalysis.SuspendLayout()
        Me.grpSettings3.SuspendLayout()
        Me.tbpChart.SuspendLayout()
        Me.grpChartTip.SuspendLayout()
        Me.tbpAdvanced.SuspendLayout()
        Me.grpSettings4.SuspendLayout()
        Me.SuspendLayout()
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
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpGeneral)
        Me.tabOptions.Controls.Add(Me.tbpEdit)
        Me.tabOptions.Controls.Add(Me.tbpCulture)
        Me.tabOptions.Controls.Add(Me.tbpNotification)
        Me.tabOptions.Controls.Add(Me.tbpAnalysis)
        Me.tabOptions.Controls.Add(Me.tbpChart)
        Me.tabOptions.Controls.Add(Me.tbpAdvanced)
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
        'tbpGeneral
        '
        Me.tbpGeneral.AccessibleDescription = resources.GetString("tbpGeneral.AccessibleDescription")
        Me.tbpGeneral.AccessibleName = resources.GetString("tbpGeneral.AccessibleName")
        Me.tbpGeneral.Anchor = CType(resources.GetObject("tbpGeneral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpGeneral.AutoScroll = CType(resources.GetObject("tbpGeneral.AutoScroll"), Boolean)
        Me.tbpGeneral.AutoScrollMargin = CType(resources.GetObject("tbpGeneral.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpGeneral.AutoScrollMinSize = CType(resources.GetObject("tbpGeneral.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpGeneral.BackgroundImage = CType(resources.GetObject("tbpGeneral.BackgroundImage"), System.Drawing.Image)
        Me.tbpGeneral.Controls.Add(Me.txtMaxWindowsMenuItems)
        Me.tbpGeneral.Controls.Add(Me.txtMaxMRUItems)
        Me.tbpGeneral.Controls.Add(Me.lblShow)
        Me.tbpGeneral.Controls.Add(Me.grpSettings1)
        Me.tbpGeneral.Controls.Add(Me.lblShow2)
        Me.tbpGeneral.Controls.Add(Me.lblMaxWindowsMenuItems)
        Me.tbpGeneral.Controls.Add(Me.lblMaxMRUItems)
        Me.tbpGeneral.Dock = CType(resources.GetObject("tbpGeneral.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpGeneral.Enabled = CType(resources.GetObject("tbpGeneral.Enabled"), Boolean)
        Me.tbpGeneral.Font = CType(resources.GetObject("tbpGeneral.Font"), System.Drawing.Font)
        Me.tbpGeneral.ImageIndex = CType(resources.GetObject("tbpGeneral.ImageIndex"), Integer)
        Me.tbpGeneral.ImeMode = CType(resources.GetObject("tbpGeneral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpGeneral.Location = CType(resources.GetObject("tbpGeneral.Location"), System.Drawing.Point)
        Me.tbpGeneral.Name = "tbpGeneral"
        Me.tbpGeneral.RightToLeft = CType(resources.GetObject("tbpGeneral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpGeneral.Size = CType(resources.GetObject("tbpGeneral.Size"), System.Drawing.Size)
        Me.tbpGeneral.TabIndex = CType(resources.GetObject("tbpGeneral.TabIndex"), Integer)
        Me.tbpGeneral.Text = resources.GetString("tbpGeneral.Text")
        Me.tbpGeneral.ToolTipText = resources.GetString("tbpGeneral.ToolTipText")
        Me.tbpGeneral.Visible = CType(resources.GetObject("tbpGeneral.Visible"), Boolean)
        '
        'txtMaxWindowsMenuItems
        '
        Me.txtMaxWindowsMenuItems.AccessibleDescription = resources.GetString("txtMaxWindowsMenuItems.AccessibleDescription")
        Me.txtMaxWindowsMenuItems.AccessibleName = resources.GetString("txtMaxWindowsMenuItems.AccessibleName")
        Me.txtMaxWindowsMenuItems.Anchor = CType(resources.GetObject("txtMaxWindowsMenuItems.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMaxWindowsMenuItems.AutoSize = CType(resources.GetObject("txtMaxWindowsMenuItems.AutoSize"), Boolean)
        Me.txtMaxWindowsMenuItems.BackgroundImage = CType(resources.GetObject("txtMaxWindowsMenuItems.BackgroundImage"), System.Drawing.Image)
        Me.txtMaxWindowsMenuItems.Dock = CType(resources.GetObject("txtMaxWindowsMenuItems.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMaxWindowsMenuItems.Enabled = CType(resources.GetObject("txtMaxWindowsMenuItems.Enabled"), Boolean)
        Me.txtMaxWindowsMenuItems.Font = CType(resources.GetObject("txtMaxWindowsMenuItems.Font"), System.Drawing.Font)
        Me.txtMaxWindowsMenuItems.ImeMode = CType(resources.GetObject("txtMaxWindowsMenuItems.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMaxWindowsMenuItems.Location = CType(resources.GetObject("txtMaxWindowsMenuItems.Location"), System.Drawing.Point)
        Me.txtMaxWindowsMenuItems.MaxLength = CType(resources.GetObject("txtMaxWindowsMenuItems.MaxLength"), Integer)
        Me.txtMaxWindowsMenuItems.Multiline = CType(resources.GetObject("txtMaxWindowsMenuItems.Multiline"), Boolean)
        Me.txtMaxWindowsMenuItems.Name = "txtMaxWindowsMenuItems"
        Me.txtMaxWindowsMenuItems.PasswordChar = CType(resources.GetObject("txtMaxWindowsMenuItems.PasswordChar"), Char)
        Me.txtMaxWindowsMenuItems.RightToLeft = CType(resources.GetObject("txtMaxWindowsMenuItems.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMaxWindowsMenuItems.ScrollBars = CType(resources.GetObject("txtMaxWindowsMenuItems.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMaxWindowsMenuItems.Size = CType(resources.GetObject("txtMaxWindowsMenuItems.Size"), System.Drawing.Size)
        Me.txtMaxWindowsMenuItems.TabIndex = CType(resources.GetObject("txtMaxWindowsMenuItems.TabIndex"), Integer)
        Me.txtMaxWindowsMenuItems.Text = resources.GetString("txtMaxWindowsMenuItems.Text")
        Me.txtMaxWindowsMenuItems.TextAlign = CType(resources.GetObject("txtMaxWindowsMenuItems.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMaxWindowsMenuItems.Visible = CType(resources.GetObject("txtMaxWindowsMenuItems.Visible"), Boolean)
        Me.txtMaxWindowsMenuItems.WordWrap = CType(resources.GetObject("txtMaxWindowsMenuItems.WordWrap"), Boolean)
        '
        'txtMaxMRUItems
        '
        Me.txtMaxMRUItems.AccessibleDescription = resources.GetString("txtMaxMRUItems.AccessibleDescription")
        Me.txtMaxMRUItems.AccessibleName = resources.GetString("txtMaxMRUItems.AccessibleName")
        Me.txtMaxMRUItems.Anchor = CType(resources.GetObject("txtMaxMRUItems.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMaxMRUItems.AutoSize = CType(resources.GetObject("txtMaxMRUItems.AutoSize"), Boolean)
        Me.txtMaxMRUItems.BackgroundImage = CType(resources.GetObject("txtMaxMRUItems.BackgroundImage"), System.Drawing.Image)
        Me.txtMaxMRUItems.Dock = CType(resources.GetObject("txtMaxMRUItems.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMaxMRUItems.Enabled = CType(resources.GetObject("txtMaxMRUItems.Enabled"), Boolean)
        Me.txtMaxMRUItems.Font = CType(resources.GetObject("txtMaxMRUItems.Font"), System.Drawing.Font)
        Me.txtMaxMRUItems.ImeMode = CType(resources.GetObject("txtMaxMRUItems.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMaxMRUItems.Location = CType(resources.GetObject("txtMaxMRUItems.Location"), System.Drawing.Point)
        Me.txtMaxMRUItems.MaxLength = CType(resources.GetObject("txtMaxMRUItems.MaxLength"), Integer)
        Me.txtMaxMRUItems.Multiline = CType(resources.GetObject("txtMaxMRUItems.Multiline"), Boolean)
        Me.txtMaxMRUItems.Name = "txtMaxMRUItems"
        Me.txtMaxMRUItems.PasswordChar = CType(resources.GetObject("txtMaxMRUItems.PasswordChar"), Char)
        Me.txtMaxMRUItems.RightToLeft = CType(resources.GetObject("txtMaxMRUItems.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMaxMRUItems.ScrollBars = CType(resources.GetObject("txtMaxMRUItems.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMaxMRUItems.Size = CType(resources.GetObject("txtMaxMRUItems.Size"), System.Drawing.Size)
        Me.txtMaxMRUItems.TabIndex = CType(resources.GetObject("txtMaxMRUItems.TabIndex"), Integer)
        Me.txtMaxMRUItems.Text = resources.GetString("txtMaxMRUItems.Text")
        Me.txtMaxMRUItems.TextAlign = CType(resources.GetObject("txtMaxMRUItems.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMaxMRUItems.Visible = CType(resources.GetObject("txtMaxMRUItems.Visible"), Boolean)
        Me.txtMaxMRUItems.WordWrap = CType(resources.GetObject("txtMaxMRUItems.WordWrap"), Boolean)
        '
        'lblShow
        '
        Me.lblShow.AccessibleDescription = resources.GetString("lblShow.AccessibleDescription")
        Me.lblShow.AccessibleName = resources.GetString("lblShow.AccessibleName")
        Me.lblShow.Anchor = CType(resources.GetObject("lblShow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblShow.AutoSize = CType(resources.GetObject("lblShow.AutoSize"), Boolean)
        Me.lblShow.Dock = CType(resources.GetObject("lblShow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblShow.Enabled = CType(resources.GetObject("lblShow.Enabled"), Boolean)
        Me.lblShow.Font = CType(resources.GetObject("lblShow.Font"), System.Drawing.Font)
        Me.lblShow.Image = CType(resources.GetObject("lblShow.Image"), System.Drawing.Image)
        Me.lblShow.ImageAlign = CType(resources.GetObject("lblShow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblShow.ImageIndex = CType(resources.GetObject("lblShow.ImageIndex"), Integer)
        Me.lblShow.ImeMode = CType(resources.GetObject("lblShow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblShow.Location = CType(resources.GetObject("lblShow.Location"), System.Drawing.Point)
        Me.lblShow.Name = "lblShow"
        Me.lblShow.RightToLeft = CType(resources.GetObject("lblShow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblShow.Size = CType(resources.GetObject("lblShow.Size"), System.Drawing.Size)
        Me.lblShow.TabIndex = CType(resources.GetObject("lblShow.TabIndex"), Integer)
        Me.lblShow.Text = resources.GetString("lblShow.Text")
        Me.lblShow.TextAlign = CType(resources.GetObject("lblShow.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblShow.Visible = CType(resources.GetObject("lblShow.Visible"), Boolean)
        '
        'grpSettings1
        '
        Me.grpSettings1.AccessibleDescription = resources.GetString("grpSettings1.AccessibleDescription")
        Me.grpSettings1.AccessibleName = resources.GetString("grpSettings1.AccessibleName")
        Me.grpSettings1.Anchor = CType(resources.GetObject("grpSettings1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSettings1.BackgroundImage = CType(resources.GetObject("grpSettings1.BackgroundImage"), System.Drawing.Image)
        Me.grpSettings1.Controls.Add(Me.chkFormattedData)
        Me.grpSettings1.Controls.Add(Me.chkMDIList)
        Me.grpSettings1.Controls.Add(Me.chkFullExMsg)
        Me.grpSettings1.Dock = CType(resources.GetObject("grpSettings1.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSettings1.Enabled = CType(resources.GetObject("grpSettings1.Enabled"), Boolean)
        Me.grpSettings1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings1.Font = CType(resources.GetObject("grpSettings1.Font"), System.Drawing.Font)
        Me.grpSettings1.ImeMode = CType(resources.GetObject("grpSettings1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSettings1.Location = CType(resources.GetObject("grpSettings1.Location"), System.Drawing.Point)
        Me.grpSettings1.Name = "grpSettings1"
        Me.grpSettings1.RightToLeft = CType(resources.GetObject("grpSettings1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSettings1.Size = CType(resources.GetObject("grpSettings1.Size"), System.Drawing.Size)
        Me.grpSettings1.TabIndex = CType(resources.GetObject("grpSettings1.TabIndex"), Integer)
        Me.grpSettings1.TabStop = False
        Me.grpSettings1.Text = resources.GetString("grpSettings1.Text")
        Me.grpSettings1.Visible = CType(resources.GetObject("grpSettings1.Visible"), Boolean)
        '
        'chkFormattedData
        '
        Me.chkFormattedData.AccessibleDescription = resources.GetString("chkFormattedData.AccessibleDescription")
        Me.chkFormattedData.AccessibleName = resources.GetString("chkFormattedData.AccessibleName")
        Me.chkFormattedData.Anchor = CType(resources.GetObject("chkFormattedData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkFormattedData.Appearance = CType(resources.GetObject("chkFormattedData.Appearance"), System.Windows.Forms.Appearance)
        Me.chkFormattedData.BackgroundImage = CType(resources.GetObject("chkFormattedData.BackgroundImage"), System.Drawing.Image)
        Me.chkFormattedData.CheckAlign = CType(resources.GetObject("chkFormattedData.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkFormattedData.Dock = CType(resources.GetObject("chkFormattedData.Dock"), System.Windows.Forms.DockStyle)
        Me.chkFormattedData.Enabled = CType(resources.GetObject("chkFormattedData.Enabled"), Boolean)
        Me.chkFormattedData.FlatStyle = CType(resources.GetObject("chkFormattedData.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkFormattedData.Font = CType(resources.GetObject("chkFormattedData.Font"), System.Drawing.Font)
        Me.chkFormattedData.Image = CType(resources.GetObject("chkFormattedData.Image"), System.Drawing.Image)
        Me.chkFormattedData.ImageAlign = CType(resources.GetObject("chkFormattedData.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkFormattedData.ImageIndex = CType(resources.GetObject("chkFormattedData.ImageIndex"), Integer)
        Me.chkFormattedData.ImeMode = CType(resources.GetObject("chkFormattedData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkFormattedData.Location = CType(resources.GetObject("chkFormattedData.Location"), System.Drawing.Point)
        Me.chkFormattedData.Name = "chkFormattedData"
        Me.chkFormattedData.RightToLeft = CType(resources.GetObject("chkFormattedData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkFormattedData.Size = CType(resources.GetObject("chkFormattedData.Size"), System.Drawing.Size)
        Me.chkFormattedData.TabIndex = CType(resources.GetObject("chkFormattedData.TabIndex"), Integer)
        Me.chkFormattedData.Text = resources.GetString("chkFormattedData.Text")
        Me.chkFormattedData.TextAlign = CType(resources.GetObject("chkFormattedData.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkFormattedData.Visible = CType(resources.GetObject("chkFormattedData.Visible"), Boolean)
        '
        'chkMDIList
        '
        Me.chkMDIList.AccessibleDescription = resources.GetString("chkMDIList.AccessibleDescription")
        Me.chkMDIList.AccessibleName = resources.GetString("chkMDIList.AccessibleName")
        Me.chkMDIList.Anchor = CType(resources.GetObject("chkMDIList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkMDIList.Appearance = CType(resources.GetObject("chkMDIList.Appearance"), System.Windows.Forms.Appearance)
        Me.chkMDIList.BackgroundImage = CType(resources.GetObject("chkMDIList.BackgroundImage"), System.Drawing.Image)
        Me.chkMDIList.CheckAlign = CType(resources.GetObject("chkMDIList.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkMDIList.Dock = CType(resources.GetObject("chkMDIList.Dock"), System.Windows.Forms.DockStyle)
        Me.chkMDIList.Enabled = CType(resources.GetObject("chkMDIList.Enabled"), Boolean)
        Me.chkMDIList.FlatStyle = CType(resources.GetObject("chkMDIList.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkMDIList.Font = CType(resources.GetObject("chkMDIList.Font"), System.Drawing.Font)
        Me.chkMDIList.Image = CType(resources.GetObject("chkMDIList.Image"), System.Drawing.Image)
        Me.chkMDIList.ImageAlign = CType(resources.GetObject("chkMDIList.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkMDIList.ImageIndex = CType(resources.GetObject("chkMDIList.ImageIndex"), Integer)
        Me.chkMDIList.ImeMode = CType(resources.GetObject("chkMDIList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkMDIList.Location = CType(resources.GetObject("chkMDIList.Location"), System.Drawing.Point)
        Me.chkMDIList.Name = "chkMDIList"
        Me.chkMDIList.RightToLeft = CType(resources.GetObject("chkMDIList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkMDIList.Size = CType(resources.GetObject("chkMDIList.Size"), System.Drawing.Size)
        Me.chkMDIList.TabIndex = CType(resources.GetObject("chkMDIList.TabIndex"), Integer)
        Me.chkMDIList.Text = resources.GetString("chkMDIList.Text")
        Me.chkMDIList.TextAlign = CType(resources.GetObject("chkMDIList.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkMDIList.Visible = CType(resources.GetObject("chkMDIList.Visible"), Boolean)
        '
        'chkFullExMsg
        '
        Me.chkFullExMsg.AccessibleDescription = resources.GetString("chkFullExMsg.AccessibleDescription")
        Me.chkFullExMsg.AccessibleName = resources.GetString("chkFullExMsg.AccessibleName")
        Me.chkFullExMsg.Anchor = CType(resources.GetObject("chkFullExMsg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkFullExMsg.Appearance = CType(resources.GetObject("chkFullExMsg.Appearance"), System.Windows.Forms.Appearance)
        Me.chkFullExMsg.BackgroundImage = CType(resources.GetObject("chkFullExMsg.BackgroundImage"), System.Drawing.Image)
        Me.chkFullExMsg.CheckAlign = CType(resources.GetObject("chkFullExMsg.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkFullExMsg.Dock = CType(resources.GetObject("chkFullExMsg.Dock"), System.Windows.Forms.DockStyle)
        Me.chkFullExMsg.Enabled = CType(resources.GetObject("chkFullExMsg.Enabled"), Boolean)
        Me.chkFullExMsg.FlatStyle = CType(resources.GetObject("chkFullExMsg.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkFullExMsg.Font = CType(resources.GetObject("chkFullExMsg.Font"), System.Drawing.Font)
        Me.chkFullExMsg.Image = CType(resources.GetObject("chkFullExMsg.Image"), System.Drawing.Image)
        Me.chkFullExMsg.ImageAlign = CType(resources.GetObject("chkFullExMsg.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkFullExMsg.ImageIndex = CType(resources.GetObject("chkFullExMsg.ImageIndex"), Integer)
        Me.chkFullExMsg.ImeMode = CType(resources.GetObject("chkFullExMsg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkFullExMsg.Location = CType(resources.GetObject("chkFullExMsg.Location"), System.Drawing.Point)
        Me.chkFullExMsg.Name = "chkFullExMsg"
        Me.chkFullExMsg.RightToLeft = CType(resources.GetObject("chkFullExMsg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkFullExMsg.Size = CType(resources.GetObject("chkFullExMsg.Size"), System.Drawing.Size)
        Me.chkFullExMsg.TabIndex = CType(resources.GetObject("chkFullExMsg.TabIndex"), Integer)
        Me.chkFullExMsg.Text = resources.GetString("chkFullExMsg.Text")
        Me.chkFullExMsg.TextAlign = CType(resources.GetObject("chkFullExMsg.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkFullExMsg.Visible = CType(resources.GetObject("chkFullExMsg.Visible"), Boolean)
        '
        'lblShow2
        '
        Me.lblShow2.AccessibleDescription = resources.GetString("lblShow2.AccessibleDescription")
        Me.lblShow2.AccessibleName = resources.GetString("lblShow2.AccessibleName")
        Me.lblShow2.Anchor = CType(resources.GetObject("lblShow2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblShow2.AutoSize = CType(resources.GetObject("lblShow2.AutoSize"), Boolean)
        Me.lblShow2.Dock = CType(resources.GetObject("lblShow2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblShow2.Enabled = CType(resources.GetObject("lblShow2.Enabled"), Boolean)
        Me.lblShow2.Font = CType(resources.GetObject("lblShow2.Font"), System.Drawing.Font)
        Me.lblShow2.Image = CType(resources.GetObject("lblShow2.Image"), System.Drawing.Image)
        Me.lblShow2.ImageAlign = CType(resources.GetObject("lblShow2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblShow2.ImageIndex = CType(resources.GetObject("lblShow2.ImageIndex"), Integer)
        Me.lblShow2.ImeMode = CType(resources.GetObject("lblShow2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblShow2.Location = CType(resources.GetObject("lblShow2.Location"), System.Drawing.Point)
        Me.lblShow2.Name = "lblShow2"
        Me.lblShow2.RightToLeft = CType(resources.GetObject("lblShow2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblShow2.Size = CType(resources.GetObject("lblShow2.Size"), System.Drawing.Size)
        Me.lblShow2.TabIndex = CType(resources.GetObject("lblShow2.TabIndex"), Integer)
        Me.lblShow2.Text = resources.GetString("lblShow2.Text")
        Me.lblShow2.TextAlign = CType(resources.GetObject("lblShow2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblShow2.Visible = CType(resources.GetObject("lblShow2.Visible"), Boolean)
        '
        'lblMaxWindowsMenuItems
        '
        Me.lblMaxWindowsMenuItems.AccessibleDescription = resources.GetString("lblMaxWindowsMenuItems.AccessibleDescription")
        Me.lblMaxWindowsMenuItems.AccessibleName = resources.GetString("lblMaxWindowsMenuItems.AccessibleName")
        Me.lblMaxWindowsMenuItems.Anchor = CType(resources.GetObject("lblMaxWindowsMenuItems.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMaxWindowsMenuItems.AutoSize = CType(resources.GetObject("lblMaxWindowsMenuItems.AutoSize"), Boolean)
        Me.lblMaxWindowsMenuItems.Dock = CType(resources.GetObject("lblMaxWindowsMenuItems.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMaxWindowsMenuItems.Enabled = CType(resources.GetObject("lblMaxWindowsMenuItems.Enabled"), Boolean)
        Me.lblMaxWindowsMenuItems.Font = CType(resources.GetObject("lblMaxWindowsMenuItems.Font"), System.Drawing.Font)
        Me.lblMaxWindowsMenuItems.Image = CType(resources.GetObject("lblMaxWindowsMenuItems.Image"), System.Drawing.Image)
        Me.lblMaxWindowsMenuItems.ImageAlign = CType(resources.GetObject("lblMaxWindowsMenuItems.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMaxWindowsMenuItems.ImageIndex = CType(resources.GetObject("lblMaxWindowsMenuItems.ImageIndex"), Integer)
        Me.lblMaxWindowsMenuItems.ImeMode = CType(resources.GetObject("lblMaxWindowsMenuItems.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMaxWindowsMenuItems.Location = CType(resources.GetObject("lblMaxWindowsMenuItems.Location"), System.Drawing.Point)
        Me.lblMaxWindowsMenuItems.Name = "lblMaxWindowsMenuItems"
        Me.lblMaxWindowsMenuItems.RightToLeft = CType(resources.GetObject("lblMaxWindowsMenuItems.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMaxWindowsMenuItems.Size = CType(resources.GetObject("lblMaxWindowsMenuItems.Size"), System.Drawing.Size)
        Me.lblMaxWindowsMenuItems.TabIndex = CType(resources.GetObject("lblMaxWindowsMenuItems.TabIndex"), Integer)
        Me.lblMaxWindowsMenuItems.Text = resources.GetString("lblMaxWindowsMenuItems.Text")
        Me.lblMaxWindowsMenuItems.TextAlign = CType(resources.GetObject("lblMaxWindowsMenuItems.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMaxWindowsMenuItems.Visible = CType(resources.GetObject("lblMaxWindowsMenuItems.Visible"), Boolean)
        '
        'lblMaxMRUItems
        '
        Me.lblMaxMRUItems.AccessibleDescription = resources.GetString("lblMaxMRUItems.AccessibleDescription")
        Me.lblMaxMRUItems.AccessibleName = resources.GetString("lblMaxMRUItems.AccessibleName")
        Me.lblMaxMRUItems.Anchor = CType(resources.GetObject("lblMaxMRUItems.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMaxMRUItems.AutoSize = CType(resources.GetObject("lblMaxMRUItems.AutoSize"), Boolean)
        Me.lblMaxMRUItems.Dock = CType(resources.GetObject("lblMaxMRUItems.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMaxMRUItems.Enabled = CType(resources.GetObject("lblMaxMRUItems.Enabled"), Boolean)
        Me.lblMaxMRUItems.Font = CType(resources.GetObject("lblMaxMRUItems.Font"), System.Drawing.Font)
        Me.lblMaxMRUItems.Image = CType(resources.GetObject("lblMaxMRUItems.Image"), System.Drawing.Image)
        Me.lblMaxMRUItems.ImageAlign = CType(resources.GetObject("lblMaxMRUItems.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMaxMRUItems.ImageIndex = CType(resources.GetObject("lblMaxMRUItems.ImageIndex"), Integer)
        Me.lblMaxMRUItems.ImeMode = CType(resources.GetObject("lblMaxMRUItems.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMaxMRUItems.Location = CType(resources.GetObject("lblMaxMRUItems.Location"), System.Drawing.Point)
        Me.lblMaxMRUItems.Name = "lblMaxMRUItems"
        Me.lblMaxMRUItems.RightToLeft = CType(resources.GetObject("lblMaxMRUItems.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMaxMRUItems.Size = CType(resources.GetObject("lblMaxMRUItems.Size"), System.Drawing.Size)
        Me.lblMaxMRUItems.TabIndex = CType(resources.GetObject("lblMaxMRUItems.TabIndex"), Integer)
        Me.lblMaxMRUItems.Text = resources.GetString("lblMaxMRUItems.Text")
        Me.lblMaxMRUItems.TextAlign = CType(resources.GetObject("lblMaxMRUItems.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMaxMRUItems.Visible = CType(resources.GetObject("lblMaxMRUItems.Visible"), Boolean)
        '
        'tbpEdit
        '
        Me.tbpEdit.AccessibleDescription = resources.GetString("tbpEdit.AccessibleDescription")
        Me.tbpEdit.AccessibleName = resources.GetString("tbpEdit.AccessibleName")
        Me.tbpEdit.Anchor = CType(resources.GetObject("tbpEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpEdit.AutoScroll = CType(resources.GetObject("tbpEdit.AutoScroll"), Boolean)
        Me.tbpEdit.AutoScrollMargin = CType(resources.GetObject("tbpEdit.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpEdit.AutoScrollMinSize = CType(resources.GetObject("tbpEdit.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpEdit.BackgroundImage = CType(resources.GetObject("tbpEdit.BackgroundImage"), System.Drawing.Image)
        Me.tbpEdit.Controls.Add(Me.grpSettings2)
        Me.tbpEdit.Controls.Add(Me.grpNonValid)
        Me.tbpEdit.Dock = CType(resources.GetObject("tbpEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpEdit.Enabled = CType(resources.GetObject("tbpEdit.Enabled"), Boolean)
        Me.tbpEdit.Font = CType(resources.GetObject("tbpEdit.Font"), System.Drawing.Font)
        Me.tbpEdit.ImageIndex = CType(resources.GetObject("tbpEdit.ImageIndex"), Integer)
        Me.tbpEdit.ImeMode = CType(resources.GetObject("tbpEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpEdit.Location = CType(resources.GetObject("tbpEdit.Location"), System.Drawing.Point)
        Me.tbpEdit.Name = "tbpEdit"
        Me.tbpEdit.RightToLeft = CType(resources.GetObject("tbpEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpEdit.Size = CType(resources.GetObject("tbpEdit.Size"), System.Drawing.Size)
        Me.tbpEdit.TabIndex = CType(resources.GetObject("tbpEdit.TabIndex"), Integer)
        Me.tbpEdit.Text = resources.GetString("tbpEdit.Text")
        Me.tbpEdit.ToolTipText = resources.GetString("tbpEdit.ToolTipText")
        Me.tbpEdit.Visible = CType(resources.GetObject("tbpEdit.Visible"), Boolean)
        '
        'grpSettings2
        '
        Me.grpSettings2.AccessibleDescription = resources.GetString("grpSettings2.AccessibleDescription")
        Me.grpSettings2.AccessibleName = resources.GetString("grpSettings2.AccessibleName")
        Me.grpSettings2.Anchor = CType(resources.GetObject("grpSettings2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSettings2.BackgroundImage = CType(resources.GetObject("grpSettings2.BackgroundImage"), System.Drawing.Image)
        Me.grpSettings2.Controls.Add(Me.chkAutoAddColumn)
        Me.grpSettings2.Controls.Add(Me.chkFormulaOnCell)
        Me.grpSettings2.Controls.Add(Me.chkPinFormattedData)
        Me.grpSettings2.Dock = CType(resources.GetObject("grpSettings2.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSettings2.Enabled = CType(resources.GetObject("grpSettings2.Enabled"), Boolean)
        Me.grpSettings2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings2.Font = CType(resources.GetObject("grpSettings2.Font"), System.Drawing.Font)
        Me.grpSettings2.ImeMode = CType(resources.GetObject("grpSettings2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSettings2.Location = CType(resources.GetObject("grpSettings2.Location"), System.Drawing.Point)
        Me.grpSettings2.Name = "grpSettings2"
        Me.grpSettings2.RightToLeft = CType(resources.GetObject("grpSettings2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSettings2.Size = CType(resources.GetObject("grpSettings2.Size"), System.Drawing.Size)
        Me.grpSettings2.TabIndex = CType(resources.GetObject("grpSettings2.TabIndex"), Integer)
        Me.grpSettings2.TabStop = False
        Me.grpSettings2.Text = resources.GetString("grpSettings2.Text")
        Me.grpSettings2.Visible = CType(resources.GetObject("grpSettings2.Visible"), Boolean)
        '
        'chkAutoAddColumn
        '
        Me.chkAutoAddColumn.AccessibleDescription = resources.GetString("chkAutoAddColumn.AccessibleDescription")
        Me.chkAutoAddColumn.AccessibleName = resources.GetString("chkAutoAddColumn.AccessibleName")
        Me.chkAutoAddColumn.Anchor = CType(resources.GetObject("chkAutoAddColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAutoAddColumn.Appearance = CType(resources.GetObject("chkAutoAddColumn.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAutoAddColumn.BackgroundImage = CType(resources.GetObject("chkAutoAddColumn.BackgroundImage"), System.Drawing.Image)
        Me.chkAutoAddColumn.CheckAlign = CType(resources.GetObject("chkAutoAddColumn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoAddColumn.Dock = CType(resources.GetObject("chkAutoAddColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAutoAddColumn.Enabled = CType(resources.GetObject("chkAutoAddColumn.Enabled"), Boolean)
        Me.chkAutoAddColumn.FlatStyle = CType(resources.GetObject("chkAutoAddColumn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAutoAddColumn.Font = CType(resources.GetObject("chkAutoAddColumn.Font"), System.Drawing.Font)
        Me.chkAutoAddColumn.Image = CType(resources.GetObject("chkAutoAddColumn.Image"), System.Drawing.Image)
        Me.chkAutoAddColumn.ImageAlign = CType(resources.GetObject("chkAutoAddColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoAddColumn.ImageIndex = CType(resources.GetObject("chkAutoAddColumn.ImageIndex"), Integer)
        Me.chkAutoAddColumn.ImeMode = CType(resources.GetObject("chkAutoAddColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAutoAddColumn.Location = CType(resources.GetObject("chkAutoAddColumn.Location"), System.Drawing.Point)
        Me.chkAutoAddColumn.Name = "chkAutoAddColumn"
        Me.chkAutoAddColumn.RightToLeft = CType(resources.GetObject("chkAutoAddColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAutoAddColumn.Size = CType(resources.GetObject("chkAutoAddColumn.Size"), System.Drawing.Size)
        Me.chkAutoAddColumn.TabIndex = CType(resources.GetObject("chkAutoAddColumn.TabIndex"), Integer)
        Me.chkAutoAddColumn.Text = resources.GetString("chkAutoAddColumn.Text")
        Me.chkAutoAddColumn.TextAlign = CType(resources.GetObject("chkAutoAddColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoAddColumn.Visible = CType(resources.GetObject("chkAutoAddColumn.Visible"), Boolean)
        '
        'chkFormulaOnCell
        '
        Me.chkFormulaOnCell.AccessibleDescription = resources.GetString("chkFormulaOnCell.AccessibleDescription")
        Me.chkFormulaOnCell.AccessibleName = resources.GetString("chkFormulaOnCell.AccessibleName")
        Me.chkFormulaOnCell.Anchor = CType(resources.GetObject("chkFormulaOnCell.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkFormulaOnCell.Appearance = CType(resources.GetObject("chkFormulaOnCell.Appearance"), System.Windows.Forms.Appearance)
        Me.chkFormulaOnCell.BackgroundImage = CType(resources.GetObject("chkFormulaOnCell.BackgroundImage"), System.Drawing.Image)
        Me.chkFormulaOnCell.CheckAlign = CType(resources.GetObject("chkFormulaOnCell.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkFormulaOnCell.Dock = CType(resources.GetObject("chkFormulaOnCell.Dock"), System.Windows.Forms.DockStyle)
        Me.chkFormulaOnCell.Enabled = CType(resources.GetObject("chkFormulaOnCell.Enabled"), Boolean)
        Me.chkFormulaOnCell.FlatStyle = CType(resources.GetObject("chkFormulaOnCell.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkFormulaOnCell.Font = CType(resources.GetObject("chkFormulaOnCell.Font"), System.Drawing.Font)
        Me.chkFormulaOnCell.Image = CType(resources.GetObject("chkFormulaOnCell.Image"), System.Drawing.Image)
        Me.chkFormulaOnCell.ImageAlign = CType(resources.GetObject("chkFormulaOnCell.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkFormulaOnCell.ImageIndex = CType(resources.GetObject("chkFormulaOnCell.ImageIndex"), Integer)
        Me.chkFormulaOnCell.ImeMode = CType(resources.GetObject("chkFormulaOnCell.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkFormulaOnCell.Location = CType(resources.GetObject("chkFormulaOnCell.Location"), System.Drawing.Point)
        Me.chkFormulaOnCell.Name = "chkFormulaOnCell"
        Me.chkFormulaOnCell.RightToLeft = CType(resources.GetObject("chkFormulaOnCell.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkFormulaOnCell.Size = CType(resources.GetObject("chkFormulaOnCell.Size"), System.Drawing.Size)
        Me.chkFormulaOnCell.TabIndex = CType(resources.GetObject("chkFormulaOnCell.TabIndex"), Integer)
        Me.chkFormulaOnCell.Text = resources.GetString("chkFormulaOnCell.Text")
        Me.chkFormulaOnCell.TextAlign = CType(resources.GetObject("chkFormulaOnCell.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkFormulaOnCell.Visible = CType(resources.GetObject("chkFormulaOnCell.Visible"), Boolean)
        '
        'chkPinFormattedData
        '
        Me.chkPinFormattedData.AccessibleDescription = resources.GetString("chkPinFormattedData.AccessibleDescription")
        Me.chkPinFormattedData.AccessibleName = resources.GetString("chkPinFormattedData.AccessibleName")
        Me.chkPinFormattedData.Anchor = CType(resources.GetObject("chkPinFormattedData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPinFormattedData.Appearance = CType(resources.GetObject("chkPinFormattedData.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPinFormattedData.BackgroundImage = CType(resources.GetObject("chkPinFormattedData.BackgroundImage"), System.Drawing.Image)
        Me.chkPinFormattedData.CheckAlign = CType(resources.GetObject("chkPinFormattedData.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPinFormattedData.Dock = CType(resources.GetObject("chkPinFormattedData.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPinFormattedData.Enabled = CType(resources.GetObject("chkPinFormattedData.Enabled"), Boolean)
        Me.chkPinFormattedData.FlatStyle = CType(resources.GetObject("chkPinFormattedData.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPinFormattedData.Font = CType(resources.GetObject("chkPinFormattedData.Font"), System.Drawing.Font)
        Me.chkPinFormattedData.Image = CType(resources.GetObject("chkPinFormattedData.Image"), System.Drawing.Image)
        Me.chkPinFormattedData.ImageAlign = CType(resources.GetObject("chkPinFormattedData.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPinFormattedData.ImageIndex = CType(resources.GetObject("chkPinFormattedData.ImageIndex"), Integer)
        Me.chkPinFormattedData.ImeMode = CType(resources.GetObject("chkPinFormattedData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPinFormattedData.Location = CType(resources.GetObject("chkPinFormattedData.Location"), System.Drawing.Point)
        Me.chkPinFormattedData.Name = "chkPinFormattedData"
        Me.chkPinFormattedData.RightToLeft = CType(resources.GetObject("chkPinFormattedData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPinFormattedData.Size = CType(resources.GetObject("chkPinFormattedData.Size"), System.Drawing.Size)
        Me.chkPinFormattedData.TabIndex = CType(resources.GetObject("chkPinFormattedData.TabIndex"), Integer)
        Me.chkPinFormattedData.Text = resources.GetString("chkPinFormattedData.Text")
        Me.chkPinFormattedData.TextAlign = CType(resources.GetObject("chkPinFormattedData.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkPinFormattedData.Visible = CType(resources.GetObject("chkPinFormattedData.Visible"), Boolean)
        '
        'grpNonValid
        '
        Me.grpNonValid.AccessibleDescription = resources.GetString("grpNonValid.AccessibleDescription")
        Me.grpNonValid.AccessibleName = resources.GetString("grpNonValid.AccessibleName")
        Me.grpNonValid.Anchor = CType(resources.GetObject("grpNonValid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpNonValid.BackgroundImage = CType(resources.GetObject("grpNonValid.BackgroundImage"), System.Drawing.Image)
        Me.grpNonValid.Controls.Add(Me.rdbNonValidLevelAllow)
        Me.grpNonValid.Controls.Add(Me.rdbNonValidLevelBeep)
        Me.grpNonValid.Controls.Add(Me.rdbNonValidLevelAdd)
        Me.grpNonValid.Dock = CType(resources.GetObject("grpNonValid.Dock"), System.Windows.Forms.DockStyle)
        Me.grpNonValid.Enabled = CType(resources.GetObject("grpNonValid.Enabled"), Boolean)
        Me.grpNonValid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNonValid.Font = CType(resources.GetObject("grpNonValid.Font"), System.Drawing.Font)
        Me.grpNonValid.ImeMode = CType(resources.GetObject("grpNonValid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpNonValid.Location = CType(resources.GetObject("grpNonValid.Location"), System.Drawing.Point)
        Me.grpNonValid.Name = "grpNonValid"
        Me.grpNonValid.RightToLeft = CType(resources.GetObject("grpNonValid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpNonValid.Size = CType(resources.GetObject("grpNonValid.Size"), System.Drawing.Size)
        Me.grpNonValid.TabIndex = CType(resources.GetObject("grpNonValid.TabIndex"), Integer)
        Me.grpNonValid.TabStop = False
        Me.grpNonValid.Text = resources.GetString("grpNonValid.Text")
        Me.grpNonValid.Visible = CType(resources.GetObject("grpNonValid.Visible"), Boolean)
        '
        'rdbNonValidLevelAllow
        '
        Me.rdbNonValidLevelAllow.AccessibleDescription = resources.GetString("rdbNonValidLevelAllow.AccessibleDescription")
        Me.rdbNonValidLevelAllow.AccessibleName = resources.GetString("rdbNonValidLevelAllow.AccessibleName")
        Me.rdbNonValidLevelAllow.Anchor = CType(resources.GetObject("rdbNonValidLevelAllow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbNonValidLevelAllow.Appearance = CType(resources.GetObject("rdbNonValidLevelAllow.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbNonValidLevelAllow.BackgroundImage = CType(resources.GetObject("rdbNonValidLevelAllow.BackgroundImage"), System.Drawing.Image)
        Me.rdbNonValidLevelAllow.CheckAlign = CType(resources.GetObject("rdbNonValidLevelAllow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelAllow.Checked = True
        Me.rdbNonValidLevelAllow.Dock = CType(resources.GetObject("rdbNonValidLevelAllow.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbNonValidLevelAllow.Enabled = CType(resources.GetObject("rdbNonValidLevelAllow.Enabled"), Boolean)
        Me.rdbNonValidLevelAllow.FlatStyle = CType(resources.GetObject("rdbNonValidLevelAllow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbNonValidLevelAllow.Font = CType(resources.GetObject("rdbNonValidLevelAllow.Font"), System.Drawing.Font)
        Me.rdbNonValidLevelAllow.Image = CType(resources.GetObject("rdbNonValidLevelAllow.Image"), System.Drawing.Image)
        Me.rdbNonValidLevelAllow.ImageAlign = CType(resources.GetObject("rdbNonValidLevelAllow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelAllow.ImageIndex = CType(resources.GetObject("rdbNonValidLevelAllow.ImageIndex"), Integer)
        Me.rdbNonValidLevelAllow.ImeMode = CType(resources.GetObject("rdbNonValidLevelAllow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbNonValidLevelAllow.Location = CType(resources.GetObject("rdbNonValidLevelAllow.Location"), System.Drawing.Point)
        Me.rdbNonValidLevelAllow.Name = "rdbNonValidLevelAllow"
        Me.rdbNonValidLevelAllow.RightToLeft = CType(resources.GetObject("rdbNonValidLevelAllow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbNonValidLevelAllow.Size = CType(resources.GetObject("rdbNonValidLevelAllow.Size"), System.Drawing.Size)
        Me.rdbNonValidLevelAllow.TabIndex = CType(resources.GetObject("rdbNonValidLevelAllow.TabIndex"), Integer)
        Me.rdbNonValidLevelAllow.TabStop = True
        Me.rdbNonValidLevelAllow.Text = resources.GetString("rdbNonValidLevelAllow.Text")
        Me.rdbNonValidLevelAllow.TextAlign = CType(resources.GetObject("rdbNonValidLevelAllow.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelAllow.Visible = CType(resources.GetObject("rdbNonValidLevelAllow.Visible"), Boolean)
        '
        'rdbNonValidLevelBeep
        '
        Me.rdbNonValidLevelBeep.AccessibleDescription = resources.GetString("rdbNonValidLevelBeep.AccessibleDescription")
        Me.rdbNonValidLevelBeep.AccessibleName = resources.GetString("rdbNonValidLevelBeep.AccessibleName")
        Me.rdbNonValidLevelBeep.Anchor = CType(resources.GetObject("rdbNonValidLevelBeep.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbNonValidLevelBeep.Appearance = CType(resources.GetObject("rdbNonValidLevelBeep.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbNonValidLevelBeep.BackgroundImage = CType(resources.GetObject("rdbNonValidLevelBeep.BackgroundImage"), System.Drawing.Image)
        Me.rdbNonValidLevelBeep.CheckAlign = CType(resources.GetObject("rdbNonValidLevelBeep.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelBeep.Dock = CType(resources.GetObject("rdbNonValidLevelBeep.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbNonValidLevelBeep.Enabled = CType(resources.GetObject("rdbNonValidLevelBeep.Enabled"), Boolean)
        Me.rdbNonValidLevelBeep.FlatStyle = CType(resources.GetObject("rdbNonValidLevelBeep.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbNonValidLevelBeep.Font = CType(resources.GetObject("rdbNonValidLevelBeep.Font"), System.Drawing.Font)
        Me.rdbNonValidLevelBeep.Image = CType(resources.GetObject("rdbNonValidLevelBeep.Image"), System.Drawing.Image)
        Me.rdbNonValidLevelBeep.ImageAlign = CType(resources.GetObject("rdbNonValidLevelBeep.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelBeep.ImageIndex = CType(resources.GetObject("rdbNonValidLevelBeep.ImageIndex"), Integer)
        Me.rdbNonValidLevelBeep.ImeMode = CType(resources.GetObject("rdbNonValidLevelBeep.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbNonValidLevelBeep.Location = CType(resources.GetObject("rdbNonValidLevelBeep.Location"), System.Drawing.Point)
        Me.rdbNonValidLevelBeep.Name = "rdbNonValidLevelBeep"
        Me.rdbNonValidLevelBeep.RightToLeft = CType(resources.GetObject("rdbNonValidLevelBeep.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbNonValidLevelBeep.Size = CType(resources.GetObject("rdbNonValidLevelBeep.Size"), System.Drawing.Size)
        Me.rdbNonValidLevelBeep.TabIndex = CType(resources.GetObject("rdbNonValidLevelBeep.TabIndex"), Integer)
        Me.rdbNonValidLevelBeep.Text = resources.GetString("rdbNonValidLevelBeep.Text")
        Me.rdbNonValidLevelBeep.TextAlign = CType(resources.GetObject("rdbNonValidLevelBeep.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelBeep.Visible = CType(resources.GetObject("rdbNonValidLevelBeep.Visible"), Boolean)
        '
        'rdbNonValidLevelAdd
        '
        Me.rdbNonValidLevelAdd.AccessibleDescription = resources.GetString("rdbNonValidLevelAdd.AccessibleDescription")
        Me.rdbNonValidLevelAdd.AccessibleName = resources.GetString("rdbNonValidLevelAdd.AccessibleName")
        Me.rdbNonValidLevelAdd.Anchor = CType(resources.GetObject("rdbNonValidLevelAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbNonValidLevelAdd.Appearance = CType(resources.GetObject("rdbNonValidLevelAdd.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbNonValidLevelAdd.BackgroundImage = CType(resources.GetObject("rdbNonValidLevelAdd.BackgroundImage"), System.Drawing.Image)
        Me.rdbNonValidLevelAdd.CheckAlign = CType(resources.GetObject("rdbNonValidLevelAdd.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelAdd.Dock = CType(resources.GetObject("rdbNonValidLevelAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbNonValidLevelAdd.Enabled = CType(resources.GetObject("rdbNonValidLevelAdd.Enabled"), Boolean)
        Me.rdbNonValidLevelAdd.FlatStyle = CType(resources.GetObject("rdbNonValidLevelAdd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbNonValidLevelAdd.Font = CType(resources.GetObject("rdbNonValidLevelAdd.Font"), System.Drawing.Font)
        Me.rdbNonValidLevelAdd.Image = CType(resources.GetObject("rdbNonValidLevelAdd.Image"), System.Drawing.Image)
        Me.rdbNonValidLevelAdd.ImageAlign = CType(resources.GetObject("rdbNonValidLevelAdd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelAdd.ImageIndex = CType(resources.GetObject("rdbNonValidLevelAdd.ImageIndex"), Integer)
        Me.rdbNonValidLevelAdd.ImeMode = CType(resources.GetObject("rdbNonValidLevelAdd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbNonValidLevelAdd.Location = CType(resources.GetObject("rdbNonValidLevelAdd.Location"), System.Drawing.Point)
        Me.rdbNonValidLevelAdd.Name = "rdbNonValidLevelAdd"
        Me.rdbNonValidLevelAdd.RightToLeft = CType(resources.GetObject("rdbNonValidLevelAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbNonValidLevelAdd.Size = CType(resources.GetObject("rdbNonValidLevelAdd.Size"), System.Drawing.Size)
        Me.rdbNonValidLevelAdd.TabIndex = CType(resources.GetObject("rdbNonValidLevelAdd.TabIndex"), Integer)
        Me.rdbNonValidLevelAdd.Text = resources.GetString("rdbNonValidLevelAdd.Text")
        Me.rdbNonValidLevelAdd.TextAlign = CType(resources.GetObject("rdbNonValidLevelAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbNonValidLevelAdd.Visible = CType(resources.GetObject("rdbNonValidLevelAdd.Visible"), Boolean)
        '
        'tbpCulture
        '
        Me.tbpCulture.AccessibleDescription = resources.GetString("tbpCulture.AccessibleDescription")
        Me.tbpCulture.AccessibleName = resources.GetString("tbpCulture.AccessibleName")
        Me.tbpCulture.Anchor = CType(resources.GetObject("tbpCulture.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCulture.AutoScroll = CType(resources.GetObject("tbpCulture.AutoScroll"), Boolean)
        Me.tbpCulture.AutoScrollMargin = CType(resources.GetObject("tbpCulture.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCulture.AutoScrollMinSize = CType(resources.GetObject("tbpCulture.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCulture.BackgroundImage = CType(resources.GetObject("tbpCulture.BackgroundImage"), System.Drawing.Image)
        Me.tbpCulture.Controls.Add(Me.grpLanguage)
        Me.tbpCulture.Controls.Add(Me.grpCulture)
        Me.tbpCulture.Dock = CType(resources.GetObject("tbpCulture.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCulture.Enabled = CType(resources.GetObject("tbpCulture.Enabled"), Boolean)
        Me.tbpCulture.Font = CType(resources.GetObject("tbpCulture.Font"), System.Drawing.Font)
        Me.tbpCulture.ImageIndex = CType(resources.GetObject("tbpCulture.ImageIndex"), Integer)
        Me.tbpCulture.ImeMode = CType(resources.GetObject("tbpCulture.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCulture.Location = CType(resources.GetObject("tbpCulture.Location"), System.Drawing.Point)
        Me.tbpCulture.Name = "tbpCulture"
        Me.tbpCulture.RightToLeft = CType(resources.GetObject("tbpCulture.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCulture.Size = CType(resources.GetObject("tbpCulture.Size"), System.Drawing.Size)
        Me.tbpCulture.TabIndex = CType(resources.GetObject("tbpCulture.TabIndex"), Integer)
        Me.tbpCulture.Text = resources.GetString("tbpCulture.Text")
        Me.tbpCulture.ToolTipText = resources.GetString("tbpCulture.ToolTipText")
        Me.tbpCulture.Visible = CType(resources.GetObject("tbpCulture.Visible"), Boolean)
        '
        'grpLanguage
        '
        Me.grpLanguage.AccessibleDescription = resources.GetString("grpLanguage.AccessibleDescription")
        Me.grpLanguage.AccessibleName = resources.GetString("grpLanguage.AccessibleName")
        Me.grpLanguage.Anchor = CType(resources.GetObject("grpLanguage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpLanguage.BackgroundImage = CType(resources.GetObject("grpLanguage.BackgroundImage"), System.Drawing.Image)
        Me.grpLanguage.Controls.Add(Me.cboLanguage)
        Me.grpLanguage.Dock = CType(resources.GetObject("grpLanguage.Dock"), System.Windows.Forms.DockStyle)
        Me.grpLanguage.Enabled = CType(resources.GetObject("grpLanguage.Enabled"), Boolean)
        Me.grpLanguage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLanguage.Font = CType(resources.GetObject("grpLanguage.Font"), System.Drawing.Font)
        Me.grpLanguage.ImeMode = CType(resources.GetObject("grpLanguage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpLanguage.Location = CType(resources.GetObject("grpLanguage.Location"), System.Drawing.Point)
        Me.grpLanguage.Name = "grpLanguage"
        Me.grpLanguage.RightToLeft = CType(resources.GetObject("grpLanguage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpLanguage.Size = CType(resources.GetObject("grpLanguage.Size"), System.Drawing.Size)
        Me.grpLanguage.TabIndex = CType(resources.GetObject("grpLanguage.TabIndex"), Integer)
        Me.grpLanguage.TabStop = False
        Me.grpLanguage.Text = resources.GetString("grpLanguage.Text")
        Me.grpLanguage.Visible = CType(resources.GetObject("grpLanguage.Visible"), Boolean)
        '
        'cboLanguage
        '
        Me.cboLanguage.AccessibleDescription = resources.GetString("cboLanguage.AccessibleDescription")
        Me.cboLanguage.AccessibleName = resources.GetString("cboLanguage.AccessibleName")
        Me.cboLanguage.Anchor = CType(resources.GetObject("cboLanguage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboLanguage.BackgroundImage = CType(resources.GetObject("cboLanguage.BackgroundImage"), System.Drawing.Image)
        Me.cboLanguage.Dock = CType(resources.GetObject("cboLanguage.Dock"), System.Windows.Forms.DockStyle)
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Enabled = CType(resources.GetObject("cboLanguage.Enabled"), Boolean)
        Me.cboLanguage.Font = CType(resources.GetObject("cboLanguage.Font"), System.Drawing.Font)
        Me.cboLanguage.ImeMode = CType(resources.GetObject("cboLanguage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboLanguage.IntegralHeight = CType(resources.GetObject("cboLanguage.IntegralHeight"), Boolean)
        Me.cboLanguage.ItemHeight = CType(resources.GetObject("cboLanguage.ItemHeight"), Integer)
        Me.cboLanguage.Location = CType(resources.GetObject("cboLanguage.Location"), System.Drawing.Point)
        Me.cboLanguage.MaxDropDownItems = CType(resources.GetObject("cboLanguage.MaxDropDownItems"), Integer)
        Me.cboLanguage.MaxLength = CType(resources.GetObject("cboLanguage.MaxLength"), Integer)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.RightToLeft = CType(resources.GetObject("cboLanguage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboLanguage.Size = CType(resources.GetObject("cboLanguage.Size"), System.Drawing.Size)
        Me.cboLanguage.TabIndex = CType(resources.GetObject("cboLanguage.TabIndex"), Integer)
        Me.cboLanguage.Text = resources.GetString("cboLanguage.Text")
        Me.cboLanguage.Visible = CType(resources.GetObject("cboLanguage.Visible"), Boolean)
        '
        'grpCulture
        '
        Me.grpCulture.AccessibleDescription = resources.GetString("grpCulture.AccessibleDescription")
        Me.grpCulture.AccessibleName = resources.GetString("grpCulture.AccessibleName")
        Me.grpCulture.Anchor = CType(resources.GetObject("grpCulture.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpCulture.BackgroundImage = CType(resources.GetObject("grpCulture.BackgroundImage"), System.Drawing.Image)
        Me.grpCulture.Controls.Add(Me.lstCulture)
        Me.grpCulture.Dock = CType(resources.GetObject("grpCulture.Dock"), System.Windows.Forms.DockStyle)
        Me.grpCulture.Enabled = CType(resources.GetObject("grpCulture.Enabled"), Boolean)
        Me.grpCulture.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCulture.Font = CType(resources.GetObject("grpCulture.Font"), System.Drawing.Font)
        Me.grpCulture.ImeMode = CType(resources.GetObject("grpCulture.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpCulture.Location = CType(resources.GetObject("grpCulture.Location"), System.Drawing.Point)
        Me.grpCulture.Name = "grpCulture"
        Me.grpCulture.RightToLeft = CType(resources.GetObject("grpCulture.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpCulture.Size = CType(resources.GetObject("grpCulture.Size"), System.Drawing.Size)
        Me.grpCulture.TabIndex = CType(resources.GetObject("grpCulture.TabIndex"), Integer)
        Me.grpCulture.TabStop = False
        Me.grpCulture.Text = resources.GetString("grpCulture.Text")
        Me.grpCulture.Visible = CType(resources.GetObject("grpCulture.Visible"), Boolean)
        '
        'lstCulture
        '
        Me.lstCulture.AccessibleDescription = resources.GetString("lstCulture.AccessibleDescription")
        Me.lstCulture.AccessibleName = resources.GetString("lstCulture.AccessibleName")
        Me.lstCulture.Anchor = CType(resources.GetObject("lstCulture.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstCulture.BackgroundImage = CType(resources.GetObject("lstCulture.BackgroundImage"), System.Drawing.Image)
        Me.lstCulture.ColumnWidth = CType(resources.GetObject("lstCulture.ColumnWidth"), Integer)
        Me.lstCulture.Dock = CType(resources.GetObject("lstCulture.Dock"), System.Windows.Forms.DockStyle)
        Me.lstCulture.Enabled = CType(resources.GetObject("lstCulture.Enabled"), Boolean)
        Me.lstCulture.Font = CType(resources.GetObject("lstCulture.Font"), System.Drawing.Font)
        Me.lstCulture.HorizontalExtent = CType(resources.GetObject("lstCulture.HorizontalExtent"), Integer)
        Me.lstCulture.HorizontalScrollbar = CType(resources.GetObject("lstCulture.HorizontalScrollbar"), Boolean)
        Me.lstCulture.ImeMode = CType(resources.GetObject("lstCulture.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstCulture.IntegralHeight = CType(resources.GetObject("lstCulture.IntegralHeight"), Boolean)
        Me.lstCulture.ItemHeight = CType(resources.GetObject("lstCulture.ItemHeight"), Integer)
        Me.lstCulture.Location = CType(resources.GetObject("lstCulture.Location"), System.Drawing.Point)
        Me.lstCulture.Name = "lstCulture"
        Me.lstCulture.RightToLeft = CType(resources.GetObject("lstCulture.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstCulture.ScrollAlwaysVisible = CType(resources.GetObject("lstCulture.ScrollAlwaysVisible"), Boolean)
        Me.lstCulture.Size = CType(resources.GetObject("lstCulture.Size"), System.Drawing.Size)
        Me.lstCulture.Sorted = True
        Me.lstCulture.TabIndex = CType(resources.GetObject("lstCulture.TabIndex"), Integer)
        Me.lstCulture.Visible = CType(resources.GetObject("lstCulture.Visible"), Boolean)
        '
        'tbpNotification
        '
        Me.tbpNotification.AccessibleDescription = resources.GetString("tbpNotification.AccessibleDescription")
        Me.tbpNotification.AccessibleName = resources.GetString("tbpNotification.AccessibleName")
        Me.tbpNotification.Anchor = CType(resources.GetObject("tbpNotification.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpNotification.AutoScroll = CType(resources.GetObject("tbpNotification.AutoScroll"), Boolean)
        Me.tbpNotification.AutoScrollMargin = CType(resources.GetObject("tbpNotification.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpNotification.AutoScrollMinSize = CType(resources.GetObject("tbpNotification.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpNotification.BackgroundImage = CType(resources.GetObject("tbpNotification.BackgroundImage"), System.Drawing.Image)
        Me.tbpNotification.Controls.Add(Me.grpSound)
        Me.tbpNotification.Controls.Add(Me.grpEvents)
        Me.tbpNotification.Dock = CType(resources.GetObject("tbpNotification.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpNotification.Enabled = CType(resources.GetObject("tbpNotification.Enabled"), Boolean)
        Me.tbpNotification.Font = CType(resources.GetObject("tbpNotification.Font"), System.Drawing.Font)
        Me.tbpNotification.ImageIndex = CType(resources.GetObject("tbpNotification.ImageIndex"), Integer)
        Me.tbpNotification.ImeMode = CType(resources.GetObject("tbpNotification.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpNotification.Location = CType(resources.GetObject("tbpNotification.Location"), System.Drawing.Point)
        Me.tbpNotification.Name = "tbpNotification"
        Me.tbpNotification.RightToLeft = CType(resources.GetObject("tbpNotification.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpNotification.Size = CType(resources.GetObject("tbpNotification.Size"), System.Drawing.Size)
        Me.tbpNotification.TabIndex = CType(resources.GetObject("tbpNotification.TabIndex"), Integer)
        Me.tbpNotification.Text = resources.GetString("tbpNotification.Text")
        Me.tbpNotification.ToolTipText = resources.GetString("tbpNotification.ToolTipText")
        Me.tbpNotification.Visible = CType(resources.GetObject("tbpNotification.Visible"), Boolean)
        '
        'grpSound
        '
        Me.grpSound.AccessibleDescription = resources.GetString("grpSound.AccessibleDescription")
        Me.grpSound.AccessibleName = resources.GetString("grpSound.AccessibleName")
        Me.grpSound.Anchor = CType(resources.GetObject("grpSound.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSound.BackgroundImage = CType(resources.GetObject("grpSound.BackgroundImage"), System.Drawing.Image)
        Me.grpSound.Controls.Add(Me.cmdBrowser)
        Me.grpSound.Controls.Add(Me.cmdPlay)
        Me.grpSound.Controls.Add(Me.txtPath)
        Me.grpSound.Dock = CType(resources.GetObject("grpSound.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSound.Enabled = CType(resources.GetObject("grpSound.Enabled"), Boolean)
        Me.grpSound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSound.Font = CType(resources.GetObject("grpSound.Font"), System.Drawing.Font)
        Me.grpSound.ImeMode = CType(resources.GetObject("grpSound.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSound.Location = CType(resources.GetObject("grpSound.Location"), System.Drawing.Point)
        Me.grpSound.Name = "grpSound"
        Me.grpSound.RightToLeft = CType(resources.GetObject("grpSound.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSound.Size = CType(resources.GetObject("grpSound.Size"), System.Drawing.Size)
        Me.grpSound.TabIndex = CType(resources.GetObject("grpSound.TabIndex"), Integer)
        Me.grpSound.TabStop = False
        Me.grpSound.Text = resources.GetString("grpSound.Text")
        Me.grpSound.Visible = CType(resources.GetObject("grpSound.Visible"), Boolean)
        '
        'cmdBrowser
        '
        Me.cmdBrowser.AccessibleDescription = resources.GetString("cmdBrowser.AccessibleDescription")
        Me.cmdBrowser.AccessibleName = resources.GetString("cmdBrowser.AccessibleName")
        Me.cmdBrowser.Anchor = CType(resources.GetObject("cmdBrowser.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBrowser.BackgroundImage = CType(resources.GetObject("cmdBrowser.BackgroundImage"), System.Drawing.Image)
        Me.cmdBrowser.Dock = CType(resources.GetObject("cmdBrowser.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBrowser.Enabled = CType(resources.GetObject("cmdBrowser.Enabled"), Boolean)
        Me.cmdBrowser.FlatStyle = CType(resources.GetObject("cmdBrowser.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBrowser.Font = CType(resources.GetObject("cmdBrowser.Font"), System.Drawing.Font)
        Me.cmdBrowser.Image = CType(resources.GetObject("cmdBrowser.Image"), System.Drawing.Image)
        Me.cmdBrowser.ImageAlign = CType(resources.GetObject("cmdBrowser.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBrowser.ImageIndex = CType(resources.GetObject("cmdBrowser.ImageIndex"), Integer)
        Me.cmdBrowser.ImeMode = CType(resources.GetObject("cmdBrowser.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBrowser.Location = CType(resources.GetObject("cmdBrowser.Location"), System.Drawing.Point)
        Me.cmdBrowser.Name = "cmdBrowser"
        Me.cmdBrowser.RightToLeft = CType(resources.GetObject("cmdBrowser.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBrowser.Size = CType(resources.GetObject("cmdBrowser.Size"), System.Drawing.Size)
        Me.cmdBrowser.TabIndex = CType(resources.GetObject("cmdBrowser.TabIndex"), Integer)
        Me.cmdBrowser.Text = resources.GetString("cmdBrowser.Text")
        Me.cmdBrowser.TextAlign = CType(resources.GetObject("cmdBrowser.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdBrowser.Visible = CType(resources.GetObject("cmdBrowser.Visible"), Boolean)
        '
        'cmdPlay
        '
        Me.cmdPlay.AccessibleDescription = resources.GetString("cmdPlay.AccessibleDescription")
        Me.cmdPlay.AccessibleName = resources.GetString("cmdPlay.AccessibleName")
        Me.cmdPlay.Anchor = CType(resources.GetObject("cmdPlay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPlay.BackgroundImage = CType(resources.GetObject("cmdPlay.BackgroundImage"), System.Drawing.Image)
        Me.cmdPlay.Dock = CType(resources.GetObject("cmdPlay.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPlay.Enabled = CType(resources.GetObject("cmdPlay.Enabled"), Boolean)
        Me.cmdPlay.FlatStyle = CType(resources.GetObject("cmdPlay.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPlay.Font = CType(resources.GetObject("cmdPlay.Font"), System.Drawing.Font)
        Me.cmdPlay.Image = CType(resources.GetObject("cmdPlay.Image"), System.Drawing.Image)
        Me.cmdPlay.ImageAlign = CType(resources.GetObject("cmdPlay.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPlay.ImageIndex = CType(resources.GetObject("cmdPlay.ImageIndex"), Integer)
        Me.cmdPlay.ImeMode = CType(resources.GetObject("cmdPlay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPlay.Location = CType(resources.GetObject("cmdPlay.Location"), System.Drawing.Point)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.RightToLeft = CType(resources.GetObject("cmdPlay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdPlay.Size = CType(resources.GetObject("cmdPlay.Size"), System.Drawing.Size)
        Me.cmdPlay.TabIndex = CType(resources.GetObject("cmdPlay.TabIndex"), Integer)
        Me.cmdPlay.Text = resources.GetString("cmdPlay.Text")
        Me.cmdPlay.TextAlign = CType(resources.GetObject("cmdPlay.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdPlay.Visible = CType(resources.GetObject("cmdPlay.Visible"), Boolean)
        '
        'txtPath
        '
        Me.txtPath.AccessibleDescription = resources.GetString("txtPath.AccessibleDescription")
        Me.txtPath.AccessibleName = resources.GetString("txtPath.AccessibleName")
        Me.txtPath.Anchor = CType(resources.GetObject("txtPath.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtPath.AutoSize = CType(resources.GetObject("txtPath.AutoSize"), Boolean)
        Me.txtPath.BackgroundImage = CType(resources.GetObject("txtPath.BackgroundImage"), System.Drawing.Image)
        Me.txtPath.Dock = CType(resources.GetObject("txtPath.Dock"), System.Windows.Forms.DockStyle)
        Me.txtPath.Enabled = CType(resources.GetObject("txtPath.Enabled"), Boolean)
        Me.txtPath.Font = CType(resources.GetObject("txtPath.Font"), System.Drawing.Font)
        Me.txtPath.ImeMode = CType(resources.GetObject("txtPath.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtPath.Location = CType(resources.GetObject("txtPath.Location"), System.Drawing.Point)
        Me.txtPath.MaxLength = CType(resources.GetObject("txtPath.MaxLength"), Integer)
        Me.txtPath.Multiline = CType(resources.GetObject("txtPath.Multiline"), Boolean)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.PasswordChar = CType(resources.GetObject("txtPath.PasswordChar"), Char)
        Me.txtPath.RightToLeft = CType(resources.GetObject("txtPath.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtPath.ScrollBars = CType(resources.GetObject("txtPath.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtPath.Size = CType(resources.GetObject("txtPath.Size"), System.Drawing.Size)
        Me.txtPath.TabIndex = CType(resources.GetObject("txtPath.TabIndex"), Integer)
        Me.txtPath.Text = resources.GetString("txtPath.Text")
        Me.txtPath.TextAlign = CType(resources.GetObject("txtPath.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtPath.Visible = CType(resources.GetObject("txtPath.Visible"), Boolean)
        Me.txtPath.WordWrap = CType(resources.GetObject("txtPath.WordWrap"), Boolean)
        '
        'grpEvents
        '
        Me.grpEvents.AccessibleDescription = resources.GetString("grpEvents.AccessibleDescription")
        Me.grpEvents.AccessibleName = resources.GetString("grpEvents.AccessibleName")
        Me.grpEvents.Anchor = CType(resources.GetObject("grpEvents.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpEvents.BackgroundImage = CType(resources.GetObject("grpEvents.BackgroundImage"), System.Drawing.Image)
        Me.grpEvents.Controls.Add(Me.lstEvent)
        Me.grpEvents.Dock = CType(resources.GetObject("grpEvents.Dock"), System.Windows.Forms.DockStyle)
        Me.grpEvents.Enabled = CType(resources.GetObject("grpEvents.Enabled"), Boolean)
        Me.grpEvents.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEvents.Font = CType(resources.GetObject("grpEvents.Font"), System.Drawing.Font)
        Me.grpEvents.ImeMode = CType(resources.GetObject("grpEvents.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpEvents.Location = CType(resources.GetObject("grpEvents.Location"), System.Drawing.Point)
        Me.grpEvents.Name = "grpEvents"
        Me.grpEvents.RightToLeft = CType(resources.GetObject("grpEvents.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpEvents.Size = CType(resources.GetObject("grpEvents.Size"), System.Drawing.Size)
        Me.grpEvents.TabIndex = CType(resources.GetObject("grpEvents.TabIndex"), Integer)
        Me.grpEvents.TabStop = False
        Me.grpEvents.Text = resources.GetString("grpEvents.Text")
        Me.grpEvents.Visible = CType(resources.GetObject("grpEvents.Visible"), Boolean)
        '
        'lstEvent
        '
        Me.lstEvent.AccessibleDescription = resources.GetString("lstEvent.AccessibleDescription")
        Me.lstEvent.AccessibleName = resources.GetString("lstEvent.AccessibleName")
        Me.lstEvent.Anchor = CType(resources.GetObject("lstEvent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstEvent.BackgroundImage = CType(resources.GetObject("lstEvent.BackgroundImage"), System.Drawing.Image)
        Me.lstEvent.ColumnWidth = CType(resources.GetObject("lstEvent.ColumnWidth"), Integer)
        Me.lstEvent.Dock = CType(resources.GetObject("lstEvent.Dock"), System.Windows.Forms.DockStyle)
        Me.lstEvent.Enabled = CType(resources.GetObject("lstEvent.Enabled"), Boolean)
        Me.lstEvent.Font = CType(resources.GetObject("lstEvent.Font"), System.Drawing.Font)
        Me.lstEvent.HorizontalExtent = CType(resources.GetObject("lstEvent.HorizontalExtent"), Integer)
        Me.lstEvent.HorizontalScrollbar = CType(resources.GetObject("lstEvent.HorizontalScrollbar"), Boolean)
        Me.lstEvent.ImeMode = CType(resources.GetObject("lstEvent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstEvent.IntegralHeight = CType(resources.GetObject("lstEvent.IntegralHeight"), Boolean)
        Me.lstEvent.Location = CType(resources.GetObject("lstEvent.Location"), System.Drawing.Point)
        Me.lstEvent.Name = "lstEvent"
        Me.lstEvent.RightToLeft = CType(resources.GetObject("lstEvent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstEvent.ScrollAlwaysVisible = CType(resources.GetObject("lstEvent.ScrollAlwaysVisible"), Boolean)
        Me.lstEvent.Size = CType(resources.GetObject("lstEvent.Size"), System.Drawing.Size)
        Me.lstEvent.TabIndex = CType(resources.GetObject("lstEvent.TabIndex"), Integer)
        Me.lstEvent.Visible = CType(resources.GetObject("lstEvent.Visible"), Boolean)
        '
        'tbpAnalysis
        '
        Me.tbpAnalysis.AccessibleDescription = resources.GetString("tbpAnalysis.AccessibleDescription")
        Me.tbpAnalysis.AccessibleName = resources.GetString("tbpAnalysis.AccessibleName")
        Me.tbpAnalysis.Anchor = CType(resources.GetObject("tbpAnalysis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpAnalysis.AutoScroll = CType(resources.GetObject("tbpAnalysis.AutoScroll"), Boolean)
        Me.tbpAnalysis.AutoScrollMargin = CType(resources.GetObject("tbpAnalysis.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpAnalysis.AutoScrollMinSize = CType(resources.GetObject("tbpAnalysis.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpAnalysis.BackgroundImage = CType(resources.GetObject("tbpAnalysis.BackgroundImage"), System.Drawing.Image)
        Me.tbpAnalysis.Controls.Add(Me.grpSettings3)
        Me.tbpAnalysis.Dock = CType(resources.GetObject("tbpAnalysis.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpAnalysis.Enabled = CType(resources.GetObject("tbpAnalysis.Enabled"), Boolean)
        Me.tbpAnalysis.Font = CType(resources.GetObject("tbpAnalysis.Font"), System.Drawing.Font)
        Me.tbpAnalysis.ImageIndex = CType(resources.GetObject("tbpAnalysis.ImageIndex"), Integer)
        Me.tbpAnalysis.ImeMode = CType(resources.GetObject("tbpAnalysis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpAnalysis.Location = CType(resources.GetObject("tbpAnalysis.Location"), System.Drawing.Point)
        Me.tbpAnalysis.Name = "tbpAnalysis"
        Me.tbpAnalysis.RightToLeft = CType(resources.GetObject("tbpAnalysis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpAnalysis.Size = CType(resources.GetObject("tbpAnalysis.Size"), System.Drawing.Size)
        Me.tbpAnalysis.TabIndex = CType(resources.GetObject("tbpAnalysis.TabIndex"), Integer)
        Me.tbpAnalysis.Text = resources.GetString("tbpAnalysis.Text")
        Me.tbpAnalysis.ToolTipText = resources.GetString("tbpAnalysis.ToolTipText")
        Me.tbpAnalysis.Visible = CType(resources.GetObject("tbpAnalysis.Visible"), Boolean)
        '
        'grpSettings3
        '
        Me.grpSettings3.AccessibleDescription = resources.GetString("grpSettings3.AccessibleDescription")
        Me.grpSettings3.AccessibleName = resources.GetString("grpSettings3.AccessibleName")
        Me.grpSettings3.Anchor = CType(resources.GetObject("grpSettings3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSettings3.BackgroundImage = CType(resources.GetObject("grpSettings3.BackgroundImage"), System.Drawing.Image)
        Me.grpSettings3.Controls.Add(Me.chkSetDefaultTabStop)
        Me.grpSettings3.Controls.Add(Me.chkActivateChangedDocument)
        Me.grpSettings3.Controls.Add(Me.chkCheckOnClickVariable)
        Me.grpSettings3.Controls.Add(Me.chkCheckOnClickStatistic)
        Me.grpSettings3.Dock = CType(resources.GetObject("grpSettings3.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSettings3.Enabled = CType(resources.GetObject("grpSettings3.Enabled"), Boolean)
        Me.grpSettings3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings3.Font = CType(resources.GetObject("grpSettings3.Font"), System.Drawing.Font)
        Me.grpSettings3.ImeMode = CType(resources.GetObject("grpSettings3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSettings3.Location = CType(resources.GetObject("grpSettings3.Location"), System.Drawing.Point)
        Me.grpSettings3.Name = "grpSettings3"
        Me.grpSettings3.RightToLeft = CType(resources.GetObject("grpSettings3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSettings3.Size = CType(resources.GetObject("grpSettings3.Size"), System.Drawing.Size)
        Me.grpSettings3.TabIndex = CType(resources.GetObject("grpSettings3.TabIndex"), Integer)
        Me.grpSettings3.TabStop = False
        Me.grpSettings3.Text = resources.GetString("grpSettings3.Text")
        Me.grpSettings3.Visible = CType(resources.GetObject("grpSettings3.Visible"), Boolean)
        '
        'chkSetDefaultTabStop
        '
        Me.chkSetDefaultTabStop.AccessibleDescription = resources.GetString("chkSetDefaultTabStop.AccessibleDescription")
        Me.chkSetDefaultTabStop.AccessibleName = resources.GetString("chkSetDefaultTabStop.AccessibleName")
        Me.chkSetDefaultTabStop.Anchor = CType(resources.GetObject("chkSetDefaultTabStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSetDefaultTabStop.Appearance = CType(resources.GetObject("chkSetDefaultTabStop.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSetDefaultTabStop.BackgroundImage = CType(resources.GetObject("chkSetDefaultTabStop.BackgroundImage"), System.Drawing.Image)
        Me.chkSetDefaultTabStop.CheckAlign = CType(resources.GetObject("chkSetDefaultTabStop.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSetDefaultTabStop.Dock = CType(resources.GetObject("chkSetDefaultTabStop.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSetDefaultTabStop.Enabled = CType(resources.GetObject("chkSetDefaultTabStop.Enabled"), Boolean)
        Me.chkSetDefaultTabStop.FlatStyle = CType(resources.GetObject("chkSetDefaultTabStop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSetDefaultTabStop.Font = CType(resources.GetObject("chkSetDefaultTabStop.Font"), System.Drawing.Font)
        Me.chkSetDefaultTabStop.Image = CType(resources.GetObject("chkSetDefaultTabStop.Image"), System.Drawing.Image)
        Me.chkSetDefaultTabStop.ImageAlign = CType(resources.GetObject("chkSetDefaultTabStop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSetDefaultTabStop.ImageIndex = CType(resources.GetObject("chkSetDefaultTabStop.ImageIndex"), Integer)
        Me.chkSetDefaultTabStop.ImeMode = CType(resources.GetObject("chkSetDefaultTabStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSetDefaultTabStop.Location = CType(resources.GetObject("chkSetDefaultTabStop.Location"), System.Drawing.Point)
        Me.chkSetDefaultTabStop.Name = "chkSetDefaultTabStop"
        Me.chkSetDefaultTabStop.RightToLeft = CType(resources.GetObject("chkSetDefaultTabStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSetDefaultTabStop.Size = CType(resources.GetObject("chkSetDefaultTabStop.Size"), System.Drawing.Size)
        Me.chkSetDefaultTabStop.TabIndex = CType(resources.GetObject("chkSetDefaultTabStop.TabIndex"), Integer)
        Me.chkSetDefaultTabStop.Text = resources.GetString("chkSetDefaultTabStop.Text")
        Me.chkSetDefaultTabStop.TextAlign = CType(resources.GetObject("chkSetDefaultTabStop.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSetDefaultTabStop.Visible = CType(resources.GetObject("chkSetDefaultTabStop.Visible"), Boolean)
        '
        'chkActivateChangedDocument
        '
        Me.chkActivateChangedDocument.AccessibleDescription = resources.GetString("chkActivateChangedDocument.AccessibleDescription")
        Me.chkActivateChangedDocument.AccessibleName = resources.GetString("chkActivateChangedDocument.AccessibleName")
        Me.chkActivateChangedDocument.Anchor = CType(resources.GetObject("chkActivateChangedDocument.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkActivateChangedDocument.Appearance = CType(resources.GetObject("chkActivateChangedDocument.Appearance"), System.Windows.Forms.Appearance)
        Me.chkActivateChangedDocument.BackgroundImage = CType(resources.GetObject("chkActivateChangedDocument.BackgroundImage"), System.Drawing.Image)
        Me.chkActivateChangedDocument.CheckAlign = CType(resources.GetObject("chkActivateChangedDocument.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkActivateChangedDocument.Dock = CType(resources.GetObject("chkActivateChangedDocument.Dock"), System.Windows.Forms.DockStyle)
        Me.chkActivateChangedDocument.Enabled = CType(resources.GetObject("chkActivateChangedDocument.Enabled"), Boolean)
        Me.chkActivateChangedDocument.FlatStyle = CType(resources.GetObject("chkActivateChangedDocument.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkActivateChangedDocument.Font = CType(resources.GetObject("chkActivateChangedDocument.Font"), System.Drawing.Font)
        Me.chkActivateChangedDocument.Image = CType(resources.GetObject("chkActivateChangedDocument.Image"), System.Drawing.Image)
        Me.chkActivateChangedDocument.ImageAlign = CType(resources.GetObject("chkActivateChangedDocument.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkActivateChangedDocument.ImageIndex = CType(resources.GetObject("chkActivateChangedDocument.ImageIndex"), Integer)
        Me.chkActivateChangedDocument.ImeMode = CType(resources.GetObject("chkActivateChangedDocument.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkActivateChangedDocument.Location = CType(resources.GetObject("chkActivateChangedDocument.Location"), System.Drawing.Point)
        Me.chkActivateChangedDocument.Name = "chkActivateChangedDocument"
        Me.chkActivateChangedDocument.RightToLeft = CType(resources.GetObject("chkActivateChangedDocument.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkActivateChangedDocument.Size = CType(resources.GetObject("chkActivateChangedDocument.Size"), System.Drawing.Size)
        Me.chkActivateChangedDocument.TabIndex = CType(resources.GetObject("chkActivateChangedDocument.TabIndex"), Integer)
        Me.chkActivateChangedDocument.Text = resources.GetString("chkActivateChangedDocument.Text")
        Me.chkActivateChangedDocument.TextAlign = CType(resources.GetObject("chkActivateChangedDocument.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkActivateChangedDocument.Visible = CType(resources.GetObject("chkActivateChangedDocument.Visible"), Boolean)
        '
        'chkCheckOnClickVariable
        '
        Me.chkCheckOnClickVariable.AccessibleDescription = resources.GetString("chkCheckOnClickVariable.AccessibleDescription")
        Me.chkCheckOnClickVariable.AccessibleName = resources.GetString("chkCheckOnClickVariable.AccessibleName")
        Me.chkCheckOnClickVariable.Anchor = CType(resources.GetObject("chkCheckOnClickVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkCheckOnClickVariable.Appearance = CType(resources.GetObject("chkCheckOnClickVariable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkCheckOnClickVariable.BackgroundImage = CType(resources.GetObject("chkCheckOnClickVariable.BackgroundImage"), System.Drawing.Image)
        Me.chkCheckOnClickVariable.CheckAlign = CType(resources.GetObject("chkCheckOnClickVariable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkCheckOnClickVariable.Dock = CType(resources.GetObject("chkCheckOnClickVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkCheckOnClickVariable.Enabled = CType(resources.GetObject("chkCheckOnClickVariable.Enabled"), Boolean)
        Me.chkCheckOnClickVariable.FlatStyle = CType(resources.GetObject("chkCheckOnClickVariable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkCheckOnClickVariable.Font = CType(resources.GetObject("chkCheckOnClickVariable.Font"), System.Drawing.Font)
        Me.chkCheckOnClickVariable.Image = CType(resources.GetObject("chkCheckOnClickVariable.Image"), System.Drawing.Image)
        Me.chkCheckOnClickVariable.ImageAlign = CType(resources.GetObject("chkCheckOnClickVariable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkCheckOnClickVariable.ImageIndex = CType(resources.GetObject("chkCheckOnClickVariable.ImageIndex"), Integer)
        Me.chkCheckOnClickVariable.ImeMode = CType(resources.GetObject("chkCheckOnClickVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkCheckOnClickVariable.Location = CType(resources.GetObject("chkCheckOnClickVariable.Location"), System.Drawing.Point)
        Me.chkCheckOnClickVariable.Name = "chkCheckOnClickVariable"
        Me.chkCheckOnClickVariable.RightToLeft = CType(resources.GetObject("chkCheckOnClickVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkCheckOnClickVariable.Size = CType(resources.GetObject("chkCheckOnClickVariable.Size"), System.Drawing.Size)
        Me.chkCheckOnClickVariable.TabIndex = CType(resources.GetObject("chkCheckOnClickVariable.TabIndex"), Integer)
        Me.chkCheckOnClickVariable.Text = resources.GetString("chkCheckOnClickVariable.Text")
        Me.chkCheckOnClickVariable.TextAlign = CType(resources.GetObject("chkCheckOnClickVariable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkCheckOnClickVariable.Visible = CType(resources.GetObject("chkCheckOnClickVariable.Visible"), Boolean)
        '
        'chkCheckOnClickStatistic
        '
        Me.chkCheckOnClickStatistic.AccessibleDescription = resources.GetString("chkCheckOnClickStatistic.AccessibleDescription")
        Me.chkCheckOnClickStatistic.AccessibleName = resources.GetString("chkCheckOnClickStatistic.AccessibleName")
        Me.chkCheckOnClickStatistic.Anchor = CType(resources.GetObject("chkCheckOnClickStatistic.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkCheckOnClickStatistic.Appearance = CType(resources.GetObject("chkCheckOnClickStatistic.Appearance"), System.Windows.Forms.Appearance)
        Me.chkCheckOnClickStatistic.BackgroundImage = CType(resources.GetObject("chkCheckOnClickStatistic.BackgroundImage"), System.Drawing.Image)
        Me.chkCheckOnClickStatistic.CheckAlign = CType(resources.GetObject("chkCheckOnClickStatistic.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkCheckOnClickStatistic.Dock = CType(resources.GetObject("chkCheckOnClickStatistic.Dock"), System.Windows.Forms.DockStyle)
        Me.chkCheckOnClickStatistic.Enabled = CType(resources.GetObject("chkCheckOnClickStatistic.Enabled"), Boolean)
        Me.chkCheckOnClickStatistic.FlatStyle = CType(resources.GetObject("chkCheckOnClickStatistic.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkCheckOnClickStatistic.Font = CType(resources.GetObject("chkCheckOnClickStatistic.Font"), System.Drawing.Font)
        Me.chkCheckOnClickStatistic.Image = CType(resources.GetObject("chkCheckOnClickStatistic.Image"), System.Drawing.Image)
        Me.chkCheckOnClickStatistic.ImageAlign = CType(resources.GetObject("chkCheckOnClickStatistic.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkCheckOnClickStatistic.ImageIndex = CType(resources.GetObject("chkCheckOnClickStatistic.ImageIndex"), Integer)
        Me.chkCheckOnClickStatistic.ImeMode = CType(resources.GetObject("chkCheckOnClickStatistic.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkCheckOnClickStatistic.Location = CType(resources.GetObject("chkCheckOnClickStatistic.Location"), System.Drawing.Point)
        Me.chkCheckOnClickStatistic.Name = "chkCheckOnClickStatistic"
        Me.chkCheckOnClickStatistic.RightToLeft = CType(resources.GetObject("chkCheckOnClickStatistic.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkCheckOnClickStatistic.Size = CType(resources.GetObject("chkCheckOnClickStatistic.Size"), System.Drawing.Size)
        Me.chkCheckOnClickStatistic.TabIndex = CType(resources.GetObject("chkCheckOnClickStatistic.TabIndex"), Integer)
        Me.chkCheckOnClickStatistic.Text = resources.GetString("chkCheckOnClickStatistic.Text")
        Me.chkCheckOnClickStatistic.TextAlign = CType(resources.GetObject("chkCheckOnClickStatistic.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkCheckOnClickStatistic.Visible = CType(resources.GetObject("chkCheckOnClickStatistic.Visible"), Boolean)
        '
        'tbpChart
        '
        Me.tbpChart.AccessibleDescription = resources.GetString("tbpChart.AccessibleDescription")
        Me.tbpChart.AccessibleName = resources.GetString("tbpChart.AccessibleName")
        Me.tbpChart.Anchor = CType(resources.GetObject("tbpChart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpChart.AutoScroll = CType(resources.GetObject("tbpChart.AutoScroll"), Boolean)
        Me.tbpChart.AutoScrollMargin = CType(resources.GetObject("tbpChart.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpChart.AutoScrollMinSize = CType(resources.GetObject("tbpChart.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpChart.BackgroundImage = CType(resources.GetObject("tbpChart.BackgroundImage"), System.Drawing.Image)
        Me.tbpChart.Controls.Add(Me.grpChartTip)
        Me.tbpChart.Dock = CType(resources.GetObject("tbpChart.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpChart.Enabled = CType(resources.GetObject("tbpChart.Enabled"), Boolean)
        Me.tbpChart.Font = CType(resources.GetObject("tbpChart.Font"), System.Drawing.Font)
        Me.tbpChart.ImageIndex = CType(resources.GetObject("tbpChart.ImageIndex"), Integer)
        Me.tbpChart.ImeMode = CType(resources.GetObject("tbpChart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpChart.Location = CType(resources.GetObject("tbpChart.Location"), System.Drawing.Point)
        Me.tbpChart.Name = "tbpChart"
        Me.tbpChart.RightToLeft = CType(resources.GetObject("tbpChart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpChart.Size = CType(resources.GetObject("tbpChart.Size"), System.Drawing.Size)
        Me.tbpChart.TabIndex = CType(resources.GetObject("tbpChart.TabIndex"), Integer)
        Me.tbpChart.Text = resources.GetString("tbpChart.Text")
        Me.tbpChart.ToolTipText = resources.GetString("tbpChart.ToolTipText")
        Me.tbpChart.Visible = CType(resources.GetObject("tbpChart.Visible"), Boolean)
        '
        'grpChartTip
        '
        Me.grpChartTip.AccessibleDescription = resources.GetString("grpChartTip.AccessibleDescription")
        Me.grpChartTip.AccessibleName = resources.GetString("grpChartTip.AccessibleName")
        Me.grpChartTip.Anchor = CType(resources.GetObject("grpChartTip.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpChartTip.BackgroundImage = CType(resources.GetObject("grpChartTip.BackgroundImage"), System.Drawing.Image)
        Me.grpChartTip.Controls.Add(Me.chkChartTipName)
        Me.grpChartTip.Controls.Add(Me.chkChartTipValue)
        Me.grpChartTip.Controls.Add(Me.chkChartMousePointerCross)
        Me.grpChartTip.Dock = CType(resources.GetObject("grpChartTip.Dock"), System.Windows.Forms.DockStyle)
        Me.grpChartTip.Enabled = CType(resources.GetObject("grpChartTip.Enabled"), Boolean)
        Me.grpChartTip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpChartTip.Font = CType(resources.GetObject("grpChartTip.Font"), System.Drawing.Font)
        Me.grpChartTip.ImeMode = CType(resources.GetObject("grpChartTip.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpChartTip.Location = CType(resources.GetObject("grpChartTip.Location"), System.Drawing.Point)
        Me.grpChartTip.Name = "grpChartTip"
        Me.grpChartTip.RightToLeft = CType(resources.GetObject("grpChartTip.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpChartTip.Size = CType(resources.GetObject("grpChartTip.Size"), System.Drawing.Size)
        Me.grpChartTip.TabIndex = CType(resources.GetObject("grpChartTip.TabIndex"), Integer)
        Me.grpChartTip.TabStop = False
        Me.grpChartTip.Text = resources.GetString("grpChartTip.Text")
        Me.grpChartTip.Visible = CType(resources.GetObject("grpChartTip.Visible"), Boolean)
        '
        'chkChartTipName
        '
        Me.chkChartTipName.AccessibleDescription = resources.GetString("chkChartTipName.AccessibleDescription")
        Me.chkChartTipName.AccessibleName = resources.GetString("chkChartTipName.AccessibleName")
        Me.chkChartTipName.Anchor = CType(resources.GetObject("chkChartTipName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkChartTipName.Appearance = CType(resources.GetObject("chkChartTipName.Appearance"), System.Windows.Forms.Appearance)
        Me.chkChartTipName.BackgroundImage = CType(resources.GetObject("chkChartTipName.BackgroundImage"), System.Drawing.Image)
        Me.chkChartTipName.CheckAlign = CType(resources.GetObject("chkChartTipName.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkChartTipName.Dock = CType(resources.GetObject("chkChartTipName.Dock"), System.Windows.Forms.DockStyle)
        Me.chkChartTipName.Enabled = CType(resources.GetObject("chkChartTipName.Enabled"), Boolean)
        Me.chkChartTipName.FlatStyle = CType(resources.GetObject("chkChartTipName.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkChartTipName.Font = CType(resources.GetObject("chkChartTipName.Font"), System.Drawing.Font)
        Me.chkChartTipName.Image = CType(resources.GetObject("chkChartTipName.Image"), System.Drawing.Image)
        Me.chkChartTipName.ImageAlign = CType(resources.GetObject("chkChartTipName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkChartTipName.ImageIndex = CType(resources.GetObject("chkChartTipName.ImageIndex"), Integer)
        Me.chkChartTipName.ImeMode = CType(resources.GetObject("chkChartTipName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkChartTipName.Location = CType(resources.GetObject("chkChartTipName.Location"), System.Drawing.Point)
        Me.chkChartTipName.Name = "chkChartTipName"
        Me.chkChartTipName.RightToLeft = CType(resources.GetObject("chkChartTipName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkChartTipName.Size = CType(resources.GetObject("chkChartTipName.Size"), System.Drawing.Size)
        Me.chkChartTipName.TabIndex = CType(resources.GetObject("chkChartTipName.TabIndex"), Integer)
        Me.chkChartTipName.Text = resources.GetString("chkChartTipName.Text")
        Me.chkChartTipName.TextAlign = CType(resources.GetObject("chkChartTipName.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkChartTipName.Visible = CType(resources.GetObject("chkChartTipName.Visible"), Boolean)
        '
        'chkChartTipValue
        '
        Me.chkChartTipValue.AccessibleDescription = resources.GetString("chkChartTipValue.AccessibleDescription")
        Me.chkChartTipValue.AccessibleName = resources.GetString("chkChartTipValue.AccessibleName")
        Me.chkChartTipValue.Anchor = CType(resources.GetObject("chkChartTipValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkChartTipValue.Appearance = CType(resources.GetObject("chkChartTipValue.Appearance"), System.Windows.Forms.Appearance)
        Me.chkChartTipValue.BackgroundImage = CType(resources.GetObject("chkChartTipValue.BackgroundImage"), System.Drawing.Image)
        Me.chkChartTipValue.CheckAlign = CType(resources.GetObject("chkChartTipValue.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkChartTipValue.Dock = CType(resources.GetObject("chkChartTipValue.Dock"), System.Windows.Forms.DockStyle)
        Me.chkChartTipValue.Enabled = CType(resources.GetObject("chkChartTipValue.Enabled"), Boolean)
        Me.chkChartTipValue.FlatStyle = CType(resources.GetObject("chkChartTipValue.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkChartTipValue.Font = CType(resources.GetObject("chkChartTipValue.Font"), System.Drawing.Font)
        Me.chkChartTipValue.Image = CType(resources.GetObject("chkChartTipValue.Image"), System.Drawing.Image)
        Me.chkChartTipValue.ImageAlign = CType(resources.GetObject("chkChartTipValue.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkChartTipValue.ImageIndex = CType(resources.GetObject("chkChartTipValue.ImageIndex"), Integer)
        Me.chkChartTipValue.ImeMode = CType(resources.GetObject("chkChartTipValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkChartTipValue.Location = CType(resources.GetObject("chkChartTipValue.Location"), System.Drawing.Point)
        Me.chkChartTipValue.Name = "chkChartTipValue"
        Me.chkChartTipValue.RightToLeft = CType(resources.GetObject("chkChartTipValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkChartTipValue.Size = CType(resources.GetObject("chkChartTipValue.Size"), System.Drawing.Size)
        Me.chkChartTipValue.TabIndex = CType(resources.GetObject("chkChartTipValue.TabIndex"), Integer)
        Me.chkChartTipValue.Text = resources.GetString("chkChartTipValue.Text")
        Me.chkChartTipValue.TextAlign = CType(resources.GetObject("chkChartTipValue.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkChartTipValue.Visible = CType(resources.GetObject("chkChartTipValue.Visible"), Boolean)
        '
        'tbpAdvanced
        '
        Me.tbpAdvanced.AccessibleDescription = resources.GetString("tbpAdvanced.AccessibleDescription")
        Me.tbpAdvanced.AccessibleName = resources.GetString("tbpAdvanced.AccessibleName")
        Me.tbpAdvanced.Anchor = CType(resources.GetObject("tbpAdvanced.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpAdvanced.AutoScroll = CType(resources.GetObject("tbpAdvanced.AutoScroll"), Boolean)
        Me.tbpAdvanced.AutoScrollMargin = CType(resources.GetObject("tbpAdvanced.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpAdvanced.AutoScrollMinSize = CType(resources.GetObject("tbpAdvanced.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpAdvanced.BackgroundImage = CType(resources.GetObject("tbpAdvanced.BackgroundImage"), System.Drawing.Image)
        Me.tbpAdvanced.Controls.Add(Me.grpSettings4)
        Me.tbpAdvanced.Controls.Add(Me.cboVSTStart)
        Me.tbpAdvanced.Controls.Add(Me.lblVSTStart)
        Me.tbpAdvanced.Controls.Add(Me.cboToolbarViewStyle)
        Me.tbpAdvanced.Controls.Add(Me.lblToolbarViewStyle)
        Me.tbpAdvanced.Dock = CType(resources.GetObject("tbpAdvanced.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpAdvanced.Enabled = CType(resources.GetObject("tbpAdvanced.Enabled"), Boolean)
        Me.tbpAdvanced.Font = CType(resources.GetObject("tbpAdvanced.Font"), System.Drawing.Font)
        Me.tbpAdvanced.ImageIndex = CType(resources.GetObject("tbpAdvanced.ImageIndex"), Integer)
        Me.tbpAdvanced.ImeMode = CType(resources.GetObject("tbpAdvanced.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpAdvanced.Location = CType(resources.GetObject("tbpAdvanced.Location"), System.Drawing.Point)
        Me.tbpAdvanced.Name = "tbpAdvanced"
        Me.tbpAdvanced.RightToLeft = CType(resources.GetObject("tbpAdvanced.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpAdvanced.Size = CType(resources.GetObject("tbpAdvanced.Size"), System.Drawing.Size)
        Me.tbpAdvanced.TabIndex = CType(resources.GetObject("tbpAdvanced.TabIndex"), Integer)
        Me.tbpAdvanced.Text = resources.GetString("tbpAdvanced.Text")
        Me.tbpAdvanced.ToolTipText = resources.GetString("tbpAdvanced.ToolTipText")
        Me.tbpAdvanced.Visible = CType(resources.GetObject("tbpAdvanced.Visible"), Boolean)
        '
        'grpSettings4
        '
        Me.grpSettings4.AccessibleDescription = resources.GetString("grpSettings4.AccessibleDescription")
        Me.grpSettings4.AccessibleName = resources.GetString("grpSettings4.AccessibleName")
        Me.grpSettings4.Anchor = CType(resources.GetObject("grpSettings4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSettings4.BackgroundImage = CType(resources.GetObject("grpSettings4.BackgroundImage"), System.Drawing.Image)
        Me.grpSettings4.Controls.Add(Me.cmdViewLog)
        Me.grpSettings4.Controls.Add(Me.chkResetPointChart)
        Me.grpSettings4.Controls.Add(Me.chkAppend2Log)
        Me.grpSettings4.Dock = CType(resources.GetObject("grpSettings4.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSettings4.Enabled = CType(resources.GetObject("grpSettings4.Enabled"), Boolean)
        Me.grpSettings4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings4.Font = CType(resources.GetObject("grpSettings4.Font"), System.Drawing.Font)
        Me.grpSettings4.ImeMode = CType(resources.GetObject("grpSettings4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSettings4.Location = CType(resources.GetObject("grpSettings4.Location"), System.Drawing.Point)
        Me.grpSettings4.Name = "grpSettings4"
        Me.grpSettings4.RightToLeft = CType(resources.GetObject("grpSettings4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSettings4.Size = CType(resources.GetObject("grpSettings4.Size"), System.Drawing.Size)
        Me.grpSettings4.TabIndex = CType(resources.GetObject("grpSettings4.TabIndex"), Integer)
        Me.grpSettings4.TabStop = False
        Me.grpSettings4.Text = resources.GetString("grpSettings4.Text")
        Me.grpSettings4.Visible = CType(resources.GetObject("grpSettings4.Visible"), Boolean)
        '
        'cmdViewLog
        '
        Me.cmdViewLog.AccessibleDescription = resources.GetString("cmdViewLog.AccessibleDescription")
        Me.cmdViewLog.AccessibleName = resources.GetString("cmdViewLog.AccessibleName")
        Me.cmdViewLog.Anchor = CType(resources.GetObject("cmdViewLog.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdViewLog.BackgroundImage = CType(resources.GetObject("cmdViewLog.BackgroundImage"), System.Drawing.Image)
        Me.cmdViewLog.Dock = CType(resources.GetObject("cmdViewLog.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdViewLog.Enabled = CType(resources.GetObject("cmdViewLog.Enabled"), Boolean)
        Me.cmdViewLog.FlatStyle = CType(resources.GetObject("cmdViewLog.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdViewLog.Font = CType(resources.GetObject("cmdViewLog.Font"), System.Drawing.Font)
        Me.cmdViewLog.Image = CType(resources.GetObject("cmdViewLog.Image"), System.Drawing.Image)
        Me.cmdViewLog.ImageAlign = CType(resources.GetObject("cmdViewLog.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdViewLog.ImageIndex = CType(resources.GetObject("cmdViewLog.ImageIndex"), Integer)
        Me.cmdViewLog.ImeMode = CType(resources.GetObject("cmdViewLog.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdViewLog.Location = CType(resources.GetObject("cmdViewLog.Location"), System.Drawing.Point)
        Me.cmdViewLog.Name = "cmdViewLog"
        Me.cmdViewLog.RightToLeft = CType(resources.GetObject("cmdViewLog.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdViewLog.Size = CType(resources.GetObject("cmdViewLog.Size"), System.Drawing.Size)
        Me.cmdViewLog.TabIndex = CType(resources.GetObject("cmdViewLog.TabIndex"), Integer)
        Me.cmdViewLog.Text = resources.GetString("cmdViewLog.Text")
        Me.cmdViewLog.TextAlign = CType(resources.GetObject("cmdViewLog.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdViewLog.Visible = CType(resources.GetObject("cmdViewLog.Visible"), Boolean)
        '
        'chkResetPointChart
        '
        Me.chkResetPointChart.AccessibleDescription = resources.GetString("chkResetPointChart.AccessibleDescription")
        Me.chkResetPointChart.AccessibleName = resources.GetString("chkResetPointChart.AccessibleName")
        Me.chkResetPointChart.Anchor = CType(resources.GetObject("chkResetPointChart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkResetPointChart.Appearance = CType(resources.GetObject("chkResetPointChart.Appearance"), System.Windows.Forms.Appearance)
        Me.chkResetPointChart.BackgroundImage = CType(resources.GetObject("chkResetPointChart.BackgroundImage"), System.Drawing.Image)
        Me.chkResetPointChart.CheckAlign = CType(resources.GetObject("chkResetPointChart.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkResetPointChart.Dock = CType(resources.GetObject("chkResetPointChart.Dock"), System.Windows.Forms.DockStyle)
        Me.chkResetPointChart.Enabled = CType(resources.GetObject("chkResetPointChart.Enabled"), Boolean)
        Me.chkResetPointChart.FlatStyle = CType(resources.GetObject("chkResetPointChart.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkResetPointChart.Font = CType(resources.GetObject("chkResetPointChart.Font"), System.Drawing.Font)
        Me.chkResetPointChart.Image = CType(resources.GetObject("chkResetPointChart.Image"), System.Drawing.Image)
        Me.chkResetPointChart.ImageAlign = CType(resources.GetObject("chkResetPointChart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkResetPointChart.ImageIndex = CType(resources.GetObject("chkResetPointChart.ImageIndex"), Integer)
        Me.chkResetPointChart.ImeMode = CType(resources.GetObject("chkResetPointChart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkResetPointChart.Location = CType(resources.GetObject("chkResetPointChart.Location"), System.Drawing.Point)
        Me.chkResetPointChart.Name = "chkResetPointChart"
        Me.chkResetPointChart.RightToLeft = CType(resources.GetObject("chkResetPointChart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkResetPointChart.Size = CType(resources.GetObject("chkResetPointChart.Size"), System.Drawing.Size)
        Me.chkResetPointChart.TabIndex = CType(resources.GetObject("chkResetPointChart.TabIndex"), Integer)
        Me.chkResetPointChart.Text = resources.GetString("chkResetPointChart.Text")
        Me.chkResetPointChart.TextAlign = CType(resources.GetObject("chkResetPointChart.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkResetPointChart.Visible = CType(resources.GetObject("chkResetPointChart.Visible"), Boolean)
        '
        'chkAppend2Log
        '
        Me.chkAppend2Log.AccessibleDescription = resources.GetString("chkAppend2Log.AccessibleDescription")
        Me.chkAppend2Log.AccessibleName = resources.GetString("chkAppend2Log.AccessibleName")
        Me.chkAppend2Log.Anchor = CType(resources.GetObject("chkAppend2Log.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAppend2Log.Appearance = CType(resources.GetObject("chkAppend2Log.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAppend2Log.BackgroundImage = CType(resources.GetObject("chkAppend2Log.BackgroundImage"), System.Drawing.Image)
        Me.chkAppend2Log.CheckAlign = CType(resources.GetObject("chkAppend2Log.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAppend2Log.Dock = CType(resources.GetObject("chkAppend2Log.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAppend2Log.Enabled = CType(resources.GetObject("chkAppend2Log.Enabled"), Boolean)
        Me.chkAppend2Log.FlatStyle = CType(resources.GetObject("chkAppend2Log.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAppend2Log.Font = CType(resources.GetObject("chkAppend2Log.Font"), System.Drawing.Font)
        Me.chkAppend2Log.Image = CType(resources.GetObject("chkAppend2Log.Image"), System.Drawing.Image)
        Me.chkAppend2Log.ImageAlign = CType(resources.GetObject("chkAppend2Log.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAppend2Log.ImageIndex = CType(resources.GetObject("chkAppend2Log.ImageIndex"), Integer)
        Me.chkAppend2Log.ImeMode = CType(resources.GetObject("chkAppend2Log.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAppend2Log.Location = CType(resources.GetObject("chkAppend2Log.Location"), System.Drawing.Point)
        Me.chkAppend2Log.Name = "chkAppend2Log"
        Me.chkAppend2Log.RightToLeft = CType(resources.GetObject("chkAppend2Log.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAppend2Log.Size = CType(resources.GetObject("chkAppend2Log.Size"), System.Drawing.Size)
        Me.chkAppend2Log.TabIndex = CType(resources.GetObject("chkAppend2Log.TabIndex"), Integer)
        Me.chkAppend2Log.Text = resources.GetString("chkAppend2Log.Text")
        Me.chkAppend2Log.TextAlign = CType(resources.GetObject("chkAppend2Log.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAppend2Log.Visible = CType(resources.GetObject("chkAppend2Log.Visible"), Boolean)
        '
        'cboVSTStart
        '
        Me.cboVSTStart.AccessibleDescription = resources.GetString("cboVSTStart.AccessibleDescription")
        Me.cboVSTStart.AccessibleName = resources.GetString("cboVSTStart.AccessibleName")
        Me.cboVSTStart.Anchor = CType(resources.GetObject("cboVSTStart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboVSTStart.BackgroundImage = CType(resources.GetObject("cboVSTStart.BackgroundImage"), System.Drawing.Image)
        Me.cboVSTStart.Dock = CType(resources.GetObject("cboVSTStart.Dock"), System.Windows.Forms.DockStyle)
        Me.cboVSTStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVSTStart.Enabled = CType(resources.GetObject("cboVSTStart.Enabled"), Boolean)
        Me.cboVSTStart.Font = CType(resources.GetObject("cboVSTStart.Font"), System.Drawing.Font)
        Me.cboVSTStart.ImeMode = CType(resources.GetObject("cboVSTStart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboVSTStart.IntegralHeight = CType(resources.GetObject("cboVSTStart.IntegralHeight"), Boolean)
        Me.cboVSTStart.ItemHeight = CType(resources.GetObject("cboVSTStart.ItemHeight"), Integer)
        Me.cboVSTStart.Location = CType(resources.GetObject("cboVSTStart.Location"), System.Drawing.Point)
        Me.cboVSTStart.MaxDropDownItems = CType(resources.GetObject("cboVSTStart.MaxDropDownItems"), Integer)
        Me.cboVSTStart.MaxLength = CType(resources.GetObject("cboVSTStart.MaxLength"), Integer)
        Me.cboVSTStart.Name = "cboVSTStart"
        Me.cboVSTStart.RightToLeft = CType(resources.GetObject("cboVSTStart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboVSTStart.Size = CType(resources.GetObject("cboVSTStart.Size"), System.Drawing.Size)
        Me.cboVSTStart.TabIndex = CType(resources.GetObject("cboVSTStart.TabIndex"), Integer)
        Me.cboVSTStart.Text = resources.GetString("cboVSTStart.Text")
        Me.cboVSTStart.Visible = CType(resources.GetObject("cboVSTStart.Visible"), Boolean)
        '
        'lblVSTStart
        '
        Me.lblVSTStart.AccessibleDescription = resources.GetString("lblVSTStart.AccessibleDescription")
        Me.lblVSTStart.AccessibleName = resources.GetString("lblVSTStart.AccessibleName")
        Me.lblVSTStart.Anchor = CType(resources.GetObject("lblVSTStart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblVSTStart.AutoSize = CType(resources.GetObject("lblVSTStart.AutoSize"), Boolean)
        Me.lblVSTStart.Dock = CType(resources.GetObject("lblVSTStart.Dock"), System.Windows.Forms.DockStyle)
        Me.lblVSTStart.Enabled = CType(resources.GetObject("lblVSTStart.Enabled"), Boolean)
        Me.lblVSTStart.Font = CType(resources.GetObject("lblVSTStart.Font"), System.Drawing.Font)
        Me.lblVSTStart.Image = CType(resources.GetObject("lblVSTStart.Image"), System.Drawing.Image)
        Me.lblVSTStart.ImageAlign = CType(resources.GetObject("lblVSTStart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblVSTStart.ImageIndex = CType(resources.GetObject("lblVSTStart.ImageIndex"), Integer)
        Me.lblVSTStart.ImeMode = CType(resources.GetObject("lblVSTStart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblVSTStart.Location = CType(resources.GetObject("lblVSTStart.Location"), System.Drawing.Point)
        Me.lblVSTStart.Name = "lblVSTStart"
        Me.lblVSTStart.RightToLeft = CType(resources.GetObject("lblVSTStart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblVSTStart.Size = CType(resources.GetObject("lblVSTStart.Size"), System.Drawing.Size)
        Me.lblVSTStart.TabIndex = CType(resources.GetObject("lblVSTStart.TabIndex"), Integer)
        Me.lblVSTStart.Text = resources.GetString("lblVSTStart.Text")
        Me.lblVSTStart.TextAlign = CType(resources.GetObject("lblVSTStart.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblVSTStart.Visible = CType(resources.GetObject("lblVSTStart.Visible"), Boolean)
        '
        'cboToolbarViewStyle
        '
        Me.cboToolbarViewStyle.AccessibleDescription = resources.GetString("cboToolbarViewStyle.AccessibleDescription")
        Me.cboToolbarViewStyle.AccessibleName = resources.GetString("cboToolbarViewStyle.AccessibleName")
        Me.cboToolbarViewStyle.Anchor = CType(resources.GetObject("cboToolbarViewStyle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboToolbarViewStyle.BackgroundImage = CType(resources.GetObject("cboToolbarViewStyle.BackgroundImage"), System.Drawing.Image)
        Me.cboToolbarViewStyle.Dock = CType(resources.GetObject("cboToolbarViewStyle.Dock"), System.Windows.Forms.DockStyle)
        Me.cboToolbarViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToolbarViewStyle.Enabled = CType(resources.GetObject("cboToolbarViewStyle.Enabled"), Boolean)
        Me.cboToolbarViewStyle.Font = CType(resources.GetObject("cboToolbarViewStyle.Font"), System.Drawing.Font)
        Me.cboToolbarViewStyle.ImeMode = CType(resources.GetObject("cboToolbarViewStyle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboToolbarViewStyle.IntegralHeight = CType(resources.GetObject("cboToolbarViewStyle.IntegralHeight"), Boolean)
        Me.cboToolbarViewStyle.ItemHeight = CType(resources.GetObject("cboToolbarViewStyle.ItemHeight"), Integer)
        Me.cboToolbarViewStyle.Items.AddRange(New Object() {resources.GetString("cboToolbarViewStyle.Items"), resources.GetString("cboToolbarViewStyle.Items1"), resources.GetString("cboToolbarViewStyle.Items2")})
        Me.cboToolbarViewStyle.Location = CType(resources.GetObject("cboToolbarViewStyle.Location"), System.Drawing.Point)
        Me.cboToolbarViewStyle.MaxDropDownItems = CType(resources.GetObject("cboToolbarViewStyle.MaxDropDownItems"), Integer)
        Me.cboToolbarViewStyle.MaxLength = CType(resources.GetObject("cboToolbarViewStyle.MaxLength"), Integer)
        Me.cboToolbarViewStyle.Name = "cboToolbarViewStyle"
        Me.cboToolbarViewStyle.RightToLeft = CType(resources.GetObject("cboToolbarViewStyle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboToolbarViewStyle.Size = CType(resources.GetObject("cboToolbarViewStyle.Size"), System.Drawing.Size)
        Me.cboToolbarViewStyle.TabIndex = CType(resources.GetObject("cboToolbarViewStyle.TabIndex"), Integer)
        Me.cboToolbarViewStyle.Text = resources.GetString("cboToolbarViewStyle.Text")
        Me.cboToolbarViewStyle.Visible = CType(resources.GetObject("cboToolbarViewStyle.Visible"), Boolean)
        '
        'lblToolbarViewStyle
        '
        Me.lblToolbarViewStyle.AccessibleDescription = resources.GetString("lblToolbarViewStyle.AccessibleDescription")
        Me.lblToolbarViewStyle.AccessibleName = resources.GetString("lblToolbarViewStyle.AccessibleName")
        Me.lblToolbarViewStyle.Anchor = CType(resources.GetObject("lblToolbarViewStyle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToolbarViewStyle.AutoSize = CType(resources.GetObject("lblToolbarViewStyle.AutoSize"), Boolean)
        Me.lblToolbarViewStyle.Dock = CType(resources.GetObject("lblToolbarViewStyle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToolbarViewStyle.Enabled = CType(resources.GetObject("lblToolbarViewStyle.Enabled"), Boolean)
        Me.lblToolbarViewStyle.Font = CType(resources.GetObject("lblToolbarViewStyle.Font"), System.Drawing.Font)
        Me.lblToolbarViewStyle.Image = CType(resources.GetObject("lblToolbarViewStyle.Image"), System.Drawing.Image)
        Me.lblToolbarViewStyle.ImageAlign = CType(resources.GetObject("lblToolbarViewStyle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToolbarViewStyle.ImageIndex = CType(resources.GetObject("lblToolbarViewStyle.ImageIndex"), Integer)
        Me.lblToolbarViewStyle.ImeMode = CType(resources.GetObject("lblToolbarViewStyle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToolbarViewStyle.Location = CType(resources.GetObject("lblToolbarViewStyle.Location"), System.Drawing.Point)
        Me.lblToolbarViewStyle.Name = "lblToolbarViewStyle"
        Me.lblToolbarViewStyle.RightToLeft = CType(resources.GetObject("lblToolbarViewStyle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToolbarViewStyle.Size = CType(resources.GetObject("lblToolbarViewStyle.Size"), System.Drawing.Size)
        Me.lblToolbarViewStyle.TabIndex = CType(resources.GetObject("lblToolbarViewStyle.TabIndex"), Integer)
        Me.lblToolbarViewStyle.Text = resources.GetString("lblToolbarViewStyle.Text")
        Me.lblToolbarViewStyle.TextAlign = CType(resources.GetObject("lblToolbarViewStyle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToolbarViewStyle.Visible = CType(resources.GetObject("lblToolbarViewStyle.Visible"), Boolean)
        '
        'cmdReset
        '
        Me.cmdReset.AccessibleDescription = resources.GetString("cmdReset.AccessibleDescription")
        Me.cmdReset.AccessibleName = resources.GetString("cmdReset.AccessibleName")
        Me.cmdReset.Anchor = CType(resources.GetObject("cmdReset.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdReset.BackgroundImage = CType(resources.GetObject("cmdReset.BackgroundImage"), System.Drawing.Image)
        Me.cmdReset.Dock = CType(resources.GetObject("cmdReset.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdReset.Enabled = CType(resources.GetObject("cmdReset.Enabled"), Boolean)
        Me.cmdReset.FlatStyle = CType(resources.GetObject("cmdReset.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdReset.Font = CType(resources.GetObject("cmdReset.Font"), System.Drawing.Font)
        Me.cmdReset.Image = CType(resources.GetObject("cmdReset.Image"), System.Drawing.Image)
        Me.cmdReset.ImageAlign = CType(resources.GetObject("cmdReset.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdReset.ImageIndex = CType(resources.GetObject("cmdReset.ImageIndex"), Integer)
        Me.cmdReset.ImeMode = CType(resources.GetObject("cmdReset.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdReset.Location = CType(resources.GetObject("cmdReset.Location"), System.Drawing.Point)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = CType(resources.GetObject("cmdReset.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdReset.Size = CType(resources.GetObject("cmdReset.Size"), System.Drawing.Size)
        Me.cmdReset.TabIndex = CType(resources.GetObject("cmdReset.TabIndex"), Integer)
        Me.cmdReset.Text = resources.GetString("cmdReset.Text")
        Me.cmdReset.TextAlign = CType(resources.GetObject("cmdReset.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdReset.Visible = CType(resources.GetObject("cmdReset.Visible"), Boolean)
        '
        'chkChartMousePointerCross
        '
        Me.chkChartMousePointerCross.AccessibleDescription = resources.GetString("chkChartMousePointerCross.AccessibleDescription")
        Me.chkChartMousePointerCross.AccessibleName = resources.GetString("chkChartMousePointerCross.AccessibleName")
        Me.chkChartMousePointerCross.Anchor = CType(resources.GetObject("chkChartMousePointerCross.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkChartMousePointerCross.Appearance = CType(resources.GetObject("chkChartMousePointerCross.Appearance"), System.Windows.Forms.Appearance)
        Me.chkChartMousePointerCross.BackgroundImage = CType(resources.GetObject("chkChartMousePointerCross.BackgroundImage"), System.Drawing.Image)
        Me.chkChartMousePointerCross.CheckAlign = CType(resources.GetObject("chkChartMousePointerCross.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkChartMousePointerCross.Dock = CType(resources.GetObject("chkChartMousePointerCross.Dock"), System.Windows.Forms.DockStyle)
        Me.chkChartMousePointerCross.Enabled = CType(resources.GetObject("chkChartMousePointerCross.Enabled"), Boolean)
        Me.chkChartMousePointerCross.FlatStyle = CType(resources.GetObject("chkChartMousePointerCross.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkChartMousePointerCross.Font = CType(resources.GetObject("chkChartMousePointerCross.Font"), System.Drawing.Font)
        Me.chkChartMousePointerCross.Image = CType(resources.GetObject("chkChartMousePointerCross.Image"), System.Drawing.Image)
        Me.chkChartMousePointerCross.ImageAlign = CType(resources.GetObject("chkChartMousePointerCross.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkChartMousePointerCross.ImageIndex = CType(resources.GetObject("chkChartMousePointerCross.ImageIndex"), Integer)
        Me.chkChartMousePointerCross.ImeMode = CType(resources.GetObject("chkChartMousePointerCross.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkChartMousePointerCross.Location = CType(resources.GetObject("chkChartMousePointerCross.Location"), System.Drawing.Point)
        Me.chkChartMousePointerCross.Name = "chkChartMousePointerCross"
        Me.chkChartMousePointerCross.RightToLeft = CType(resources.GetObject("chkChartMousePointerCross.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkChartMousePointerCross.Size = CType(resources.GetObject("chkChartMousePointerCross.Size"), System.Drawing.Size)
        Me.chkChartMousePointerCross.TabIndex = CType(resources.GetObject("chkChartMousePointerCross.TabIndex"), Integer)
        Me.chkChartMousePointerCross.Text = resources.GetString("chkChartMousePointerCross.Text")
        Me.chkChartMousePointerCross.TextAlign = CType(resources.GetObject("chkChartMousePointerCross.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkChartMousePointerCross.Visible = CType(resources.GetObject("chkChartMousePointerCross.Visible"), Boolean)
        '
        'frmOptions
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
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdReset)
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
        Me.Name = "frmOptions"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpGeneral.ResumeLayout(False)
        Me.grpSettings1.ResumeLayout(False)
        Me.tbpEdit.ResumeLayout(False)
        Me.grpSettings2.ResumeLayout(False)
        Me.grpNonValid.ResumeLayout(False)
        Me.tbpCulture.ResumeLayout(False)
        Me.grpLanguage.ResumeLayout(False)
        Me.grpCulture.ResumeLayout(False)
        Me.tbpNotification.ResumeLayout(False)
        Me.grpSound.ResumeLayout(False)
        Me.grpEvents.ResumeLayout(False)
        Me.tbpAnalysis.ResumeLayout(False)
        Me.grpSettings3.ResumeLayout(False)
        Me.tbpChart.ResumeLayout(False)
        Me.grpChartTip.ResumeLayout(False)
        Me.tbpAdvanced.ResumeLayout(False)
        Me.grpSettings4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
