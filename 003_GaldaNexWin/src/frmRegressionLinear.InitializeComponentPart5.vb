Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.Win32
Imports System.Math
Partial Public Class frmRegressionLinear
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegressionLinear))
		Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		'
		'lstPlotXAxis
		'
		Me.lstPlotXAxis.Anchor = CType(resources.GetObject("lstPlotXAxis.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lstPlotXAxis.BackgroundImage = CType(resources.GetObject("lstPlotXAxis.BackgroundImage"), System.Drawing.Image)
		Me.lstPlotXAxis.ColumnWidth = CType(resources.GetObject("lstPlotXAxis.ColumnWidth"), Integer)
		Me.lstPlotXAxis.Dock = CType(resources.GetObject("lstPlotXAxis.Dock"), System.Windows.Forms.DockStyle)
		Me.lstPlotXAxis.Enabled = CType(resources.GetObject("lstPlotXAxis.Enabled"), Boolean)
		Me.lstPlotXAxis.Font = CType(resources.GetObject("lstPlotXAxis.Font"), System.Drawing.Font)
		Me.lstPlotXAxis.HorizontalExtent = CType(resources.GetObject("lstPlotXAxis.HorizontalExtent"), Integer)
		Me.lstPlotXAxis.HorizontalScrollbar = CType(resources.GetObject("lstPlotXAxis.HorizontalScrollbar"), Boolean)
		Me.lstPlotXAxis.ImeMode = CType(resources.GetObject("lstPlotXAxis.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lstPlotXAxis.IntegralHeight = CType(resources.GetObject("lstPlotXAxis.IntegralHeight"), Boolean)
		Me.lstPlotXAxis.ItemHeight = CType(resources.GetObject("lstPlotXAxis.ItemHeight"), Integer)
		Me.lstPlotXAxis.Location = CType(resources.GetObject("lstPlotXAxis.Location"), System.Drawing.Point)
		Me.lstPlotXAxis.Name = "lstPlotXAxis"
		Me.lstPlotXAxis.RightToLeft = CType(resources.GetObject("lstPlotXAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lstPlotXAxis.ScrollAlwaysVisible = CType(resources.GetObject("lstPlotXAxis.ScrollAlwaysVisible"), Boolean)
		Me.lstPlotXAxis.Size = CType(resources.GetObject("lstPlotXAxis.Size"), System.Drawing.Size)
		Me.lstPlotXAxis.TabIndex = CType(resources.GetObject("lstPlotXAxis.TabIndex"), Integer)
		Me.lstPlotXAxis.Visible = CType(resources.GetObject("lstPlotXAxis.Visible"), Boolean)
		'
		'lblXAxis
		'
		Me.lblXAxis.AccessibleDescription = resources.GetString("lblXAxis.AccessibleDescription")
		Me.lblXAxis.AccessibleName = resources.GetString("lblXAxis.AccessibleName")
		Me.lblXAxis.Anchor = CType(resources.GetObject("lblXAxis.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblXAxis.AutoSize = CType(resources.GetObject("lblXAxis.AutoSize"), Boolean)
		Me.lblXAxis.Dock = CType(resources.GetObject("lblXAxis.Dock"), System.Windows.Forms.DockStyle)
		Me.lblXAxis.Enabled = CType(resources.GetObject("lblXAxis.Enabled"), Boolean)
		Me.lblXAxis.Font = CType(resources.GetObject("lblXAxis.Font"), System.Drawing.Font)
		Me.lblXAxis.Image = CType(resources.GetObject("lblXAxis.Image"), System.Drawing.Image)
		Me.lblXAxis.ImageAlign = CType(resources.GetObject("lblXAxis.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblXAxis.ImageIndex = CType(resources.GetObject("lblXAxis.ImageIndex"), Integer)
		Me.lblXAxis.ImeMode = CType(resources.GetObject("lblXAxis.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblXAxis.Location = CType(resources.GetObject("lblXAxis.Location"), System.Drawing.Point)
		Me.lblXAxis.Name = "lblXAxis"
		Me.lblXAxis.RightToLeft = CType(resources.GetObject("lblXAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblXAxis.Size = CType(resources.GetObject("lblXAxis.Size"), System.Drawing.Size)
		Me.lblXAxis.TabIndex = CType(resources.GetObject("lblXAxis.TabIndex"), Integer)
		Me.lblXAxis.Text = resources.GetString("lblXAxis.Text")
		Me.lblXAxis.TextAlign = CType(resources.GetObject("lblXAxis.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblXAxis.Visible = CType(resources.GetObject("lblXAxis.Visible"), Boolean)
		'
		'lblYAxis
		'
		Me.lblYAxis.AccessibleDescription = resources.GetString("lblYAxis.AccessibleDescription")
		Me.lblYAxis.AccessibleName = resources.GetString("lblYAxis.AccessibleName")
		Me.lblYAxis.Anchor = CType(resources.GetObject("lblYAxis.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblYAxis.AutoSize = CType(resources.GetObject("lblYAxis.AutoSize"), Boolean)
		Me.lblYAxis.Dock = CType(resources.GetObject("lblYAxis.Dock"), System.Windows.Forms.DockStyle)
		Me.lblYAxis.Enabled = CType(resources.GetObject("lblYAxis.Enabled"), Boolean)
		Me.lblYAxis.Font = CType(resources.GetObject("lblYAxis.Font"), System.Drawing.Font)
		Me.lblYAxis.Image = CType(resources.GetObject("lblYAxis.Image"), System.Drawing.Image)
		Me.lblYAxis.ImageAlign = CType(resources.GetObject("lblYAxis.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblYAxis.ImageIndex = CType(resources.GetObject("lblYAxis.ImageIndex"), Integer)
		Me.lblYAxis.ImeMode = CType(resources.GetObject("lblYAxis.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblYAxis.Location = CType(resources.GetObject("lblYAxis.Location"), System.Drawing.Point)
		Me.lblYAxis.Name = "lblYAxis"
		Me.lblYAxis.RightToLeft = CType(resources.GetObject("lblYAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblYAxis.Size = CType(resources.GetObject("lblYAxis.Size"), System.Drawing.Size)
		Me.lblYAxis.TabIndex = CType(resources.GetObject("lblYAxis.TabIndex"), Integer)
		Me.lblYAxis.Text = resources.GetString("lblYAxis.Text")
		Me.lblYAxis.TextAlign = CType(resources.GetObject("lblYAxis.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblYAxis.Visible = CType(resources.GetObject("lblYAxis.Visible"), Boolean)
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
		Appearance7.BackColor = System.Drawing.SystemColors.Control
		Me.exbReport.GroupSettings.AppearancesSmall.Appearance = Appearance7
		Me.exbReport.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
		Me.exbReport.ImeMode = CType(resources.GetObject("exbReport.ImeMode"), System.Windows.Forms.ImeMode)
		Me.exbReport.Location = CType(resources.GetObject("exbReport.Location"), System.Drawing.Point)
		Me.exbReport.Name = "exbReport"
		Me.exbReport.RightToLeft = CType(resources.GetObject("exbReport.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.exbReport.ShowDefaultContextMenu = False
		Me.exbReport.Size = CType(resources.GetObject("exbReport.Size"), System.Drawing.Size)
		Me.exbReport.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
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
		'frmRegressionLinear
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
		Me.Controls.Add(Me.lstVariable)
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
		Me.Name = "frmRegressionLinear"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ShowInTaskbar = False
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.exbReportWindow.ResumeLayout(False)
		Me.grpTitle.ResumeLayout(False)
		Me.grpFormatTab.ResumeLayout(False)
		Me.exbReportRegional.ResumeLayout(False)
		Me.grpFormatNum.ResumeLayout(False)
		Me.grpDiagnostic.ResumeLayout(False)
		Me.tabOptions.ResumeLayout(False)
		Me.tbpData.ResumeLayout(False)
		Me.grpResponse.ResumeLayout(False)
		Me.grpPredictor.ResumeLayout(False)
		Me.tbpHypothesis.ResumeLayout(False)
		Me.grpHypothesis.ResumeLayout(False)
		Me.grpLevel.ResumeLayout(False)
		Me.tbpStatistics.ResumeLayout(False)
		Me.grpStatistic.ResumeLayout(False)
		Me.tbpOptions.ResumeLayout(False)
		Me.grpInfluentialData.ResumeLayout(False)
		Me.grpOption.ResumeLayout(False)
		Me.tbpOptimization.ResumeLayout(False)
		Me.grpSetting.ResumeLayout(False)
		Me.tpbPlot.ResumeLayout(False)
		Me.grpResidual.ResumeLayout(False)
		Me.grpAxis.ResumeLayout(False)
		Me.tbpStorage.ResumeLayout(False)
		Me.tbpReport.ResumeLayout(False)
		CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
		Me.exbReport.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
