#Region " Imports "
Imports Microsoft.Win32
Imports System.io
#End Region

Partial Public Class frmParamTTestPaired
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        'This method is required for Windows Form Designer support.
        'Do not change the method contents inside the source code editor. The Forms designer might
        'not be able to load this method if it was changed manually.
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmParamTTestPaired))
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'tbpPlot
        '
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
        'frmParamTTestPaired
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
        Me.Name = "frmParamTTestPaired"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.exbDataColumn.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.exbDataFactor.ResumeLayout(False)
        Me.grpFactor.ResumeLayout(False)
        Me.grpData.ResumeLayout(False)
        Me.exbReportWindow.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpFormatTab.ResumeLayout(False)
        Me.exbReportRegional.ResumeLayout(False)
        Me.grpFormatNum.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        CType(Me.exbData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbData.ResumeLayout(False)
        Me.tbpHypothesis.ResumeLayout(False)
        Me.grpNullHypothesis.ResumeLayout(False)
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
