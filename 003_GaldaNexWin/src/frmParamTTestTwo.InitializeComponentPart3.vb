Partial Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmParamTTestTwo))
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'lblGroupDigits
        '
        Me.lblGroupDigits.Location = CType(resources.GetObject("lblGroupDigits.Location"), System.Drawing.Point)
        Me.lblGroupDigits.Name = "lblGroupDigits"
        Me.lblGroupDigits.RightToLeft = CType(resources.GetObject("lblGroupDigits.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGroupDigits.Size = CType(resources.GetObject("lblGroupDigits.Size"), System.Drawing.Size)
        Me.lblGroupDigits.TabIndex = CType(resources.GetObject("lblGroupDigits.TabIndex"), Integer)
        Me.lblGroupDigits.Text = resources.GetString("lblGroupDigits.Text")
        Me.lblGroupDigits.TextAlign = CType(resources.GetObject("lblGroupDigits.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupDigits.Visible = CType(resources.GetObject("lblGroupDigits.Visible"), Boolean)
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
        Me.tbpData.Controls.Add(Me.exbData)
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
        'exbData
        '
        Me.exbData.AccessibleDescription = resources.GetString("exbData.AccessibleDescription")
        Me.exbData.AccessibleName = resources.GetString("exbData.AccessibleName")
        Me.exbData.AllowDrop = True
        Me.exbData.Anchor = CType(resources.GetObject("exbData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbData.Controls.Add(Me.exbDataColumn)
        Me.exbData.Controls.Add(Me.exbDataFactor)
        Me.exbData.Dock = CType(resources.GetObject("exbData.Dock"), System.Windows.Forms.DockStyle)
        Me.exbData.Enabled = CType(resources.GetObject("exbData.Enabled"), Boolean)
        Me.exbData.Font = CType(resources.GetObject("exbData.Font"), System.Drawing.Font)
        UltraExplorerBarGroup5.Container = Me.exbDataColumn
        UltraExplorerBarGroup5.Key = "egpColumn"
        UltraExplorerBarGroup5.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup5.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup6.Container = Me.exbDataFactor
        UltraExplorerBarGroup6.Key = "egpFactor"
        UltraExplorerBarGroup6.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup6.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        Me.exbData.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Me.exbData.GroupSettings.AppearancesSmall.Appearance = Appearance6
        Me.exbData.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.exbData.ImeMode = CType(resources.GetObject("exbData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbData.Location = CType(resources.GetObject("exbData.Location"), System.Drawing.Point)
        Me.exbData.Name = "exbData"
        Me.exbData.RightToLeft = CType(resources.GetObject("exbData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbData.ShowDefaultContextMenu = False
        Me.exbData.Size = CType(resources.GetObject("exbData.Size"), System.Drawing.Size)
        Me.exbData.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.exbData.TabIndex = CType(resources.GetObject("exbData.TabIndex"), Integer)
        Me.exbData.Visible = CType(resources.GetObject("exbData.Visible"), Boolean)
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
        Me.tbpHypothesis.Controls.Add(Me.grpNullHypothesis)
        Me.tbpHypothesis.Controls.Add(Me.grpLevel)
        Me.tbpHypothesis.Controls.Add(Me.grpHypothesis)
        Me.tbpHypothesis.Controls.Add(Me.chkEqualVariance)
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
        'grpNullHypothesis
        '
        Me.grpNullHypothesis.AccessibleDescription = resources.GetString("grpNullHypothesis.AccessibleDescription")
        Me.grpNullHypothesis.AccessibleName = resources.GetString("grpNullHypothesis.AccessibleName")
        Me.grpNullHypothesis.Anchor = CType(resources.GetObject("grpNullHypothesis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpNullHypothesis.BackgroundImage = CType(resources.GetObject("grpNullHypothesis.BackgroundImage"), System.Drawing.Image)
        Me.grpNullHypothesis.Controls.Add(Me.txtMean)
        Me.grpNullHypothesis.Controls.Add(Me.lblValue)
        Me.grpNullHypothesis.Dock = CType(resources.GetObject("grpNullHypothesis.Dock"), System.Windows.Forms.DockStyle)
        Me.grpNullHypothesis.Enabled = CType(resources.GetObject("grpNullHypothesis.Enabled"), Boolean)
        Me.grpNullHypothesis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNullHypothesis.Font = CType(resources.GetObject("grpNullHypothesis.Font"), System.Drawing.Font)
        Me.grpNullHypothesis.ImeMode = CType(resources.GetObject("grpNullHypothesis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpNullHypothesis.Location = CType(resources.GetObject("grpNullHypothesis.Location"), System.Drawing.Point)
        Me.grpNullHypothesis.Name = "grpNullHypothesis"
        Me.grpNullHypothesis.RightToLeft = CType(resources.GetObject("grpNullHypothesis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpNullHypothesis.Size = CType(resources.GetObject("grpNullHypothesis.Size"), System.Drawing.Size)
        Me.grpNullHypothesis.TabIndex = CType(resources.GetObject("grpNullHypothesis.TabIndex"), Integer)
        Me.grpNullHypothesis.TabStop = False
        Me.grpNullHypothesis.Text = resources.GetString("grpNullHypothesis.Text")
        Me.grpNullHypothesis.Visible = CType(resources.GetObject("grpNullHypothesis.Visible"), Boolean)
        '
        'txtMean
        '
        Me.txtMean.AccessibleDescription = resources.GetString("txtMean.AccessibleDescription")
        Me.txtMean.AccessibleName = resources.GetString("txtMean.AccessibleName")
        Me.txtMean.Anchor = CType(resources.GetObject("txtMean.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMean.AutoSize = CType(resources.GetObject("txtMean.AutoSize"), Boolean)
        Me.txtMean.BackgroundImage = CType(resources.GetObject("txtMean.BackgroundImage"), System.Drawing.Image)
        Me.txtMean.Dock = CType(resources.GetObject("txtMean.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMean.Enabled = CType(resources.GetObject("txtMean.Enabled"), Boolean)
        Me.txtMean.Font = CType(resources.GetObject("txtMean.Font"), System.Drawing.Font)
        Me.txtMean.ImeMode = CType(resources.GetObject("txtMean.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMean.Location = CType(resources.GetObject("txtMean.Location"), System.Drawing.Point)
        Me.txtMean.MaxLength = CType(resources.GetObject("txtMean.MaxLength"), Integer)
        Me.txtMean.Multiline = CType(resources.GetObject("txtMean.Multiline"), Boolean)
        Me.txtMean.Name = "txtMean"
        Me.txtMean.PasswordChar = CType(resources.GetObject("txtMean.PasswordChar"), Char)
        Me.txtMean.RightToLeft = CType(resources.GetObject("txtMean.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMean.ScrollBars = CType(resources.GetObject("txtMean.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMean.Size = CType(resources.GetObject("txtMean.Size"), System.Drawing.Size)
        Me.txtMean.TabIndex = CType(resources.GetObject("txtMean.TabIndex"), Integer)
        Me.txtMean.Text = resources.GetString("txtMean.Text")
        Me.txtMean.TextAlign = CType(resources.GetObject("txtMean.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMean.Visible = CType(resources.GetObject("txtMean.Visible"), Boolean)
        Me.txtMean.WordWrap = CType(resources.GetObject("txtMean.WordWrap"), Boolean)
        '
        'lblValue
        '
        Me.lblValue.AccessibleDescription = resources.GetString("lblValue.AccessibleDescription")
        Me.lblValue.AccessibleName = resources.GetString("lblValue.AccessibleName")
        Me.lblValue.Anchor = CType(resources.GetObject("lblValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblValue.AutoSize = CType(resources.GetObject("lblValue.AutoSize"), Boolean)
        Me.lblValue.Dock = CType(resources.GetObject("lblValue.Dock"), System.Windows.Forms.DockStyle)
        Me.lblValue.Enabled = CType(resources.GetObject("lblValue.Enabled"), Boolean)
        Me.lblValue.Font = CType(resources.GetObject("lblValue.Font"), System.Drawing.Font)
        Me.lblValue.Image = CType(resources.GetObject("lblValue.Image"), System.Drawing.Image)
        Me.lblValue.ImageAlign = CType(resources.GetObject("lblValue.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblValue.ImageIndex = CType(resources.GetObject("lblValue.ImageIndex"), Integer)
        Me.lblValue.ImeMode = CType(resources.GetObject("lblValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblValue.Location = CType(resources.GetObject("lblValue.Location"), System.Drawing.Point)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.RightToLeft = CType(resources.GetObject("lblValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblValue.Size = CType(resources.GetObject("lblValue.Size"), System.Drawing.Size)
        Me.lblValue.TabIndex = CType(resources.GetObject("lblValue.TabIndex"), Integer)
        Me.lblValue.Text = resources.GetString("lblValue.Text")
        Me.lblValue.TextAlign = CType(resources.GetObject("lblValue.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblValue.Visible = CType(resources.GetObject("lblValue.Visible"), Boolean)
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
        'chkEqualVariance
        '
        Me.chkEqualVariance.AccessibleDescription = resources.GetString("chkEqualVariance.AccessibleDescription")
        Me.chkEqualVariance.AccessibleName = resources.GetString("chkEqualVariance.AccessibleName")
        Me.chkEqualVariance.Anchor = CType(resources.GetObject("chkEqualVariance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkEqualVariance.Appearance = CType(resources.GetObject("chkEqualVariance.Appearance"), System.Windows.Forms.Appearance)
        Me.chkEqualVariance.BackgroundImage = CType(resources.GetObject("chkEqualVariance.BackgroundImage"), System.Drawing.Image)
        Me.chkEqualVariance.CheckAlign = CType(resources.GetObject("chkEqualVariance.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkEqualVariance.Checked = True
        Me.chkEqualVariance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEqualVariance.Dock = CType(resources.GetObject("chkEqualVariance.Dock"), System.Windows.Forms.DockStyle)
        Me.chkEqualVariance.Enabled = CType(resources.GetObject("chkEqualVariance.Enabled"), Boolean)
        Me.chkEqualVariance.FlatStyle = CType(resources.GetObject("chkEqualVariance.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkEqualVariance.Font = CType(resources.GetObject("chkEqualVariance.Font"), System.Drawing.Font)
        Me.chkEqualVariance.Image = CType(resources.GetObject("chkEqualVariance.Image"), System.Drawing.Image)
        Me.chkEqualVariance.ImageAlign = CType(resources.GetObject("chkEqualVariance.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkEqualVariance.ImageIndex = CType(resources.GetObject("chkEqualVariance.ImageIndex"), Integer)
        Me.chkEqualVariance.ImeMode = CType(resources.GetObject("chkEqualVariance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkEqualVariance.Location = CType(resources.GetObject("chkEqualVariance.Location"), System.Drawing.Point)
        Me.chkEqualVariance.Name = "chkEqualVariance"
        Me.chkEqualVariance.RightToLeft = CType(resources.GetObject("chkEqualVariance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkEqualVariance.Size = CType(resources.GetObject("chkEqualVariance.Size"), System.Drawing.Size)
        Me.chkEqualVariance.TabIndex = CType(resources.GetObject("chkEqualVariance.TabIndex"), Integer)
        Me.chkEqualVariance.Text = resources.GetString("chkEqualVariance.Text")
        Me.chkEqualVariance.TextAlign = CType(resources.GetObject("chkEqualVariance.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkEqualVariance.Visible = CType(resources.GetObject("chkEqualVariance.Visible"), Boolean)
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
    End Sub

End Class
