#Region " Imports "

Imports System
Imports System.Math
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports GaldaNex.DateTime
Imports GaldaNex.Strings
Imports GaldaNex.IO
Imports GaldaNex.SystemRoutines
Imports GaldaNex.UnivariateStatistics
Imports GaldaNex.Xml
Imports GaldaNex.Win.Themes
Imports GaldaNex.SpreadData
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

#End Region

Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateSCA))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'lstRowType
        '
        Me.lstRowType.IntegralHeight = CType(resources.GetObject("lstRowType.IntegralHeight"), Boolean)
        Me.lstRowType.ItemHeight = CType(resources.GetObject("lstRowType.ItemHeight"), Integer)
        Me.lstRowType.Location = CType(resources.GetObject("lstRowType.Location"), System.Drawing.Point)
        Me.lstRowType.Name = "lstRowType"
        Me.lstRowType.RightToLeft = CType(resources.GetObject("lstRowType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstRowType.ScrollAlwaysVisible = CType(resources.GetObject("lstRowType.ScrollAlwaysVisible"), Boolean)
        Me.lstRowType.Size = CType(resources.GetObject("lstRowType.Size"), System.Drawing.Size)
        Me.lstRowType.TabIndex = CType(resources.GetObject("lstRowType.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstRowType, resources.GetString("lstRowType.ToolTip"))
        Me.lstRowType.Visible = CType(resources.GetObject("lstRowType.Visible"), Boolean)
        '
        'cmdRowType
        '
        Me.cmdRowType.AcceptsFocus = False
        Me.cmdRowType.AccessibleDescription = resources.GetString("cmdRowType.AccessibleDescription")
        Me.cmdRowType.AccessibleName = resources.GetString("cmdRowType.AccessibleName")
        Me.cmdRowType.Anchor = CType(resources.GetObject("cmdRowType.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = 4
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdRowType.Appearance = Appearance1
        Me.cmdRowType.BackgroundImage = CType(resources.GetObject("cmdRowType.BackgroundImage"), System.Drawing.Image)
        Me.cmdRowType.Dock = CType(resources.GetObject("cmdRowType.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRowType.Enabled = CType(resources.GetObject("cmdRowType.Enabled"), Boolean)
        Me.cmdRowType.Font = CType(resources.GetObject("cmdRowType.Font"), System.Drawing.Font)
        Me.cmdRowType.ImageList = Me.ilsSTAT
        Me.cmdRowType.ImeMode = CType(resources.GetObject("cmdRowType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRowType.Location = CType(resources.GetObject("cmdRowType.Location"), System.Drawing.Point)
        Me.cmdRowType.Name = "cmdRowType"
        Me.cmdRowType.RightToLeft = CType(resources.GetObject("cmdRowType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRowType.Size = CType(resources.GetObject("cmdRowType.Size"), System.Drawing.Size)
        Me.cmdRowType.TabIndex = CType(resources.GetObject("cmdRowType.TabIndex"), Integer)
        Me.cmdRowType.Text = resources.GetString("cmdRowType.Text")
        Me.tltSTAT.SetToolTip(Me.cmdRowType, resources.GetString("cmdRowType.ToolTip"))
        Me.cmdRowType.Visible = CType(resources.GetObject("cmdRowType.Visible"), Boolean)
        '
        'pccStat
        '
        Me.pccStat.PopupControl = Me.pnlSuppData
        '
        'pnlSuppData
        '
        Me.pnlSuppData.AccessibleDescription = resources.GetString("pnlSuppData.AccessibleDescription")
        Me.pnlSuppData.AccessibleName = resources.GetString("pnlSuppData.AccessibleName")
        Me.pnlSuppData.Anchor = CType(resources.GetObject("pnlSuppData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pnlSuppData.AutoScroll = CType(resources.GetObject("pnlSuppData.AutoScroll"), Boolean)
        Me.pnlSuppData.AutoScrollMargin = CType(resources.GetObject("pnlSuppData.AutoScrollMargin"), System.Drawing.Size)
        Me.pnlSuppData.AutoScrollMinSize = CType(resources.GetObject("pnlSuppData.AutoScrollMinSize"), System.Drawing.Size)
        Me.pnlSuppData.BackgroundImage = CType(resources.GetObject("pnlSuppData.BackgroundImage"), System.Drawing.Image)
        Me.pnlSuppData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSuppData.Controls.Add(Me.grpRowSupp)
        Me.pnlSuppData.Controls.Add(Me.grpColumnSupp)
        Me.pnlSuppData.Dock = CType(resources.GetObject("pnlSuppData.Dock"), System.Windows.Forms.DockStyle)
        Me.pnlSuppData.Enabled = CType(resources.GetObject("pnlSuppData.Enabled"), Boolean)
        Me.pnlSuppData.Font = CType(resources.GetObject("pnlSuppData.Font"), System.Drawing.Font)
        Me.pnlSuppData.ImeMode = CType(resources.GetObject("pnlSuppData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pnlSuppData.Location = CType(resources.GetObject("pnlSuppData.Location"), System.Drawing.Point)
        Me.pnlSuppData.Name = "pnlSuppData"
        Me.pnlSuppData.RightToLeft = CType(resources.GetObject("pnlSuppData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pnlSuppData.Size = CType(resources.GetObject("pnlSuppData.Size"), System.Drawing.Size)
        Me.pnlSuppData.TabIndex = CType(resources.GetObject("pnlSuppData.TabIndex"), Integer)
        Me.pnlSuppData.Text = resources.GetString("pnlSuppData.Text")
        Me.tltSTAT.SetToolTip(Me.pnlSuppData, resources.GetString("pnlSuppData.ToolTip"))
        Me.pnlSuppData.Visible = CType(resources.GetObject("pnlSuppData.Visible"), Boolean)
        '
        'grpRowSupp
        '
        Me.grpRowSupp.AccessibleDescription = resources.GetString("grpRowSupp.AccessibleDescription")
        Me.grpRowSupp.AccessibleName = resources.GetString("grpRowSupp.AccessibleName")
        Me.grpRowSupp.Anchor = CType(resources.GetObject("grpRowSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpRowSupp.BackgroundImage = CType(resources.GetObject("grpRowSupp.BackgroundImage"), System.Drawing.Image)
        Me.grpRowSupp.Controls.Add(Me.lstRowSupp)
        Me.grpRowSupp.Controls.Add(Me.cmdRowSupp)
        Me.grpRowSupp.Dock = CType(resources.GetObject("grpRowSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.grpRowSupp.Enabled = CType(resources.GetObject("grpRowSupp.Enabled"), Boolean)
        Me.grpRowSupp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRowSupp.Font = CType(resources.GetObject("grpRowSupp.Font"), System.Drawing.Font)
        Me.grpRowSupp.ImeMode = CType(resources.GetObject("grpRowSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpRowSupp.Location = CType(resources.GetObject("grpRowSupp.Location"), System.Drawing.Point)
        Me.grpRowSupp.Name = "grpRowSupp"
        Me.grpRowSupp.RightToLeft = CType(resources.GetObject("grpRowSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpRowSupp.Size = CType(resources.GetObject("grpRowSupp.Size"), System.Drawing.Size)
        Me.grpRowSupp.TabIndex = CType(resources.GetObject("grpRowSupp.TabIndex"), Integer)
        Me.grpRowSupp.TabStop = False
        Me.grpRowSupp.Text = resources.GetString("grpRowSupp.Text")
        Me.tltSTAT.SetToolTip(Me.grpRowSupp, resources.GetString("grpRowSupp.ToolTip"))
        Me.grpRowSupp.Visible = CType(resources.GetObject("grpRowSupp.Visible"), Boolean)
        '
        'lstRowSupp
        '
        Me.lstRowSupp.AccessibleDescription = resources.GetString("lstRowSupp.AccessibleDescription")
        Me.lstRowSupp.AccessibleName = resources.GetString("lstRowSupp.AccessibleName")
        Me.lstRowSupp.AllowDrop = True
        Me.lstRowSupp.Anchor = CType(resources.GetObject("lstRowSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstRowSupp.BackgroundImage = CType(resources.GetObject("lstRowSupp.BackgroundImage"), System.Drawing.Image)
        Me.lstRowSupp.ColumnWidth = CType(resources.GetObject("lstRowSupp.ColumnWidth"), Integer)
        Me.lstRowSupp.Dock = CType(resources.GetObject("lstRowSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.lstRowSupp.Enabled = CType(resources.GetObject("lstRowSupp.Enabled"), Boolean)
        Me.lstRowSupp.Font = CType(resources.GetObject("lstRowSupp.Font"), System.Drawing.Font)
        Me.lstRowSupp.HorizontalExtent = CType(resources.GetObject("lstRowSupp.HorizontalExtent"), Integer)
        Me.lstRowSupp.HorizontalScrollbar = CType(resources.GetObject("lstRowSupp.HorizontalScrollbar"), Boolean)
        Me.lstRowSupp.ImeMode = CType(resources.GetObject("lstRowSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstRowSupp.IntegralHeight = CType(resources.GetObject("lstRowSupp.IntegralHeight"), Boolean)
        Me.lstRowSupp.ItemHeight = CType(resources.GetObject("lstRowSupp.ItemHeight"), Integer)
        Me.lstRowSupp.Location = CType(resources.GetObject("lstRowSupp.Location"), System.Drawing.Point)
        Me.lstRowSupp.Name = "lstRowSupp"
        Me.lstRowSupp.RightToLeft = CType(resources.GetObject("lstRowSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstRowSupp.ScrollAlwaysVisible = CType(resources.GetObject("lstRowSupp.ScrollAlwaysVisible"), Boolean)
        Me.lstRowSupp.Size = CType(resources.GetObject("lstRowSupp.Size"), System.Drawing.Size)
        Me.lstRowSupp.TabIndex = CType(resources.GetObject("lstRowSupp.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstRowSupp, resources.GetString("lstRowSupp.ToolTip"))
        Me.lstRowSupp.Visible = CType(resources.GetObject("lstRowSupp.Visible"), Boolean)
        '
        'cmdRowSupp
        '
        Me.cmdRowSupp.AcceptsFocus = False
        Me.cmdRowSupp.AccessibleDescription = resources.GetString("cmdRowSupp.AccessibleDescription")
        Me.cmdRowSupp.AccessibleName = resources.GetString("cmdRowSupp.AccessibleName")
        Me.cmdRowSupp.Anchor = CType(resources.GetObject("cmdRowSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = 4
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdRowSupp.Appearance = Appearance2
        Me.cmdRowSupp.BackgroundImage = CType(resources.GetObject("cmdRowSupp.BackgroundImage"), System.Drawing.Image)
        Me.cmdRowSupp.Dock = CType(resources.GetObject("cmdRowSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRowSupp.Enabled = CType(resources.GetObject("cmdRowSupp.Enabled"), Boolean)
        Me.cmdRowSupp.Font = CType(resources.GetObject("cmdRowSupp.Font"), System.Drawing.Font)
        Me.cmdRowSupp.ImageList = Me.ilsSTAT
        Me.cmdRowSupp.ImeMode = CType(resources.GetObject("cmdRowSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRowSupp.Location = CType(resources.GetObject("cmdRowSupp.Location"), System.Drawing.Point)
        Me.cmdRowSupp.Name = "cmdRowSupp"
        Me.cmdRowSupp.RightToLeft = CType(resources.GetObject("cmdRowSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRowSupp.Size = CType(resources.GetObject("cmdRowSupp.Size"), System.Drawing.Size)
        Me.cmdRowSupp.TabIndex = CType(resources.GetObject("cmdRowSupp.TabIndex"), Integer)
        Me.cmdRowSupp.Text = resources.GetString("cmdRowSupp.Text")
        Me.tltSTAT.SetToolTip(Me.cmdRowSupp, resources.GetString("cmdRowSupp.ToolTip"))
        Me.cmdRowSupp.Visible = CType(resources.GetObject("cmdRowSupp.Visible"), Boolean)
        '
        'grpColumnSupp
        '
        Me.grpColumnSupp.AccessibleDescription = resources.GetString("grpColumnSupp.AccessibleDescription")
        Me.grpColumnSupp.AccessibleName = resources.GetString("grpColumnSupp.AccessibleName")
        Me.grpColumnSupp.Anchor = CType(resources.GetObject("grpColumnSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpColumnSupp.BackgroundImage = CType(resources.GetObject("grpColumnSupp.BackgroundImage"), System.Drawing.Image)
        Me.grpColumnSupp.Controls.Add(Me.lstColumnSupp)
        Me.grpColumnSupp.Controls.Add(Me.cmdColumnSupp)
        Me.grpColumnSupp.Dock = CType(resources.GetObject("grpColumnSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.grpColumnSupp.Enabled = CType(resources.GetObject("grpColumnSupp.Enabled"), Boolean)
        Me.grpColumnSupp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpColumnSupp.Font = CType(resources.GetObject("grpColumnSupp.Font"), System.Drawing.Font)
        Me.grpColumnSupp.ImeMode = CType(resources.GetObject("grpColumnSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpColumnSupp.Location = CType(resources.GetObject("grpColumnSupp.Location"), System.Drawing.Point)
        Me.grpColumnSupp.Name = "grpColumnSupp"
        Me.grpColumnSupp.RightToLeft = CType(resources.GetObject("grpColumnSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpColumnSupp.Size = CType(resources.GetObject("grpColumnSupp.Size"), System.Drawing.Size)
        Me.grpColumnSupp.TabIndex = CType(resources.GetObject("grpColumnSupp.TabIndex"), Integer)
        Me.grpColumnSupp.TabStop = False
        Me.grpColumnSupp.Text = resources.GetString("grpColumnSupp.Text")
        Me.tltSTAT.SetToolTip(Me.grpColumnSupp, resources.GetString("grpColumnSupp.ToolTip"))
        Me.grpColumnSupp.Visible = CType(resources.GetObject("grpColumnSupp.Visible"), Boolean)
        '
        'lstColumnSupp
        '
        Me.lstColumnSupp.AccessibleDescription = resources.GetString("lstColumnSupp.AccessibleDescription")
        Me.lstColumnSupp.AccessibleName = resources.GetString("lstColumnSupp.AccessibleName")
        Me.lstColumnSupp.AllowDrop = True
        Me.lstColumnSupp.Anchor = CType(resources.GetObject("lstColumnSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstColumnSupp.BackgroundImage = CType(resources.GetObject("lstColumnSupp.BackgroundImage"), System.Drawing.Image)
        Me.lstColumnSupp.ColumnWidth = CType(resources.GetObject("lstColumnSupp.ColumnWidth"), Integer)
        Me.lstColumnSupp.Dock = CType(resources.GetObject("lstColumnSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.lstColumnSupp.Enabled = CType(resources.GetObject("lstColumnSupp.Enabled"), Boolean)
        Me.lstColumnSupp.Font = CType(resources.GetObject("lstColumnSupp.Font"), System.Drawing.Font)
        Me.lstColumnSupp.HorizontalExtent = CType(resources.GetObject("lstColumnSupp.HorizontalExtent"), Integer)
        Me.lstColumnSupp.HorizontalScrollbar = CType(resources.GetObject("lstColumnSupp.HorizontalScrollbar"), Boolean)
        Me.lstColumnSupp.ImeMode = CType(resources.GetObject("lstColumnSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstColumnSupp.IntegralHeight = CType(resources.GetObject("lstColumnSupp.IntegralHeight"), Boolean)
        Me.lstColumnSupp.ItemHeight = CType(resources.GetObject("lstColumnSupp.ItemHeight"), Integer)
        Me.lstColumnSupp.Location = CType(resources.GetObject("lstColumnSupp.Location"), System.Drawing.Point)
        Me.lstColumnSupp.Name = "lstColumnSupp"
        Me.lstColumnSupp.RightToLeft = CType(resources.GetObject("lstColumnSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstColumnSupp.ScrollAlwaysVisible = CType(resources.GetObject("lstColumnSupp.ScrollAlwaysVisible"), Boolean)
        Me.lstColumnSupp.Size = CType(resources.GetObject("lstColumnSupp.Size"), System.Drawing.Size)
        Me.lstColumnSupp.TabIndex = CType(resources.GetObject("lstColumnSupp.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.lstColumnSupp, resources.GetString("lstColumnSupp.ToolTip"))
        Me.lstColumnSupp.Visible = CType(resources.GetObject("lstColumnSupp.Visible"), Boolean)
        '
        'cmdColumnSupp
        '
        Me.cmdColumnSupp.AcceptsFocus = False
        Me.cmdColumnSupp.AccessibleDescription = resources.GetString("cmdColumnSupp.AccessibleDescription")
        Me.cmdColumnSupp.AccessibleName = resources.GetString("cmdColumnSupp.AccessibleName")
        Me.cmdColumnSupp.Anchor = CType(resources.GetObject("cmdColumnSupp.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = 4
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdColumnSupp.Appearance = Appearance3
        Me.cmdColumnSupp.BackgroundImage = CType(resources.GetObject("cmdColumnSupp.BackgroundImage"), System.Drawing.Image)
        Me.cmdColumnSupp.Dock = CType(resources.GetObject("cmdColumnSupp.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdColumnSupp.Enabled = CType(resources.GetObject("cmdColumnSupp.Enabled"), Boolean)
        Me.cmdColumnSupp.Font = CType(resources.GetObject("cmdColumnSupp.Font"), System.Drawing.Font)
        Me.cmdColumnSupp.ImageList = Me.ilsSTAT
        Me.cmdColumnSupp.ImeMode = CType(resources.GetObject("cmdColumnSupp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdColumnSupp.Location = CType(resources.GetObject("cmdColumnSupp.Location"), System.Drawing.Point)
        Me.cmdColumnSupp.Name = "cmdColumnSupp"
        Me.cmdColumnSupp.RightToLeft = CType(resources.GetObject("cmdColumnSupp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdColumnSupp.Size = CType(resources.GetObject("cmdColumnSupp.Size"), System.Drawing.Size)
        Me.cmdColumnSupp.TabIndex = CType(resources.GetObject("cmdColumnSupp.TabIndex"), Integer)
        Me.cmdColumnSupp.Text = resources.GetString("cmdColumnSupp.Text")
        Me.tltSTAT.SetToolTip(Me.cmdColumnSupp, resources.GetString("cmdColumnSupp.ToolTip"))
        Me.cmdColumnSupp.Visible = CType(resources.GetObject("cmdColumnSupp.Visible"), Boolean)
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
        Me.tltSTAT.SetToolTip(Me.cboWindow, resources.GetString("cboWindow.ToolTip"))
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
        Me.tltSTAT.SetToolTip(Me.lblWindow, resources.GetString("lblWindow.ToolTip"))
        Me.lblWindow.Visible = CType(resources.GetObject("lblWindow.Visible"), Boolean)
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
        Me.tltSTAT.SetToolTip(Me.lstVariable, resources.GetString("lstVariable.ToolTip"))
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
        Me.tabOptions.Controls.Add(Me.tbpStatistic)
        Me.tabOptions.Controls.Add(Me.tbpOutput)
        Me.tabOptions.Controls.Add(Me.tbpPlot)
        Me.tabOptions.Controls.Add(Me.tbpStorage)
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
        Me.tltSTAT.SetToolTip(Me.tabOptions, resources.GetString("tabOptions.ToolTip"))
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
        Me.tltSTAT.SetToolTip(Me.tbpData, resources.GetString("tbpData.ToolTip"))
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
        UltraExplorerBarGroup1.Container = Me.exbDataFactor
        UltraExplorerBarGroup1.Key = "egpCategory"
        UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup2.Container = Me.exbDataColumn
        UltraExplorerBarGroup2.Key = "egpTables"
        UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        Me.exbData.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Me.exbData.GroupSettings.AppearancesSmall.Appearance = Appearance4
        Me.exbData.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.exbData.ImeMode = CType(resources.GetObject("exbData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbData.Location = CType(resources.GetObject("exbData.Location"), System.Drawing.Point)
        Me.exbData.Name = "exbData"
        Me.exbData.RightToLeft = CType(resources.GetObject("exbData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbData.ShowDefaultContextMenu = False
        Me.exbData.Size = CType(resources.GetObject("exbData.Size"), System.Drawing.Size)
        Me.exbData.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.exbData.TabIndex = CType(resources.GetObject("exbData.TabIndex"), Integer)
        Me.tltSTAT.SetToolTip(Me.exbData, resources.GetString("exbData.ToolTip"))
        Me.exbData.Visible = CType(resources.GetObject("exbData.Visible"), Boolean)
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
        Me.tbpStatistic.Controls.Add(Me.GroupBox1)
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
        Me.tltSTAT.SetToolTip(Me.tbpStatistic, resources.GetString("tbpStatistic.ToolTip"))
        Me.tbpStatistic.ToolTipText = resources.GetString("tbpStatistic.ToolTipText")
        Me.tbpStatistic.Visible = CType(resources.GetObject("tbpStatistic.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.chkStatRowProfile)
        Me.GroupBox1.Controls.Add(Me.chkStatColumnProfile)
        Me.GroupBox1.Controls.Add(Me.chkStatExpectedFreq)
        Me.GroupBox1.Controls.Add(Me.chkStatObsExpFreq)
        Me.GroupBox1.Controls.Add(Me.chkStatChi2Value)
        Me.GroupBox1.Controls.Add(Me.chkStatRelativeInertia)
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
        Me.tltSTAT.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'chkStatRowProfile
        '
        Me.chkStatRowProfile.AccessibleDescription = resources.GetString("chkStatRowProfile.AccessibleDescription")
        Me.chkStatRowProfile.AccessibleName = resources.GetString("chkStatRowProfile.AccessibleName")
        Me.chkStatRowProfile.Anchor = CType(resources.GetObject("chkStatRowProfile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkStatRowProfile.Appearance = CType(resources.GetObject("chkStatRowProfile.Appearance"), System.Windows.Forms.Appearance)
        Me.chkStatRowProfile.BackgroundImage = CType(resources.GetObject("chkStatRowProfile.BackgroundImage"), System.Drawing.Image)
        Me.chkStatRowProfile.CheckAlign = CType(resources.GetObject("chkStatRowProfile.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkStatRowProfile.Dock = CType(resources.GetObject("chkStatRowProfile.Dock"), System.Windows.Forms.DockStyle)
        Me.chkStatRowProfile.Enabled = CType(resources.GetObject("chkStatRowProfile.Enabled"), Boolean)
        Me.chkStatRowProfile.FlatStyle = CType(resources.GetObject("chkStatRowProfile.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkStatRowProfile.Font = CType(resources.GetObject("chkStatRowProfile.Font"), System.Drawing.Font)
        Me.chkStatRowProfile.Image = CType(resources.GetObject("chkStatRowProfile.Image"), System.Drawing.Image)
        Me.chkStatRowProfile.ImageAlign = CType(resources.GetObject("chkStatRowProfile.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkStatRowProfile.ImageIndex = CType(resources.GetObject("chkStatRowProfile.ImageIndex"), Integer)
        Me.chkStatRowProfile.ImeMode = CType(resources.GetObject("chkStatRowProfile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkStatRowProfile.Location = CType(resources.GetObject("chkStatRowProfile.Location"), System.Drawing.Point)
        Me.chkStatRowProfile.Name = "chkStatRowProfile"
        Me.chkStatRowProfile.RightToLeft = CType(resources.GetObject("chkStatRowProfile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkStatRowProfile.Size = CType(resources.GetObject("chkStatRowProfile.Size"), System.Drawing.Size)
        Me.chkStatRowProfile.TabIndex = CType(resources.GetObject("chkStatRowProfile.TabIndex"), Integer)
        Me.chkStatRowProfile.Text = resources.GetString("chkStatRowProfile.Text")
        Me.chkStatRowProfile.TextAlign = CType(resources.GetObject("chkStatRowProfile.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltSTAT.SetToolTip(Me.chkStatRowProfile, resources.GetString("chkStatRowProfile.ToolTip"))
        Me.chkStatRowProfile.Visible = CType(resources.GetObject("chkStatRowProfile.Visible"), Boolean)
        '
        'chkStatColumnProfile
        '
        Me.chkStatColumnProfile.AccessibleDescription = resources.GetString("chkStatColumnProfile.AccessibleDescription")
        Me.chkStatColumnProfile.AccessibleName = resources.GetString("chkStatColumnProfile.AccessibleName")
        Me.chkStatColumnProfile.Anchor = CType(resources.GetObject("chkStatColumnProfile.Anchor"), System.Windows.Forms.AnchorStyles)
    End Sub
#End Region

End Class
