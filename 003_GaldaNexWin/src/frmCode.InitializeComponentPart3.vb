Option Strict Off
Option Explicit On 

Imports VB = Microsoft.VisualBasic
Imports System.io

Partial Public Class frmCode
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCode))
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.AutoScrollMargin = CType(resources.GetObject("UltraExplorerBarContainerControl2.AutoScrollMargin"), System.Drawing.Size)
        Me.UltraExplorerBarContainerControl2.AutoScrollMinSize = CType(resources.GetObject("UltraExplorerBarContainerControl2.AutoScrollMinSize"), System.Drawing.Size)
        Me.UltraExplorerBarContainerControl2.BackgroundImage = CType(resources.GetObject("UltraExplorerBarContainerControl2.BackgroundImage"), System.Drawing.Image)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.tabNum2Cat)
        Me.UltraExplorerBarContainerControl2.Dock = CType(resources.GetObject("UltraExplorerBarContainerControl2.Dock"), System.Windows.Forms.DockStyle)
        Me.UltraExplorerBarContainerControl2.Enabled = CType(resources.GetObject("UltraExplorerBarContainerControl2.Enabled"), Boolean)
        Me.UltraExplorerBarContainerControl2.Font = CType(resources.GetObject("UltraExplorerBarContainerControl2.Font"), System.Drawing.Font)
        Me.UltraExplorerBarContainerControl2.ImeMode = CType(resources.GetObject("UltraExplorerBarContainerControl2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.UltraExplorerBarContainerControl2.Location = CType(resources.GetObject("UltraExplorerBarContainerControl2.Location"), System.Drawing.Point)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.RightToLeft = CType(resources.GetObject("UltraExplorerBarContainerControl2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.UltraExplorerBarContainerControl2.Size = CType(resources.GetObject("UltraExplorerBarContainerControl2.Size"), System.Drawing.Size)
        Me.UltraExplorerBarContainerControl2.TabIndex = CType(resources.GetObject("UltraExplorerBarContainerControl2.TabIndex"), Integer)
        Me.UltraExplorerBarContainerControl2.Text = resources.GetString("UltraExplorerBarContainerControl2.Text")
        Me.UltraExplorerBarContainerControl2.Visible = CType(resources.GetObject("UltraExplorerBarContainerControl2.Visible"), Boolean)
        '
        'tabNum2Cat
        '
        Me.tabNum2Cat.AccessibleDescription = resources.GetString("tabNum2Cat.AccessibleDescription")
        Me.tabNum2Cat.AccessibleName = resources.GetString("tabNum2Cat.AccessibleName")
        Me.tabNum2Cat.Alignment = CType(resources.GetObject("tabNum2Cat.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabNum2Cat.Anchor = CType(resources.GetObject("tabNum2Cat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabNum2Cat.Appearance = CType(resources.GetObject("tabNum2Cat.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabNum2Cat.BackgroundImage = CType(resources.GetObject("tabNum2Cat.BackgroundImage"), System.Drawing.Image)
        Me.tabNum2Cat.Controls.Add(Me.tbpNum2CatCutPoint)
        Me.tabNum2Cat.Controls.Add(Me.tbpNum2CatEqualCount)
        Me.tabNum2Cat.Controls.Add(Me.tbpNum2CatEqualRange)
        Me.tabNum2Cat.Controls.Add(Me.tbpNum2CatSingleValue)
        Me.tabNum2Cat.Dock = CType(resources.GetObject("tabNum2Cat.Dock"), System.Windows.Forms.DockStyle)
        Me.tabNum2Cat.Enabled = CType(resources.GetObject("tabNum2Cat.Enabled"), Boolean)
        Me.tabNum2Cat.Font = CType(resources.GetObject("tabNum2Cat.Font"), System.Drawing.Font)
        Me.tabNum2Cat.ImeMode = CType(resources.GetObject("tabNum2Cat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabNum2Cat.ItemSize = CType(resources.GetObject("tabNum2Cat.ItemSize"), System.Drawing.Size)
        Me.tabNum2Cat.Location = CType(resources.GetObject("tabNum2Cat.Location"), System.Drawing.Point)
        Me.tabNum2Cat.Name = "tabNum2Cat"
        Me.tabNum2Cat.Padding = CType(resources.GetObject("tabNum2Cat.Padding"), System.Drawing.Point)
        Me.tabNum2Cat.RightToLeft = CType(resources.GetObject("tabNum2Cat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabNum2Cat.SelectedIndex = 0
        Me.tabNum2Cat.ShowToolTips = CType(resources.GetObject("tabNum2Cat.ShowToolTips"), Boolean)
        Me.tabNum2Cat.Size = CType(resources.GetObject("tabNum2Cat.Size"), System.Drawing.Size)
        Me.tabNum2Cat.TabIndex = CType(resources.GetObject("tabNum2Cat.TabIndex"), Integer)
        Me.tabNum2Cat.Text = resources.GetString("tabNum2Cat.Text")
        Me.tabNum2Cat.Visible = CType(resources.GetObject("tabNum2Cat.Visible"), Boolean)
        '
        'tbpNum2CatCutPoint
        '
        Me.tbpNum2CatCutPoint.AccessibleDescription = resources.GetString("tbpNum2CatCutPoint.AccessibleDescription")
        Me.tbpNum2CatCutPoint.AccessibleName = resources.GetString("tbpNum2CatCutPoint.AccessibleName")
        Me.tbpNum2CatCutPoint.Anchor = CType(resources.GetObject("tbpNum2CatCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpNum2CatCutPoint.AutoScroll = CType(resources.GetObject("tbpNum2CatCutPoint.AutoScroll"), Boolean)
        Me.tbpNum2CatCutPoint.AutoScrollMargin = CType(resources.GetObject("tbpNum2CatCutPoint.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpNum2CatCutPoint.AutoScrollMinSize = CType(resources.GetObject("tbpNum2CatCutPoint.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpNum2CatCutPoint.BackgroundImage = CType(resources.GetObject("tbpNum2CatCutPoint.BackgroundImage"), System.Drawing.Image)
        Me.tbpNum2CatCutPoint.Controls.Add(Me.lblCutPoint)
        Me.tbpNum2CatCutPoint.Controls.Add(Me.cmdNum2CatRemoveCutPoint)
        Me.tbpNum2CatCutPoint.Controls.Add(Me.cmdNum2CatChangeCutPoint)
        Me.tbpNum2CatCutPoint.Controls.Add(Me.txtNum2CatCutPoint)
        Me.tbpNum2CatCutPoint.Controls.Add(Me.lstNum2CatCutPoint)
        Me.tbpNum2CatCutPoint.Controls.Add(Me.cmdNum2CatAddCutPoint)
        Me.tbpNum2CatCutPoint.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbpNum2CatCutPoint.Dock = CType(resources.GetObject("tbpNum2CatCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpNum2CatCutPoint.Enabled = CType(resources.GetObject("tbpNum2CatCutPoint.Enabled"), Boolean)
        Me.tbpNum2CatCutPoint.Font = CType(resources.GetObject("tbpNum2CatCutPoint.Font"), System.Drawing.Font)
        Me.tbpNum2CatCutPoint.ImageIndex = CType(resources.GetObject("tbpNum2CatCutPoint.ImageIndex"), Integer)
        Me.tbpNum2CatCutPoint.ImeMode = CType(resources.GetObject("tbpNum2CatCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpNum2CatCutPoint.Location = CType(resources.GetObject("tbpNum2CatCutPoint.Location"), System.Drawing.Point)
        Me.tbpNum2CatCutPoint.Name = "tbpNum2CatCutPoint"
        Me.tbpNum2CatCutPoint.RightToLeft = CType(resources.GetObject("tbpNum2CatCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpNum2CatCutPoint.Size = CType(resources.GetObject("tbpNum2CatCutPoint.Size"), System.Drawing.Size)
        Me.tbpNum2CatCutPoint.TabIndex = CType(resources.GetObject("tbpNum2CatCutPoint.TabIndex"), Integer)
        Me.tbpNum2CatCutPoint.Text = resources.GetString("tbpNum2CatCutPoint.Text")
        Me.tbpNum2CatCutPoint.ToolTipText = resources.GetString("tbpNum2CatCutPoint.ToolTipText")
        Me.tbpNum2CatCutPoint.Visible = CType(resources.GetObject("tbpNum2CatCutPoint.Visible"), Boolean)
        '
        'lblCutPoint
        '
        Me.lblCutPoint.AccessibleDescription = resources.GetString("lblCutPoint.AccessibleDescription")
        Me.lblCutPoint.AccessibleName = resources.GetString("lblCutPoint.AccessibleName")
        Me.lblCutPoint.Anchor = CType(resources.GetObject("lblCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCutPoint.AutoSize = CType(resources.GetObject("lblCutPoint.AutoSize"), Boolean)
        Me.lblCutPoint.Dock = CType(resources.GetObject("lblCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCutPoint.Enabled = CType(resources.GetObject("lblCutPoint.Enabled"), Boolean)
        Me.lblCutPoint.Font = CType(resources.GetObject("lblCutPoint.Font"), System.Drawing.Font)
        Me.lblCutPoint.Image = CType(resources.GetObject("lblCutPoint.Image"), System.Drawing.Image)
        Me.lblCutPoint.ImageAlign = CType(resources.GetObject("lblCutPoint.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCutPoint.ImageIndex = CType(resources.GetObject("lblCutPoint.ImageIndex"), Integer)
        Me.lblCutPoint.ImeMode = CType(resources.GetObject("lblCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCutPoint.Location = CType(resources.GetObject("lblCutPoint.Location"), System.Drawing.Point)
        Me.lblCutPoint.Name = "lblCutPoint"
        Me.lblCutPoint.RightToLeft = CType(resources.GetObject("lblCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCutPoint.Size = CType(resources.GetObject("lblCutPoint.Size"), System.Drawing.Size)
        Me.lblCutPoint.TabIndex = CType(resources.GetObject("lblCutPoint.TabIndex"), Integer)
        Me.lblCutPoint.Text = resources.GetString("lblCutPoint.Text")
        Me.lblCutPoint.TextAlign = CType(resources.GetObject("lblCutPoint.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCutPoint.Visible = CType(resources.GetObject("lblCutPoint.Visible"), Boolean)
        '
        'cmdNum2CatRemoveCutPoint
        '
        Me.cmdNum2CatRemoveCutPoint.AccessibleDescription = resources.GetString("cmdNum2CatRemoveCutPoint.AccessibleDescription")
        Me.cmdNum2CatRemoveCutPoint.AccessibleName = resources.GetString("cmdNum2CatRemoveCutPoint.AccessibleName")
        Me.cmdNum2CatRemoveCutPoint.Anchor = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdNum2CatRemoveCutPoint.BackgroundImage = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.BackgroundImage"), System.Drawing.Image)
        Me.cmdNum2CatRemoveCutPoint.Dock = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdNum2CatRemoveCutPoint.Enabled = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Enabled"), Boolean)
        Me.cmdNum2CatRemoveCutPoint.FlatStyle = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdNum2CatRemoveCutPoint.Font = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Font"), System.Drawing.Font)
        Me.cmdNum2CatRemoveCutPoint.Image = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Image"), System.Drawing.Image)
        Me.cmdNum2CatRemoveCutPoint.ImageAlign = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdNum2CatRemoveCutPoint.ImageIndex = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.ImageIndex"), Integer)
        Me.cmdNum2CatRemoveCutPoint.ImeMode = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdNum2CatRemoveCutPoint.Location = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Location"), System.Drawing.Point)
        Me.cmdNum2CatRemoveCutPoint.Name = "cmdNum2CatRemoveCutPoint"
        Me.cmdNum2CatRemoveCutPoint.RightToLeft = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdNum2CatRemoveCutPoint.Size = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Size"), System.Drawing.Size)
        Me.cmdNum2CatRemoveCutPoint.TabIndex = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.TabIndex"), Integer)
        Me.cmdNum2CatRemoveCutPoint.Text = resources.GetString("cmdNum2CatRemoveCutPoint.Text")
        Me.cmdNum2CatRemoveCutPoint.TextAlign = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdNum2CatRemoveCutPoint.Visible = CType(resources.GetObject("cmdNum2CatRemoveCutPoint.Visible"), Boolean)
        '
        'cmdNum2CatChangeCutPoint
        '
        Me.cmdNum2CatChangeCutPoint.AccessibleDescription = resources.GetString("cmdNum2CatChangeCutPoint.AccessibleDescription")
        Me.cmdNum2CatChangeCutPoint.AccessibleName = resources.GetString("cmdNum2CatChangeCutPoint.AccessibleName")
        Me.cmdNum2CatChangeCutPoint.Anchor = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdNum2CatChangeCutPoint.BackgroundImage = CType(resources.GetObject("cmdNum2CatChangeCutPoint.BackgroundImage"), System.Drawing.Image)
        Me.cmdNum2CatChangeCutPoint.Dock = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdNum2CatChangeCutPoint.Enabled = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Enabled"), Boolean)
        Me.cmdNum2CatChangeCutPoint.FlatStyle = CType(resources.GetObject("cmdNum2CatChangeCutPoint.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdNum2CatChangeCutPoint.Font = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Font"), System.Drawing.Font)
        Me.cmdNum2CatChangeCutPoint.Image = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Image"), System.Drawing.Image)
        Me.cmdNum2CatChangeCutPoint.ImageAlign = CType(resources.GetObject("cmdNum2CatChangeCutPoint.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdNum2CatChangeCutPoint.ImageIndex = CType(resources.GetObject("cmdNum2CatChangeCutPoint.ImageIndex"), Integer)
        Me.cmdNum2CatChangeCutPoint.ImeMode = CType(resources.GetObject("cmdNum2CatChangeCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdNum2CatChangeCutPoint.Location = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Location"), System.Drawing.Point)
        Me.cmdNum2CatChangeCutPoint.Name = "cmdNum2CatChangeCutPoint"
        Me.cmdNum2CatChangeCutPoint.RightToLeft = CType(resources.GetObject("cmdNum2CatChangeCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdNum2CatChangeCutPoint.Size = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Size"), System.Drawing.Size)
        Me.cmdNum2CatChangeCutPoint.TabIndex = CType(resources.GetObject("cmdNum2CatChangeCutPoint.TabIndex"), Integer)
        Me.cmdNum2CatChangeCutPoint.Text = resources.GetString("cmdNum2CatChangeCutPoint.Text")
        Me.cmdNum2CatChangeCutPoint.TextAlign = CType(resources.GetObject("cmdNum2CatChangeCutPoint.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdNum2CatChangeCutPoint.Visible = CType(resources.GetObject("cmdNum2CatChangeCutPoint.Visible"), Boolean)
        '
        'txtNum2CatCutPoint
        '
        Me.txtNum2CatCutPoint.AccessibleDescription = resources.GetString("txtNum2CatCutPoint.AccessibleDescription")
        Me.txtNum2CatCutPoint.AccessibleName = resources.GetString("txtNum2CatCutPoint.AccessibleName")
        Me.txtNum2CatCutPoint.Anchor = CType(resources.GetObject("txtNum2CatCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNum2CatCutPoint.AutoSize = CType(resources.GetObject("txtNum2CatCutPoint.AutoSize"), Boolean)
        Me.txtNum2CatCutPoint.BackgroundImage = CType(resources.GetObject("txtNum2CatCutPoint.BackgroundImage"), System.Drawing.Image)
        Me.txtNum2CatCutPoint.Dock = CType(resources.GetObject("txtNum2CatCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNum2CatCutPoint.Enabled = CType(resources.GetObject("txtNum2CatCutPoint.Enabled"), Boolean)
        Me.txtNum2CatCutPoint.Font = CType(resources.GetObject("txtNum2CatCutPoint.Font"), System.Drawing.Font)
        Me.txtNum2CatCutPoint.ImeMode = CType(resources.GetObject("txtNum2CatCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNum2CatCutPoint.Location = CType(resources.GetObject("txtNum2CatCutPoint.Location"), System.Drawing.Point)
        Me.txtNum2CatCutPoint.MaxLength = CType(resources.GetObject("txtNum2CatCutPoint.MaxLength"), Integer)
        Me.txtNum2CatCutPoint.Multiline = CType(resources.GetObject("txtNum2CatCutPoint.Multiline"), Boolean)
        Me.txtNum2CatCutPoint.Name = "txtNum2CatCutPoint"
        Me.txtNum2CatCutPoint.PasswordChar = CType(resources.GetObject("txtNum2CatCutPoint.PasswordChar"), Char)
        Me.txtNum2CatCutPoint.RightToLeft = CType(resources.GetObject("txtNum2CatCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNum2CatCutPoint.ScrollBars = CType(resources.GetObject("txtNum2CatCutPoint.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNum2CatCutPoint.Size = CType(resources.GetObject("txtNum2CatCutPoint.Size"), System.Drawing.Size)
        Me.txtNum2CatCutPoint.TabIndex = CType(resources.GetObject("txtNum2CatCutPoint.TabIndex"), Integer)
        Me.txtNum2CatCutPoint.Text = resources.GetString("txtNum2CatCutPoint.Text")
        Me.txtNum2CatCutPoint.TextAlign = CType(resources.GetObject("txtNum2CatCutPoint.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNum2CatCutPoint.Visible = CType(resources.GetObject("txtNum2CatCutPoint.Visible"), Boolean)
        Me.txtNum2CatCutPoint.WordWrap = CType(resources.GetObject("txtNum2CatCutPoint.WordWrap"), Boolean)
        '
        'lstNum2CatCutPoint
        '
        Me.lstNum2CatCutPoint.AccessibleDescription = resources.GetString("lstNum2CatCutPoint.AccessibleDescription")
        Me.lstNum2CatCutPoint.AccessibleName = resources.GetString("lstNum2CatCutPoint.AccessibleName")
        Me.lstNum2CatCutPoint.Anchor = CType(resources.GetObject("lstNum2CatCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstNum2CatCutPoint.BackgroundImage = CType(resources.GetObject("lstNum2CatCutPoint.BackgroundImage"), System.Drawing.Image)
        Me.lstNum2CatCutPoint.ColumnWidth = CType(resources.GetObject("lstNum2CatCutPoint.ColumnWidth"), Integer)
        Me.lstNum2CatCutPoint.Dock = CType(resources.GetObject("lstNum2CatCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.lstNum2CatCutPoint.Enabled = CType(resources.GetObject("lstNum2CatCutPoint.Enabled"), Boolean)
        Me.lstNum2CatCutPoint.Font = CType(resources.GetObject("lstNum2CatCutPoint.Font"), System.Drawing.Font)
        Me.lstNum2CatCutPoint.HorizontalExtent = CType(resources.GetObject("lstNum2CatCutPoint.HorizontalExtent"), Integer)
        Me.lstNum2CatCutPoint.HorizontalScrollbar = CType(resources.GetObject("lstNum2CatCutPoint.HorizontalScrollbar"), Boolean)
        Me.lstNum2CatCutPoint.ImeMode = CType(resources.GetObject("lstNum2CatCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstNum2CatCutPoint.IntegralHeight = CType(resources.GetObject("lstNum2CatCutPoint.IntegralHeight"), Boolean)
        Me.lstNum2CatCutPoint.ItemHeight = CType(resources.GetObject("lstNum2CatCutPoint.ItemHeight"), Integer)
        Me.lstNum2CatCutPoint.Location = CType(resources.GetObject("lstNum2CatCutPoint.Location"), System.Drawing.Point)
        Me.lstNum2CatCutPoint.Name = "lstNum2CatCutPoint"
        Me.lstNum2CatCutPoint.RightToLeft = CType(resources.GetObject("lstNum2CatCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstNum2CatCutPoint.ScrollAlwaysVisible = CType(resources.GetObject("lstNum2CatCutPoint.ScrollAlwaysVisible"), Boolean)
        Me.lstNum2CatCutPoint.Size = CType(resources.GetObject("lstNum2CatCutPoint.Size"), System.Drawing.Size)
        Me.lstNum2CatCutPoint.TabIndex = CType(resources.GetObject("lstNum2CatCutPoint.TabIndex"), Integer)
        Me.lstNum2CatCutPoint.Visible = CType(resources.GetObject("lstNum2CatCutPoint.Visible"), Boolean)
        '
        'cmdNum2CatAddCutPoint
        '
        Me.cmdNum2CatAddCutPoint.AccessibleDescription = resources.GetString("cmdNum2CatAddCutPoint.AccessibleDescription")
        Me.cmdNum2CatAddCutPoint.AccessibleName = resources.GetString("cmdNum2CatAddCutPoint.AccessibleName")
        Me.cmdNum2CatAddCutPoint.Anchor = CType(resources.GetObject("cmdNum2CatAddCutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdNum2CatAddCutPoint.BackgroundImage = CType(resources.GetObject("cmdNum2CatAddCutPoint.BackgroundImage"), System.Drawing.Image)
        Me.cmdNum2CatAddCutPoint.Dock = CType(resources.GetObject("cmdNum2CatAddCutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdNum2CatAddCutPoint.Enabled = CType(resources.GetObject("cmdNum2CatAddCutPoint.Enabled"), Boolean)
        Me.cmdNum2CatAddCutPoint.FlatStyle = CType(resources.GetObject("cmdNum2CatAddCutPoint.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdNum2CatAddCutPoint.Font = CType(resources.GetObject("cmdNum2CatAddCutPoint.Font"), System.Drawing.Font)
        Me.cmdNum2CatAddCutPoint.Image = CType(resources.GetObject("cmdNum2CatAddCutPoint.Image"), System.Drawing.Image)
        Me.cmdNum2CatAddCutPoint.ImageAlign = CType(resources.GetObject("cmdNum2CatAddCutPoint.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdNum2CatAddCutPoint.ImageIndex = CType(resources.GetObject("cmdNum2CatAddCutPoint.ImageIndex"), Integer)
        Me.cmdNum2CatAddCutPoint.ImeMode = CType(resources.GetObject("cmdNum2CatAddCutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdNum2CatAddCutPoint.Location = CType(resources.GetObject("cmdNum2CatAddCutPoint.Location"), System.Drawing.Point)
        Me.cmdNum2CatAddCutPoint.Name = "cmdNum2CatAddCutPoint"
        Me.cmdNum2CatAddCutPoint.RightToLeft = CType(resources.GetObject("cmdNum2CatAddCutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdNum2CatAddCutPoint.Size = CType(resources.GetObject("cmdNum2CatAddCutPoint.Size"), System.Drawing.Size)
        Me.cmdNum2CatAddCutPoint.TabIndex = CType(resources.GetObject("cmdNum2CatAddCutPoint.TabIndex"), Integer)
        Me.cmdNum2CatAddCutPoint.Text = resources.GetString("cmdNum2CatAddCutPoint.Text")
        Me.cmdNum2CatAddCutPoint.TextAlign = CType(resources.GetObject("cmdNum2CatAddCutPoint.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdNum2CatAddCutPoint.Visible = CType(resources.GetObject("cmdNum2CatAddCutPoint.Visible"), Boolean)
        '
        'tbpNum2CatEqualCount
        '
        Me.tbpNum2CatEqualCount.AccessibleDescription = resources.GetString("tbpNum2CatEqualCount.AccessibleDescription")
        Me.tbpNum2CatEqualCount.AccessibleName = resources.GetString("tbpNum2CatEqualCount.AccessibleName")
        Me.tbpNum2CatEqualCount.Anchor = CType(resources.GetObject("tbpNum2CatEqualCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpNum2CatEqualCount.AutoScroll = CType(resources.GetObject("tbpNum2CatEqualCount.AutoScroll"), Boolean)
        Me.tbpNum2CatEqualCount.AutoScrollMargin = CType(resources.GetObject("tbpNum2CatEqualCount.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpNum2CatEqualCount.AutoScrollMinSize = CType(resources.GetObject("tbpNum2CatEqualCount.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpNum2CatEqualCount.BackgroundImage = CType(resources.GetObject("tbpNum2CatEqualCount.BackgroundImage"), System.Drawing.Image)
        Me.tbpNum2CatEqualCount.Controls.Add(Me.lblEqualCount)
        Me.tbpNum2CatEqualCount.Controls.Add(Me.txtNum2CatEqualCount)
        Me.tbpNum2CatEqualCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbpNum2CatEqualCount.Dock = CType(resources.GetObject("tbpNum2CatEqualCount.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpNum2CatEqualCount.Enabled = CType(resources.GetObject("tbpNum2CatEqualCount.Enabled"), Boolean)
        Me.tbpNum2CatEqualCount.Font = CType(resources.GetObject("tbpNum2CatEqualCount.Font"), System.Drawing.Font)
        Me.tbpNum2CatEqualCount.ImageIndex = CType(resources.GetObject("tbpNum2CatEqualCount.ImageIndex"), Integer)
        Me.tbpNum2CatEqualCount.ImeMode = CType(resources.GetObject("tbpNum2CatEqualCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpNum2CatEqualCount.Location = CType(resources.GetObject("tbpNum2CatEqualCount.Location"), System.Drawing.Point)
        Me.tbpNum2CatEqualCount.Name = "tbpNum2CatEqualCount"
        Me.tbpNum2CatEqualCount.RightToLeft = CType(resources.GetObject("tbpNum2CatEqualCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpNum2CatEqualCount.Size = CType(resources.GetObject("tbpNum2CatEqualCount.Size"), System.Drawing.Size)
        Me.tbpNum2CatEqualCount.TabIndex = CType(resources.GetObject("tbpNum2CatEqualCount.TabIndex"), Integer)
        Me.tbpNum2CatEqualCount.Text = resources.GetString("tbpNum2CatEqualCount.Text")
        Me.tbpNum2CatEqualCount.ToolTipText = resources.GetString("tbpNum2CatEqualCount.ToolTipText")
        Me.tbpNum2CatEqualCount.Visible = CType(resources.GetObject("tbpNum2CatEqualCount.Visible"), Boolean)
        '
        'lblEqualCount
        '
        Me.lblEqualCount.AccessibleDescription = resources.GetString("lblEqualCount.AccessibleDescription")
        Me.lblEqualCount.AccessibleName = resources.GetString("lblEqualCount.AccessibleName")
        Me.lblEqualCount.Anchor = CType(resources.GetObject("lblEqualCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEqualCount.AutoSize = CType(resources.GetObject("lblEqualCount.AutoSize"), Boolean)
        Me.lblEqualCount.Dock = CType(resources.GetObject("lblEqualCount.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEqualCount.Enabled = CType(resources.GetObject("lblEqualCount.Enabled"), Boolean)
        Me.lblEqualCount.Font = CType(resources.GetObject("lblEqualCount.Font"), System.Drawing.Font)
        Me.lblEqualCount.Image = CType(resources.GetObject("lblEqualCount.Image"), System.Drawing.Image)
        Me.lblEqualCount.ImageAlign = CType(resources.GetObject("lblEqualCount.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEqualCount.ImageIndex = CType(resources.GetObject("lblEqualCount.ImageIndex"), Integer)
        Me.lblEqualCount.ImeMode = CType(resources.GetObject("lblEqualCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEqualCount.Location = CType(resources.GetObject("lblEqualCount.Location"), System.Drawing.Point)
        Me.lblEqualCount.Name = "lblEqualCount"
        Me.lblEqualCount.RightToLeft = CType(resources.GetObject("lblEqualCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEqualCount.Size = CType(resources.GetObject("lblEqualCount.Size"), System.Drawing.Size)
        Me.lblEqualCount.TabIndex = CType(resources.GetObject("lblEqualCount.TabIndex"), Integer)
        Me.lblEqualCount.Text = resources.GetString("lblEqualCount.Text")
        Me.lblEqualCount.TextAlign = CType(resources.GetObject("lblEqualCount.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblEqualCount.Visible = CType(resources.GetObject("lblEqualCount.Visible"), Boolean)
        '
        'txtNum2CatEqualCount
        '
        Me.txtNum2CatEqualCount.AccessibleDescription = resources.GetString("txtNum2CatEqualCount.AccessibleDescription")
        Me.txtNum2CatEqualCount.AccessibleName = resources.GetString("txtNum2CatEqualCount.AccessibleName")
        Me.txtNum2CatEqualCount.Anchor = CType(resources.GetObject("txtNum2CatEqualCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNum2CatEqualCount.AutoSize = CType(resources.GetObject("txtNum2CatEqualCount.AutoSize"), Boolean)
        Me.txtNum2CatEqualCount.BackgroundImage = CType(resources.GetObject("txtNum2CatEqualCount.BackgroundImage"), System.Drawing.Image)
        Me.txtNum2CatEqualCount.Dock = CType(resources.GetObject("txtNum2CatEqualCount.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNum2CatEqualCount.Enabled = CType(resources.GetObject("txtNum2CatEqualCount.Enabled"), Boolean)
        Me.txtNum2CatEqualCount.Font = CType(resources.GetObject("txtNum2CatEqualCount.Font"), System.Drawing.Font)
        Me.txtNum2CatEqualCount.ImeMode = CType(resources.GetObject("txtNum2CatEqualCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNum2CatEqualCount.Location = CType(resources.GetObject("txtNum2CatEqualCount.Location"), System.Drawing.Point)
        Me.txtNum2CatEqualCount.MaxLength = CType(resources.GetObject("txtNum2CatEqualCount.MaxLength"), Integer)
        Me.txtNum2CatEqualCount.Multiline = CType(resources.GetObject("txtNum2CatEqualCount.Multiline"), Boolean)
        Me.txtNum2CatEqualCount.Name = "txtNum2CatEqualCount"
        Me.txtNum2CatEqualCount.PasswordChar = CType(resources.GetObject("txtNum2CatEqualCount.PasswordChar"), Char)
        Me.txtNum2CatEqualCount.RightToLeft = CType(resources.GetObject("txtNum2CatEqualCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNum2CatEqualCount.ScrollBars = CType(resources.GetObject("txtNum2CatEqualCount.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNum2CatEqualCount.Size = CType(resources.GetObject("txtNum2CatEqualCount.Size"), System.Drawing.Size)
        Me.txtNum2CatEqualCount.TabIndex = CType(resources.GetObject("txtNum2CatEqualCount.TabIndex"), Integer)
        Me.txtNum2CatEqualCount.Text = resources.GetString("txtNum2CatEqualCount.Text")
        Me.txtNum2CatEqualCount.TextAlign = CType(resources.GetObject("txtNum2CatEqualCount.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNum2CatEqualCount.Visible = CType(resources.GetObject("txtNum2CatEqualCount.Visible"), Boolean)
        Me.txtNum2CatEqualCount.WordWrap = CType(resources.GetObject("txtNum2CatEqualCount.WordWrap"), Boolean)
        '
        'tbpNum2CatEqualRange
        '
        Me.tbpNum2CatEqualRange.AccessibleDescription = resources.GetString("tbpNum2CatEqualRange.AccessibleDescription")
        Me.tbpNum2CatEqualRange.AccessibleName = resources.GetString("tbpNum2CatEqualRange.AccessibleName")
        Me.tbpNum2CatEqualRange.Anchor = CType(resources.GetObject("tbpNum2CatEqualRange.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpNum2CatEqualRange.AutoScroll = CType(resources.GetObject("tbpNum2CatEqualRange.AutoScroll"), Boolean)
        Me.tbpNum2CatEqualRange.AutoScrollMargin = CType(resources.GetObject("tbpNum2CatEqualRange.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpNum2CatEqualRange.AutoScrollMinSize = CType(resources.GetObject("tbpNum2CatEqualRange.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpNum2CatEqualRange.BackgroundImage = CType(resources.GetObject("tbpNum2CatEqualRange.BackgroundImage"), System.Drawing.Image)
        Me.tbpNum2CatEqualRange.Controls.Add(Me.lblEqualRange)
        Me.tbpNum2CatEqualRange.Controls.Add(Me.txtNum2CatEqualRange)
        Me.tbpNum2CatEqualRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbpNum2CatEqualRange.Dock = CType(resources.GetObject("tbpNum2CatEqualRange.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpNum2CatEqualRange.Enabled = CType(resources.GetObject("tbpNum2CatEqualRange.Enabled"), Boolean)
        Me.tbpNum2CatEqualRange.Font = CType(resources.GetObject("tbpNum2CatEqualRange.Font"), System.Drawing.Font)
        Me.tbpNum2CatEqualRange.ImageIndex = CType(resources.GetObject("tbpNum2CatEqualRange.ImageIndex"), Integer)
        Me.tbpNum2CatEqualRange.ImeMode = CType(resources.GetObject("tbpNum2CatEqualRange.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpNum2CatEqualRange.Location = CType(resources.GetObject("tbpNum2CatEqualRange.Location"), System.Drawing.Point)
        Me.tbpNum2CatEqualRange.Name = "tbpNum2CatEqualRange"
        Me.tbpNum2CatEqualRange.RightToLeft = CType(resources.GetObject("tbpNum2CatEqualRange.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpNum2CatEqualRange.Size = CType(resources.GetObject("tbpNum2CatEqualRange.Size"), System.Drawing.Size)
        Me.tbpNum2CatEqualRange.TabIndex = CType(resources.GetObject("tbpNum2CatEqualRange.TabIndex"), Integer)
        Me.tbpNum2CatEqualRange.Text = resources.GetString("tbpNum2CatEqualRange.Text")
        Me.tbpNum2CatEqualRange.ToolTipText = resources.GetString("tbpNum2CatEqualRange.ToolTipText")
        Me.tbpNum2CatEqualRange.Visible = CType(resources.GetObject("tbpNum2CatEqualRange.Visible"), Boolean)
        '
        'lblEqualRange
        '
        Me.lblEqualRange.AccessibleDescription = resources.GetString("lblEqualRange.AccessibleDescription")
        Me.lblEqualRange.AccessibleName = resources.GetString("lblEqualRange.AccessibleName")
        Me.lblEqualRange.Anchor = CType(resources.GetObject("lblEqualRange.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEqualRange.AutoSize = CType(resources.GetObject("lblEqualRange.AutoSize"), Boolean)
        Me.lblEqualRange.Dock = CType(resources.GetObject("lblEqualRange.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEqualRange.Enabled = CType(resources.GetObject("lblEqualRange.Enabled"), Boolean)
        Me.lblEqualRange.Font = CType(resources.GetObject("lblEqualRange.Font"), System.Drawing.Font)
        Me.lblEqualRange.Image = CType(resources.GetObject("lblEqualRange.Image"), System.Drawing.Image)
        Me.lblEqualRange.ImageAlign = CType(resources.GetObject("lblEqualRange.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEqualRange.ImageIndex = CType(resources.GetObject("lblEqualRange.ImageIndex"), Integer)
        Me.lblEqualRange.ImeMode = CType(resources.GetObject("lblEqualRange.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEqualRange.Location = CType(resources.GetObject("lblEqualRange.Location"), System.Drawing.Point)
        Me.lblEqualRange.Name = "lblEqualRange"
        Me.lblEqualRange.RightToLeft = CType(resources.GetObject("lblEqualRange.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEqualRange.Size = CType(resources.GetObject("lblEqualRange.Size"), System.Drawing.Size)
        Me.lblEqualRange.TabIndex = CType(resources.GetObject("lblEqualRange.TabIndex"), Integer)
        Me.lblEqualRange.Text = resources.GetString("lblEqualRange.Text")
        Me.lblEqualRange.TextAlign = CType(resources.GetObject("lblEqualRange.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblEqualRange.Visible = CType(resources.GetObject("lblEqualRange.Visible"), Boolean)
        '
        'txtNum2CatEqualRange
        '
        Me.txtNum2CatEqualRange.AccessibleDescription = resources.GetString("txtNum2CatEqualRange.AccessibleDescription")
        Me.txtNum2CatEqualRange.AccessibleName = resources.GetString("txtNum2CatEqualRange.AccessibleName")
        Me.txtNum2CatEqualRange.Anchor = CType(resources.GetObject("txtNum2CatEqualRange.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNum2CatEqualRange.AutoSize = CType(resources.GetObject("txtNum2CatEqualRange.AutoSize"), Boolean)
        Me.txtNum2CatEqualRange.BackgroundImage = CType(resources.GetObject("txtNum2CatEqualRange.BackgroundImage"), System.Drawing.Image)
        Me.txtNum2CatEqualRange.Dock = CType(resources.GetObject("txtNum2CatEqualRange.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNum2CatEqualRange.Enabled = CType(resources.GetObject("txtNum2CatEqualRange.Enabled"), Boolean)
        Me.txtNum2CatEqualRange.Font = CType(resources.GetObject("txtNum2CatEqualRange.Font"), System.Drawing.Font)
        Me.txtNum2CatEqualRange.ImeMode = CType(resources.GetObject("txtNum2CatEqualRange.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNum2CatEqualRange.Location = CType(resources.GetObject("txtNum2CatEqualRange.Location"), System.Drawing.Point)
        Me.txtNum2CatEqualRange.MaxLength = CType(resources.GetObject("txtNum2CatEqualRange.MaxLength"), Integer)
        Me.txtNum2CatEqualRange.Multiline = CType(resources.GetObject("txtNum2CatEqualRange.Multiline"), Boolean)
        Me.txtNum2CatEqualRange.Name = "txtNum2CatEqualRange"
        Me.txtNum2CatEqualRange.PasswordChar = CType(resources.GetObject("txtNum2CatEqualRange.PasswordChar"), Char)
        Me.txtNum2CatEqualRange.RightToLeft = CType(resources.GetObject("txtNum2CatEqualRange.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNum2CatEqualRange.ScrollBars = CType(resources.GetObject("txtNum2CatEqualRange.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNum2CatEqualRange.Size = CType(resources.GetObject("txtNum2CatEqualRange.Size"), System.Drawing.Size)
        Me.txtNum2CatEqualRange.TabIndex = CType(resources.GetObject("txtNum2CatEqualRange.TabIndex"), Integer)
        Me.txtNum2CatEqualRange.Text = resources.GetString("txtNum2CatEqualRange.Text")
        Me.txtNum2CatEqualRange.TextAlign = CType(resources.GetObject("txtNum2CatEqualRange.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNum2CatEqualRange.Visible = CType(resources.GetObject("txtNum2CatEqualRange.Visible"), Boolean)
        Me.txtNum2CatEqualRange.WordWrap = CType(resources.GetObject("txtNum2CatEqualRange.WordWrap"), Boolean)
        '
        'tbpNum2CatSingleValue
        '
        Me.tbpNum2CatSingleValue.AccessibleDescription = resources.GetString("tbpNum2CatSingleValue.AccessibleDescription")
        Me.tbpNum2CatSingleValue.AccessibleName = resources.GetString("tbpNum2CatSingleValue.AccessibleName")
        Me.tbpNum2CatSingleValue.Anchor = CType(resources.GetObject("tbpNum2CatSingleValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpNum2CatSingleValue.AutoScroll = CType(resources.GetObject("tbpNum2CatSingleValue.AutoScroll"), Boolean)
        Me.tbpNum2CatSingleValue.AutoScrollMargin = CType(resources.GetObject("tbpNum2CatSingleValue.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpNum2CatSingleValue.AutoScrollMinSize = CType(resources.GetObject("tbpNum2CatSingleValue.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpNum2CatSingleValue.BackgroundImage = CType(resources.GetObject("tbpNum2CatSingleValue.BackgroundImage"), System.Drawing.Image)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.lblNum2CatSingleValue)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.cmdNum2CatRemoveSingleValue)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.cmdNum2CatChangeSingleValue)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.txtNum2CatSingleValue)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.lstNum2CatSingleValue)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.cmdNum2CatAddSingleValue)
        Me.tbpNum2CatSingleValue.Controls.Add(Me.vsbNum2CatSingleValue)
        Me.tbpNum2CatSingleValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbpNum2CatSingleValue.Dock = CType(resources.GetObject("tbpNum2CatSingleValue.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpNum2CatSingleValue.Enabled = CType(resources.GetObject("tbpNum2CatSingleValue.Enabled"), Boolean)
        Me.tbpNum2CatSingleValue.Font = CType(resources.GetObject("tbpNum2CatSingleValue.Font"), System.Drawing.Font)
        Me.tbpNum2CatSingleValue.ImageIndex = CType(resources.GetObject("tbpNum2CatSingleValue.ImageIndex"), Integer)
        Me.tbpNum2CatSingleValue.ImeMode = CType(resources.GetObject("tbpNum2CatSingleValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpNum2CatSingleValue.Location = CType(resources.GetObject("tbpNum2CatSingleValue.Location"), System.Drawing.Point)
        Me.tbpNum2CatSingleValue.Name = "tbpNum2CatSingleValue"
        Me.tbpNum2CatSingleValue.RightToLeft = CType(resources.GetObject("tbpNum2CatSingleValue.RightToLeft"), System.Windows.Forms.RightToLeft)
    End Sub

#End Region
End Class
