Partial Class frmClusterRow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents hpWindow As System.Windows.Forms.HelpProvider
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpCount As System.Windows.Forms.GroupBox
    Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
    Friend WithEvents vsbObs As System.Windows.Forms.VScrollBar
    Friend WithEvents txtObs As System.Windows.Forms.TextBox
    Friend WithEvents lblObs As System.Windows.Forms.Label
    Friend WithEvents lblVar As System.Windows.Forms.Label
    Friend WithEvents vsbVar As System.Windows.Forms.VScrollBar
    Friend WithEvents txtVar As System.Windows.Forms.TextBox
    Friend WithEvents chkClass As System.Windows.Forms.CheckBox
    Friend WithEvents chkHisto As System.Windows.Forms.CheckBox
    Friend WithEvents chkTree As System.Windows.Forms.CheckBox
    Friend WithEvents grpLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents rdbVariance As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWard As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAverage As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCentroïd As System.Windows.Forms.RadioButton
    Friend WithEvents rdbComplete As System.Windows.Forms.RadioButton
    Friend WithEvents grpDissimilarity As System.Windows.Forms.GroupBox
    Friend WithEvents rdbEuclid As System.Windows.Forms.RadioButton
    Friend WithEvents rdbChi2 As System.Windows.Forms.RadioButton
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpOption As System.Windows.Forms.TabPage
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmClusterRow))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.hpWindow = New System.Windows.Forms.HelpProvider()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tbpGeneral = New System.Windows.Forms.TabPage()
        Me.grpCount = New System.Windows.Forms.GroupBox()
        Me.vsbObs = New System.Windows.Forms.VScrollBar()
        Me.txtObs = New System.Windows.Forms.TextBox()
        Me.lblObs = New System.Windows.Forms.Label()
        Me.lblVar = New System.Windows.Forms.Label()
        Me.vsbVar = New System.Windows.Forms.VScrollBar()
        Me.txtVar = New System.Windows.Forms.TextBox()
        Me.tbpOption = New System.Windows.Forms.TabPage()
        Me.grpLinkage = New System.Windows.Forms.GroupBox()
        Me.rdbVariance = New System.Windows.Forms.RadioButton()
        Me.rdbWard = New System.Windows.Forms.RadioButton()
        Me.rdbAverage = New System.Windows.Forms.RadioButton()
        Me.rdbSingle = New System.Windows.Forms.RadioButton()
        Me.rdbCentroïd = New System.Windows.Forms.RadioButton()
        Me.rdbComplete = New System.Windows.Forms.RadioButton()
        Me.grpDissimilarity = New System.Windows.Forms.GroupBox()
        Me.rdbEuclid = New System.Windows.Forms.RadioButton()
        Me.rdbChi2 = New System.Windows.Forms.RadioButton()
        Me.tbpReport = New System.Windows.Forms.TabPage()
        Me.grpTitle = New System.Windows.Forms.GroupBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblWindow = New System.Windows.Forms.Label()
        Me.cboWindow = New System.Windows.Forms.ComboBox()
        Me.grpPrint = New System.Windows.Forms.GroupBox()
        Me.chkTree = New System.Windows.Forms.CheckBox()
        Me.chkClass = New System.Windows.Forms.CheckBox()
        Me.chkHisto = New System.Windows.Forms.CheckBox()
        Me.tabOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.grpCount.SuspendLayout()
        Me.tbpOption.SuspendLayout()
        Me.grpLinkage.SuspendLayout()
        Me.grpDissimilarity.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpPrint.SuspendLayout()
        Me.SuspendLayout()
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
        'hpWindow
        '
        Me.hpWindow.HelpNamespace = resources.GetString("hpWindow.HelpNamespace")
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
        Me.tabOptions.Controls.Add(Me.tbpOption)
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
        Me.grpCount.Controls.Add(Me.vsbObs)
        Me.grpCount.Controls.Add(Me.txtObs)
        Me.grpCount.Controls.Add(Me.lblObs)
        Me.grpCount.Controls.Add(Me.lblVar)
        Me.grpCount.Controls.Add(Me.vsbVar)
        Me.grpCount.Controls.Add(Me.txtVar)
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
        'vsbObs
        '
        Me.vsbObs.AccessibleDescription = resources.GetString("vsbObs.AccessibleDescription")
        Me.vsbObs.AccessibleName = resources.GetString("vsbObs.AccessibleName")
        Me.vsbObs.Anchor = CType(resources.GetObject("vsbObs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbObs.BackgroundImage = CType(resources.GetObject("vsbObs.BackgroundImage"), System.Drawing.Image)
        Me.vsbObs.Dock = CType(resources.GetObject("vsbObs.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbObs.Enabled = CType(resources.GetObject("vsbObs.Enabled"), Boolean)
        Me.vsbObs.Font = CType(resources.GetObject("vsbObs.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.vsbObs, resources.GetString("vsbObs.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.vsbObs, CType(resources.GetObject("vsbObs.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.vsbObs, resources.GetString("vsbObs.HelpString"))
        Me.vsbObs.ImeMode = CType(resources.GetObject("vsbObs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbObs.LargeChange = 1
        Me.vsbObs.Location = CType(resources.GetObject("vsbObs.Location"), System.Drawing.Point)
        Me.vsbObs.Name = "vsbObs"
        Me.vsbObs.RightToLeft = CType(resources.GetObject("vsbObs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.vsbObs, CType(resources.GetObject("vsbObs.ShowHelp"), Boolean))
        Me.vsbObs.Size = CType(resources.GetObject("vsbObs.Size"), System.Drawing.Size)
        Me.vsbObs.TabIndex = CType(resources.GetObject("vsbObs.TabIndex"), Integer)
        Me.vsbObs.Visible = CType(resources.GetObject("vsbObs.Visible"), Boolean)
        '
        'txtObs
        '
        Me.txtObs.AccessibleDescription = resources.GetString("txtObs.AccessibleDescription")
        Me.txtObs.AccessibleName = resources.GetString("txtObs.AccessibleName")
        Me.txtObs.Anchor = CType(resources.GetObject("txtObs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtObs.AutoSize = CType(resources.GetObject("txtObs.AutoSize"), Boolean)
        Me.txtObs.BackgroundImage = CType(resources.GetObject("txtObs.BackgroundImage"), System.Drawing.Image)
        Me.txtObs.Dock = CType(resources.GetObject("txtObs.Dock"), System.Windows.Forms.DockStyle)
        Me.txtObs.Enabled = CType(resources.GetObject("txtObs.Enabled"), Boolean)
        Me.txtObs.Font = CType(resources.GetObject("txtObs.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtObs, resources.GetString("txtObs.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtObs, CType(resources.GetObject("txtObs.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtObs, resources.GetString("txtObs.HelpString"))
        Me.txtObs.ImeMode = CType(resources.GetObject("txtObs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtObs.Location = CType(resources.GetObject("txtObs.Location"), System.Drawing.Point)
        Me.txtObs.MaxLength = CType(resources.GetObject("txtObs.MaxLength"), Integer)
        Me.txtObs.Multiline = CType(resources.GetObject("txtObs.Multiline"), Boolean)
        Me.txtObs.Name = "txtObs"
        Me.txtObs.PasswordChar = CType(resources.GetObject("txtObs.PasswordChar"), Char)
        Me.txtObs.RightToLeft = CType(resources.GetObject("txtObs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtObs.ScrollBars = CType(resources.GetObject("txtObs.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtObs, CType(resources.GetObject("txtObs.ShowHelp"), Boolean))
        Me.txtObs.Size = CType(resources.GetObject("txtObs.Size"), System.Drawing.Size)
        Me.txtObs.TabIndex = CType(resources.GetObject("txtObs.TabIndex"), Integer)
        Me.txtObs.Text = resources.GetString("txtObs.Text")
        Me.txtObs.TextAlign = CType(resources.GetObject("txtObs.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtObs.Visible = CType(resources.GetObject("txtObs.Visible"), Boolean)
        Me.txtObs.WordWrap = CType(resources.GetObject("txtObs.WordWrap"), Boolean)
        '
        'lblObs
        '
        Me.lblObs.AccessibleDescription = resources.GetString("lblObs.AccessibleDescription")
        Me.lblObs.AccessibleName = resources.GetString("lblObs.AccessibleName")
        Me.lblObs.Anchor = CType(resources.GetObject("lblObs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblObs.AutoSize = CType(resources.GetObject("lblObs.AutoSize"), Boolean)
        Me.lblObs.Dock = CType(resources.GetObject("lblObs.Dock"), System.Windows.Forms.DockStyle)
        Me.lblObs.Enabled = CType(resources.GetObject("lblObs.Enabled"), Boolean)
        Me.lblObs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblObs.Font = CType(resources.GetObject("lblObs.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblObs, resources.GetString("lblObs.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblObs, CType(resources.GetObject("lblObs.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblObs, resources.GetString("lblObs.HelpString"))
        Me.lblObs.Image = CType(resources.GetObject("lblObs.Image"), System.Drawing.Image)
        Me.lblObs.ImageAlign = CType(resources.GetObject("lblObs.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblObs.ImageIndex = CType(resources.GetObject("lblObs.ImageIndex"), Integer)
        Me.lblObs.ImeMode = CType(resources.GetObject("lblObs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblObs.Location = CType(resources.GetObject("lblObs.Location"), System.Drawing.Point)
        Me.lblObs.Name = "lblObs"
        Me.lblObs.RightToLeft = CType(resources.GetObject("lblObs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblObs, CType(resources.GetObject("lblObs.ShowHelp"), Boolean))
        Me.lblObs.Size = CType(resources.GetObject("lblObs.Size"), System.Drawing.Size)
        Me.lblObs.TabIndex = CType(resources.GetObject("lblObs.TabIndex"), Integer)
        Me.lblObs.Text = resources.GetString("lblObs.Text")
        Me.lblObs.TextAlign = CType(resources.GetObject("lblObs.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblObs.Visible = CType(resources.GetObject("lblObs.Visible"), Boolean)
        '
        'lblVar
        '
        Me.lblVar.AccessibleDescription = resources.GetString("lblVar.AccessibleDescription")
        Me.lblVar.AccessibleName = resources.GetString("lblVar.AccessibleName")
        Me.lblVar.Anchor = CType(resources.GetObject("lblVar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblVar.AutoSize = CType(resources.GetObject("lblVar.AutoSize"), Boolean)
        Me.lblVar.Dock = CType(resources.GetObject("lblVar.Dock"), System.Windows.Forms.DockStyle)
        Me.lblVar.Enabled = CType(resources.GetObject("lblVar.Enabled"), Boolean)
        Me.lblVar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblVar.Font = CType(resources.GetObject("lblVar.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblVar, resources.GetString("lblVar.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblVar, CType(resources.GetObject("lblVar.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblVar, resources.GetString("lblVar.HelpString"))
        Me.lblVar.Image = CType(resources.GetObject("lblVar.Image"), System.Drawing.Image)
        Me.lblVar.ImageAlign = CType(resources.GetObject("lblVar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblVar.ImageIndex = CType(resources.GetObject("lblVar.ImageIndex"), Integer)
        Me.lblVar.ImeMode = CType(resources.GetObject("lblVar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblVar.Location = CType(resources.GetObject("lblVar.Location"), System.Drawing.Point)
        Me.lblVar.Name = "lblVar"
        Me.lblVar.RightToLeft = CType(resources.GetObject("lblVar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblVar, CType(resources.GetObject("lblVar.ShowHelp"), Boolean))
        Me.lblVar.Size = CType(resources.GetObject("lblVar.Size"), System.Drawing.Size)
        Me.lblVar.TabIndex = CType(resources.GetObject("lblVar.TabIndex"), Integer)
        Me.lblVar.Text = resources.GetString("lblVar.Text")
        Me.lblVar.TextAlign = CType(resources.GetObject("lblVar.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblVar.Visible = CType(resources.GetObject("lblVar.Visible"), Boolean)
        '
        'vsbVar
        '
        Me.vsbVar.AccessibleDescription = resources.GetString("vsbVar.AccessibleDescription")
        Me.vsbVar.AccessibleName = resources.GetString("vsbVar.AccessibleName")
        Me.vsbVar.Anchor = CType(resources.GetObject("vsbVar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbVar.BackgroundImage = CType(resources.GetObject("vsbVar.BackgroundImage"), System.Drawing.Image)
        Me.vsbVar.Dock = CType(resources.GetObject("vsbVar.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbVar.Enabled = CType(resources.GetObject("vsbVar.Enabled"), Boolean)
        Me.vsbVar.Font = CType(resources.GetObject("vsbVar.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.vsbVar, resources.GetString("vsbVar.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.vsbVar, CType(resources.GetObject("vsbVar.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.vsbVar, resources.GetString("vsbVar.HelpString"))
        Me.vsbVar.ImeMode = CType(resources.GetObject("vsbVar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbVar.LargeChange = 1
        Me.vsbVar.Location = CType(resources.GetObject("vsbVar.Location"), System.Drawing.Point)
        Me.vsbVar.Name = "vsbVar"
        Me.vsbVar.RightToLeft = CType(resources.GetObject("vsbVar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.vsbVar, CType(resources.GetObject("vsbVar.ShowHelp"), Boolean))
        Me.vsbVar.Size = CType(resources.GetObject("vsbVar.Size"), System.Drawing.Size)
        Me.vsbVar.TabIndex = CType(resources.GetObject("vsbVar.TabIndex"), Integer)
        Me.vsbVar.Visible = CType(resources.GetObject("vsbVar.Visible"), Boolean)
        '
        'txtVar
        '
        Me.txtVar.AccessibleDescription = resources.GetString("txtVar.AccessibleDescription")
        Me.txtVar.AccessibleName = resources.GetString("txtVar.AccessibleName")
        Me.txtVar.Anchor = CType(resources.GetObject("txtVar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtVar.AutoSize = CType(resources.GetObject("txtVar.AutoSize"), Boolean)
        Me.txtVar.BackgroundImage = CType(resources.GetObject("txtVar.BackgroundImage"), System.Drawing.Image)
        Me.txtVar.Dock = CType(resources.GetObject("txtVar.Dock"), System.Windows.Forms.DockStyle)
        Me.txtVar.Enabled = CType(resources.GetObject("txtVar.Enabled"), Boolean)
        Me.txtVar.Font = CType(resources.GetObject("txtVar.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtVar, resources.GetString("txtVar.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtVar, CType(resources.GetObject("txtVar.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtVar, resources.GetString("txtVar.HelpString"))
        Me.txtVar.ImeMode = CType(resources.GetObject("txtVar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtVar.Location = CType(resources.GetObject("txtVar.Location"), System.Drawing.Point)
        Me.txtVar.MaxLength = CType(resources.GetObject("txtVar.MaxLength"), Integer)
        Me.txtVar.Multiline = CType(resources.GetObject("txtVar.Multiline"), Boolean)
        Me.txtVar.Name = "txtVar"
        Me.txtVar.PasswordChar = CType(resources.GetObject("txtVar.PasswordChar"), Char)
        Me.txtVar.RightToLeft = CType(resources.GetObject("txtVar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtVar.ScrollBars = CType(resources.GetObject("txtVar.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtVar, CType(resources.GetObject("txtVar.ShowHelp"), Boolean))
        Me.txtVar.Size = CType(resources.GetObject("txtVar.Size"), System.Drawing.Size)
        Me.txtVar.TabIndex = CType(resources.GetObject("txtVar.TabIndex"), Integer)
        Me.txtVar.Text = resources.GetString("txtVar.Text")
        Me.txtVar.TextAlign = CType(resources.GetObject("txtVar.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtVar.Visible = CType(resources.GetObject("txtVar.Visible"), Boolean)
        Me.txtVar.WordWrap = CType(resources.GetObject("txtVar.WordWrap"), Boolean)
        '
        'tbpOption
        '
        Me.tbpOption.AccessibleDescription = resources.GetString("tbpOption.AccessibleDescription")
        Me.tbpOption.AccessibleName = resources.GetString("tbpOption.AccessibleName")
        Me.tbpOption.Anchor = CType(resources.GetObject("tbpOption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOption.AutoScroll = CType(resources.GetObject("tbpOption.AutoScroll"), Boolean)
        Me.tbpOption.AutoScrollMargin = CType(resources.GetObject("tbpOption.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOption.AutoScrollMinSize = CType(resources.GetObject("tbpOption.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOption.BackgroundImage = CType(resources.GetObject("tbpOption.BackgroundImage"), System.Drawing.Image)
        Me.tbpOption.Controls.Add(Me.grpLinkage)
        Me.tbpOption.Controls.Add(Me.grpDissimilarity)
        Me.tbpOption.Dock = CType(resources.GetObject("tbpOption.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOption.Enabled = CType(resources.GetObject("tbpOption.Enabled"), Boolean)
        Me.tbpOption.Font = CType(resources.GetObject("tbpOption.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpOption, resources.GetString("tbpOption.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpOption, CType(resources.GetObject("tbpOption.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpOption, resources.GetString("tbpOption.HelpString"))
        Me.tbpOption.ImageIndex = CType(resources.GetObject("tbpOption.ImageIndex"), Integer)
        Me.tbpOption.ImeMode = CType(resources.GetObject("tbpOption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOption.Location = CType(resources.GetObject("tbpOption.Location"), System.Drawing.Point)
        Me.tbpOption.Name = "tbpOption"
        Me.tbpOption.RightToLeft = CType(resources.GetObject("tbpOption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpOption, CType(resources.GetObject("tbpOption.ShowHelp"), Boolean))
        Me.tbpOption.Size = CType(resources.GetObject("tbpOption.Size"), System.Drawing.Size)
        Me.tbpOption.TabIndex = CType(resources.GetObject("tbpOption.TabIndex"), Integer)
        Me.tbpOption.Text = resources.GetString("tbpOption.Text")
        Me.tbpOption.ToolTipText = resources.GetString("tbpOption.ToolTipText")
        Me.tbpOption.Visible = CType(resources.GetObject("tbpOption.Visible"), Boolean)
        '
        'grpLinkage
        '
        Me.grpLinkage.AccessibleDescription = resources.GetString("grpLinkage.AccessibleDescription")
        Me.grpLinkage.AccessibleName = resources.GetString("grpLinkage.AccessibleName")
        Me.grpLinkage.Anchor = CType(resources.GetObject("grpLinkage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpLinkage.BackgroundImage = CType(resources.GetObject("grpLinkage.BackgroundImage"), System.Drawing.Image)
        Me.grpLinkage.Controls.Add(Me.rdbVariance)
        Me.grpLinkage.Controls.Add(Me.rdbWard)
        Me.grpLinkage.Controls.Add(Me.rdbAverage)
        Me.grpLinkage.Controls.Add(Me.rdbSingle)
        Me.grpLinkage.Controls.Add(Me.rdbCentroïd)
        Me.grpLinkage.Controls.Add(Me.rdbComplete)
        Me.grpLinkage.Dock = CType(resources.GetObject("grpLinkage.Dock"), System.Windows.Forms.DockStyle)
        Me.grpLinkage.Enabled = CType(resources.GetObject("grpLinkage.Enabled"), Boolean)
        Me.grpLinkage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLinkage.Font = CType(resources.GetObject("grpLinkage.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.grpLinkage, resources.GetString("grpLinkage.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.grpLinkage, CType(resources.GetObject("grpLinkage.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.grpLinkage, resources.GetString("grpLinkage.HelpString"))
        Me.grpLinkage.ImeMode = CType(resources.GetObject("grpLinkage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpLinkage.Location = CType(resources.GetObject("grpLinkage.Location"), System.Drawing.Point)
        Me.grpLinkage.Name = "grpLinkage"
        Me.grpLinkage.RightToLeft = CType(resources.GetObject("grpLinkage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.grpLinkage, CType(resources.GetObject("grpLinkage.ShowHelp"), Boolean))
        Me.grpLinkage.Size = CType(resources.GetObject("grpLinkage.Size"), System.Drawing.Size)
        Me.grpLinkage.TabIndex = CType(resources.GetObject("grpLinkage.TabIndex"), Integer)
        Me.grpLinkage.TabStop = False
        Me.grpLinkage.Text = resources.GetString("grpLinkage.Text")
        Me.grpLinkage.Visible = CType(resources.GetObject("grpLinkage.Visible"), Boolean)
        '
        'rdbVariance
        '
        Me.rdbVariance.AccessibleDescription = resources.GetString("rdbVariance.AccessibleDescription")
        Me.rdbVariance.AccessibleName = resources.GetString("rdbVariance.AccessibleName")
        Me.rdbVariance.Anchor = CType(resources.GetObject("rdbVariance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbVariance.Appearance = CType(resources.GetObject("rdbVariance.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbVariance.BackgroundImage = CType(resources.GetObject("rdbVariance.BackgroundImage"), System.Drawing.Image)
        Me.rdbVariance.CheckAlign = CType(resources.GetObject("rdbVariance.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbVariance.Dock = CType(resources.GetObject("rdbVariance.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbVariance.Enabled = CType(resources.GetObject("rdbVariance.Enabled"), Boolean)
        Me.rdbVariance.FlatStyle = CType(resources.GetObject("rdbVariance.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbVariance.Font = CType(resources.GetObject("rdbVariance.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbVariance, resources.GetString("rdbVariance.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbVariance, CType(resources.GetObject("rdbVariance.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbVariance, resources.GetString("rdbVariance.HelpString"))
        Me.rdbVariance.Image = CType(resources.GetObject("rdbVariance.Image"), System.Drawing.Image)
        Me.rdbVariance.ImageAlign = CType(resources.GetObject("rdbVariance.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbVariance.ImageIndex = CType(resources.GetObject("rdbVariance.ImageIndex"), Integer)
        Me.rdbVariance.ImeMode = CType(resources.GetObject("rdbVariance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbVariance.Location = CType(resources.GetObject("rdbVariance.Location"), System.Drawing.Point)
        Me.rdbVariance.Name = "rdbVariance"
        Me.rdbVariance.RightToLeft = CType(resources.GetObject("rdbVariance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbVariance, CType(resources.GetObject("rdbVariance.ShowHelp"), Boolean))
        Me.rdbVariance.Size = CType(resources.GetObject("rdbVariance.Size"), System.Drawing.Size)
        Me.rdbVariance.TabIndex = CType(resources.GetObject("rdbVariance.TabIndex"), Integer)
        Me.rdbVariance.Text = resources.GetString("rdbVariance.Text")
        Me.rdbVariance.TextAlign = CType(resources.GetObject("rdbVariance.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbVariance.Visible = CType(resources.GetObject("rdbVariance.Visible"), Boolean)
        '
        'rdbWard
        '
        Me.rdbWard.AccessibleDescription = resources.GetString("rdbWard.AccessibleDescription")
        Me.rdbWard.AccessibleName = resources.GetString("rdbWard.AccessibleName")
        Me.rdbWard.Anchor = CType(resources.GetObject("rdbWard.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbWard.Appearance = CType(resources.GetObject("rdbWard.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbWard.BackgroundImage = CType(resources.GetObject("rdbWard.BackgroundImage"), System.Drawing.Image)
        Me.rdbWard.CheckAlign = CType(resources.GetObject("rdbWard.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbWard.Checked = True
        Me.rdbWard.Dock = CType(resources.GetObject("rdbWard.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbWard.Enabled = CType(resources.GetObject("rdbWard.Enabled"), Boolean)
        Me.rdbWard.FlatStyle = CType(resources.GetObject("rdbWard.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbWard.Font = CType(resources.GetObject("rdbWard.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbWard, resources.GetString("rdbWard.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbWard, CType(resources.GetObject("rdbWard.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbWard, resources.GetString("rdbWard.HelpString"))
        Me.rdbWard.Image = CType(resources.GetObject("rdbWard.Image"), System.Drawing.Image)
        Me.rdbWard.ImageAlign = CType(resources.GetObject("rdbWard.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbWard.ImageIndex = CType(resources.GetObject("rdbWard.ImageIndex"), Integer)
        Me.rdbWard.ImeMode = CType(resources.GetObject("rdbWard.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbWard.Location = CType(resources.GetObject("rdbWard.Location"), System.Drawing.Point)
        Me.rdbWard.Name = "rdbWard"
        Me.rdbWard.RightToLeft = CType(resources.GetObject("rdbWard.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbWard, CType(resources.GetObject("rdbWard.ShowHelp"), Boolean))
        Me.rdbWard.Size = CType(resources.GetObject("rdbWard.Size"), System.Drawing.Size)
        Me.rdbWard.TabIndex = CType(resources.GetObject("rdbWard.TabIndex"), Integer)
        Me.rdbWard.TabStop = True
        Me.rdbWard.Text = resources.GetString("rdbWard.Text")
        Me.rdbWard.TextAlign = CType(resources.GetObject("rdbWard.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbWard.Visible = CType(resources.GetObject("rdbWard.Visible"), Boolean)
        '
        'rdbAverage
        '
        Me.rdbAverage.AccessibleDescription = resources.GetString("rdbAverage.AccessibleDescription")
        Me.rdbAverage.AccessibleName = resources.GetString("rdbAverage.AccessibleName")
        Me.rdbAverage.Anchor = CType(resources.GetObject("rdbAverage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbAverage.Appearance = CType(resources.GetObject("rdbAverage.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbAverage.BackgroundImage = CType(resources.GetObject("rdbAverage.BackgroundImage"), System.Drawing.Image)
        Me.rdbAverage.CheckAlign = CType(resources.GetObject("rdbAverage.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbAverage.Dock = CType(resources.GetObject("rdbAverage.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbAverage.Enabled = CType(resources.GetObject("rdbAverage.Enabled"), Boolean)
        Me.rdbAverage.FlatStyle = CType(resources.GetObject("rdbAverage.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbAverage.Font = CType(resources.GetObject("rdbAverage.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbAverage, resources.GetString("rdbAverage.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbAverage, CType(resources.GetObject("rdbAverage.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbAverage, resources.GetString("rdbAverage.HelpString"))
        Me.rdbAverage.Image = CType(resources.GetObject("rdbAverage.Image"), System.Drawing.Image)
        Me.rdbAverage.ImageAlign = CType(resources.GetObject("rdbAverage.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbAverage.ImageIndex = CType(resources.GetObject("rdbAverage.ImageIndex"), Integer)
        Me.rdbAverage.ImeMode = CType(resources.GetObject("rdbAverage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbAverage.Location = CType(resources.GetObject("rdbAverage.Location"), System.Drawing.Point)
        Me.rdbAverage.Name = "rdbAverage"
        Me.rdbAverage.RightToLeft = CType(resources.GetObject("rdbAverage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbAverage, CType(resources.GetObject("rdbAverage.ShowHelp"), Boolean))
        Me.rdbAverage.Size = CType(resources.GetObject("rdbAverage.Size"), System.Drawing.Size)
        Me.rdbAverage.TabIndex = CType(resources.GetObject("rdbAverage.TabIndex"), Integer)
        Me.rdbAverage.Text = resources.GetString("rdbAverage.Text")
        Me.rdbAverage.TextAlign = CType(resources.GetObject("rdbAverage.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbAverage.Visible = CType(resources.GetObject("rdbAverage.Visible"), Boolean)
        '
        'rdbSingle
        '
        Me.rdbSingle.AccessibleDescription = resources.GetString("rdbSingle.AccessibleDescription")
        Me.rdbSingle.AccessibleName = resources.GetString("rdbSingle.AccessibleName")
        Me.rdbSingle.Anchor = CType(resources.GetObject("rdbSingle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbSingle.Appearance = CType(resources.GetObject("rdbSingle.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbSingle.BackgroundImage = CType(resources.GetObject("rdbSingle.BackgroundImage"), System.Drawing.Image)
        Me.rdbSingle.CheckAlign = CType(resources.GetObject("rdbSingle.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbSingle.Dock = CType(resources.GetObject("rdbSingle.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbSingle.Enabled = CType(resources.GetObject("rdbSingle.Enabled"), Boolean)
        Me.rdbSingle.FlatStyle = CType(resources.GetObject("rdbSingle.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbSingle.Font = CType(resources.GetObject("rdbSingle.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbSingle, resources.GetString("rdbSingle.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbSingle, CType(resources.GetObject("rdbSingle.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbSingle, resources.GetString("rdbSingle.HelpString"))
        Me.rdbSingle.Image = CType(resources.GetObject("rdbSingle.Image"), System.Drawing.Image)
        Me.rdbSingle.ImageAlign = CType(resources.GetObject("rdbSingle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbSingle.ImageIndex = CType(resources.GetObject("rdbSingle.ImageIndex"), Integer)
        Me.rdbSingle.ImeMode = CType(resources.GetObject("rdbSingle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbSingle.Location = CType(resources.GetObject("rdbSingle.Location"), System.Drawing.Point)
        Me.rdbSingle.Name = "rdbSingle"
        Me.rdbSingle.RightToLeft = CType(resources.GetObject("rdbSingle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbSingle, CType(resources.GetObject("rdbSingle.ShowHelp"), Boolean))
        Me.rdbSingle.Size = CType(resources.GetObject("rdbSingle.Size"), System.Drawing.Size)
        Me.rdbSingle.TabIndex = CType(resources.GetObject("rdbSingle.TabIndex"), Integer)
        Me.rdbSingle.Text = resources.GetString("rdbSingle.Text")
        Me.rdbSingle.TextAlign = CType(resources.GetObject("rdbSingle.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbSingle.Visible = CType(resources.GetObject("rdbSingle.Visible"), Boolean)
        '
        'rdbCentroïd
        '
        Me.rdbCentroïd.AccessibleDescription = resources.GetString("rdbCentroïd.AccessibleDescription")
        Me.rdbCentroïd.AccessibleName = resources.GetString("rdbCentroïd.AccessibleName")
        Me.rdbCentroïd.Anchor = CType(resources.GetObject("rdbCentroïd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbCentroïd.Appearance = CType(resources.GetObject("rdbCentroïd.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbCentroïd.BackgroundImage = CType(resources.GetObject("rdbCentroïd.BackgroundImage"), System.Drawing.Image)
        Me.rdbCentroïd.CheckAlign = CType(resources.GetObject("rdbCentroïd.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbCentroïd.Dock = CType(resources.GetObject("rdbCentroïd.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbCentroïd.Enabled = CType(resources.GetObject("rdbCentroïd.Enabled"), Boolean)
        Me.rdbCentroïd.FlatStyle = CType(resources.GetObject("rdbCentroïd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbCentroïd.Font = CType(resources.GetObject("rdbCentroïd.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbCentroïd, resources.GetString("rdbCentroïd.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbCentroïd, CType(resources.GetObject("rdbCentroïd.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbCentroïd, resources.GetString("rdbCentroïd.HelpString"))
        Me.rdbCentroïd.Image = CType(resources.GetObject("rdbCentroïd.Image"), System.Drawing.Image)
        Me.rdbCentroïd.ImageAlign = CType(resources.GetObject("rdbCentroïd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbCentroïd.ImageIndex = CType(resources.GetObject("rdbCentroïd.ImageIndex"), Integer)
        Me.rdbCentroïd.ImeMode = CType(resources.GetObject("rdbCentroïd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbCentroïd.Location = CType(resources.GetObject("rdbCentroïd.Location"), System.Drawing.Point)
        Me.rdbCentroïd.Name = "rdbCentroïd"
        Me.rdbCentroïd.RightToLeft = CType(resources.GetObject("rdbCentroïd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbCentroïd, CType(resources.GetObject("rdbCentroïd.ShowHelp"), Boolean))
        Me.rdbCentroïd.Size = CType(resources.GetObject("rdbCentroïd.Size"), System.Drawing.Size)
        Me.rdbCentroïd.TabIndex = CType(resources.GetObject("rdbCentroïd.TabIndex"), Integer)
        Me.rdbCentroïd.Text = resources.GetString("rdbCentroïd.Text")
        Me.rdbCentroïd.TextAlign = CType(resources.GetObject("rdbCentroïd.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbCentroïd.Visible = CType(resources.GetObject("rdbCentroïd.Visible"), Boolean)
        '
        'rdbComplete
        '
        Me.rdbComplete.AccessibleDescription = resources.GetString("rdbComplete.AccessibleDescription")
        Me.rdbComplete.AccessibleName = resources.GetString("rdbComplete.AccessibleName")
        Me.rdbComplete.Anchor = CType(resources.GetObject("rdbComplete.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbComplete.Appearance = CType(resources.GetObject("rdbComplete.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbComplete.BackgroundImage = CType(resources.GetObject("rdbComplete.BackgroundImage"), System.Drawing.Image)
        Me.rdbComplete.CheckAlign = CType(resources.GetObject("rdbComplete.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbComplete.Dock = CType(resources.GetObject("rdbComplete.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbComplete.Enabled = CType(resources.GetObject("rdbComplete.Enabled"), Boolean)
        Me.rdbComplete.FlatStyle = CType(resources.GetObject("rdbComplete.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbComplete.Font = CType(resources.GetObject("rdbComplete.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbComplete, resources.GetString("rdbComplete.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbComplete, CType(resources.GetObject("rdbComplete.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbComplete, resources.GetString("rdbComplete.HelpString"))
        Me.rdbComplete.Image = CType(resources.GetObject("rdbComplete.Image"), System.Drawing.Image)
        Me.rdbComplete.ImageAlign = CType(resources.GetObject("rdbComplete.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbComplete.ImageIndex = CType(resources.GetObject("rdbComplete.ImageIndex"), Integer)
        Me.rdbComplete.ImeMode = CType(resources.GetObject("rdbComplete.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbComplete.Location = CType(resources.GetObject("rdbComplete.Location"), System.Drawing.Point)
        Me.rdbComplete.Name = "rdbComplete"
        Me.rdbComplete.RightToLeft = CType(resources.GetObject("rdbComplete.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbComplete, CType(resources.GetObject("rdbComplete.ShowHelp"), Boolean))
        Me.rdbComplete.Size = CType(resources.GetObject("rdbComplete.Size"), System.Drawing.Size)
        Me.rdbComplete.TabIndex = CType(resources.GetObject("rdbComplete.TabIndex"), Integer)
        Me.rdbComplete.Text = resources.GetString("rdbComplete.Text")
        Me.rdbComplete.TextAlign = CType(resources.GetObject("rdbComplete.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbComplete.Visible = CType(resources.GetObject("rdbComplete.Visible"), Boolean)
        '
        'grpDissimilarity
        '
        Me.grpDissimilarity.AccessibleDescription = resources.GetString("grpDissimilarity.AccessibleDescription")
        Me.grpDissimilarity.AccessibleName = resources.GetString("grpDissimilarity.AccessibleName")
        Me.grpDissimilarity.Anchor = CType(resources.GetObject("grpDissimilarity.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDissimilarity.BackgroundImage = CType(resources.GetObject("grpDissimilarity.BackgroundImage"), System.Drawing.Image)
        Me.grpDissimilarity.Controls.Add(Me.rdbEuclid)
        Me.grpDissimilarity.Controls.Add(Me.rdbChi2)
        Me.grpDissimilarity.Dock = CType(resources.GetObject("grpDissimilarity.Dock"), System.Windows.Forms.DockStyle)
        Me.grpDissimilarity.Enabled = CType(resources.GetObject("grpDissimilarity.Enabled"), Boolean)
        Me.grpDissimilarity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDissimilarity.Font = CType(resources.GetObject("grpDissimilarity.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.grpDissimilarity, resources.GetString("grpDissimilarity.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.grpDissimilarity, CType(resources.GetObject("grpDissimilarity.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.grpDissimilarity, resources.GetString("grpDissimilarity.HelpString"))
        Me.grpDissimilarity.ImeMode = CType(resources.GetObject("grpDissimilarity.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpDissimilarity.Location = CType(resources.GetObject("grpDissimilarity.Location"), System.Drawing.Point)
        Me.grpDissimilarity.Name = "grpDissimilarity"
        Me.grpDissimilarity.RightToLeft = CType(resources.GetObject("grpDissimilarity.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.grpDissimilarity, CType(resources.GetObject("grpDissimilarity.ShowHelp"), Boolean))
        Me.grpDissimilarity.Size = CType(resources.GetObject("grpDissimilarity.Size"), System.Drawing.Size)
        Me.grpDissimilarity.TabIndex = CType(resources.GetObject("grpDissimilarity.TabIndex"), Integer)
        Me.grpDissimilarity.TabStop = False
        Me.grpDissimilarity.Text = resources.GetString("grpDissimilarity.Text")
        Me.grpDissimilarity.Visible = CType(resources.GetObject("grpDissimilarity.Visible"), Boolean)
        '
        'rdbEuclid
        '
        Me.rdbEuclid.AccessibleDescription = resources.GetString("rdbEuclid.AccessibleDescription")
        Me.rdbEuclid.AccessibleName = resources.GetString("rdbEuclid.AccessibleName")
        Me.rdbEuclid.Anchor = CType(resources.GetObject("rdbEuclid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbEuclid.Appearance = CType(resources.GetObject("rdbEuclid.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbEuclid.BackgroundImage = CType(resources.GetObject("rdbEuclid.BackgroundImage"), System.Drawing.Image)
        Me.rdbEuclid.CheckAlign = CType(resources.GetObject("rdbEuclid.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbEuclid.Dock = CType(resources.GetObject("rdbEuclid.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbEuclid.Enabled = CType(resources.GetObject("rdbEuclid.Enabled"), Boolean)
        Me.rdbEuclid.FlatStyle = CType(resources.GetObject("rdbEuclid.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbEuclid.Font = CType(resources.GetObject("rdbEuclid.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbEuclid, resources.GetString("rdbEuclid.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbEuclid, CType(resources.GetObject("rdbEuclid.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbEuclid, resources.GetString("rdbEuclid.HelpString"))
        Me.rdbEuclid.Image = CType(resources.GetObject("rdbEuclid.Image"), System.Drawing.Image)
        Me.rdbEuclid.ImageAlign = CType(resources.GetObject("rdbEuclid.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbEuclid.ImageIndex = CType(resources.GetObject("rdbEuclid.ImageIndex"), Integer)
        Me.rdbEuclid.ImeMode = CType(resources.GetObject("rdbEuclid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbEuclid.Location = CType(resources.GetObject("rdbEuclid.Location"), System.Drawing.Point)
        Me.rdbEuclid.Name = "rdbEuclid"
        Me.rdbEuclid.RightToLeft = CType(resources.GetObject("rdbEuclid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbEuclid, CType(resources.GetObject("rdbEuclid.ShowHelp"), Boolean))
        Me.rdbEuclid.Size = CType(resources.GetObject("rdbEuclid.Size"), System.Drawing.Size)
        Me.rdbEuclid.TabIndex = CType(resources.GetObject("rdbEuclid.TabIndex"), Integer)
        Me.rdbEuclid.Text = resources.GetString("rdbEuclid.Text")
        Me.rdbEuclid.TextAlign = CType(resources.GetObject("rdbEuclid.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbEuclid.Visible = CType(resources.GetObject("rdbEuclid.Visible"), Boolean)
        '
        'rdbChi2
        '
        Me.rdbChi2.AccessibleDescription = resources.GetString("rdbChi2.AccessibleDescription")
        Me.rdbChi2.AccessibleName = resources.GetString("rdbChi2.AccessibleName")
        Me.rdbChi2.Anchor = CType(resources.GetObject("rdbChi2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbChi2.Appearance = CType(resources.GetObject("rdbChi2.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbChi2.BackgroundImage = CType(resources.GetObject("rdbChi2.BackgroundImage"), System.Drawing.Image)
        Me.rdbChi2.CheckAlign = CType(resources.GetObject("rdbChi2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbChi2.Checked = True
        Me.rdbChi2.Dock = CType(resources.GetObject("rdbChi2.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbChi2.Enabled = CType(resources.GetObject("rdbChi2.Enabled"), Boolean)
        Me.rdbChi2.FlatStyle = CType(resources.GetObject("rdbChi2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbChi2.Font = CType(resources.GetObject("rdbChi2.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbChi2, resources.GetString("rdbChi2.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbChi2, CType(resources.GetObject("rdbChi2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbChi2, resources.GetString("rdbChi2.HelpString"))
        Me.rdbChi2.Image = CType(resources.GetObject("rdbChi2.Image"), System.Drawing.Image)
        Me.rdbChi2.ImageAlign = CType(resources.GetObject("rdbChi2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbChi2.ImageIndex = CType(resources.GetObject("rdbChi2.ImageIndex"), Integer)
        Me.rdbChi2.ImeMode = CType(resources.GetObject("rdbChi2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbChi2.Location = CType(resources.GetObject("rdbChi2.Location"), System.Drawing.Point)
        Me.rdbChi2.Name = "rdbChi2"
        Me.rdbChi2.RightToLeft = CType(resources.GetObject("rdbChi2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbChi2, CType(resources.GetObject("rdbChi2.ShowHelp"), Boolean))
        Me.rdbChi2.Size = CType(resources.GetObject("rdbChi2.Size"), System.Drawing.Size)
        Me.rdbChi2.TabIndex = CType(resources.GetObject("rdbChi2.TabIndex"), Integer)
        Me.rdbChi2.TabStop = True
        Me.rdbChi2.Text = resources.GetString("rdbChi2.Text")
        Me.rdbChi2.TextAlign = CType(resources.GetObject("rdbChi2.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbChi2.Visible = CType(resources.GetObject("rdbChi2.Visible"), Boolean)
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
        Me.grpPrint.Controls.Add(Me.chkTree)
        Me.grpPrint.Controls.Add(Me.chkClass)
        Me.grpPrint.Controls.Add(Me.chkHisto)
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
        'chkTree
        '
        Me.chkTree.AccessibleDescription = resources.GetString("chkTree.AccessibleDescription")
        Me.chkTree.AccessibleName = resources.GetString("chkTree.AccessibleName")
        Me.chkTree.Anchor = CType(resources.GetObject("chkTree.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkTree.Appearance = CType(resources.GetObject("chkTree.Appearance"), System.Windows.Forms.Appearance)
        Me.chkTree.BackgroundImage = CType(resources.GetObject("chkTree.BackgroundImage"), System.Drawing.Image)
        Me.chkTree.CheckAlign = CType(resources.GetObject("chkTree.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkTree.Dock = CType(resources.GetObject("chkTree.Dock"), System.Windows.Forms.DockStyle)
        Me.chkTree.Enabled = CType(resources.GetObject("chkTree.Enabled"), Boolean)
        Me.chkTree.FlatStyle = CType(resources.GetObject("chkTree.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkTree.Font = CType(resources.GetObject("chkTree.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkTree, resources.GetString("chkTree.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkTree, CType(resources.GetObject("chkTree.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkTree, resources.GetString("chkTree.HelpString"))
        Me.chkTree.Image = CType(resources.GetObject("chkTree.Image"), System.Drawing.Image)
        Me.chkTree.ImageAlign = CType(resources.GetObject("chkTree.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkTree.ImageIndex = CType(resources.GetObject("chkTree.ImageIndex"), Integer)
        Me.chkTree.ImeMode = CType(resources.GetObject("chkTree.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkTree.Location = CType(resources.GetObject("chkTree.Location"), System.Drawing.Point)
        Me.chkTree.Name = "chkTree"
        Me.chkTree.RightToLeft = CType(resources.GetObject("chkTree.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkTree, CType(resources.GetObject("chkTree.ShowHelp"), Boolean))
        Me.chkTree.Size = CType(resources.GetObject("chkTree.Size"), System.Drawing.Size)
        Me.chkTree.TabIndex = CType(resources.GetObject("chkTree.TabIndex"), Integer)
        Me.chkTree.Text = resources.GetString("chkTree.Text")
        Me.chkTree.TextAlign = CType(resources.GetObject("chkTree.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkTree.Visible = CType(resources.GetObject("chkTree.Visible"), Boolean)
        '
        'chkClass
        '
        Me.chkClass.AccessibleDescription = resources.GetString("chkClass.AccessibleDescription")
        Me.chkClass.AccessibleName = resources.GetString("chkClass.AccessibleName")
        Me.chkClass.Anchor = CType(resources.GetObject("chkClass.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkClass.Appearance = CType(resources.GetObject("chkClass.Appearance"), System.Windows.Forms.Appearance)
        Me.chkClass.BackgroundImage = CType(resources.GetObject("chkClass.BackgroundImage"), System.Drawing.Image)
        Me.chkClass.CheckAlign = CType(resources.GetObject("chkClass.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkClass.Checked = True
        Me.chkClass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClass.Dock = CType(resources.GetObject("chkClass.Dock"), System.Windows.Forms.DockStyle)
        Me.chkClass.Enabled = CType(resources.GetObject("chkClass.Enabled"), Boolean)
        Me.chkClass.FlatStyle = CType(resources.GetObject("chkClass.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkClass.Font = CType(resources.GetObject("chkClass.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkClass, resources.GetString("chkClass.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkClass, CType(resources.GetObject("chkClass.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkClass, resources.GetString("chkClass.HelpString"))
        Me.chkClass.Image = CType(resources.GetObject("chkClass.Image"), System.Drawing.Image)
        Me.chkClass.ImageAlign = CType(resources.GetObject("chkClass.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkClass.ImageIndex = CType(resources.GetObject("chkClass.ImageIndex"), Integer)
        Me.chkClass.ImeMode = CType(resources.GetObject("chkClass.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkClass.Location = CType(resources.GetObject("chkClass.Location"), System.Drawing.Point)
        Me.chkClass.Name = "chkClass"
        Me.chkClass.RightToLeft = CType(resources.GetObject("chkClass.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkClass, CType(resources.GetObject("chkClass.ShowHelp"), Boolean))
        Me.chkClass.Size = CType(resources.GetObject("chkClass.Size"), System.Drawing.Size)
        Me.chkClass.TabIndex = CType(resources.GetObject("chkClass.TabIndex"), Integer)
        Me.chkClass.Text = resources.GetString("chkClass.Text")
        Me.chkClass.TextAlign = CType(resources.GetObject("chkClass.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkClass.Visible = CType(resources.GetObject("chkClass.Visible"), Boolean)
        '
        'chkHisto
        '
        Me.chkHisto.AccessibleDescription = resources.GetString("chkHisto.AccessibleDescription")
        Me.chkHisto.AccessibleName = resources.GetString("chkHisto.AccessibleName")
        Me.chkHisto.Anchor = CType(resources.GetObject("chkHisto.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHisto.Appearance = CType(resources.GetObject("chkHisto.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHisto.BackgroundImage = CType(resources.GetObject("chkHisto.BackgroundImage"), System.Drawing.Image)
        Me.chkHisto.CheckAlign = CType(resources.GetObject("chkHisto.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHisto.Checked = True
        Me.chkHisto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHisto.Dock = CType(resources.GetObject("chkHisto.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHisto.Enabled = CType(resources.GetObject("chkHisto.Enabled"), Boolean)
        Me.chkHisto.FlatStyle = CType(resources.GetObject("chkHisto.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHisto.Font = CType(resources.GetObject("chkHisto.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.chkHisto, resources.GetString("chkHisto.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.chkHisto, CType(resources.GetObject("chkHisto.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.chkHisto, resources.GetString("chkHisto.HelpString"))
        Me.chkHisto.Image = CType(resources.GetObject("chkHisto.Image"), System.Drawing.Image)
        Me.chkHisto.ImageAlign = CType(resources.GetObject("chkHisto.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHisto.ImageIndex = CType(resources.GetObject("chkHisto.ImageIndex"), Integer)
        Me.chkHisto.ImeMode = CType(resources.GetObject("chkHisto.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHisto.Location = CType(resources.GetObject("chkHisto.Location"), System.Drawing.Point)
        Me.chkHisto.Name = "chkHisto"
        Me.chkHisto.RightToLeft = CType(resources.GetObject("chkHisto.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.chkHisto, CType(resources.GetObject("chkHisto.ShowHelp"), Boolean))
        Me.chkHisto.Size = CType(resources.GetObject("chkHisto.Size"), System.Drawing.Size)
        Me.chkHisto.TabIndex = CType(resources.GetObject("chkHisto.TabIndex"), Integer)
        Me.chkHisto.Text = resources.GetString("chkHisto.Text")
        Me.chkHisto.TextAlign = CType(resources.GetObject("chkHisto.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHisto.Visible = CType(resources.GetObject("chkHisto.Visible"), Boolean)
        '
        'frmClusterRow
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
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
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
        Me.Name = "frmClusterRow"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpGeneral.ResumeLayout(False)
        Me.grpCount.ResumeLayout(False)
        Me.tbpOption.ResumeLayout(False)
        Me.grpLinkage.ResumeLayout(False)
        Me.grpDissimilarity.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
