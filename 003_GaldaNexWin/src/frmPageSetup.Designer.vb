Partial Class frmPageSetup
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'This call is required by the Windows Form Designer.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPageSetup))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.hpWindow = New System.Windows.Forms.HelpProvider()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tbpPage = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbPortrait = New System.Windows.Forms.RadioButton()
        Me.rdbLandscape = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboPaperSize = New System.Windows.Forms.ComboBox()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.cboPaperSource = New System.Windows.Forms.ComboBox()
        Me.tbpMargins = New System.Windows.Forms.TabPage()
        Me.PropertyMargin = New System.Windows.Forms.PropertyGrid()
        Me.tbpHeaderFooter = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtFooter = New System.Windows.Forms.TextBox()
        Me.tbpSheet = New System.Windows.Forms.TabPage()
        Me.PropertySheet = New System.Windows.Forms.PropertyGrid()
        Me.tbpChart = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtScaleHeight = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.txtScaleWidth = New System.Windows.Forms.TextBox()
        Me.cmdPrinter = New System.Windows.Forms.Button()
        Me.tabOptions.SuspendLayout()
        Me.tbpPage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tbpMargins.SuspendLayout()
        Me.tbpHeaderFooter.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tbpSheet.SuspendLayout()
        Me.tbpChart.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpPage)
        Me.tabOptions.Controls.Add(Me.tbpMargins)
        Me.tabOptions.Controls.Add(Me.tbpHeaderFooter)
        Me.tabOptions.Controls.Add(Me.tbpSheet)
        Me.tabOptions.Controls.Add(Me.tbpChart)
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
        'tbpPage
        '
        Me.tbpPage.AccessibleDescription = resources.GetString("tbpPage.AccessibleDescription")
        Me.tbpPage.AccessibleName = resources.GetString("tbpPage.AccessibleName")
        Me.tbpPage.Anchor = CType(resources.GetObject("tbpPage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpPage.AutoScroll = CType(resources.GetObject("tbpPage.AutoScroll"), Boolean)
        Me.tbpPage.AutoScrollMargin = CType(resources.GetObject("tbpPage.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpPage.AutoScrollMinSize = CType(resources.GetObject("tbpPage.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpPage.BackgroundImage = CType(resources.GetObject("tbpPage.BackgroundImage"), System.Drawing.Image)
        Me.tbpPage.Controls.Add(Me.GroupBox1)
        Me.tbpPage.Controls.Add(Me.GroupBox2)
        Me.tbpPage.Dock = CType(resources.GetObject("tbpPage.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpPage.Enabled = CType(resources.GetObject("tbpPage.Enabled"), Boolean)
        Me.tbpPage.Font = CType(resources.GetObject("tbpPage.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpPage, resources.GetString("tbpPage.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpPage, CType(resources.GetObject("tbpPage.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpPage, resources.GetString("tbpPage.HelpString"))
        Me.tbpPage.ImageIndex = CType(resources.GetObject("tbpPage.ImageIndex"), Integer)
        Me.tbpPage.ImeMode = CType(resources.GetObject("tbpPage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpPage.Location = CType(resources.GetObject("tbpPage.Location"), System.Drawing.Point)
        Me.tbpPage.Name = "tbpPage"
        Me.tbpPage.RightToLeft = CType(resources.GetObject("tbpPage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpPage, CType(resources.GetObject("tbpPage.ShowHelp"), Boolean))
        Me.tbpPage.Size = CType(resources.GetObject("tbpPage.Size"), System.Drawing.Size)
        Me.tbpPage.TabIndex = CType(resources.GetObject("tbpPage.TabIndex"), Integer)
        Me.tbpPage.Text = resources.GetString("tbpPage.Text")
        Me.tbpPage.ToolTipText = resources.GetString("tbpPage.ToolTipText")
        Me.tbpPage.Visible = CType(resources.GetObject("tbpPage.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.rdbPortrait)
        Me.GroupBox1.Controls.Add(Me.rdbLandscape)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.GroupBox1, resources.GetString("GroupBox1.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.GroupBox1, CType(resources.GetObject("GroupBox1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.GroupBox1, resources.GetString("GroupBox1.HelpString"))
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.GroupBox1, CType(resources.GetObject("GroupBox1.ShowHelp"), Boolean))
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'rdbPortrait
        '
        Me.rdbPortrait.AccessibleDescription = resources.GetString("rdbPortrait.AccessibleDescription")
        Me.rdbPortrait.AccessibleName = resources.GetString("rdbPortrait.AccessibleName")
        Me.rdbPortrait.Anchor = CType(resources.GetObject("rdbPortrait.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPortrait.Appearance = CType(resources.GetObject("rdbPortrait.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPortrait.BackgroundImage = CType(resources.GetObject("rdbPortrait.BackgroundImage"), System.Drawing.Image)
        Me.rdbPortrait.CheckAlign = CType(resources.GetObject("rdbPortrait.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPortrait.Checked = True
        Me.rdbPortrait.Dock = CType(resources.GetObject("rdbPortrait.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPortrait.Enabled = CType(resources.GetObject("rdbPortrait.Enabled"), Boolean)
        Me.rdbPortrait.FlatStyle = CType(resources.GetObject("rdbPortrait.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPortrait.Font = CType(resources.GetObject("rdbPortrait.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbPortrait, resources.GetString("rdbPortrait.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbPortrait, CType(resources.GetObject("rdbPortrait.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbPortrait, resources.GetString("rdbPortrait.HelpString"))
        Me.rdbPortrait.Image = CType(resources.GetObject("rdbPortrait.Image"), System.Drawing.Image)
        Me.rdbPortrait.ImageAlign = CType(resources.GetObject("rdbPortrait.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPortrait.ImageIndex = CType(resources.GetObject("rdbPortrait.ImageIndex"), Integer)
        Me.rdbPortrait.ImeMode = CType(resources.GetObject("rdbPortrait.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPortrait.Location = CType(resources.GetObject("rdbPortrait.Location"), System.Drawing.Point)
        Me.rdbPortrait.Name = "rdbPortrait"
        Me.rdbPortrait.RightToLeft = CType(resources.GetObject("rdbPortrait.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbPortrait, CType(resources.GetObject("rdbPortrait.ShowHelp"), Boolean))
        Me.rdbPortrait.Size = CType(resources.GetObject("rdbPortrait.Size"), System.Drawing.Size)
        Me.rdbPortrait.TabIndex = CType(resources.GetObject("rdbPortrait.TabIndex"), Integer)
        Me.rdbPortrait.TabStop = True
        Me.rdbPortrait.Text = resources.GetString("rdbPortrait.Text")
        Me.rdbPortrait.TextAlign = CType(resources.GetObject("rdbPortrait.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPortrait.Visible = CType(resources.GetObject("rdbPortrait.Visible"), Boolean)
        '
        'rdbLandscape
        '
        Me.rdbLandscape.AccessibleDescription = resources.GetString("rdbLandscape.AccessibleDescription")
        Me.rdbLandscape.AccessibleName = resources.GetString("rdbLandscape.AccessibleName")
        Me.rdbLandscape.Anchor = CType(resources.GetObject("rdbLandscape.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbLandscape.Appearance = CType(resources.GetObject("rdbLandscape.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbLandscape.BackgroundImage = CType(resources.GetObject("rdbLandscape.BackgroundImage"), System.Drawing.Image)
        Me.rdbLandscape.CheckAlign = CType(resources.GetObject("rdbLandscape.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbLandscape.Dock = CType(resources.GetObject("rdbLandscape.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbLandscape.Enabled = CType(resources.GetObject("rdbLandscape.Enabled"), Boolean)
        Me.rdbLandscape.FlatStyle = CType(resources.GetObject("rdbLandscape.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbLandscape.Font = CType(resources.GetObject("rdbLandscape.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.rdbLandscape, resources.GetString("rdbLandscape.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.rdbLandscape, CType(resources.GetObject("rdbLandscape.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.rdbLandscape, resources.GetString("rdbLandscape.HelpString"))
        Me.rdbLandscape.Image = CType(resources.GetObject("rdbLandscape.Image"), System.Drawing.Image)
        Me.rdbLandscape.ImageAlign = CType(resources.GetObject("rdbLandscape.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbLandscape.ImageIndex = CType(resources.GetObject("rdbLandscape.ImageIndex"), Integer)
        Me.rdbLandscape.ImeMode = CType(resources.GetObject("rdbLandscape.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbLandscape.Location = CType(resources.GetObject("rdbLandscape.Location"), System.Drawing.Point)
        Me.rdbLandscape.Name = "rdbLandscape"
        Me.rdbLandscape.RightToLeft = CType(resources.GetObject("rdbLandscape.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.rdbLandscape, CType(resources.GetObject("rdbLandscape.ShowHelp"), Boolean))
        Me.rdbLandscape.Size = CType(resources.GetObject("rdbLandscape.Size"), System.Drawing.Size)
        Me.rdbLandscape.TabIndex = CType(resources.GetObject("rdbLandscape.TabIndex"), Integer)
        Me.rdbLandscape.Text = resources.GetString("rdbLandscape.Text")
        Me.rdbLandscape.TextAlign = CType(resources.GetObject("rdbLandscape.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbLandscape.Visible = CType(resources.GetObject("rdbLandscape.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.PictureBox1, resources.GetString("PictureBox1.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.PictureBox1, CType(resources.GetObject("PictureBox1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.PictureBox1, resources.GetString("PictureBox1.HelpString"))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.PictureBox1, CType(resources.GetObject("PictureBox1.ShowHelp"), Boolean))
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
        Me.PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
        Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
        Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.PictureBox2, resources.GetString("PictureBox2.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.PictureBox2, CType(resources.GetObject("PictureBox2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.PictureBox2, resources.GetString("PictureBox2.HelpString"))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.PictureBox2, CType(resources.GetObject("PictureBox2.ShowHelp"), Boolean))
        Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
        Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.cboPaperSize)
        Me.GroupBox2.Controls.Add(Me.lblSize)
        Me.GroupBox2.Controls.Add(Me.lblSource)
        Me.GroupBox2.Controls.Add(Me.cboPaperSource)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.GroupBox2, resources.GetString("GroupBox2.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.GroupBox2, CType(resources.GetObject("GroupBox2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.GroupBox2, resources.GetString("GroupBox2.HelpString"))
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.GroupBox2, CType(resources.GetObject("GroupBox2.ShowHelp"), Boolean))
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'cboPaperSize
        '
        Me.cboPaperSize.AccessibleDescription = resources.GetString("cboPaperSize.AccessibleDescription")
        Me.cboPaperSize.AccessibleName = resources.GetString("cboPaperSize.AccessibleName")
        Me.cboPaperSize.Anchor = CType(resources.GetObject("cboPaperSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboPaperSize.BackgroundImage = CType(resources.GetObject("cboPaperSize.BackgroundImage"), System.Drawing.Image)
        Me.cboPaperSize.Dock = CType(resources.GetObject("cboPaperSize.Dock"), System.Windows.Forms.DockStyle)
        Me.cboPaperSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaperSize.Enabled = CType(resources.GetObject("cboPaperSize.Enabled"), Boolean)
        Me.cboPaperSize.Font = CType(resources.GetObject("cboPaperSize.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.cboPaperSize, resources.GetString("cboPaperSize.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cboPaperSize, CType(resources.GetObject("cboPaperSize.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cboPaperSize, resources.GetString("cboPaperSize.HelpString"))
        Me.cboPaperSize.ImeMode = CType(resources.GetObject("cboPaperSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboPaperSize.IntegralHeight = CType(resources.GetObject("cboPaperSize.IntegralHeight"), Boolean)
        Me.cboPaperSize.ItemHeight = CType(resources.GetObject("cboPaperSize.ItemHeight"), Integer)
        Me.cboPaperSize.Location = CType(resources.GetObject("cboPaperSize.Location"), System.Drawing.Point)
        Me.cboPaperSize.MaxDropDownItems = CType(resources.GetObject("cboPaperSize.MaxDropDownItems"), Integer)
        Me.cboPaperSize.MaxLength = CType(resources.GetObject("cboPaperSize.MaxLength"), Integer)
        Me.cboPaperSize.Name = "cboPaperSize"
        Me.cboPaperSize.RightToLeft = CType(resources.GetObject("cboPaperSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cboPaperSize, CType(resources.GetObject("cboPaperSize.ShowHelp"), Boolean))
        Me.cboPaperSize.Size = CType(resources.GetObject("cboPaperSize.Size"), System.Drawing.Size)
        Me.cboPaperSize.TabIndex = CType(resources.GetObject("cboPaperSize.TabIndex"), Integer)
        Me.cboPaperSize.Text = resources.GetString("cboPaperSize.Text")
        Me.cboPaperSize.Visible = CType(resources.GetObject("cboPaperSize.Visible"), Boolean)
        '
        'lblSize
        '
        Me.lblSize.AccessibleDescription = resources.GetString("lblSize.AccessibleDescription")
        Me.lblSize.AccessibleName = resources.GetString("lblSize.AccessibleName")
        Me.lblSize.Anchor = CType(resources.GetObject("lblSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize.AutoSize = CType(resources.GetObject("lblSize.AutoSize"), Boolean)
        Me.lblSize.Dock = CType(resources.GetObject("lblSize.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize.Enabled = CType(resources.GetObject("lblSize.Enabled"), Boolean)
        Me.lblSize.Font = CType(resources.GetObject("lblSize.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblSize, resources.GetString("lblSize.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblSize, CType(resources.GetObject("lblSize.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblSize, resources.GetString("lblSize.HelpString"))
        Me.lblSize.Image = CType(resources.GetObject("lblSize.Image"), System.Drawing.Image)
        Me.lblSize.ImageAlign = CType(resources.GetObject("lblSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize.ImageIndex = CType(resources.GetObject("lblSize.ImageIndex"), Integer)
        Me.lblSize.ImeMode = CType(resources.GetObject("lblSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize.Location = CType(resources.GetObject("lblSize.Location"), System.Drawing.Point)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.RightToLeft = CType(resources.GetObject("lblSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblSize, CType(resources.GetObject("lblSize.ShowHelp"), Boolean))
        Me.lblSize.Size = CType(resources.GetObject("lblSize.Size"), System.Drawing.Size)
        Me.lblSize.TabIndex = CType(resources.GetObject("lblSize.TabIndex"), Integer)
        Me.lblSize.Text = resources.GetString("lblSize.Text")
        Me.lblSize.TextAlign = CType(resources.GetObject("lblSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSize.Visible = CType(resources.GetObject("lblSize.Visible"), Boolean)
        '
        'lblSource
        '
        Me.lblSource.AccessibleDescription = resources.GetString("lblSource.AccessibleDescription")
        Me.lblSource.AccessibleName = resources.GetString("lblSource.AccessibleName")
        Me.lblSource.Anchor = CType(resources.GetObject("lblSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSource.AutoSize = CType(resources.GetObject("lblSource.AutoSize"), Boolean)
        Me.lblSource.Dock = CType(resources.GetObject("lblSource.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSource.Enabled = CType(resources.GetObject("lblSource.Enabled"), Boolean)
        Me.lblSource.Font = CType(resources.GetObject("lblSource.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.lblSource, resources.GetString("lblSource.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.lblSource, CType(resources.GetObject("lblSource.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.lblSource, resources.GetString("lblSource.HelpString"))
        Me.lblSource.Image = CType(resources.GetObject("lblSource.Image"), System.Drawing.Image)
        Me.lblSource.ImageAlign = CType(resources.GetObject("lblSource.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSource.ImageIndex = CType(resources.GetObject("lblSource.ImageIndex"), Integer)
        Me.lblSource.ImeMode = CType(resources.GetObject("lblSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSource.Location = CType(resources.GetObject("lblSource.Location"), System.Drawing.Point)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.RightToLeft = CType(resources.GetObject("lblSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.lblSource, CType(resources.GetObject("lblSource.ShowHelp"), Boolean))
        Me.lblSource.Size = CType(resources.GetObject("lblSource.Size"), System.Drawing.Size)
        Me.lblSource.TabIndex = CType(resources.GetObject("lblSource.TabIndex"), Integer)
        Me.lblSource.Text = resources.GetString("lblSource.Text")
        Me.lblSource.TextAlign = CType(resources.GetObject("lblSource.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSource.Visible = CType(resources.GetObject("lblSource.Visible"), Boolean)
        '
        'cboPaperSource
        '
        Me.cboPaperSource.AccessibleDescription = resources.GetString("cboPaperSource.AccessibleDescription")
        Me.cboPaperSource.AccessibleName = resources.GetString("cboPaperSource.AccessibleName")
        Me.cboPaperSource.Anchor = CType(resources.GetObject("cboPaperSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboPaperSource.BackgroundImage = CType(resources.GetObject("cboPaperSource.BackgroundImage"), System.Drawing.Image)
        Me.cboPaperSource.Dock = CType(resources.GetObject("cboPaperSource.Dock"), System.Windows.Forms.DockStyle)
        Me.cboPaperSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaperSource.Enabled = CType(resources.GetObject("cboPaperSource.Enabled"), Boolean)
        Me.cboPaperSource.Font = CType(resources.GetObject("cboPaperSource.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.cboPaperSource, resources.GetString("cboPaperSource.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cboPaperSource, CType(resources.GetObject("cboPaperSource.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cboPaperSource, resources.GetString("cboPaperSource.HelpString"))
        Me.cboPaperSource.ImeMode = CType(resources.GetObject("cboPaperSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboPaperSource.IntegralHeight = CType(resources.GetObject("cboPaperSource.IntegralHeight"), Boolean)
        Me.cboPaperSource.ItemHeight = CType(resources.GetObject("cboPaperSource.ItemHeight"), Integer)
        Me.cboPaperSource.Location = CType(resources.GetObject("cboPaperSource.Location"), System.Drawing.Point)
        Me.cboPaperSource.MaxDropDownItems = CType(resources.GetObject("cboPaperSource.MaxDropDownItems"), Integer)
        Me.cboPaperSource.MaxLength = CType(resources.GetObject("cboPaperSource.MaxLength"), Integer)
        Me.cboPaperSource.Name = "cboPaperSource"
        Me.cboPaperSource.RightToLeft = CType(resources.GetObject("cboPaperSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cboPaperSource, CType(resources.GetObject("cboPaperSource.ShowHelp"), Boolean))
        Me.cboPaperSource.Size = CType(resources.GetObject("cboPaperSource.Size"), System.Drawing.Size)
        Me.cboPaperSource.TabIndex = CType(resources.GetObject("cboPaperSource.TabIndex"), Integer)
        Me.cboPaperSource.Text = resources.GetString("cboPaperSource.Text")
        Me.cboPaperSource.Visible = CType(resources.GetObject("cboPaperSource.Visible"), Boolean)
        '
        'tbpMargins
        '
        Me.tbpMargins.AccessibleDescription = resources.GetString("tbpMargins.AccessibleDescription")
        Me.tbpMargins.AccessibleName = resources.GetString("tbpMargins.AccessibleName")
        Me.tbpMargins.Anchor = CType(resources.GetObject("tbpMargins.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpMargins.AutoScroll = CType(resources.GetObject("tbpMargins.AutoScroll"), Boolean)
        Me.tbpMargins.AutoScrollMargin = CType(resources.GetObject("tbpMargins.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpMargins.AutoScrollMinSize = CType(resources.GetObject("tbpMargins.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpMargins.BackgroundImage = CType(resources.GetObject("tbpMargins.BackgroundImage"), System.Drawing.Image)
        Me.tbpMargins.Controls.Add(Me.PropertyMargin)
        Me.tbpMargins.Dock = CType(resources.GetObject("tbpMargins.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpMargins.Enabled = CType(resources.GetObject("tbpMargins.Enabled"), Boolean)
        Me.tbpMargins.Font = CType(resources.GetObject("tbpMargins.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpMargins, resources.GetString("tbpMargins.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpMargins, CType(resources.GetObject("tbpMargins.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpMargins, resources.GetString("tbpMargins.HelpString"))
        Me.tbpMargins.ImageIndex = CType(resources.GetObject("tbpMargins.ImageIndex"), Integer)
        Me.tbpMargins.ImeMode = CType(resources.GetObject("tbpMargins.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpMargins.Location = CType(resources.GetObject("tbpMargins.Location"), System.Drawing.Point)
        Me.tbpMargins.Name = "tbpMargins"
        Me.tbpMargins.RightToLeft = CType(resources.GetObject("tbpMargins.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpMargins, CType(resources.GetObject("tbpMargins.ShowHelp"), Boolean))
        Me.tbpMargins.Size = CType(resources.GetObject("tbpMargins.Size"), System.Drawing.Size)
        Me.tbpMargins.TabIndex = CType(resources.GetObject("tbpMargins.TabIndex"), Integer)
        Me.tbpMargins.Text = resources.GetString("tbpMargins.Text")
        Me.tbpMargins.ToolTipText = resources.GetString("tbpMargins.ToolTipText")
        Me.tbpMargins.Visible = CType(resources.GetObject("tbpMargins.Visible"), Boolean)
        '
        'PropertyMargin
        '
        Me.PropertyMargin.AccessibleDescription = resources.GetString("PropertyMargin.AccessibleDescription")
        Me.PropertyMargin.AccessibleName = resources.GetString("PropertyMargin.AccessibleName")
        Me.PropertyMargin.Anchor = CType(resources.GetObject("PropertyMargin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PropertyMargin.BackgroundImage = CType(resources.GetObject("PropertyMargin.BackgroundImage"), System.Drawing.Image)
        Me.PropertyMargin.CommandsVisibleIfAvailable = True
        Me.PropertyMargin.Dock = CType(resources.GetObject("PropertyMargin.Dock"), System.Windows.Forms.DockStyle)
        Me.PropertyMargin.Enabled = CType(resources.GetObject("PropertyMargin.Enabled"), Boolean)
        Me.PropertyMargin.Font = CType(resources.GetObject("PropertyMargin.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.PropertyMargin, resources.GetString("PropertyMargin.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.PropertyMargin, CType(resources.GetObject("PropertyMargin.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.PropertyMargin, resources.GetString("PropertyMargin.HelpString"))
        Me.PropertyMargin.HelpVisible = CType(resources.GetObject("PropertyMargin.HelpVisible"), Boolean)
        Me.PropertyMargin.ImeMode = CType(resources.GetObject("PropertyMargin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PropertyMargin.LargeButtons = False
        Me.PropertyMargin.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyMargin.Location = CType(resources.GetObject("PropertyMargin.Location"), System.Drawing.Point)
        Me.PropertyMargin.Name = "PropertyMargin"
        Me.PropertyMargin.RightToLeft = CType(resources.GetObject("PropertyMargin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.PropertyMargin, CType(resources.GetObject("PropertyMargin.ShowHelp"), Boolean))
        Me.PropertyMargin.Size = CType(resources.GetObject("PropertyMargin.Size"), System.Drawing.Size)
        Me.PropertyMargin.TabIndex = CType(resources.GetObject("PropertyMargin.TabIndex"), Integer)
        Me.PropertyMargin.Text = resources.GetString("PropertyMargin.Text")
        Me.PropertyMargin.ToolbarVisible = False
        Me.PropertyMargin.ViewBackColor = System.Drawing.SystemColors.Window
        Me.PropertyMargin.ViewForeColor = System.Drawing.SystemColors.WindowText
        Me.PropertyMargin.Visible = CType(resources.GetObject("PropertyMargin.Visible"), Boolean)
        '
        'tbpHeaderFooter
        '
        Me.tbpHeaderFooter.AccessibleDescription = resources.GetString("tbpHeaderFooter.AccessibleDescription")
        Me.tbpHeaderFooter.AccessibleName = resources.GetString("tbpHeaderFooter.AccessibleName")
        Me.tbpHeaderFooter.Anchor = CType(resources.GetObject("tbpHeaderFooter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpHeaderFooter.AutoScroll = CType(resources.GetObject("tbpHeaderFooter.AutoScroll"), Boolean)
        Me.tbpHeaderFooter.AutoScrollMargin = CType(resources.GetObject("tbpHeaderFooter.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpHeaderFooter.AutoScrollMinSize = CType(resources.GetObject("tbpHeaderFooter.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpHeaderFooter.BackgroundImage = CType(resources.GetObject("tbpHeaderFooter.BackgroundImage"), System.Drawing.Image)
        Me.tbpHeaderFooter.Controls.Add(Me.GroupBox4)
        Me.tbpHeaderFooter.Controls.Add(Me.GroupBox5)
        Me.tbpHeaderFooter.Dock = CType(resources.GetObject("tbpHeaderFooter.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpHeaderFooter.Enabled = CType(resources.GetObject("tbpHeaderFooter.Enabled"), Boolean)
        Me.tbpHeaderFooter.Font = CType(resources.GetObject("tbpHeaderFooter.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpHeaderFooter, resources.GetString("tbpHeaderFooter.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpHeaderFooter, CType(resources.GetObject("tbpHeaderFooter.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpHeaderFooter, resources.GetString("tbpHeaderFooter.HelpString"))
        Me.tbpHeaderFooter.ImageIndex = CType(resources.GetObject("tbpHeaderFooter.ImageIndex"), Integer)
        Me.tbpHeaderFooter.ImeMode = CType(resources.GetObject("tbpHeaderFooter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpHeaderFooter.Location = CType(resources.GetObject("tbpHeaderFooter.Location"), System.Drawing.Point)
        Me.tbpHeaderFooter.Name = "tbpHeaderFooter"
        Me.tbpHeaderFooter.RightToLeft = CType(resources.GetObject("tbpHeaderFooter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpHeaderFooter, CType(resources.GetObject("tbpHeaderFooter.ShowHelp"), Boolean))
        Me.tbpHeaderFooter.Size = CType(resources.GetObject("tbpHeaderFooter.Size"), System.Drawing.Size)
        Me.tbpHeaderFooter.TabIndex = CType(resources.GetObject("tbpHeaderFooter.TabIndex"), Integer)
        Me.tbpHeaderFooter.Text = resources.GetString("tbpHeaderFooter.Text")
        Me.tbpHeaderFooter.ToolTipText = resources.GetString("tbpHeaderFooter.ToolTipText")
        Me.tbpHeaderFooter.Visible = CType(resources.GetObject("tbpHeaderFooter.Visible"), Boolean)
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = resources.GetString("GroupBox4.AccessibleDescription")
        Me.GroupBox4.AccessibleName = resources.GetString("GroupBox4.AccessibleName")
        Me.GroupBox4.Anchor = CType(resources.GetObject("GroupBox4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackgroundImage = CType(resources.GetObject("GroupBox4.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox4.Controls.Add(Me.txtHeader)
        Me.GroupBox4.Dock = CType(resources.GetObject("GroupBox4.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox4.Enabled = CType(resources.GetObject("GroupBox4.Enabled"), Boolean)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = CType(resources.GetObject("GroupBox4.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.GroupBox4, resources.GetString("GroupBox4.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.GroupBox4, CType(resources.GetObject("GroupBox4.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.GroupBox4, resources.GetString("GroupBox4.HelpString"))
        Me.GroupBox4.ImeMode = CType(resources.GetObject("GroupBox4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox4.Location = CType(resources.GetObject("GroupBox4.Location"), System.Drawing.Point)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = CType(resources.GetObject("GroupBox4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.GroupBox4, CType(resources.GetObject("GroupBox4.ShowHelp"), Boolean))
        Me.GroupBox4.Size = CType(resources.GetObject("GroupBox4.Size"), System.Drawing.Size)
        Me.GroupBox4.TabIndex = CType(resources.GetObject("GroupBox4.TabIndex"), Integer)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = resources.GetString("GroupBox4.Text")
        Me.GroupBox4.Visible = CType(resources.GetObject("GroupBox4.Visible"), Boolean)
        '
        'txtHeader
        '
        Me.txtHeader.AccessibleDescription = resources.GetString("txtHeader.AccessibleDescription")
        Me.txtHeader.AccessibleName = resources.GetString("txtHeader.AccessibleName")
        Me.txtHeader.Anchor = CType(resources.GetObject("txtHeader.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtHeader.AutoSize = CType(resources.GetObject("txtHeader.AutoSize"), Boolean)
        Me.txtHeader.BackgroundImage = CType(resources.GetObject("txtHeader.BackgroundImage"), System.Drawing.Image)
        Me.txtHeader.Dock = CType(resources.GetObject("txtHeader.Dock"), System.Windows.Forms.DockStyle)
        Me.txtHeader.Enabled = CType(resources.GetObject("txtHeader.Enabled"), Boolean)
        Me.txtHeader.Font = CType(resources.GetObject("txtHeader.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtHeader, resources.GetString("txtHeader.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtHeader, CType(resources.GetObject("txtHeader.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtHeader, resources.GetString("txtHeader.HelpString"))
        Me.txtHeader.ImeMode = CType(resources.GetObject("txtHeader.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtHeader.Location = CType(resources.GetObject("txtHeader.Location"), System.Drawing.Point)
        Me.txtHeader.MaxLength = CType(resources.GetObject("txtHeader.MaxLength"), Integer)
        Me.txtHeader.Multiline = CType(resources.GetObject("txtHeader.Multiline"), Boolean)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.PasswordChar = CType(resources.GetObject("txtHeader.PasswordChar"), Char)
        Me.txtHeader.RightToLeft = CType(resources.GetObject("txtHeader.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtHeader.ScrollBars = CType(resources.GetObject("txtHeader.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtHeader, CType(resources.GetObject("txtHeader.ShowHelp"), Boolean))
        Me.txtHeader.Size = CType(resources.GetObject("txtHeader.Size"), System.Drawing.Size)
        Me.txtHeader.TabIndex = CType(resources.GetObject("txtHeader.TabIndex"), Integer)
        Me.txtHeader.Text = resources.GetString("txtHeader.Text")
        Me.txtHeader.TextAlign = CType(resources.GetObject("txtHeader.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtHeader.Visible = CType(resources.GetObject("txtHeader.Visible"), Boolean)
        Me.txtHeader.WordWrap = CType(resources.GetObject("txtHeader.WordWrap"), Boolean)
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = resources.GetString("GroupBox5.AccessibleDescription")
        Me.GroupBox5.AccessibleName = resources.GetString("GroupBox5.AccessibleName")
        Me.GroupBox5.Anchor = CType(resources.GetObject("GroupBox5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackgroundImage = CType(resources.GetObject("GroupBox5.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox5.Controls.Add(Me.txtFooter)
        Me.GroupBox5.Dock = CType(resources.GetObject("GroupBox5.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox5.Enabled = CType(resources.GetObject("GroupBox5.Enabled"), Boolean)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Font = CType(resources.GetObject("GroupBox5.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.GroupBox5, resources.GetString("GroupBox5.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.GroupBox5, CType(resources.GetObject("GroupBox5.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.GroupBox5, resources.GetString("GroupBox5.HelpString"))
        Me.GroupBox5.ImeMode = CType(resources.GetObject("GroupBox5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox5.Location = CType(resources.GetObject("GroupBox5.Location"), System.Drawing.Point)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = CType(resources.GetObject("GroupBox5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.GroupBox5, CType(resources.GetObject("GroupBox5.ShowHelp"), Boolean))
        Me.GroupBox5.Size = CType(resources.GetObject("GroupBox5.Size"), System.Drawing.Size)
        Me.GroupBox5.TabIndex = CType(resources.GetObject("GroupBox5.TabIndex"), Integer)
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = resources.GetString("GroupBox5.Text")
        Me.GroupBox5.Visible = CType(resources.GetObject("GroupBox5.Visible"), Boolean)
        '
        'txtFooter
        '
        Me.txtFooter.AccessibleDescription = resources.GetString("txtFooter.AccessibleDescription")
        Me.txtFooter.AccessibleName = resources.GetString("txtFooter.AccessibleName")
        Me.txtFooter.Anchor = CType(resources.GetObject("txtFooter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtFooter.AutoSize = CType(resources.GetObject("txtFooter.AutoSize"), Boolean)
        Me.txtFooter.BackgroundImage = CType(resources.GetObject("txtFooter.BackgroundImage"), System.Drawing.Image)
        Me.txtFooter.Dock = CType(resources.GetObject("txtFooter.Dock"), System.Windows.Forms.DockStyle)
        Me.txtFooter.Enabled = CType(resources.GetObject("txtFooter.Enabled"), Boolean)
        Me.txtFooter.Font = CType(resources.GetObject("txtFooter.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtFooter, resources.GetString("txtFooter.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtFooter, CType(resources.GetObject("txtFooter.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtFooter, resources.GetString("txtFooter.HelpString"))
        Me.txtFooter.ImeMode = CType(resources.GetObject("txtFooter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtFooter.Location = CType(resources.GetObject("txtFooter.Location"), System.Drawing.Point)
        Me.txtFooter.MaxLength = CType(resources.GetObject("txtFooter.MaxLength"), Integer)
        Me.txtFooter.Multiline = CType(resources.GetObject("txtFooter.Multiline"), Boolean)
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.PasswordChar = CType(resources.GetObject("txtFooter.PasswordChar"), Char)
        Me.txtFooter.RightToLeft = CType(resources.GetObject("txtFooter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtFooter.ScrollBars = CType(resources.GetObject("txtFooter.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtFooter, CType(resources.GetObject("txtFooter.ShowHelp"), Boolean))
        Me.txtFooter.Size = CType(resources.GetObject("txtFooter.Size"), System.Drawing.Size)
        Me.txtFooter.TabIndex = CType(resources.GetObject("txtFooter.TabIndex"), Integer)
        Me.txtFooter.Text = resources.GetString("txtFooter.Text")
        Me.txtFooter.TextAlign = CType(resources.GetObject("txtFooter.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtFooter.Visible = CType(resources.GetObject("txtFooter.Visible"), Boolean)
        Me.txtFooter.WordWrap = CType(resources.GetObject("txtFooter.WordWrap"), Boolean)
        '
        'tbpSheet
        '
        Me.tbpSheet.AccessibleDescription = resources.GetString("tbpSheet.AccessibleDescription")
        Me.tbpSheet.AccessibleName = resources.GetString("tbpSheet.AccessibleName")
        Me.tbpSheet.Anchor = CType(resources.GetObject("tbpSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpSheet.AutoScroll = CType(resources.GetObject("tbpSheet.AutoScroll"), Boolean)
        Me.tbpSheet.AutoScrollMargin = CType(resources.GetObject("tbpSheet.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpSheet.AutoScrollMinSize = CType(resources.GetObject("tbpSheet.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpSheet.BackgroundImage = CType(resources.GetObject("tbpSheet.BackgroundImage"), System.Drawing.Image)
        Me.tbpSheet.Controls.Add(Me.PropertySheet)
        Me.tbpSheet.Dock = CType(resources.GetObject("tbpSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpSheet.Enabled = CType(resources.GetObject("tbpSheet.Enabled"), Boolean)
        Me.tbpSheet.Font = CType(resources.GetObject("tbpSheet.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.tbpSheet, resources.GetString("tbpSheet.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.tbpSheet, CType(resources.GetObject("tbpSheet.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.tbpSheet, resources.GetString("tbpSheet.HelpString"))
        Me.tbpSheet.ImageIndex = CType(resources.GetObject("tbpSheet.ImageIndex"), Integer)
        Me.tbpSheet.ImeMode = CType(resources.GetObject("tbpSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpSheet.Location = CType(resources.GetObject("tbpSheet.Location"), System.Drawing.Point)
        Me.tbpSheet.Name = "tbpSheet"
        Me.tbpSheet.RightToLeft = CType(resources.GetObject("tbpSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.tbpSheet, CType(resources.GetObject("tbpSheet.ShowHelp"), Boolean))
        Me.tbpSheet.Size = CType(resources.GetObject("tbpSheet.Size"), System.Drawing.Size)
        Me.tbpSheet.TabIndex = CType(resources.GetObject("tbpSheet.TabIndex"), Integer)
        Me.tbpSheet.Text = resources.GetString("tbpSheet.Text")
        Me.tbpSheet.ToolTipText = resources.GetString("tbpSheet.ToolTipText")
        Me.tbpSheet.Visible = CType(resources.GetObject("tbpSheet.Visible"), Boolean)
        '
        'PropertySheet
        '
        Me.PropertySheet.AccessibleDescription = resources.GetString("PropertySheet.AccessibleDescription")
        Me.PropertySheet.AccessibleName = resources.GetString("PropertySheet.AccessibleName")
        Me.PropertySheet.Anchor = CType(resources.GetObject("PropertySheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PropertySheet.BackgroundImage = CType(resources.GetObject("PropertySheet.BackgroundImage"), System.Drawing.Image)
        Me.PropertySheet.CommandsVisibleIfAvailable = True
        Me.PropertySheet.Dock = CType(resources.GetObject("PropertySheet.Dock"), System.Windows.Forms.DockStyle)
        Me.PropertySheet.Enabled = CType(resources.GetObject("PropertySheet.Enabled"), Boolean)
        Me.PropertySheet.Font = CType(resources.GetObject("PropertySheet.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.PropertySheet, resources.GetString("PropertySheet.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.PropertySheet, CType(resources.GetObject("PropertySheet.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.PropertySheet, resources.GetString("PropertySheet.HelpString"))
        Me.PropertySheet.HelpVisible = CType(resources.GetObject("PropertySheet.HelpVisible"), Boolean)
        Me.PropertySheet.ImeMode = CType(resources.GetObject("PropertySheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PropertySheet.LargeButtons = False
        Me.PropertySheet.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertySheet.Location = CType(resources.GetObject("PropertySheet.Location"), System.Drawing.Point)
        Me.PropertySheet.Name = "PropertySheet"
        Me.PropertySheet.RightToLeft = CType(resources.GetObject("PropertySheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.PropertySheet, CType(resources.GetObject("PropertySheet.ShowHelp"), Boolean))
        Me.PropertySheet.Size = CType(resources.GetObject("PropertySheet.Size"), System.Drawing.Size)
        Me.PropertySheet.TabIndex = CType(resources.GetObject("PropertySheet.TabIndex"), Integer)
        Me.PropertySheet.Text = resources.GetString("PropertySheet.Text")
        Me.PropertySheet.ToolbarVisible = False
        Me.PropertySheet.ViewBackColor = System.Drawing.SystemColors.Window
        Me.PropertySheet.ViewForeColor = System.Drawing.SystemColors.WindowText
        Me.PropertySheet.Visible = CType(resources.GetObject("PropertySheet.Visible"), Boolean)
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
        Me.tbpChart.Controls.Add(Me.GroupBox3)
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
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Controls.Add(Me.txtScaleHeight)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.txtScaleWidth)
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.GroupBox3, resources.GetString("GroupBox3.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.GroupBox3, CType(resources.GetObject("GroupBox3.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.GroupBox3, resources.GetString("GroupBox3.HelpString"))
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.GroupBox3, CType(resources.GetObject("GroupBox3.ShowHelp"), Boolean))
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
        '
        'txtScaleHeight
        '
        Me.txtScaleHeight.AccessibleDescription = resources.GetString("txtScaleHeight.AccessibleDescription")
        Me.txtScaleHeight.AccessibleName = resources.GetString("txtScaleHeight.AccessibleName")
        Me.txtScaleHeight.Anchor = CType(resources.GetObject("txtScaleHeight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtScaleHeight.AutoSize = CType(resources.GetObject("txtScaleHeight.AutoSize"), Boolean)
        Me.txtScaleHeight.BackgroundImage = CType(resources.GetObject("txtScaleHeight.BackgroundImage"), System.Drawing.Image)
        Me.txtScaleHeight.Dock = CType(resources.GetObject("txtScaleHeight.Dock"), System.Windows.Forms.DockStyle)
        Me.txtScaleHeight.Enabled = CType(resources.GetObject("txtScaleHeight.Enabled"), Boolean)
        Me.txtScaleHeight.Font = CType(resources.GetObject("txtScaleHeight.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtScaleHeight, resources.GetString("txtScaleHeight.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtScaleHeight, CType(resources.GetObject("txtScaleHeight.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtScaleHeight, resources.GetString("txtScaleHeight.HelpString"))
        Me.txtScaleHeight.ImeMode = CType(resources.GetObject("txtScaleHeight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtScaleHeight.Location = CType(resources.GetObject("txtScaleHeight.Location"), System.Drawing.Point)
        Me.txtScaleHeight.MaxLength = CType(resources.GetObject("txtScaleHeight.MaxLength"), Integer)
        Me.txtScaleHeight.Multiline = CType(resources.GetObject("txtScaleHeight.Multiline"), Boolean)
        Me.txtScaleHeight.Name = "txtScaleHeight"
        Me.txtScaleHeight.PasswordChar = CType(resources.GetObject("txtScaleHeight.PasswordChar"), Char)
        Me.txtScaleHeight.RightToLeft = CType(resources.GetObject("txtScaleHeight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtScaleHeight.ScrollBars = CType(resources.GetObject("txtScaleHeight.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtScaleHeight, CType(resources.GetObject("txtScaleHeight.ShowHelp"), Boolean))
        Me.txtScaleHeight.Size = CType(resources.GetObject("txtScaleHeight.Size"), System.Drawing.Size)
        Me.txtScaleHeight.TabIndex = CType(resources.GetObject("txtScaleHeight.TabIndex"), Integer)
        Me.txtScaleHeight.Text = resources.GetString("txtScaleHeight.Text")
        Me.txtScaleHeight.TextAlign = CType(resources.GetObject("txtScaleHeight.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtScaleHeight.Visible = CType(resources.GetObject("txtScaleHeight.Visible"), Boolean)
        Me.txtScaleHeight.WordWrap = CType(resources.GetObject("txtScaleHeight.WordWrap"), Boolean)
        '
        'RadioButton1
        '
        Me.RadioButton1.AccessibleDescription = resources.GetString("RadioButton1.AccessibleDescription")
        Me.RadioButton1.AccessibleName = resources.GetString("RadioButton1.AccessibleName")
        Me.RadioButton1.Anchor = CType(resources.GetObject("RadioButton1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.Appearance = CType(resources.GetObject("RadioButton1.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButton1.BackgroundImage = CType(resources.GetObject("RadioButton1.BackgroundImage"), System.Drawing.Image)
        Me.RadioButton1.CheckAlign = CType(resources.GetObject("RadioButton1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Dock = CType(resources.GetObject("RadioButton1.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButton1.Enabled = CType(resources.GetObject("RadioButton1.Enabled"), Boolean)
        Me.RadioButton1.FlatStyle = CType(resources.GetObject("RadioButton1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButton1.Font = CType(resources.GetObject("RadioButton1.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.RadioButton1, resources.GetString("RadioButton1.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.RadioButton1, CType(resources.GetObject("RadioButton1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.RadioButton1, resources.GetString("RadioButton1.HelpString"))
        Me.RadioButton1.Image = CType(resources.GetObject("RadioButton1.Image"), System.Drawing.Image)
        Me.RadioButton1.ImageAlign = CType(resources.GetObject("RadioButton1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton1.ImageIndex = CType(resources.GetObject("RadioButton1.ImageIndex"), Integer)
        Me.RadioButton1.ImeMode = CType(resources.GetObject("RadioButton1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButton1.Location = CType(resources.GetObject("RadioButton1.Location"), System.Drawing.Point)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RightToLeft = CType(resources.GetObject("RadioButton1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.RadioButton1, CType(resources.GetObject("RadioButton1.ShowHelp"), Boolean))
        Me.RadioButton1.Size = CType(resources.GetObject("RadioButton1.Size"), System.Drawing.Size)
        Me.RadioButton1.TabIndex = CType(resources.GetObject("RadioButton1.TabIndex"), Integer)
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = resources.GetString("RadioButton1.Text")
        Me.RadioButton1.TextAlign = CType(resources.GetObject("RadioButton1.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton1.Visible = CType(resources.GetObject("RadioButton1.Visible"), Boolean)
        '
        'RadioButton2
        '
        Me.RadioButton2.AccessibleDescription = resources.GetString("RadioButton2.AccessibleDescription")
        Me.RadioButton2.AccessibleName = resources.GetString("RadioButton2.AccessibleName")
        Me.RadioButton2.Anchor = CType(resources.GetObject("RadioButton2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2.Appearance = CType(resources.GetObject("RadioButton2.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButton2.BackgroundImage = CType(resources.GetObject("RadioButton2.BackgroundImage"), System.Drawing.Image)
        Me.RadioButton2.CheckAlign = CType(resources.GetObject("RadioButton2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton2.Dock = CType(resources.GetObject("RadioButton2.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButton2.Enabled = CType(resources.GetObject("RadioButton2.Enabled"), Boolean)
        Me.RadioButton2.FlatStyle = CType(resources.GetObject("RadioButton2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButton2.Font = CType(resources.GetObject("RadioButton2.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.RadioButton2, resources.GetString("RadioButton2.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.RadioButton2, CType(resources.GetObject("RadioButton2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.RadioButton2, resources.GetString("RadioButton2.HelpString"))
        Me.RadioButton2.Image = CType(resources.GetObject("RadioButton2.Image"), System.Drawing.Image)
        Me.RadioButton2.ImageAlign = CType(resources.GetObject("RadioButton2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton2.ImageIndex = CType(resources.GetObject("RadioButton2.ImageIndex"), Integer)
        Me.RadioButton2.ImeMode = CType(resources.GetObject("RadioButton2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButton2.Location = CType(resources.GetObject("RadioButton2.Location"), System.Drawing.Point)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.RightToLeft = CType(resources.GetObject("RadioButton2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.RadioButton2, CType(resources.GetObject("RadioButton2.ShowHelp"), Boolean))
        Me.RadioButton2.Size = CType(resources.GetObject("RadioButton2.Size"), System.Drawing.Size)
        Me.RadioButton2.TabIndex = CType(resources.GetObject("RadioButton2.TabIndex"), Integer)
        Me.RadioButton2.Text = resources.GetString("RadioButton2.Text")
        Me.RadioButton2.TextAlign = CType(resources.GetObject("RadioButton2.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton2.Visible = CType(resources.GetObject("RadioButton2.Visible"), Boolean)
        '
        'RadioButton3
        '
        Me.RadioButton3.AccessibleDescription = resources.GetString("RadioButton3.AccessibleDescription")
        Me.RadioButton3.AccessibleName = resources.GetString("RadioButton3.AccessibleName")
        Me.RadioButton3.Anchor = CType(resources.GetObject("RadioButton3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButton3.Appearance = CType(resources.GetObject("RadioButton3.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButton3.BackgroundImage = CType(resources.GetObject("RadioButton3.BackgroundImage"), System.Drawing.Image)
        Me.RadioButton3.CheckAlign = CType(resources.GetObject("RadioButton3.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton3.Dock = CType(resources.GetObject("RadioButton3.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButton3.Enabled = CType(resources.GetObject("RadioButton3.Enabled"), Boolean)
        Me.RadioButton3.FlatStyle = CType(resources.GetObject("RadioButton3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButton3.Font = CType(resources.GetObject("RadioButton3.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.RadioButton3, resources.GetString("RadioButton3.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.RadioButton3, CType(resources.GetObject("RadioButton3.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.RadioButton3, resources.GetString("RadioButton3.HelpString"))
        Me.RadioButton3.Image = CType(resources.GetObject("RadioButton3.Image"), System.Drawing.Image)
        Me.RadioButton3.ImageAlign = CType(resources.GetObject("RadioButton3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton3.ImageIndex = CType(resources.GetObject("RadioButton3.ImageIndex"), Integer)
        Me.RadioButton3.ImeMode = CType(resources.GetObject("RadioButton3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButton3.Location = CType(resources.GetObject("RadioButton3.Location"), System.Drawing.Point)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.RightToLeft = CType(resources.GetObject("RadioButton3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.RadioButton3, CType(resources.GetObject("RadioButton3.ShowHelp"), Boolean))
        Me.RadioButton3.Size = CType(resources.GetObject("RadioButton3.Size"), System.Drawing.Size)
        Me.RadioButton3.TabIndex = CType(resources.GetObject("RadioButton3.TabIndex"), Integer)
        Me.RadioButton3.Text = resources.GetString("RadioButton3.Text")
        Me.RadioButton3.TextAlign = CType(resources.GetObject("RadioButton3.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton3.Visible = CType(resources.GetObject("RadioButton3.Visible"), Boolean)
        '
        'RadioButton4
        '
        Me.RadioButton4.AccessibleDescription = resources.GetString("RadioButton4.AccessibleDescription")
        Me.RadioButton4.AccessibleName = resources.GetString("RadioButton4.AccessibleName")
        Me.RadioButton4.Anchor = CType(resources.GetObject("RadioButton4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButton4.Appearance = CType(resources.GetObject("RadioButton4.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButton4.BackgroundImage = CType(resources.GetObject("RadioButton4.BackgroundImage"), System.Drawing.Image)
        Me.RadioButton4.CheckAlign = CType(resources.GetObject("RadioButton4.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton4.Dock = CType(resources.GetObject("RadioButton4.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButton4.Enabled = CType(resources.GetObject("RadioButton4.Enabled"), Boolean)
        Me.RadioButton4.FlatStyle = CType(resources.GetObject("RadioButton4.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButton4.Font = CType(resources.GetObject("RadioButton4.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.RadioButton4, resources.GetString("RadioButton4.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.RadioButton4, CType(resources.GetObject("RadioButton4.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.RadioButton4, resources.GetString("RadioButton4.HelpString"))
        Me.RadioButton4.Image = CType(resources.GetObject("RadioButton4.Image"), System.Drawing.Image)
        Me.RadioButton4.ImageAlign = CType(resources.GetObject("RadioButton4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton4.ImageIndex = CType(resources.GetObject("RadioButton4.ImageIndex"), Integer)
        Me.RadioButton4.ImeMode = CType(resources.GetObject("RadioButton4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButton4.Location = CType(resources.GetObject("RadioButton4.Location"), System.Drawing.Point)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.RightToLeft = CType(resources.GetObject("RadioButton4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.RadioButton4, CType(resources.GetObject("RadioButton4.ShowHelp"), Boolean))
        Me.RadioButton4.Size = CType(resources.GetObject("RadioButton4.Size"), System.Drawing.Size)
        Me.RadioButton4.TabIndex = CType(resources.GetObject("RadioButton4.TabIndex"), Integer)
        Me.RadioButton4.Text = resources.GetString("RadioButton4.Text")
        Me.RadioButton4.TextAlign = CType(resources.GetObject("RadioButton4.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton4.Visible = CType(resources.GetObject("RadioButton4.Visible"), Boolean)
        '
        'RadioButton5
        '
        Me.RadioButton5.AccessibleDescription = resources.GetString("RadioButton5.AccessibleDescription")
        Me.RadioButton5.AccessibleName = resources.GetString("RadioButton5.AccessibleName")
        Me.RadioButton5.Anchor = CType(resources.GetObject("RadioButton5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButton5.Appearance = CType(resources.GetObject("RadioButton5.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButton5.BackgroundImage = CType(resources.GetObject("RadioButton5.BackgroundImage"), System.Drawing.Image)
        Me.RadioButton5.CheckAlign = CType(resources.GetObject("RadioButton5.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton5.Dock = CType(resources.GetObject("RadioButton5.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButton5.Enabled = CType(resources.GetObject("RadioButton5.Enabled"), Boolean)
        Me.RadioButton5.FlatStyle = CType(resources.GetObject("RadioButton5.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButton5.Font = CType(resources.GetObject("RadioButton5.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.RadioButton5, resources.GetString("RadioButton5.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.RadioButton5, CType(resources.GetObject("RadioButton5.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.RadioButton5, resources.GetString("RadioButton5.HelpString"))
        Me.RadioButton5.Image = CType(resources.GetObject("RadioButton5.Image"), System.Drawing.Image)
        Me.RadioButton5.ImageAlign = CType(resources.GetObject("RadioButton5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton5.ImageIndex = CType(resources.GetObject("RadioButton5.ImageIndex"), Integer)
        Me.RadioButton5.ImeMode = CType(resources.GetObject("RadioButton5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButton5.Location = CType(resources.GetObject("RadioButton5.Location"), System.Drawing.Point)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.RightToLeft = CType(resources.GetObject("RadioButton5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.RadioButton5, CType(resources.GetObject("RadioButton5.ShowHelp"), Boolean))
        Me.RadioButton5.Size = CType(resources.GetObject("RadioButton5.Size"), System.Drawing.Size)
        Me.RadioButton5.TabIndex = CType(resources.GetObject("RadioButton5.TabIndex"), Integer)
        Me.RadioButton5.Text = resources.GetString("RadioButton5.Text")
        Me.RadioButton5.TextAlign = CType(resources.GetObject("RadioButton5.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButton5.Visible = CType(resources.GetObject("RadioButton5.Visible"), Boolean)
        '
        'txtScaleWidth
        '
        Me.txtScaleWidth.AccessibleDescription = resources.GetString("txtScaleWidth.AccessibleDescription")
        Me.txtScaleWidth.AccessibleName = resources.GetString("txtScaleWidth.AccessibleName")
        Me.txtScaleWidth.Anchor = CType(resources.GetObject("txtScaleWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtScaleWidth.AutoSize = CType(resources.GetObject("txtScaleWidth.AutoSize"), Boolean)
        Me.txtScaleWidth.BackgroundImage = CType(resources.GetObject("txtScaleWidth.BackgroundImage"), System.Drawing.Image)
        Me.txtScaleWidth.Dock = CType(resources.GetObject("txtScaleWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.txtScaleWidth.Enabled = CType(resources.GetObject("txtScaleWidth.Enabled"), Boolean)
        Me.txtScaleWidth.Font = CType(resources.GetObject("txtScaleWidth.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.txtScaleWidth, resources.GetString("txtScaleWidth.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.txtScaleWidth, CType(resources.GetObject("txtScaleWidth.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.txtScaleWidth, resources.GetString("txtScaleWidth.HelpString"))
        Me.txtScaleWidth.ImeMode = CType(resources.GetObject("txtScaleWidth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtScaleWidth.Location = CType(resources.GetObject("txtScaleWidth.Location"), System.Drawing.Point)
        Me.txtScaleWidth.MaxLength = CType(resources.GetObject("txtScaleWidth.MaxLength"), Integer)
        Me.txtScaleWidth.Multiline = CType(resources.GetObject("txtScaleWidth.Multiline"), Boolean)
        Me.txtScaleWidth.Name = "txtScaleWidth"
        Me.txtScaleWidth.PasswordChar = CType(resources.GetObject("txtScaleWidth.PasswordChar"), Char)
        Me.txtScaleWidth.RightToLeft = CType(resources.GetObject("txtScaleWidth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtScaleWidth.ScrollBars = CType(resources.GetObject("txtScaleWidth.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.hpWindow.SetShowHelp(Me.txtScaleWidth, CType(resources.GetObject("txtScaleWidth.ShowHelp"), Boolean))
        Me.txtScaleWidth.Size = CType(resources.GetObject("txtScaleWidth.Size"), System.Drawing.Size)
        Me.txtScaleWidth.TabIndex = CType(resources.GetObject("txtScaleWidth.TabIndex"), Integer)
        Me.txtScaleWidth.Text = resources.GetString("txtScaleWidth.Text")
        Me.txtScaleWidth.TextAlign = CType(resources.GetObject("txtScaleWidth.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtScaleWidth.Visible = CType(resources.GetObject("txtScaleWidth.Visible"), Boolean)
        Me.txtScaleWidth.WordWrap = CType(resources.GetObject("txtScaleWidth.WordWrap"), Boolean)
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleDescription = resources.GetString("cmdPrinter.AccessibleDescription")
        Me.cmdPrinter.AccessibleName = resources.GetString("cmdPrinter.AccessibleName")
        Me.cmdPrinter.Anchor = CType(resources.GetObject("cmdPrinter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.BackgroundImage = CType(resources.GetObject("cmdPrinter.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrinter.Dock = CType(resources.GetObject("cmdPrinter.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPrinter.Enabled = CType(resources.GetObject("cmdPrinter.Enabled"), Boolean)
        Me.cmdPrinter.FlatStyle = CType(resources.GetObject("cmdPrinter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPrinter.Font = CType(resources.GetObject("cmdPrinter.Font"), System.Drawing.Font)
        Me.hpWindow.SetHelpKeyword(Me.cmdPrinter, resources.GetString("cmdPrinter.HelpKeyword"))
        Me.hpWindow.SetHelpNavigator(Me.cmdPrinter, CType(resources.GetObject("cmdPrinter.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.hpWindow.SetHelpString(Me.cmdPrinter, resources.GetString("cmdPrinter.HelpString"))
        Me.cmdPrinter.Image = CType(resources.GetObject("cmdPrinter.Image"), System.Drawing.Image)
        Me.cmdPrinter.ImageAlign = CType(resources.GetObject("cmdPrinter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPrinter.ImageIndex = CType(resources.GetObject("cmdPrinter.ImageIndex"), Integer)
        Me.cmdPrinter.ImeMode = CType(resources.GetObject("cmdPrinter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPrinter.Location = CType(resources.GetObject("cmdPrinter.Location"), System.Drawing.Point)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.RightToLeft = CType(resources.GetObject("cmdPrinter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me.cmdPrinter, CType(resources.GetObject("cmdPrinter.ShowHelp"), Boolean))
        Me.cmdPrinter.Size = CType(resources.GetObject("cmdPrinter.Size"), System.Drawing.Size)
        Me.cmdPrinter.TabIndex = CType(resources.GetObject("cmdPrinter.TabIndex"), Integer)
        Me.cmdPrinter.Text = resources.GetString("cmdPrinter.Text")
        Me.cmdPrinter.TextAlign = CType(resources.GetObject("cmdPrinter.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdPrinter.Visible = CType(resources.GetObject("cmdPrinter.Visible"), Boolean)
        '
        'frmPageSetup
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
        Me.Controls.Add(Me.cmdPrinter)
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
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
        Me.Name = "frmPageSetup"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.hpWindow.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpPage.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.tbpMargins.ResumeLayout(False)
        Me.tbpHeaderFooter.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.tbpSheet.ResumeLayout(False)
        Me.tbpChart.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub

#End Region


	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents hpWindow As System.Windows.Forms.HelpProvider
	Friend WithEvents tabOptions As System.Windows.Forms.TabControl
	Friend WithEvents tbpPage As System.Windows.Forms.TabPage
	Friend WithEvents tbpMargins As System.Windows.Forms.TabPage
	Friend WithEvents tbpSheet As System.Windows.Forms.TabPage
	Friend WithEvents tbpChart As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents rdbPortrait As System.Windows.Forms.RadioButton
	Friend WithEvents rdbLandscape As System.Windows.Forms.RadioButton
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents lblSize As System.Windows.Forms.Label
	Friend WithEvents lblSource As System.Windows.Forms.Label
	Friend WithEvents cboPaperSize As System.Windows.Forms.ComboBox
	Friend WithEvents cboPaperSource As System.Windows.Forms.ComboBox
	Friend WithEvents cmdPrinter As System.Windows.Forms.Button
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
	Friend WithEvents txtScaleHeight As System.Windows.Forms.TextBox
	Friend WithEvents txtScaleWidth As System.Windows.Forms.TextBox
    Friend WithEvents PropertyMargin As System.Windows.Forms.PropertyGrid
    Friend WithEvents PropertySheet As System.Windows.Forms.PropertyGrid
    Friend WithEvents tbpHeaderFooter As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHeader As System.Windows.Forms.TextBox
    Friend WithEvents txtFooter As System.Windows.Forms.TextBox

End Class
