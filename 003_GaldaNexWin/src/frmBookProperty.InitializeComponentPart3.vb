Partial Public Class frmBookProperty
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBookProperty))
        Me.grpRowSplitBox.AccessibleDescription = resources.GetString("grpRowSplitBox.AccessibleDescription")
        Me.grpRowSplitBox.AccessibleName = resources.GetString("grpRowSplitBox.AccessibleName")
        Me.grpRowSplitBox.Anchor = CType(resources.GetObject("grpRowSplitBox.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpRowSplitBox.BackgroundImage = CType(resources.GetObject("grpRowSplitBox.BackgroundImage"), System.Drawing.Image)
        Me.grpRowSplitBox.Controls.Add(Me.lblRowSplitBoxAlignment)
        Me.grpRowSplitBox.Controls.Add(Me.lblRowSplitBoxPolicy)
        Me.grpRowSplitBox.Controls.Add(Me.GroupBox14)
        Me.grpRowSplitBox.Controls.Add(Me.GroupBox13)
        Me.grpRowSplitBox.Controls.Add(Me.Panel3)
        Me.grpRowSplitBox.Controls.Add(Me.Panel4)
        Me.grpRowSplitBox.Dock = CType(resources.GetObject("grpRowSplitBox.Dock"), System.Windows.Forms.DockStyle)
        Me.grpRowSplitBox.Enabled = CType(resources.GetObject("grpRowSplitBox.Enabled"), Boolean)
        Me.grpRowSplitBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRowSplitBox.Font = CType(resources.GetObject("grpRowSplitBox.Font"), System.Drawing.Font)
        Me.grpRowSplitBox.ImeMode = CType(resources.GetObject("grpRowSplitBox.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpRowSplitBox.Location = CType(resources.GetObject("grpRowSplitBox.Location"), System.Drawing.Point)
        Me.grpRowSplitBox.Name = "grpRowSplitBox"
        Me.grpRowSplitBox.RightToLeft = CType(resources.GetObject("grpRowSplitBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpRowSplitBox.Size = CType(resources.GetObject("grpRowSplitBox.Size"), System.Drawing.Size)
        Me.grpRowSplitBox.TabIndex = CType(resources.GetObject("grpRowSplitBox.TabIndex"), Integer)
        Me.grpRowSplitBox.TabStop = False
        Me.grpRowSplitBox.Text = resources.GetString("grpRowSplitBox.Text")
        Me.grpRowSplitBox.Visible = CType(resources.GetObject("grpRowSplitBox.Visible"), Boolean)
        '
        'lblRowSplitBoxAlignment
        '
        Me.lblRowSplitBoxAlignment.AccessibleDescription = resources.GetString("lblRowSplitBoxAlignment.AccessibleDescription")
        Me.lblRowSplitBoxAlignment.AccessibleName = resources.GetString("lblRowSplitBoxAlignment.AccessibleName")
        Me.lblRowSplitBoxAlignment.Anchor = CType(resources.GetObject("lblRowSplitBoxAlignment.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRowSplitBoxAlignment.AutoSize = CType(resources.GetObject("lblRowSplitBoxAlignment.AutoSize"), Boolean)
        Me.lblRowSplitBoxAlignment.Dock = CType(resources.GetObject("lblRowSplitBoxAlignment.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRowSplitBoxAlignment.Enabled = CType(resources.GetObject("lblRowSplitBoxAlignment.Enabled"), Boolean)
        Me.lblRowSplitBoxAlignment.Font = CType(resources.GetObject("lblRowSplitBoxAlignment.Font"), System.Drawing.Font)
        Me.lblRowSplitBoxAlignment.Image = CType(resources.GetObject("lblRowSplitBoxAlignment.Image"), System.Drawing.Image)
        Me.lblRowSplitBoxAlignment.ImageAlign = CType(resources.GetObject("lblRowSplitBoxAlignment.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRowSplitBoxAlignment.ImageIndex = CType(resources.GetObject("lblRowSplitBoxAlignment.ImageIndex"), Integer)
        Me.lblRowSplitBoxAlignment.ImeMode = CType(resources.GetObject("lblRowSplitBoxAlignment.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRowSplitBoxAlignment.Location = CType(resources.GetObject("lblRowSplitBoxAlignment.Location"), System.Drawing.Point)
        Me.lblRowSplitBoxAlignment.Name = "lblRowSplitBoxAlignment"
        Me.lblRowSplitBoxAlignment.RightToLeft = CType(resources.GetObject("lblRowSplitBoxAlignment.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRowSplitBoxAlignment.Size = CType(resources.GetObject("lblRowSplitBoxAlignment.Size"), System.Drawing.Size)
        Me.lblRowSplitBoxAlignment.TabIndex = CType(resources.GetObject("lblRowSplitBoxAlignment.TabIndex"), Integer)
        Me.lblRowSplitBoxAlignment.Text = resources.GetString("lblRowSplitBoxAlignment.Text")
        Me.lblRowSplitBoxAlignment.TextAlign = CType(resources.GetObject("lblRowSplitBoxAlignment.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRowSplitBoxAlignment.Visible = CType(resources.GetObject("lblRowSplitBoxAlignment.Visible"), Boolean)
        '
        'lblRowSplitBoxPolicy
        '
        Me.lblRowSplitBoxPolicy.AccessibleDescription = resources.GetString("lblRowSplitBoxPolicy.AccessibleDescription")
        Me.lblRowSplitBoxPolicy.AccessibleName = resources.GetString("lblRowSplitBoxPolicy.AccessibleName")
        Me.lblRowSplitBoxPolicy.Anchor = CType(resources.GetObject("lblRowSplitBoxPolicy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRowSplitBoxPolicy.AutoSize = CType(resources.GetObject("lblRowSplitBoxPolicy.AutoSize"), Boolean)
        Me.lblRowSplitBoxPolicy.Dock = CType(resources.GetObject("lblRowSplitBoxPolicy.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRowSplitBoxPolicy.Enabled = CType(resources.GetObject("lblRowSplitBoxPolicy.Enabled"), Boolean)
        Me.lblRowSplitBoxPolicy.Font = CType(resources.GetObject("lblRowSplitBoxPolicy.Font"), System.Drawing.Font)
        Me.lblRowSplitBoxPolicy.Image = CType(resources.GetObject("lblRowSplitBoxPolicy.Image"), System.Drawing.Image)
        Me.lblRowSplitBoxPolicy.ImageAlign = CType(resources.GetObject("lblRowSplitBoxPolicy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRowSplitBoxPolicy.ImageIndex = CType(resources.GetObject("lblRowSplitBoxPolicy.ImageIndex"), Integer)
        Me.lblRowSplitBoxPolicy.ImeMode = CType(resources.GetObject("lblRowSplitBoxPolicy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRowSplitBoxPolicy.Location = CType(resources.GetObject("lblRowSplitBoxPolicy.Location"), System.Drawing.Point)
        Me.lblRowSplitBoxPolicy.Name = "lblRowSplitBoxPolicy"
        Me.lblRowSplitBoxPolicy.RightToLeft = CType(resources.GetObject("lblRowSplitBoxPolicy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRowSplitBoxPolicy.Size = CType(resources.GetObject("lblRowSplitBoxPolicy.Size"), System.Drawing.Size)
        Me.lblRowSplitBoxPolicy.TabIndex = CType(resources.GetObject("lblRowSplitBoxPolicy.TabIndex"), Integer)
        Me.lblRowSplitBoxPolicy.Text = resources.GetString("lblRowSplitBoxPolicy.Text")
        Me.lblRowSplitBoxPolicy.TextAlign = CType(resources.GetObject("lblRowSplitBoxPolicy.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRowSplitBoxPolicy.Visible = CType(resources.GetObject("lblRowSplitBoxPolicy.Visible"), Boolean)
        '
        'GroupBox14
        '
        Me.GroupBox14.AccessibleDescription = resources.GetString("GroupBox14.AccessibleDescription")
        Me.GroupBox14.AccessibleName = resources.GetString("GroupBox14.AccessibleName")
        Me.GroupBox14.Anchor = CType(resources.GetObject("GroupBox14.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.BackgroundImage = CType(resources.GetObject("GroupBox14.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox14.Dock = CType(resources.GetObject("GroupBox14.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox14.Enabled = CType(resources.GetObject("GroupBox14.Enabled"), Boolean)
        Me.GroupBox14.Font = CType(resources.GetObject("GroupBox14.Font"), System.Drawing.Font)
        Me.GroupBox14.ImeMode = CType(resources.GetObject("GroupBox14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox14.Location = CType(resources.GetObject("GroupBox14.Location"), System.Drawing.Point)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.RightToLeft = CType(resources.GetObject("GroupBox14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox14.Size = CType(resources.GetObject("GroupBox14.Size"), System.Drawing.Size)
        Me.GroupBox14.TabIndex = CType(resources.GetObject("GroupBox14.TabIndex"), Integer)
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = resources.GetString("GroupBox14.Text")
        Me.GroupBox14.Visible = CType(resources.GetObject("GroupBox14.Visible"), Boolean)
        '
        'GroupBox13
        '
        Me.GroupBox13.AccessibleDescription = resources.GetString("GroupBox13.AccessibleDescription")
        Me.GroupBox13.AccessibleName = resources.GetString("GroupBox13.AccessibleName")
        Me.GroupBox13.Anchor = CType(resources.GetObject("GroupBox13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.BackgroundImage = CType(resources.GetObject("GroupBox13.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox13.Dock = CType(resources.GetObject("GroupBox13.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox13.Enabled = CType(resources.GetObject("GroupBox13.Enabled"), Boolean)
        Me.GroupBox13.Font = CType(resources.GetObject("GroupBox13.Font"), System.Drawing.Font)
        Me.GroupBox13.ImeMode = CType(resources.GetObject("GroupBox13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox13.Location = CType(resources.GetObject("GroupBox13.Location"), System.Drawing.Point)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.RightToLeft = CType(resources.GetObject("GroupBox13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox13.Size = CType(resources.GetObject("GroupBox13.Size"), System.Drawing.Size)
        Me.GroupBox13.TabIndex = CType(resources.GetObject("GroupBox13.TabIndex"), Integer)
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = resources.GetString("GroupBox13.Text")
        Me.GroupBox13.Visible = CType(resources.GetObject("GroupBox13.Visible"), Boolean)
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = resources.GetString("Panel3.AccessibleDescription")
        Me.Panel3.AccessibleName = resources.GetString("Panel3.AccessibleName")
        Me.Panel3.Anchor = CType(resources.GetObject("Panel3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoScroll = CType(resources.GetObject("Panel3.AutoScroll"), Boolean)
        Me.Panel3.AutoScrollMargin = CType(resources.GetObject("Panel3.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel3.AutoScrollMinSize = CType(resources.GetObject("Panel3.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.rdbRowSplitBoxAlignmentLeading)
        Me.Panel3.Controls.Add(Me.rdbRowSplitBoxAlignmentTrailing)
        Me.Panel3.Dock = CType(resources.GetObject("Panel3.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel3.Enabled = CType(resources.GetObject("Panel3.Enabled"), Boolean)
        Me.Panel3.Font = CType(resources.GetObject("Panel3.Font"), System.Drawing.Font)
        Me.Panel3.ImeMode = CType(resources.GetObject("Panel3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel3.Location = CType(resources.GetObject("Panel3.Location"), System.Drawing.Point)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.RightToLeft = CType(resources.GetObject("Panel3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel3.Size = CType(resources.GetObject("Panel3.Size"), System.Drawing.Size)
        Me.Panel3.TabIndex = CType(resources.GetObject("Panel3.TabIndex"), Integer)
        Me.Panel3.Text = resources.GetString("Panel3.Text")
        Me.Panel3.Visible = CType(resources.GetObject("Panel3.Visible"), Boolean)
        '
        'rdbRowSplitBoxAlignmentLeading
        '
        Me.rdbRowSplitBoxAlignmentLeading.AccessibleDescription = resources.GetString("rdbRowSplitBoxAlignmentLeading.AccessibleDescription")
        Me.rdbRowSplitBoxAlignmentLeading.AccessibleName = resources.GetString("rdbRowSplitBoxAlignmentLeading.AccessibleName")
        Me.rdbRowSplitBoxAlignmentLeading.Anchor = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowSplitBoxAlignmentLeading.Appearance = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowSplitBoxAlignmentLeading.BackgroundImage = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowSplitBoxAlignmentLeading.CheckAlign = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxAlignmentLeading.Checked = True
        Me.rdbRowSplitBoxAlignmentLeading.Dock = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowSplitBoxAlignmentLeading.Enabled = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Enabled"), Boolean)
        Me.rdbRowSplitBoxAlignmentLeading.FlatStyle = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowSplitBoxAlignmentLeading.Font = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Font"), System.Drawing.Font)
        Me.rdbRowSplitBoxAlignmentLeading.Image = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Image"), System.Drawing.Image)
        Me.rdbRowSplitBoxAlignmentLeading.ImageAlign = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxAlignmentLeading.ImageIndex = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.ImageIndex"), Integer)
        Me.rdbRowSplitBoxAlignmentLeading.ImeMode = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowSplitBoxAlignmentLeading.Location = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Location"), System.Drawing.Point)
        Me.rdbRowSplitBoxAlignmentLeading.Name = "rdbRowSplitBoxAlignmentLeading"
        Me.rdbRowSplitBoxAlignmentLeading.RightToLeft = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowSplitBoxAlignmentLeading.Size = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Size"), System.Drawing.Size)
        Me.rdbRowSplitBoxAlignmentLeading.TabIndex = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.TabIndex"), Integer)
        Me.rdbRowSplitBoxAlignmentLeading.TabStop = True
        Me.rdbRowSplitBoxAlignmentLeading.Text = resources.GetString("rdbRowSplitBoxAlignmentLeading.Text")
        Me.rdbRowSplitBoxAlignmentLeading.TextAlign = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxAlignmentLeading.Visible = CType(resources.GetObject("rdbRowSplitBoxAlignmentLeading.Visible"), Boolean)
        '
        'rdbRowSplitBoxAlignmentTrailing
        '
        Me.rdbRowSplitBoxAlignmentTrailing.AccessibleDescription = resources.GetString("rdbRowSplitBoxAlignmentTrailing.AccessibleDescription")
        Me.rdbRowSplitBoxAlignmentTrailing.AccessibleName = resources.GetString("rdbRowSplitBoxAlignmentTrailing.AccessibleName")
        Me.rdbRowSplitBoxAlignmentTrailing.Anchor = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowSplitBoxAlignmentTrailing.Appearance = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowSplitBoxAlignmentTrailing.BackgroundImage = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowSplitBoxAlignmentTrailing.CheckAlign = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxAlignmentTrailing.Dock = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowSplitBoxAlignmentTrailing.Enabled = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Enabled"), Boolean)
        Me.rdbRowSplitBoxAlignmentTrailing.FlatStyle = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowSplitBoxAlignmentTrailing.Font = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Font"), System.Drawing.Font)
        Me.rdbRowSplitBoxAlignmentTrailing.Image = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Image"), System.Drawing.Image)
        Me.rdbRowSplitBoxAlignmentTrailing.ImageAlign = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxAlignmentTrailing.ImageIndex = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.ImageIndex"), Integer)
        Me.rdbRowSplitBoxAlignmentTrailing.ImeMode = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowSplitBoxAlignmentTrailing.Location = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Location"), System.Drawing.Point)
        Me.rdbRowSplitBoxAlignmentTrailing.Name = "rdbRowSplitBoxAlignmentTrailing"
        Me.rdbRowSplitBoxAlignmentTrailing.RightToLeft = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowSplitBoxAlignmentTrailing.Size = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Size"), System.Drawing.Size)
        Me.rdbRowSplitBoxAlignmentTrailing.TabIndex = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.TabIndex"), Integer)
        Me.rdbRowSplitBoxAlignmentTrailing.Text = resources.GetString("rdbRowSplitBoxAlignmentTrailing.Text")
        Me.rdbRowSplitBoxAlignmentTrailing.TextAlign = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxAlignmentTrailing.Visible = CType(resources.GetObject("rdbRowSplitBoxAlignmentTrailing.Visible"), Boolean)
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = resources.GetString("Panel4.AccessibleDescription")
        Me.Panel4.AccessibleName = resources.GetString("Panel4.AccessibleName")
        Me.Panel4.Anchor = CType(resources.GetObject("Panel4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel4.AutoScroll = CType(resources.GetObject("Panel4.AutoScroll"), Boolean)
        Me.Panel4.AutoScrollMargin = CType(resources.GetObject("Panel4.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel4.AutoScrollMinSize = CType(resources.GetObject("Panel4.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.rdbRowSplitBoxPolicyAlways)
        Me.Panel4.Controls.Add(Me.rdbRowSplitBoxPolicyNever)
        Me.Panel4.Controls.Add(Me.rdbRowSplitBoxPolicyAsNeeded)
        Me.Panel4.Dock = CType(resources.GetObject("Panel4.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel4.Enabled = CType(resources.GetObject("Panel4.Enabled"), Boolean)
        Me.Panel4.Font = CType(resources.GetObject("Panel4.Font"), System.Drawing.Font)
        Me.Panel4.ImeMode = CType(resources.GetObject("Panel4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel4.Location = CType(resources.GetObject("Panel4.Location"), System.Drawing.Point)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.RightToLeft = CType(resources.GetObject("Panel4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel4.Size = CType(resources.GetObject("Panel4.Size"), System.Drawing.Size)
        Me.Panel4.TabIndex = CType(resources.GetObject("Panel4.TabIndex"), Integer)
        Me.Panel4.Text = resources.GetString("Panel4.Text")
        Me.Panel4.Visible = CType(resources.GetObject("Panel4.Visible"), Boolean)
        '
        'rdbRowSplitBoxPolicyAlways
        '
        Me.rdbRowSplitBoxPolicyAlways.AccessibleDescription = resources.GetString("rdbRowSplitBoxPolicyAlways.AccessibleDescription")
        Me.rdbRowSplitBoxPolicyAlways.AccessibleName = resources.GetString("rdbRowSplitBoxPolicyAlways.AccessibleName")
        Me.rdbRowSplitBoxPolicyAlways.Anchor = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowSplitBoxPolicyAlways.Appearance = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowSplitBoxPolicyAlways.BackgroundImage = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowSplitBoxPolicyAlways.CheckAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyAlways.Checked = True
        Me.rdbRowSplitBoxPolicyAlways.Dock = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowSplitBoxPolicyAlways.Enabled = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Enabled"), Boolean)
        Me.rdbRowSplitBoxPolicyAlways.FlatStyle = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowSplitBoxPolicyAlways.Font = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Font"), System.Drawing.Font)
        Me.rdbRowSplitBoxPolicyAlways.Image = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Image"), System.Drawing.Image)
        Me.rdbRowSplitBoxPolicyAlways.ImageAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyAlways.ImageIndex = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.ImageIndex"), Integer)
        Me.rdbRowSplitBoxPolicyAlways.ImeMode = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowSplitBoxPolicyAlways.Location = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Location"), System.Drawing.Point)
        Me.rdbRowSplitBoxPolicyAlways.Name = "rdbRowSplitBoxPolicyAlways"
        Me.rdbRowSplitBoxPolicyAlways.RightToLeft = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowSplitBoxPolicyAlways.Size = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Size"), System.Drawing.Size)
        Me.rdbRowSplitBoxPolicyAlways.TabIndex = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.TabIndex"), Integer)
        Me.rdbRowSplitBoxPolicyAlways.TabStop = True
        Me.rdbRowSplitBoxPolicyAlways.Text = resources.GetString("rdbRowSplitBoxPolicyAlways.Text")
        Me.rdbRowSplitBoxPolicyAlways.TextAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyAlways.Visible = CType(resources.GetObject("rdbRowSplitBoxPolicyAlways.Visible"), Boolean)
        '
        'rdbRowSplitBoxPolicyNever
        '
        Me.rdbRowSplitBoxPolicyNever.AccessibleDescription = resources.GetString("rdbRowSplitBoxPolicyNever.AccessibleDescription")
        Me.rdbRowSplitBoxPolicyNever.AccessibleName = resources.GetString("rdbRowSplitBoxPolicyNever.AccessibleName")
        Me.rdbRowSplitBoxPolicyNever.Anchor = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowSplitBoxPolicyNever.Appearance = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowSplitBoxPolicyNever.BackgroundImage = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowSplitBoxPolicyNever.CheckAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyNever.Dock = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowSplitBoxPolicyNever.Enabled = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Enabled"), Boolean)
        Me.rdbRowSplitBoxPolicyNever.FlatStyle = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowSplitBoxPolicyNever.Font = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Font"), System.Drawing.Font)
        Me.rdbRowSplitBoxPolicyNever.Image = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Image"), System.Drawing.Image)
        Me.rdbRowSplitBoxPolicyNever.ImageAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyNever.ImageIndex = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.ImageIndex"), Integer)
        Me.rdbRowSplitBoxPolicyNever.ImeMode = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowSplitBoxPolicyNever.Location = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Location"), System.Drawing.Point)
        Me.rdbRowSplitBoxPolicyNever.Name = "rdbRowSplitBoxPolicyNever"
        Me.rdbRowSplitBoxPolicyNever.RightToLeft = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowSplitBoxPolicyNever.Size = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Size"), System.Drawing.Size)
        Me.rdbRowSplitBoxPolicyNever.TabIndex = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.TabIndex"), Integer)
        Me.rdbRowSplitBoxPolicyNever.Text = resources.GetString("rdbRowSplitBoxPolicyNever.Text")
        Me.rdbRowSplitBoxPolicyNever.TextAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyNever.Visible = CType(resources.GetObject("rdbRowSplitBoxPolicyNever.Visible"), Boolean)
        '
        'rdbRowSplitBoxPolicyAsNeeded
        '
        Me.rdbRowSplitBoxPolicyAsNeeded.AccessibleDescription = resources.GetString("rdbRowSplitBoxPolicyAsNeeded.AccessibleDescription")
        Me.rdbRowSplitBoxPolicyAsNeeded.AccessibleName = resources.GetString("rdbRowSplitBoxPolicyAsNeeded.AccessibleName")
        Me.rdbRowSplitBoxPolicyAsNeeded.Anchor = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowSplitBoxPolicyAsNeeded.Appearance = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowSplitBoxPolicyAsNeeded.BackgroundImage = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowSplitBoxPolicyAsNeeded.CheckAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyAsNeeded.Dock = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowSplitBoxPolicyAsNeeded.Enabled = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Enabled"), Boolean)
        Me.rdbRowSplitBoxPolicyAsNeeded.FlatStyle = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowSplitBoxPolicyAsNeeded.Font = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Font"), System.Drawing.Font)
        Me.rdbRowSplitBoxPolicyAsNeeded.Image = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Image"), System.Drawing.Image)
        Me.rdbRowSplitBoxPolicyAsNeeded.ImageAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyAsNeeded.ImageIndex = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.ImageIndex"), Integer)
        Me.rdbRowSplitBoxPolicyAsNeeded.ImeMode = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowSplitBoxPolicyAsNeeded.Location = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Location"), System.Drawing.Point)
        Me.rdbRowSplitBoxPolicyAsNeeded.Name = "rdbRowSplitBoxPolicyAsNeeded"
        Me.rdbRowSplitBoxPolicyAsNeeded.RightToLeft = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowSplitBoxPolicyAsNeeded.Size = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Size"), System.Drawing.Size)
        Me.rdbRowSplitBoxPolicyAsNeeded.TabIndex = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.TabIndex"), Integer)
        Me.rdbRowSplitBoxPolicyAsNeeded.Text = resources.GetString("rdbRowSplitBoxPolicyAsNeeded.Text")
        Me.rdbRowSplitBoxPolicyAsNeeded.TextAlign = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowSplitBoxPolicyAsNeeded.Visible = CType(resources.GetObject("rdbRowSplitBoxPolicyAsNeeded.Visible"), Boolean)
        '
        'tbpScrollBars
        '
        Me.tbpScrollBars.AccessibleDescription = resources.GetString("tbpScrollBars.AccessibleDescription")
        Me.tbpScrollBars.AccessibleName = resources.GetString("tbpScrollBars.AccessibleName")
        Me.tbpScrollBars.Anchor = CType(resources.GetObject("tbpScrollBars.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpScrollBars.AutoScroll = CType(resources.GetObject("tbpScrollBars.AutoScroll"), Boolean)
        Me.tbpScrollBars.AutoScrollMargin = CType(resources.GetObject("tbpScrollBars.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpScrollBars.AutoScrollMinSize = CType(resources.GetObject("tbpScrollBars.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpScrollBars.BackgroundImage = CType(resources.GetObject("tbpScrollBars.BackgroundImage"), System.Drawing.Image)
        Me.tbpScrollBars.Controls.Add(Me.grpScrollBarDisplay)
        Me.tbpScrollBars.Controls.Add(Me.grpSetting2)
        Me.tbpScrollBars.Controls.Add(Me.grpScrollBoxTracking)
        Me.tbpScrollBars.Controls.Add(Me.grpScrollTipDisplay)
        Me.tbpScrollBars.Dock = CType(resources.GetObject("tbpScrollBars.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpScrollBars.Enabled = CType(resources.GetObject("tbpScrollBars.Enabled"), Boolean)
        Me.tbpScrollBars.Font = CType(resources.GetObject("tbpScrollBars.Font"), System.Drawing.Font)
        Me.tbpScrollBars.ImageIndex = CType(resources.GetObject("tbpScrollBars.ImageIndex"), Integer)
        Me.tbpScrollBars.ImeMode = CType(resources.GetObject("tbpScrollBars.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpScrollBars.Location = CType(resources.GetObject("tbpScrollBars.Location"), System.Drawing.Point)
        Me.tbpScrollBars.Name = "tbpScrollBars"
        Me.tbpScrollBars.RightToLeft = CType(resources.GetObject("tbpScrollBars.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpScrollBars.Size = CType(resources.GetObject("tbpScrollBars.Size"), System.Drawing.Size)
        Me.tbpScrollBars.TabIndex = CType(resources.GetObject("tbpScrollBars.TabIndex"), Integer)
        Me.tbpScrollBars.Text = resources.GetString("tbpScrollBars.Text")
        Me.tbpScrollBars.ToolTipText = resources.GetString("tbpScrollBars.ToolTipText")
        Me.tbpScrollBars.Visible = CType(resources.GetObject("tbpScrollBars.Visible"), Boolean)
        '
        'grpScrollBarDisplay
        '
        Me.grpScrollBarDisplay.AccessibleDescription = resources.GetString("grpScrollBarDisplay.AccessibleDescription")
        Me.grpScrollBarDisplay.AccessibleName = resources.GetString("grpScrollBarDisplay.AccessibleName")
        Me.grpScrollBarDisplay.Anchor = CType(resources.GetObject("grpScrollBarDisplay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpScrollBarDisplay.BackgroundImage = CType(resources.GetObject("grpScrollBarDisplay.BackgroundImage"), System.Drawing.Image)
        Me.grpScrollBarDisplay.Controls.Add(Me.cboHorizontalScrollBarPolicy)
        Me.grpScrollBarDisplay.Controls.Add(Me.lblHorizontalScrollBar)
        Me.grpScrollBarDisplay.Controls.Add(Me.cboVerticalScrollBarPolicy)
        Me.grpScrollBarDisplay.Controls.Add(Me.lblVerticalScrollBar)
        Me.grpScrollBarDisplay.Dock = CType(resources.GetObject("grpScrollBarDisplay.Dock"), System.Windows.Forms.DockStyle)
        Me.grpScrollBarDisplay.Enabled = CType(resources.GetObject("grpScrollBarDisplay.Enabled"), Boolean)
        Me.grpScrollBarDisplay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpScrollBarDisplay.Font = CType(resources.GetObject("grpScrollBarDisplay.Font"), System.Drawing.Font)
        Me.grpScrollBarDisplay.ImeMode = CType(resources.GetObject("grpScrollBarDisplay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpScrollBarDisplay.Location = CType(resources.GetObject("grpScrollBarDisplay.Location"), System.Drawing.Point)
        Me.grpScrollBarDisplay.Name = "grpScrollBarDisplay"
        Me.grpScrollBarDisplay.RightToLeft = CType(resources.GetObject("grpScrollBarDisplay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpScrollBarDisplay.Size = CType(resources.GetObject("grpScrollBarDisplay.Size"), System.Drawing.Size)
        Me.grpScrollBarDisplay.TabIndex = CType(resources.GetObject("grpScrollBarDisplay.TabIndex"), Integer)
        Me.grpScrollBarDisplay.TabStop = False
        Me.grpScrollBarDisplay.Text = resources.GetString("grpScrollBarDisplay.Text")
        Me.grpScrollBarDisplay.Visible = CType(resources.GetObject("grpScrollBarDisplay.Visible"), Boolean)
        '
        'cboHorizontalScrollBarPolicy
        '
        Me.cboHorizontalScrollBarPolicy.AccessibleDescription = resources.GetString("cboHorizontalScrollBarPolicy.AccessibleDescription")
        Me.cboHorizontalScrollBarPolicy.AccessibleName = resources.GetString("cboHorizontalScrollBarPolicy.AccessibleName")
        Me.cboHorizontalScrollBarPolicy.Anchor = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboHorizontalScrollBarPolicy.BackgroundImage = CType(resources.GetObject("cboHorizontalScrollBarPolicy.BackgroundImage"), System.Drawing.Image)
        Me.cboHorizontalScrollBarPolicy.Dock = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Dock"), System.Windows.Forms.DockStyle)
        Me.cboHorizontalScrollBarPolicy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHorizontalScrollBarPolicy.Enabled = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Enabled"), Boolean)
        Me.cboHorizontalScrollBarPolicy.Font = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Font"), System.Drawing.Font)
        Me.cboHorizontalScrollBarPolicy.ImeMode = CType(resources.GetObject("cboHorizontalScrollBarPolicy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboHorizontalScrollBarPolicy.IntegralHeight = CType(resources.GetObject("cboHorizontalScrollBarPolicy.IntegralHeight"), Boolean)
        Me.cboHorizontalScrollBarPolicy.ItemHeight = CType(resources.GetObject("cboHorizontalScrollBarPolicy.ItemHeight"), Integer)
        Me.cboHorizontalScrollBarPolicy.Location = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Location"), System.Drawing.Point)
        Me.cboHorizontalScrollBarPolicy.MaxDropDownItems = CType(resources.GetObject("cboHorizontalScrollBarPolicy.MaxDropDownItems"), Integer)
        Me.cboHorizontalScrollBarPolicy.MaxLength = CType(resources.GetObject("cboHorizontalScrollBarPolicy.MaxLength"), Integer)
        Me.cboHorizontalScrollBarPolicy.Name = "cboHorizontalScrollBarPolicy"
        Me.cboHorizontalScrollBarPolicy.RightToLeft = CType(resources.GetObject("cboHorizontalScrollBarPolicy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboHorizontalScrollBarPolicy.Size = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Size"), System.Drawing.Size)
        Me.cboHorizontalScrollBarPolicy.TabIndex = CType(resources.GetObject("cboHorizontalScrollBarPolicy.TabIndex"), Integer)
        Me.cboHorizontalScrollBarPolicy.Text = resources.GetString("cboHorizontalScrollBarPolicy.Text")
        Me.cboHorizontalScrollBarPolicy.Visible = CType(resources.GetObject("cboHorizontalScrollBarPolicy.Visible"), Boolean)
        '
        'lblHorizontalScrollBar
        '
        Me.lblHorizontalScrollBar.AccessibleDescription = resources.GetString("lblHorizontalScrollBar.AccessibleDescription")
        Me.lblHorizontalScrollBar.AccessibleName = resources.GetString("lblHorizontalScrollBar.AccessibleName")
        Me.lblHorizontalScrollBar.Anchor = CType(resources.GetObject("lblHorizontalScrollBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblHorizontalScrollBar.AutoSize = CType(resources.GetObject("lblHorizontalScrollBar.AutoSize"), Boolean)
        Me.lblHorizontalScrollBar.Dock = CType(resources.GetObject("lblHorizontalScrollBar.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHorizontalScrollBar.Enabled = CType(resources.GetObject("lblHorizontalScrollBar.Enabled"), Boolean)
        Me.lblHorizontalScrollBar.Font = CType(resources.GetObject("lblHorizontalScrollBar.Font"), System.Drawing.Font)
        Me.lblHorizontalScrollBar.Image = CType(resources.GetObject("lblHorizontalScrollBar.Image"), System.Drawing.Image)
        Me.lblHorizontalScrollBar.ImageAlign = CType(resources.GetObject("lblHorizontalScrollBar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblHorizontalScrollBar.ImageIndex = CType(resources.GetObject("lblHorizontalScrollBar.ImageIndex"), Integer)
        Me.lblHorizontalScrollBar.ImeMode = CType(resources.GetObject("lblHorizontalScrollBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblHorizontalScrollBar.Location = CType(resources.GetObject("lblHorizontalScrollBar.Location"), System.Drawing.Point)
        Me.lblHorizontalScrollBar.Name = "lblHorizontalScrollBar"
        Me.lblHorizontalScrollBar.RightToLeft = CType(resources.GetObject("lblHorizontalScrollBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblHorizontalScrollBar.Size = CType(resources.GetObject("lblHorizontalScrollBar.Size"), System.Drawing.Size)
        Me.lblHorizontalScrollBar.TabIndex = CType(resources.GetObject("lblHorizontalScrollBar.TabIndex"), Integer)
        Me.lblHorizontalScrollBar.Text = resources.GetString("lblHorizontalScrollBar.Text")
        Me.lblHorizontalScrollBar.TextAlign = CType(resources.GetObject("lblHorizontalScrollBar.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblHorizontalScrollBar.Visible = CType(resources.GetObject("lblHorizontalScrollBar.Visible"), Boolean)
        '
        'cboVerticalScrollBarPolicy
        '
        Me.cboVerticalScrollBarPolicy.AccessibleDescription = resources.GetString("cboVerticalScrollBarPolicy.AccessibleDescription")
        Me.cboVerticalScrollBarPolicy.AccessibleName = resources.GetString("cboVerticalScrollBarPolicy.AccessibleName")
    End Sub

End Class
