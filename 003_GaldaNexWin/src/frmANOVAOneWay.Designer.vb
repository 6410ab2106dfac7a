Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmANOVAOneWay))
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
        'tbpStatistic
        '
        Me.tbpStatistic.AccessibleDescription = resources.GetString("tbpStatistic.AccessibleDescription")
        Me.tbpStatistic.AccessibleName = resources.GetString("tbpStatistic.AccessibleName")
        Me.tbpStatistic.Anchor = CType(resources.GetObject("tbpStatistic.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpStatistic.AutoScroll = CType(resources.GetObject("tbpStatistic.AutoScroll"), Boolean)
        Me.tbpStatistic.AutoScrollMargin = CType(resources.GetObject("tbpStatistic.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpStatistic.AutoScrollMinSize = CType(resources.GetObject("tbpStatistic.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpStatistic.BackgroundImage = CType(resources.GetObject("tbpStatistic.BackgroundImage"), System.Drawing.Image)
        Me.tbpStatistic.Controls.Add(Me.grpAdditionalStat)
        Me.tbpStatistic.Controls.Add(Me.grpPostHoc)
        Me.tbpStatistic.Dock = CType(resources.GetObject("tbpStatistic.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpStatistic.Enabled = CType(resources.GetObject("tbpStatistic.Enabled"), Boolean)
        Me.tbpStatistic.Font = CType(resources.GetObject("tbpStatistic.Font"), System.Drawing.Font)
        Me.tbpStatistic.ImageIndex = CType(resources.GetObject("tbpStatistic.ImageIndex"), Integer)
        Me.tbpStatistic.ImeMode = CType(resources.GetObject("tbpStatistic.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpStatistic.Location = CType(resources.GetObject("tbpStatistic.Location"), System.Drawing.Point)
        Me.tbpStatistic.Name = "tbpStatistic"
        Me.tbpStatistic.RightToLeft = CType(resources.GetObject("tbpStatistic.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpStatistic.Size = CType(resources.GetObject("tbpStatistic.Size"), System.Drawing.Size)
        Me.tbpStatistic.TabIndex = CType(resources.GetObject("tbpStatistic.TabIndex"), Integer)
        Me.tbpStatistic.Text = resources.GetString("tbpStatistic.Text")
        Me.tbpStatistic.ToolTipText = resources.GetString("tbpStatistic.ToolTipText")
        Me.tbpStatistic.Visible = CType(resources.GetObject("tbpStatistic.Visible"), Boolean)
        '
        'grpAdditionalStat
        '
        Me.grpAdditionalStat.AccessibleDescription = resources.GetString("grpAdditionalStat.AccessibleDescription")
        Me.grpAdditionalStat.AccessibleName = resources.GetString("grpAdditionalStat.AccessibleName")
        Me.grpAdditionalStat.Anchor = CType(resources.GetObject("grpAdditionalStat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpAdditionalStat.BackgroundImage = CType(resources.GetObject("grpAdditionalStat.BackgroundImage"), System.Drawing.Image)
        Me.grpAdditionalStat.Controls.Add(Me.chkDes)
        Me.grpAdditionalStat.Controls.Add(Me.chkLevene)
        Me.grpAdditionalStat.Dock = CType(resources.GetObject("grpAdditionalStat.Dock"), System.Windows.Forms.DockStyle)
        Me.grpAdditionalStat.Enabled = CType(resources.GetObject("grpAdditionalStat.Enabled"), Boolean)
        Me.grpAdditionalStat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAdditionalStat.Font = CType(resources.GetObject("grpAdditionalStat.Font"), System.Drawing.Font)
        Me.grpAdditionalStat.ImeMode = CType(resources.GetObject("grpAdditionalStat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpAdditionalStat.Location = CType(resources.GetObject("grpAdditionalStat.Location"), System.Drawing.Point)
        Me.grpAdditionalStat.Name = "grpAdditionalStat"
        Me.grpAdditionalStat.RightToLeft = CType(resources.GetObject("grpAdditionalStat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpAdditionalStat.Size = CType(resources.GetObject("grpAdditionalStat.Size"), System.Drawing.Size)
        Me.grpAdditionalStat.TabIndex = CType(resources.GetObject("grpAdditionalStat.TabIndex"), Integer)
        Me.grpAdditionalStat.TabStop = False
        Me.grpAdditionalStat.Text = resources.GetString("grpAdditionalStat.Text")
        Me.grpAdditionalStat.Visible = CType(resources.GetObject("grpAdditionalStat.Visible"), Boolean)
        '
        'chkDes
        '
        Me.chkDes.AccessibleDescription = resources.GetString("chkDes.AccessibleDescription")
        Me.chkDes.AccessibleName = resources.GetString("chkDes.AccessibleName")
        Me.chkDes.Anchor = CType(resources.GetObject("chkDes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDes.Appearance = CType(resources.GetObject("chkDes.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDes.BackgroundImage = CType(resources.GetObject("chkDes.BackgroundImage"), System.Drawing.Image)
        Me.chkDes.CheckAlign = CType(resources.GetObject("chkDes.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDes.Dock = CType(resources.GetObject("chkDes.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDes.Enabled = CType(resources.GetObject("chkDes.Enabled"), Boolean)
        Me.chkDes.FlatStyle = CType(resources.GetObject("chkDes.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkDes.Font = CType(resources.GetObject("chkDes.Font"), System.Drawing.Font)
        Me.chkDes.Image = CType(resources.GetObject("chkDes.Image"), System.Drawing.Image)
        Me.chkDes.ImageAlign = CType(resources.GetObject("chkDes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkDes.ImageIndex = CType(resources.GetObject("chkDes.ImageIndex"), Integer)
        Me.chkDes.ImeMode = CType(resources.GetObject("chkDes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkDes.Location = CType(resources.GetObject("chkDes.Location"), System.Drawing.Point)
        Me.chkDes.Name = "chkDes"
        Me.chkDes.RightToLeft = CType(resources.GetObject("chkDes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkDes.Size = CType(resources.GetObject("chkDes.Size"), System.Drawing.Size)
        Me.chkDes.TabIndex = CType(resources.GetObject("chkDes.TabIndex"), Integer)
        Me.chkDes.Text = resources.GetString("chkDes.Text")
        Me.chkDes.TextAlign = CType(resources.GetObject("chkDes.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkDes.Visible = CType(resources.GetObject("chkDes.Visible"), Boolean)
        '
        'chkLevene
        '
        Me.chkLevene.AccessibleDescription = resources.GetString("chkLevene.AccessibleDescription")
        Me.chkLevene.AccessibleName = resources.GetString("chkLevene.AccessibleName")
        Me.chkLevene.Anchor = CType(resources.GetObject("chkLevene.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkLevene.Appearance = CType(resources.GetObject("chkLevene.Appearance"), System.Windows.Forms.Appearance)
        Me.chkLevene.BackgroundImage = CType(resources.GetObject("chkLevene.BackgroundImage"), System.Drawing.Image)
        Me.chkLevene.CheckAlign = CType(resources.GetObject("chkLevene.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkLevene.Dock = CType(resources.GetObject("chkLevene.Dock"), System.Windows.Forms.DockStyle)
        Me.chkLevene.Enabled = CType(resources.GetObject("chkLevene.Enabled"), Boolean)
        Me.chkLevene.FlatStyle = CType(resources.GetObject("chkLevene.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkLevene.Font = CType(resources.GetObject("chkLevene.Font"), System.Drawing.Font)
        Me.chkLevene.Image = CType(resources.GetObject("chkLevene.Image"), System.Drawing.Image)
        Me.chkLevene.ImageAlign = CType(resources.GetObject("chkLevene.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkLevene.ImageIndex = CType(resources.GetObject("chkLevene.ImageIndex"), Integer)
        Me.chkLevene.ImeMode = CType(resources.GetObject("chkLevene.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkLevene.Location = CType(resources.GetObject("chkLevene.Location"), System.Drawing.Point)
        Me.chkLevene.Name = "chkLevene"
        Me.chkLevene.RightToLeft = CType(resources.GetObject("chkLevene.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkLevene.Size = CType(resources.GetObject("chkLevene.Size"), System.Drawing.Size)
        Me.chkLevene.TabIndex = CType(resources.GetObject("chkLevene.TabIndex"), Integer)
        Me.chkLevene.Text = resources.GetString("chkLevene.Text")
        Me.chkLevene.TextAlign = CType(resources.GetObject("chkLevene.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkLevene.Visible = CType(resources.GetObject("chkLevene.Visible"), Boolean)
        '
        'grpPostHoc
        '
        Me.grpPostHoc.AccessibleDescription = resources.GetString("grpPostHoc.AccessibleDescription")
        Me.grpPostHoc.AccessibleName = resources.GetString("grpPostHoc.AccessibleName")
        Me.grpPostHoc.Anchor = CType(resources.GetObject("grpPostHoc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPostHoc.BackgroundImage = CType(resources.GetObject("grpPostHoc.BackgroundImage"), System.Drawing.Image)
        Me.grpPostHoc.Controls.Add(Me.chkFisher)
        Me.grpPostHoc.Controls.Add(Me.chkBonferroni)
        Me.grpPostHoc.Controls.Add(Me.chkScheffe)
        Me.grpPostHoc.Controls.Add(Me.chkSidak)
        Me.grpPostHoc.Dock = CType(resources.GetObject("grpPostHoc.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPostHoc.Enabled = CType(resources.GetObject("grpPostHoc.Enabled"), Boolean)
        Me.grpPostHoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPostHoc.Font = CType(resources.GetObject("grpPostHoc.Font"), System.Drawing.Font)
        Me.grpPostHoc.ImeMode = CType(resources.GetObject("grpPostHoc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPostHoc.Location = CType(resources.GetObject("grpPostHoc.Location"), System.Drawing.Point)
        Me.grpPostHoc.Name = "grpPostHoc"
        Me.grpPostHoc.RightToLeft = CType(resources.GetObject("grpPostHoc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPostHoc.Size = CType(resources.GetObject("grpPostHoc.Size"), System.Drawing.Size)
        Me.grpPostHoc.TabIndex = CType(resources.GetObject("grpPostHoc.TabIndex"), Integer)
        Me.grpPostHoc.TabStop = False
        Me.grpPostHoc.Text = resources.GetString("grpPostHoc.Text")
        Me.grpPostHoc.Visible = CType(resources.GetObject("grpPostHoc.Visible"), Boolean)
        '
        'chkFisher
        '
        Me.chkFisher.AccessibleDescription = resources.GetString("chkFisher.AccessibleDescription")
        Me.chkFisher.AccessibleName = resources.GetString("chkFisher.AccessibleName")
        Me.chkFisher.Anchor = CType(resources.GetObject("chkFisher.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkFisher.Appearance = CType(resources.GetObject("chkFisher.Appearance"), System.Windows.Forms.Appearance)
        Me.chkFisher.BackgroundImage = CType(resources.GetObject("chkFisher.BackgroundImage"), System.Drawing.Image)
        Me.chkFisher.CheckAlign = CType(resources.GetObject("chkFisher.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkFisher.Dock = CType(resources.GetObject("chkFisher.Dock"), System.Windows.Forms.DockStyle)
        Me.chkFisher.Enabled = CType(resources.GetObject("chkFisher.Enabled"), Boolean)
        Me.chkFisher.FlatStyle = CType(resources.GetObject("chkFisher.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkFisher.Font = CType(resources.GetObject("chkFisher.Font"), System.Drawing.Font)
        Me.chkFisher.Image = CType(resources.GetObject("chkFisher.Image"), System.Drawing.Image)
        Me.chkFisher.ImageAlign = CType(resources.GetObject("chkFisher.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkFisher.ImageIndex = CType(resources.GetObject("chkFisher.ImageIndex"), Integer)
        Me.chkFisher.ImeMode = CType(resources.GetObject("chkFisher.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkFisher.Location = CType(resources.GetObject("chkFisher.Location"), System.Drawing.Point)
        Me.chkFisher.Name = "chkFisher"
        Me.chkFisher.RightToLeft = CType(resources.GetObject("chkFisher.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkFisher.Size = CType(resources.GetObject("chkFisher.Size"), System.Drawing.Size)
        Me.chkFisher.TabIndex = CType(resources.GetObject("chkFisher.TabIndex"), Integer)
        Me.chkFisher.Text = resources.GetString("chkFisher.Text")
        Me.chkFisher.TextAlign = CType(resources.GetObject("chkFisher.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkFisher.Visible = CType(resources.GetObject("chkFisher.Visible"), Boolean)
        '
        'chkBonferroni
        '
        Me.chkBonferroni.AccessibleDescription = resources.GetString("chkBonferroni.AccessibleDescription")
        Me.chkBonferroni.AccessibleName = resources.GetString("chkBonferroni.AccessibleName")
        Me.chkBonferroni.Anchor = CType(resources.GetObject("chkBonferroni.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkBonferroni.Appearance = CType(resources.GetObject("chkBonferroni.Appearance"), System.Windows.Forms.Appearance)
        Me.chkBonferroni.BackgroundImage = CType(resources.GetObject("chkBonferroni.BackgroundImage"), System.Drawing.Image)
        Me.chkBonferroni.CheckAlign = CType(resources.GetObject("chkBonferroni.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkBonferroni.Dock = CType(resources.GetObject("chkBonferroni.Dock"), System.Windows.Forms.DockStyle)
        Me.chkBonferroni.Enabled = CType(resources.GetObject("chkBonferroni.Enabled"), Boolean)
        Me.chkBonferroni.FlatStyle = CType(resources.GetObject("chkBonferroni.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkBonferroni.Font = CType(resources.GetObject("chkBonferroni.Font"), System.Drawing.Font)
        Me.chkBonferroni.Image = CType(resources.GetObject("chkBonferroni.Image"), System.Drawing.Image)
        Me.chkBonferroni.ImageAlign = CType(resources.GetObject("chkBonferroni.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkBonferroni.ImageIndex = CType(resources.GetObject("chkBonferroni.ImageIndex"), Integer)
        Me.chkBonferroni.ImeMode = CType(resources.GetObject("chkBonferroni.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkBonferroni.Location = CType(resources.GetObject("chkBonferroni.Location"), System.Drawing.Point)
        Me.chkBonferroni.Name = "chkBonferroni"
        Me.chkBonferroni.RightToLeft = CType(resources.GetObject("chkBonferroni.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkBonferroni.Size = CType(resources.GetObject("chkBonferroni.Size"), System.Drawing.Size)
        Me.chkBonferroni.TabIndex = CType(resources.GetObject("chkBonferroni.TabIndex"), Integer)
        Me.chkBonferroni.Text = resources.GetString("chkBonferroni.Text")
        Me.chkBonferroni.TextAlign = CType(resources.GetObject("chkBonferroni.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkBonferroni.Visible = CType(resources.GetObject("chkBonferroni.Visible"), Boolean)
        '
        'chkScheffe
        '
        Me.chkScheffe.AccessibleDescription = resources.GetString("chkScheffe.AccessibleDescription")
        Me.chkScheffe.AccessibleName = resources.GetString("chkScheffe.AccessibleName")
        Me.chkScheffe.Anchor = CType(resources.GetObject("chkScheffe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkScheffe.Appearance = CType(resources.GetObject("chkScheffe.Appearance"), System.Windows.Forms.Appearance)
        Me.chkScheffe.BackgroundImage = CType(resources.GetObject("chkScheffe.BackgroundImage"), System.Drawing.Image)
        Me.chkScheffe.CheckAlign = CType(resources.GetObject("chkScheffe.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkScheffe.Dock = CType(resources.GetObject("chkScheffe.Dock"), System.Windows.Forms.DockStyle)
        Me.chkScheffe.Enabled = CType(resources.GetObject("chkScheffe.Enabled"), Boolean)
        Me.chkScheffe.FlatStyle = CType(resources.GetObject("chkScheffe.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkScheffe.Font = CType(resources.GetObject("chkScheffe.Font"), System.Drawing.Font)
        Me.chkScheffe.Image = CType(resources.GetObject("chkScheffe.Image"), System.Drawing.Image)
        Me.chkScheffe.ImageAlign = CType(resources.GetObject("chkScheffe.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkScheffe.ImageIndex = CType(resources.GetObject("chkScheffe.ImageIndex"), Integer)
        Me.chkScheffe.ImeMode = CType(resources.GetObject("chkScheffe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkScheffe.Location = CType(resources.GetObject("chkScheffe.Location"), System.Drawing.Point)
        Me.chkScheffe.Name = "chkScheffe"
        Me.chkScheffe.RightToLeft = CType(resources.GetObject("chkScheffe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkScheffe.Size = CType(resources.GetObject("chkScheffe.Size"), System.Drawing.Size)
        Me.chkScheffe.TabIndex = CType(resources.GetObject("chkScheffe.TabIndex"), Integer)
        Me.chkScheffe.Text = resources.GetString("chkScheffe.Text")
        Me.chkScheffe.TextAlign = CType(resources.GetObject("chkScheffe.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkScheffe.Visible = CType(resources.GetObject("chkScheffe.Visible"), Boolean)
        '
        'chkSidak
        '
        Me.chkSidak.AccessibleDescription = resources.GetString("chkSidak.AccessibleDescription")
        Me.chkSidak.AccessibleName = resources.GetString("chkSidak.AccessibleName")
        Me.chkSidak.Anchor = CType(resources.GetObject("chkSidak.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSidak.Appearance = CType(resources.GetObject("chkSidak.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSidak.BackgroundImage = CType(resources.GetObject("chkSidak.BackgroundImage"), System.Drawing.Image)
        Me.chkSidak.CheckAlign = CType(resources.GetObject("chkSidak.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSidak.Dock = CType(resources.GetObject("chkSidak.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSidak.Enabled = CType(resources.GetObject("chkSidak.Enabled"), Boolean)
        Me.chkSidak.FlatStyle = CType(resources.GetObject("chkSidak.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSidak.Font = CType(resources.GetObject("chkSidak.Font"), System.Drawing.Font)
        Me.chkSidak.Image = CType(resources.GetObject("chkSidak.Image"), System.Drawing.Image)
        Me.chkSidak.ImageAlign = CType(resources.GetObject("chkSidak.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSidak.ImageIndex = CType(resources.GetObject("chkSidak.ImageIndex"), Integer)
        Me.chkSidak.ImeMode = CType(resources.GetObject("chkSidak.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSidak.Location = CType(resources.GetObject("chkSidak.Location"), System.Drawing.Point)
        Me.chkSidak.Name = "chkSidak"
        Me.chkSidak.RightToLeft = CType(resources.GetObject("chkSidak.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSidak.Size = CType(resources.GetObject("chkSidak.Size"), System.Drawing.Size)
        Me.chkSidak.TabIndex = CType(resources.GetObject("chkSidak.TabIndex"), Integer)
        Me.chkSidak.Text = resources.GetString("chkSidak.Text")
        Me.chkSidak.TextAlign = CType(resources.GetObject("chkSidak.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSidak.Visible = CType(resources.GetObject("chkSidak.Visible"), Boolean)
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
        Me.grpPlot.Controls.Add(Me.chkBarChart)
        Me.grpPlot.Controls.Add(Me.chkErrorBar)
        Me.grpPlot.Controls.Add(Me.chkIntervalPlotPostHoc)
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
    End Sub

End Class
