#Region "frmMultivariateCR"
Partial Public Class frmMultivariateCR
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim appearance1 As Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateCR))
        appearance1 = New Infragistics.Win.Appearance
        Me.lstVariable = New System.Windows.Forms.ListBox
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpData = New System.Windows.Forms.TabPage
        Me.grpSelection = New System.Windows.Forms.GroupBox
        Me.cmdData = New Infragistics.Win.Misc.UltraButton
        Me.ilsSTAT = New System.Windows.Forms.ImageList(Me.components)
        Me.lstData = New System.Windows.Forms.ListBox
        Me.tbpOption = New System.Windows.Forms.TabPage
        Me.grpLinkage = New System.Windows.Forms.GroupBox
        Me.rdbMethodVariance = New System.Windows.Forms.RadioButton
        Me.rdbMethodWard = New System.Windows.Forms.RadioButton
        Me.rdbMethodAverage = New System.Windows.Forms.RadioButton
        Me.rdbMethodSingle = New System.Windows.Forms.RadioButton
        Me.rdbMethodCentroïd = New System.Windows.Forms.RadioButton
        Me.rdbMethodComplete = New System.Windows.Forms.RadioButton
        Me.grpDissimilarity = New System.Windows.Forms.GroupBox
        Me.rdbMeasureEuclid = New System.Windows.Forms.RadioButton
        Me.rdbMeasureChi2 = New System.Windows.Forms.RadioButton
        Me.tbpOutput = New System.Windows.Forms.TabPage
        Me.grpPartition = New System.Windows.Forms.GroupBox
        Me.cboCutCluster = New System.Windows.Forms.ComboBox
        Me.cboStorage = New System.Windows.Forms.ComboBox
        Me.chkSaveCluster = New System.Windows.Forms.CheckBox
        Me.lblNBCluster = New System.Windows.Forms.Label
        Me.grpOutPrint = New System.Windows.Forms.GroupBox
        Me.chkOutTable = New System.Windows.Forms.CheckBox
        Me.chkOutTree = New System.Windows.Forms.CheckBox
        Me.chkOutHisto = New System.Windows.Forms.CheckBox
        Me.chkOutClass = New System.Windows.Forms.CheckBox
        Me.lblWindow = New System.Windows.Forms.Label
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions.SuspendLayout()
        Me.tbpData.SuspendLayout()
        Me.grpSelection.SuspendLayout()
        Me.tbpOption.SuspendLayout()
        Me.grpLinkage.SuspendLayout()
        Me.grpDissimilarity.SuspendLayout()
        Me.tbpOutput.SuspendLayout()
        Me.grpPartition.SuspendLayout()
        Me.grpOutPrint.SuspendLayout()
        Me.SuspendLayout()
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
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpData)
        Me.tabOptions.Controls.Add(Me.tbpOption)
        Me.tabOptions.Controls.Add(Me.tbpOutput)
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
        Me.grpSelection.Controls.Add(Me.cmdData)
        Me.grpSelection.Controls.Add(Me.lstData)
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
        'cmdData
        '
        Me.cmdData.AcceptsFocus = False
        Me.cmdData.AccessibleDescription = resources.GetString("cmdData.AccessibleDescription")
        Me.cmdData.AccessibleName = resources.GetString("cmdData.AccessibleName")
        Me.cmdData.Anchor = CType(resources.GetObject("cmdData.Anchor"), System.Windows.Forms.AnchorStyles)
        appearance1.Image = 4
        appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdData.Appearance = appearance1
        Me.cmdData.BackgroundImage = CType(CType(resources.GetObject("cmdData.BackgroundImage"), System.Drawing.Image), System.Drawing.Image)
        Me.cmdData.Dock = CType(resources.GetObject("cmdData.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdData.Enabled = CType(resources.GetObject("cmdData.Enabled"), Boolean)
        Me.cmdData.Font = CType(resources.GetObject("cmdData.Font"), System.Drawing.Font)
        Me.cmdData.ImageList = Me.ilsSTAT
        Me.cmdData.ImeMode = CType(resources.GetObject("cmdData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdData.Location = CType(resources.GetObject("cmdData.Location"), System.Drawing.Point)
        Me.cmdData.Name = "cmdData"
        Me.cmdData.RightToLeft = CType(resources.GetObject("cmdData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdData.Size = CType(resources.GetObject("cmdData.Size"), System.Drawing.Size)
        Me.cmdData.TabIndex = CType(resources.GetObject("cmdData.TabIndex"), Integer)
        Me.cmdData.Text = resources.GetString("cmdData.Text")
        Me.cmdData.Visible = CType(resources.GetObject("cmdData.Visible"), Boolean)
        '
        'ilsSTAT
        '
        Me.ilsSTAT.ImageSize = CType(resources.GetObject("ilsSTAT.ImageSize"), System.Drawing.Size)
        Me.ilsSTAT.ImageStream = CType(resources.GetObject("ilsSTAT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsSTAT.TransparentColor = System.Drawing.Color.Transparent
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
        'tbpOption
        '
        Me.tbpOption.AccessibleDescription = resources.GetString("tbpOption.AccessibleDescription")
        Me.tbpOption.AccessibleName = resources.GetString("tbpOption.AccessibleName")
        Me.tbpOption.Anchor = CType(resources.GetObject("tbpOption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOption.AutoScroll = CType(resources.GetObject("tbpOption.AutoScroll"), Boolean)
        Me.tbpOption.AutoScrollMargin = CType(resources.GetObject("tbpOption.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOption.AutoScrollMinSize = CType(resources.GetObject("tbpOption.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOption.BackgroundImage = CType(resources.GetObject("tbpOption.BackgroundImage"), System.Drawing.Image)
        Me.tbpOption.Controls.Add(Me.grpLinkage)
        Me.tbpOption.Controls.Add(Me.grpDissimilarity)
        Me.tbpOption.Dock = CType(resources.GetObject("tbpOption.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOption.Enabled = CType(resources.GetObject("tbpOption.Enabled"), Boolean)
        Me.tbpOption.Font = CType(resources.GetObject("tbpOption.Font"), System.Drawing.Font)
        Me.tbpOption.ImageIndex = CType(resources.GetObject("tbpOption.ImageIndex"), Integer)
        Me.tbpOption.ImeMode = CType(resources.GetObject("tbpOption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOption.Location = CType(resources.GetObject("tbpOption.Location"), System.Drawing.Point)
        Me.tbpOption.Name = "tbpOption"
        Me.tbpOption.RightToLeft = CType(resources.GetObject("tbpOption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpOption.Size = CType(resources.GetObject("tbpOption.Size"), System.Drawing.Size)
        Me.tbpOption.TabIndex = CType(resources.GetObject("tbpOption.TabIndex"), Integer)
        Me.tbpOption.Text = resources.GetString("tbpOption.Text")
        Me.tbpOption.ToolTipText = resources.GetString("tbpOption.ToolTipText")
        Me.tbpOption.Visible = CType(resources.GetObject("tbpOption.Visible"), Boolean)
        '
        'grpLinkage
        '
        Me.grpLinkage.AccessibleDescription = resources.GetString("grpLinkage.AccessibleDescription")
        Me.grpLinkage.AccessibleName = resources.GetString("grpLinkage.AccessibleName")
        Me.grpLinkage.Anchor = CType(resources.GetObject("grpLinkage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpLinkage.BackgroundImage = CType(resources.GetObject("grpLinkage.BackgroundImage"), System.Drawing.Image)
        Me.grpLinkage.Controls.Add(Me.rdbMethodVariance)
        Me.grpLinkage.Controls.Add(Me.rdbMethodWard)
        Me.grpLinkage.Controls.Add(Me.rdbMethodAverage)
        Me.grpLinkage.Controls.Add(Me.rdbMethodSingle)
        Me.grpLinkage.Controls.Add(Me.rdbMethodCentroïd)
        Me.grpLinkage.Controls.Add(Me.rdbMethodComplete)
        Me.grpLinkage.Dock = CType(resources.GetObject("grpLinkage.Dock"), System.Windows.Forms.DockStyle)
        Me.grpLinkage.Enabled = CType(resources.GetObject("grpLinkage.Enabled"), Boolean)
        Me.grpLinkage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLinkage.Font = CType(resources.GetObject("grpLinkage.Font"), System.Drawing.Font)
        Me.grpLinkage.ImeMode = CType(resources.GetObject("grpLinkage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpLinkage.Location = CType(resources.GetObject("grpLinkage.Location"), System.Drawing.Point)
        Me.grpLinkage.Name = "grpLinkage"
        Me.grpLinkage.RightToLeft = CType(resources.GetObject("grpLinkage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpLinkage.Size = CType(resources.GetObject("grpLinkage.Size"), System.Drawing.Size)
        Me.grpLinkage.TabIndex = CType(resources.GetObject("grpLinkage.TabIndex"), Integer)
        Me.grpLinkage.TabStop = False
        Me.grpLinkage.Text = resources.GetString("grpLinkage.Text")
        Me.grpLinkage.Visible = CType(resources.GetObject("grpLinkage.Visible"), Boolean)
        '
        'rdbMethodVariance
        '
        Me.rdbMethodVariance.AccessibleDescription = resources.GetString("rdbMethodVariance.AccessibleDescription")
        Me.rdbMethodVariance.AccessibleName = resources.GetString("rdbMethodVariance.AccessibleName")
        Me.rdbMethodVariance.Anchor = CType(resources.GetObject("rdbMethodVariance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMethodVariance.Appearance = CType(resources.GetObject("rdbMethodVariance.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMethodVariance.BackgroundImage = CType(resources.GetObject("rdbMethodVariance.BackgroundImage"), System.Drawing.Image)
        Me.rdbMethodVariance.CheckAlign = CType(resources.GetObject("rdbMethodVariance.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodVariance.Dock = CType(resources.GetObject("rdbMethodVariance.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMethodVariance.Enabled = CType(resources.GetObject("rdbMethodVariance.Enabled"), Boolean)
        Me.rdbMethodVariance.FlatStyle = CType(resources.GetObject("rdbMethodVariance.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMethodVariance.Font = CType(resources.GetObject("rdbMethodVariance.Font"), System.Drawing.Font)
        Me.rdbMethodVariance.Image = CType(resources.GetObject("rdbMethodVariance.Image"), System.Drawing.Image)
        Me.rdbMethodVariance.ImageAlign = CType(resources.GetObject("rdbMethodVariance.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodVariance.ImageIndex = CType(resources.GetObject("rdbMethodVariance.ImageIndex"), Integer)
        Me.rdbMethodVariance.ImeMode = CType(resources.GetObject("rdbMethodVariance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMethodVariance.Location = CType(resources.GetObject("rdbMethodVariance.Location"), System.Drawing.Point)
        Me.rdbMethodVariance.Name = "rdbMethodVariance"
        Me.rdbMethodVariance.RightToLeft = CType(resources.GetObject("rdbMethodVariance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMethodVariance.Size = CType(resources.GetObject("rdbMethodVariance.Size"), System.Drawing.Size)
        Me.rdbMethodVariance.TabIndex = CType(resources.GetObject("rdbMethodVariance.TabIndex"), Integer)
        Me.rdbMethodVariance.Text = resources.GetString("rdbMethodVariance.Text")
        Me.rdbMethodVariance.TextAlign = CType(resources.GetObject("rdbMethodVariance.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodVariance.Visible = CType(resources.GetObject("rdbMethodVariance.Visible"), Boolean)
        '
        'rdbMethodWard
        '
        Me.rdbMethodWard.AccessibleDescription = resources.GetString("rdbMethodWard.AccessibleDescription")
        Me.rdbMethodWard.AccessibleName = resources.GetString("rdbMethodWard.AccessibleName")
        Me.rdbMethodWard.Anchor = CType(resources.GetObject("rdbMethodWard.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMethodWard.Appearance = CType(resources.GetObject("rdbMethodWard.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMethodWard.BackgroundImage = CType(resources.GetObject("rdbMethodWard.BackgroundImage"), System.Drawing.Image)
        Me.rdbMethodWard.CheckAlign = CType(resources.GetObject("rdbMethodWard.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodWard.Checked = True
        Me.rdbMethodWard.Dock = CType(resources.GetObject("rdbMethodWard.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMethodWard.Enabled = CType(resources.GetObject("rdbMethodWard.Enabled"), Boolean)
        Me.rdbMethodWard.FlatStyle = CType(resources.GetObject("rdbMethodWard.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMethodWard.Font = CType(resources.GetObject("rdbMethodWard.Font"), System.Drawing.Font)
        Me.rdbMethodWard.Image = CType(resources.GetObject("rdbMethodWard.Image"), System.Drawing.Image)
        Me.rdbMethodWard.ImageAlign = CType(resources.GetObject("rdbMethodWard.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodWard.ImageIndex = CType(resources.GetObject("rdbMethodWard.ImageIndex"), Integer)
        Me.rdbMethodWard.ImeMode = CType(resources.GetObject("rdbMethodWard.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMethodWard.Location = CType(resources.GetObject("rdbMethodWard.Location"), System.Drawing.Point)
        Me.rdbMethodWard.Name = "rdbMethodWard"
        Me.rdbMethodWard.RightToLeft = CType(resources.GetObject("rdbMethodWard.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMethodWard.Size = CType(resources.GetObject("rdbMethodWard.Size"), System.Drawing.Size)
        Me.rdbMethodWard.TabIndex = CType(resources.GetObject("rdbMethodWard.TabIndex"), Integer)
        Me.rdbMethodWard.TabStop = True
        Me.rdbMethodWard.Text = resources.GetString("rdbMethodWard.Text")
        Me.rdbMethodWard.TextAlign = CType(resources.GetObject("rdbMethodWard.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodWard.Visible = CType(resources.GetObject("rdbMethodWard.Visible"), Boolean)
        '
        'rdbMethodAverage
        '
        Me.rdbMethodAverage.AccessibleDescription = resources.GetString("rdbMethodAverage.AccessibleDescription")
        Me.rdbMethodAverage.AccessibleName = resources.GetString("rdbMethodAverage.AccessibleName")
        Me.rdbMethodAverage.Anchor = CType(resources.GetObject("rdbMethodAverage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMethodAverage.Appearance = CType(resources.GetObject("rdbMethodAverage.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMethodAverage.BackgroundImage = CType(resources.GetObject("rdbMethodAverage.BackgroundImage"), System.Drawing.Image)
        Me.rdbMethodAverage.CheckAlign = CType(resources.GetObject("rdbMethodAverage.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodAverage.Dock = CType(resources.GetObject("rdbMethodAverage.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMethodAverage.Enabled = CType(resources.GetObject("rdbMethodAverage.Enabled"), Boolean)
        Me.rdbMethodAverage.FlatStyle = CType(resources.GetObject("rdbMethodAverage.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMethodAverage.Font = CType(resources.GetObject("rdbMethodAverage.Font"), System.Drawing.Font)
        Me.rdbMethodAverage.Image = CType(resources.GetObject("rdbMethodAverage.Image"), System.Drawing.Image)
        Me.rdbMethodAverage.ImageAlign = CType(resources.GetObject("rdbMethodAverage.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodAverage.ImageIndex = CType(resources.GetObject("rdbMethodAverage.ImageIndex"), Integer)
        Me.rdbMethodAverage.ImeMode = CType(resources.GetObject("rdbMethodAverage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMethodAverage.Location = CType(resources.GetObject("rdbMethodAverage.Location"), System.Drawing.Point)
        Me.rdbMethodAverage.Name = "rdbMethodAverage"
        Me.rdbMethodAverage.RightToLeft = CType(resources.GetObject("rdbMethodAverage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMethodAverage.Size = CType(resources.GetObject("rdbMethodAverage.Size"), System.Drawing.Size)
        Me.rdbMethodAverage.TabIndex = CType(resources.GetObject("rdbMethodAverage.TabIndex"), Integer)
        Me.rdbMethodAverage.Text = resources.GetString("rdbMethodAverage.Text")
        Me.rdbMethodAverage.TextAlign = CType(resources.GetObject("rdbMethodAverage.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodAverage.Visible = CType(resources.GetObject("rdbMethodAverage.Visible"), Boolean)
        '
        'rdbMethodSingle
        '
        Me.rdbMethodSingle.AccessibleDescription = resources.GetString("rdbMethodSingle.AccessibleDescription")
        Me.rdbMethodSingle.AccessibleName = resources.GetString("rdbMethodSingle.AccessibleName")
        Me.rdbMethodSingle.Anchor = CType(resources.GetObject("rdbMethodSingle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMethodSingle.Appearance = CType(resources.GetObject("rdbMethodSingle.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMethodSingle.BackgroundImage = CType(resources.GetObject("rdbMethodSingle.BackgroundImage"), System.Drawing.Image)
        Me.rdbMethodSingle.CheckAlign = CType(resources.GetObject("rdbMethodSingle.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodSingle.Dock = CType(resources.GetObject("rdbMethodSingle.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMethodSingle.Enabled = CType(resources.GetObject("rdbMethodSingle.Enabled"), Boolean)
        Me.rdbMethodSingle.FlatStyle = CType(resources.GetObject("rdbMethodSingle.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMethodSingle.Font = CType(resources.GetObject("rdbMethodSingle.Font"), System.Drawing.Font)
        Me.rdbMethodSingle.Image = CType(resources.GetObject("rdbMethodSingle.Image"), System.Drawing.Image)
        Me.rdbMethodSingle.ImageAlign = CType(resources.GetObject("rdbMethodSingle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodSingle.ImageIndex = CType(resources.GetObject("rdbMethodSingle.ImageIndex"), Integer)
        Me.rdbMethodSingle.ImeMode = CType(resources.GetObject("rdbMethodSingle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMethodSingle.Location = CType(resources.GetObject("rdbMethodSingle.Location"), System.Drawing.Point)
        Me.rdbMethodSingle.Name = "rdbMethodSingle"
        Me.rdbMethodSingle.RightToLeft = CType(resources.GetObject("rdbMethodSingle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMethodSingle.Size = CType(resources.GetObject("rdbMethodSingle.Size"), System.Drawing.Size)
        Me.rdbMethodSingle.TabIndex = CType(resources.GetObject("rdbMethodSingle.TabIndex"), Integer)
        Me.rdbMethodSingle.Text = resources.GetString("rdbMethodSingle.Text")
        Me.rdbMethodSingle.TextAlign = CType(resources.GetObject("rdbMethodSingle.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodSingle.Visible = CType(resources.GetObject("rdbMethodSingle.Visible"), Boolean)
        '
        'rdbMethodCentroïd
        '
        Me.rdbMethodCentroïd.AccessibleDescription = resources.GetString("rdbMethodCentroïd.AccessibleDescription")
        Me.rdbMethodCentroïd.AccessibleName = resources.GetString("rdbMethodCentroïd.AccessibleName")
        Me.rdbMethodCentroïd.Anchor = CType(resources.GetObject("rdbMethodCentroïd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMethodCentroïd.Appearance = CType(resources.GetObject("rdbMethodCentroïd.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMethodCentroïd.BackgroundImage = CType(resources.GetObject("rdbMethodCentroïd.BackgroundImage"), System.Drawing.Image)
        Me.rdbMethodCentroïd.CheckAlign = CType(resources.GetObject("rdbMethodCentroïd.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodCentroïd.Dock = CType(resources.GetObject("rdbMethodCentroïd.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMethodCentroïd.Enabled = CType(resources.GetObject("rdbMethodCentroïd.Enabled"), Boolean)
        Me.rdbMethodCentroïd.FlatStyle = CType(resources.GetObject("rdbMethodCentroïd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMethodCentroïd.Font = CType(resources.GetObject("rdbMethodCentroïd.Font"), System.Drawing.Font)
        Me.rdbMethodCentroïd.Image = CType(resources.GetObject("rdbMethodCentroïd.Image"), System.Drawing.Image)
        Me.rdbMethodCentroïd.ImageAlign = CType(resources.GetObject("rdbMethodCentroïd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodCentroïd.ImageIndex = CType(resources.GetObject("rdbMethodCentroïd.ImageIndex"), Integer)
        Me.rdbMethodCentroïd.ImeMode = CType(resources.GetObject("rdbMethodCentroïd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMethodCentroïd.Location = CType(resources.GetObject("rdbMethodCentroïd.Location"), System.Drawing.Point)
        Me.rdbMethodCentroïd.Name = "rdbMethodCentroïd"
        Me.rdbMethodCentroïd.RightToLeft = CType(resources.GetObject("rdbMethodCentroïd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMethodCentroïd.Size = CType(resources.GetObject("rdbMethodCentroïd.Size"), System.Drawing.Size)
        Me.rdbMethodCentroïd.TabIndex = CType(resources.GetObject("rdbMethodCentroïd.TabIndex"), Integer)
        Me.rdbMethodCentroïd.Text = resources.GetString("rdbMethodCentroïd.Text")
        Me.rdbMethodCentroïd.TextAlign = CType(resources.GetObject("rdbMethodCentroïd.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodCentroïd.Visible = CType(resources.GetObject("rdbMethodCentroïd.Visible"), Boolean)
        '
        'rdbMethodComplete
        '
        Me.rdbMethodComplete.AccessibleDescription = resources.GetString("rdbMethodComplete.AccessibleDescription")
        Me.rdbMethodComplete.AccessibleName = resources.GetString("rdbMethodComplete.AccessibleName")
        Me.rdbMethodComplete.Anchor = CType(resources.GetObject("rdbMethodComplete.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMethodComplete.Appearance = CType(resources.GetObject("rdbMethodComplete.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMethodComplete.BackgroundImage = CType(resources.GetObject("rdbMethodComplete.BackgroundImage"), System.Drawing.Image)
        Me.rdbMethodComplete.CheckAlign = CType(resources.GetObject("rdbMethodComplete.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodComplete.Dock = CType(resources.GetObject("rdbMethodComplete.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMethodComplete.Enabled = CType(resources.GetObject("rdbMethodComplete.Enabled"), Boolean)
        Me.rdbMethodComplete.FlatStyle = CType(resources.GetObject("rdbMethodComplete.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMethodComplete.Font = CType(resources.GetObject("rdbMethodComplete.Font"), System.Drawing.Font)
        Me.rdbMethodComplete.Image = CType(resources.GetObject("rdbMethodComplete.Image"), System.Drawing.Image)
        Me.rdbMethodComplete.ImageAlign = CType(resources.GetObject("rdbMethodComplete.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodComplete.ImageIndex = CType(resources.GetObject("rdbMethodComplete.ImageIndex"), Integer)
        Me.rdbMethodComplete.ImeMode = CType(resources.GetObject("rdbMethodComplete.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMethodComplete.Location = CType(resources.GetObject("rdbMethodComplete.Location"), System.Drawing.Point)
        Me.rdbMethodComplete.Name = "rdbMethodComplete"
        Me.rdbMethodComplete.RightToLeft = CType(resources.GetObject("rdbMethodComplete.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMethodComplete.Size = CType(resources.GetObject("rdbMethodComplete.Size"), System.Drawing.Size)
        Me.rdbMethodComplete.TabIndex = CType(resources.GetObject("rdbMethodComplete.TabIndex"), Integer)
        Me.rdbMethodComplete.Text = resources.GetString("rdbMethodComplete.Text")
        Me.rdbMethodComplete.TextAlign = CType(resources.GetObject("rdbMethodComplete.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMethodComplete.Visible = CType(resources.GetObject("rdbMethodComplete.Visible"), Boolean)
        '
        'grpDissimilarity
        '
        Me.grpDissimilarity.AccessibleDescription = resources.GetString("grpDissimilarity.AccessibleDescription")
        Me.grpDissimilarity.AccessibleName = resources.GetString("grpDissimilarity.AccessibleName")
        Me.grpDissimilarity.Anchor = CType(resources.GetObject("grpDissimilarity.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDissimilarity.BackgroundImage = CType(resources.GetObject("grpDissimilarity.BackgroundImage"), System.Drawing.Image)
        Me.grpDissimilarity.Controls.Add(Me.rdbMeasureEuclid)
        Me.grpDissimilarity.Controls.Add(Me.rdbMeasureChi2)
        Me.grpDissimilarity.Dock = CType(resources.GetObject("grpDissimilarity.Dock"), System.Windows.Forms.DockStyle)
        Me.grpDissimilarity.Enabled = CType(resources.GetObject("grpDissimilarity.Enabled"), Boolean)
        Me.grpDissimilarity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDissimilarity.Font = CType(resources.GetObject("grpDissimilarity.Font"), System.Drawing.Font)
        Me.grpDissimilarity.ImeMode = CType(resources.GetObject("grpDissimilarity.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpDissimilarity.Location = CType(resources.GetObject("grpDissimilarity.Location"), System.Drawing.Point)
        Me.grpDissimilarity.Name = "grpDissimilarity"
        Me.grpDissimilarity.RightToLeft = CType(resources.GetObject("grpDissimilarity.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpDissimilarity.Size = CType(resources.GetObject("grpDissimilarity.Size"), System.Drawing.Size)
        Me.grpDissimilarity.TabIndex = CType(resources.GetObject("grpDissimilarity.TabIndex"), Integer)
        Me.grpDissimilarity.TabStop = False
        Me.grpDissimilarity.Text = resources.GetString("grpDissimilarity.Text")
        Me.grpDissimilarity.Visible = CType(resources.GetObject("grpDissimilarity.Visible"), Boolean)
        '
        'rdbMeasureEuclid
        '
        Me.rdbMeasureEuclid.AccessibleDescription = resources.GetString("rdbMeasureEuclid.AccessibleDescription")
        Me.rdbMeasureEuclid.AccessibleName = resources.GetString("rdbMeasureEuclid.AccessibleName")
        Me.rdbMeasureEuclid.Anchor = CType(resources.GetObject("rdbMeasureEuclid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMeasureEuclid.Appearance = CType(resources.GetObject("rdbMeasureEuclid.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMeasureEuclid.BackgroundImage = CType(resources.GetObject("rdbMeasureEuclid.BackgroundImage"), System.Drawing.Image)
        Me.rdbMeasureEuclid.CheckAlign = CType(resources.GetObject("rdbMeasureEuclid.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMeasureEuclid.Dock = CType(resources.GetObject("rdbMeasureEuclid.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMeasureEuclid.Enabled = CType(resources.GetObject("rdbMeasureEuclid.Enabled"), Boolean)
        Me.rdbMeasureEuclid.FlatStyle = CType(resources.GetObject("rdbMeasureEuclid.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMeasureEuclid.Font = CType(resources.GetObject("rdbMeasureEuclid.Font"), System.Drawing.Font)
        Me.rdbMeasureEuclid.Image = CType(resources.GetObject("rdbMeasureEuclid.Image"), System.Drawing.Image)
        Me.rdbMeasureEuclid.ImageAlign = CType(resources.GetObject("rdbMeasureEuclid.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMeasureEuclid.ImageIndex = CType(resources.GetObject("rdbMeasureEuclid.ImageIndex"), Integer)
        Me.rdbMeasureEuclid.ImeMode = CType(resources.GetObject("rdbMeasureEuclid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMeasureEuclid.Location = CType(resources.GetObject("rdbMeasureEuclid.Location"), System.Drawing.Point)
        Me.rdbMeasureEuclid.Name = "rdbMeasureEuclid"
        Me.rdbMeasureEuclid.RightToLeft = CType(resources.GetObject("rdbMeasureEuclid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMeasureEuclid.Size = CType(resources.GetObject("rdbMeasureEuclid.Size"), System.Drawing.Size)
        Me.rdbMeasureEuclid.TabIndex = CType(resources.GetObject("rdbMeasureEuclid.TabIndex"), Integer)
        Me.rdbMeasureEuclid.Text = resources.GetString("rdbMeasureEuclid.Text")
        Me.rdbMeasureEuclid.TextAlign = CType(resources.GetObject("rdbMeasureEuclid.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMeasureEuclid.Visible = CType(resources.GetObject("rdbMeasureEuclid.Visible"), Boolean)
        '
        'rdbMeasureChi2
        '
        Me.rdbMeasureChi2.AccessibleDescription = resources.GetString("rdbMeasureChi2.AccessibleDescription")
        Me.rdbMeasureChi2.AccessibleName = resources.GetString("rdbMeasureChi2.AccessibleName")
        Me.rdbMeasureChi2.Anchor = CType(resources.GetObject("rdbMeasureChi2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbMeasureChi2.Appearance = CType(resources.GetObject("rdbMeasureChi2.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbMeasureChi2.BackgroundImage = CType(resources.GetObject("rdbMeasureChi2.BackgroundImage"), System.Drawing.Image)
        Me.rdbMeasureChi2.CheckAlign = CType(resources.GetObject("rdbMeasureChi2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbMeasureChi2.Checked = True
        Me.rdbMeasureChi2.Dock = CType(resources.GetObject("rdbMeasureChi2.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbMeasureChi2.Enabled = CType(resources.GetObject("rdbMeasureChi2.Enabled"), Boolean)
        Me.rdbMeasureChi2.FlatStyle = CType(resources.GetObject("rdbMeasureChi2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbMeasureChi2.Font = CType(resources.GetObject("rdbMeasureChi2.Font"), System.Drawing.Font)
        Me.rdbMeasureChi2.Image = CType(resources.GetObject("rdbMeasureChi2.Image"), System.Drawing.Image)
        Me.rdbMeasureChi2.ImageAlign = CType(resources.GetObject("rdbMeasureChi2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbMeasureChi2.ImageIndex = CType(resources.GetObject("rdbMeasureChi2.ImageIndex"), Integer)
        Me.rdbMeasureChi2.ImeMode = CType(resources.GetObject("rdbMeasureChi2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbMeasureChi2.Location = CType(resources.GetObject("rdbMeasureChi2.Location"), System.Drawing.Point)
        Me.rdbMeasureChi2.Name = "rdbMeasureChi2"
        Me.rdbMeasureChi2.RightToLeft = CType(resources.GetObject("rdbMeasureChi2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbMeasureChi2.Size = CType(resources.GetObject("rdbMeasureChi2.Size"), System.Drawing.Size)
        Me.rdbMeasureChi2.TabIndex = CType(resources.GetObject("rdbMeasureChi2.TabIndex"), Integer)
        Me.rdbMeasureChi2.TabStop = True
        Me.rdbMeasureChi2.Text = resources.GetString("rdbMeasureChi2.Text")
        Me.rdbMeasureChi2.TextAlign = CType(resources.GetObject("rdbMeasureChi2.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbMeasureChi2.Visible = CType(resources.GetObject("rdbMeasureChi2.Visible"), Boolean)
        '
        'tbpOutput
        '
        Me.tbpOutput.AccessibleDescription = resources.GetString("tbpOutput.AccessibleDescription")
        Me.tbpOutput.AccessibleName = resources.GetString("tbpOutput.AccessibleName")
        Me.tbpOutput.Anchor = CType(resources.GetObject("tbpOutput.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOutput.AutoScroll = CType(resources.GetObject("tbpOutput.AutoScroll"), Boolean)
        Me.tbpOutput.AutoScrollMargin = CType(resources.GetObject("tbpOutput.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOutput.AutoScrollMinSize = CType(resources.GetObject("tbpOutput.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOutput.BackgroundImage = CType(resources.GetObject("tbpOutput.BackgroundImage"), System.Drawing.Image)
        Me.tbpOutput.Controls.Add(Me.grpPartition)
        Me.tbpOutput.Controls.Add(Me.grpOutPrint)
        Me.tbpOutput.Controls.Add(Me.lblWindow)
        Me.tbpOutput.Controls.Add(Me.cboWindow)
        Me.tbpOutput.Dock = CType(resources.GetObject("tbpOutput.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOutput.Enabled = CType(resources.GetObject("tbpOutput.Enabled"), Boolean)
        Me.tbpOutput.Font = CType(resources.GetObject("tbpOutput.Font"), System.Drawing.Font)
        Me.tbpOutput.ImageIndex = CType(resources.GetObject("tbpOutput.ImageIndex"), Integer)
        Me.tbpOutput.ImeMode = CType(resources.GetObject("tbpOutput.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOutput.Location = CType(resources.GetObject("tbpOutput.Location"), System.Drawing.Point)
        Me.tbpOutput.Name = "tbpOutput"
        Me.tbpOutput.RightToLeft = CType(resources.GetObject("tbpOutput.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpOutput.Size = CType(resources.GetObject("tbpOutput.Size"), System.Drawing.Size)
        Me.tbpOutput.TabIndex = CType(resources.GetObject("tbpOutput.TabIndex"), Integer)
        Me.tbpOutput.Text = resources.GetString("tbpOutput.Text")
        Me.tbpOutput.ToolTipText = resources.GetString("tbpOutput.ToolTipText")
        Me.tbpOutput.Visible = CType(resources.GetObject("tbpOutput.Visible"), Boolean)
        '
        'grpPartition
        '
        Me.grpPartition.AccessibleDescription = resources.GetString("grpPartition.AccessibleDescription")
        Me.grpPartition.AccessibleName = resources.GetString("grpPartition.AccessibleName")
        Me.grpPartition.Anchor = CType(resources.GetObject("grpPartition.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPartition.BackgroundImage = CType(resources.GetObject("grpPartition.BackgroundImage"), System.Drawing.Image)
        Me.grpPartition.Controls.Add(Me.cboCutCluster)
        Me.grpPartition.Controls.Add(Me.cboStorage)
        Me.grpPartition.Controls.Add(Me.chkSaveCluster)
        Me.grpPartition.Controls.Add(Me.lblNBCluster)
        Me.grpPartition.Dock = CType(resources.GetObject("grpPartition.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPartition.Enabled = CType(resources.GetObject("grpPartition.Enabled"), Boolean)
        Me.grpPartition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPartition.Font = CType(resources.GetObject("grpPartition.Font"), System.Drawing.Font)
        Me.grpPartition.ImeMode = CType(resources.GetObject("grpPartition.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPartition.Location = CType(resources.GetObject("grpPartition.Location"), System.Drawing.Point)
        Me.grpPartition.Name = "grpPartition"
        Me.grpPartition.RightToLeft = CType(resources.GetObject("grpPartition.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPartition.Size = CType(resources.GetObject("grpPartition.Size"), System.Drawing.Size)
        Me.grpPartition.TabIndex = CType(resources.GetObject("grpPartition.TabIndex"), Integer)
        Me.grpPartition.TabStop = False
        Me.grpPartition.Text = resources.GetString("grpPartition.Text")
        Me.grpPartition.Visible = CType(resources.GetObject("grpPartition.Visible"), Boolean)
        '
        'cboCutCluster
        '
        Me.cboCutCluster.AccessibleDescription = resources.GetString("cboCutCluster.AccessibleDescription")
        Me.cboCutCluster.AccessibleName = resources.GetString("cboCutCluster.AccessibleName")
        Me.cboCutCluster.Anchor = CType(resources.GetObject("cboCutCluster.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboCutCluster.BackgroundImage = CType(resources.GetObject("cboCutCluster.BackgroundImage"), System.Drawing.Image)
        Me.cboCutCluster.Dock = CType(resources.GetObject("cboCutCluster.Dock"), System.Windows.Forms.DockStyle)
        Me.cboCutCluster.Enabled = CType(resources.GetObject("cboCutCluster.Enabled"), Boolean)
        Me.cboCutCluster.Font = CType(resources.GetObject("cboCutCluster.Font"), System.Drawing.Font)
        Me.cboCutCluster.ImeMode = CType(resources.GetObject("cboCutCluster.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboCutCluster.IntegralHeight = CType(resources.GetObject("cboCutCluster.IntegralHeight"), Boolean)
        Me.cboCutCluster.ItemHeight = CType(resources.GetObject("cboCutCluster.ItemHeight"), Integer)
        Me.cboCutCluster.Items.AddRange(New Object() {resources.GetString("cboCutCluster.Items"), resources.GetString("cboCutCluster.Items1"), resources.GetString("cboCutCluster.Items2"), resources.GetString("cboCutCluster.Items3"), resources.GetString("cboCutCluster.Items4"), resources.GetString("cboCutCluster.Items5")})
        Me.cboCutCluster.Location = CType(resources.GetObject("cboCutCluster.Location"), System.Drawing.Point)
        Me.cboCutCluster.MaxDropDownItems = CType(resources.GetObject("cboCutCluster.MaxDropDownItems"), Integer)
        Me.cboCutCluster.MaxLength = CType(resources.GetObject("cboCutCluster.MaxLength"), Integer)
        Me.cboCutCluster.Name = "cboCutCluster"
        Me.cboCutCluster.RightToLeft = CType(resources.GetObject("cboCutCluster.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboCutCluster.Size = CType(resources.GetObject("cboCutCluster.Size"), System.Drawing.Size)
        Me.cboCutCluster.TabIndex = CType(resources.GetObject("cboCutCluster.TabIndex"), Integer)
        Me.cboCutCluster.Text = resources.GetString("cboCutCluster.Text")
        Me.cboCutCluster.Visible = CType(resources.GetObject("cboCutCluster.Visible"), Boolean)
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
        'chkSaveCluster
        '
        Me.chkSaveCluster.AccessibleDescription = resources.GetString("chkSaveCluster.AccessibleDescription")
        Me.chkSaveCluster.AccessibleName = resources.GetString("chkSaveCluster.AccessibleName")
        Me.chkSaveCluster.Anchor = CType(resources.GetObject("chkSaveCluster.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveCluster.Appearance = CType(resources.GetObject("chkSaveCluster.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveCluster.BackgroundImage = CType(resources.GetObject("chkSaveCluster.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveCluster.CheckAlign = CType(resources.GetObject("chkSaveCluster.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveCluster.Dock = CType(resources.GetObject("chkSaveCluster.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveCluster.Enabled = CType(resources.GetObject("chkSaveCluster.Enabled"), Boolean)
        Me.chkSaveCluster.FlatStyle = CType(resources.GetObject("chkSaveCluster.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveCluster.Font = CType(resources.GetObject("chkSaveCluster.Font"), System.Drawing.Font)
        Me.chkSaveCluster.Image = CType(resources.GetObject("chkSaveCluster.Image"), System.Drawing.Image)
        Me.chkSaveCluster.ImageAlign = CType(resources.GetObject("chkSaveCluster.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveCluster.ImageIndex = CType(resources.GetObject("chkSaveCluster.ImageIndex"), Integer)
        Me.chkSaveCluster.ImeMode = CType(resources.GetObject("chkSaveCluster.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveCluster.Location = CType(resources.GetObject("chkSaveCluster.Location"), System.Drawing.Point)
        Me.chkSaveCluster.Name = "chkSaveCluster"
        Me.chkSaveCluster.RightToLeft = CType(resources.GetObject("chkSaveCluster.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveCluster.Size = CType(resources.GetObject("chkSaveCluster.Size"), System.Drawing.Size)
        Me.chkSaveCluster.TabIndex = CType(resources.GetObject("chkSaveCluster.TabIndex"), Integer)
        Me.chkSaveCluster.Text = resources.GetString("chkSaveCluster.Text")
        Me.chkSaveCluster.TextAlign = CType(resources.GetObject("chkSaveCluster.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveCluster.Visible = CType(resources.GetObject("chkSaveCluster.Visible"), Boolean)
        '
        'lblNBCluster
        '
        Me.lblNBCluster.AccessibleDescription = resources.GetString("lblNBCluster.AccessibleDescription")
        Me.lblNBCluster.AccessibleName = resources.GetString("lblNBCluster.AccessibleName")
        Me.lblNBCluster.Anchor = CType(resources.GetObject("lblNBCluster.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNBCluster.AutoSize = CType(resources.GetObject("lblNBCluster.AutoSize"), Boolean)
        Me.lblNBCluster.Dock = CType(resources.GetObject("lblNBCluster.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNBCluster.Enabled = CType(resources.GetObject("lblNBCluster.Enabled"), Boolean)
        Me.lblNBCluster.Font = CType(resources.GetObject("lblNBCluster.Font"), System.Drawing.Font)
        Me.lblNBCluster.Image = CType(resources.GetObject("lblNBCluster.Image"), System.Drawing.Image)
        Me.lblNBCluster.ImageAlign = CType(resources.GetObject("lblNBCluster.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNBCluster.ImageIndex = CType(resources.GetObject("lblNBCluster.ImageIndex"), Integer)
        Me.lblNBCluster.ImeMode = CType(resources.GetObject("lblNBCluster.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNBCluster.Location = CType(resources.GetObject("lblNBCluster.Location"), System.Drawing.Point)
        Me.lblNBCluster.Name = "lblNBCluster"
        Me.lblNBCluster.RightToLeft = CType(resources.GetObject("lblNBCluster.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNBCluster.Size = CType(resources.GetObject("lblNBCluster.Size"), System.Drawing.Size)
        Me.lblNBCluster.TabIndex = CType(resources.GetObject("lblNBCluster.TabIndex"), Integer)
        Me.lblNBCluster.Text = resources.GetString("lblNBCluster.Text")
        Me.lblNBCluster.TextAlign = CType(resources.GetObject("lblNBCluster.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNBCluster.Visible = CType(resources.GetObject("lblNBCluster.Visible"), Boolean)
        '
        'grpOutPrint
        '
        Me.grpOutPrint.AccessibleDescription = resources.GetString("grpOutPrint.AccessibleDescription")
        Me.grpOutPrint.AccessibleName = resources.GetString("grpOutPrint.AccessibleName")
        Me.grpOutPrint.Anchor = CType(resources.GetObject("grpOutPrint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpOutPrint.BackgroundImage = CType(resources.GetObject("grpOutPrint.BackgroundImage"), System.Drawing.Image)
        Me.grpOutPrint.Controls.Add(Me.chkOutTable)
        Me.grpOutPrint.Controls.Add(Me.chkOutTree)
        Me.grpOutPrint.Controls.Add(Me.chkOutHisto)
        Me.grpOutPrint.Controls.Add(Me.chkOutClass)
        Me.grpOutPrint.Dock = CType(resources.GetObject("grpOutPrint.Dock"), System.Windows.Forms.DockStyle)
        Me.grpOutPrint.Enabled = CType(resources.GetObject("grpOutPrint.Enabled"), Boolean)
        Me.grpOutPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOutPrint.Font = CType(resources.GetObject("grpOutPrint.Font"), System.Drawing.Font)
        Me.grpOutPrint.ImeMode = CType(resources.GetObject("grpOutPrint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpOutPrint.Location = CType(resources.GetObject("grpOutPrint.Location"), System.Drawing.Point)
        Me.grpOutPrint.Name = "grpOutPrint"
        Me.grpOutPrint.RightToLeft = CType(resources.GetObject("grpOutPrint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpOutPrint.Size = CType(resources.GetObject("grpOutPrint.Size"), System.Drawing.Size)
        Me.grpOutPrint.TabIndex = CType(resources.GetObject("grpOutPrint.TabIndex"), Integer)
        Me.grpOutPrint.TabStop = False
        Me.grpOutPrint.Text = resources.GetString("grpOutPrint.Text")
        Me.grpOutPrint.Visible = CType(resources.GetObject("grpOutPrint.Visible"), Boolean)
        '
        'chkOutTable
        '
        Me.chkOutTable.AccessibleDescription = resources.GetString("chkOutTable.AccessibleDescription")
        Me.chkOutTable.AccessibleName = resources.GetString("chkOutTable.AccessibleName")
        Me.chkOutTable.Anchor = CType(resources.GetObject("chkOutTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOutTable.Appearance = CType(resources.GetObject("chkOutTable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOutTable.BackgroundImage = CType(resources.GetObject("chkOutTable.BackgroundImage"), System.Drawing.Image)
        Me.chkOutTable.CheckAlign = CType(resources.GetObject("chkOutTable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOutTable.Dock = CType(resources.GetObject("chkOutTable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOutTable.Enabled = CType(resources.GetObject("chkOutTable.Enabled"), Boolean)
        Me.chkOutTable.FlatStyle = CType(resources.GetObject("chkOutTable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOutTable.Font = CType(resources.GetObject("chkOutTable.Font"), System.Drawing.Font)
        Me.chkOutTable.Image = CType(resources.GetObject("chkOutTable.Image"), System.Drawing.Image)
        Me.chkOutTable.ImageAlign = CType(resources.GetObject("chkOutTable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkOutTable.ImageIndex = CType(resources.GetObject("chkOutTable.ImageIndex"), Integer)
        Me.chkOutTable.ImeMode = CType(resources.GetObject("chkOutTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkOutTable.Location = CType(resources.GetObject("chkOutTable.Location"), System.Drawing.Point)
        Me.chkOutTable.Name = "chkOutTable"
        Me.chkOutTable.RightToLeft = CType(resources.GetObject("chkOutTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkOutTable.Size = CType(resources.GetObject("chkOutTable.Size"), System.Drawing.Size)
        Me.chkOutTable.TabIndex = CType(resources.GetObject("chkOutTable.TabIndex"), Integer)
        Me.chkOutTable.Text = resources.GetString("chkOutTable.Text")
        Me.chkOutTable.TextAlign = CType(resources.GetObject("chkOutTable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOutTable.Visible = CType(resources.GetObject("chkOutTable.Visible"), Boolean)
        '
        'chkOutTree
        '
        Me.chkOutTree.AccessibleDescription = resources.GetString("chkOutTree.AccessibleDescription")
        Me.chkOutTree.AccessibleName = resources.GetString("chkOutTree.AccessibleName")
        Me.chkOutTree.Anchor = CType(resources.GetObject("chkOutTree.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOutTree.Appearance = CType(resources.GetObject("chkOutTree.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOutTree.BackgroundImage = CType(resources.GetObject("chkOutTree.BackgroundImage"), System.Drawing.Image)
        Me.chkOutTree.CheckAlign = CType(resources.GetObject("chkOutTree.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOutTree.Dock = CType(resources.GetObject("chkOutTree.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOutTree.Enabled = CType(resources.GetObject("chkOutTree.Enabled"), Boolean)
        Me.chkOutTree.FlatStyle = CType(resources.GetObject("chkOutTree.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOutTree.Font = CType(resources.GetObject("chkOutTree.Font"), System.Drawing.Font)
        Me.chkOutTree.Image = CType(resources.GetObject("chkOutTree.Image"), System.Drawing.Image)
        Me.chkOutTree.ImageAlign = CType(resources.GetObject("chkOutTree.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkOutTree.ImageIndex = CType(resources.GetObject("chkOutTree.ImageIndex"), Integer)
        Me.chkOutTree.ImeMode = CType(resources.GetObject("chkOutTree.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkOutTree.Location = CType(resources.GetObject("chkOutTree.Location"), System.Drawing.Point)
        Me.chkOutTree.Name = "chkOutTree"
        Me.chkOutTree.RightToLeft = CType(resources.GetObject("chkOutTree.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkOutTree.Size = CType(resources.GetObject("chkOutTree.Size"), System.Drawing.Size)
        Me.chkOutTree.TabIndex = CType(resources.GetObject("chkOutTree.TabIndex"), Integer)
        Me.chkOutTree.Text = resources.GetString("chkOutTree.Text")
        Me.chkOutTree.TextAlign = CType(resources.GetObject("chkOutTree.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOutTree.Visible = CType(resources.GetObject("chkOutTree.Visible"), Boolean)
        '
        'chkOutHisto
        '
        Me.chkOutHisto.AccessibleDescription = resources.GetString("chkOutHisto.AccessibleDescription")
        Me.chkOutHisto.AccessibleName = resources.GetString("chkOutHisto.AccessibleName")
        Me.chkOutHisto.Anchor = CType(resources.GetObject("chkOutHisto.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOutHisto.Appearance = CType(resources.GetObject("chkOutHisto.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOutHisto.BackgroundImage = CType(resources.GetObject("chkOutHisto.BackgroundImage"), System.Drawing.Image)
        Me.chkOutHisto.CheckAlign = CType(resources.GetObject("chkOutHisto.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOutHisto.Checked = True
        Me.chkOutHisto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOutHisto.Dock = CType(resources.GetObject("chkOutHisto.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOutHisto.Enabled = CType(resources.GetObject("chkOutHisto.Enabled"), Boolean)
        Me.chkOutHisto.FlatStyle = CType(resources.GetObject("chkOutHisto.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOutHisto.Font = CType(resources.GetObject("chkOutHisto.Font"), System.Drawing.Font)
        Me.chkOutHisto.Image = CType(resources.GetObject("chkOutHisto.Image"), System.Drawing.Image)
        Me.chkOutHisto.ImageAlign = CType(resources.GetObject("chkOutHisto.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkOutHisto.ImageIndex = CType(resources.GetObject("chkOutHisto.ImageIndex"), Integer)
        Me.chkOutHisto.ImeMode = CType(resources.GetObject("chkOutHisto.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkOutHisto.Location = CType(resources.GetObject("chkOutHisto.Location"), System.Drawing.Point)
        Me.chkOutHisto.Name = "chkOutHisto"
        Me.chkOutHisto.RightToLeft = CType(resources.GetObject("chkOutHisto.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkOutHisto.Size = CType(resources.GetObject("chkOutHisto.Size"), System.Drawing.Size)
        Me.chkOutHisto.TabIndex = CType(resources.GetObject("chkOutHisto.TabIndex"), Integer)
        Me.chkOutHisto.Text = resources.GetString("chkOutHisto.Text")
        Me.chkOutHisto.TextAlign = CType(resources.GetObject("chkOutHisto.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOutHisto.Visible = CType(resources.GetObject("chkOutHisto.Visible"), Boolean)
        '
        'chkOutClass
        '
        Me.chkOutClass.AccessibleDescription = resources.GetString("chkOutClass.AccessibleDescription")
        Me.chkOutClass.AccessibleName = resources.GetString("chkOutClass.AccessibleName")
        Me.chkOutClass.Anchor = CType(resources.GetObject("chkOutClass.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOutClass.Appearance = CType(resources.GetObject("chkOutClass.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOutClass.BackgroundImage = CType(resources.GetObject("chkOutClass.BackgroundImage"), System.Drawing.Image)
        Me.chkOutClass.CheckAlign = CType(resources.GetObject("chkOutClass.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOutClass.Checked = True
        Me.chkOutClass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOutClass.Dock = CType(resources.GetObject("chkOutClass.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOutClass.Enabled = CType(resources.GetObject("chkOutClass.Enabled"), Boolean)
        Me.chkOutClass.FlatStyle = CType(resources.GetObject("chkOutClass.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOutClass.Font = CType(resources.GetObject("chkOutClass.Font"), System.Drawing.Font)
        Me.chkOutClass.Image = CType(resources.GetObject("chkOutClass.Image"), System.Drawing.Image)
        Me.chkOutClass.ImageAlign = CType(resources.GetObject("chkOutClass.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkOutClass.ImageIndex = CType(resources.GetObject("chkOutClass.ImageIndex"), Integer)
        Me.chkOutClass.ImeMode = CType(resources.GetObject("chkOutClass.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkOutClass.Location = CType(resources.GetObject("chkOutClass.Location"), System.Drawing.Point)
        Me.chkOutClass.Name = "chkOutClass"
        Me.chkOutClass.RightToLeft = CType(resources.GetObject("chkOutClass.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkOutClass.Size = CType(resources.GetObject("chkOutClass.Size"), System.Drawing.Size)
        Me.chkOutClass.TabIndex = CType(resources.GetObject("chkOutClass.TabIndex"), Integer)
        Me.chkOutClass.Text = resources.GetString("chkOutClass.Text")
        Me.chkOutClass.TextAlign = CType(resources.GetObject("chkOutClass.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOutClass.Visible = CType(resources.GetObject("chkOutClass.Visible"), Boolean)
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
        'frmMultivariateCR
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
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdCancel)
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
        Me.Name = "frmMultivariateCR"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        Me.grpSelection.ResumeLayout(False)
        Me.tbpOption.ResumeLayout(False)
        Me.grpLinkage.ResumeLayout(False)
        Me.grpDissimilarity.ResumeLayout(False)
        Me.tbpOutput.ResumeLayout(False)
        Me.grpPartition.ResumeLayout(False)
        Me.grpOutPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
#End Region
