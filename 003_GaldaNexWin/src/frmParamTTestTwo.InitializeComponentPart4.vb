Partial Public Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmParamTTestTwo))
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()

        '
        'lstStatistic
        '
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
        Me.grpPlot.Controls.Add(Me.chkBarChart)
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
        'chkBarChart
        '
        Me.chkBarChart.AccessibleDescription = resources.GetString("chkBarChart.AccessibleDescription")
        Me.chkBarChart.AccessibleName = resources.GetString("chkBarChart.AccessibleName")
        Me.chkBarChart.Anchor = CType(resources.GetObject("chkBarChart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkBarChart.Appearance = CType(resources.GetObject("chkBarChart.Appearance"), System.Windows.Forms.Appearance)
        Me.chkBarChart.BackgroundImage = CType(resources.GetObject("chkBarChart.BackgroundImage"), System.Drawing.Image)
        Me.chkBarChart.CheckAlign = CType(resources.GetObject("chkBarChart.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkBarChart.Dock = CType(resources.GetObject("chkBarChart.Dock"), System.Windows.Forms.DockStyle)
        Me.chkBarChart.Enabled = CType(resources.GetObject("chkBarChart.Enabled"), Boolean)
        Me.chkBarChart.FlatStyle = CType(resources.GetObject("chkBarChart.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkBarChart.Font = CType(resources.GetObject("chkBarChart.Font"), System.Drawing.Font)
        Me.chkBarChart.Image = CType(resources.GetObject("chkBarChart.Image"), System.Drawing.Image)
        Me.chkBarChart.ImageAlign = CType(resources.GetObject("chkBarChart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkBarChart.ImageIndex = CType(resources.GetObject("chkBarChart.ImageIndex"), Integer)
        Me.chkBarChart.ImeMode = CType(resources.GetObject("chkBarChart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkBarChart.Location = CType(resources.GetObject("chkBarChart.Location"), System.Drawing.Point)
        Me.chkBarChart.Name = "chkBarChart"
        Me.chkBarChart.RightToLeft = CType(resources.GetObject("chkBarChart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkBarChart.Size = CType(resources.GetObject("chkBarChart.Size"), System.Drawing.Size)
        Me.chkBarChart.TabIndex = CType(resources.GetObject("chkBarChart.TabIndex"), Integer)
        Me.chkBarChart.Text = resources.GetString("chkBarChart.Text")
        Me.chkBarChart.TextAlign = CType(resources.GetObject("chkBarChart.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkBarChart.Visible = CType(resources.GetObject("chkBarChart.Visible"), Boolean)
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
        Me.grpPlotOptions.Controls.Add(Me.chkIrrelevant)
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
        'chkIrrelevant
        '
        Me.chkIrrelevant.AccessibleDescription = resources.GetString("chkIrrelevant.AccessibleDescription")
        Me.chkIrrelevant.AccessibleName = resources.GetString("chkIrrelevant.AccessibleName")
        Me.chkIrrelevant.Anchor = CType(resources.GetObject("chkIrrelevant.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIrrelevant.Appearance = CType(resources.GetObject("chkIrrelevant.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIrrelevant.BackgroundImage = CType(resources.GetObject("chkIrrelevant.BackgroundImage"), System.Drawing.Image)
        Me.chkIrrelevant.CheckAlign = CType(resources.GetObject("chkIrrelevant.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIrrelevant.Dock = CType(resources.GetObject("chkIrrelevant.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIrrelevant.Enabled = CType(resources.GetObject("chkIrrelevant.Enabled"), Boolean)
        Me.chkIrrelevant.FlatStyle = CType(resources.GetObject("chkIrrelevant.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIrrelevant.Font = CType(resources.GetObject("chkIrrelevant.Font"), System.Drawing.Font)
        Me.chkIrrelevant.Image = CType(resources.GetObject("chkIrrelevant.Image"), System.Drawing.Image)
        Me.chkIrrelevant.ImageAlign = CType(resources.GetObject("chkIrrelevant.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIrrelevant.ImageIndex = CType(resources.GetObject("chkIrrelevant.ImageIndex"), Integer)
        Me.chkIrrelevant.ImeMode = CType(resources.GetObject("chkIrrelevant.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIrrelevant.Location = CType(resources.GetObject("chkIrrelevant.Location"), System.Drawing.Point)
        Me.chkIrrelevant.Name = "chkIrrelevant"
        Me.chkIrrelevant.RightToLeft = CType(resources.GetObject("chkIrrelevant.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIrrelevant.Size = CType(resources.GetObject("chkIrrelevant.Size"), System.Drawing.Size)
        Me.chkIrrelevant.TabIndex = CType(resources.GetObject("chkIrrelevant.TabIndex"), Integer)
        Me.chkIrrelevant.Text = resources.GetString("chkIrrelevant.Text")
        Me.chkIrrelevant.TextAlign = CType(resources.GetObject("chkIrrelevant.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIrrelevant.Visible = CType(resources.GetObject("chkIrrelevant.Visible"), Boolean)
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
        UltraExplorerBarGroup3.Container = Me.exbReportWindow
        UltraExplorerBarGroup3.Key = "grpWindow"
        UltraExplorerBarGroup3.Text = resources.GetString("UltraExplorerBarGroup3.Text")
        UltraExplorerBarGroup3.ToolTipText = resources.GetString("UltraExplorerBarGroup3.ToolTipText")
        UltraExplorerBarGroup4.Container = Me.exbReportRegional
        UltraExplorerBarGroup4.Key = "grpRegionalOption"
        UltraExplorerBarGroup4.Text = resources.GetString("UltraExplorerBarGroup4.Text")
        UltraExplorerBarGroup4.ToolTipText = resources.GetString("UltraExplorerBarGroup4.ToolTipText")
        Me.exbReport.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Me.exbReport.GroupSettings.AppearancesSmall.Appearance = Appearance1
        Me.exbReport.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.exbReport.ImeMode = CType(resources.GetObject("exbReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReport.Location = CType(resources.GetObject("exbReport.Location"), System.Drawing.Point)
        Me.exbReport.Name = "exbReport"
        Me.exbReport.RightToLeft = CType(resources.GetObject("exbReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReport.ShowDefaultContextMenu = False
        Me.exbReport.Size = CType(resources.GetObject("exbReport.Size"), System.Drawing.Size)
        Me.exbReport.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.exbReport.TabIndex = CType(resources.GetObject("exbReport.TabIndex"), Integer)
        Me.exbReport.Visible = CType(resources.GetObject("exbReport.Visible"), Boolean)

    End Sub


#End Region


End Class
