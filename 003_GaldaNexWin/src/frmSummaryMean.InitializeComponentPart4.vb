Option Strict Off
Option Explicit On

Imports GaldaNex.Registration
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports VB = Microsoft.VisualBasic
Imports GaldaNex.Email

Partial Public Class frmSummaryMean
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryMean))
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'chkBarChart
        '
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
        'grpIntervalPlot
        '
        Me.grpIntervalPlot.AccessibleDescription = resources.GetString("grpIntervalPlot.AccessibleDescription")
        Me.grpIntervalPlot.AccessibleName = resources.GetString("grpIntervalPlot.AccessibleName")
        Me.grpIntervalPlot.Anchor = CType(resources.GetObject("grpIntervalPlot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpIntervalPlot.BackgroundImage = CType(resources.GetObject("grpIntervalPlot.BackgroundImage"), System.Drawing.Image)
        Me.grpIntervalPlot.Controls.Add(Me.cboMeanOption)
        Me.grpIntervalPlot.Controls.Add(Me.lblAutoError)
        Me.grpIntervalPlot.Controls.Add(Me.txtMultiplier)
        Me.grpIntervalPlot.Controls.Add(Me.lblMultiplier)
        Me.grpIntervalPlot.Controls.Add(Me.chkShowLines)
        Me.grpIntervalPlot.Controls.Add(Me.cboOrientation)
        Me.grpIntervalPlot.Controls.Add(Me.Label1)
        Me.grpIntervalPlot.Dock = CType(resources.GetObject("grpIntervalPlot.Dock"), System.Windows.Forms.DockStyle)
        Me.grpIntervalPlot.Enabled = CType(resources.GetObject("grpIntervalPlot.Enabled"), Boolean)
        Me.grpIntervalPlot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpIntervalPlot.Font = CType(resources.GetObject("grpIntervalPlot.Font"), System.Drawing.Font)
        Me.grpIntervalPlot.ImeMode = CType(resources.GetObject("grpIntervalPlot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpIntervalPlot.Location = CType(resources.GetObject("grpIntervalPlot.Location"), System.Drawing.Point)
        Me.grpIntervalPlot.Name = "grpIntervalPlot"
        Me.grpIntervalPlot.RightToLeft = CType(resources.GetObject("grpIntervalPlot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpIntervalPlot.Size = CType(resources.GetObject("grpIntervalPlot.Size"), System.Drawing.Size)
        Me.grpIntervalPlot.TabIndex = CType(resources.GetObject("grpIntervalPlot.TabIndex"), Integer)
        Me.grpIntervalPlot.TabStop = False
        Me.grpIntervalPlot.Text = resources.GetString("grpIntervalPlot.Text")
        Me.grpIntervalPlot.Visible = CType(resources.GetObject("grpIntervalPlot.Visible"), Boolean)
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
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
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
        UltraExplorerBarGroup4.Container = Me.exbReportWindow
        UltraExplorerBarGroup4.Key = "grpWindow"
        UltraExplorerBarGroup4.Text = resources.GetString("UltraExplorerBarGroup4.Text")
        UltraExplorerBarGroup4.ToolTipText = resources.GetString("UltraExplorerBarGroup4.ToolTipText")
        UltraExplorerBarGroup5.Container = Me.exbReportRegional
        UltraExplorerBarGroup5.Key = "grpRegionalOption"
        UltraExplorerBarGroup5.Text = resources.GetString("UltraExplorerBarGroup5.Text")
        UltraExplorerBarGroup5.ToolTipText = resources.GetString("UltraExplorerBarGroup5.ToolTipText")
        Me.exbReport.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup4, UltraExplorerBarGroup5})
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Me.exbReport.GroupSettings.AppearancesSmall.Appearance = Appearance5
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
        'frmSummaryMean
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
        Me.Name = "frmSummaryMean"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.exbDataDependent.ResumeLayout(False)
        Me.exbDataInd1.ResumeLayout(False)
        Me.exbDataInd2.ResumeLayout(False)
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
        Me.grpLevel.ResumeLayout(False)
        Me.grpHypothesis.ResumeLayout(False)
        Me.tbpStatistics.ResumeLayout(False)
        Me.grpStatistic.ResumeLayout(False)
        Me.tbpOptions.ResumeLayout(False)
        Me.grpMisplacedData.ResumeLayout(False)
        Me.tbpPlot.ResumeLayout(False)
        Me.grpPlot.ResumeLayout(False)
        Me.grpIntervalPlot.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
