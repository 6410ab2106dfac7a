Partial Class frmFileProperty
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFileProperty))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tbpGeneral = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtType = New System.Windows.Forms.TextBox()
        Me.chkReadOnly = New System.Windows.Forms.CheckBox()
        Me.picFile = New System.Windows.Forms.PictureBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblModified = New System.Windows.Forms.Label()
        Me.lblCreated = New System.Windows.Forms.Label()
        Me.lblAccessed = New System.Windows.Forms.Label()
        Me.lblAttributes = New System.Windows.Forms.Label()
        Me.chkHidden = New System.Windows.Forms.CheckBox()
        Me.chkArchive = New System.Windows.Forms.CheckBox()
        Me.chkSystem = New System.Windows.Forms.CheckBox()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.txtCreated = New System.Windows.Forms.TextBox()
        Me.txtModified = New System.Windows.Forms.TextBox()
        Me.txtAccessed = New System.Windows.Forms.TextBox()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tbpSummary = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtKeyword = New System.Windows.Forms.TextBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblKeyword = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.lblAuthor = New System.Windows.Forms.Label()
        Me.txtCategory = New System.Windows.Forms.TextBox()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.ilsProperty = New System.Windows.Forms.ImageList(Me.components)
        Me.tabOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.tbpSummary.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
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
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpGeneral)
        Me.tabOptions.Controls.Add(Me.tbpSummary)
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
        'tbpGeneral
        '
        Me.tbpGeneral.AccessibleDescription = resources.GetString("tbpGeneral.AccessibleDescription")
        Me.tbpGeneral.AccessibleName = resources.GetString("tbpGeneral.AccessibleName")
        Me.tbpGeneral.Anchor = CType(resources.GetObject("tbpGeneral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpGeneral.AutoScroll = CType(resources.GetObject("tbpGeneral.AutoScroll"), Boolean)
        Me.tbpGeneral.AutoScrollMargin = CType(resources.GetObject("tbpGeneral.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpGeneral.AutoScrollMinSize = CType(resources.GetObject("tbpGeneral.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpGeneral.BackgroundImage = CType(resources.GetObject("tbpGeneral.BackgroundImage"), System.Drawing.Image)
        Me.tbpGeneral.Controls.Add(Me.GroupBox1)
        Me.tbpGeneral.Controls.Add(Me.txtType)
        Me.tbpGeneral.Controls.Add(Me.chkReadOnly)
        Me.tbpGeneral.Controls.Add(Me.picFile)
        Me.tbpGeneral.Controls.Add(Me.lblType)
        Me.tbpGeneral.Controls.Add(Me.lblLocation)
        Me.tbpGeneral.Controls.Add(Me.lblSize)
        Me.tbpGeneral.Controls.Add(Me.lblModified)
        Me.tbpGeneral.Controls.Add(Me.lblCreated)
        Me.tbpGeneral.Controls.Add(Me.lblAccessed)
        Me.tbpGeneral.Controls.Add(Me.lblAttributes)
        Me.tbpGeneral.Controls.Add(Me.chkHidden)
        Me.tbpGeneral.Controls.Add(Me.chkArchive)
        Me.tbpGeneral.Controls.Add(Me.chkSystem)
        Me.tbpGeneral.Controls.Add(Me.txtLocation)
        Me.tbpGeneral.Controls.Add(Me.txtSize)
        Me.tbpGeneral.Controls.Add(Me.txtCreated)
        Me.tbpGeneral.Controls.Add(Me.txtModified)
        Me.tbpGeneral.Controls.Add(Me.txtAccessed)
        Me.tbpGeneral.Controls.Add(Me.txtFile)
        Me.tbpGeneral.Controls.Add(Me.GroupBox2)
        Me.tbpGeneral.Controls.Add(Me.GroupBox3)
        Me.tbpGeneral.Dock = CType(resources.GetObject("tbpGeneral.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpGeneral.Enabled = CType(resources.GetObject("tbpGeneral.Enabled"), Boolean)
        Me.tbpGeneral.Font = CType(resources.GetObject("tbpGeneral.Font"), System.Drawing.Font)
        Me.tbpGeneral.ImageIndex = CType(resources.GetObject("tbpGeneral.ImageIndex"), Integer)
        Me.tbpGeneral.ImeMode = CType(resources.GetObject("tbpGeneral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpGeneral.Location = CType(resources.GetObject("tbpGeneral.Location"), System.Drawing.Point)
        Me.tbpGeneral.Name = "tbpGeneral"
        Me.tbpGeneral.RightToLeft = CType(resources.GetObject("tbpGeneral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpGeneral.Size = CType(resources.GetObject("tbpGeneral.Size"), System.Drawing.Size)
        Me.tbpGeneral.TabIndex = CType(resources.GetObject("tbpGeneral.TabIndex"), Integer)
        Me.tbpGeneral.Text = resources.GetString("tbpGeneral.Text")
        Me.tbpGeneral.ToolTipText = resources.GetString("tbpGeneral.ToolTipText")
        Me.tbpGeneral.Visible = CType(resources.GetObject("tbpGeneral.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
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
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'txtType
        '
        Me.txtType.AccessibleDescription = resources.GetString("txtType.AccessibleDescription")
        Me.txtType.AccessibleName = resources.GetString("txtType.AccessibleName")
        Me.txtType.Anchor = CType(resources.GetObject("txtType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtType.AutoSize = CType(resources.GetObject("txtType.AutoSize"), Boolean)
        Me.txtType.BackgroundImage = CType(resources.GetObject("txtType.BackgroundImage"), System.Drawing.Image)
        Me.txtType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtType.Dock = CType(resources.GetObject("txtType.Dock"), System.Windows.Forms.DockStyle)
        Me.txtType.Enabled = CType(resources.GetObject("txtType.Enabled"), Boolean)
        Me.txtType.Font = CType(resources.GetObject("txtType.Font"), System.Drawing.Font)
        Me.txtType.ImeMode = CType(resources.GetObject("txtType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtType.Location = CType(resources.GetObject("txtType.Location"), System.Drawing.Point)
        Me.txtType.MaxLength = CType(resources.GetObject("txtType.MaxLength"), Integer)
        Me.txtType.Multiline = CType(resources.GetObject("txtType.Multiline"), Boolean)
        Me.txtType.Name = "txtType"
        Me.txtType.PasswordChar = CType(resources.GetObject("txtType.PasswordChar"), Char)
        Me.txtType.ReadOnly = True
        Me.txtType.RightToLeft = CType(resources.GetObject("txtType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtType.ScrollBars = CType(resources.GetObject("txtType.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtType.Size = CType(resources.GetObject("txtType.Size"), System.Drawing.Size)
        Me.txtType.TabIndex = CType(resources.GetObject("txtType.TabIndex"), Integer)
        Me.txtType.Text = resources.GetString("txtType.Text")
        Me.txtType.TextAlign = CType(resources.GetObject("txtType.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtType.Visible = CType(resources.GetObject("txtType.Visible"), Boolean)
        Me.txtType.WordWrap = CType(resources.GetObject("txtType.WordWrap"), Boolean)
        '
        'chkReadOnly
        '
        Me.chkReadOnly.AccessibleDescription = resources.GetString("chkReadOnly.AccessibleDescription")
        Me.chkReadOnly.AccessibleName = resources.GetString("chkReadOnly.AccessibleName")
        Me.chkReadOnly.Anchor = CType(resources.GetObject("chkReadOnly.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkReadOnly.Appearance = CType(resources.GetObject("chkReadOnly.Appearance"), System.Windows.Forms.Appearance)
        Me.chkReadOnly.BackgroundImage = CType(resources.GetObject("chkReadOnly.BackgroundImage"), System.Drawing.Image)
        Me.chkReadOnly.CheckAlign = CType(resources.GetObject("chkReadOnly.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkReadOnly.Dock = CType(resources.GetObject("chkReadOnly.Dock"), System.Windows.Forms.DockStyle)
        Me.chkReadOnly.Enabled = CType(resources.GetObject("chkReadOnly.Enabled"), Boolean)
        Me.chkReadOnly.FlatStyle = CType(resources.GetObject("chkReadOnly.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkReadOnly.Font = CType(resources.GetObject("chkReadOnly.Font"), System.Drawing.Font)
        Me.chkReadOnly.Image = CType(resources.GetObject("chkReadOnly.Image"), System.Drawing.Image)
        Me.chkReadOnly.ImageAlign = CType(resources.GetObject("chkReadOnly.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkReadOnly.ImageIndex = CType(resources.GetObject("chkReadOnly.ImageIndex"), Integer)
        Me.chkReadOnly.ImeMode = CType(resources.GetObject("chkReadOnly.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkReadOnly.Location = CType(resources.GetObject("chkReadOnly.Location"), System.Drawing.Point)
        Me.chkReadOnly.Name = "chkReadOnly"
        Me.chkReadOnly.RightToLeft = CType(resources.GetObject("chkReadOnly.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkReadOnly.Size = CType(resources.GetObject("chkReadOnly.Size"), System.Drawing.Size)
        Me.chkReadOnly.TabIndex = CType(resources.GetObject("chkReadOnly.TabIndex"), Integer)
        Me.chkReadOnly.Text = resources.GetString("chkReadOnly.Text")
        Me.chkReadOnly.TextAlign = CType(resources.GetObject("chkReadOnly.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkReadOnly.Visible = CType(resources.GetObject("chkReadOnly.Visible"), Boolean)
        '
        'picFile
        '
        Me.picFile.AccessibleDescription = resources.GetString("picFile.AccessibleDescription")
        Me.picFile.AccessibleName = resources.GetString("picFile.AccessibleName")
        Me.picFile.Anchor = CType(resources.GetObject("picFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.picFile.BackgroundImage = CType(resources.GetObject("picFile.BackgroundImage"), System.Drawing.Image)
        Me.picFile.Dock = CType(resources.GetObject("picFile.Dock"), System.Windows.Forms.DockStyle)
        Me.picFile.Enabled = CType(resources.GetObject("picFile.Enabled"), Boolean)
        Me.picFile.Font = CType(resources.GetObject("picFile.Font"), System.Drawing.Font)
        Me.picFile.Image = CType(resources.GetObject("picFile.Image"), System.Drawing.Image)
        Me.picFile.ImeMode = CType(resources.GetObject("picFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.picFile.Location = CType(resources.GetObject("picFile.Location"), System.Drawing.Point)
        Me.picFile.Name = "picFile"
        Me.picFile.RightToLeft = CType(resources.GetObject("picFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.picFile.Size = CType(resources.GetObject("picFile.Size"), System.Drawing.Size)
        Me.picFile.SizeMode = CType(resources.GetObject("picFile.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.picFile.TabIndex = CType(resources.GetObject("picFile.TabIndex"), Integer)
        Me.picFile.TabStop = False
        Me.picFile.Text = resources.GetString("picFile.Text")
        Me.picFile.Visible = CType(resources.GetObject("picFile.Visible"), Boolean)
        '
        'lblType
        '
        Me.lblType.AccessibleDescription = resources.GetString("lblType.AccessibleDescription")
        Me.lblType.AccessibleName = resources.GetString("lblType.AccessibleName")
        Me.lblType.Anchor = CType(resources.GetObject("lblType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblType.AutoSize = CType(resources.GetObject("lblType.AutoSize"), Boolean)
        Me.lblType.Dock = CType(resources.GetObject("lblType.Dock"), System.Windows.Forms.DockStyle)
        Me.lblType.Enabled = CType(resources.GetObject("lblType.Enabled"), Boolean)
        Me.lblType.Font = CType(resources.GetObject("lblType.Font"), System.Drawing.Font)
        Me.lblType.Image = CType(resources.GetObject("lblType.Image"), System.Drawing.Image)
        Me.lblType.ImageAlign = CType(resources.GetObject("lblType.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblType.ImageIndex = CType(resources.GetObject("lblType.ImageIndex"), Integer)
        Me.lblType.ImeMode = CType(resources.GetObject("lblType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblType.Location = CType(resources.GetObject("lblType.Location"), System.Drawing.Point)
        Me.lblType.Name = "lblType"
        Me.lblType.RightToLeft = CType(resources.GetObject("lblType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblType.Size = CType(resources.GetObject("lblType.Size"), System.Drawing.Size)
        Me.lblType.TabIndex = CType(resources.GetObject("lblType.TabIndex"), Integer)
        Me.lblType.Text = resources.GetString("lblType.Text")
        Me.lblType.TextAlign = CType(resources.GetObject("lblType.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblType.Visible = CType(resources.GetObject("lblType.Visible"), Boolean)
        '
        'lblLocation
        '
        Me.lblLocation.AccessibleDescription = resources.GetString("lblLocation.AccessibleDescription")
        Me.lblLocation.AccessibleName = resources.GetString("lblLocation.AccessibleName")
        Me.lblLocation.Anchor = CType(resources.GetObject("lblLocation.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLocation.AutoSize = CType(resources.GetObject("lblLocation.AutoSize"), Boolean)
        Me.lblLocation.Dock = CType(resources.GetObject("lblLocation.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLocation.Enabled = CType(resources.GetObject("lblLocation.Enabled"), Boolean)
        Me.lblLocation.Font = CType(resources.GetObject("lblLocation.Font"), System.Drawing.Font)
        Me.lblLocation.Image = CType(resources.GetObject("lblLocation.Image"), System.Drawing.Image)
        Me.lblLocation.ImageAlign = CType(resources.GetObject("lblLocation.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLocation.ImageIndex = CType(resources.GetObject("lblLocation.ImageIndex"), Integer)
        Me.lblLocation.ImeMode = CType(resources.GetObject("lblLocation.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"), System.Drawing.Point)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.RightToLeft = CType(resources.GetObject("lblLocation.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLocation.Size = CType(resources.GetObject("lblLocation.Size"), System.Drawing.Size)
        Me.lblLocation.TabIndex = CType(resources.GetObject("lblLocation.TabIndex"), Integer)
        Me.lblLocation.Text = resources.GetString("lblLocation.Text")
        Me.lblLocation.TextAlign = CType(resources.GetObject("lblLocation.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLocation.Visible = CType(resources.GetObject("lblLocation.Visible"), Boolean)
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
        Me.lblSize.Image = CType(resources.GetObject("lblSize.Image"), System.Drawing.Image)
        Me.lblSize.ImageAlign = CType(resources.GetObject("lblSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize.ImageIndex = CType(resources.GetObject("lblSize.ImageIndex"), Integer)
        Me.lblSize.ImeMode = CType(resources.GetObject("lblSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize.Location = CType(resources.GetObject("lblSize.Location"), System.Drawing.Point)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.RightToLeft = CType(resources.GetObject("lblSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize.Size = CType(resources.GetObject("lblSize.Size"), System.Drawing.Size)
        Me.lblSize.TabIndex = CType(resources.GetObject("lblSize.TabIndex"), Integer)
        Me.lblSize.Text = resources.GetString("lblSize.Text")
        Me.lblSize.TextAlign = CType(resources.GetObject("lblSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSize.Visible = CType(resources.GetObject("lblSize.Visible"), Boolean)
        '
        'lblModified
        '
        Me.lblModified.AccessibleDescription = resources.GetString("lblModified.AccessibleDescription")
        Me.lblModified.AccessibleName = resources.GetString("lblModified.AccessibleName")
        Me.lblModified.Anchor = CType(resources.GetObject("lblModified.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblModified.AutoSize = CType(resources.GetObject("lblModified.AutoSize"), Boolean)
        Me.lblModified.Dock = CType(resources.GetObject("lblModified.Dock"), System.Windows.Forms.DockStyle)
        Me.lblModified.Enabled = CType(resources.GetObject("lblModified.Enabled"), Boolean)
        Me.lblModified.Font = CType(resources.GetObject("lblModified.Font"), System.Drawing.Font)
        Me.lblModified.Image = CType(resources.GetObject("lblModified.Image"), System.Drawing.Image)
        Me.lblModified.ImageAlign = CType(resources.GetObject("lblModified.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblModified.ImageIndex = CType(resources.GetObject("lblModified.ImageIndex"), Integer)
        Me.lblModified.ImeMode = CType(resources.GetObject("lblModified.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblModified.Location = CType(resources.GetObject("lblModified.Location"), System.Drawing.Point)
        Me.lblModified.Name = "lblModified"
        Me.lblModified.RightToLeft = CType(resources.GetObject("lblModified.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblModified.Size = CType(resources.GetObject("lblModified.Size"), System.Drawing.Size)
        Me.lblModified.TabIndex = CType(resources.GetObject("lblModified.TabIndex"), Integer)
        Me.lblModified.Text = resources.GetString("lblModified.Text")
        Me.lblModified.TextAlign = CType(resources.GetObject("lblModified.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblModified.Visible = CType(resources.GetObject("lblModified.Visible"), Boolean)
        '
        'lblCreated
        '
        Me.lblCreated.AccessibleDescription = resources.GetString("lblCreated.AccessibleDescription")
        Me.lblCreated.AccessibleName = resources.GetString("lblCreated.AccessibleName")
        Me.lblCreated.Anchor = CType(resources.GetObject("lblCreated.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCreated.AutoSize = CType(resources.GetObject("lblCreated.AutoSize"), Boolean)
        Me.lblCreated.Dock = CType(resources.GetObject("lblCreated.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCreated.Enabled = CType(resources.GetObject("lblCreated.Enabled"), Boolean)
        Me.lblCreated.Font = CType(resources.GetObject("lblCreated.Font"), System.Drawing.Font)
        Me.lblCreated.Image = CType(resources.GetObject("lblCreated.Image"), System.Drawing.Image)
        Me.lblCreated.ImageAlign = CType(resources.GetObject("lblCreated.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCreated.ImageIndex = CType(resources.GetObject("lblCreated.ImageIndex"), Integer)
        Me.lblCreated.ImeMode = CType(resources.GetObject("lblCreated.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCreated.Location = CType(resources.GetObject("lblCreated.Location"), System.Drawing.Point)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.RightToLeft = CType(resources.GetObject("lblCreated.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCreated.Size = CType(resources.GetObject("lblCreated.Size"), System.Drawing.Size)
        Me.lblCreated.TabIndex = CType(resources.GetObject("lblCreated.TabIndex"), Integer)
        Me.lblCreated.Text = resources.GetString("lblCreated.Text")
        Me.lblCreated.TextAlign = CType(resources.GetObject("lblCreated.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCreated.Visible = CType(resources.GetObject("lblCreated.Visible"), Boolean)
        '
        'lblAccessed
        '
        Me.lblAccessed.AccessibleDescription = resources.GetString("lblAccessed.AccessibleDescription")
        Me.lblAccessed.AccessibleName = resources.GetString("lblAccessed.AccessibleName")
        Me.lblAccessed.Anchor = CType(resources.GetObject("lblAccessed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAccessed.AutoSize = CType(resources.GetObject("lblAccessed.AutoSize"), Boolean)
        Me.lblAccessed.Dock = CType(resources.GetObject("lblAccessed.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAccessed.Enabled = CType(resources.GetObject("lblAccessed.Enabled"), Boolean)
        Me.lblAccessed.Font = CType(resources.GetObject("lblAccessed.Font"), System.Drawing.Font)
        Me.lblAccessed.Image = CType(resources.GetObject("lblAccessed.Image"), System.Drawing.Image)
        Me.lblAccessed.ImageAlign = CType(resources.GetObject("lblAccessed.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAccessed.ImageIndex = CType(resources.GetObject("lblAccessed.ImageIndex"), Integer)
        Me.lblAccessed.ImeMode = CType(resources.GetObject("lblAccessed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAccessed.Location = CType(resources.GetObject("lblAccessed.Location"), System.Drawing.Point)
        Me.lblAccessed.Name = "lblAccessed"
        Me.lblAccessed.RightToLeft = CType(resources.GetObject("lblAccessed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAccessed.Size = CType(resources.GetObject("lblAccessed.Size"), System.Drawing.Size)
        Me.lblAccessed.TabIndex = CType(resources.GetObject("lblAccessed.TabIndex"), Integer)
        Me.lblAccessed.Text = resources.GetString("lblAccessed.Text")
        Me.lblAccessed.TextAlign = CType(resources.GetObject("lblAccessed.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAccessed.Visible = CType(resources.GetObject("lblAccessed.Visible"), Boolean)
        '
        'lblAttributes
        '
        Me.lblAttributes.AccessibleDescription = resources.GetString("lblAttributes.AccessibleDescription")
        Me.lblAttributes.AccessibleName = resources.GetString("lblAttributes.AccessibleName")
        Me.lblAttributes.Anchor = CType(resources.GetObject("lblAttributes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAttributes.AutoSize = CType(resources.GetObject("lblAttributes.AutoSize"), Boolean)
        Me.lblAttributes.Dock = CType(resources.GetObject("lblAttributes.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAttributes.Enabled = CType(resources.GetObject("lblAttributes.Enabled"), Boolean)
        Me.lblAttributes.Font = CType(resources.GetObject("lblAttributes.Font"), System.Drawing.Font)
        Me.lblAttributes.Image = CType(resources.GetObject("lblAttributes.Image"), System.Drawing.Image)
        Me.lblAttributes.ImageAlign = CType(resources.GetObject("lblAttributes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAttributes.ImageIndex = CType(resources.GetObject("lblAttributes.ImageIndex"), Integer)
        Me.lblAttributes.ImeMode = CType(resources.GetObject("lblAttributes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAttributes.Location = CType(resources.GetObject("lblAttributes.Location"), System.Drawing.Point)
        Me.lblAttributes.Name = "lblAttributes"
        Me.lblAttributes.RightToLeft = CType(resources.GetObject("lblAttributes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAttributes.Size = CType(resources.GetObject("lblAttributes.Size"), System.Drawing.Size)
        Me.lblAttributes.TabIndex = CType(resources.GetObject("lblAttributes.TabIndex"), Integer)
        Me.lblAttributes.Text = resources.GetString("lblAttributes.Text")
        Me.lblAttributes.TextAlign = CType(resources.GetObject("lblAttributes.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAttributes.Visible = CType(resources.GetObject("lblAttributes.Visible"), Boolean)
        '
        'chkHidden
        '
        Me.chkHidden.AccessibleDescription = resources.GetString("chkHidden.AccessibleDescription")
        Me.chkHidden.AccessibleName = resources.GetString("chkHidden.AccessibleName")
        Me.chkHidden.Anchor = CType(resources.GetObject("chkHidden.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHidden.Appearance = CType(resources.GetObject("chkHidden.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHidden.BackgroundImage = CType(resources.GetObject("chkHidden.BackgroundImage"), System.Drawing.Image)
        Me.chkHidden.CheckAlign = CType(resources.GetObject("chkHidden.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Dock = CType(resources.GetObject("chkHidden.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHidden.Enabled = CType(resources.GetObject("chkHidden.Enabled"), Boolean)
        Me.chkHidden.FlatStyle = CType(resources.GetObject("chkHidden.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHidden.Font = CType(resources.GetObject("chkHidden.Font"), System.Drawing.Font)
        Me.chkHidden.Image = CType(resources.GetObject("chkHidden.Image"), System.Drawing.Image)
        Me.chkHidden.ImageAlign = CType(resources.GetObject("chkHidden.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.ImageIndex = CType(resources.GetObject("chkHidden.ImageIndex"), Integer)
        Me.chkHidden.ImeMode = CType(resources.GetObject("chkHidden.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHidden.Location = CType(resources.GetObject("chkHidden.Location"), System.Drawing.Point)
        Me.chkHidden.Name = "chkHidden"
        Me.chkHidden.RightToLeft = CType(resources.GetObject("chkHidden.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHidden.Size = CType(resources.GetObject("chkHidden.Size"), System.Drawing.Size)
        Me.chkHidden.TabIndex = CType(resources.GetObject("chkHidden.TabIndex"), Integer)
        Me.chkHidden.Text = resources.GetString("chkHidden.Text")
        Me.chkHidden.TextAlign = CType(resources.GetObject("chkHidden.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Visible = CType(resources.GetObject("chkHidden.Visible"), Boolean)
        '
        'chkArchive
        '
        Me.chkArchive.AccessibleDescription = resources.GetString("chkArchive.AccessibleDescription")
        Me.chkArchive.AccessibleName = resources.GetString("chkArchive.AccessibleName")
        Me.chkArchive.Anchor = CType(resources.GetObject("chkArchive.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkArchive.Appearance = CType(resources.GetObject("chkArchive.Appearance"), System.Windows.Forms.Appearance)
        Me.chkArchive.BackgroundImage = CType(resources.GetObject("chkArchive.BackgroundImage"), System.Drawing.Image)
        Me.chkArchive.CheckAlign = CType(resources.GetObject("chkArchive.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkArchive.Dock = CType(resources.GetObject("chkArchive.Dock"), System.Windows.Forms.DockStyle)
        Me.chkArchive.Enabled = CType(resources.GetObject("chkArchive.Enabled"), Boolean)
        Me.chkArchive.FlatStyle = CType(resources.GetObject("chkArchive.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkArchive.Font = CType(resources.GetObject("chkArchive.Font"), System.Drawing.Font)
        Me.chkArchive.Image = CType(resources.GetObject("chkArchive.Image"), System.Drawing.Image)
        Me.chkArchive.ImageAlign = CType(resources.GetObject("chkArchive.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkArchive.ImageIndex = CType(resources.GetObject("chkArchive.ImageIndex"), Integer)
        Me.chkArchive.ImeMode = CType(resources.GetObject("chkArchive.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkArchive.Location = CType(resources.GetObject("chkArchive.Location"), System.Drawing.Point)
        Me.chkArchive.Name = "chkArchive"
        Me.chkArchive.RightToLeft = CType(resources.GetObject("chkArchive.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkArchive.Size = CType(resources.GetObject("chkArchive.Size"), System.Drawing.Size)
        Me.chkArchive.TabIndex = CType(resources.GetObject("chkArchive.TabIndex"), Integer)
        Me.chkArchive.Text = resources.GetString("chkArchive.Text")
        Me.chkArchive.TextAlign = CType(resources.GetObject("chkArchive.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkArchive.Visible = CType(resources.GetObject("chkArchive.Visible"), Boolean)
        '
        'chkSystem
        '
        Me.chkSystem.AccessibleDescription = resources.GetString("chkSystem.AccessibleDescription")
        Me.chkSystem.AccessibleName = resources.GetString("chkSystem.AccessibleName")
        Me.chkSystem.Anchor = CType(resources.GetObject("chkSystem.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSystem.Appearance = CType(resources.GetObject("chkSystem.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSystem.BackgroundImage = CType(resources.GetObject("chkSystem.BackgroundImage"), System.Drawing.Image)
        Me.chkSystem.CheckAlign = CType(resources.GetObject("chkSystem.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSystem.Dock = CType(resources.GetObject("chkSystem.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSystem.Enabled = CType(resources.GetObject("chkSystem.Enabled"), Boolean)
        Me.chkSystem.FlatStyle = CType(resources.GetObject("chkSystem.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSystem.Font = CType(resources.GetObject("chkSystem.Font"), System.Drawing.Font)
        Me.chkSystem.Image = CType(resources.GetObject("chkSystem.Image"), System.Drawing.Image)
        Me.chkSystem.ImageAlign = CType(resources.GetObject("chkSystem.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSystem.ImageIndex = CType(resources.GetObject("chkSystem.ImageIndex"), Integer)
        Me.chkSystem.ImeMode = CType(resources.GetObject("chkSystem.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSystem.Location = CType(resources.GetObject("chkSystem.Location"), System.Drawing.Point)
        Me.chkSystem.Name = "chkSystem"
        Me.chkSystem.RightToLeft = CType(resources.GetObject("chkSystem.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSystem.Size = CType(resources.GetObject("chkSystem.Size"), System.Drawing.Size)
        Me.chkSystem.TabIndex = CType(resources.GetObject("chkSystem.TabIndex"), Integer)
        Me.chkSystem.Text = resources.GetString("chkSystem.Text")
        Me.chkSystem.TextAlign = CType(resources.GetObject("chkSystem.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSystem.Visible = CType(resources.GetObject("chkSystem.Visible"), Boolean)
        '
        'txtLocation
        '
        Me.txtLocation.AccessibleDescription = resources.GetString("txtLocation.AccessibleDescription")
        Me.txtLocation.AccessibleName = resources.GetString("txtLocation.AccessibleName")
        Me.txtLocation.Anchor = CType(resources.GetObject("txtLocation.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtLocation.AutoSize = CType(resources.GetObject("txtLocation.AutoSize"), Boolean)
        Me.txtLocation.BackgroundImage = CType(resources.GetObject("txtLocation.BackgroundImage"), System.Drawing.Image)
        Me.txtLocation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocation.Dock = CType(resources.GetObject("txtLocation.Dock"), System.Windows.Forms.DockStyle)
        Me.txtLocation.Enabled = CType(resources.GetObject("txtLocation.Enabled"), Boolean)
        Me.txtLocation.Font = CType(resources.GetObject("txtLocation.Font"), System.Drawing.Font)
        Me.txtLocation.ImeMode = CType(resources.GetObject("txtLocation.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtLocation.Location = CType(resources.GetObject("txtLocation.Location"), System.Drawing.Point)
        Me.txtLocation.MaxLength = CType(resources.GetObject("txtLocation.MaxLength"), Integer)
        Me.txtLocation.Multiline = CType(resources.GetObject("txtLocation.Multiline"), Boolean)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.PasswordChar = CType(resources.GetObject("txtLocation.PasswordChar"), Char)
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.RightToLeft = CType(resources.GetObject("txtLocation.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtLocation.ScrollBars = CType(resources.GetObject("txtLocation.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtLocation.Size = CType(resources.GetObject("txtLocation.Size"), System.Drawing.Size)
        Me.txtLocation.TabIndex = CType(resources.GetObject("txtLocation.TabIndex"), Integer)
        Me.txtLocation.Text = resources.GetString("txtLocation.Text")
        Me.txtLocation.TextAlign = CType(resources.GetObject("txtLocation.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtLocation.Visible = CType(resources.GetObject("txtLocation.Visible"), Boolean)
        Me.txtLocation.WordWrap = CType(resources.GetObject("txtLocation.WordWrap"), Boolean)
        '
        'txtSize
        '
        Me.txtSize.AccessibleDescription = resources.GetString("txtSize.AccessibleDescription")
        Me.txtSize.AccessibleName = resources.GetString("txtSize.AccessibleName")
        Me.txtSize.Anchor = CType(resources.GetObject("txtSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSize.AutoSize = CType(resources.GetObject("txtSize.AutoSize"), Boolean)
        Me.txtSize.BackgroundImage = CType(resources.GetObject("txtSize.BackgroundImage"), System.Drawing.Image)
        Me.txtSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSize.Dock = CType(resources.GetObject("txtSize.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSize.Enabled = CType(resources.GetObject("txtSize.Enabled"), Boolean)
        Me.txtSize.Font = CType(resources.GetObject("txtSize.Font"), System.Drawing.Font)
        Me.txtSize.ImeMode = CType(resources.GetObject("txtSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSize.Location = CType(resources.GetObject("txtSize.Location"), System.Drawing.Point)
        Me.txtSize.MaxLength = CType(resources.GetObject("txtSize.MaxLength"), Integer)
        Me.txtSize.Multiline = CType(resources.GetObject("txtSize.Multiline"), Boolean)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.PasswordChar = CType(resources.GetObject("txtSize.PasswordChar"), Char)
        Me.txtSize.ReadOnly = True
        Me.txtSize.RightToLeft = CType(resources.GetObject("txtSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSize.ScrollBars = CType(resources.GetObject("txtSize.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSize.Size = CType(resources.GetObject("txtSize.Size"), System.Drawing.Size)
        Me.txtSize.TabIndex = CType(resources.GetObject("txtSize.TabIndex"), Integer)
        Me.txtSize.Text = resources.GetString("txtSize.Text")
        Me.txtSize.TextAlign = CType(resources.GetObject("txtSize.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSize.Visible = CType(resources.GetObject("txtSize.Visible"), Boolean)
        Me.txtSize.WordWrap = CType(resources.GetObject("txtSize.WordWrap"), Boolean)
        '
        'txtCreated
        '
        Me.txtCreated.AccessibleDescription = resources.GetString("txtCreated.AccessibleDescription")
        Me.txtCreated.AccessibleName = resources.GetString("txtCreated.AccessibleName")
        Me.txtCreated.Anchor = CType(resources.GetObject("txtCreated.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCreated.AutoSize = CType(resources.GetObject("txtCreated.AutoSize"), Boolean)
        Me.txtCreated.BackgroundImage = CType(resources.GetObject("txtCreated.BackgroundImage"), System.Drawing.Image)
        Me.txtCreated.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCreated.Dock = CType(resources.GetObject("txtCreated.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCreated.Enabled = CType(resources.GetObject("txtCreated.Enabled"), Boolean)
        Me.txtCreated.Font = CType(resources.GetObject("txtCreated.Font"), System.Drawing.Font)
        Me.txtCreated.ImeMode = CType(resources.GetObject("txtCreated.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCreated.Location = CType(resources.GetObject("txtCreated.Location"), System.Drawing.Point)
        Me.txtCreated.MaxLength = CType(resources.GetObject("txtCreated.MaxLength"), Integer)
        Me.txtCreated.Multiline = CType(resources.GetObject("txtCreated.Multiline"), Boolean)
        Me.txtCreated.Name = "txtCreated"
        Me.txtCreated.PasswordChar = CType(resources.GetObject("txtCreated.PasswordChar"), Char)
        Me.txtCreated.ReadOnly = True
        Me.txtCreated.RightToLeft = CType(resources.GetObject("txtCreated.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCreated.ScrollBars = CType(resources.GetObject("txtCreated.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCreated.Size = CType(resources.GetObject("txtCreated.Size"), System.Drawing.Size)
        Me.txtCreated.TabIndex = CType(resources.GetObject("txtCreated.TabIndex"), Integer)
        Me.txtCreated.Text = resources.GetString("txtCreated.Text")
        Me.txtCreated.TextAlign = CType(resources.GetObject("txtCreated.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCreated.Visible = CType(resources.GetObject("txtCreated.Visible"), Boolean)
        Me.txtCreated.WordWrap = CType(resources.GetObject("txtCreated.WordWrap"), Boolean)
        '
        'txtModified
        '
        Me.txtModified.AccessibleDescription = resources.GetString("txtModified.AccessibleDescription")
        Me.txtModified.AccessibleName = resources.GetString("txtModified.AccessibleName")
        Me.txtModified.Anchor = CType(resources.GetObject("txtModified.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtModified.AutoSize = CType(resources.GetObject("txtModified.AutoSize"), Boolean)
        Me.txtModified.BackgroundImage = CType(resources.GetObject("txtModified.BackgroundImage"), System.Drawing.Image)
        Me.txtModified.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtModified.Dock = CType(resources.GetObject("txtModified.Dock"), System.Windows.Forms.DockStyle)
        Me.txtModified.Enabled = CType(resources.GetObject("txtModified.Enabled"), Boolean)
        Me.txtModified.Font = CType(resources.GetObject("txtModified.Font"), System.Drawing.Font)
        Me.txtModified.ImeMode = CType(resources.GetObject("txtModified.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtModified.Location = CType(resources.GetObject("txtModified.Location"), System.Drawing.Point)
        Me.txtModified.MaxLength = CType(resources.GetObject("txtModified.MaxLength"), Integer)
        Me.txtModified.Multiline = CType(resources.GetObject("txtModified.Multiline"), Boolean)
        Me.txtModified.Name = "txtModified"
        Me.txtModified.PasswordChar = CType(resources.GetObject("txtModified.PasswordChar"), Char)
        Me.txtModified.ReadOnly = True
        Me.txtModified.RightToLeft = CType(resources.GetObject("txtModified.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtModified.ScrollBars = CType(resources.GetObject("txtModified.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtModified.Size = CType(resources.GetObject("txtModified.Size"), System.Drawing.Size)
        Me.txtModified.TabIndex = CType(resources.GetObject("txtModified.TabIndex"), Integer)
        Me.txtModified.Text = resources.GetString("txtModified.Text")
        Me.txtModified.TextAlign = CType(resources.GetObject("txtModified.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtModified.Visible = CType(resources.GetObject("txtModified.Visible"), Boolean)
        Me.txtModified.WordWrap = CType(resources.GetObject("txtModified.WordWrap"), Boolean)
        '
        'txtAccessed
        '
        Me.txtAccessed.AccessibleDescription = resources.GetString("txtAccessed.AccessibleDescription")
        Me.txtAccessed.AccessibleName = resources.GetString("txtAccessed.AccessibleName")
        Me.txtAccessed.Anchor = CType(resources.GetObject("txtAccessed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtAccessed.AutoSize = CType(resources.GetObject("txtAccessed.AutoSize"), Boolean)
        Me.txtAccessed.BackgroundImage = CType(resources.GetObject("txtAccessed.BackgroundImage"), System.Drawing.Image)
        Me.txtAccessed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAccessed.Dock = CType(resources.GetObject("txtAccessed.Dock"), System.Windows.Forms.DockStyle)
        Me.txtAccessed.Enabled = CType(resources.GetObject("txtAccessed.Enabled"), Boolean)
        Me.txtAccessed.Font = CType(resources.GetObject("txtAccessed.Font"), System.Drawing.Font)
        Me.txtAccessed.ImeMode = CType(resources.GetObject("txtAccessed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtAccessed.Location = CType(resources.GetObject("txtAccessed.Location"), System.Drawing.Point)
        Me.txtAccessed.MaxLength = CType(resources.GetObject("txtAccessed.MaxLength"), Integer)
        Me.txtAccessed.Multiline = CType(resources.GetObject("txtAccessed.Multiline"), Boolean)
        Me.txtAccessed.Name = "txtAccessed"
        Me.txtAccessed.PasswordChar = CType(resources.GetObject("txtAccessed.PasswordChar"), Char)
        Me.txtAccessed.ReadOnly = True
        Me.txtAccessed.RightToLeft = CType(resources.GetObject("txtAccessed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtAccessed.ScrollBars = CType(resources.GetObject("txtAccessed.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtAccessed.Size = CType(resources.GetObject("txtAccessed.Size"), System.Drawing.Size)
        Me.txtAccessed.TabIndex = CType(resources.GetObject("txtAccessed.TabIndex"), Integer)
        Me.txtAccessed.Text = resources.GetString("txtAccessed.Text")
        Me.txtAccessed.TextAlign = CType(resources.GetObject("txtAccessed.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtAccessed.Visible = CType(resources.GetObject("txtAccessed.Visible"), Boolean)
        Me.txtAccessed.WordWrap = CType(resources.GetObject("txtAccessed.WordWrap"), Boolean)
        '
        'txtFile
        '
        Me.txtFile.AccessibleDescription = resources.GetString("txtFile.AccessibleDescription")
        Me.txtFile.AccessibleName = resources.GetString("txtFile.AccessibleName")
        Me.txtFile.Anchor = CType(resources.GetObject("txtFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtFile.AutoSize = CType(resources.GetObject("txtFile.AutoSize"), Boolean)
        Me.txtFile.BackgroundImage = CType(resources.GetObject("txtFile.BackgroundImage"), System.Drawing.Image)
        Me.txtFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFile.Dock = CType(resources.GetObject("txtFile.Dock"), System.Windows.Forms.DockStyle)
        Me.txtFile.Enabled = CType(resources.GetObject("txtFile.Enabled"), Boolean)
        Me.txtFile.Font = CType(resources.GetObject("txtFile.Font"), System.Drawing.Font)
        Me.txtFile.ImeMode = CType(resources.GetObject("txtFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtFile.Location = CType(resources.GetObject("txtFile.Location"), System.Drawing.Point)
        Me.txtFile.MaxLength = CType(resources.GetObject("txtFile.MaxLength"), Integer)
        Me.txtFile.Multiline = CType(resources.GetObject("txtFile.Multiline"), Boolean)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.PasswordChar = CType(resources.GetObject("txtFile.PasswordChar"), Char)
        Me.txtFile.ReadOnly = True
        Me.txtFile.RightToLeft = CType(resources.GetObject("txtFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtFile.ScrollBars = CType(resources.GetObject("txtFile.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtFile.Size = CType(resources.GetObject("txtFile.Size"), System.Drawing.Size)
        Me.txtFile.TabIndex = CType(resources.GetObject("txtFile.TabIndex"), Integer)
        Me.txtFile.Text = resources.GetString("txtFile.Text")
        Me.txtFile.TextAlign = CType(resources.GetObject("txtFile.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtFile.Visible = CType(resources.GetObject("txtFile.Visible"), Boolean)
        Me.txtFile.WordWrap = CType(resources.GetObject("txtFile.WordWrap"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
        '
        'tbpSummary
        '
        Me.tbpSummary.AccessibleDescription = resources.GetString("tbpSummary.AccessibleDescription")
        Me.tbpSummary.AccessibleName = resources.GetString("tbpSummary.AccessibleName")
        Me.tbpSummary.Anchor = CType(resources.GetObject("tbpSummary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpSummary.AutoScroll = CType(resources.GetObject("tbpSummary.AutoScroll"), Boolean)
        Me.tbpSummary.AutoScrollMargin = CType(resources.GetObject("tbpSummary.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpSummary.AutoScrollMinSize = CType(resources.GetObject("tbpSummary.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpSummary.BackgroundImage = CType(resources.GetObject("tbpSummary.BackgroundImage"), System.Drawing.Image)
        Me.tbpSummary.Controls.Add(Me.GroupBox4)
        Me.tbpSummary.Controls.Add(Me.txtKeyword)
        Me.tbpSummary.Controls.Add(Me.txtSubject)
        Me.tbpSummary.Controls.Add(Me.lblKeyword)
        Me.tbpSummary.Controls.Add(Me.lblSubject)
        Me.tbpSummary.Controls.Add(Me.txtComment)
        Me.tbpSummary.Controls.Add(Me.txtTitle)
        Me.tbpSummary.Controls.Add(Me.txtAuthor)
        Me.tbpSummary.Controls.Add(Me.lblAuthor)
        Me.tbpSummary.Controls.Add(Me.txtCategory)
        Me.tbpSummary.Controls.Add(Me.lblCategory)
        Me.tbpSummary.Controls.Add(Me.lblComment)
        Me.tbpSummary.Controls.Add(Me.lblTitle)
        Me.tbpSummary.Dock = CType(resources.GetObject("tbpSummary.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpSummary.Enabled = CType(resources.GetObject("tbpSummary.Enabled"), Boolean)
        Me.tbpSummary.Font = CType(resources.GetObject("tbpSummary.Font"), System.Drawing.Font)
        Me.tbpSummary.ImageIndex = CType(resources.GetObject("tbpSummary.ImageIndex"), Integer)
        Me.tbpSummary.ImeMode = CType(resources.GetObject("tbpSummary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpSummary.Location = CType(resources.GetObject("tbpSummary.Location"), System.Drawing.Point)
        Me.tbpSummary.Name = "tbpSummary"
        Me.tbpSummary.RightToLeft = CType(resources.GetObject("tbpSummary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpSummary.Size = CType(resources.GetObject("tbpSummary.Size"), System.Drawing.Size)
        Me.tbpSummary.TabIndex = CType(resources.GetObject("tbpSummary.TabIndex"), Integer)
        Me.tbpSummary.Text = resources.GetString("tbpSummary.Text")
        Me.tbpSummary.ToolTipText = resources.GetString("tbpSummary.ToolTipText")
        Me.tbpSummary.Visible = CType(resources.GetObject("tbpSummary.Visible"), Boolean)
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = resources.GetString("GroupBox4.AccessibleDescription")
        Me.GroupBox4.AccessibleName = resources.GetString("GroupBox4.AccessibleName")
        Me.GroupBox4.Anchor = CType(resources.GetObject("GroupBox4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackgroundImage = CType(resources.GetObject("GroupBox4.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox4.Dock = CType(resources.GetObject("GroupBox4.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox4.Enabled = CType(resources.GetObject("GroupBox4.Enabled"), Boolean)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = CType(resources.GetObject("GroupBox4.Font"), System.Drawing.Font)
        Me.GroupBox4.ImeMode = CType(resources.GetObject("GroupBox4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox4.Location = CType(resources.GetObject("GroupBox4.Location"), System.Drawing.Point)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = CType(resources.GetObject("GroupBox4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox4.Size = CType(resources.GetObject("GroupBox4.Size"), System.Drawing.Size)
        Me.GroupBox4.TabIndex = CType(resources.GetObject("GroupBox4.TabIndex"), Integer)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = resources.GetString("GroupBox4.Text")
        Me.GroupBox4.Visible = CType(resources.GetObject("GroupBox4.Visible"), Boolean)
        '
        'txtKeyword
        '
        Me.txtKeyword.AccessibleDescription = resources.GetString("txtKeyword.AccessibleDescription")
        Me.txtKeyword.AccessibleName = resources.GetString("txtKeyword.AccessibleName")
        Me.txtKeyword.Anchor = CType(resources.GetObject("txtKeyword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtKeyword.AutoSize = CType(resources.GetObject("txtKeyword.AutoSize"), Boolean)
        Me.txtKeyword.BackgroundImage = CType(resources.GetObject("txtKeyword.BackgroundImage"), System.Drawing.Image)
        Me.txtKeyword.Dock = CType(resources.GetObject("txtKeyword.Dock"), System.Windows.Forms.DockStyle)
        Me.txtKeyword.Enabled = CType(resources.GetObject("txtKeyword.Enabled"), Boolean)
        Me.txtKeyword.Font = CType(resources.GetObject("txtKeyword.Font"), System.Drawing.Font)
        Me.txtKeyword.ImeMode = CType(resources.GetObject("txtKeyword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtKeyword.Location = CType(resources.GetObject("txtKeyword.Location"), System.Drawing.Point)
        Me.txtKeyword.MaxLength = CType(resources.GetObject("txtKeyword.MaxLength"), Integer)
        Me.txtKeyword.Multiline = CType(resources.GetObject("txtKeyword.Multiline"), Boolean)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.PasswordChar = CType(resources.GetObject("txtKeyword.PasswordChar"), Char)
        Me.txtKeyword.RightToLeft = CType(resources.GetObject("txtKeyword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtKeyword.ScrollBars = CType(resources.GetObject("txtKeyword.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtKeyword.Size = CType(resources.GetObject("txtKeyword.Size"), System.Drawing.Size)
        Me.txtKeyword.TabIndex = CType(resources.GetObject("txtKeyword.TabIndex"), Integer)
        Me.txtKeyword.Text = resources.GetString("txtKeyword.Text")
        Me.txtKeyword.TextAlign = CType(resources.GetObject("txtKeyword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtKeyword.Visible = CType(resources.GetObject("txtKeyword.Visible"), Boolean)
        Me.txtKeyword.WordWrap = CType(resources.GetObject("txtKeyword.WordWrap"), Boolean)
        '
        'txtSubject
        '
        Me.txtSubject.AccessibleDescription = resources.GetString("txtSubject.AccessibleDescription")
        Me.txtSubject.AccessibleName = resources.GetString("txtSubject.AccessibleName")
        Me.txtSubject.Anchor = CType(resources.GetObject("txtSubject.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.AutoSize = CType(resources.GetObject("txtSubject.AutoSize"), Boolean)
        Me.txtSubject.BackgroundImage = CType(resources.GetObject("txtSubject.BackgroundImage"), System.Drawing.Image)
        Me.txtSubject.Dock = CType(resources.GetObject("txtSubject.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSubject.Enabled = CType(resources.GetObject("txtSubject.Enabled"), Boolean)
        Me.txtSubject.Font = CType(resources.GetObject("txtSubject.Font"), System.Drawing.Font)
        Me.txtSubject.ImeMode = CType(resources.GetObject("txtSubject.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSubject.Location = CType(resources.GetObject("txtSubject.Location"), System.Drawing.Point)
        Me.txtSubject.MaxLength = CType(resources.GetObject("txtSubject.MaxLength"), Integer)
        Me.txtSubject.Multiline = CType(resources.GetObject("txtSubject.Multiline"), Boolean)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.PasswordChar = CType(resources.GetObject("txtSubject.PasswordChar"), Char)
        Me.txtSubject.RightToLeft = CType(resources.GetObject("txtSubject.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSubject.ScrollBars = CType(resources.GetObject("txtSubject.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSubject.Size = CType(resources.GetObject("txtSubject.Size"), System.Drawing.Size)
        Me.txtSubject.TabIndex = CType(resources.GetObject("txtSubject.TabIndex"), Integer)
        Me.txtSubject.Text = resources.GetString("txtSubject.Text")
        Me.txtSubject.TextAlign = CType(resources.GetObject("txtSubject.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSubject.Visible = CType(resources.GetObject("txtSubject.Visible"), Boolean)
        Me.txtSubject.WordWrap = CType(resources.GetObject("txtSubject.WordWrap"), Boolean)
        '
        'lblKeyword
        '
        Me.lblKeyword.AccessibleDescription = resources.GetString("lblKeyword.AccessibleDescription")
        Me.lblKeyword.AccessibleName = resources.GetString("lblKeyword.AccessibleName")
        Me.lblKeyword.Anchor = CType(resources.GetObject("lblKeyword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblKeyword.AutoSize = CType(resources.GetObject("lblKeyword.AutoSize"), Boolean)
        Me.lblKeyword.Dock = CType(resources.GetObject("lblKeyword.Dock"), System.Windows.Forms.DockStyle)
        Me.lblKeyword.Enabled = CType(resources.GetObject("lblKeyword.Enabled"), Boolean)
        Me.lblKeyword.Font = CType(resources.GetObject("lblKeyword.Font"), System.Drawing.Font)
        Me.lblKeyword.Image = CType(resources.GetObject("lblKeyword.Image"), System.Drawing.Image)
        Me.lblKeyword.ImageAlign = CType(resources.GetObject("lblKeyword.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblKeyword.ImageIndex = CType(resources.GetObject("lblKeyword.ImageIndex"), Integer)
        Me.lblKeyword.ImeMode = CType(resources.GetObject("lblKeyword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblKeyword.Location = CType(resources.GetObject("lblKeyword.Location"), System.Drawing.Point)
        Me.lblKeyword.Name = "lblKeyword"
        Me.lblKeyword.RightToLeft = CType(resources.GetObject("lblKeyword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblKeyword.Size = CType(resources.GetObject("lblKeyword.Size"), System.Drawing.Size)
        Me.lblKeyword.TabIndex = CType(resources.GetObject("lblKeyword.TabIndex"), Integer)
        Me.lblKeyword.Text = resources.GetString("lblKeyword.Text")
        Me.lblKeyword.TextAlign = CType(resources.GetObject("lblKeyword.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblKeyword.Visible = CType(resources.GetObject("lblKeyword.Visible"), Boolean)
        '
        'lblSubject
        '
        Me.lblSubject.AccessibleDescription = resources.GetString("lblSubject.AccessibleDescription")
        Me.lblSubject.AccessibleName = resources.GetString("lblSubject.AccessibleName")
        Me.lblSubject.Anchor = CType(resources.GetObject("lblSubject.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSubject.AutoSize = CType(resources.GetObject("lblSubject.AutoSize"), Boolean)
        Me.lblSubject.Dock = CType(resources.GetObject("lblSubject.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSubject.Enabled = CType(resources.GetObject("lblSubject.Enabled"), Boolean)
        Me.lblSubject.Font = CType(resources.GetObject("lblSubject.Font"), System.Drawing.Font)
        Me.lblSubject.Image = CType(resources.GetObject("lblSubject.Image"), System.Drawing.Image)
        Me.lblSubject.ImageAlign = CType(resources.GetObject("lblSubject.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSubject.ImageIndex = CType(resources.GetObject("lblSubject.ImageIndex"), Integer)
        Me.lblSubject.ImeMode = CType(resources.GetObject("lblSubject.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSubject.Location = CType(resources.GetObject("lblSubject.Location"), System.Drawing.Point)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.RightToLeft = CType(resources.GetObject("lblSubject.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSubject.Size = CType(resources.GetObject("lblSubject.Size"), System.Drawing.Size)
        Me.lblSubject.TabIndex = CType(resources.GetObject("lblSubject.TabIndex"), Integer)
        Me.lblSubject.Text = resources.GetString("lblSubject.Text")
        Me.lblSubject.TextAlign = CType(resources.GetObject("lblSubject.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSubject.Visible = CType(resources.GetObject("lblSubject.Visible"), Boolean)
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
        Me.lblTitle.Image = CType(resources.GetObject("lblTitle.Image"), System.Drawing.Image)
        Me.lblTitle.ImageAlign = CType(resources.GetObject("lblTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.ImageIndex = CType(resources.GetObject("lblTitle.ImageIndex"), Integer)
        Me.lblTitle.ImeMode = CType(resources.GetObject("lblTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.Point)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = CType(resources.GetObject("lblTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitle.Size = CType(resources.GetObject("lblTitle.Size"), System.Drawing.Size)
        Me.lblTitle.TabIndex = CType(resources.GetObject("lblTitle.TabIndex"), Integer)
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = CType(resources.GetObject("lblTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.Visible = CType(resources.GetObject("lblTitle.Visible"), Boolean)
        '
        'txtComment
        '
        Me.txtComment.AccessibleDescription = resources.GetString("txtComment.AccessibleDescription")
        Me.txtComment.AccessibleName = resources.GetString("txtComment.AccessibleName")
        Me.txtComment.Anchor = CType(resources.GetObject("txtComment.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtComment.AutoSize = CType(resources.GetObject("txtComment.AutoSize"), Boolean)
        Me.txtComment.BackgroundImage = CType(resources.GetObject("txtComment.BackgroundImage"), System.Drawing.Image)
        Me.txtComment.Dock = CType(resources.GetObject("txtComment.Dock"), System.Windows.Forms.DockStyle)
        Me.txtComment.Enabled = CType(resources.GetObject("txtComment.Enabled"), Boolean)
        Me.txtComment.Font = CType(resources.GetObject("txtComment.Font"), System.Drawing.Font)
        Me.txtComment.ImeMode = CType(resources.GetObject("txtComment.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtComment.Location = CType(resources.GetObject("txtComment.Location"), System.Drawing.Point)
        Me.txtComment.MaxLength = CType(resources.GetObject("txtComment.MaxLength"), Integer)
        Me.txtComment.Multiline = CType(resources.GetObject("txtComment.Multiline"), Boolean)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.PasswordChar = CType(resources.GetObject("txtComment.PasswordChar"), Char)
        Me.txtComment.RightToLeft = CType(resources.GetObject("txtComment.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtComment.ScrollBars = CType(resources.GetObject("txtComment.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtComment.Size = CType(resources.GetObject("txtComment.Size"), System.Drawing.Size)
        Me.txtComment.TabIndex = CType(resources.GetObject("txtComment.TabIndex"), Integer)
        Me.txtComment.Text = resources.GetString("txtComment.Text")
        Me.txtComment.TextAlign = CType(resources.GetObject("txtComment.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtComment.Visible = CType(resources.GetObject("txtComment.Visible"), Boolean)
        Me.txtComment.WordWrap = CType(resources.GetObject("txtComment.WordWrap"), Boolean)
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
        Me.txtTitle.ImeMode = CType(resources.GetObject("txtTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtTitle.Location = CType(resources.GetObject("txtTitle.Location"), System.Drawing.Point)
        Me.txtTitle.MaxLength = CType(resources.GetObject("txtTitle.MaxLength"), Integer)
        Me.txtTitle.Multiline = CType(resources.GetObject("txtTitle.Multiline"), Boolean)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.PasswordChar = CType(resources.GetObject("txtTitle.PasswordChar"), Char)
        Me.txtTitle.RightToLeft = CType(resources.GetObject("txtTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtTitle.ScrollBars = CType(resources.GetObject("txtTitle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtTitle.Size = CType(resources.GetObject("txtTitle.Size"), System.Drawing.Size)
        Me.txtTitle.TabIndex = CType(resources.GetObject("txtTitle.TabIndex"), Integer)
        Me.txtTitle.Text = resources.GetString("txtTitle.Text")
        Me.txtTitle.TextAlign = CType(resources.GetObject("txtTitle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtTitle.Visible = CType(resources.GetObject("txtTitle.Visible"), Boolean)
        Me.txtTitle.WordWrap = CType(resources.GetObject("txtTitle.WordWrap"), Boolean)
        '
        'txtAuthor
        '
        Me.txtAuthor.AccessibleDescription = resources.GetString("txtAuthor.AccessibleDescription")
        Me.txtAuthor.AccessibleName = resources.GetString("txtAuthor.AccessibleName")
        Me.txtAuthor.Anchor = CType(resources.GetObject("txtAuthor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtAuthor.AutoSize = CType(resources.GetObject("txtAuthor.AutoSize"), Boolean)
        Me.txtAuthor.BackgroundImage = CType(resources.GetObject("txtAuthor.BackgroundImage"), System.Drawing.Image)
        Me.txtAuthor.Dock = CType(resources.GetObject("txtAuthor.Dock"), System.Windows.Forms.DockStyle)
        Me.txtAuthor.Enabled = CType(resources.GetObject("txtAuthor.Enabled"), Boolean)
        Me.txtAuthor.Font = CType(resources.GetObject("txtAuthor.Font"), System.Drawing.Font)
        Me.txtAuthor.ImeMode = CType(resources.GetObject("txtAuthor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtAuthor.Location = CType(resources.GetObject("txtAuthor.Location"), System.Drawing.Point)
        Me.txtAuthor.MaxLength = CType(resources.GetObject("txtAuthor.MaxLength"), Integer)
        Me.txtAuthor.Multiline = CType(resources.GetObject("txtAuthor.Multiline"), Boolean)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.PasswordChar = CType(resources.GetObject("txtAuthor.PasswordChar"), Char)
        Me.txtAuthor.RightToLeft = CType(resources.GetObject("txtAuthor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtAuthor.ScrollBars = CType(resources.GetObject("txtAuthor.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtAuthor.Size = CType(resources.GetObject("txtAuthor.Size"), System.Drawing.Size)
        Me.txtAuthor.TabIndex = CType(resources.GetObject("txtAuthor.TabIndex"), Integer)
        Me.txtAuthor.Text = resources.GetString("txtAuthor.Text")
        Me.txtAuthor.TextAlign = CType(resources.GetObject("txtAuthor.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtAuthor.Visible = CType(resources.GetObject("txtAuthor.Visible"), Boolean)
        Me.txtAuthor.WordWrap = CType(resources.GetObject("txtAuthor.WordWrap"), Boolean)
        '
        'lblAuthor
        '
        Me.lblAuthor.AccessibleDescription = resources.GetString("lblAuthor.AccessibleDescription")
        Me.lblAuthor.AccessibleName = resources.GetString("lblAuthor.AccessibleName")
        Me.lblAuthor.Anchor = CType(resources.GetObject("lblAuthor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAuthor.AutoSize = CType(resources.GetObject("lblAuthor.AutoSize"), Boolean)
        Me.lblAuthor.Dock = CType(resources.GetObject("lblAuthor.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAuthor.Enabled = CType(resources.GetObject("lblAuthor.Enabled"), Boolean)
        Me.lblAuthor.Font = CType(resources.GetObject("lblAuthor.Font"), System.Drawing.Font)
        Me.lblAuthor.Image = CType(resources.GetObject("lblAuthor.Image"), System.Drawing.Image)
        Me.lblAuthor.ImageAlign = CType(resources.GetObject("lblAuthor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAuthor.ImageIndex = CType(resources.GetObject("lblAuthor.ImageIndex"), Integer)
        Me.lblAuthor.ImeMode = CType(resources.GetObject("lblAuthor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAuthor.Location = CType(resources.GetObject("lblAuthor.Location"), System.Drawing.Point)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.RightToLeft = CType(resources.GetObject("lblAuthor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAuthor.Size = CType(resources.GetObject("lblAuthor.Size"), System.Drawing.Size)
        Me.lblAuthor.TabIndex = CType(resources.GetObject("lblAuthor.TabIndex"), Integer)
        Me.lblAuthor.Text = resources.GetString("lblAuthor.Text")
        Me.lblAuthor.TextAlign = CType(resources.GetObject("lblAuthor.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAuthor.Visible = CType(resources.GetObject("lblAuthor.Visible"), Boolean)
        '
        'txtCategory
        '
        Me.txtCategory.AccessibleDescription = resources.GetString("txtCategory.AccessibleDescription")
        Me.txtCategory.AccessibleName = resources.GetString("txtCategory.AccessibleName")
        Me.txtCategory.Anchor = CType(resources.GetObject("txtCategory.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCategory.AutoSize = CType(resources.GetObject("txtCategory.AutoSize"), Boolean)
        Me.txtCategory.BackgroundImage = CType(resources.GetObject("txtCategory.BackgroundImage"), System.Drawing.Image)
        Me.txtCategory.Dock = CType(resources.GetObject("txtCategory.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCategory.Enabled = CType(resources.GetObject("txtCategory.Enabled"), Boolean)
        Me.txtCategory.Font = CType(resources.GetObject("txtCategory.Font"), System.Drawing.Font)
        Me.txtCategory.ImeMode = CType(resources.GetObject("txtCategory.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCategory.Location = CType(resources.GetObject("txtCategory.Location"), System.Drawing.Point)
        Me.txtCategory.MaxLength = CType(resources.GetObject("txtCategory.MaxLength"), Integer)
        Me.txtCategory.Multiline = CType(resources.GetObject("txtCategory.Multiline"), Boolean)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.PasswordChar = CType(resources.GetObject("txtCategory.PasswordChar"), Char)
        Me.txtCategory.RightToLeft = CType(resources.GetObject("txtCategory.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCategory.ScrollBars = CType(resources.GetObject("txtCategory.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCategory.Size = CType(resources.GetObject("txtCategory.Size"), System.Drawing.Size)
        Me.txtCategory.TabIndex = CType(resources.GetObject("txtCategory.TabIndex"), Integer)
        Me.txtCategory.Text = resources.GetString("txtCategory.Text")
        Me.txtCategory.TextAlign = CType(resources.GetObject("txtCategory.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCategory.Visible = CType(resources.GetObject("txtCategory.Visible"), Boolean)
        Me.txtCategory.WordWrap = CType(resources.GetObject("txtCategory.WordWrap"), Boolean)
        '
        'lblCategory
        '
        Me.lblCategory.AccessibleDescription = resources.GetString("lblCategory.AccessibleDescription")
        Me.lblCategory.AccessibleName = resources.GetString("lblCategory.AccessibleName")
        Me.lblCategory.Anchor = CType(resources.GetObject("lblCategory.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCategory.AutoSize = CType(resources.GetObject("lblCategory.AutoSize"), Boolean)
        Me.lblCategory.Dock = CType(resources.GetObject("lblCategory.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCategory.Enabled = CType(resources.GetObject("lblCategory.Enabled"), Boolean)
        Me.lblCategory.Font = CType(resources.GetObject("lblCategory.Font"), System.Drawing.Font)
        Me.lblCategory.Image = CType(resources.GetObject("lblCategory.Image"), System.Drawing.Image)
        Me.lblCategory.ImageAlign = CType(resources.GetObject("lblCategory.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCategory.ImageIndex = CType(resources.GetObject("lblCategory.ImageIndex"), Integer)
        Me.lblCategory.ImeMode = CType(resources.GetObject("lblCategory.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCategory.Location = CType(resources.GetObject("lblCategory.Location"), System.Drawing.Point)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.RightToLeft = CType(resources.GetObject("lblCategory.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCategory.Size = CType(resources.GetObject("lblCategory.Size"), System.Drawing.Size)
        Me.lblCategory.TabIndex = CType(resources.GetObject("lblCategory.TabIndex"), Integer)
        Me.lblCategory.Text = resources.GetString("lblCategory.Text")
        Me.lblCategory.TextAlign = CType(resources.GetObject("lblCategory.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCategory.Visible = CType(resources.GetObject("lblCategory.Visible"), Boolean)
        '
        'lblComment
        '
        Me.lblComment.AccessibleDescription = resources.GetString("lblComment.AccessibleDescription")
        Me.lblComment.AccessibleName = resources.GetString("lblComment.AccessibleName")
        Me.lblComment.Anchor = CType(resources.GetObject("lblComment.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblComment.AutoSize = CType(resources.GetObject("lblComment.AutoSize"), Boolean)
        Me.lblComment.Dock = CType(resources.GetObject("lblComment.Dock"), System.Windows.Forms.DockStyle)
        Me.lblComment.Enabled = CType(resources.GetObject("lblComment.Enabled"), Boolean)
        Me.lblComment.Font = CType(resources.GetObject("lblComment.Font"), System.Drawing.Font)
        Me.lblComment.Image = CType(resources.GetObject("lblComment.Image"), System.Drawing.Image)
        Me.lblComment.ImageAlign = CType(resources.GetObject("lblComment.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblComment.ImageIndex = CType(resources.GetObject("lblComment.ImageIndex"), Integer)
        Me.lblComment.ImeMode = CType(resources.GetObject("lblComment.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblComment.Location = CType(resources.GetObject("lblComment.Location"), System.Drawing.Point)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.RightToLeft = CType(resources.GetObject("lblComment.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblComment.Size = CType(resources.GetObject("lblComment.Size"), System.Drawing.Size)
        Me.lblComment.TabIndex = CType(resources.GetObject("lblComment.TabIndex"), Integer)
        Me.lblComment.Text = resources.GetString("lblComment.Text")
        Me.lblComment.TextAlign = CType(resources.GetObject("lblComment.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblComment.Visible = CType(resources.GetObject("lblComment.Visible"), Boolean)
        '
        'ilsProperty
        '
        Me.ilsProperty.ImageSize = CType(resources.GetObject("ilsProperty.ImageSize"), System.Drawing.Size)
        Me.ilsProperty.ImageStream = CType(resources.GetObject("ilsProperty.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsProperty.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmFileProperty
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
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmFileProperty"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpGeneral.ResumeLayout(False)
        Me.tbpSummary.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpSummary As System.Windows.Forms.TabPage
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblKeyword As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents txtCategory As System.Windows.Forms.TextBox
    Friend WithEvents picFile As System.Windows.Forms.PictureBox
    Friend WithEvents chkReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chkArchive As System.Windows.Forms.CheckBox
    Friend WithEvents chkSystem As System.Windows.Forms.CheckBox
    Friend WithEvents ilsProperty As System.Windows.Forms.ImageList
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents txtCreated As System.Windows.Forms.TextBox
    Friend WithEvents txtModified As System.Windows.Forms.TextBox
    Friend WithEvents txtAccessed As System.Windows.Forms.TextBox
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblModified As System.Windows.Forms.Label
    Friend WithEvents lblCreated As System.Windows.Forms.Label
    Friend WithEvents lblAccessed As System.Windows.Forms.Label
    Friend WithEvents lblAttributes As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label

End Class
