Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports GaldaNex.Utils
Imports GaldaNex.Dte
Imports GaldaNex.Common
Imports GaldaNex.Common.Common
Imports GaldaNex.Dataset
Imports GaldaNex.IGaldaNexControls


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports GaldaNex.Alchemy

Imports FarPoint.Win
Imports FarPoint.Excel

Imports GaldaNex.Win.frmGeneral


Partial Public Class frmCode
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        'resources
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCode))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cmdOld2NewAddValue
        '
        Me.cmdOld2NewAddValue.Font = CType(resources.GetObject("cmdOld2NewAddValue.Font"), System.Drawing.Font)
        Me.cmdOld2NewAddValue.Image = CType(resources.GetObject("cmdOld2NewAddValue.Image"), System.Drawing.Image)
        Me.cmdOld2NewAddValue.ImageAlign = CType(resources.GetObject("cmdOld2NewAddValue.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOld2NewAddValue.ImageIndex = CType(resources.GetObject("cmdOld2NewAddValue.ImageIndex"), Integer)
        Me.cmdOld2NewAddValue.ImeMode = CType(resources.GetObject("cmdOld2NewAddValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOld2NewAddValue.Location = CType(resources.GetObject("cmdOld2NewAddValue.Location"), System.Drawing.Point)
        Me.cmdOld2NewAddValue.Name = "cmdOld2NewAddValue"
        Me.cmdOld2NewAddValue.RightToLeft = CType(resources.GetObject("cmdOld2NewAddValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOld2NewAddValue.Size = CType(resources.GetObject("cmdOld2NewAddValue.Size"), System.Drawing.Size)
        Me.cmdOld2NewAddValue.TabIndex = CType(resources.GetObject("cmdOld2NewAddValue.TabIndex"), Integer)
        Me.cmdOld2NewAddValue.Text = resources.GetString("cmdOld2NewAddValue.Text")
        Me.cmdOld2NewAddValue.TextAlign = CType(resources.GetObject("cmdOld2NewAddValue.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdOld2NewAddValue.Visible = CType(resources.GetObject("cmdOld2NewAddValue.Visible"), Boolean)
        '
        'lstOld2New
        '
        Me.lstOld2New.AccessibleDescription = resources.GetString("lstOld2New.AccessibleDescription")
        Me.lstOld2New.AccessibleName = resources.GetString("lstOld2New.AccessibleName")
        Me.lstOld2New.Anchor = CType(resources.GetObject("lstOld2New.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstOld2New.BackgroundImage = CType(resources.GetObject("lstOld2New.BackgroundImage"), System.Drawing.Image)
        Me.lstOld2New.ColumnWidth = CType(resources.GetObject("lstOld2New.ColumnWidth"), Integer)
        Me.lstOld2New.Dock = CType(resources.GetObject("lstOld2New.Dock"), System.Windows.Forms.DockStyle)
        Me.lstOld2New.Enabled = CType(resources.GetObject("lstOld2New.Enabled"), Boolean)
        Me.lstOld2New.Font = CType(resources.GetObject("lstOld2New.Font"), System.Drawing.Font)
        Me.lstOld2New.HorizontalExtent = CType(resources.GetObject("lstOld2New.HorizontalExtent"), Integer)
        Me.lstOld2New.HorizontalScrollbar = CType(resources.GetObject("lstOld2New.HorizontalScrollbar"), Boolean)
        Me.lstOld2New.ImeMode = CType(resources.GetObject("lstOld2New.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstOld2New.IntegralHeight = CType(resources.GetObject("lstOld2New.IntegralHeight"), Boolean)
        Me.lstOld2New.ItemHeight = CType(resources.GetObject("lstOld2New.ItemHeight"), Integer)
        Me.lstOld2New.Location = CType(resources.GetObject("lstOld2New.Location"), System.Drawing.Point)
        Me.lstOld2New.Name = "lstOld2New"
        Me.lstOld2New.RightToLeft = CType(resources.GetObject("lstOld2New.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstOld2New.ScrollAlwaysVisible = CType(resources.GetObject("lstOld2New.ScrollAlwaysVisible"), Boolean)
        Me.lstOld2New.Size = CType(resources.GetObject("lstOld2New.Size"), System.Drawing.Size)
        Me.lstOld2New.TabIndex = CType(resources.GetObject("lstOld2New.TabIndex"), Integer)
        Me.lstOld2New.Visible = CType(resources.GetObject("lstOld2New.Visible"), Boolean)
        '
        'txtOld2NewNewValue
        '
        Me.txtOld2NewNewValue.AccessibleDescription = resources.GetString("txtOld2NewNewValue.AccessibleDescription")
        Me.txtOld2NewNewValue.AccessibleName = resources.GetString("txtOld2NewNewValue.AccessibleName")
        Me.txtOld2NewNewValue.Anchor = CType(resources.GetObject("txtOld2NewNewValue.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtOld2NewNewValue.AutoSize = CType(resources.GetObject("txtOld2NewNewValue.AutoSize"), Boolean)
        Me.txtOld2NewNewValue.BackgroundImage = CType(resources.GetObject("txtOld2NewNewValue.BackgroundImage"), System.Drawing.Image)
        Me.txtOld2NewNewValue.Dock = CType(resources.GetObject("txtOld2NewNewValue.Dock"), System.Windows.Forms.DockStyle)
        Me.txtOld2NewNewValue.Enabled = CType(resources.GetObject("txtOld2NewNewValue.Enabled"), Boolean)
        Me.txtOld2NewNewValue.Font = CType(resources.GetObject("txtOld2NewNewValue.Font"), System.Drawing.Font)
        Me.txtOld2NewNewValue.ImeMode = CType(resources.GetObject("txtOld2NewNewValue.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtOld2NewNewValue.Location = CType(resources.GetObject("txtOld2NewNewValue.Location"), System.Drawing.Point)
        Me.txtOld2NewNewValue.MaxLength = CType(resources.GetObject("txtOld2NewNewValue.MaxLength"), Integer)
        Me.txtOld2NewNewValue.Multiline = CType(resources.GetObject("txtOld2NewNewValue.Multiline"), Boolean)
        Me.txtOld2NewNewValue.Name = "txtOld2NewNewValue"
        Me.txtOld2NewNewValue.PasswordChar = CType(resources.GetObject("txtOld2NewNewValue.PasswordChar"), Char)
        Me.txtOld2NewNewValue.RightToLeft = CType(resources.GetObject("txtOld2NewNewValue.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtOld2NewNewValue.ScrollBars = CType(resources.GetObject("txtOld2NewNewValue.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtOld2NewNewValue.Size = CType(resources.GetObject("txtOld2NewNewValue.Size"), System.Drawing.Size)
        Me.txtOld2NewNewValue.TabIndex = CType(resources.GetObject("txtOld2NewNewValue.TabIndex"), Integer)
        Me.txtOld2NewNewValue.Text = resources.GetString("txtOld2NewNewValue.Text")
        Me.txtOld2NewNewValue.TextAlign = CType(resources.GetObject("txtOld2NewNewValue.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtOld2NewNewValue.Visible = CType(resources.GetObject("txtOld2NewNewValue.Visible"), Boolean)
        Me.txtOld2NewNewValue.WordWrap = CType(resources.GetObject("txtOld2NewNewValue.WordWrap"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = resources.GetString("Label17.AccessibleDescription")
        Me.Label17.AccessibleName = resources.GetString("Label17.AccessibleName")
        Me.Label17.Anchor = CType(resources.GetObject("Label17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Dock = CType(resources.GetObject("Label17.Dock"), System.Windows.Forms.DockStyle)
        Me.Label17.Enabled = CType(resources.GetObject("Label17.Enabled"), Boolean)
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.ImageAlign = CType(resources.GetObject("Label17.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label17.ImageIndex = CType(resources.GetObject("Label17.ImageIndex"), Integer)
        Me.Label17.ImeMode = CType(resources.GetObject("Label17.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.Point)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = CType(resources.GetObject("Label17.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label17.Size = CType(resources.GetObject("Label17.Size"), System.Drawing.Size)
        Me.Label17.TabIndex = CType(resources.GetObject("Label17.TabIndex"), Integer)
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.TextAlign = CType(resources.GetObject("Label17.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label17.Visible = CType(resources.GetObject("Label17.Visible"), Boolean)
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = resources.GetString("Label18.AccessibleDescription")
        Me.Label18.AccessibleName = resources.GetString("Label18.AccessibleName")
        Me.Label18.Anchor = CType(resources.GetObject("Label18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = CType(resources.GetObject("Label18.AutoSize"), Boolean)
        Me.Label18.Dock = CType(resources.GetObject("Label18.Dock"), System.Windows.Forms.DockStyle)
        Me.Label18.Enabled = CType(resources.GetObject("Label18.Enabled"), Boolean)
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = CType(resources.GetObject("Label18.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label18.ImageIndex = CType(resources.GetObject("Label18.ImageIndex"), Integer)
        Me.Label18.ImeMode = CType(resources.GetObject("Label18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = CType(resources.GetObject("Label18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), Integer)
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = CType(resources.GetObject("Label18.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'vsbOld2New
        '
        Me.vsbOld2New.AccessibleDescription = resources.GetString("vsbOld2New.AccessibleDescription")
        Me.vsbOld2New.AccessibleName = resources.GetString("vsbOld2New.AccessibleName")
        Me.vsbOld2New.Anchor = CType(resources.GetObject("vsbOld2New.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbOld2New.BackgroundImage = CType(resources.GetObject("vsbOld2New.BackgroundImage"), System.Drawing.Image)
        Me.vsbOld2New.Dock = CType(resources.GetObject("vsbOld2New.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbOld2New.Enabled = CType(resources.GetObject("vsbOld2New.Enabled"), Boolean)
        Me.vsbOld2New.Font = CType(resources.GetObject("vsbOld2New.Font"), System.Drawing.Font)
        Me.vsbOld2New.ImeMode = CType(resources.GetObject("vsbOld2New.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbOld2New.Location = CType(resources.GetObject("vsbOld2New.Location"), System.Drawing.Point)
        Me.vsbOld2New.Maximum = 32767
        Me.vsbOld2New.Minimum = -32767
        Me.vsbOld2New.Name = "vsbOld2New"
        Me.vsbOld2New.RightToLeft = CType(resources.GetObject("vsbOld2New.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.vsbOld2New.Size = CType(resources.GetObject("vsbOld2New.Size"), System.Drawing.Size)
        Me.vsbOld2New.TabIndex = CType(resources.GetObject("vsbOld2New.TabIndex"), Integer)
        Me.vsbOld2New.Visible = CType(resources.GetObject("vsbOld2New.Visible"), Boolean)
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
        Me.lstVariable.Location = CType(resources.GetObject("lstVariable.Location"), System.Drawing.Point)
        Me.lstVariable.Name = "lstVariable"
        Me.lstVariable.RightToLeft = CType(resources.GetObject("lstVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable.ScrollAlwaysVisible"), Boolean)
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
        Me.tabOptions.Controls.Add(Me.tbpTransform)
        Me.tabOptions.Controls.Add(Me.tbpTargetCol)
        Me.tabOptions.Controls.Add(Me.tbpReport)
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
        'tbpTransform
        '
        Me.tbpTransform.AccessibleDescription = resources.GetString("tbpTransform.AccessibleDescription")
        Me.tbpTransform.AccessibleName = resources.GetString("tbpTransform.AccessibleName")
        Me.tbpTransform.Anchor = CType(resources.GetObject("tbpTransform.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpTransform.AutoScroll = CType(resources.GetObject("tbpTransform.AutoScroll"), Boolean)
        Me.tbpTransform.AutoScrollMargin = CType(resources.GetObject("tbpTransform.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpTransform.AutoScrollMinSize = CType(resources.GetObject("tbpTransform.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpTransform.BackgroundImage = CType(resources.GetObject("tbpTransform.BackgroundImage"), System.Drawing.Image)
        Me.tbpTransform.Controls.Add(Me.exbRecode)
        Me.tbpTransform.Dock = CType(resources.GetObject("tbpTransform.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpTransform.Enabled = CType(resources.GetObject("tbpTransform.Enabled"), Boolean)
        Me.tbpTransform.Font = CType(resources.GetObject("tbpTransform.Font"), System.Drawing.Font)
        Me.tbpTransform.ImageIndex = CType(resources.GetObject("tbpTransform.ImageIndex"), Integer)
        Me.tbpTransform.ImeMode = CType(resources.GetObject("tbpTransform.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpTransform.Location = CType(resources.GetObject("tbpTransform.Location"), System.Drawing.Point)
        Me.tbpTransform.Name = "tbpTransform"
        Me.tbpTransform.RightToLeft = CType(resources.GetObject("tbpTransform.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpTransform.Size = CType(resources.GetObject("tbpTransform.Size"), System.Drawing.Size)
        Me.tbpTransform.TabIndex = CType(resources.GetObject("tbpTransform.TabIndex"), Integer)
        Me.tbpTransform.Text = resources.GetString("tbpTransform.Text")
        Me.tbpTransform.ToolTipText = resources.GetString("tbpTransform.ToolTipText")
        Me.tbpTransform.Visible = CType(resources.GetObject("tbpTransform.Visible"), Boolean)
        '
        'exbRecode
        '
        Me.exbRecode.AccessibleDescription = resources.GetString("exbRecode.AccessibleDescription")
        Me.exbRecode.AccessibleName = resources.GetString("exbRecode.AccessibleName")
        Me.exbRecode.Anchor = CType(resources.GetObject("exbRecode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbRecode.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.exbRecode.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.exbRecode.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.exbRecode.Controls.Add(Me.UltraExplorerBarContainerControl5)
        Me.exbRecode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.exbRecode.Dock = CType(resources.GetObject("exbRecode.Dock"), System.Windows.Forms.DockStyle)
        Me.exbRecode.Enabled = CType(resources.GetObject("exbRecode.Enabled"), Boolean)
        Me.exbRecode.Font = CType(resources.GetObject("exbRecode.Font"), System.Drawing.Font)
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "Cat2Num"
        UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Key = "Num2Cat"
        UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl5
        UltraExplorerBarGroup3.Key = "Old2New"
        UltraExplorerBarGroup3.Text = resources.GetString("UltraExplorerBarGroup3.Text")
        UltraExplorerBarGroup3.ToolTipText = resources.GetString("UltraExplorerBarGroup3.ToolTipText")
        Me.exbRecode.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Me.exbRecode.GroupSettings.AppearancesSmall.Appearance = Appearance3
        Me.exbRecode.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.exbRecode.ImeMode = CType(resources.GetObject("exbRecode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbRecode.Location = CType(resources.GetObject("exbRecode.Location"), System.Drawing.Point)
        Me.exbRecode.Name = "exbRecode"
        Me.exbRecode.RightToLeft = CType(resources.GetObject("exbRecode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbRecode.ShowDefaultContextMenu = False
        Me.exbRecode.Size = CType(resources.GetObject("exbRecode.Size"), System.Drawing.Size)
        Me.exbRecode.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.exbRecode.TabIndex = CType(resources.GetObject("exbRecode.TabIndex"), Integer)
        Me.exbRecode.Visible = CType(resources.GetObject("exbRecode.Visible"), Boolean)
        '
        'tbpTargetCol
        '
        Me.tbpTargetCol.AccessibleDescription = resources.GetString("tbpTargetCol.AccessibleDescription")
        Me.tbpTargetCol.AccessibleName = resources.GetString("tbpTargetCol.AccessibleName")
        Me.tbpTargetCol.Anchor = CType(resources.GetObject("tbpTargetCol.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpTargetCol.AutoScroll = CType(resources.GetObject("tbpTargetCol.AutoScroll"), Boolean)
        Me.tbpTargetCol.AutoScrollMargin = CType(resources.GetObject("tbpTargetCol.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpTargetCol.AutoScrollMinSize = CType(resources.GetObject("tbpTargetCol.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpTargetCol.BackgroundImage = CType(resources.GetObject("tbpTargetCol.BackgroundImage"), System.Drawing.Image)
        Me.tbpTargetCol.Controls.Add(Me.grpAlign)
        Me.tbpTargetCol.Controls.Add(Me.lblTarget)
        Me.tbpTargetCol.Controls.Add(Me.cboTargetName)
        Me.tbpTargetCol.Controls.Add(Me.Label3)
        Me.tbpTargetCol.Controls.Add(Me.txtColWidth)
        Me.tbpTargetCol.Controls.Add(Me.grpView)
        Me.tbpTargetCol.Dock = CType(resources.GetObject("tbpTargetCol.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpTargetCol.Enabled = CType(resources.GetObject("tbpTargetCol.Enabled"), Boolean)
        Me.tbpTargetCol.Font = CType(resources.GetObject("tbpTargetCol.Font"), System.Drawing.Font)
        Me.tbpTargetCol.ImageIndex = CType(resources.GetObject("tbpTargetCol.ImageIndex"), Integer)
        Me.tbpTargetCol.ImeMode = CType(resources.GetObject("tbpTargetCol.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpTargetCol.Location = CType(resources.GetObject("tbpTargetCol.Location"), System.Drawing.Point)
        Me.tbpTargetCol.Name = "tbpTargetCol"
        Me.tbpTargetCol.RightToLeft = CType(resources.GetObject("tbpTargetCol.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpTargetCol.Size = CType(resources.GetObject("tbpTargetCol.Size"), System.Drawing.Size)
        Me.tbpTargetCol.TabIndex = CType(resources.GetObject("tbpTargetCol.TabIndex"), Integer)
        Me.tbpTargetCol.Text = resources.GetString("tbpTargetCol.Text")
        Me.tbpTargetCol.ToolTipText = resources.GetString("tbpTargetCol.ToolTipText")
        Me.tbpTargetCol.Visible = CType(resources.GetObject("tbpTargetCol.Visible"), Boolean)
        '
        'grpAlign
        '
        Me.grpAlign.AccessibleDescription = resources.GetString("grpAlign.AccessibleDescription")
        Me.grpAlign.AccessibleName = resources.GetString("grpAlign.AccessibleName")
        Me.grpAlign.Anchor = CType(resources.GetObject("grpAlign.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpAlign.BackgroundImage = CType(resources.GetObject("grpAlign.BackgroundImage"), System.Drawing.Image)
        Me.grpAlign.Controls.Add(Me.cboVerticalAlignment)
        Me.grpAlign.Controls.Add(Me.Label2)
        Me.grpAlign.Controls.Add(Me.cboHorizontalAlignment)
        Me.grpAlign.Controls.Add(Me.Label1)
        Me.grpAlign.Dock = CType(resources.GetObject("grpAlign.Dock"), System.Windows.Forms.DockStyle)
        Me.grpAlign.Enabled = CType(resources.GetObject("grpAlign.Enabled"), Boolean)
        Me.grpAlign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAlign.Font = CType(resources.GetObject("grpAlign.Font"), System.Drawing.Font)
        Me.grpAlign.ImeMode = CType(resources.GetObject("grpAlign.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpAlign.Location = CType(resources.GetObject("grpAlign.Location"), System.Drawing.Point)
        Me.grpAlign.Name = "grpAlign"
        Me.grpAlign.RightToLeft = CType(resources.GetObject("grpAlign.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpAlign.Size = CType(resources.GetObject("grpAlign.Size"), System.Drawing.Size)
        Me.grpAlign.TabIndex = CType(resources.GetObject("grpAlign.TabIndex"), Integer)
        Me.grpAlign.TabStop = False
        Me.grpAlign.Text = resources.GetString("grpAlign.Text")
        Me.grpAlign.Visible = CType(resources.GetObject("grpAlign.Visible"), Boolean)
        '
        'cboVerticalAlignment
        '
        Me.cboVerticalAlignment.AccessibleDescription = resources.GetString("cboVerticalAlignment.AccessibleDescription")
        Me.cboVerticalAlignment.AccessibleName = resources.GetString("cboVerticalAlignment.AccessibleName")
        Me.cboVerticalAlignment.Anchor = CType(resources.GetObject("cboVerticalAlignment.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboVerticalAlignment.BackgroundImage = CType(resources.GetObject("cboVerticalAlignment.BackgroundImage"), System.Drawing.Image)
        Me.cboVerticalAlignment.Dock = CType(resources.GetObject("cboVerticalAlignment.Dock"), System.Windows.Forms.DockStyle)
        Me.cboVerticalAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVerticalAlignment.Enabled = CType(resources.GetObject("cboVerticalAlignment.Enabled"), Boolean)
        Me.cboVerticalAlignment.Font = CType(resources.GetObject("cboVerticalAlignment.Font"), System.Drawing.Font)
        Me.cboVerticalAlignment.ImeMode = CType(resources.GetObject("cboVerticalAlignment.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboVerticalAlignment.IntegralHeight = CType(resources.GetObject("cboVerticalAlignment.IntegralHeight"), Boolean)
        Me.cboVerticalAlignment.ItemHeight = CType(resources.GetObject("cboVerticalAlignment.ItemHeight"), Integer)
        Me.cboVerticalAlignment.Location = CType(resources.GetObject("cboVerticalAlignment.Location"), System.Drawing.Point)
        Me.cboVerticalAlignment.MaxDropDownItems = CType(resources.GetObject("cboVerticalAlignment.MaxDropDownItems"), Integer)
        Me.cboVerticalAlignment.MaxLength = CType(resources.GetObject("cboVerticalAlignment.MaxLength"), Integer)
        Me.cboVerticalAlignment.Name = "cboVerticalAlignment"
        Me.cboVerticalAlignment.RightToLeft = CType(resources.GetObject("cboVerticalAlignment.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboVerticalAlignment.Size = CType(resources.GetObject("cboVerticalAlignment.Size"), System.Drawing.Size)
        Me.cboVerticalAlignment.TabIndex = CType(resources.GetObject("cboVerticalAlignment.TabIndex"), Integer)
        Me.cboVerticalAlignment.Text = resources.GetString("cboVerticalAlignment.Text")
        Me.cboVerticalAlignment.Visible = CType(resources.GetObject("cboVerticalAlignment.Visible"), Boolean)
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
        'cboHorizontalAlignment
        '
        Me.cboHorizontalAlignment.AccessibleDescription = resources.GetString("cboHorizontalAlignment.AccessibleDescription")
        Me.cboHorizontalAlignment.AccessibleName = resources.GetString("cboHorizontalAlignment.AccessibleName")
        Me.cboHorizontalAlignment.Anchor = CType(resources.GetObject("cboHorizontalAlignment.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboHorizontalAlignment.BackgroundImage = CType(resources.GetObject("cboHorizontalAlignment.BackgroundImage"), System.Drawing.Image)
        Me.cboHorizontalAlignment.Dock = CType(resources.GetObject("cboHorizontalAlignment.Dock"), System.Windows.Forms.DockStyle)
        Me.cboHorizontalAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHorizontalAlignment.Enabled = CType(resources.GetObject("cboHorizontalAlignment.Enabled"), Boolean)
        Me.cboHorizontalAlignment.Font = CType(resources.GetObject("cboHorizontalAlignment.Font"), System.Drawing.Font)
        Me.cboHorizontalAlignment.ImeMode = CType(resources.GetObject("cboHorizontalAlignment.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboHorizontalAlignment.IntegralHeight = CType(resources.GetObject("cboHorizontalAlignment.IntegralHeight"), Boolean)
        Me.cboHorizontalAlignment.ItemHeight = CType(resources.GetObject("cboHorizontalAlignment.ItemHeight"), Integer)
        Me.cboHorizontalAlignment.Location = CType(resources.GetObject("cboHorizontalAlignment.Location"), System.Drawing.Point)
        Me.cboHorizontalAlignment.MaxDropDownItems = CType(resources.GetObject("cboHorizontalAlignment.MaxDropDownItems"), Integer)
        Me.cboHorizontalAlignment.MaxLength = CType(resources.GetObject("cboHorizontalAlignment.MaxLength"), Integer)
        Me.cboHorizontalAlignment.Name = "cboHorizontalAlignment"
        Me.cboHorizontalAlignment.RightToLeft = CType(resources.GetObject("cboHorizontalAlignment.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboHorizontalAlignment.Size = CType(resources.GetObject("cboHorizontalAlignment.Size"), System.Drawing.Size)
        Me.cboHorizontalAlignment.TabIndex = CType(resources.GetObject("cboHorizontalAlignment.TabIndex"), Integer)
        Me.cboHorizontalAlignment.Text = resources.GetString("cboHorizontalAlignment.Text")
        Me.cboHorizontalAlignment.Visible = CType(resources.GetObject("cboHorizontalAlignment.Visible"), Boolean)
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
        'lblTarget
        '
        Me.lblTarget.AccessibleDescription = resources.GetString("lblTarget.AccessibleDescription")
        Me.lblTarget.AccessibleName = resources.GetString("lblTarget.AccessibleName")
        Me.lblTarget.Anchor = CType(resources.GetObject("lblTarget.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTarget.AutoSize = CType(resources.GetObject("lblTarget.AutoSize"), Boolean)
        Me.lblTarget.Dock = CType(resources.GetObject("lblTarget.Dock"), System.Windows.Forms.DockStyle)
    End Sub

End Class
