Partial Public Class frmDistribution
    Inherits System.Windows.Forms.Form

    'This method is required for Windows Form Designer support.
    'Do not change the method contents inside the source code editor. The Forms designer might
    'not be able to load this method if it was changed manually.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDistribution))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpSelection = New System.Windows.Forms.TabPage
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.lblParam0 = New System.Windows.Forms.Label
        Me.txtParam0 = New System.Windows.Forms.TextBox
        Me.txtParam1 = New System.Windows.Forms.TextBox
        Me.txtParam2 = New System.Windows.Forms.TextBox
        Me.lblParam1 = New System.Windows.Forms.Label
        Me.lblParam2 = New System.Windows.Forms.Label
        Me.grpData = New System.Windows.Forms.GroupBox
        Me.txtOutputColumn = New System.Windows.Forms.TextBox
        Me.lblOutputColumn = New System.Windows.Forms.Label
        Me.cboVariable = New System.Windows.Forms.ComboBox
        Me.rdbInputVariable = New System.Windows.Forms.RadioButton
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.rdbInputConstant = New System.Windows.Forms.RadioButton
        Me.grpType = New System.Windows.Forms.GroupBox
        Me.rdbTypePDF = New System.Windows.Forms.RadioButton
        Me.rdbTypeCDF = New System.Windows.Forms.RadioButton
        Me.rdbTypeInvCDF = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboDistribution = New System.Windows.Forms.ComboBox
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.grpFormatNum = New System.Windows.Forms.GroupBox
        Me.cboGroupDigits = New System.Windows.Forms.ComboBox
        Me.cboLeadingDigit = New System.Windows.Forms.ComboBox
        Me.cboDigitsAfterDecimal = New System.Windows.Forms.ComboBox
        Me.cboNegativeNumbers = New System.Windows.Forms.ComboBox
        Me.lblDigitsAfterDecimal = New System.Windows.Forms.Label
        Me.lblLeadingDigit = New System.Windows.Forms.Label
        Me.lblGroupDigits = New System.Windows.Forms.Label
        Me.lblNegativeNumbers = New System.Windows.Forms.Label
        Me.grpFormatTab = New System.Windows.Forms.GroupBox
        Me.cboTabStop = New System.Windows.Forms.ComboBox
        Me.cmdTabSet = New System.Windows.Forms.Button
        Me.cmdTabClear = New System.Windows.Forms.Button
        Me.grpTitle = New System.Windows.Forms.GroupBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.lblWindow = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.tabOptions.SuspendLayout()
        Me.tbpSelection.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.grpData.SuspendLayout()
        Me.grpType.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        Me.grpFormatNum.SuspendLayout()
        Me.grpFormatTab.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpSelection)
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
        'tbpSelection
        '
        Me.tbpSelection.AccessibleDescription = resources.GetString("tbpSelection.AccessibleDescription")
        Me.tbpSelection.AccessibleName = resources.GetString("tbpSelection.AccessibleName")
        Me.tbpSelection.Anchor = CType(resources.GetObject("tbpSelection.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpSelection.AutoScroll = CType(resources.GetObject("tbpSelection.AutoScroll"), Boolean)
        Me.tbpSelection.AutoScrollMargin = CType(resources.GetObject("tbpSelection.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpSelection.AutoScrollMinSize = CType(resources.GetObject("tbpSelection.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpSelection.BackgroundImage = CType(resources.GetObject("tbpSelection.BackgroundImage"), System.Drawing.Image)
        Me.tbpSelection.Controls.Add(Me.grpSetting)
        Me.tbpSelection.Controls.Add(Me.grpData)
        Me.tbpSelection.Controls.Add(Me.grpType)
        Me.tbpSelection.Controls.Add(Me.GroupBox1)
        Me.tbpSelection.Dock = CType(resources.GetObject("tbpSelection.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpSelection.Enabled = CType(resources.GetObject("tbpSelection.Enabled"), Boolean)
        Me.tbpSelection.Font = CType(resources.GetObject("tbpSelection.Font"), System.Drawing.Font)
        Me.tbpSelection.ImageIndex = CType(resources.GetObject("tbpSelection.ImageIndex"), Integer)
        Me.tbpSelection.ImeMode = CType(resources.GetObject("tbpSelection.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpSelection.Location = CType(resources.GetObject("tbpSelection.Location"), System.Drawing.Point)
        Me.tbpSelection.Name = "tbpSelection"
        Me.tbpSelection.RightToLeft = CType(resources.GetObject("tbpSelection.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpSelection.Size = CType(resources.GetObject("tbpSelection.Size"), System.Drawing.Size)
        Me.tbpSelection.TabIndex = CType(resources.GetObject("tbpSelection.TabIndex"), Integer)
        Me.tbpSelection.Text = resources.GetString("tbpSelection.Text")
        Me.tbpSelection.ToolTipText = resources.GetString("tbpSelection.ToolTipText")
        Me.tbpSelection.Visible = CType(resources.GetObject("tbpSelection.Visible"), Boolean)
        '
        'grpSetting
        '
        Me.grpSetting.AccessibleDescription = resources.GetString("grpSetting.AccessibleDescription")
        Me.grpSetting.AccessibleName = resources.GetString("grpSetting.AccessibleName")
        Me.grpSetting.Anchor = CType(resources.GetObject("grpSetting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.BackgroundImage = CType(resources.GetObject("grpSetting.BackgroundImage"), System.Drawing.Image)
        Me.grpSetting.Controls.Add(Me.lblParam0)
        Me.grpSetting.Controls.Add(Me.txtParam0)
        Me.grpSetting.Controls.Add(Me.txtParam1)
        Me.grpSetting.Controls.Add(Me.txtParam2)
        Me.grpSetting.Controls.Add(Me.lblParam1)
        Me.grpSetting.Controls.Add(Me.lblParam2)
        Me.grpSetting.Dock = CType(resources.GetObject("grpSetting.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSetting.Enabled = CType(resources.GetObject("grpSetting.Enabled"), Boolean)
        Me.grpSetting.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSetting.Font = CType(resources.GetObject("grpSetting.Font"), System.Drawing.Font)
        Me.grpSetting.ImeMode = CType(resources.GetObject("grpSetting.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSetting.Location = CType(resources.GetObject("grpSetting.Location"), System.Drawing.Point)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.RightToLeft = CType(resources.GetObject("grpSetting.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSetting.Size = CType(resources.GetObject("grpSetting.Size"), System.Drawing.Size)
        Me.grpSetting.TabIndex = CType(resources.GetObject("grpSetting.TabIndex"), Integer)
        Me.grpSetting.TabStop = False
        Me.grpSetting.Text = resources.GetString("grpSetting.Text")
        Me.grpSetting.Visible = CType(resources.GetObject("grpSetting.Visible"), Boolean)
        '
        'lblParam0
        '
        Me.lblParam0.AccessibleDescription = resources.GetString("lblParam0.AccessibleDescription")
        Me.lblParam0.AccessibleName = resources.GetString("lblParam0.AccessibleName")
        Me.lblParam0.Anchor = CType(resources.GetObject("lblParam0.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblParam0.AutoSize = CType(resources.GetObject("lblParam0.AutoSize"), Boolean)
        Me.lblParam0.Dock = CType(resources.GetObject("lblParam0.Dock"), System.Windows.Forms.DockStyle)
        Me.lblParam0.Enabled = CType(resources.GetObject("lblParam0.Enabled"), Boolean)
        Me.lblParam0.Font = CType(resources.GetObject("lblParam0.Font"), System.Drawing.Font)
        Me.lblParam0.Image = CType(resources.GetObject("lblParam0.Image"), System.Drawing.Image)
        Me.lblParam0.ImageAlign = CType(resources.GetObject("lblParam0.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblParam0.ImageIndex = CType(resources.GetObject("lblParam0.ImageIndex"), Integer)
        Me.lblParam0.ImeMode = CType(resources.GetObject("lblParam0.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblParam0.Location = CType(resources.GetObject("lblParam0.Location"), System.Drawing.Point)
        Me.lblParam0.Name = "lblParam0"
        Me.lblParam0.RightToLeft = CType(resources.GetObject("lblParam0.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblParam0.Size = CType(resources.GetObject("lblParam0.Size"), System.Drawing.Size)
        Me.lblParam0.TabIndex = CType(resources.GetObject("lblParam0.TabIndex"), Integer)
        Me.lblParam0.Text = resources.GetString("lblParam0.Text")
        Me.lblParam0.TextAlign = CType(resources.GetObject("lblParam0.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblParam0.Visible = CType(resources.GetObject("lblParam0.Visible"), Boolean)
        '
        'txtParam0
        '
        Me.txtParam0.AccessibleDescription = resources.GetString("txtParam0.AccessibleDescription")
        Me.txtParam0.AccessibleName = resources.GetString("txtParam0.AccessibleName")
        Me.txtParam0.Anchor = CType(resources.GetObject("txtParam0.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtParam0.AutoSize = CType(resources.GetObject("txtParam0.AutoSize"), Boolean)
        Me.txtParam0.BackgroundImage = CType(resources.GetObject("txtParam0.BackgroundImage"), System.Drawing.Image)
        Me.txtParam0.Dock = CType(resources.GetObject("txtParam0.Dock"), System.Windows.Forms.DockStyle)
        Me.txtParam0.Enabled = CType(resources.GetObject("txtParam0.Enabled"), Boolean)
        Me.txtParam0.Font = CType(resources.GetObject("txtParam0.Font"), System.Drawing.Font)
        Me.txtParam0.ImeMode = CType(resources.GetObject("txtParam0.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtParam0.Location = CType(resources.GetObject("txtParam0.Location"), System.Drawing.Point)
        Me.txtParam0.MaxLength = CType(resources.GetObject("txtParam0.MaxLength"), Integer)
        Me.txtParam0.Multiline = CType(resources.GetObject("txtParam0.Multiline"), Boolean)
        Me.txtParam0.Name = "txtParam0"
        Me.txtParam0.PasswordChar = CType(resources.GetObject("txtParam0.PasswordChar"), Char)
        Me.txtParam0.RightToLeft = CType(resources.GetObject("txtParam0.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtParam0.ScrollBars = CType(resources.GetObject("txtParam0.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtParam0.Size = CType(resources.GetObject("txtParam0.Size"), System.Drawing.Size)
        Me.txtParam0.TabIndex = CType(resources.GetObject("txtParam0.TabIndex"), Integer)
        Me.txtParam0.Text = resources.GetString("txtParam0.Text")
        Me.txtParam0.TextAlign = CType(resources.GetObject("txtParam0.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtParam0.Visible = CType(resources.GetObject("txtParam0.Visible"), Boolean)
        Me.txtParam0.WordWrap = CType(resources.GetObject("txtParam0.WordWrap"), Boolean)
        '
        'txtParam1
        '
        Me.txtParam1.AccessibleDescription = resources.GetString("txtParam1.AccessibleDescription")
        Me.txtParam1.AccessibleName = resources.GetString("txtParam1.AccessibleName")
        Me.txtParam1.Anchor = CType(resources.GetObject("txtParam1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtParam1.AutoSize = CType(resources.GetObject("txtParam1.AutoSize"), Boolean)
        Me.txtParam1.BackgroundImage = CType(resources.GetObject("txtParam1.BackgroundImage"), System.Drawing.Image)
        Me.txtParam1.Dock = CType(resources.GetObject("txtParam1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtParam1.Enabled = CType(resources.GetObject("txtParam1.Enabled"), Boolean)
        Me.txtParam1.Font = CType(resources.GetObject("txtParam1.Font"), System.Drawing.Font)
        Me.txtParam1.ImeMode = CType(resources.GetObject("txtParam1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtParam1.Location = CType(resources.GetObject("txtParam1.Location"), System.Drawing.Point)
        Me.txtParam1.MaxLength = CType(resources.GetObject("txtParam1.MaxLength"), Integer)
        Me.txtParam1.Multiline = CType(resources.GetObject("txtParam1.Multiline"), Boolean)
        Me.txtParam1.Name = "txtParam1"
        Me.txtParam1.PasswordChar = CType(resources.GetObject("txtParam1.PasswordChar"), Char)
        Me.txtParam1.RightToLeft = CType(resources.GetObject("txtParam1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtParam1.ScrollBars = CType(resources.GetObject("txtParam1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtParam1.Size = CType(resources.GetObject("txtParam1.Size"), System.Drawing.Size)
        Me.txtParam1.TabIndex = CType(resources.GetObject("txtParam1.TabIndex"), Integer)
        Me.txtParam1.Text = resources.GetString("txtParam1.Text")
        Me.txtParam1.TextAlign = CType(resources.GetObject("txtParam1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtParam1.Visible = CType(resources.GetObject("txtParam1.Visible"), Boolean)
        Me.txtParam1.WordWrap = CType(resources.GetObject("txtParam1.WordWrap"), Boolean)
        '
        'txtParam2
        '
        Me.txtParam2.AccessibleDescription = resources.GetString("txtParam2.AccessibleDescription")
        Me.txtParam2.AccessibleName = resources.GetString("txtParam2.AccessibleName")
        Me.txtParam2.Anchor = CType(resources.GetObject("txtParam2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtParam2.AutoSize = CType(resources.GetObject("txtParam2.AutoSize"), Boolean)
        Me.txtParam2.BackgroundImage = CType(resources.GetObject("txtParam2.BackgroundImage"), System.Drawing.Image)
        Me.txtParam2.Dock = CType(resources.GetObject("txtParam2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtParam2.Enabled = CType(resources.GetObject("txtParam2.Enabled"), Boolean)
        Me.txtParam2.Font = CType(resources.GetObject("txtParam2.Font"), System.Drawing.Font)
        Me.txtParam2.ImeMode = CType(resources.GetObject("txtParam2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtParam2.Location = CType(resources.GetObject("txtParam2.Location"), System.Drawing.Point)
        Me.txtParam2.MaxLength = CType(resources.GetObject("txtParam2.MaxLength"), Integer)
        Me.txtParam2.Multiline = CType(resources.GetObject("txtParam2.Multiline"), Boolean)
        Me.txtParam2.Name = "txtParam2"
        Me.txtParam2.PasswordChar = CType(resources.GetObject("txtParam2.PasswordChar"), Char)
        Me.txtParam2.RightToLeft = CType(resources.GetObject("txtParam2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtParam2.ScrollBars = CType(resources.GetObject("txtParam2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtParam2.Size = CType(resources.GetObject("txtParam2.Size"), System.Drawing.Size)
        Me.txtParam2.TabIndex = CType(resources.GetObject("txtParam2.TabIndex"), Integer)
        Me.txtParam2.Text = resources.GetString("txtParam2.Text")
        Me.txtParam2.TextAlign = CType(resources.GetObject("txtParam2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtParam2.Visible = CType(resources.GetObject("txtParam2.Visible"), Boolean)
        Me.txtParam2.WordWrap = CType(resources.GetObject("txtParam2.WordWrap"), Boolean)
        '
        'lblParam1
        '
        Me.lblParam1.AccessibleDescription = resources.GetString("lblParam1.AccessibleDescription")
        Me.lblParam1.AccessibleName = resources.GetString("lblParam1.AccessibleName")
        Me.lblParam1.Anchor = CType(resources.GetObject("lblParam1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblParam1.AutoSize = CType(resources.GetObject("lblParam1.AutoSize"), Boolean)
        Me.lblParam1.Dock = CType(resources.GetObject("lblParam1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblParam1.Enabled = CType(resources.GetObject("lblParam1.Enabled"), Boolean)
        Me.lblParam1.Font = CType(resources.GetObject("lblParam1.Font"), System.Drawing.Font)
        Me.lblParam1.Image = CType(resources.GetObject("lblParam1.Image"), System.Drawing.Image)
        Me.lblParam1.ImageAlign = CType(resources.GetObject("lblParam1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblParam1.ImageIndex = CType(resources.GetObject("lblParam1.ImageIndex"), Integer)
        Me.lblParam1.ImeMode = CType(resources.GetObject("lblParam1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblParam1.Location = CType(resources.GetObject("lblParam1.Location"), System.Drawing.Point)
        Me.lblParam1.Name = "lblParam1"
        Me.lblParam1.RightToLeft = CType(resources.GetObject("lblParam1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblParam1.Size = CType(resources.GetObject("lblParam1.Size"), System.Drawing.Size)
        Me.lblParam1.TabIndex = CType(resources.GetObject("lblParam1.TabIndex"), Integer)
        Me.lblParam1.Text = resources.GetString("lblParam1.Text")
        Me.lblParam1.TextAlign = CType(resources.GetObject("lblParam1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblParam1.Visible = CType(resources.GetObject("lblParam1.Visible"), Boolean)
        '
        'lblParam2
        '
        Me.lblParam2.AccessibleDescription = resources.GetString("lblParam2.AccessibleDescription")
        Me.lblParam2.AccessibleName = resources.GetString("lblParam2.AccessibleName")
        Me.lblParam2.Anchor = CType(resources.GetObject("lblParam2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblParam2.AutoSize = CType(resources.GetObject("lblParam2.AutoSize"), Boolean)
        Me.lblParam2.Dock = CType(resources.GetObject("lblParam2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblParam2.Enabled = CType(resources.GetObject("lblParam2.Enabled"), Boolean)
        Me.lblParam2.Font = CType(resources.GetObject("lblParam2.Font"), System.Drawing.Font)
        Me.lblParam2.Image = CType(resources.GetObject("lblParam2.Image"), System.Drawing.Image)
        Me.lblParam2.ImageAlign = CType(resources.GetObject("lblParam2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblParam2.ImageIndex = CType(resources.GetObject("lblParam2.ImageIndex"), Integer)
        Me.lblParam2.ImeMode = CType(resources.GetObject("lblParam2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblParam2.Location = CType(resources.GetObject("lblParam2.Location"), System.Drawing.Point)
        Me.lblParam2.Name = "lblParam2"
        Me.lblParam2.RightToLeft = CType(resources.GetObject("lblParam2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblParam2.Size = CType(resources.GetObject("lblParam2.Size"), System.Drawing.Size)
        Me.lblParam2.TabIndex = CType(resources.GetObject("lblParam2.TabIndex"), Integer)
        Me.lblParam2.Text = resources.GetString("lblParam2.Text")
        Me.lblParam2.TextAlign = CType(resources.GetObject("lblParam2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblParam2.Visible = CType(resources.GetObject("lblParam2.Visible"), Boolean)
        '
        'grpData
        '
        Me.grpData.AccessibleDescription = resources.GetString("grpData.AccessibleDescription")
        Me.grpData.AccessibleName = resources.GetString("grpData.AccessibleName")
        Me.grpData.Anchor = CType(resources.GetObject("grpData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpData.BackgroundImage = CType(resources.GetObject("grpData.BackgroundImage"), System.Drawing.Image)
        Me.grpData.Controls.Add(Me.txtOutputColumn)
        Me.grpData.Controls.Add(Me.lblOutputColumn)
        Me.grpData.Controls.Add(Me.cboVariable)
        Me.grpData.Controls.Add(Me.rdbInputVariable)
        Me.grpData.Controls.Add(Me.txtValue)
        Me.grpData.Controls.Add(Me.rdbInputConstant)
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
        'txtOutputColumn
        '
        Me.txtOutputColumn.AccessibleDescription = resources.GetString("txtOutputColumn.AccessibleDescription")
        Me.txtOutputColumn.AccessibleName = resources.GetString("txtOutputColumn.AccessibleName")
        Me.txtOutputColumn.Anchor = CType(resources.GetObject("txtOutputColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtOutputColumn.AutoSize = CType(resources.GetObject("txtOutputColumn.AutoSize"), Boolean)
        Me.txtOutputColumn.BackgroundImage = CType(resources.GetObject("txtOutputColumn.BackgroundImage"), System.Drawing.Image)
        Me.txtOutputColumn.Dock = CType(resources.GetObject("txtOutputColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.txtOutputColumn.Enabled = CType(resources.GetObject("txtOutputColumn.Enabled"), Boolean)
        Me.txtOutputColumn.Font = CType(resources.GetObject("txtOutputColumn.Font"), System.Drawing.Font)
        Me.txtOutputColumn.ImeMode = CType(resources.GetObject("txtOutputColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtOutputColumn.Location = CType(resources.GetObject("txtOutputColumn.Location"), System.Drawing.Point)
        Me.txtOutputColumn.MaxLength = CType(resources.GetObject("txtOutputColumn.MaxLength"), Integer)
        Me.txtOutputColumn.Multiline = CType(resources.GetObject("txtOutputColumn.Multiline"), Boolean)
        Me.txtOutputColumn.Name = "txtOutputColumn"
        Me.txtOutputColumn.PasswordChar = CType(resources.GetObject("txtOutputColumn.PasswordChar"), Char)
        Me.txtOutputColumn.RightToLeft = CType(resources.GetObject("txtOutputColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtOutputColumn.ScrollBars = CType(resources.GetObject("txtOutputColumn.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtOutputColumn.Size = CType(resources.GetObject("txtOutputColumn.Size"), System.Drawing.Size)
        Me.txtOutputColumn.TabIndex = CType(resources.GetObject("txtOutputColumn.TabIndex"), Integer)
        Me.txtOutputColumn.Text = resources.GetString("txtOutputColumn.Text")
        Me.txtOutputColumn.TextAlign = CType(resources.GetObject("txtOutputColumn.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtOutputColumn.Visible = CType(resources.GetObject("txtOutputColumn.Visible"), Boolean)
        Me.txtOutputColumn.WordWrap = CType(resources.GetObject("txtOutputColumn.WordWrap"), Boolean)
        '
        'lblOutputColumn
        '
        Me.lblOutputColumn.AccessibleDescription = resources.GetString("lblOutputColumn.AccessibleDescription")
        Me.lblOutputColumn.AccessibleName = resources.GetString("lblOutputColumn.AccessibleName")
        Me.lblOutputColumn.Anchor = CType(resources.GetObject("lblOutputColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblOutputColumn.AutoSize = CType(resources.GetObject("lblOutputColumn.AutoSize"), Boolean)
        Me.lblOutputColumn.Dock = CType(resources.GetObject("lblOutputColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lblOutputColumn.Enabled = CType(resources.GetObject("lblOutputColumn.Enabled"), Boolean)
        Me.lblOutputColumn.Font = CType(resources.GetObject("lblOutputColumn.Font"), System.Drawing.Font)
        Me.lblOutputColumn.Image = CType(resources.GetObject("lblOutputColumn.Image"), System.Drawing.Image)
        Me.lblOutputColumn.ImageAlign = CType(resources.GetObject("lblOutputColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblOutputColumn.ImageIndex = CType(resources.GetObject("lblOutputColumn.ImageIndex"), Integer)
        Me.lblOutputColumn.ImeMode = CType(resources.GetObject("lblOutputColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblOutputColumn.Location = CType(resources.GetObject("lblOutputColumn.Location"), System.Drawing.Point)
        Me.lblOutputColumn.Name = "lblOutputColumn"
        Me.lblOutputColumn.RightToLeft = CType(resources.GetObject("lblOutputColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblOutputColumn.Size = CType(resources.GetObject("lblOutputColumn.Size"), System.Drawing.Size)
        Me.lblOutputColumn.TabIndex = CType(resources.GetObject("lblOutputColumn.TabIndex"), Integer)
        Me.lblOutputColumn.Text = resources.GetString("lblOutputColumn.Text")
        Me.lblOutputColumn.TextAlign = CType(resources.GetObject("lblOutputColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblOutputColumn.Visible = CType(resources.GetObject("lblOutputColumn.Visible"), Boolean)
        '
        'cboVariable
        '
        Me.cboVariable.AccessibleDescription = resources.GetString("cboVariable.AccessibleDescription")
        Me.cboVariable.AccessibleName = resources.GetString("cboVariable.AccessibleName")
        Me.cboVariable.Anchor = CType(resources.GetObject("cboVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboVariable.BackgroundImage = CType(resources.GetObject("cboVariable.BackgroundImage"), System.Drawing.Image)
        Me.cboVariable.Dock = CType(resources.GetObject("cboVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.cboVariable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVariable.Enabled = CType(resources.GetObject("cboVariable.Enabled"), Boolean)
        Me.cboVariable.Font = CType(resources.GetObject("cboVariable.Font"), System.Drawing.Font)
        Me.cboVariable.ImeMode = CType(resources.GetObject("cboVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboVariable.IntegralHeight = CType(resources.GetObject("cboVariable.IntegralHeight"), Boolean)
        Me.cboVariable.ItemHeight = CType(resources.GetObject("cboVariable.ItemHeight"), Integer)
        Me.cboVariable.Location = CType(resources.GetObject("cboVariable.Location"), System.Drawing.Point)
        Me.cboVariable.MaxDropDownItems = CType(resources.GetObject("cboVariable.MaxDropDownItems"), Integer)
        Me.cboVariable.MaxLength = CType(resources.GetObject("cboVariable.MaxLength"), Integer)
        Me.cboVariable.Name = "cboVariable"
        Me.cboVariable.RightToLeft = CType(resources.GetObject("cboVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboVariable.Size = CType(resources.GetObject("cboVariable.Size"), System.Drawing.Size)
        Me.cboVariable.TabIndex = CType(resources.GetObject("cboVariable.TabIndex"), Integer)
        Me.cboVariable.Text = resources.GetString("cboVariable.Text")
        Me.cboVariable.Visible = CType(resources.GetObject("cboVariable.Visible"), Boolean)
        '
        'rdbInputVariable
        '
        Me.rdbInputVariable.AccessibleDescription = resources.GetString("rdbInputVariable.AccessibleDescription")
        Me.rdbInputVariable.AccessibleName = resources.GetString("rdbInputVariable.AccessibleName")
        Me.rdbInputVariable.Anchor = CType(resources.GetObject("rdbInputVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbInputVariable.Appearance = CType(resources.GetObject("rdbInputVariable.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbInputVariable.BackgroundImage = CType(resources.GetObject("rdbInputVariable.BackgroundImage"), System.Drawing.Image)
        Me.rdbInputVariable.CheckAlign = CType(resources.GetObject("rdbInputVariable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbInputVariable.Checked = True
        Me.rdbInputVariable.Dock = CType(resources.GetObject("rdbInputVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbInputVariable.Enabled = CType(resources.GetObject("rdbInputVariable.Enabled"), Boolean)
        Me.rdbInputVariable.FlatStyle = CType(resources.GetObject("rdbInputVariable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbInputVariable.Font = CType(resources.GetObject("rdbInputVariable.Font"), System.Drawing.Font)
        Me.rdbInputVariable.Image = CType(resources.GetObject("rdbInputVariable.Image"), System.Drawing.Image)
        Me.rdbInputVariable.ImageAlign = CType(resources.GetObject("rdbInputVariable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbInputVariable.ImageIndex = CType(resources.GetObject("rdbInputVariable.ImageIndex"), Integer)
        Me.rdbInputVariable.ImeMode = CType(resources.GetObject("rdbInputVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbInputVariable.Location = CType(resources.GetObject("rdbInputVariable.Location"), System.Drawing.Point)
        Me.rdbInputVariable.Name = "rdbInputVariable"
        Me.rdbInputVariable.RightToLeft = CType(resources.GetObject("rdbInputVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbInputVariable.Size = CType(resources.GetObject("rdbInputVariable.Size"), System.Drawing.Size)
        Me.rdbInputVariable.TabIndex = CType(resources.GetObject("rdbInputVariable.TabIndex"), Integer)
        Me.rdbInputVariable.TabStop = True
        Me.rdbInputVariable.Text = resources.GetString("rdbInputVariable.Text")
        Me.rdbInputVariable.TextAlign = CType(resources.GetObject("rdbInputVariable.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbInputVariable.Visible = CType(resources.GetObject("rdbInputVariable.Visible"), Boolean)
        '
        'txtValue
        '
        Me.txtValue.AccessibleDescription = resources.GetString("txtValue.AccessibleDescription")
        Me.txtValue.AccessibleName = resources.GetString("txtValue.AccessibleName")
        Me.txtValue.Anchor = CType(resources.GetObject("txtValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtValue.AutoSize = CType(resources.GetObject("txtValue.AutoSize"), Boolean)
        Me.txtValue.BackgroundImage = CType(resources.GetObject("txtValue.BackgroundImage"), System.Drawing.Image)
        Me.txtValue.Dock = CType(resources.GetObject("txtValue.Dock"), System.Windows.Forms.DockStyle)
        Me.txtValue.Enabled = CType(resources.GetObject("txtValue.Enabled"), Boolean)
        Me.txtValue.Font = CType(resources.GetObject("txtValue.Font"), System.Drawing.Font)
        Me.txtValue.ImeMode = CType(resources.GetObject("txtValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtValue.Location = CType(resources.GetObject("txtValue.Location"), System.Drawing.Point)
        Me.txtValue.MaxLength = CType(resources.GetObject("txtValue.MaxLength"), Integer)
        Me.txtValue.Multiline = CType(resources.GetObject("txtValue.Multiline"), Boolean)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.PasswordChar = CType(resources.GetObject("txtValue.PasswordChar"), Char)
        Me.txtValue.RightToLeft = CType(resources.GetObject("txtValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtValue.ScrollBars = CType(resources.GetObject("txtValue.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtValue.Size = CType(resources.GetObject("txtValue.Size"), System.Drawing.Size)
        Me.txtValue.TabIndex = CType(resources.GetObject("txtValue.TabIndex"), Integer)
        Me.txtValue.Text = resources.GetString("txtValue.Text")
        Me.txtValue.TextAlign = CType(resources.GetObject("txtValue.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtValue.Visible = CType(resources.GetObject("txtValue.Visible"), Boolean)
        Me.txtValue.WordWrap = CType(resources.GetObject("txtValue.WordWrap"), Boolean)
        '
        'rdbInputConstant
        '
        Me.rdbInputConstant.AccessibleDescription = resources.GetString("rdbInputConstant.AccessibleDescription")
        Me.rdbInputConstant.AccessibleName = resources.GetString("rdbInputConstant.AccessibleName")
        Me.rdbInputConstant.Anchor = CType(resources.GetObject("rdbInputConstant.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbInputConstant.Appearance = CType(resources.GetObject("rdbInputConstant.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbInputConstant.BackgroundImage = CType(resources.GetObject("rdbInputConstant.BackgroundImage"), System.Drawing.Image)
        Me.rdbInputConstant.CheckAlign = CType(resources.GetObject("rdbInputConstant.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbInputConstant.Dock = CType(resources.GetObject("rdbInputConstant.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbInputConstant.Enabled = CType(resources.GetObject("rdbInputConstant.Enabled"), Boolean)
        Me.rdbInputConstant.FlatStyle = CType(resources.GetObject("rdbInputConstant.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbInputConstant.Font = CType(resources.GetObject("rdbInputConstant.Font"), System.Drawing.Font)
        Me.rdbInputConstant.Image = CType(resources.GetObject("rdbInputConstant.Image"), System.Drawing.Image)
        Me.rdbInputConstant.ImageAlign = CType(resources.GetObject("rdbInputConstant.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbInputConstant.ImageIndex = CType(resources.GetObject("rdbInputConstant.ImageIndex"), Integer)
        Me.rdbInputConstant.ImeMode = CType(resources.GetObject("rdbInputConstant.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbInputConstant.Location = CType(resources.GetObject("rdbInputConstant.Location"), System.Drawing.Point)
        Me.rdbInputConstant.Name = "rdbInputConstant"
        Me.rdbInputConstant.RightToLeft = CType(resources.GetObject("rdbInputConstant.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbInputConstant.Size = CType(resources.GetObject("rdbInputConstant.Size"), System.Drawing.Size)
        Me.rdbInputConstant.TabIndex = CType(resources.GetObject("rdbInputConstant.TabIndex"), Integer)
        Me.rdbInputConstant.Text = resources.GetString("rdbInputConstant.Text")
        Me.rdbInputConstant.TextAlign = CType(resources.GetObject("rdbInputConstant.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbInputConstant.Visible = CType(resources.GetObject("rdbInputConstant.Visible"), Boolean)
        '
        'grpType
        '
        Me.grpType.AccessibleDescription = resources.GetString("grpType.AccessibleDescription")
        Me.grpType.AccessibleName = resources.GetString("grpType.AccessibleName")
        Me.grpType.Anchor = CType(resources.GetObject("grpType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpType.BackgroundImage = CType(resources.GetObject("grpType.BackgroundImage"), System.Drawing.Image)
        Me.grpType.Controls.Add(Me.rdbTypePDF)
        Me.grpType.Controls.Add(Me.rdbTypeCDF)
        Me.grpType.Controls.Add(Me.rdbTypeInvCDF)
        Me.grpType.Dock = CType(resources.GetObject("grpType.Dock"), System.Windows.Forms.DockStyle)
        Me.grpType.Enabled = CType(resources.GetObject("grpType.Enabled"), Boolean)
        Me.grpType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpType.Font = CType(resources.GetObject("grpType.Font"), System.Drawing.Font)
        Me.grpType.ImeMode = CType(resources.GetObject("grpType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpType.Location = CType(resources.GetObject("grpType.Location"), System.Drawing.Point)
        Me.grpType.Name = "grpType"
        Me.grpType.RightToLeft = CType(resources.GetObject("grpType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpType.Size = CType(resources.GetObject("grpType.Size"), System.Drawing.Size)
        Me.grpType.TabIndex = CType(resources.GetObject("grpType.TabIndex"), Integer)
        Me.grpType.TabStop = False
        Me.grpType.Text = resources.GetString("grpType.Text")
        Me.grpType.Visible = CType(resources.GetObject("grpType.Visible"), Boolean)
        '
        'rdbTypePDF
        '
        Me.rdbTypePDF.AccessibleDescription = resources.GetString("rdbTypePDF.AccessibleDescription")
        Me.rdbTypePDF.AccessibleName = resources.GetString("rdbTypePDF.AccessibleName")
        Me.rdbTypePDF.Anchor = CType(resources.GetObject("rdbTypePDF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbTypePDF.Appearance = CType(resources.GetObject("rdbTypePDF.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbTypePDF.BackgroundImage = CType(resources.GetObject("rdbTypePDF.BackgroundImage"), System.Drawing.Image)
        Me.rdbTypePDF.CheckAlign = CType(resources.GetObject("rdbTypePDF.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypePDF.Dock = CType(resources.GetObject("rdbTypePDF.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbTypePDF.Enabled = CType(resources.GetObject("rdbTypePDF.Enabled"), Boolean)
        Me.rdbTypePDF.FlatStyle = CType(resources.GetObject("rdbTypePDF.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbTypePDF.Font = CType(resources.GetObject("rdbTypePDF.Font"), System.Drawing.Font)
        Me.rdbTypePDF.Image = CType(resources.GetObject("rdbTypePDF.Image"), System.Drawing.Image)
        Me.rdbTypePDF.ImageAlign = CType(resources.GetObject("rdbTypePDF.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypePDF.ImageIndex = CType(resources.GetObject("rdbTypePDF.ImageIndex"), Integer)
        Me.rdbTypePDF.ImeMode = CType(resources.GetObject("rdbTypePDF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbTypePDF.Location = CType(resources.GetObject("rdbTypePDF.Location"), System.Drawing.Point)
        Me.rdbTypePDF.Name = "rdbTypePDF"
        Me.rdbTypePDF.RightToLeft = CType(resources.GetObject("rdbTypePDF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbTypePDF.Size = CType(resources.GetObject("rdbTypePDF.Size"), System.Drawing.Size)
        Me.rdbTypePDF.TabIndex = CType(resources.GetObject("rdbTypePDF.TabIndex"), Integer)
        Me.rdbTypePDF.Text = resources.GetString("rdbTypePDF.Text")
        Me.rdbTypePDF.TextAlign = CType(resources.GetObject("rdbTypePDF.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypePDF.Visible = CType(resources.GetObject("rdbTypePDF.Visible"), Boolean)
        '
        'rdbTypeCDF
        '
        Me.rdbTypeCDF.AccessibleDescription = resources.GetString("rdbTypeCDF.AccessibleDescription")
        Me.rdbTypeCDF.AccessibleName = resources.GetString("rdbTypeCDF.AccessibleName")
        Me.rdbTypeCDF.Anchor = CType(resources.GetObject("rdbTypeCDF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbTypeCDF.Appearance = CType(resources.GetObject("rdbTypeCDF.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbTypeCDF.BackgroundImage = CType(resources.GetObject("rdbTypeCDF.BackgroundImage"), System.Drawing.Image)
        Me.rdbTypeCDF.CheckAlign = CType(resources.GetObject("rdbTypeCDF.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypeCDF.Checked = True
        Me.rdbTypeCDF.Dock = CType(resources.GetObject("rdbTypeCDF.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbTypeCDF.Enabled = CType(resources.GetObject("rdbTypeCDF.Enabled"), Boolean)
        Me.rdbTypeCDF.FlatStyle = CType(resources.GetObject("rdbTypeCDF.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbTypeCDF.Font = CType(resources.GetObject("rdbTypeCDF.Font"), System.Drawing.Font)
        Me.rdbTypeCDF.Image = CType(resources.GetObject("rdbTypeCDF.Image"), System.Drawing.Image)
        Me.rdbTypeCDF.ImageAlign = CType(resources.GetObject("rdbTypeCDF.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypeCDF.ImageIndex = CType(resources.GetObject("rdbTypeCDF.ImageIndex"), Integer)
        Me.rdbTypeCDF.ImeMode = CType(resources.GetObject("rdbTypeCDF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbTypeCDF.Location = CType(resources.GetObject("rdbTypeCDF.Location"), System.Drawing.Point)
        Me.rdbTypeCDF.Name = "rdbTypeCDF"
        Me.rdbTypeCDF.RightToLeft = CType(resources.GetObject("rdbTypeCDF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbTypeCDF.Size = CType(resources.GetObject("rdbTypeCDF.Size"), System.Drawing.Size)
        Me.rdbTypeCDF.TabIndex = CType(resources.GetObject("rdbTypeCDF.TabIndex"), Integer)
        Me.rdbTypeCDF.TabStop = True
        Me.rdbTypeCDF.Text = resources.GetString("rdbTypeCDF.Text")
        Me.rdbTypeCDF.TextAlign = CType(resources.GetObject("rdbTypeCDF.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypeCDF.Visible = CType(resources.GetObject("rdbTypeCDF.Visible"), Boolean)
        '
        'rdbTypeInvCDF
        '
        Me.rdbTypeInvCDF.AccessibleDescription = resources.GetString("rdbTypeInvCDF.AccessibleDescription")
        Me.rdbTypeInvCDF.AccessibleName = resources.GetString("rdbTypeInvCDF.AccessibleName")
        Me.rdbTypeInvCDF.Anchor = CType(resources.GetObject("rdbTypeInvCDF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbTypeInvCDF.Appearance = CType(resources.GetObject("rdbTypeInvCDF.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbTypeInvCDF.BackgroundImage = CType(resources.GetObject("rdbTypeInvCDF.BackgroundImage"), System.Drawing.Image)
        Me.rdbTypeInvCDF.CheckAlign = CType(resources.GetObject("rdbTypeInvCDF.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypeInvCDF.Dock = CType(resources.GetObject("rdbTypeInvCDF.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbTypeInvCDF.Enabled = CType(resources.GetObject("rdbTypeInvCDF.Enabled"), Boolean)
        Me.rdbTypeInvCDF.FlatStyle = CType(resources.GetObject("rdbTypeInvCDF.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbTypeInvCDF.Font = CType(resources.GetObject("rdbTypeInvCDF.Font"), System.Drawing.Font)
        Me.rdbTypeInvCDF.Image = CType(resources.GetObject("rdbTypeInvCDF.Image"), System.Drawing.Image)
        Me.rdbTypeInvCDF.ImageAlign = CType(resources.GetObject("rdbTypeInvCDF.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypeInvCDF.ImageIndex = CType(resources.GetObject("rdbTypeInvCDF.ImageIndex"), Integer)
        Me.rdbTypeInvCDF.ImeMode = CType(resources.GetObject("rdbTypeInvCDF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbTypeInvCDF.Location = CType(resources.GetObject("rdbTypeInvCDF.Location"), System.Drawing.Point)
        Me.rdbTypeInvCDF.Name = "rdbTypeInvCDF"
        Me.rdbTypeInvCDF.RightToLeft = CType(resources.GetObject("rdbTypeInvCDF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbTypeInvCDF.Size = CType(resources.GetObject("rdbTypeInvCDF.Size"), System.Drawing.Size)
        Me.rdbTypeInvCDF.TabIndex = CType(resources.GetObject("rdbTypeInvCDF.TabIndex"), Integer)
        Me.rdbTypeInvCDF.Text = resources.GetString("rdbTypeInvCDF.Text")
        Me.rdbTypeInvCDF.TextAlign = CType(resources.GetObject("rdbTypeInvCDF.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbTypeInvCDF.Visible = CType(resources.GetObject("rdbTypeInvCDF.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.cboDistribution)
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
        'cboDistribution
        '
        Me.cboDistribution.AccessibleDescription = resources.GetString("cboDistribution.AccessibleDescription")
        Me.cboDistribution.AccessibleName = resources.GetString("cboDistribution.AccessibleName")
        Me.cboDistribution.Anchor = CType(resources.GetObject("cboDistribution.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboDistribution.BackgroundImage = CType(resources.GetObject("cboDistribution.BackgroundImage"), System.Drawing.Image)
        Me.cboDistribution.Dock = CType(resources.GetObject("cboDistribution.Dock"), System.Windows.Forms.DockStyle)
        Me.cboDistribution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistribution.Enabled = CType(resources.GetObject("cboDistribution.Enabled"), Boolean)
        Me.cboDistribution.Font = CType(resources.GetObject("cboDistribution.Font"), System.Drawing.Font)
        Me.cboDistribution.ImeMode = CType(resources.GetObject("cboDistribution.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboDistribution.IntegralHeight = CType(resources.GetObject("cboDistribution.IntegralHeight"), Boolean)
        Me.cboDistribution.ItemHeight = CType(resources.GetObject("cboDistribution.ItemHeight"), Integer)
        Me.cboDistribution.Location = CType(resources.GetObject("cboDistribution.Location"), System.Drawing.Point)
        Me.cboDistribution.MaxDropDownItems = CType(resources.GetObject("cboDistribution.MaxDropDownItems"), Integer)
        Me.cboDistribution.MaxLength = CType(resources.GetObject("cboDistribution.MaxLength"), Integer)
        Me.cboDistribution.Name = "cboDistribution"
        Me.cboDistribution.RightToLeft = CType(resources.GetObject("cboDistribution.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboDistribution.Size = CType(resources.GetObject("cboDistribution.Size"), System.Drawing.Size)
        Me.cboDistribution.TabIndex = CType(resources.GetObject("cboDistribution.TabIndex"), Integer)
        Me.cboDistribution.Text = resources.GetString("cboDistribution.Text")
        Me.cboDistribution.Visible = CType(resources.GetObject("cboDistribution.Visible"), Boolean)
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
        Me.tbpReport.Controls.Add(Me.grpFormatNum)
        Me.tbpReport.Controls.Add(Me.grpFormatTab)
        Me.tbpReport.Controls.Add(Me.grpTitle)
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
        'grpFormatNum
        '
        Me.grpFormatNum.AccessibleDescription = resources.GetString("grpFormatNum.AccessibleDescription")
        Me.grpFormatNum.AccessibleName = resources.GetString("grpFormatNum.AccessibleName")
        Me.grpFormatNum.Anchor = CType(resources.GetObject("grpFormatNum.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFormatNum.BackgroundImage = CType(resources.GetObject("grpFormatNum.BackgroundImage"), System.Drawing.Image)
        Me.grpFormatNum.Controls.Add(Me.cboGroupDigits)
        Me.grpFormatNum.Controls.Add(Me.cboLeadingDigit)
        Me.grpFormatNum.Controls.Add(Me.cboDigitsAfterDecimal)
        Me.grpFormatNum.Controls.Add(Me.cboNegativeNumbers)
        Me.grpFormatNum.Controls.Add(Me.lblDigitsAfterDecimal)
        Me.grpFormatNum.Controls.Add(Me.lblLeadingDigit)
        Me.grpFormatNum.Controls.Add(Me.lblGroupDigits)
        Me.grpFormatNum.Controls.Add(Me.lblNegativeNumbers)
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
        'grpFormatTab
        '
        Me.grpFormatTab.AccessibleDescription = resources.GetString("grpFormatTab.AccessibleDescription")
        Me.grpFormatTab.AccessibleName = resources.GetString("grpFormatTab.AccessibleName")
        Me.grpFormatTab.Anchor = CType(resources.GetObject("grpFormatTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFormatTab.BackgroundImage = CType(resources.GetObject("grpFormatTab.BackgroundImage"), System.Drawing.Image)
        Me.grpFormatTab.Controls.Add(Me.cboTabStop)
        Me.grpFormatTab.Controls.Add(Me.cmdTabSet)
        Me.grpFormatTab.Controls.Add(Me.cmdTabClear)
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
        'grpTitle
        '
        Me.grpTitle.AccessibleDescription = resources.GetString("grpTitle.AccessibleDescription")
        Me.grpTitle.AccessibleName = resources.GetString("grpTitle.AccessibleName")
        Me.grpTitle.Anchor = CType(resources.GetObject("grpTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpTitle.BackgroundImage = CType(resources.GetObject("grpTitle.BackgroundImage"), System.Drawing.Image)
        Me.grpTitle.Controls.Add(Me.lblTitle)
        Me.grpTitle.Controls.Add(Me.cboWindow)
        Me.grpTitle.Controls.Add(Me.lblWindow)
        Me.grpTitle.Controls.Add(Me.txtTitle)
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
        'frmDistribution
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
        Me.Name = "frmDistribution"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpSelection.ResumeLayout(False)
        Me.grpSetting.ResumeLayout(False)
        Me.grpData.ResumeLayout(False)
        Me.grpType.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        Me.grpFormatNum.ResumeLayout(False)
        Me.grpFormatTab.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
