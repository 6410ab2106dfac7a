Option Strict Off
Option Explicit On 
Imports Infragistics.Win.UltraWinExplorerBar
Partial Public Class frmRecode
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRecode))
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.tabCat2Num = New System.Windows.Forms.TabControl
        Me.tbpCat2NumBoole = New System.Windows.Forms.TabPage
        Me.txtCat2NumBoolean = New System.Windows.Forms.TextBox
        Me.lstCat2NumBoolean = New System.Windows.Forms.ListBox
        Me.cmdCat2NumChangeBoolean = New System.Windows.Forms.Button
        Me.lblCat2NumChangeBoolean = New System.Windows.Forms.Label
        Me.tbpCat2NumFuzzy = New System.Windows.Forms.TabPage
        Me.lblCat2NumChangeFuzzy = New System.Windows.Forms.Label
        Me.lstCat2NumFuzzy = New System.Windows.Forms.ListBox
        Me.txtCat2NumFuzzy = New System.Windows.Forms.TextBox
        Me.cmdCat2NumChangeFuzzy = New System.Windows.Forms.Button
        Me.tbpCat2NumIndex = New System.Windows.Forms.TabPage
        Me.vsbdCat2NumIndex = New System.Windows.Forms.VScrollBar
        Me.lblCat2NumChangeIndex = New System.Windows.Forms.Label
        Me.lstCat2NumIndex = New System.Windows.Forms.ListBox
        Me.txtCat2NumIndex = New System.Windows.Forms.TextBox
        Me.cmdCat2NumChangeIndex = New System.Windows.Forms.Button
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.tabNum2Cat = New System.Windows.Forms.TabControl
        Me.tbpNum2CatCutPoint = New System.Windows.Forms.TabPage
        Me.lblCutPoint = New System.Windows.Forms.Label
        Me.cmdNum2CatRemoveCutPoint = New System.Windows.Forms.Button
        Me.cmdNum2CatChangeCutPoint = New System.Windows.Forms.Button
        Me.txtNum2CatCutPoint = New System.Windows.Forms.TextBox
        Me.lstNum2CatCutPoint = New System.Windows.Forms.ListBox
        Me.cmdNum2CatAddCutPoint = New System.Windows.Forms.Button
        Me.tbpNum2CatBinning = New System.Windows.Forms.TabPage
        Me.rdbNum2CatEqualOnCount = New System.Windows.Forms.RadioButton
        Me.txtNum2CatNumberOfBins = New System.Windows.Forms.TextBox
        Me.lblNumberOfBins = New System.Windows.Forms.Label
        Me.rdbNum2CatEqualOnRange = New System.Windows.Forms.RadioButton
        Me.lblNum2CatEqualOn = New System.Windows.Forms.Label
        Me.tbpNum2CatUniqueValues = New System.Windows.Forms.TabPage
        Me.lblNum2Cat = New System.Windows.Forms.Label
        Me.lblNum2CatSingleValue = New System.Windows.Forms.Label
        Me.cmdNum2CatRemoveUniqueValues = New System.Windows.Forms.Button
        Me.cmdNum2CatChangeUniqueValues = New System.Windows.Forms.Button
        Me.txtNum2CatUniqueValues = New System.Windows.Forms.TextBox
        Me.lstNum2CatUniqueValues = New System.Windows.Forms.ListBox
        Me.cmdNum2CatAddUniqueValues = New System.Windows.Forms.Button
        Me.vsbNum2CatUniqueValues = New System.Windows.Forms.VScrollBar
        Me.rdbNum2CatManual = New System.Windows.Forms.RadioButton
        Me.rdbNum2CatAutomatic = New System.Windows.Forms.RadioButton
        Me.UltraExplorerBarContainerControl5 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.tabOld2New = New System.Windows.Forms.TabControl
        Me.tbpOld2NewValue = New System.Windows.Forms.TabPage
        Me.cmdTo = New System.Windows.Forms.Button
        Me.txtOld2NewOldValueLower = New System.Windows.Forms.TextBox
        Me.txtOld2NewOldValueUpper = New System.Windows.Forms.TextBox
        Me.cmdOld2NewChangeValue = New System.Windows.Forms.Button
        Me.cmdOld2NewRemoveValue = New System.Windows.Forms.Button
        Me.cmdOld2NewAddValue = New System.Windows.Forms.Button
        Me.lstOld2New = New System.Windows.Forms.ListBox
        Me.txtOld2NewNewValue = New System.Windows.Forms.TextBox
        Me.lblOld2NewNewValue = New System.Windows.Forms.Label
        Me.lblOld2NewOldValue = New System.Windows.Forms.Label
        Me.vsbOld2New = New System.Windows.Forms.VScrollBar
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lstVariable = New System.Windows.Forms.CheckedListBox
        Me.exbRecode = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        Me.tabCat2Num.SuspendLayout()
        Me.tbpCat2NumBoole.SuspendLayout()
        Me.tbpCat2NumFuzzy.SuspendLayout()
        Me.tbpCat2NumIndex.SuspendLayout()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        Me.tabNum2Cat.SuspendLayout()
        Me.tbpNum2CatCutPoint.SuspendLayout()
        Me.tbpNum2CatBinning.SuspendLayout()
        Me.tbpNum2CatUniqueValues.SuspendLayout()
        Me.UltraExplorerBarContainerControl5.SuspendLayout()
        Me.tabOld2New.SuspendLayout()
        Me.tbpOld2NewValue.SuspendLayout()
        CType(Me.exbRecode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.exbRecode.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.AccessibleDescription = resources.GetString("UltraExplorerBarContainerControl1.AccessibleDescription")
        Me.UltraExplorerBarContainerControl1.AccessibleName = resources.GetString("UltraExplorerBarContainerControl1.AccessibleName")
        Me.UltraExplorerBarContainerControl1.Anchor = CType(resources.GetObject("UltraExplorerBarContainerControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.UltraExplorerBarContainerControl1.AutoScroll = CType(resources.GetObject("UltraExplorerBarContainerControl1.AutoScroll"), Boolean)
        Me.UltraExplorerBarContainerControl1.AutoScrollMargin = CType(resources.GetObject("UltraExplorerBarContainerControl1.AutoScrollMargin"), System.Drawing.Size)
        Me.UltraExplorerBarContainerControl1.AutoScrollMinSize = CType(resources.GetObject("UltraExplorerBarContainerControl1.AutoScrollMinSize"), System.Drawing.Size)
        Me.UltraExplorerBarContainerControl1.BackgroundImage = CType(resources.GetObject("UltraExplorerBarContainerControl1.BackgroundImage"), System.Drawing.Image)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.tabCat2Num)
        Me.UltraExplorerBarContainerControl1.Dock = CType(resources.GetObject("UltraExplorerBarContainerControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.UltraExplorerBarContainerControl1.Enabled = CType(resources.GetObject("UltraExplorerBarContainerControl1.Enabled"), Boolean)
        Me.UltraExplorerBarContainerControl1.Font = CType(resources.GetObject("UltraExplorerBarContainerControl1.Font"), System.Drawing.Font)
        Me.UltraExplorerBarContainerControl1.ImeMode = CType(resources.GetObject("UltraExplorerBarContainerControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.UltraExplorerBarContainerControl1.Location = CType(resources.GetObject("UltraExplorerBarContainerControl1.Location"), System.Drawing.Point)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.RightToLeft = CType(resources.GetObject("UltraExplorerBarContainerControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.UltraExplorerBarContainerControl1.Size = CType(resources.GetObject("UltraExplorerBarContainerControl1.Size"), System.Drawing.Size)
        Me.UltraExplorerBarContainerControl1.TabIndex = CType(resources.GetObject("UltraExplorerBarContainerControl1.TabIndex"), Integer)
        Me.UltraExplorerBarContainerControl1.Text = resources.GetString("UltraExplorerBarContainerControl1.Text")
        Me.UltraExplorerBarContainerControl1.Visible = CType(resources.GetObject("UltraExplorerBarContainerControl1.Visible"), Boolean)
        '
        'tabCat2Num
        '
        Me.tabCat2Num.AccessibleDescription = resources.GetString("tabCat2Num.AccessibleDescription")
        Me.tabCat2Num.AccessibleName = resources.GetString("tabCat2Num.AccessibleName")
        Me.tabCat2Num.Alignment = CType(resources.GetObject("tabCat2Num.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabCat2Num.Anchor = CType(resources.GetObject("tabCat2Num.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabCat2Num.Appearance = CType(resources.GetObject("tabCat2Num.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabCat2Num.BackgroundImage = CType(resources.GetObject("tabCat2Num.BackgroundImage"), System.Drawing.Image)
        Me.tabCat2Num.Controls.Add(Me.tbpCat2NumBoole)
        Me.tabCat2Num.Controls.Add(Me.tbpCat2NumFuzzy)
        Me.tabCat2Num.Controls.Add(Me.tbpCat2NumIndex)
        Me.tabCat2Num.Dock = CType(resources.GetObject("tabCat2Num.Dock"), System.Windows.Forms.DockStyle)
        Me.tabCat2Num.Enabled = CType(resources.GetObject("tabCat2Num.Enabled"), Boolean)
        Me.tabCat2Num.Font = CType(resources.GetObject("tabCat2Num.Font"), System.Drawing.Font)
        Me.tabCat2Num.ImeMode = CType(resources.GetObject("tabCat2Num.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabCat2Num.ItemSize = CType(resources.GetObject("tabCat2Num.ItemSize"), System.Drawing.Size)
        Me.tabCat2Num.Location = CType(resources.GetObject("tabCat2Num.Location"), System.Drawing.Point)
        Me.tabCat2Num.Name = "tabCat2Num"
        Me.tabCat2Num.Padding = CType(resources.GetObject("tabCat2Num.Padding"), System.Drawing.Point)
        Me.tabCat2Num.RightToLeft = CType(resources.GetObject("tabCat2Num.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabCat2Num.SelectedIndex = 0
        Me.tabCat2Num.ShowToolTips = CType(resources.GetObject("tabCat2Num.ShowToolTips"), Boolean)
        Me.tabCat2Num.Size = CType(resources.GetObject("tabCat2Num.Size"), System.Drawing.Size)
        Me.tabCat2Num.TabIndex = CType(resources.GetObject("tabCat2Num.TabIndex"), Integer)
        Me.tabCat2Num.Text = resources.GetString("tabCat2Num.Text")
        Me.tabCat2Num.Visible = CType(resources.GetObject("tabCat2Num.Visible"), Boolean)
        '
        'tbpCat2NumBoole
        '
        Me.tbpCat2NumBoole.AccessibleDescription = resources.GetString("tbpCat2NumBoole.AccessibleDescription")
        Me.tbpCat2NumBoole.AccessibleName = resources.GetString("tbpCat2NumBoole.AccessibleName")
        Me.tbpCat2NumBoole.Anchor = CType(resources.GetObject("tbpCat2NumBoole.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCat2NumBoole.AutoScroll = CType(resources.GetObject("tbpCat2NumBoole.AutoScroll"), Boolean)
        Me.tbpCat2NumBoole.AutoScrollMargin = CType(resources.GetObject("tbpCat2NumBoole.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCat2NumBoole.AutoScrollMinSize = CType(resources.GetObject("tbpCat2NumBoole.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCat2NumBoole.BackgroundImage = CType(resources.GetObject("tbpCat2NumBoole.BackgroundImage"), System.Drawing.Image)
        Me.tbpCat2NumBoole.Controls.Add(Me.txtCat2NumBoolean)
        Me.tbpCat2NumBoole.Controls.Add(Me.lstCat2NumBoolean)
        Me.tbpCat2NumBoole.Controls.Add(Me.cmdCat2NumChangeBoolean)
        Me.tbpCat2NumBoole.Controls.Add(Me.lblCat2NumChangeBoolean)
        Me.tbpCat2NumBoole.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbpCat2NumBoole.Dock = CType(resources.GetObject("tbpCat2NumBoole.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCat2NumBoole.Enabled = CType(resources.GetObject("tbpCat2NumBoole.Enabled"), Boolean)
        Me.tbpCat2NumBoole.Font = CType(resources.GetObject("tbpCat2NumBoole.Font"), System.Drawing.Font)
        Me.tbpCat2NumBoole.ImageIndex = CType(resources.GetObject("tbpCat2NumBoole.ImageIndex"), Integer)
        Me.tbpCat2NumBoole.ImeMode = CType(resources.GetObject("tbpCat2NumBoole.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCat2NumBoole.Location = CType(resources.GetObject("tbpCat2NumBoole.Location"), System.Drawing.Point)
        Me.tbpCat2NumBoole.Name = "tbpCat2NumBoole"
        Me.tbpCat2NumBoole.RightToLeft = CType(resources.GetObject("tbpCat2NumBoole.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCat2NumBoole.Size = CType(resources.GetObject("tbpCat2NumBoole.Size"), System.Drawing.Size)
        Me.tbpCat2NumBoole.TabIndex = CType(resources.GetObject("tbpCat2NumBoole.TabIndex"), Integer)
        Me.tbpCat2NumBoole.Text = resources.GetString("tbpCat2NumBoole.Text")
        Me.tbpCat2NumBoole.ToolTipText = resources.GetString("tbpCat2NumBoole.ToolTipText")
        Me.tbpCat2NumBoole.Visible = CType(resources.GetObject("tbpCat2NumBoole.Visible"), Boolean)
        '
        'txtCat2NumBoolean
        '
        Me.txtCat2NumBoolean.AccessibleDescription = resources.GetString("txtCat2NumBoolean.AccessibleDescription")
        Me.txtCat2NumBoolean.AccessibleName = resources.GetString("txtCat2NumBoolean.AccessibleName")
        Me.txtCat2NumBoolean.Anchor = CType(resources.GetObject("txtCat2NumBoolean.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCat2NumBoolean.AutoSize = CType(resources.GetObject("txtCat2NumBoolean.AutoSize"), Boolean)
        Me.txtCat2NumBoolean.BackgroundImage = CType(resources.GetObject("txtCat2NumBoolean.BackgroundImage"), System.Drawing.Image)
        Me.txtCat2NumBoolean.Dock = CType(resources.GetObject("txtCat2NumBoolean.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCat2NumBoolean.Enabled = CType(resources.GetObject("txtCat2NumBoolean.Enabled"), Boolean)
        Me.txtCat2NumBoolean.Font = CType(resources.GetObject("txtCat2NumBoolean.Font"), System.Drawing.Font)
        Me.txtCat2NumBoolean.ImeMode = CType(resources.GetObject("txtCat2NumBoolean.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCat2NumBoolean.Location = CType(resources.GetObject("txtCat2NumBoolean.Location"), System.Drawing.Point)
        Me.txtCat2NumBoolean.MaxLength = CType(resources.GetObject("txtCat2NumBoolean.MaxLength"), Integer)
        Me.txtCat2NumBoolean.Multiline = CType(resources.GetObject("txtCat2NumBoolean.Multiline"), Boolean)
        Me.txtCat2NumBoolean.Name = "txtCat2NumBoolean"
        Me.txtCat2NumBoolean.PasswordChar = CType(resources.GetObject("txtCat2NumBoolean.PasswordChar"), Char)
        Me.txtCat2NumBoolean.RightToLeft = CType(resources.GetObject("txtCat2NumBoolean.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCat2NumBoolean.ScrollBars = CType(resources.GetObject("txtCat2NumBoolean.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCat2NumBoolean.Size = CType(resources.GetObject("txtCat2NumBoolean.Size"), System.Drawing.Size)
        Me.txtCat2NumBoolean.TabIndex = CType(resources.GetObject("txtCat2NumBoolean.TabIndex"), Integer)
        Me.txtCat2NumBoolean.Text = resources.GetString("txtCat2NumBoolean.Text")
        Me.txtCat2NumBoolean.TextAlign = CType(resources.GetObject("txtCat2NumBoolean.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCat2NumBoolean.Visible = CType(resources.GetObject("txtCat2NumBoolean.Visible"), Boolean)
        Me.txtCat2NumBoolean.WordWrap = CType(resources.GetObject("txtCat2NumBoolean.WordWrap"), Boolean)
        '
        'lstCat2NumBoolean
        '
        Me.lstCat2NumBoolean.AccessibleDescription = resources.GetString("lstCat2NumBoolean.AccessibleDescription")
        Me.lstCat2NumBoolean.AccessibleName = resources.GetString("lstCat2NumBoolean.AccessibleName")
        Me.lstCat2NumBoolean.Anchor = CType(resources.GetObject("lstCat2NumBoolean.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstCat2NumBoolean.BackgroundImage = CType(resources.GetObject("lstCat2NumBoolean.BackgroundImage"), System.Drawing.Image)
        Me.lstCat2NumBoolean.ColumnWidth = CType(resources.GetObject("lstCat2NumBoolean.ColumnWidth"), Integer)
        Me.lstCat2NumBoolean.Dock = CType(resources.GetObject("lstCat2NumBoolean.Dock"), System.Windows.Forms.DockStyle)
        Me.lstCat2NumBoolean.Enabled = CType(resources.GetObject("lstCat2NumBoolean.Enabled"), Boolean)
        Me.lstCat2NumBoolean.Font = CType(resources.GetObject("lstCat2NumBoolean.Font"), System.Drawing.Font)
        Me.lstCat2NumBoolean.HorizontalExtent = CType(resources.GetObject("lstCat2NumBoolean.HorizontalExtent"), Integer)
        Me.lstCat2NumBoolean.HorizontalScrollbar = CType(resources.GetObject("lstCat2NumBoolean.HorizontalScrollbar"), Boolean)
        Me.lstCat2NumBoolean.ImeMode = CType(resources.GetObject("lstCat2NumBoolean.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstCat2NumBoolean.IntegralHeight = CType(resources.GetObject("lstCat2NumBoolean.IntegralHeight"), Boolean)
        Me.lstCat2NumBoolean.ItemHeight = CType(resources.GetObject("lstCat2NumBoolean.ItemHeight"), Integer)
        Me.lstCat2NumBoolean.Location = CType(resources.GetObject("lstCat2NumBoolean.Location"), System.Drawing.Point)
        Me.lstCat2NumBoolean.Name = "lstCat2NumBoolean"
        Me.lstCat2NumBoolean.RightToLeft = CType(resources.GetObject("lstCat2NumBoolean.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstCat2NumBoolean.ScrollAlwaysVisible = CType(resources.GetObject("lstCat2NumBoolean.ScrollAlwaysVisible"), Boolean)
        Me.lstCat2NumBoolean.Size = CType(resources.GetObject("lstCat2NumBoolean.Size"), System.Drawing.Size)
        Me.lstCat2NumBoolean.TabIndex = CType(resources.GetObject("lstCat2NumBoolean.TabIndex"), Integer)
        Me.lstCat2NumBoolean.Visible = CType(resources.GetObject("lstCat2NumBoolean.Visible"), Boolean)
        '
        'cmdCat2NumChangeBoolean
        '
        Me.cmdCat2NumChangeBoolean.AccessibleDescription = resources.GetString("cmdCat2NumChangeBoolean.AccessibleDescription")
        Me.cmdCat2NumChangeBoolean.AccessibleName = resources.GetString("cmdCat2NumChangeBoolean.AccessibleName")
        Me.cmdCat2NumChangeBoolean.Anchor = CType(resources.GetObject("cmdCat2NumChangeBoolean.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCat2NumChangeBoolean.BackgroundImage = CType(resources.GetObject("cmdCat2NumChangeBoolean.BackgroundImage"), System.Drawing.Image)
        Me.cmdCat2NumChangeBoolean.Dock = CType(resources.GetObject("cmdCat2NumChangeBoolean.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCat2NumChangeBoolean.Enabled = CType(resources.GetObject("cmdCat2NumChangeBoolean.Enabled"), Boolean)
        Me.cmdCat2NumChangeBoolean.FlatStyle = CType(resources.GetObject("cmdCat2NumChangeBoolean.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCat2NumChangeBoolean.Font = CType(resources.GetObject("cmdCat2NumChangeBoolean.Font"), System.Drawing.Font)
        Me.cmdCat2NumChangeBoolean.Image = CType(resources.GetObject("cmdCat2NumChangeBoolean.Image"), System.Drawing.Image)
        Me.cmdCat2NumChangeBoolean.ImageAlign = CType(resources.GetObject("cmdCat2NumChangeBoolean.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCat2NumChangeBoolean.ImageIndex = CType(resources.GetObject("cmdCat2NumChangeBoolean.ImageIndex"), Integer)
        Me.cmdCat2NumChangeBoolean.ImeMode = CType(resources.GetObject("cmdCat2NumChangeBoolean.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCat2NumChangeBoolean.Location = CType(resources.GetObject("cmdCat2NumChangeBoolean.Location"), System.Drawing.Point)
        Me.cmdCat2NumChangeBoolean.Name = "cmdCat2NumChangeBoolean"
        Me.cmdCat2NumChangeBoolean.RightToLeft = CType(resources.GetObject("cmdCat2NumChangeBoolean.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCat2NumChangeBoolean.Size = CType(resources.GetObject("cmdCat2NumChangeBoolean.Size"), System.Drawing.Size)
        Me.cmdCat2NumChangeBoolean.TabIndex = CType(resources.GetObject("cmdCat2NumChangeBoolean.TabIndex"), Integer)
        Me.cmdCat2NumChangeBoolean.Text = resources.GetString("cmdCat2NumChangeBoolean.Text")
        Me.cmdCat2NumChangeBoolean.TextAlign = CType(resources.GetObject("cmdCat2NumChangeBoolean.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCat2NumChangeBoolean.Visible = CType(resources.GetObject("cmdCat2NumChangeBoolean.Visible"), Boolean)
        '
        'lblCat2NumChangeBoolean
        '
        Me.lblCat2NumChangeBoolean.AccessibleDescription = resources.GetString("lblCat2NumChangeBoolean.AccessibleDescription")
        Me.lblCat2NumChangeBoolean.AccessibleName = resources.GetString("lblCat2NumChangeBoolean.AccessibleName")
        Me.lblCat2NumChangeBoolean.Anchor = CType(resources.GetObject("lblCat2NumChangeBoolean.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCat2NumChangeBoolean.AutoSize = CType(resources.GetObject("lblCat2NumChangeBoolean.AutoSize"), Boolean)
        Me.lblCat2NumChangeBoolean.Dock = CType(resources.GetObject("lblCat2NumChangeBoolean.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCat2NumChangeBoolean.Enabled = CType(resources.GetObject("lblCat2NumChangeBoolean.Enabled"), Boolean)
        Me.lblCat2NumChangeBoolean.Font = CType(resources.GetObject("lblCat2NumChangeBoolean.Font"), System.Drawing.Font)
        Me.lblCat2NumChangeBoolean.Image = CType(resources.GetObject("lblCat2NumChangeBoolean.Image"), System.Drawing.Image)
        Me.lblCat2NumChangeBoolean.ImageAlign = CType(resources.GetObject("lblCat2NumChangeBoolean.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCat2NumChangeBoolean.ImageIndex = CType(resources.GetObject("lblCat2NumChangeBoolean.ImageIndex"), Integer)
        Me.lblCat2NumChangeBoolean.ImeMode = CType(resources.GetObject("lblCat2NumChangeBoolean.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCat2NumChangeBoolean.Location = CType(resources.GetObject("lblCat2NumChangeBoolean.Location"), System.Drawing.Point)
        Me.lblCat2NumChangeBoolean.Name = "lblCat2NumChangeBoolean"
        Me.lblCat2NumChangeBoolean.RightToLeft = CType(resources.GetObject("lblCat2NumChangeBoolean.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCat2NumChangeBoolean.Size = CType(resources.GetObject("lblCat2NumChangeBoolean.Size"), System.Drawing.Size)
        Me.lblCat2NumChangeBoolean.TabIndex = CType(resources.GetObject("lblCat2NumChangeBoolean.TabIndex"), Integer)
        Me.lblCat2NumChangeBoolean.Text = resources.GetString("lblCat2NumChangeBoolean.Text")
        Me.lblCat2NumChangeBoolean.TextAlign = CType(resources.GetObject("lblCat2NumChangeBoolean.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCat2NumChangeBoolean.Visible = CType(resources.GetObject("lblCat2NumChangeBoolean.Visible"), Boolean)
        '
        'tbpCat2NumFuzzy
        '
        Me.tbpCat2NumFuzzy.AccessibleDescription = resources.GetString("tbpCat2NumFuzzy.AccessibleDescription")
        Me.tbpCat2NumFuzzy.AccessibleName = resources.GetString("tbpCat2NumFuzzy.AccessibleName")
        Me.tbpCat2NumFuzzy.Anchor = CType(resources.GetObject("tbpCat2NumFuzzy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCat2NumFuzzy.AutoScroll = CType(resources.GetObject("tbpCat2NumFuzzy.AutoScroll"), Boolean)
        Me.tbpCat2NumFuzzy.AutoScrollMargin = CType(resources.GetObject("tbpCat2NumFuzzy.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCat2NumFuzzy.AutoScrollMinSize = CType(resources.GetObject("tbpCat2NumFuzzy.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCat2NumFuzzy.BackgroundImage = CType(resources.GetObject("tbpCat2NumFuzzy.BackgroundImage"), System.Drawing.Image)
        Me.tbpCat2NumFuzzy.Controls.Add(Me.lblCat2NumChangeFuzzy)
        Me.tbpCat2NumFuzzy.Controls.Add(Me.lstCat2NumFuzzy)
        Me.tbpCat2NumFuzzy.Controls.Add(Me.txtCat2NumFuzzy)
        Me.tbpCat2NumFuzzy.Controls.Add(Me.cmdCat2NumChangeFuzzy)
        Me.tbpCat2NumFuzzy.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbpCat2NumFuzzy.Dock = CType(resources.GetObject("tbpCat2NumFuzzy.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCat2NumFuzzy.Enabled = CType(resources.GetObject("tbpCat2NumFuzzy.Enabled"), Boolean)
        Me.tbpCat2NumFuzzy.Font = CType(resources.GetObject("tbpCat2NumFuzzy.Font"), System.Drawing.Font)
        Me.tbpCat2NumFuzzy.ImageIndex = CType(resources.GetObject("tbpCat2NumFuzzy.ImageIndex"), Integer)
        Me.tbpCat2NumFuzzy.ImeMode = CType(resources.GetObject("tbpCat2NumFuzzy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCat2NumFuzzy.Location = CType(resources.GetObject("tbpCat2NumFuzzy.Location"), System.Drawing.Point)
        Me.tbpCat2NumFuzzy.Name = "tbpCat2NumFuzzy"
        Me.tbpCat2NumFuzzy.RightToLeft = CType(resources.GetObject("tbpCat2NumFuzzy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCat2NumFuzzy.Size = CType(resources.GetObject("tbpCat2NumFuzzy.Size"), System.Drawing.Size)
        Me.tbpCat2NumFuzzy.TabIndex = CType(resources.GetObject("tbpCat2NumFuzzy.TabIndex"), Integer)
        Me.tbpCat2NumFuzzy.Text = resources.GetString("tbpCat2NumFuzzy.Text")
        Me.tbpCat2NumFuzzy.ToolTipText = resources.GetString("tbpCat2NumFuzzy.ToolTipText")
        Me.tbpCat2NumFuzzy.Visible = CType(resources.GetObject("tbpCat2NumFuzzy.Visible"), Boolean)
        '
        'lblCat2NumChangeFuzzy
        '
        Me.lblCat2NumChangeFuzzy.AccessibleDescription = resources.GetString("lblCat2NumChangeFuzzy.AccessibleDescription")
        Me.lblCat2NumChangeFuzzy.AccessibleName = resources.GetString("lblCat2NumChangeFuzzy.AccessibleName")
        Me.lblCat2NumChangeFuzzy.Anchor = CType(resources.GetObject("lblCat2NumChangeFuzzy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCat2NumChangeFuzzy.AutoSize = CType(resources.GetObject("lblCat2NumChangeFuzzy.AutoSize"), Boolean)
        Me.lblCat2NumChangeFuzzy.Dock = CType(resources.GetObject("lblCat2NumChangeFuzzy.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCat2NumChangeFuzzy.Enabled = CType(resources.GetObject("lblCat2NumChangeFuzzy.Enabled"), Boolean)
        Me.lblCat2NumChangeFuzzy.Font = CType(resources.GetObject("lblCat2NumChangeFuzzy.Font"), System.Drawing.Font)
        Me.lblCat2NumChangeFuzzy.Image = CType(resources.GetObject("lblCat2NumChangeFuzzy.Image"), System.Drawing.Image)
        Me.lblCat2NumChangeFuzzy.ImageAlign = CType(resources.GetObject("lblCat2NumChangeFuzzy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCat2NumChangeFuzzy.ImageIndex = CType(resources.GetObject("lblCat2NumChangeFuzzy.ImageIndex"), Integer)
        Me.lblCat2NumChangeFuzzy.ImeMode = CType(resources.GetObject("lblCat2NumChangeFuzzy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCat2NumChangeFuzzy.Location = CType(resources.GetObject("lblCat2NumChangeFuzzy.Location"), System.Drawing.Point)
        Me.lblCat2NumChangeFuzzy.Name = "lblCat2NumChangeFuzzy"
        Me.lblCat2NumChangeFuzzy.RightToLeft = CType(resources.GetObject("lblCat2NumChangeFuzzy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCat2NumChangeFuzzy.Size = CType(resources.GetObject("lblCat2NumChangeFuzzy.Size"), System.Drawing.Size)
        Me.lblCat2NumChangeFuzzy.TabIndex = CType(resources.GetObject("lblCat2NumChangeFuzzy.TabIndex"), Integer)
        Me.lblCat2NumChangeFuzzy.Text = resources.GetString("lblCat2NumChangeFuzzy.Text")
        Me.lblCat2NumChangeFuzzy.TextAlign = CType(resources.GetObject("lblCat2NumChangeFuzzy.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCat2NumChangeFuzzy.Visible = CType(resources.GetObject("lblCat2NumChangeFuzzy.Visible"), Boolean)
        '
        'lstCat2NumFuzzy
        '
        Me.lstCat2NumFuzzy.AccessibleDescription = resources.GetString("lstCat2NumFuzzy.AccessibleDescription")
        Me.lstCat2NumFuzzy.AccessibleName = resources.GetString("lstCat2NumFuzzy.AccessibleName")
        Me.lstCat2NumFuzzy.Anchor = CType(resources.GetObject("lstCat2NumFuzzy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstCat2NumFuzzy.BackgroundImage = CType(resources.GetObject("lstCat2NumFuzzy.BackgroundImage"), System.Drawing.Image)
        Me.lstCat2NumFuzzy.ColumnWidth = CType(resources.GetObject("lstCat2NumFuzzy.ColumnWidth"), Integer)
        Me.lstCat2NumFuzzy.Dock = CType(resources.GetObject("lstCat2NumFuzzy.Dock"), System.Windows.Forms.DockStyle)
        Me.lstCat2NumFuzzy.Enabled = CType(resources.GetObject("lstCat2NumFuzzy.Enabled"), Boolean)
        Me.lstCat2NumFuzzy.Font = CType(resources.GetObject("lstCat2NumFuzzy.Font"), System.Drawing.Font)
        Me.lstCat2NumFuzzy.HorizontalExtent = CType(resources.GetObject("lstCat2NumFuzzy.HorizontalExtent"), Integer)
        Me.lstCat2NumFuzzy.HorizontalScrollbar = CType(resources.GetObject("lstCat2NumFuzzy.HorizontalScrollbar"), Boolean)
        Me.lstCat2NumFuzzy.ImeMode = CType(resources.GetObject("lstCat2NumFuzzy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstCat2NumFuzzy.IntegralHeight = CType(resources.GetObject("lstCat2NumFuzzy.IntegralHeight"), Boolean)
        Me.lstCat2NumFuzzy.ItemHeight = CType(resources.GetObject("lstCat2NumFuzzy.ItemHeight"), Integer)
        Me.lstCat2NumFuzzy.Location = CType(resources.GetObject("lstCat2NumFuzzy.Location"), System.Drawing.Point)
        Me.lstCat2NumFuzzy.Name = "lstCat2NumFuzzy"
        Me.lstCat2NumFuzzy.RightToLeft = CType(resources.GetObject("lstCat2NumFuzzy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstCat2NumFuzzy.ScrollAlwaysVisible = CType(resources.GetObject("lstCat2NumFuzzy.ScrollAlwaysVisible"), Boolean)
        Me.lstCat2NumFuzzy.Size = CType(resources.GetObject("lstCat2NumFuzzy.Size"), System.Drawing.Size)
        Me.lstCat2NumFuzzy.TabIndex = CType(resources.GetObject("lstCat2NumFuzzy.TabIndex"), Integer)
        Me.lstCat2NumFuzzy.Visible = CType(resources.GetObject("lstCat2NumFuzzy.Visible"), Boolean)
        '
        'txtCat2NumFuzzy
        '
        Me.txtCat2NumFuzzy.AccessibleDescription = resources.GetString("txtCat2NumFuzzy.AccessibleDescription")
        Me.txtCat2NumFuzzy.AccessibleName = resources.GetString("txtCat2NumFuzzy.AccessibleName")
        Me.txtCat2NumFuzzy.Anchor = CType(resources.GetObject("txtCat2NumFuzzy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCat2NumFuzzy.AutoSize = CType(resources.GetObject("txtCat2NumFuzzy.AutoSize"), Boolean)
        Me.txtCat2NumFuzzy.BackgroundImage = CType(resources.GetObject("txtCat2NumFuzzy.BackgroundImage"), System.Drawing.Image)
        Me.txtCat2NumFuzzy.Dock = CType(resources.GetObject("txtCat2NumFuzzy.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCat2NumFuzzy.Enabled = CType(resources.GetObject("txtCat2NumFuzzy.Enabled"), Boolean)
        Me.txtCat2NumFuzzy.Font = CType(resources.GetObject("txtCat2NumFuzzy.Font"), System.Drawing.Font)
        Me.txtCat2NumFuzzy.ImeMode = CType(resources.GetObject("txtCat2NumFuzzy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCat2NumFuzzy.Location = CType(resources.GetObject("txtCat2NumFuzzy.Location"), System.Drawing.Point)
        Me.txtCat2NumFuzzy.MaxLength = CType(resources.GetObject("txtCat2NumFuzzy.MaxLength"), Integer)
        Me.txtCat2NumFuzzy.Multiline = CType(resources.GetObject("txtCat2NumFuzzy.Multiline"), Boolean)
        Me.txtCat2NumFuzzy.Name = "txtCat2NumFuzzy"
        Me.txtCat2NumFuzzy.PasswordChar = CType(resources.GetObject("txtCat2NumFuzzy.PasswordChar"), Char)
        Me.txtCat2NumFuzzy.RightToLeft = CType(resources.GetObject("txtCat2NumFuzzy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCat2NumFuzzy.ScrollBars = CType(resources.GetObject("txtCat2NumFuzzy.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCat2NumFuzzy.Size = CType(resources.GetObject("txtCat2NumFuzzy.Size"), System.Drawing.Size)
        Me.txtCat2NumFuzzy.TabIndex = CType(resources.GetObject("txtCat2NumFuzzy.TabIndex"), Integer)
        Me.txtCat2NumFuzzy.Text = resources.GetString("txtCat2NumFuzzy.Text")
        Me.txtCat2NumFuzzy.TextAlign = CType(resources.GetObject("txtCat2NumFuzzy.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCat2NumFuzzy.Visible = CType(resources.GetObject("txtCat2NumFuzzy.Visible"), Boolean)
        Me.txtCat2NumFuzzy.WordWrap = CType(resources.GetObject("txtCat2NumFuzzy.WordWrap"), Boolean)
        '
        'cmdCat2NumChangeFuzzy
        '
        Me.cmdCat2NumChangeFuzzy.AccessibleDescription = resources.GetString("cmdCat2NumChangeFuzzy.AccessibleDescription")
        Me.cmdCat2NumChangeFuzzy.AccessibleName = resources.GetString("cmdCat2NumChangeFuzzy.AccessibleName")
        Me.cmdCat2NumChangeFuzzy.Anchor = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCat2NumChangeFuzzy.BackgroundImage = CType(resources.GetObject("cmdCat2NumChangeFuzzy.BackgroundImage"), System.Drawing.Image)
        Me.cmdCat2NumChangeFuzzy.Dock = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCat2NumChangeFuzzy.Enabled = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Enabled"), Boolean)
        Me.cmdCat2NumChangeFuzzy.FlatStyle = CType(resources.GetObject("cmdCat2NumChangeFuzzy.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCat2NumChangeFuzzy.Font = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Font"), System.Drawing.Font)
        Me.cmdCat2NumChangeFuzzy.Image = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Image"), System.Drawing.Image)
        Me.cmdCat2NumChangeFuzzy.ImageAlign = CType(resources.GetObject("cmdCat2NumChangeFuzzy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCat2NumChangeFuzzy.ImageIndex = CType(resources.GetObject("cmdCat2NumChangeFuzzy.ImageIndex"), Integer)
        Me.cmdCat2NumChangeFuzzy.ImeMode = CType(resources.GetObject("cmdCat2NumChangeFuzzy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCat2NumChangeFuzzy.Location = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Location"), System.Drawing.Point)
        Me.cmdCat2NumChangeFuzzy.Name = "cmdCat2NumChangeFuzzy"
        Me.cmdCat2NumChangeFuzzy.RightToLeft = CType(resources.GetObject("cmdCat2NumChangeFuzzy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCat2NumChangeFuzzy.Size = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Size"), System.Drawing.Size)
        Me.cmdCat2NumChangeFuzzy.TabIndex = CType(resources.GetObject("cmdCat2NumChangeFuzzy.TabIndex"), Integer)
        Me.cmdCat2NumChangeFuzzy.Text = resources.GetString("cmdCat2NumChangeFuzzy.Text")
        Me.cmdCat2NumChangeFuzzy.TextAlign = CType(resources.GetObject("cmdCat2NumChangeFuzzy.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCat2NumChangeFuzzy.Visible = CType(resources.GetObject("cmdCat2NumChangeFuzzy.Visible"), Boolean)
        '
        'tbpCat2NumIndex
        '
        Me.tbpCat2NumIndex.AccessibleDescription = resources.GetString("tbpCat2NumIndex.AccessibleDescription")
        Me.tbpCat2NumIndex.AccessibleName = resources.GetString("tbpCat2NumIndex.AccessibleName")
        Me.tbpCat2NumIndex.Anchor = CType(resources.GetObject("tbpCat2NumIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCat2NumIndex.AutoScroll = CType(resources.GetObject("tbpCat2NumIndex.AutoScroll"), Boolean)
        Me.tbpCat2NumIndex.AutoScrollMargin = CType(resources.GetObject("tbpCat2NumIndex.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCat2NumIndex.AutoScrollMinSize = CType(resources.GetObject("tbpCat2NumIndex.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCat2NumIndex.BackgroundImage = CType(resources.GetObject("tbpCat2NumIndex.BackgroundImage"), System.Drawing.Image)
        Me.tbpCat2NumIndex.Controls.Add(Me.vsbdCat2NumIndex)
        Me.tbpCat2NumIndex.Controls.Add(Me.lblCat2NumChangeIndex)
        Me.tbpCat2NumIndex.Controls.Add(Me.lstCat2NumIndex)
        Me.tbpCat2NumIndex.Controls.Add(Me.txtCat2NumIndex)
        Me.tbpCat2NumIndex.Controls.Add(Me.cmdCat2NumChangeIndex)
        Me.tbpCat2NumIndex.Dock = CType(resources.GetObject("tbpCat2NumIndex.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCat2NumIndex.Enabled = CType(resources.GetObject("tbpCat2NumIndex.Enabled"), Boolean)
        Me.tbpCat2NumIndex.Font = CType(resources.GetObject("tbpCat2NumIndex.Font"), System.Drawing.Font)
        Me.tbpCat2NumIndex.ImageIndex = CType(resources.GetObject("tbpCat2NumIndex.ImageIndex"), Integer)
        Me.tbpCat2NumIndex.ImeMode = CType(resources.GetObject("tbpCat2NumIndex.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCat2NumIndex.Location = CType(resources.GetObject("tbpCat2NumIndex.Location"), System.Drawing.Point)
        Me.tbpCat2NumIndex.Name = "tbpCat2NumIndex"
        Me.tbpCat2NumIndex.RightToLeft = CType(resources.GetObject("tbpCat2NumIndex.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCat2NumIndex.Size = CType(resources.GetObject("tbpCat2NumIndex.Size"), System.Drawing.Size)
        Me.tbpCat2NumIndex.TabIndex = CType(resources.GetObject("tbpCat2NumIndex.TabIndex"), Integer)
        Me.tbpCat2NumIndex.Text = resources.GetString("tbpCat2NumIndex.Text")
        Me.tbpCat2NumIndex.ToolTipText = resources.GetString("tbpCat2NumIndex.ToolTipText")
        Me.tbpCat2NumIndex.Visible = CType(resources.GetObject("tbpCat2NumIndex.Visible"), Boolean)
        '
        'vsbdCat2NumIndex
        '
        Me.vsbdCat2NumIndex.AccessibleDescription = resources.GetString("vsbdCat2NumIndex.AccessibleDescription")
        Me.vsbdCat2NumIndex.AccessibleName = resources.GetString("vsbdCat2NumIndex.AccessibleName")
        Me.vsbdCat2NumIndex.Anchor = CType(resources.GetObject("vsbdCat2NumIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbdCat2NumIndex.BackgroundImage = CType(resources.GetObject("vsbdCat2NumIndex.BackgroundImage"), System.Drawing.Image)
        Me.vsbdCat2NumIndex.Dock = CType(resources.GetObject("vsbdCat2NumIndex.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbdCat2NumIndex.Enabled = CType(resources.GetObject("vsbdCat2NumIndex.Enabled"), Boolean)
        Me.vsbdCat2NumIndex.Font = CType(resources.GetObject("vsbdCat2NumIndex.Font"), System.Drawing.Font)
        Me.vsbdCat2NumIndex.ImeMode = CType(resources.GetObject("vsbdCat2NumIndex.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbdCat2NumIndex.Location = CType(resources.GetObject("vsbdCat2NumIndex.Location"), System.Drawing.Point)
        Me.vsbdCat2NumIndex.Maximum = 32767
        Me.vsbdCat2NumIndex.Minimum = -32767
        Me.vsbdCat2NumIndex.Name = "vsbdCat2NumIndex"
        Me.vsbdCat2NumIndex.RightToLeft = CType(resources.GetObject("vsbdCat2NumIndex.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.vsbdCat2NumIndex.Size = CType(resources.GetObject("vsbdCat2NumIndex.Size"), System.Drawing.Size)
        Me.vsbdCat2NumIndex.TabIndex = CType(resources.GetObject("vsbdCat2NumIndex.TabIndex"), Integer)
        Me.vsbdCat2NumIndex.Visible = CType(resources.GetObject("vsbdCat2NumIndex.Visible"), Boolean)
        '
        'lblCat2NumChangeIndex
        '
        Me.lblCat2NumChangeIndex.AccessibleDescription = resources.GetString("lblCat2NumChangeIndex.AccessibleDescription")
        Me.lblCat2NumChangeIndex.AccessibleName = resources.GetString("lblCat2NumChangeIndex.AccessibleName")
        Me.lblCat2NumChangeIndex.Anchor = CType(resources.GetObject("lblCat2NumChangeIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
#End Region
End Class
