#Region "Imports"


Imports ADODB
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Excel
Imports FarPoint.Win

Imports C1.Win.C1Chart
Imports Infragistics.Win.UltraWinToolbars


#End Region

Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateSCA))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'tbpPlot
        '
        Me.tbpPlot.BackgroundImage = CType(resources.GetObject("tbpPlot.BackgroundImage"), System.Drawing.Image)
        Me.tbpPlot.Controls.Add(Me.grpBiplot)
        Me.tbpPlot.Controls.Add(Me.grpPlot)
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
        Me.tltSTAT.SetToolTip(Me.tbpPlot, resources.GetString("tbpPlot.ToolTip"))
        Me.tbpPlot.ToolTipText = resources.GetString("tbpPlot.ToolTipText")
        Me.tbpPlot.Visible = CType(resources.GetObject("tbpPlot.Visible"), Boolean)
        '
        'grpBiplot
        '
        Me.grpBiplot.AccessibleDescription = resources.GetString("grpBiplot.AccessibleDescription")
        Me.grpBiplot.AccessibleName = resources.GetString("grpBiplot.AccessibleName")
        Me.grpBiplot.Anchor = CType(resources.GetObject("grpBiplot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpBiplot.BackgroundImage = CType(resources.GetObject("grpBiplot.BackgroundImage"), System.Drawing.Image)
        Me.grpBiplot.Controls.Add(Me.cboBiplot)
        Me.grpBiplot.Controls.Add(Me.cmdBiplotSet)
        Me.grpBiplot.Controls.Add(Me.cmdBiplotClear)
        Me.grpBiplot.Controls.Add(Me.ddbPointLabel)
        Me.grpBiplot.Dock = CType(resources.GetObject("grpBiplot.Dock"), System.Windows.Forms.DockStyle)
        Me.grpBiplot.Enabled = CType(resources.GetObject("grpBiplot.Enabled"), Boolean)
        Me.grpBiplot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpBiplot.Font = CType(resources.GetObject("grpBiplot.Font"), System.Drawing.Font)
        Me.grpBiplot.ImeMode = CType(resources.GetObject("grpBiplot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpBiplot.Location = CType(resources.GetObject("grpBiplot.Location"), System.Drawing.Point)
        Me.grpBiplot.Name = "grpBiplot"
        Me.grpBiplot.RightToLeft = CType(resources.GetObject("grpBiplot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpBiplot.Size = CType(resources.GetObject("grpBiplot.Size"), System.Drawing.Size)
        Me.grpBiplot.TabIndex = CType(resources.GetObject("grpBiplot.TabIndex"), Integer)
        Me.grpBiplot.TabStop = False
        Me.grpBiplot.Text = resources.GetString("grpBiplot.Text")
        Me.tltSTAT.SetToolTip(Me.grpBiplot, resources.GetString("grpBiplot.ToolTip"))
        Me.grpBiplot.Visible = CType(resources.GetObject("grpBiplot.Visible"), Boolean)
        '
        'cboBiplot
        '
        Me.cboBiplot.AccessibleDescription = resources.GetString("cboBiplot.AccessibleDescription")
        Me.cboBiplot.AccessibleName = resources.GetString("cboBiplot.AccessibleName")
        Me.cboBiplot.Anchor = CType(resources.GetObject("cboBiplot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboBiplot.BackgroundImage = CType(resources.GetObject("cboBiplot.BackgroundImage"), System.Drawing.Image)
        Me.cboBiplot.Dock = CType(resources.GetObject("cboBiplot.Dock"), System.Windows.Forms.DockStyle)
        Me.cboBiplot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboBiplot.Enabled = CType(resources.GetObject("cboBiplot.Enabled"), Boolean)
        Me.cboBiplot.Font = CType(resources.GetObject("cboBiplot.Font"), System.Drawing.Font)
        Me.cboBiplot.ImeMode = CType(resources.GetObject("cboBiplot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboBiplot.IntegralHeight = CType(resources.GetObject("cboBiplot.IntegralHeight"), Boolean)
        Me.cboBiplot.ItemHeight = CType(resources.GetObject("cboBiplot.ItemHeight"), Integer)
        Me.cboBiplot.Items.AddRange(New Object() {resources.GetString("cboBiplot.Items")})
        Me.cboBiplot.Location = CType(resources.GetObject("cboBiplot.Location"), System.Drawing.Point)
        Me.cboBiplot.MaxDropDownItems = CType(resources.GetObject("cboBiplot.MaxDropDownItems"), Integer)
        Me.cboBiplot.MaxLength = CType(resources.GetObject("cboBiplot.MaxLength"), Integer)
        Me.cboBiplot.Name = "cboBiplot"
        Me.cboBiplot.RightToLeft = CType(resources.GetObject("cboBiplot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboBiplot.Size = CType(resources.GetObject("cboBiplot.Size"), System.Drawing.Size)
        Me.cboBiplot.TabIndex = CType(resources.GetObject("cboBiplot.TabIndex"), Integer)
        Me.cboBiplot.Text = resources.GetString("cboBiplot.Text")
        Me.tltSTAT.SetToolTip(Me.cboBiplot, resources.GetString("cboBiplot.ToolTip"))
        Me.cboBiplot.Visible = CType(resources.GetObject("cboBiplot.Visible"), Boolean)
        '
        'cmdBiplotSet
        '
        Me.cmdBiplotSet.AccessibleDescription = resources.GetString("cmdBiplotSet.AccessibleDescription")
        Me.cmdBiplotSet.AccessibleName = resources.GetString("cmdBiplotSet.AccessibleName")
        Me.cmdBiplotSet.Anchor = CType(resources.GetObject("cmdBiplotSet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBiplotSet.BackgroundImage = CType(resources.GetObject("cmdBiplotSet.BackgroundImage"), System.Drawing.Image)
        Me.cmdBiplotSet.Dock = CType(resources.GetObject("cmdBiplotSet.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBiplotSet.Enabled = CType(resources.GetObject("cmdBiplotSet.Enabled"), Boolean)
        Me.cmdBiplotSet.FlatStyle = CType(resources.GetObject("cmdBiplotSet.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBiplotSet.Font = CType(resources.GetObject("cmdBiplotSet.Font"), System.Drawing.Font)
        Me.cmdBiplotSet.Image = CType(resources.GetObject("cmdBiplotSet.Image"), System.Drawing.Image)
        Me.cmdBiplotSet.ImageAlign = CType(resources.GetObject("cmdBiplotSet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBiplotSet.ImageIndex = CType(resources.GetObject("cmdBiplotSet.ImageIndex"), Integer)
        Me.cmdBiplotSet.ImeMode = CType(resources.GetObject("cmdBiplotSet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBiplotSet.Location = CType(resources.GetObject("cmdBiplotSet.Location"), System.Drawing.Point)
        Me.cmdBiplotSet.Name = "cmdBiplotSet"
        Me.cmdBiplotSet.RightToLeft = CType(resources.GetObject("cmdBiplotSet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBiplotSet.Size = CType(resources.GetObject("cmdBiplotSet.Size"), System.Drawing.Size)
        Me.cmdBiplotSet.TabIndex = CType(resources.GetObject("cmdBiplotSet.TabIndex"), Integer)
        Me.cmdBiplotSet.Text = resources.GetString("cmdBiplotSet.Text")
        Me.cmdBiplotSet.TextAlign = CType(resources.GetObject("cmdBiplotSet.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.cmdBiplotSet, resources.GetString("cmdBiplotSet.ToolTip"))
        Me.cmdBiplotSet.Visible = CType(resources.GetObject("cmdBiplotSet.Visible"), Boolean)
        '
        'cmdBiplotClear
        '
        Me.cmdBiplotClear.AccessibleDescription = resources.GetString("cmdBiplotClear.AccessibleDescription")
        Me.cmdBiplotClear.AccessibleName = resources.GetString("cmdBiplotClear.AccessibleName")
        Me.cmdBiplotClear.Anchor = CType(resources.GetObject("cmdBiplotClear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBiplotClear.BackgroundImage = CType(resources.GetObject("cmdBiplotClear.BackgroundImage"), System.Drawing.Image)
        Me.cmdBiplotClear.Dock = CType(resources.GetObject("cmdBiplotClear.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBiplotClear.Enabled = CType(resources.GetObject("cmdBiplotClear.Enabled"), Boolean)
        Me.cmdBiplotClear.FlatStyle = CType(resources.GetObject("cmdBiplotClear.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBiplotClear.Font = CType(resources.GetObject("cmdBiplotClear.Font"), System.Drawing.Font)
        Me.cmdBiplotClear.Image = CType(resources.GetObject("cmdBiplotClear.Image"), System.Drawing.Image)
        Me.cmdBiplotClear.ImageAlign = CType(resources.GetObject("cmdBiplotClear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBiplotClear.ImageIndex = CType(resources.GetObject("cmdBiplotClear.ImageIndex"), Integer)
        Me.cmdBiplotClear.ImeMode = CType(resources.GetObject("cmdBiplotClear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBiplotClear.Location = CType(resources.GetObject("cmdBiplotClear.Location"), System.Drawing.Point)
        Me.cmdBiplotClear.Name = "cmdBiplotClear"
        Me.cmdBiplotClear.RightToLeft = CType(resources.GetObject("cmdBiplotClear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBiplotClear.Size = CType(resources.GetObject("cmdBiplotClear.Size"), System.Drawing.Size)
        Me.cmdBiplotClear.TabIndex = CType(resources.GetObject("cmdBiplotClear.TabIndex"), Integer)
        Me.cmdBiplotClear.Text = resources.GetString("cmdBiplotClear.Text")
        Me.cmdBiplotClear.TextAlign = CType(resources.GetObject("cmdBiplotClear.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.cmdBiplotClear, resources.GetString("cmdBiplotClear.ToolTip"))
        Me.cmdBiplotClear.Visible = CType(resources.GetObject("cmdBiplotClear.Visible"), Boolean)
        '
        'ddbPointLabel
        '
        Me.ddbPointLabel.AcceptsFocus = False
        Me.ddbPointLabel.AccessibleDescription = resources.GetString("ddbPointLabel.AccessibleDescription")
        Me.ddbPointLabel.AccessibleName = resources.GetString("ddbPointLabel.AccessibleName")
        Me.ddbPointLabel.Anchor = CType(resources.GetObject("ddbPointLabel.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = 1
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbPointLabel.Appearance = Appearance1
        Me.ddbPointLabel.BackgroundImage = CType(resources.GetObject("ddbPointLabel.BackgroundImage"), System.Drawing.Image)
        Me.ddbPointLabel.Dock = CType(resources.GetObject("ddbPointLabel.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbPointLabel.Enabled = CType(resources.GetObject("ddbPointLabel.Enabled"), Boolean)
        Me.ddbPointLabel.Font = CType(resources.GetObject("ddbPointLabel.Font"), System.Drawing.Font)
        Me.ddbPointLabel.ImageList = Me.ilsSTAT
        Me.ddbPointLabel.ImeMode = CType(resources.GetObject("ddbPointLabel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbPointLabel.Location = CType(resources.GetObject("ddbPointLabel.Location"), System.Drawing.Point)
        Me.ddbPointLabel.Name = "ddbPointLabel"
        Me.ddbPointLabel.RightToLeft = CType(resources.GetObject("ddbPointLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbPointLabel.Size = CType(resources.GetObject("ddbPointLabel.Size"), System.Drawing.Size)
        Me.ddbPointLabel.TabIndex = CType(resources.GetObject("ddbPointLabel.TabIndex"), Integer)
        Me.ddbPointLabel.Text = resources.GetString("ddbPointLabel.Text")
        Me.tltSTAT.SetToolTip(Me.ddbPointLabel, resources.GetString("ddbPointLabel.ToolTip"))
        Me.ddbPointLabel.Visible = CType(resources.GetObject("ddbPointLabel.Visible"), Boolean)
        '
        'grpPlot
        '
        Me.grpPlot.AccessibleDescription = resources.GetString("grpPlot.AccessibleDescription")
        Me.grpPlot.AccessibleName = resources.GetString("grpPlot.AccessibleName")
        Me.grpPlot.Anchor = CType(resources.GetObject("grpPlot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPlot.BackgroundImage = CType(resources.GetObject("grpPlot.BackgroundImage"), System.Drawing.Image)
        Me.grpPlot.Controls.Add(Me.ddbPlotAsymRow)
        Me.grpPlot.Controls.Add(Me.ddbPlotSym)
        Me.grpPlot.Controls.Add(Me.ddbPlotAsymColumn)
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
        Me.tltSTAT.SetToolTip(Me.grpPlot, resources.GetString("grpPlot.ToolTip"))
        Me.grpPlot.Visible = CType(resources.GetObject("grpPlot.Visible"), Boolean)
        '
        'ddbPlotAsymRow
        '
        Me.ddbPlotAsymRow.AcceptsFocus = False
        Me.ddbPlotAsymRow.AccessibleDescription = resources.GetString("ddbPlotAsymRow.AccessibleDescription")
        Me.ddbPlotAsymRow.AccessibleName = resources.GetString("ddbPlotAsymRow.AccessibleName")
        Me.ddbPlotAsymRow.Anchor = CType(resources.GetObject("ddbPlotAsymRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = 0
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbPlotAsymRow.Appearance = Appearance2
        Me.ddbPlotAsymRow.BackgroundImage = CType(resources.GetObject("ddbPlotAsymRow.BackgroundImage"), System.Drawing.Image)
        Me.ddbPlotAsymRow.Dock = CType(resources.GetObject("ddbPlotAsymRow.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbPlotAsymRow.Enabled = CType(resources.GetObject("ddbPlotAsymRow.Enabled"), Boolean)
        Me.ddbPlotAsymRow.Font = CType(resources.GetObject("ddbPlotAsymRow.Font"), System.Drawing.Font)
        Me.ddbPlotAsymRow.ImageList = Me.ilsSTAT
        Me.ddbPlotAsymRow.ImeMode = CType(resources.GetObject("ddbPlotAsymRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbPlotAsymRow.Location = CType(resources.GetObject("ddbPlotAsymRow.Location"), System.Drawing.Point)
        Me.ddbPlotAsymRow.Name = "ddbPlotAsymRow"
        Me.ddbPlotAsymRow.RightToLeft = CType(resources.GetObject("ddbPlotAsymRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbPlotAsymRow.Size = CType(resources.GetObject("ddbPlotAsymRow.Size"), System.Drawing.Size)
        Me.ddbPlotAsymRow.TabIndex = CType(resources.GetObject("ddbPlotAsymRow.TabIndex"), Integer)
        Me.ddbPlotAsymRow.Text = resources.GetString("ddbPlotAsymRow.Text")
        Me.tltSTAT.SetToolTip(Me.ddbPlotAsymRow, resources.GetString("ddbPlotAsymRow.ToolTip"))
        Me.ddbPlotAsymRow.Visible = CType(resources.GetObject("ddbPlotAsymRow.Visible"), Boolean)
        '
        'ddbPlotSym
        '
        Me.ddbPlotSym.AcceptsFocus = False
        Me.ddbPlotSym.AccessibleDescription = resources.GetString("ddbPlotSym.AccessibleDescription")
        Me.ddbPlotSym.AccessibleName = resources.GetString("ddbPlotSym.AccessibleName")
        Me.ddbPlotSym.Anchor = CType(resources.GetObject("ddbPlotSym.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = 0
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbPlotSym.Appearance = Appearance3
        Me.ddbPlotSym.BackgroundImage = CType(resources.GetObject("ddbPlotSym.BackgroundImage"), System.Drawing.Image)
        Me.ddbPlotSym.Dock = CType(resources.GetObject("ddbPlotSym.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbPlotSym.Enabled = CType(resources.GetObject("ddbPlotSym.Enabled"), Boolean)
        Me.ddbPlotSym.Font = CType(resources.GetObject("ddbPlotSym.Font"), System.Drawing.Font)
        Me.ddbPlotSym.ImageList = Me.ilsSTAT
        Me.ddbPlotSym.ImeMode = CType(resources.GetObject("ddbPlotSym.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbPlotSym.Location = CType(resources.GetObject("ddbPlotSym.Location"), System.Drawing.Point)
        Me.ddbPlotSym.Name = "ddbPlotSym"
        Me.ddbPlotSym.RightToLeft = CType(resources.GetObject("ddbPlotSym.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbPlotSym.Size = CType(resources.GetObject("ddbPlotSym.Size"), System.Drawing.Size)
        Me.ddbPlotSym.TabIndex = CType(resources.GetObject("ddbPlotSym.TabIndex"), Integer)
        Me.ddbPlotSym.Text = resources.GetString("ddbPlotSym.Text")
        Me.tltSTAT.SetToolTip(Me.ddbPlotSym, resources.GetString("ddbPlotSym.ToolTip"))
        Me.ddbPlotSym.Visible = CType(resources.GetObject("ddbPlotSym.Visible"), Boolean)
        '
        'ddbPlotAsymColumn
        '
        Me.ddbPlotAsymColumn.AcceptsFocus = False
        Me.ddbPlotAsymColumn.AccessibleDescription = resources.GetString("ddbPlotAsymColumn.AccessibleDescription")
        Me.ddbPlotAsymColumn.AccessibleName = resources.GetString("ddbPlotAsymColumn.AccessibleName")
        Me.ddbPlotAsymColumn.Anchor = CType(resources.GetObject("ddbPlotAsymColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = 0
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbPlotAsymColumn.Appearance = Appearance4
        Me.ddbPlotAsymColumn.BackgroundImage = CType(resources.GetObject("ddbPlotAsymColumn.BackgroundImage"), System.Drawing.Image)
        Me.ddbPlotAsymColumn.Dock = CType(resources.GetObject("ddbPlotAsymColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbPlotAsymColumn.Enabled = CType(resources.GetObject("ddbPlotAsymColumn.Enabled"), Boolean)
        Me.ddbPlotAsymColumn.Font = CType(resources.GetObject("ddbPlotAsymColumn.Font"), System.Drawing.Font)
        Me.ddbPlotAsymColumn.ImageList = Me.ilsSTAT
        Me.ddbPlotAsymColumn.ImeMode = CType(resources.GetObject("ddbPlotAsymColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbPlotAsymColumn.Location = CType(resources.GetObject("ddbPlotAsymColumn.Location"), System.Drawing.Point)
        Me.ddbPlotAsymColumn.Name = "ddbPlotAsymColumn"
        Me.ddbPlotAsymColumn.RightToLeft = CType(resources.GetObject("ddbPlotAsymColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbPlotAsymColumn.Size = CType(resources.GetObject("ddbPlotAsymColumn.Size"), System.Drawing.Size)
        Me.ddbPlotAsymColumn.TabIndex = CType(resources.GetObject("ddbPlotAsymColumn.TabIndex"), Integer)
        Me.ddbPlotAsymColumn.Text = resources.GetString("ddbPlotAsymColumn.Text")
        Me.tltSTAT.SetToolTip(Me.ddbPlotAsymColumn, resources.GetString("ddbPlotAsymColumn.ToolTip"))
        Me.ddbPlotAsymColumn.Visible = CType(resources.GetObject("ddbPlotAsymColumn.Visible"), Boolean)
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
        Me.tbpStorage.Controls.Add(Me.grpSave)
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
        Me.tltSTAT.SetToolTip(Me.tbpStorage, resources.GetString("tbpStorage.ToolTip"))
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
        Me.tltSTAT.SetToolTip(Me.cboStorage, resources.GetString("cboStorage.ToolTip"))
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
        Me.tltSTAT.SetToolTip(Me.lblStorage, resources.GetString("lblStorage.ToolTip"))
        Me.lblStorage.Visible = CType(resources.GetObject("lblStorage.Visible"), Boolean)
        '
        'grpSave
        '
        Me.grpSave.AccessibleDescription = resources.GetString("grpSave.AccessibleDescription")
        Me.grpSave.AccessibleName = resources.GetString("grpSave.AccessibleName")
        Me.grpSave.Anchor = CType(resources.GetObject("grpSave.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSave.BackgroundImage = CType(resources.GetObject("grpSave.BackgroundImage"), System.Drawing.Image)
        Me.grpSave.Controls.Add(Me.ddbSaveStandardizedCoord)
        Me.grpSave.Controls.Add(Me.ddbSavePrincipalCoord)
        Me.grpSave.Dock = CType(resources.GetObject("grpSave.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSave.Enabled = CType(resources.GetObject("grpSave.Enabled"), Boolean)
        Me.grpSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSave.Font = CType(resources.GetObject("grpSave.Font"), System.Drawing.Font)
        Me.grpSave.ImeMode = CType(resources.GetObject("grpSave.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSave.Location = CType(resources.GetObject("grpSave.Location"), System.Drawing.Point)
        Me.grpSave.Name = "grpSave"
        Me.grpSave.RightToLeft = CType(resources.GetObject("grpSave.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSave.Size = CType(resources.GetObject("grpSave.Size"), System.Drawing.Size)
        Me.grpSave.TabIndex = CType(resources.GetObject("grpSave.TabIndex"), Integer)
        Me.grpSave.TabStop = False
        Me.grpSave.Text = resources.GetString("grpSave.Text")
        Me.tltSTAT.SetToolTip(Me.grpSave, resources.GetString("grpSave.ToolTip"))
        Me.grpSave.Visible = CType(resources.GetObject("grpSave.Visible"), Boolean)
        '
        'ddbSaveStandardizedCoord
        '
        Me.ddbSaveStandardizedCoord.AcceptsFocus = False
        Me.ddbSaveStandardizedCoord.AccessibleDescription = resources.GetString("ddbSaveStandardizedCoord.AccessibleDescription")
        Me.ddbSaveStandardizedCoord.AccessibleName = resources.GetString("ddbSaveStandardizedCoord.AccessibleName")
        Me.ddbSaveStandardizedCoord.Anchor = CType(resources.GetObject("ddbSaveStandardizedCoord.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = 0
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbSaveStandardizedCoord.Appearance = Appearance5
        Me.ddbSaveStandardizedCoord.BackgroundImage = CType(resources.GetObject("ddbSaveStandardizedCoord.BackgroundImage"), System.Drawing.Image)
        Me.ddbSaveStandardizedCoord.Dock = CType(resources.GetObject("ddbSaveStandardizedCoord.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbSaveStandardizedCoord.Enabled = CType(resources.GetObject("ddbSaveStandardizedCoord.Enabled"), Boolean)
        Me.ddbSaveStandardizedCoord.Font = CType(resources.GetObject("ddbSaveStandardizedCoord.Font"), System.Drawing.Font)
        Me.ddbSaveStandardizedCoord.ImageList = Me.ilsSTAT
        Me.ddbSaveStandardizedCoord.ImeMode = CType(resources.GetObject("ddbSaveStandardizedCoord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbSaveStandardizedCoord.Location = CType(resources.GetObject("ddbSaveStandardizedCoord.Location"), System.Drawing.Point)
        Me.ddbSaveStandardizedCoord.Name = "ddbSaveStandardizedCoord"
        Me.ddbSaveStandardizedCoord.RightToLeft = CType(resources.GetObject("ddbSaveStandardizedCoord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbSaveStandardizedCoord.Size = CType(resources.GetObject("ddbSaveStandardizedCoord.Size"), System.Drawing.Size)
        Me.ddbSaveStandardizedCoord.TabIndex = CType(resources.GetObject("ddbSaveStandardizedCoord.TabIndex"), Integer)
        Me.ddbSaveStandardizedCoord.Text = resources.GetString("ddbSaveStandardizedCoord.Text")
        Me.tltSTAT.SetToolTip(Me.ddbSaveStandardizedCoord, resources.GetString("ddbSaveStandardizedCoord.ToolTip"))
        Me.ddbSaveStandardizedCoord.Visible = CType(resources.GetObject("ddbSaveStandardizedCoord.Visible"), Boolean)
        '
        'ddbSavePrincipalCoord
        '
        Me.ddbSavePrincipalCoord.AcceptsFocus = False
        Me.ddbSavePrincipalCoord.AccessibleDescription = resources.GetString("ddbSavePrincipalCoord.AccessibleDescription")
        Me.ddbSavePrincipalCoord.AccessibleName = resources.GetString("ddbSavePrincipalCoord.AccessibleName")
    End Sub

End Class
