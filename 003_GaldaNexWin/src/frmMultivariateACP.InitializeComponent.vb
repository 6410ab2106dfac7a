Imports Microsoft.VisualBasic.Compatibility
Imports GaldaNex.Biblio
Imports GaldaNex.Translate
Imports C1.Win.C1Chart
Imports System.Windows.Forms
Imports GaldaNex.Registration
Imports GaldaNex.Utils
Imports GaldaNex.Dlg
Imports Infragistics.Win.UltraWinTabbedMdi

Partial Public Class frmMultivariateACP
    Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur de Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateACP))
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpGeneral = New System.Windows.Forms.TabPage
        Me.grpCount = New System.Windows.Forms.GroupBox
        Me.vsbIPal = New System.Windows.Forms.VScrollBar
        Me.txtIPal = New System.Windows.Forms.TextBox
        Me.vsbJPal = New System.Windows.Forms.VScrollBar
        Me.txtJPal = New System.Windows.Forms.TextBox
        Me.lblIndPal = New System.Windows.Forms.Label
        Me.lblVarPal = New System.Windows.Forms.Label
        Me.lblFactor = New System.Windows.Forms.Label
        Me.cboFactor = New System.Windows.Forms.ComboBox
        Me.chkCentered = New System.Windows.Forms.CheckBox
        Me.chkNormalized = New System.Windows.Forms.CheckBox
        Me.tbpChart = New System.Windows.Forms.TabPage
        Me.grpOutPoint = New System.Windows.Forms.GroupBox
        Me.rdbNONE = New System.Windows.Forms.RadioButton
        Me.rdbISUP = New System.Windows.Forms.RadioButton
        Me.rdbIPAL = New System.Windows.Forms.RadioButton
        Me.rdbIALL = New System.Windows.Forms.RadioButton
        Me.rdbJPAL = New System.Windows.Forms.RadioButton
        Me.rdbJSUP = New System.Windows.Forms.RadioButton
        Me.rdbJALL = New System.Windows.Forms.RadioButton
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.grpTitle = New System.Windows.Forms.GroupBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWindow = New System.Windows.Forms.Label
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.grpPrint = New System.Windows.Forms.GroupBox
        Me.chkJSup = New System.Windows.Forms.CheckBox
        Me.chkJPal = New System.Windows.Forms.CheckBox
        Me.chkISup = New System.Windows.Forms.CheckBox
        Me.chkIPal = New System.Windows.Forms.CheckBox
        Me.chkCoor = New System.Windows.Forms.CheckBox
        Me.chkVector = New System.Windows.Forms.CheckBox
        Me.hpWindow = New System.Windows.Forms.HelpProvider
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.grpCount.SuspendLayout()
        Me.tbpChart.SuspendLayout()
        Me.grpOutPoint.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpGeneral)
        Me.tabOptions.Controls.Add(Me.tbpChart)
        Me.tabOptions.Controls.Add(Me.tbpReport)
        Me.tabOptions.Dock = CType(resources.GetObject("tabOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.tabOptions.Enabled = CType(resources.GetObject("tabOptions.Enabled"), Boolean)
        Me.tabOptions.Font = CType(resources.GetObject("tabOptions.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tabOptions, resources.GetString("tabOptions.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tabOptions, CType(resources.GetObject("tabOptions.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tabOptions, resources.GetString("tabOptions.HelpString"))
        Me.tabOptions.ImeMode = CType(resources.GetObject("tabOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabOptions.ItemSize = CType(resources.GetObject("tabOptions.ItemSize"), System.Drawing.Size)
        Me.tabOptions.Location = CType(resources.GetObject("tabOptions.Location"), System.Drawing.Point)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Padding = CType(resources.GetObject("tabOptions.Padding"), System.Drawing.Point)
        Me.tabOptions.RightToLeft = CType(resources.GetObject("tabOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabOptions.SelectedIndex = 0
        Me.hpWindow.SetShowHelp(Me.tabOptions, CType(resources.GetObject("tabOptions.ShowHelp"), Boolean))
        Me.tabOptions.ShowToolTips = CType(resources.GetObject("tabOptions.ShowToolTips"), Boolean)
        Me.tabOptions.Size = CType(resources.GetObject("tabOptions.Size"), System.Drawing.Size)
        Me.tabOptions.TabIndex = CType(resources.GetObject("tabOptions.TabIndex"), Integer)
        Me.tabOptions.Text = resources.GetString("tabOptions.Text")
        Me.tabOptions.Visible = CType(resources.GetObject("tabOptions.Visible"), Boolean)
        '
        'tbpGeneral
        '
        Me.tbpGeneral.AccessibleDescription = resources.GetString("tbpGeneral.AccessibleDescription")
        Me.tbpGeneral.AccessibleName = resources.GetString("tbpGeneral.AccessibleName")
        Me.tbpGeneral.Anchor = CType(resources.GetObject("tbpGeneral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpGeneral.AutoScroll = CType(resources.GetObject("tbpGeneral.AutoScroll"), Boolean)
        Me.tbpGeneral.AutoScrollMargin = CType(resources.GetObject("tbpGeneral.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpGeneral.AutoScrollMinSize = CType(resources.GetObject("tbpGeneral.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpGeneral.BackgroundImage = CType(resources.GetObject("tbpGeneral.BackgroundImage"), System.Drawing.Image)
        Me.tbpGeneral.Controls.Add(Me.grpCount)
        Me.tbpGeneral.Controls.Add(Me.lblFactor)
        Me.tbpGeneral.Controls.Add(Me.cboFactor)
        Me.tbpGeneral.Controls.Add(Me.chkCentered)
        Me.tbpGeneral.Controls.Add(Me.chkNormalized)
        Me.tbpGeneral.Dock = CType(resources.GetObject("tbpGeneral.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpGeneral.Enabled = CType(resources.GetObject("tbpGeneral.Enabled"), Boolean)
        Me.tbpGeneral.Font = CType(resources.GetObject("tbpGeneral.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpGeneral, resources.GetString("tbpGeneral.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpGeneral, CType(resources.GetObject("tbpGeneral.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpGeneral, resources.GetString("tbpGeneral.HelpString"))
        Me.tbpGeneral.ImageIndex = CType(resources.GetObject("tbpGeneral.ImageIndex"), Integer)
        Me.tbpGeneral.ImeMode = CType(resources.GetObject("tbpGeneral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpGeneral.Location = CType(resources.GetObject("tbpGeneral.Location"), System.Drawing.Point)
        Me.tbpGeneral.Name = "tbpGeneral"
        Me.tbpGeneral.RightToLeft = CType(resources.GetObject("tbpGeneral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpGeneral, CType(resources.GetObject("tbpGeneral.ShowHelp"), Boolean))
        Me.tbpGeneral.Size = CType(resources.GetObject("tbpGeneral.Size"), System.Drawing.Size)
        Me.tbpGeneral.TabIndex = CType(resources.GetObject("tbpGeneral.TabIndex"), Integer)
        Me.tbpGeneral.Text = resources.GetString("tbpGeneral.Text")
        Me.tbpGeneral.ToolTipText = resources.GetString("tbpGeneral.ToolTipText")
        Me.tbpGeneral.Visible = CType(resources.GetObject("tbpGeneral.Visible"), Boolean)
        '
        'grpCount
        '
        Me.grpCount.AccessibleDescription = resources.GetString("grpCount.AccessibleDescription")
        Me.grpCount.AccessibleName = resources.GetString("grpCount.AccessibleName")
        Me.grpCount.Anchor = CType(resources.GetObject("grpCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpCount.BackgroundImage = CType(resources.GetObject("grpCount.BackgroundImage"), System.Drawing.Image)
        Me.grpCount.Controls.Add(Me.vsbIPal)
        Me.grpCount.Controls.Add(Me.txtIPal)
        Me.grpCount.Controls.Add(Me.vsbJPal)
        Me.grpCount.Controls.Add(Me.txtJPal)
        Me.grpCount.Controls.Add(Me.lblIndPal)
        Me.grpCount.Controls.Add(Me.lblVarPal)
        Me.grpCount.Dock = CType(resources.GetObject("grpCount.Dock"), System.Windows.Forms.DockStyle)
        Me.grpCount.Enabled = CType(resources.GetObject("grpCount.Enabled"), Boolean)
        Me.grpCount.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCount.Font = CType(resources.GetObject("grpCount.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.grpCount, resources.GetString("grpCount.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.grpCount, CType(resources.GetObject("grpCount.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.grpCount, resources.GetString("grpCount.HelpString"))
        Me.grpCount.ImeMode = CType(resources.GetObject("grpCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpCount.Location = CType(resources.GetObject("grpCount.Location"), System.Drawing.Point)
        Me.grpCount.Name = "grpCount"
        Me.grpCount.RightToLeft = CType(resources.GetObject("grpCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.grpCount, CType(resources.GetObject("grpCount.ShowHelp"), Boolean))
        Me.grpCount.Size = CType(resources.GetObject("grpCount.Size"), System.Drawing.Size)
        Me.grpCount.TabIndex = CType(resources.GetObject("grpCount.TabIndex"), Integer)
        Me.grpCount.TabStop = False
        Me.grpCount.Text = resources.GetString("grpCount.Text")
        Me.grpCount.Visible = CType(resources.GetObject("grpCount.Visible"), Boolean)
        '
        'vsbIPal
        '
        Me.vsbIPal.AccessibleDescription = resources.GetString("vsbIPal.AccessibleDescription")
        Me.vsbIPal.AccessibleName = resources.GetString("vsbIPal.AccessibleName")
        Me.vsbIPal.Anchor = CType(resources.GetObject("vsbIPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbIPal.BackgroundImage = CType(resources.GetObject("vsbIPal.BackgroundImage"), System.Drawing.Image)
        Me.vsbIPal.Dock = CType(resources.GetObject("vsbIPal.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbIPal.Enabled = CType(resources.GetObject("vsbIPal.Enabled"), Boolean)
        Me.vsbIPal.Font = CType(resources.GetObject("vsbIPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.vsbIPal, resources.GetString("vsbIPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.vsbIPal, CType(resources.GetObject("vsbIPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.vsbIPal, resources.GetString("vsbIPal.HelpString"))
        Me.vsbIPal.ImeMode = CType(resources.GetObject("vsbIPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbIPal.LargeChange = 1
        Me.vsbIPal.Location = CType(resources.GetObject("vsbIPal.Location"), System.Drawing.Point)
        Me.vsbIPal.Name = "vsbIPal"
        Me.vsbIPal.RightToLeft = CType(resources.GetObject("vsbIPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.vsbIPal, CType(resources.GetObject("vsbIPal.ShowHelp"), Boolean))
        Me.vsbIPal.Size = CType(resources.GetObject("vsbIPal.Size"), System.Drawing.Size)
        Me.vsbIPal.TabIndex = CType(resources.GetObject("vsbIPal.TabIndex"), Integer)
        Me.vsbIPal.Visible = CType(resources.GetObject("vsbIPal.Visible"), Boolean)
        '
        'txtIPal
        '
        Me.txtIPal.AccessibleDescription = resources.GetString("txtIPal.AccessibleDescription")
        Me.txtIPal.AccessibleName = resources.GetString("txtIPal.AccessibleName")
        Me.txtIPal.Anchor = CType(resources.GetObject("txtIPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtIPal.AutoSize = CType(resources.GetObject("txtIPal.AutoSize"), Boolean)
        Me.txtIPal.BackgroundImage = CType(resources.GetObject("txtIPal.BackgroundImage"), System.Drawing.Image)
        Me.txtIPal.Dock = CType(resources.GetObject("txtIPal.Dock"), System.Windows.Forms.DockStyle)
        Me.txtIPal.Enabled = CType(resources.GetObject("txtIPal.Enabled"), Boolean)
        Me.txtIPal.Font = CType(resources.GetObject("txtIPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtIPal, resources.GetString("txtIPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtIPal, CType(resources.GetObject("txtIPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtIPal, resources.GetString("txtIPal.HelpString"))
        Me.txtIPal.ImeMode = CType(resources.GetObject("txtIPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtIPal.Location = CType(resources.GetObject("txtIPal.Location"), System.Drawing.Point)
        Me.txtIPal.MaxLength = CType(resources.GetObject("txtIPal.MaxLength"), Integer)
        Me.txtIPal.Multiline = CType(resources.GetObject("txtIPal.Multiline"), Boolean)
        Me.txtIPal.Name = "txtIPal"
        Me.txtIPal.PasswordChar = CType(resources.GetObject("txtIPal.PasswordChar"), Char)
        Me.txtIPal.RightToLeft = CType(resources.GetObject("txtIPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtIPal.ScrollBars = CType(resources.GetObject("txtIPal.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtIPal, CType(resources.GetObject("txtIPal.ShowHelp"), Boolean))
        Me.txtIPal.Size = CType(resources.GetObject("txtIPal.Size"), System.Drawing.Size)
        Me.txtIPal.TabIndex = CType(resources.GetObject("txtIPal.TabIndex"), Integer)
        Me.txtIPal.Text = resources.GetString("txtIPal.Text")
        Me.txtIPal.TextAlign = CType(resources.GetObject("txtIPal.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtIPal.Visible = CType(resources.GetObject("txtIPal.Visible"), Boolean)
        Me.txtIPal.WordWrap = CType(resources.GetObject("txtIPal.WordWrap"), Boolean)
        '
        'vsbJPal
        '
        Me.vsbJPal.AccessibleDescription = resources.GetString("vsbJPal.AccessibleDescription")
        Me.vsbJPal.AccessibleName = resources.GetString("vsbJPal.AccessibleName")
        Me.vsbJPal.Anchor = CType(resources.GetObject("vsbJPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbJPal.BackgroundImage = CType(resources.GetObject("vsbJPal.BackgroundImage"), System.Drawing.Image)
        Me.vsbJPal.Dock = CType(resources.GetObject("vsbJPal.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbJPal.Enabled = CType(resources.GetObject("vsbJPal.Enabled"), Boolean)
        Me.vsbJPal.Font = CType(resources.GetObject("vsbJPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.vsbJPal, resources.GetString("vsbJPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.vsbJPal, CType(resources.GetObject("vsbJPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.vsbJPal, resources.GetString("vsbJPal.HelpString"))
        Me.vsbJPal.ImeMode = CType(resources.GetObject("vsbJPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbJPal.LargeChange = 1
        Me.vsbJPal.Location = CType(resources.GetObject("vsbJPal.Location"), System.Drawing.Point)
        Me.vsbJPal.Name = "vsbJPal"
        Me.vsbJPal.RightToLeft = CType(resources.GetObject("vsbJPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.vsbJPal, CType(resources.GetObject("vsbJPal.ShowHelp"), Boolean))
        Me.vsbJPal.Size = CType(resources.GetObject("vsbJPal.Size"), System.Drawing.Size)
        Me.vsbJPal.TabIndex = CType(resources.GetObject("vsbJPal.TabIndex"), Integer)
        Me.vsbJPal.Visible = CType(resources.GetObject("vsbJPal.Visible"), Boolean)
        '
        'txtJPal
        '
        Me.txtJPal.AccessibleDescription = resources.GetString("txtJPal.AccessibleDescription")
        Me.txtJPal.AccessibleName = resources.GetString("txtJPal.AccessibleName")
        Me.txtJPal.Anchor = CType(resources.GetObject("txtJPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtJPal.AutoSize = CType(resources.GetObject("txtJPal.AutoSize"), Boolean)
        Me.txtJPal.BackgroundImage = CType(resources.GetObject("txtJPal.BackgroundImage"), System.Drawing.Image)
        Me.txtJPal.Dock = CType(resources.GetObject("txtJPal.Dock"), System.Windows.Forms.DockStyle)
        Me.txtJPal.Enabled = CType(resources.GetObject("txtJPal.Enabled"), Boolean)
        Me.txtJPal.Font = CType(resources.GetObject("txtJPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtJPal, resources.GetString("txtJPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtJPal, CType(resources.GetObject("txtJPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtJPal, resources.GetString("txtJPal.HelpString"))
        Me.txtJPal.ImeMode = CType(resources.GetObject("txtJPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtJPal.Location = CType(resources.GetObject("txtJPal.Location"), System.Drawing.Point)
        Me.txtJPal.MaxLength = CType(resources.GetObject("txtJPal.MaxLength"), Integer)
        Me.txtJPal.Multiline = CType(resources.GetObject("txtJPal.Multiline"), Boolean)
        Me.txtJPal.Name = "txtJPal"
        Me.txtJPal.PasswordChar = CType(resources.GetObject("txtJPal.PasswordChar"), Char)
        Me.txtJPal.RightToLeft = CType(resources.GetObject("txtJPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtJPal.ScrollBars = CType(resources.GetObject("txtJPal.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtJPal, CType(resources.GetObject("txtJPal.ShowHelp"), Boolean))
        Me.txtJPal.Size = CType(resources.GetObject("txtJPal.Size"), System.Drawing.Size)
        Me.txtJPal.TabIndex = CType(resources.GetObject("txtJPal.TabIndex"), Integer)
        Me.txtJPal.Text = resources.GetString("txtJPal.Text")
        Me.txtJPal.TextAlign = CType(resources.GetObject("txtJPal.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtJPal.Visible = CType(resources.GetObject("txtJPal.Visible"), Boolean)
        Me.txtJPal.WordWrap = CType(resources.GetObject("txtJPal.WordWrap"), Boolean)
        '
        'lblIndPal
        '
        Me.lblIndPal.AccessibleDescription = resources.GetString("lblIndPal.AccessibleDescription")
        Me.lblIndPal.AccessibleName = resources.GetString("lblIndPal.AccessibleName")
        Me.lblIndPal.Anchor = CType(resources.GetObject("lblIndPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblIndPal.AutoSize = CType(resources.GetObject("lblIndPal.AutoSize"), Boolean)
        Me.lblIndPal.Dock = CType(resources.GetObject("lblIndPal.Dock"), System.Windows.Forms.DockStyle)
        Me.lblIndPal.Enabled = CType(resources.GetObject("lblIndPal.Enabled"), Boolean)
        Me.lblIndPal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblIndPal.Font = CType(resources.GetObject("lblIndPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblIndPal, resources.GetString("lblIndPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblIndPal, CType(resources.GetObject("lblIndPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblIndPal, resources.GetString("lblIndPal.HelpString"))
        Me.lblIndPal.Image = CType(resources.GetObject("lblIndPal.Image"), System.Drawing.Image)
        Me.lblIndPal.ImageAlign = CType(resources.GetObject("lblIndPal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblIndPal.ImageIndex = CType(resources.GetObject("lblIndPal.ImageIndex"), Integer)
        Me.lblIndPal.ImeMode = CType(resources.GetObject("lblIndPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblIndPal.Location = CType(resources.GetObject("lblIndPal.Location"), System.Drawing.Point)
        Me.lblIndPal.Name = "lblIndPal"
        Me.lblIndPal.RightToLeft = CType(resources.GetObject("lblIndPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblIndPal, CType(resources.GetObject("lblIndPal.ShowHelp"), Boolean))
        Me.lblIndPal.Size = CType(resources.GetObject("lblIndPal.Size"), System.Drawing.Size)
        Me.lblIndPal.TabIndex = CType(resources.GetObject("lblIndPal.TabIndex"), Integer)
        Me.lblIndPal.Text = resources.GetString("lblIndPal.Text")
        Me.lblIndPal.TextAlign = CType(resources.GetObject("lblIndPal.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblIndPal.Visible = CType(resources.GetObject("lblIndPal.Visible"), Boolean)
        '
        'lblVarPal
        '
        Me.lblVarPal.AccessibleDescription = resources.GetString("lblVarPal.AccessibleDescription")
        Me.lblVarPal.AccessibleName = resources.GetString("lblVarPal.AccessibleName")
        Me.lblVarPal.Anchor = CType(resources.GetObject("lblVarPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblVarPal.AutoSize = CType(resources.GetObject("lblVarPal.AutoSize"), Boolean)
        Me.lblVarPal.Dock = CType(resources.GetObject("lblVarPal.Dock"), System.Windows.Forms.DockStyle)
        Me.lblVarPal.Enabled = CType(resources.GetObject("lblVarPal.Enabled"), Boolean)
        Me.lblVarPal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblVarPal.Font = CType(resources.GetObject("lblVarPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblVarPal, resources.GetString("lblVarPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblVarPal, CType(resources.GetObject("lblVarPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblVarPal, resources.GetString("lblVarPal.HelpString"))
        Me.lblVarPal.Image = CType(resources.GetObject("lblVarPal.Image"), System.Drawing.Image)
        Me.lblVarPal.ImageAlign = CType(resources.GetObject("lblVarPal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblVarPal.ImageIndex = CType(resources.GetObject("lblVarPal.ImageIndex"), Integer)
        Me.lblVarPal.ImeMode = CType(resources.GetObject("lblVarPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblVarPal.Location = CType(resources.GetObject("lblVarPal.Location"), System.Drawing.Point)
        Me.lblVarPal.Name = "lblVarPal"
        Me.lblVarPal.RightToLeft = CType(resources.GetObject("lblVarPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblVarPal, CType(resources.GetObject("lblVarPal.ShowHelp"), Boolean))
        Me.lblVarPal.Size = CType(resources.GetObject("lblVarPal.Size"), System.Drawing.Size)
        Me.lblVarPal.TabIndex = CType(resources.GetObject("lblVarPal.TabIndex"), Integer)
        Me.lblVarPal.Text = resources.GetString("lblVarPal.Text")
        Me.lblVarPal.TextAlign = CType(resources.GetObject("lblVarPal.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblVarPal.Visible = CType(resources.GetObject("lblVarPal.Visible"), Boolean)
        '
        'lblFactor
        '
        Me.lblFactor.AccessibleDescription = resources.GetString("lblFactor.AccessibleDescription")
        Me.lblFactor.AccessibleName = resources.GetString("lblFactor.AccessibleName")
        Me.lblFactor.Anchor = CType(resources.GetObject("lblFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFactor.AutoSize = CType(resources.GetObject("lblFactor.AutoSize"), Boolean)
        Me.lblFactor.Dock = CType(resources.GetObject("lblFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFactor.Enabled = CType(resources.GetObject("lblFactor.Enabled"), Boolean)
        Me.lblFactor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblFactor.Font = CType(resources.GetObject("lblFactor.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblFactor, resources.GetString("lblFactor.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblFactor, CType(resources.GetObject("lblFactor.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblFactor, resources.GetString("lblFactor.HelpString"))
        Me.lblFactor.Image = CType(resources.GetObject("lblFactor.Image"), System.Drawing.Image)
        Me.lblFactor.ImageAlign = CType(resources.GetObject("lblFactor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFactor.ImageIndex = CType(resources.GetObject("lblFactor.ImageIndex"), Integer)
        Me.lblFactor.ImeMode = CType(resources.GetObject("lblFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFactor.Location = CType(resources.GetObject("lblFactor.Location"), System.Drawing.Point)
        Me.lblFactor.Name = "lblFactor"
        Me.lblFactor.RightToLeft = CType(resources.GetObject("lblFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblFactor, CType(resources.GetObject("lblFactor.ShowHelp"), Boolean))
        Me.lblFactor.Size = CType(resources.GetObject("lblFactor.Size"), System.Drawing.Size)
        Me.lblFactor.TabIndex = CType(resources.GetObject("lblFactor.TabIndex"), Integer)
        Me.lblFactor.Text = resources.GetString("lblFactor.Text")
        Me.lblFactor.TextAlign = CType(resources.GetObject("lblFactor.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFactor.Visible = CType(resources.GetObject("lblFactor.Visible"), Boolean)
        '
        'cboFactor
        '
        Me.cboFactor.AccessibleDescription = resources.GetString("cboFactor.AccessibleDescription")
        Me.cboFactor.AccessibleName = resources.GetString("cboFactor.AccessibleName")
        Me.cboFactor.Anchor = CType(resources.GetObject("cboFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFactor.BackgroundImage = CType(resources.GetObject("cboFactor.BackgroundImage"), System.Drawing.Image)
        Me.cboFactor.Dock = CType(resources.GetObject("cboFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFactor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFactor.Enabled = CType(resources.GetObject("cboFactor.Enabled"), Boolean)
        Me.cboFactor.Font = CType(resources.GetObject("cboFactor.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.cboFactor, resources.GetString("cboFactor.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cboFactor, CType(resources.GetObject("cboFactor.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cboFactor, resources.GetString("cboFactor.HelpString"))
        Me.cboFactor.ImeMode = CType(resources.GetObject("cboFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFactor.IntegralHeight = CType(resources.GetObject("cboFactor.IntegralHeight"), Boolean)
        Me.cboFactor.ItemHeight = CType(resources.GetObject("cboFactor.ItemHeight"), Integer)
        Me.cboFactor.Location = CType(resources.GetObject("cboFactor.Location"), System.Drawing.Point)
        Me.cboFactor.MaxDropDownItems = CType(resources.GetObject("cboFactor.MaxDropDownItems"), Integer)
        Me.cboFactor.MaxLength = CType(resources.GetObject("cboFactor.MaxLength"), Integer)
        Me.cboFactor.Name = "cboFactor"
        Me.cboFactor.RightToLeft = CType(resources.GetObject("cboFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cboFactor, CType(resources.GetObject("cboFactor.ShowHelp"), Boolean))
        Me.cboFactor.Size = CType(resources.GetObject("cboFactor.Size"), System.Drawing.Size)
        Me.cboFactor.TabIndex = CType(resources.GetObject("cboFactor.TabIndex"), Integer)
        Me.cboFactor.Text = resources.GetString("cboFactor.Text")
        Me.cboFactor.Visible = CType(resources.GetObject("cboFactor.Visible"), Boolean)
        '
        'chkCentered
        '
        Me.chkCentered.AccessibleDescription = resources.GetString("chkCentered.AccessibleDescription")
        Me.chkCentered.AccessibleName = resources.GetString("chkCentered.AccessibleName")
        Me.chkCentered.Anchor = CType(resources.GetObject("chkCentered.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkCentered.Appearance = CType(resources.GetObject("chkCentered.Appearance"), System.Windows.Forms.Appearance)
        Me.chkCentered.BackgroundImage = CType(resources.GetObject("chkCentered.BackgroundImage"), System.Drawing.Image)
        Me.chkCentered.CheckAlign = CType(resources.GetObject("chkCentered.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkCentered.Checked = True
        Me.chkCentered.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCentered.Dock = CType(resources.GetObject("chkCentered.Dock"), System.Windows.Forms.DockStyle)
        Me.chkCentered.Enabled = CType(resources.GetObject("chkCentered.Enabled"), Boolean)
        Me.chkCentered.FlatStyle = CType(resources.GetObject("chkCentered.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkCentered.Font = CType(resources.GetObject("chkCentered.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkCentered, resources.GetString("chkCentered.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkCentered, CType(resources.GetObject("chkCentered.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkCentered, resources.GetString("chkCentered.HelpString"))
        Me.chkCentered.Image = CType(resources.GetObject("chkCentered.Image"), System.Drawing.Image)
        Me.chkCentered.ImageAlign = CType(resources.GetObject("chkCentered.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkCentered.ImageIndex = CType(resources.GetObject("chkCentered.ImageIndex"), Integer)
        Me.chkCentered.ImeMode = CType(resources.GetObject("chkCentered.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkCentered.Location = CType(resources.GetObject("chkCentered.Location"), System.Drawing.Point)
        Me.chkCentered.Name = "chkCentered"
        Me.chkCentered.RightToLeft = CType(resources.GetObject("chkCentered.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkCentered, CType(resources.GetObject("chkCentered.ShowHelp"), Boolean))
        Me.chkCentered.Size = CType(resources.GetObject("chkCentered.Size"), System.Drawing.Size)
        Me.chkCentered.TabIndex = CType(resources.GetObject("chkCentered.TabIndex"), Integer)
        Me.chkCentered.Text = resources.GetString("chkCentered.Text")
        Me.chkCentered.TextAlign = CType(resources.GetObject("chkCentered.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkCentered.Visible = CType(resources.GetObject("chkCentered.Visible"), Boolean)
        '
        'chkNormalized
        '
        Me.chkNormalized.AccessibleDescription = resources.GetString("chkNormalized.AccessibleDescription")
        Me.chkNormalized.AccessibleName = resources.GetString("chkNormalized.AccessibleName")
        Me.chkNormalized.Anchor = CType(resources.GetObject("chkNormalized.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkNormalized.Appearance = CType(resources.GetObject("chkNormalized.Appearance"), System.Windows.Forms.Appearance)
        Me.chkNormalized.BackgroundImage = CType(resources.GetObject("chkNormalized.BackgroundImage"), System.Drawing.Image)
        Me.chkNormalized.CheckAlign = CType(resources.GetObject("chkNormalized.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkNormalized.Checked = True
        Me.chkNormalized.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNormalized.Dock = CType(resources.GetObject("chkNormalized.Dock"), System.Windows.Forms.DockStyle)
        Me.chkNormalized.Enabled = CType(resources.GetObject("chkNormalized.Enabled"), Boolean)
        Me.chkNormalized.FlatStyle = CType(resources.GetObject("chkNormalized.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkNormalized.Font = CType(resources.GetObject("chkNormalized.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkNormalized, resources.GetString("chkNormalized.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkNormalized, CType(resources.GetObject("chkNormalized.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkNormalized, resources.GetString("chkNormalized.HelpString"))
        Me.chkNormalized.Image = CType(resources.GetObject("chkNormalized.Image"), System.Drawing.Image)
        Me.chkNormalized.ImageAlign = CType(resources.GetObject("chkNormalized.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkNormalized.ImageIndex = CType(resources.GetObject("chkNormalized.ImageIndex"), Integer)
        Me.chkNormalized.ImeMode = CType(resources.GetObject("chkNormalized.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkNormalized.Location = CType(resources.GetObject("chkNormalized.Location"), System.Drawing.Point)
        Me.chkNormalized.Name = "chkNormalized"
        Me.chkNormalized.RightToLeft = CType(resources.GetObject("chkNormalized.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkNormalized, CType(resources.GetObject("chkNormalized.ShowHelp"), Boolean))
        Me.chkNormalized.Size = CType(resources.GetObject("chkNormalized.Size"), System.Drawing.Size)
        Me.chkNormalized.TabIndex = CType(resources.GetObject("chkNormalized.TabIndex"), Integer)
        Me.chkNormalized.Text = resources.GetString("chkNormalized.Text")
        Me.chkNormalized.TextAlign = CType(resources.GetObject("chkNormalized.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkNormalized.Visible = CType(resources.GetObject("chkNormalized.Visible"), Boolean)
        '
        'tbpChart
        '
        Me.tbpChart.AccessibleDescription = resources.GetString("tbpChart.AccessibleDescription")
        Me.tbpChart.AccessibleName = resources.GetString("tbpChart.AccessibleName")
        Me.tbpChart.Anchor = CType(resources.GetObject("tbpChart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpChart.AutoScroll = CType(resources.GetObject("tbpChart.AutoScroll"), Boolean)
        Me.tbpChart.AutoScrollMargin = CType(resources.GetObject("tbpChart.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpChart.AutoScrollMinSize = CType(resources.GetObject("tbpChart.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpChart.BackgroundImage = CType(resources.GetObject("tbpChart.BackgroundImage"), System.Drawing.Image)
        Me.tbpChart.Controls.Add(Me.grpOutPoint)
        Me.tbpChart.Dock = CType(resources.GetObject("tbpChart.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpChart.Enabled = CType(resources.GetObject("tbpChart.Enabled"), Boolean)
        Me.tbpChart.Font = CType(resources.GetObject("tbpChart.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpChart, resources.GetString("tbpChart.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpChart, CType(resources.GetObject("tbpChart.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpChart, resources.GetString("tbpChart.HelpString"))
        Me.tbpChart.ImageIndex = CType(resources.GetObject("tbpChart.ImageIndex"), Integer)
        Me.tbpChart.ImeMode = CType(resources.GetObject("tbpChart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpChart.Location = CType(resources.GetObject("tbpChart.Location"), System.Drawing.Point)
        Me.tbpChart.Name = "tbpChart"
        Me.tbpChart.RightToLeft = CType(resources.GetObject("tbpChart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpChart, CType(resources.GetObject("tbpChart.ShowHelp"), Boolean))
        Me.tbpChart.Size = CType(resources.GetObject("tbpChart.Size"), System.Drawing.Size)
        Me.tbpChart.TabIndex = CType(resources.GetObject("tbpChart.TabIndex"), Integer)
        Me.tbpChart.Text = resources.GetString("tbpChart.Text")
        Me.tbpChart.ToolTipText = resources.GetString("tbpChart.ToolTipText")
        Me.tbpChart.Visible = CType(resources.GetObject("tbpChart.Visible"), Boolean)
        '
        'grpOutPoint
        '
        Me.grpOutPoint.AccessibleDescription = resources.GetString("grpOutPoint.AccessibleDescription")
        Me.grpOutPoint.AccessibleName = resources.GetString("grpOutPoint.AccessibleName")
        Me.grpOutPoint.Anchor = CType(resources.GetObject("grpOutPoint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpOutPoint.BackgroundImage = CType(resources.GetObject("grpOutPoint.BackgroundImage"), System.Drawing.Image)
        Me.grpOutPoint.Controls.Add(Me.rdbNONE)
        Me.grpOutPoint.Controls.Add(Me.rdbISUP)
        Me.grpOutPoint.Controls.Add(Me.rdbIPAL)
        Me.grpOutPoint.Controls.Add(Me.rdbIALL)
        Me.grpOutPoint.Controls.Add(Me.rdbJPAL)
        Me.grpOutPoint.Controls.Add(Me.rdbJSUP)
        Me.grpOutPoint.Controls.Add(Me.rdbJALL)
        Me.grpOutPoint.Dock = CType(resources.GetObject("grpOutPoint.Dock"), System.Windows.Forms.DockStyle)
        Me.grpOutPoint.Enabled = CType(resources.GetObject("grpOutPoint.Enabled"), Boolean)
        Me.grpOutPoint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOutPoint.Font = CType(resources.GetObject("grpOutPoint.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.grpOutPoint, resources.GetString("grpOutPoint.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.grpOutPoint, CType(resources.GetObject("grpOutPoint.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.grpOutPoint, resources.GetString("grpOutPoint.HelpString"))
        Me.grpOutPoint.ImeMode = CType(resources.GetObject("grpOutPoint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpOutPoint.Location = CType(resources.GetObject("grpOutPoint.Location"), System.Drawing.Point)
        Me.grpOutPoint.Name = "grpOutPoint"
        Me.grpOutPoint.RightToLeft = CType(resources.GetObject("grpOutPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.grpOutPoint, CType(resources.GetObject("grpOutPoint.ShowHelp"), Boolean))
        Me.grpOutPoint.Size = CType(resources.GetObject("grpOutPoint.Size"), System.Drawing.Size)
        Me.grpOutPoint.TabIndex = CType(resources.GetObject("grpOutPoint.TabIndex"), Integer)
        Me.grpOutPoint.TabStop = False
        Me.grpOutPoint.Text = resources.GetString("grpOutPoint.Text")
        Me.grpOutPoint.Visible = CType(resources.GetObject("grpOutPoint.Visible"), Boolean)
        '
        'rdbNONE
        '
        Me.rdbNONE.AccessibleDescription = resources.GetString("rdbNONE.AccessibleDescription")
        Me.rdbNONE.AccessibleName = resources.GetString("rdbNONE.AccessibleName")
        Me.rdbNONE.Anchor = CType(resources.GetObject("rdbNONE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbNONE.Appearance = CType(resources.GetObject("rdbNONE.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbNONE.BackgroundImage = CType(resources.GetObject("rdbNONE.BackgroundImage"), System.Drawing.Image)
        Me.rdbNONE.CheckAlign = CType(resources.GetObject("rdbNONE.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbNONE.Dock = CType(resources.GetObject("rdbNONE.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbNONE.Enabled = CType(resources.GetObject("rdbNONE.Enabled"), Boolean)
        Me.rdbNONE.FlatStyle = CType(resources.GetObject("rdbNONE.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbNONE.Font = CType(resources.GetObject("rdbNONE.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbNONE, resources.GetString("rdbNONE.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbNONE, CType(resources.GetObject("rdbNONE.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbNONE, resources.GetString("rdbNONE.HelpString"))
        Me.rdbNONE.Image = CType(resources.GetObject("rdbNONE.Image"), System.Drawing.Image)
        Me.rdbNONE.ImageAlign = CType(resources.GetObject("rdbNONE.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbNONE.ImageIndex = CType(resources.GetObject("rdbNONE.ImageIndex"), Integer)
        Me.rdbNONE.ImeMode = CType(resources.GetObject("rdbNONE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbNONE.Location = CType(resources.GetObject("rdbNONE.Location"), System.Drawing.Point)
        Me.rdbNONE.Name = "rdbNONE"
        Me.rdbNONE.RightToLeft = CType(resources.GetObject("rdbNONE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbNONE, CType(resources.GetObject("rdbNONE.ShowHelp"), Boolean))
        Me.rdbNONE.Size = CType(resources.GetObject("rdbNONE.Size"), System.Drawing.Size)
        Me.rdbNONE.TabIndex = CType(resources.GetObject("rdbNONE.TabIndex"), Integer)
        Me.rdbNONE.Text = resources.GetString("rdbNONE.Text")
        Me.rdbNONE.TextAlign = CType(resources.GetObject("rdbNONE.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbNONE.Visible = CType(resources.GetObject("rdbNONE.Visible"), Boolean)
        '
        'rdbISUP
        '
        Me.rdbISUP.AccessibleDescription = resources.GetString("rdbISUP.AccessibleDescription")
        Me.rdbISUP.AccessibleName = resources.GetString("rdbISUP.AccessibleName")
        Me.rdbISUP.Anchor = CType(resources.GetObject("rdbISUP.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbISUP.Appearance = CType(resources.GetObject("rdbISUP.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbISUP.BackgroundImage = CType(resources.GetObject("rdbISUP.BackgroundImage"), System.Drawing.Image)
        Me.rdbISUP.CheckAlign = CType(resources.GetObject("rdbISUP.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbISUP.Dock = CType(resources.GetObject("rdbISUP.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbISUP.Enabled = CType(resources.GetObject("rdbISUP.Enabled"), Boolean)
        Me.rdbISUP.FlatStyle = CType(resources.GetObject("rdbISUP.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbISUP.Font = CType(resources.GetObject("rdbISUP.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbISUP, resources.GetString("rdbISUP.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbISUP, CType(resources.GetObject("rdbISUP.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbISUP, resources.GetString("rdbISUP.HelpString"))
        Me.rdbISUP.Image = CType(resources.GetObject("rdbISUP.Image"), System.Drawing.Image)
        Me.rdbISUP.ImageAlign = CType(resources.GetObject("rdbISUP.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbISUP.ImageIndex = CType(resources.GetObject("rdbISUP.ImageIndex"), Integer)
        Me.rdbISUP.ImeMode = CType(resources.GetObject("rdbISUP.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbISUP.Location = CType(resources.GetObject("rdbISUP.Location"), System.Drawing.Point)
        Me.rdbISUP.Name = "rdbISUP"
        Me.rdbISUP.RightToLeft = CType(resources.GetObject("rdbISUP.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbISUP, CType(resources.GetObject("rdbISUP.ShowHelp"), Boolean))
        Me.rdbISUP.Size = CType(resources.GetObject("rdbISUP.Size"), System.Drawing.Size)
        Me.rdbISUP.TabIndex = CType(resources.GetObject("rdbISUP.TabIndex"), Integer)
        Me.rdbISUP.Text = resources.GetString("rdbISUP.Text")
        Me.rdbISUP.TextAlign = CType(resources.GetObject("rdbISUP.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbISUP.Visible = CType(resources.GetObject("rdbISUP.Visible"), Boolean)
        '
        'rdbIPAL
        '
        Me.rdbIPAL.AccessibleDescription = resources.GetString("rdbIPAL.AccessibleDescription")
        Me.rdbIPAL.AccessibleName = resources.GetString("rdbIPAL.AccessibleName")
        Me.rdbIPAL.Anchor = CType(resources.GetObject("rdbIPAL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbIPAL.Appearance = CType(resources.GetObject("rdbIPAL.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbIPAL.BackgroundImage = CType(resources.GetObject("rdbIPAL.BackgroundImage"), System.Drawing.Image)
        Me.rdbIPAL.CheckAlign = CType(resources.GetObject("rdbIPAL.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbIPAL.Dock = CType(resources.GetObject("rdbIPAL.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbIPAL.Enabled = CType(resources.GetObject("rdbIPAL.Enabled"), Boolean)
        Me.rdbIPAL.FlatStyle = CType(resources.GetObject("rdbIPAL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbIPAL.Font = CType(resources.GetObject("rdbIPAL.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbIPAL, resources.GetString("rdbIPAL.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbIPAL, CType(resources.GetObject("rdbIPAL.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbIPAL, resources.GetString("rdbIPAL.HelpString"))
        Me.rdbIPAL.Image = CType(resources.GetObject("rdbIPAL.Image"), System.Drawing.Image)
        Me.rdbIPAL.ImageAlign = CType(resources.GetObject("rdbIPAL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbIPAL.ImageIndex = CType(resources.GetObject("rdbIPAL.ImageIndex"), Integer)
        Me.rdbIPAL.ImeMode = CType(resources.GetObject("rdbIPAL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbIPAL.Location = CType(resources.GetObject("rdbIPAL.Location"), System.Drawing.Point)
        Me.rdbIPAL.Name = "rdbIPAL"
        Me.rdbIPAL.RightToLeft = CType(resources.GetObject("rdbIPAL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbIPAL, CType(resources.GetObject("rdbIPAL.ShowHelp"), Boolean))
        Me.rdbIPAL.Size = CType(resources.GetObject("rdbIPAL.Size"), System.Drawing.Size)
        Me.rdbIPAL.TabIndex = CType(resources.GetObject("rdbIPAL.TabIndex"), Integer)
        Me.rdbIPAL.Text = resources.GetString("rdbIPAL.Text")
        Me.rdbIPAL.TextAlign = CType(resources.GetObject("rdbIPAL.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbIPAL.Visible = CType(resources.GetObject("rdbIPAL.Visible"), Boolean)
        '
        'rdbIALL
        '
        Me.rdbIALL.AccessibleDescription = resources.GetString("rdbIALL.AccessibleDescription")
        Me.rdbIALL.AccessibleName = resources.GetString("rdbIALL.AccessibleName")
        Me.rdbIALL.Anchor = CType(resources.GetObject("rdbIALL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbIALL.Appearance = CType(resources.GetObject("rdbIALL.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbIALL.BackgroundImage = CType(resources.GetObject("rdbIALL.BackgroundImage"), System.Drawing.Image)
        Me.rdbIALL.CheckAlign = CType(resources.GetObject("rdbIALL.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbIALL.Dock = CType(resources.GetObject("rdbIALL.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbIALL.Enabled = CType(resources.GetObject("rdbIALL.Enabled"), Boolean)
        Me.rdbIALL.FlatStyle = CType(resources.GetObject("rdbIALL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbIALL.Font = CType(resources.GetObject("rdbIALL.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbIALL, resources.GetString("rdbIALL.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbIALL, CType(resources.GetObject("rdbIALL.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbIALL, resources.GetString("rdbIALL.HelpString"))
        Me.rdbIALL.Image = CType(resources.GetObject("rdbIALL.Image"), System.Drawing.Image)
        Me.rdbIALL.ImageAlign = CType(resources.GetObject("rdbIALL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbIALL.ImageIndex = CType(resources.GetObject("rdbIALL.ImageIndex"), Integer)
        Me.rdbIALL.ImeMode = CType(resources.GetObject("rdbIALL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbIALL.Location = CType(resources.GetObject("rdbIALL.Location"), System.Drawing.Point)
        Me.rdbIALL.Name = "rdbIALL"
        Me.rdbIALL.RightToLeft = CType(resources.GetObject("rdbIALL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbIALL, CType(resources.GetObject("rdbIALL.ShowHelp"), Boolean))
        Me.rdbIALL.Size = CType(resources.GetObject("rdbIALL.Size"), System.Drawing.Size)
        Me.rdbIALL.TabIndex = CType(resources.GetObject("rdbIALL.TabIndex"), Integer)
        Me.rdbIALL.Text = resources.GetString("rdbIALL.Text")
        Me.rdbIALL.TextAlign = CType(resources.GetObject("rdbIALL.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbIALL.Visible = CType(resources.GetObject("rdbIALL.Visible"), Boolean)
        '
        'rdbJPAL
        '
        Me.rdbJPAL.AccessibleDescription = resources.GetString("rdbJPAL.AccessibleDescription")
        Me.rdbJPAL.AccessibleName = resources.GetString("rdbJPAL.AccessibleName")
        Me.rdbJPAL.Anchor = CType(resources.GetObject("rdbJPAL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbJPAL.Appearance = CType(resources.GetObject("rdbJPAL.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbJPAL.BackgroundImage = CType(resources.GetObject("rdbJPAL.BackgroundImage"), System.Drawing.Image)
        Me.rdbJPAL.CheckAlign = CType(resources.GetObject("rdbJPAL.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbJPAL.Dock = CType(resources.GetObject("rdbJPAL.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbJPAL.Enabled = CType(resources.GetObject("rdbJPAL.Enabled"), Boolean)
        Me.rdbJPAL.FlatStyle = CType(resources.GetObject("rdbJPAL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbJPAL.Font = CType(resources.GetObject("rdbJPAL.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbJPAL, resources.GetString("rdbJPAL.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbJPAL, CType(resources.GetObject("rdbJPAL.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbJPAL, resources.GetString("rdbJPAL.HelpString"))
        Me.rdbJPAL.Image = CType(resources.GetObject("rdbJPAL.Image"), System.Drawing.Image)
        Me.rdbJPAL.ImageAlign = CType(resources.GetObject("rdbJPAL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbJPAL.ImageIndex = CType(resources.GetObject("rdbJPAL.ImageIndex"), Integer)
        Me.rdbJPAL.ImeMode = CType(resources.GetObject("rdbJPAL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbJPAL.Location = CType(resources.GetObject("rdbJPAL.Location"), System.Drawing.Point)
        Me.rdbJPAL.Name = "rdbJPAL"
        Me.rdbJPAL.RightToLeft = CType(resources.GetObject("rdbJPAL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbJPAL, CType(resources.GetObject("rdbJPAL.ShowHelp"), Boolean))
        Me.rdbJPAL.Size = CType(resources.GetObject("rdbJPAL.Size"), System.Drawing.Size)
        Me.rdbJPAL.TabIndex = CType(resources.GetObject("rdbJPAL.TabIndex"), Integer)
        Me.rdbJPAL.Text = resources.GetString("rdbJPAL.Text")
        Me.rdbJPAL.TextAlign = CType(resources.GetObject("rdbJPAL.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbJPAL.Visible = CType(resources.GetObject("rdbJPAL.Visible"), Boolean)
        '
        'rdbJSUP
        '
        Me.rdbJSUP.AccessibleDescription = resources.GetString("rdbJSUP.AccessibleDescription")
        Me.rdbJSUP.AccessibleName = resources.GetString("rdbJSUP.AccessibleName")
        Me.rdbJSUP.Anchor = CType(resources.GetObject("rdbJSUP.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbJSUP.Appearance = CType(resources.GetObject("rdbJSUP.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbJSUP.BackgroundImage = CType(resources.GetObject("rdbJSUP.BackgroundImage"), System.Drawing.Image)
        Me.rdbJSUP.CheckAlign = CType(resources.GetObject("rdbJSUP.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbJSUP.Checked = True
        Me.rdbJSUP.Dock = CType(resources.GetObject("rdbJSUP.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbJSUP.Enabled = CType(resources.GetObject("rdbJSUP.Enabled"), Boolean)
        Me.rdbJSUP.FlatStyle = CType(resources.GetObject("rdbJSUP.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbJSUP.Font = CType(resources.GetObject("rdbJSUP.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbJSUP, resources.GetString("rdbJSUP.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbJSUP, CType(resources.GetObject("rdbJSUP.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbJSUP, resources.GetString("rdbJSUP.HelpString"))
        Me.rdbJSUP.Image = CType(resources.GetObject("rdbJSUP.Image"), System.Drawing.Image)
        Me.rdbJSUP.ImageAlign = CType(resources.GetObject("rdbJSUP.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbJSUP.ImageIndex = CType(resources.GetObject("rdbJSUP.ImageIndex"), Integer)
        Me.rdbJSUP.ImeMode = CType(resources.GetObject("rdbJSUP.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbJSUP.Location = CType(resources.GetObject("rdbJSUP.Location"), System.Drawing.Point)
        Me.rdbJSUP.Name = "rdbJSUP"
        Me.rdbJSUP.RightToLeft = CType(resources.GetObject("rdbJSUP.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbJSUP, CType(resources.GetObject("rdbJSUP.ShowHelp"), Boolean))
        Me.rdbJSUP.Size = CType(resources.GetObject("rdbJSUP.Size"), System.Drawing.Size)
        Me.rdbJSUP.TabIndex = CType(resources.GetObject("rdbJSUP.TabIndex"), Integer)
        Me.rdbJSUP.TabStop = True
        Me.rdbJSUP.Text = resources.GetString("rdbJSUP.Text")
        Me.rdbJSUP.TextAlign = CType(resources.GetObject("rdbJSUP.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbJSUP.Visible = CType(resources.GetObject("rdbJSUP.Visible"), Boolean)
        '
        'rdbJALL
        '
        Me.rdbJALL.AccessibleDescription = resources.GetString("rdbJALL.AccessibleDescription")
        Me.rdbJALL.AccessibleName = resources.GetString("rdbJALL.AccessibleName")
        Me.rdbJALL.Anchor = CType(resources.GetObject("rdbJALL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbJALL.Appearance = CType(resources.GetObject("rdbJALL.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbJALL.BackgroundImage = CType(resources.GetObject("rdbJALL.BackgroundImage"), System.Drawing.Image)
        Me.rdbJALL.CheckAlign = CType(resources.GetObject("rdbJALL.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbJALL.Dock = CType(resources.GetObject("rdbJALL.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbJALL.Enabled = CType(resources.GetObject("rdbJALL.Enabled"), Boolean)
        Me.rdbJALL.FlatStyle = CType(resources.GetObject("rdbJALL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbJALL.Font = CType(resources.GetObject("rdbJALL.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbJALL, resources.GetString("rdbJALL.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbJALL, CType(resources.GetObject("rdbJALL.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbJALL, resources.GetString("rdbJALL.HelpString"))
        Me.rdbJALL.Image = CType(resources.GetObject("rdbJALL.Image"), System.Drawing.Image)
        Me.rdbJALL.ImageAlign = CType(resources.GetObject("rdbJALL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbJALL.ImageIndex = CType(resources.GetObject("rdbJALL.ImageIndex"), Integer)
        Me.rdbJALL.ImeMode = CType(resources.GetObject("rdbJALL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbJALL.Location = CType(resources.GetObject("rdbJALL.Location"), System.Drawing.Point)
        Me.rdbJALL.Name = "rdbJALL"
        Me.rdbJALL.RightToLeft = CType(resources.GetObject("rdbJALL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbJALL, CType(resources.GetObject("rdbJALL.ShowHelp"), Boolean))
        Me.rdbJALL.Size = CType(resources.GetObject("rdbJALL.Size"), System.Drawing.Size)
        Me.rdbJALL.TabIndex = CType(resources.GetObject("rdbJALL.TabIndex"), Integer)
        Me.rdbJALL.Text = resources.GetString("rdbJALL.Text")
        Me.rdbJALL.TextAlign = CType(resources.GetObject("rdbJALL.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbJALL.Visible = CType(resources.GetObject("rdbJALL.Visible"), Boolean)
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
        Me.tbpReport.Controls.Add(Me.grpTitle)
        Me.tbpReport.Controls.Add(Me.grpPrint)
        Me.tbpReport.Dock = CType(resources.GetObject("tbpReport.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpReport.Enabled = CType(resources.GetObject("tbpReport.Enabled"), Boolean)
        Me.tbpReport.Font = CType(resources.GetObject("tbpReport.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpReport, resources.GetString("tbpReport.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpReport, CType(resources.GetObject("tbpReport.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpReport, resources.GetString("tbpReport.HelpString"))
        Me.tbpReport.ImageIndex = CType(resources.GetObject("tbpReport.ImageIndex"), Integer)
        Me.tbpReport.ImeMode = CType(resources.GetObject("tbpReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpReport.Location = CType(resources.GetObject("tbpReport.Location"), System.Drawing.Point)
        Me.tbpReport.Name = "tbpReport"
        Me.tbpReport.RightToLeft = CType(resources.GetObject("tbpReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpReport, CType(resources.GetObject("tbpReport.ShowHelp"), Boolean))
        Me.tbpReport.Size = CType(resources.GetObject("tbpReport.Size"), System.Drawing.Size)
        Me.tbpReport.TabIndex = CType(resources.GetObject("tbpReport.TabIndex"), Integer)
        Me.tbpReport.Text = resources.GetString("tbpReport.Text")
        Me.tbpReport.ToolTipText = resources.GetString("tbpReport.ToolTipText")
        Me.tbpReport.Visible = CType(resources.GetObject("tbpReport.Visible"), Boolean)
        '
        'grpTitle
        '
        Me.grpTitle.AccessibleDescription = resources.GetString("grpTitle.AccessibleDescription")
        Me.grpTitle.AccessibleName = resources.GetString("grpTitle.AccessibleName")
        Me.grpTitle.Anchor = CType(resources.GetObject("grpTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpTitle.BackgroundImage = CType(resources.GetObject("grpTitle.BackgroundImage"), System.Drawing.Image)
        Me.grpTitle.Controls.Add(Me.txtTitle)
        Me.grpTitle.Controls.Add(Me.lblTitle)
        Me.grpTitle.Controls.Add(Me.lblWindow)
        Me.grpTitle.Controls.Add(Me.cboWindow)
        Me.grpTitle.Dock = CType(resources.GetObject("grpTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.grpTitle.Enabled = CType(resources.GetObject("grpTitle.Enabled"), Boolean)
        Me.grpTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTitle.Font = CType(resources.GetObject("grpTitle.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.grpTitle, resources.GetString("grpTitle.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.grpTitle, CType(resources.GetObject("grpTitle.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.grpTitle, resources.GetString("grpTitle.HelpString"))
        Me.grpTitle.ImeMode = CType(resources.GetObject("grpTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpTitle.Location = CType(resources.GetObject("grpTitle.Location"), System.Drawing.Point)
        Me.grpTitle.Name = "grpTitle"
        Me.grpTitle.RightToLeft = CType(resources.GetObject("grpTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.grpTitle, CType(resources.GetObject("grpTitle.ShowHelp"), Boolean))
        Me.grpTitle.Size = CType(resources.GetObject("grpTitle.Size"), System.Drawing.Size)
        Me.grpTitle.TabIndex = CType(resources.GetObject("grpTitle.TabIndex"), Integer)
        Me.grpTitle.TabStop = False
        Me.grpTitle.Text = resources.GetString("grpTitle.Text")
        Me.grpTitle.Visible = CType(resources.GetObject("grpTitle.Visible"), Boolean)
        '
        'txtTitle
        '
        Me.txtTitle.AccessibleDescription = resources.GetString("txtTitle.AccessibleDescription")
        Me.txtTitle.AccessibleName = resources.GetString("txtTitle.AccessibleName")
        Me.txtTitle.Anchor = CType(resources.GetObject("txtTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.AutoSize = CType(resources.GetObject("txtTitle.AutoSize"), Boolean)
        Me.txtTitle.BackgroundImage = CType(resources.GetObject("txtTitle.BackgroundImage"), System.Drawing.Image)
        Me.txtTitle.Dock = CType(resources.GetObject("txtTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.txtTitle.Enabled = CType(resources.GetObject("txtTitle.Enabled"), Boolean)
        Me.txtTitle.Font = CType(resources.GetObject("txtTitle.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtTitle, resources.GetString("txtTitle.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtTitle, CType(resources.GetObject("txtTitle.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtTitle, resources.GetString("txtTitle.HelpString"))
        Me.txtTitle.ImeMode = CType(resources.GetObject("txtTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtTitle.Location = CType(resources.GetObject("txtTitle.Location"), System.Drawing.Point)
        Me.txtTitle.MaxLength = CType(resources.GetObject("txtTitle.MaxLength"), Integer)
        Me.txtTitle.Multiline = CType(resources.GetObject("txtTitle.Multiline"), Boolean)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.PasswordChar = CType(resources.GetObject("txtTitle.PasswordChar"), Char)
        Me.txtTitle.RightToLeft = CType(resources.GetObject("txtTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtTitle.ScrollBars = CType(resources.GetObject("txtTitle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtTitle, CType(resources.GetObject("txtTitle.ShowHelp"), Boolean))
        Me.txtTitle.Size = CType(resources.GetObject("txtTitle.Size"), System.Drawing.Size)
        Me.txtTitle.TabIndex = CType(resources.GetObject("txtTitle.TabIndex"), Integer)
        Me.txtTitle.Text = resources.GetString("txtTitle.Text")
        Me.txtTitle.TextAlign = CType(resources.GetObject("txtTitle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtTitle.Visible = CType(resources.GetObject("txtTitle.Visible"), Boolean)
        Me.txtTitle.WordWrap = CType(resources.GetObject("txtTitle.WordWrap"), Boolean)
        '
        'lblTitle
        '
        Me.lblTitle.AccessibleDescription = resources.GetString("lblTitle.AccessibleDescription")
        Me.lblTitle.AccessibleName = resources.GetString("lblTitle.AccessibleName")
        Me.lblTitle.Anchor = CType(resources.GetObject("lblTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = CType(resources.GetObject("lblTitle.AutoSize"), Boolean)
        Me.lblTitle.Dock = CType(resources.GetObject("lblTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitle.Enabled = CType(resources.GetObject("lblTitle.Enabled"), Boolean)
        Me.lblTitle.Font = CType(resources.GetObject("lblTitle.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblTitle, resources.GetString("lblTitle.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblTitle, CType(resources.GetObject("lblTitle.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblTitle, resources.GetString("lblTitle.HelpString"))
        Me.lblTitle.Image = CType(resources.GetObject("lblTitle.Image"), System.Drawing.Image)
        Me.lblTitle.ImageAlign = CType(resources.GetObject("lblTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.ImageIndex = CType(resources.GetObject("lblTitle.ImageIndex"), Integer)
        Me.lblTitle.ImeMode = CType(resources.GetObject("lblTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.Point)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = CType(resources.GetObject("lblTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblTitle, CType(resources.GetObject("lblTitle.ShowHelp"), Boolean))
        Me.lblTitle.Size = CType(resources.GetObject("lblTitle.Size"), System.Drawing.Size)
        Me.lblTitle.TabIndex = CType(resources.GetObject("lblTitle.TabIndex"), Integer)
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = CType(resources.GetObject("lblTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.Visible = CType(resources.GetObject("lblTitle.Visible"), Boolean)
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
        Me.hpWindow.SetHelpKeyword(Me.lblWindow, resources.GetString("lblWindow.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblWindow, CType(resources.GetObject("lblWindow.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblWindow, resources.GetString("lblWindow.HelpString"))
        Me.lblWindow.Image = CType(resources.GetObject("lblWindow.Image"), System.Drawing.Image)
        Me.lblWindow.ImageAlign = CType(resources.GetObject("lblWindow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblWindow.ImageIndex = CType(resources.GetObject("lblWindow.ImageIndex"), Integer)
        Me.lblWindow.ImeMode = CType(resources.GetObject("lblWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblWindow.Location = CType(resources.GetObject("lblWindow.Location"), System.Drawing.Point)
        Me.lblWindow.Name = "lblWindow"
        Me.lblWindow.RightToLeft = CType(resources.GetObject("lblWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblWindow, CType(resources.GetObject("lblWindow.ShowHelp"), Boolean))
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
        Me.hpWindow.SetHelpKeyword(Me.cboWindow, resources.GetString("cboWindow.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cboWindow, CType(resources.GetObject("cboWindow.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cboWindow, resources.GetString("cboWindow.HelpString"))
        Me.cboWindow.ImeMode = CType(resources.GetObject("cboWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboWindow.IntegralHeight = CType(resources.GetObject("cboWindow.IntegralHeight"), Boolean)
        Me.cboWindow.ItemHeight = CType(resources.GetObject("cboWindow.ItemHeight"), Integer)
        Me.cboWindow.Location = CType(resources.GetObject("cboWindow.Location"), System.Drawing.Point)
        Me.cboWindow.MaxDropDownItems = CType(resources.GetObject("cboWindow.MaxDropDownItems"), Integer)
        Me.cboWindow.MaxLength = CType(resources.GetObject("cboWindow.MaxLength"), Integer)
        Me.cboWindow.Name = "cboWindow"
        Me.cboWindow.RightToLeft = CType(resources.GetObject("cboWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cboWindow, CType(resources.GetObject("cboWindow.ShowHelp"), Boolean))
        Me.cboWindow.Size = CType(resources.GetObject("cboWindow.Size"), System.Drawing.Size)
        Me.cboWindow.TabIndex = CType(resources.GetObject("cboWindow.TabIndex"), Integer)
        Me.cboWindow.Text = resources.GetString("cboWindow.Text")
        Me.cboWindow.Visible = CType(resources.GetObject("cboWindow.Visible"), Boolean)
        '
        'grpPrint
        '
        Me.grpPrint.AccessibleDescription = resources.GetString("grpPrint.AccessibleDescription")
        Me.grpPrint.AccessibleName = resources.GetString("grpPrint.AccessibleName")
        Me.grpPrint.Anchor = CType(resources.GetObject("grpPrint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPrint.BackgroundImage = CType(resources.GetObject("grpPrint.BackgroundImage"), System.Drawing.Image)
        Me.grpPrint.Controls.Add(Me.chkJSup)
        Me.grpPrint.Controls.Add(Me.chkJPal)
        Me.grpPrint.Controls.Add(Me.chkISup)
        Me.grpPrint.Controls.Add(Me.chkIPal)
        Me.grpPrint.Controls.Add(Me.chkCoor)
        Me.grpPrint.Controls.Add(Me.chkVector)
        Me.grpPrint.Dock = CType(resources.GetObject("grpPrint.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPrint.Enabled = CType(resources.GetObject("grpPrint.Enabled"), Boolean)
        Me.grpPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPrint.Font = CType(resources.GetObject("grpPrint.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.grpPrint, resources.GetString("grpPrint.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.grpPrint, CType(resources.GetObject("grpPrint.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.grpPrint, resources.GetString("grpPrint.HelpString"))
        Me.grpPrint.ImeMode = CType(resources.GetObject("grpPrint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPrint.Location = CType(resources.GetObject("grpPrint.Location"), System.Drawing.Point)
        Me.grpPrint.Name = "grpPrint"
        Me.grpPrint.RightToLeft = CType(resources.GetObject("grpPrint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.grpPrint, CType(resources.GetObject("grpPrint.ShowHelp"), Boolean))
        Me.grpPrint.Size = CType(resources.GetObject("grpPrint.Size"), System.Drawing.Size)
        Me.grpPrint.TabIndex = CType(resources.GetObject("grpPrint.TabIndex"), Integer)
        Me.grpPrint.TabStop = False
        Me.grpPrint.Text = resources.GetString("grpPrint.Text")
        Me.grpPrint.Visible = CType(resources.GetObject("grpPrint.Visible"), Boolean)
        '
        'chkJSup
        '
        Me.chkJSup.AccessibleDescription = resources.GetString("chkJSup.AccessibleDescription")
        Me.chkJSup.AccessibleName = resources.GetString("chkJSup.AccessibleName")
        Me.chkJSup.Anchor = CType(resources.GetObject("chkJSup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkJSup.Appearance = CType(resources.GetObject("chkJSup.Appearance"), System.Windows.Forms.Appearance)
        Me.chkJSup.BackgroundImage = CType(resources.GetObject("chkJSup.BackgroundImage"), System.Drawing.Image)
        Me.chkJSup.CheckAlign = CType(resources.GetObject("chkJSup.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkJSup.Checked = True
        Me.chkJSup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJSup.Dock = CType(resources.GetObject("chkJSup.Dock"), System.Windows.Forms.DockStyle)
        Me.chkJSup.Enabled = CType(resources.GetObject("chkJSup.Enabled"), Boolean)
        Me.chkJSup.FlatStyle = CType(resources.GetObject("chkJSup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkJSup.Font = CType(resources.GetObject("chkJSup.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkJSup, resources.GetString("chkJSup.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkJSup, CType(resources.GetObject("chkJSup.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkJSup, resources.GetString("chkJSup.HelpString"))
        Me.chkJSup.Image = CType(resources.GetObject("chkJSup.Image"), System.Drawing.Image)
        Me.chkJSup.ImageAlign = CType(resources.GetObject("chkJSup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkJSup.ImageIndex = CType(resources.GetObject("chkJSup.ImageIndex"), Integer)
        Me.chkJSup.ImeMode = CType(resources.GetObject("chkJSup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkJSup.Location = CType(resources.GetObject("chkJSup.Location"), System.Drawing.Point)
        Me.chkJSup.Name = "chkJSup"
        Me.chkJSup.RightToLeft = CType(resources.GetObject("chkJSup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkJSup, CType(resources.GetObject("chkJSup.ShowHelp"), Boolean))
        Me.chkJSup.Size = CType(resources.GetObject("chkJSup.Size"), System.Drawing.Size)
        Me.chkJSup.TabIndex = CType(resources.GetObject("chkJSup.TabIndex"), Integer)
        Me.chkJSup.Text = resources.GetString("chkJSup.Text")
        Me.chkJSup.TextAlign = CType(resources.GetObject("chkJSup.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkJSup.Visible = CType(resources.GetObject("chkJSup.Visible"), Boolean)
        '
        'chkJPal
        '
        Me.chkJPal.AccessibleDescription = resources.GetString("chkJPal.AccessibleDescription")
        Me.chkJPal.AccessibleName = resources.GetString("chkJPal.AccessibleName")
        Me.chkJPal.Anchor = CType(resources.GetObject("chkJPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkJPal.Appearance = CType(resources.GetObject("chkJPal.Appearance"), System.Windows.Forms.Appearance)
        Me.chkJPal.BackgroundImage = CType(resources.GetObject("chkJPal.BackgroundImage"), System.Drawing.Image)
        Me.chkJPal.CheckAlign = CType(resources.GetObject("chkJPal.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkJPal.Checked = True
        Me.chkJPal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJPal.Dock = CType(resources.GetObject("chkJPal.Dock"), System.Windows.Forms.DockStyle)
        Me.chkJPal.Enabled = CType(resources.GetObject("chkJPal.Enabled"), Boolean)
        Me.chkJPal.FlatStyle = CType(resources.GetObject("chkJPal.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkJPal.Font = CType(resources.GetObject("chkJPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkJPal, resources.GetString("chkJPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkJPal, CType(resources.GetObject("chkJPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkJPal, resources.GetString("chkJPal.HelpString"))
        Me.chkJPal.Image = CType(resources.GetObject("chkJPal.Image"), System.Drawing.Image)
        Me.chkJPal.ImageAlign = CType(resources.GetObject("chkJPal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkJPal.ImageIndex = CType(resources.GetObject("chkJPal.ImageIndex"), Integer)
        Me.chkJPal.ImeMode = CType(resources.GetObject("chkJPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkJPal.Location = CType(resources.GetObject("chkJPal.Location"), System.Drawing.Point)
        Me.chkJPal.Name = "chkJPal"
        Me.chkJPal.RightToLeft = CType(resources.GetObject("chkJPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkJPal, CType(resources.GetObject("chkJPal.ShowHelp"), Boolean))
        Me.chkJPal.Size = CType(resources.GetObject("chkJPal.Size"), System.Drawing.Size)
        Me.chkJPal.TabIndex = CType(resources.GetObject("chkJPal.TabIndex"), Integer)
        Me.chkJPal.Text = resources.GetString("chkJPal.Text")
        Me.chkJPal.TextAlign = CType(resources.GetObject("chkJPal.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkJPal.Visible = CType(resources.GetObject("chkJPal.Visible"), Boolean)
        '
        'chkISup
        '
        Me.chkISup.AccessibleDescription = resources.GetString("chkISup.AccessibleDescription")
        Me.chkISup.AccessibleName = resources.GetString("chkISup.AccessibleName")
        Me.chkISup.Anchor = CType(resources.GetObject("chkISup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkISup.Appearance = CType(resources.GetObject("chkISup.Appearance"), System.Windows.Forms.Appearance)
        Me.chkISup.BackgroundImage = CType(resources.GetObject("chkISup.BackgroundImage"), System.Drawing.Image)
        Me.chkISup.CheckAlign = CType(resources.GetObject("chkISup.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkISup.Checked = True
        Me.chkISup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkISup.Dock = CType(resources.GetObject("chkISup.Dock"), System.Windows.Forms.DockStyle)
        Me.chkISup.Enabled = CType(resources.GetObject("chkISup.Enabled"), Boolean)
        Me.chkISup.FlatStyle = CType(resources.GetObject("chkISup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkISup.Font = CType(resources.GetObject("chkISup.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkISup, resources.GetString("chkISup.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkISup, CType(resources.GetObject("chkISup.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkISup, resources.GetString("chkISup.HelpString"))
        Me.chkISup.Image = CType(resources.GetObject("chkISup.Image"), System.Drawing.Image)
        Me.chkISup.ImageAlign = CType(resources.GetObject("chkISup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkISup.ImageIndex = CType(resources.GetObject("chkISup.ImageIndex"), Integer)
        Me.chkISup.ImeMode = CType(resources.GetObject("chkISup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkISup.Location = CType(resources.GetObject("chkISup.Location"), System.Drawing.Point)
        Me.chkISup.Name = "chkISup"
        Me.chkISup.RightToLeft = CType(resources.GetObject("chkISup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkISup, CType(resources.GetObject("chkISup.ShowHelp"), Boolean))
        Me.chkISup.Size = CType(resources.GetObject("chkISup.Size"), System.Drawing.Size)
        Me.chkISup.TabIndex = CType(resources.GetObject("chkISup.TabIndex"), Integer)
        Me.chkISup.Text = resources.GetString("chkISup.Text")
        Me.chkISup.TextAlign = CType(resources.GetObject("chkISup.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkISup.Visible = CType(resources.GetObject("chkISup.Visible"), Boolean)
        '
        'chkIPal
        '
        Me.chkIPal.AccessibleDescription = resources.GetString("chkIPal.AccessibleDescription")
        Me.chkIPal.AccessibleName = resources.GetString("chkIPal.AccessibleName")
        Me.chkIPal.Anchor = CType(resources.GetObject("chkIPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIPal.Appearance = CType(resources.GetObject("chkIPal.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIPal.BackgroundImage = CType(resources.GetObject("chkIPal.BackgroundImage"), System.Drawing.Image)
        Me.chkIPal.CheckAlign = CType(resources.GetObject("chkIPal.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIPal.Dock = CType(resources.GetObject("chkIPal.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIPal.Enabled = CType(resources.GetObject("chkIPal.Enabled"), Boolean)
        Me.chkIPal.FlatStyle = CType(resources.GetObject("chkIPal.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIPal.Font = CType(resources.GetObject("chkIPal.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkIPal, resources.GetString("chkIPal.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkIPal, CType(resources.GetObject("chkIPal.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkIPal, resources.GetString("chkIPal.HelpString"))
        Me.chkIPal.Image = CType(resources.GetObject("chkIPal.Image"), System.Drawing.Image)
        Me.chkIPal.ImageAlign = CType(resources.GetObject("chkIPal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIPal.ImageIndex = CType(resources.GetObject("chkIPal.ImageIndex"), Integer)
        Me.chkIPal.ImeMode = CType(resources.GetObject("chkIPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIPal.Location = CType(resources.GetObject("chkIPal.Location"), System.Drawing.Point)
        Me.chkIPal.Name = "chkIPal"
        Me.chkIPal.RightToLeft = CType(resources.GetObject("chkIPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkIPal, CType(resources.GetObject("chkIPal.ShowHelp"), Boolean))
        Me.chkIPal.Size = CType(resources.GetObject("chkIPal.Size"), System.Drawing.Size)
        Me.chkIPal.TabIndex = CType(resources.GetObject("chkIPal.TabIndex"), Integer)
        Me.chkIPal.Text = resources.GetString("chkIPal.Text")
        Me.chkIPal.TextAlign = CType(resources.GetObject("chkIPal.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIPal.Visible = CType(resources.GetObject("chkIPal.Visible"), Boolean)
        '
        'chkCoor
        '
        Me.chkCoor.AccessibleDescription = resources.GetString("chkCoor.AccessibleDescription")
        Me.chkCoor.AccessibleName = resources.GetString("chkCoor.AccessibleName")
        Me.chkCoor.Anchor = CType(resources.GetObject("chkCoor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkCoor.Appearance = CType(resources.GetObject("chkCoor.Appearance"), System.Windows.Forms.Appearance)
        Me.chkCoor.BackgroundImage = CType(resources.GetObject("chkCoor.BackgroundImage"), System.Drawing.Image)
        Me.chkCoor.CheckAlign = CType(resources.GetObject("chkCoor.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkCoor.Dock = CType(resources.GetObject("chkCoor.Dock"), System.Windows.Forms.DockStyle)
        Me.chkCoor.Enabled = CType(resources.GetObject("chkCoor.Enabled"), Boolean)
        Me.chkCoor.FlatStyle = CType(resources.GetObject("chkCoor.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkCoor.Font = CType(resources.GetObject("chkCoor.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkCoor, resources.GetString("chkCoor.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkCoor, CType(resources.GetObject("chkCoor.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkCoor, resources.GetString("chkCoor.HelpString"))
        Me.chkCoor.Image = CType(resources.GetObject("chkCoor.Image"), System.Drawing.Image)
        Me.chkCoor.ImageAlign = CType(resources.GetObject("chkCoor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkCoor.ImageIndex = CType(resources.GetObject("chkCoor.ImageIndex"), Integer)
        Me.chkCoor.ImeMode = CType(resources.GetObject("chkCoor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkCoor.Location = CType(resources.GetObject("chkCoor.Location"), System.Drawing.Point)
        Me.chkCoor.Name = "chkCoor"
        Me.chkCoor.RightToLeft = CType(resources.GetObject("chkCoor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkCoor, CType(resources.GetObject("chkCoor.ShowHelp"), Boolean))
        Me.chkCoor.Size = CType(resources.GetObject("chkCoor.Size"), System.Drawing.Size)
        Me.chkCoor.TabIndex = CType(resources.GetObject("chkCoor.TabIndex"), Integer)
        Me.chkCoor.Text = resources.GetString("chkCoor.Text")
        Me.chkCoor.TextAlign = CType(resources.GetObject("chkCoor.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkCoor.Visible = CType(resources.GetObject("chkCoor.Visible"), Boolean)
        '
        'chkVector
        '
        Me.chkVector.AccessibleDescription = resources.GetString("chkVector.AccessibleDescription")
        Me.chkVector.AccessibleName = resources.GetString("chkVector.AccessibleName")
        Me.chkVector.Anchor = CType(resources.GetObject("chkVector.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkVector.Appearance = CType(resources.GetObject("chkVector.Appearance"), System.Windows.Forms.Appearance)
        Me.chkVector.BackgroundImage = CType(resources.GetObject("chkVector.BackgroundImage"), System.Drawing.Image)
        Me.chkVector.CheckAlign = CType(resources.GetObject("chkVector.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkVector.Dock = CType(resources.GetObject("chkVector.Dock"), System.Windows.Forms.DockStyle)
        Me.chkVector.Enabled = CType(resources.GetObject("chkVector.Enabled"), Boolean)
        Me.chkVector.FlatStyle = CType(resources.GetObject("chkVector.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkVector.Font = CType(resources.GetObject("chkVector.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkVector, resources.GetString("chkVector.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkVector, CType(resources.GetObject("chkVector.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkVector, resources.GetString("chkVector.HelpString"))
        Me.chkVector.Image = CType(resources.GetObject("chkVector.Image"), System.Drawing.Image)
        Me.chkVector.ImageAlign = CType(resources.GetObject("chkVector.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkVector.ImageIndex = CType(resources.GetObject("chkVector.ImageIndex"), Integer)
        Me.chkVector.ImeMode = CType(resources.GetObject("chkVector.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkVector.Location = CType(resources.GetObject("chkVector.Location"), System.Drawing.Point)
        Me.chkVector.Name = "chkVector"
        Me.chkVector.RightToLeft = CType(resources.GetObject("chkVector.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkVector, CType(resources.GetObject("chkVector.ShowHelp"), Boolean))
        Me.chkVector.Size = CType(resources.GetObject("chkVector.Size"), System.Drawing.Size)
        Me.chkVector.TabIndex = CType(resources.GetObject("chkVector.TabIndex"), Integer)
        Me.chkVector.Text = resources.GetString("chkVector.Text")
        Me.chkVector.TextAlign = CType(resources.GetObject("chkVector.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkVector.Visible = CType(resources.GetObject("chkVector.Visible"), Boolean)
        '
        'hpWindow
        '
        Me.hpWindow.HelpNamespace = resources.GetString("hpWindow.HelpNamespace")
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
        Me.hpWindow.SetHelpKeyword(Me.cmdCancel, resources.GetString("cmdCancel.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cmdCancel, CType(resources.GetObject("cmdCancel.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cmdCancel, resources.GetString("cmdCancel.HelpString"))
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = CType(resources.GetObject("cmdCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.ImageIndex = CType(resources.GetObject("cmdCancel.ImageIndex"), Integer)
        Me.cmdCancel.ImeMode = CType(resources.GetObject("cmdCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCancel.Location = CType(resources.GetObject("cmdCancel.Location"), System.Drawing.Point)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = CType(resources.GetObject("cmdCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cmdCancel, CType(resources.GetObject("cmdCancel.ShowHelp"), Boolean))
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
        Me.hpWindow.SetHelpKeyword(Me.cmdOK, resources.GetString("cmdOK.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cmdOK, CType(resources.GetObject("cmdOK.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cmdOK, resources.GetString("cmdOK.HelpString"))
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = CType(resources.GetObject("cmdOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.ImageIndex = CType(resources.GetObject("cmdOK.ImageIndex"), Integer)
        Me.cmdOK.ImeMode = CType(resources.GetObject("cmdOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOK.Location = CType(resources.GetObject("cmdOK.Location"), System.Drawing.Point)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = CType(resources.GetObject("cmdOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cmdOK, CType(resources.GetObject("cmdOK.ShowHelp"), Boolean))
        Me.cmdOK.Size = CType(resources.GetObject("cmdOK.Size"), System.Drawing.Size)
        Me.cmdOK.TabIndex = CType(resources.GetObject("cmdOK.TabIndex"), Integer)
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        Me.cmdOK.TextAlign = CType(resources.GetObject("cmdOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'frmMultivariateACP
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
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tabOptions)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.hpWindow.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me, resources.GetString("$this.HelpString"))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMultivariateACP"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpGeneral.ResumeLayout(False)
        Me.grpCount.ResumeLayout(False)
        Me.tbpChart.ResumeLayout(False)
        Me.grpOutPoint.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
