Option Strict Off
Option Explicit On 

Partial Class frmSessionProperty
#Region "Windows Form Designer generated code "
	Inherits System.Windows.Forms.Form
	'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents tabOptions As System.Windows.Forms.TabControl
	Friend WithEvents tbpExplorer As System.Windows.Forms.TabPage
	Friend WithEvents tbpRightPane As System.Windows.Forms.TabPage
	Friend WithEvents txtComment As System.Windows.Forms.TextBox
	Friend WithEvents lblTitle As System.Windows.Forms.Label
	Friend WithEvents lblSubject As System.Windows.Forms.Label
	Friend WithEvents lblKeyword As System.Windows.Forms.Label
	Friend WithEvents lblComment As System.Windows.Forms.Label
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
	Friend WithEvents txtSubject As System.Windows.Forms.TextBox
	Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents gpbView As System.Windows.Forms.GroupBox
	Friend WithEvents chkShowRightPane As System.Windows.Forms.CheckBox
	Friend WithEvents lstDetail As System.Windows.Forms.CheckedListBox
	Friend WithEvents rdbViewListDetail As System.Windows.Forms.RadioButton
	Friend WithEvents rdbViewListIcon As System.Windows.Forms.RadioButton
	Friend WithEvents rdbViewSmallIcon As System.Windows.Forms.RadioButton
	Friend WithEvents rdbViewLargeIcon As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSessionProperty))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpExplorer = New System.Windows.Forms.TabPage
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblKeyword = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.tbpRightPane = New System.Windows.Forms.TabPage
        Me.gpbView = New System.Windows.Forms.GroupBox
        Me.lstDetail = New System.Windows.Forms.CheckedListBox
        Me.rdbViewListDetail = New System.Windows.Forms.RadioButton
        Me.rdbViewListIcon = New System.Windows.Forms.RadioButton
        Me.rdbViewSmallIcon = New System.Windows.Forms.RadioButton
        Me.rdbViewLargeIcon = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkShowRightPane = New System.Windows.Forms.CheckBox
        Me.tabOptions.SuspendLayout()
        Me.tbpExplorer.SuspendLayout()
        Me.tbpRightPane.SuspendLayout()
        Me.gpbView.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpExplorer)
        Me.tabOptions.Controls.Add(Me.tbpRightPane)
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
        'tbpExplorer
        '
        Me.tbpExplorer.AccessibleDescription = resources.GetString("tbpExplorer.AccessibleDescription")
        Me.tbpExplorer.AccessibleName = resources.GetString("tbpExplorer.AccessibleName")
        Me.tbpExplorer.Anchor = CType(resources.GetObject("tbpExplorer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpExplorer.AutoScroll = CType(resources.GetObject("tbpExplorer.AutoScroll"), Boolean)
        Me.tbpExplorer.AutoScrollMargin = CType(resources.GetObject("tbpExplorer.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpExplorer.AutoScrollMinSize = CType(resources.GetObject("tbpExplorer.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpExplorer.BackgroundImage = CType(resources.GetObject("tbpExplorer.BackgroundImage"), System.Drawing.Image)
        Me.tbpExplorer.Controls.Add(Me.txtKeyword)
        Me.tbpExplorer.Controls.Add(Me.txtSubject)
        Me.tbpExplorer.Controls.Add(Me.lblComment)
        Me.tbpExplorer.Controls.Add(Me.lblKeyword)
        Me.tbpExplorer.Controls.Add(Me.lblSubject)
        Me.tbpExplorer.Controls.Add(Me.lblTitle)
        Me.tbpExplorer.Controls.Add(Me.txtComment)
        Me.tbpExplorer.Controls.Add(Me.txtTitle)
        Me.tbpExplorer.Dock = CType(resources.GetObject("tbpExplorer.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpExplorer.Enabled = CType(resources.GetObject("tbpExplorer.Enabled"), Boolean)
        Me.tbpExplorer.Font = CType(resources.GetObject("tbpExplorer.Font"), System.Drawing.Font)
        Me.tbpExplorer.ImageIndex = CType(resources.GetObject("tbpExplorer.ImageIndex"), Integer)
        Me.tbpExplorer.ImeMode = CType(resources.GetObject("tbpExplorer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpExplorer.Location = CType(resources.GetObject("tbpExplorer.Location"), System.Drawing.Point)
        Me.tbpExplorer.Name = "tbpExplorer"
        Me.tbpExplorer.RightToLeft = CType(resources.GetObject("tbpExplorer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpExplorer.Size = CType(resources.GetObject("tbpExplorer.Size"), System.Drawing.Size)
        Me.tbpExplorer.TabIndex = CType(resources.GetObject("tbpExplorer.TabIndex"), Integer)
        Me.tbpExplorer.Text = resources.GetString("tbpExplorer.Text")
        Me.tbpExplorer.ToolTipText = resources.GetString("tbpExplorer.ToolTipText")
        Me.tbpExplorer.Visible = CType(resources.GetObject("tbpExplorer.Visible"), Boolean)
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
        'tbpRightPane
        '
        Me.tbpRightPane.AccessibleDescription = resources.GetString("tbpRightPane.AccessibleDescription")
        Me.tbpRightPane.AccessibleName = resources.GetString("tbpRightPane.AccessibleName")
        Me.tbpRightPane.Anchor = CType(resources.GetObject("tbpRightPane.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpRightPane.AutoScroll = CType(resources.GetObject("tbpRightPane.AutoScroll"), Boolean)
        Me.tbpRightPane.AutoScrollMargin = CType(resources.GetObject("tbpRightPane.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpRightPane.AutoScrollMinSize = CType(resources.GetObject("tbpRightPane.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpRightPane.BackgroundImage = CType(resources.GetObject("tbpRightPane.BackgroundImage"), System.Drawing.Image)
        Me.tbpRightPane.Controls.Add(Me.gpbView)
        Me.tbpRightPane.Controls.Add(Me.GroupBox2)
        Me.tbpRightPane.Dock = CType(resources.GetObject("tbpRightPane.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpRightPane.Enabled = CType(resources.GetObject("tbpRightPane.Enabled"), Boolean)
        Me.tbpRightPane.Font = CType(resources.GetObject("tbpRightPane.Font"), System.Drawing.Font)
        Me.tbpRightPane.ImageIndex = CType(resources.GetObject("tbpRightPane.ImageIndex"), Integer)
        Me.tbpRightPane.ImeMode = CType(resources.GetObject("tbpRightPane.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpRightPane.Location = CType(resources.GetObject("tbpRightPane.Location"), System.Drawing.Point)
        Me.tbpRightPane.Name = "tbpRightPane"
        Me.tbpRightPane.RightToLeft = CType(resources.GetObject("tbpRightPane.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpRightPane.Size = CType(resources.GetObject("tbpRightPane.Size"), System.Drawing.Size)
        Me.tbpRightPane.TabIndex = CType(resources.GetObject("tbpRightPane.TabIndex"), Integer)
        Me.tbpRightPane.Text = resources.GetString("tbpRightPane.Text")
        Me.tbpRightPane.ToolTipText = resources.GetString("tbpRightPane.ToolTipText")
        Me.tbpRightPane.Visible = CType(resources.GetObject("tbpRightPane.Visible"), Boolean)
        '
        'gpbView
        '
        Me.gpbView.AccessibleDescription = resources.GetString("gpbView.AccessibleDescription")
        Me.gpbView.AccessibleName = resources.GetString("gpbView.AccessibleName")
        Me.gpbView.Anchor = CType(resources.GetObject("gpbView.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gpbView.BackgroundImage = CType(resources.GetObject("gpbView.BackgroundImage"), System.Drawing.Image)
        Me.gpbView.Controls.Add(Me.lstDetail)
        Me.gpbView.Controls.Add(Me.rdbViewListDetail)
        Me.gpbView.Controls.Add(Me.rdbViewListIcon)
        Me.gpbView.Controls.Add(Me.rdbViewSmallIcon)
        Me.gpbView.Controls.Add(Me.rdbViewLargeIcon)
        Me.gpbView.Dock = CType(resources.GetObject("gpbView.Dock"), System.Windows.Forms.DockStyle)
        Me.gpbView.Enabled = CType(resources.GetObject("gpbView.Enabled"), Boolean)
        Me.gpbView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gpbView.Font = CType(resources.GetObject("gpbView.Font"), System.Drawing.Font)
        Me.gpbView.ImeMode = CType(resources.GetObject("gpbView.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gpbView.Location = CType(resources.GetObject("gpbView.Location"), System.Drawing.Point)
        Me.gpbView.Name = "gpbView"
        Me.gpbView.RightToLeft = CType(resources.GetObject("gpbView.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gpbView.Size = CType(resources.GetObject("gpbView.Size"), System.Drawing.Size)
        Me.gpbView.TabIndex = CType(resources.GetObject("gpbView.TabIndex"), Integer)
        Me.gpbView.TabStop = False
        Me.gpbView.Text = resources.GetString("gpbView.Text")
        Me.gpbView.Visible = CType(resources.GetObject("gpbView.Visible"), Boolean)
        '
        'lstDetail
        '
        Me.lstDetail.AccessibleDescription = resources.GetString("lstDetail.AccessibleDescription")
        Me.lstDetail.AccessibleName = resources.GetString("lstDetail.AccessibleName")
        Me.lstDetail.Anchor = CType(resources.GetObject("lstDetail.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstDetail.BackgroundImage = CType(resources.GetObject("lstDetail.BackgroundImage"), System.Drawing.Image)
        Me.lstDetail.CheckOnClick = True
        Me.lstDetail.ColumnWidth = CType(resources.GetObject("lstDetail.ColumnWidth"), Integer)
        Me.lstDetail.Dock = CType(resources.GetObject("lstDetail.Dock"), System.Windows.Forms.DockStyle)
        Me.lstDetail.Enabled = CType(resources.GetObject("lstDetail.Enabled"), Boolean)
        Me.lstDetail.Font = CType(resources.GetObject("lstDetail.Font"), System.Drawing.Font)
        Me.lstDetail.HorizontalExtent = CType(resources.GetObject("lstDetail.HorizontalExtent"), Integer)
        Me.lstDetail.HorizontalScrollbar = CType(resources.GetObject("lstDetail.HorizontalScrollbar"), Boolean)
        Me.lstDetail.ImeMode = CType(resources.GetObject("lstDetail.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstDetail.IntegralHeight = CType(resources.GetObject("lstDetail.IntegralHeight"), Boolean)
        Me.lstDetail.Items.AddRange(New Object() {resources.GetString("lstDetail.Items"), resources.GetString("lstDetail.Items1"), resources.GetString("lstDetail.Items2"), resources.GetString("lstDetail.Items3"), resources.GetString("lstDetail.Items4"), resources.GetString("lstDetail.Items5"), resources.GetString("lstDetail.Items6"), resources.GetString("lstDetail.Items7"), resources.GetString("lstDetail.Items8"), resources.GetString("lstDetail.Items9"), resources.GetString("lstDetail.Items10"), resources.GetString("lstDetail.Items11")})
        Me.lstDetail.Location = CType(resources.GetObject("lstDetail.Location"), System.Drawing.Point)
        Me.lstDetail.Name = "lstDetail"
        Me.lstDetail.RightToLeft = CType(resources.GetObject("lstDetail.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstDetail.ScrollAlwaysVisible = CType(resources.GetObject("lstDetail.ScrollAlwaysVisible"), Boolean)
        Me.lstDetail.Size = CType(resources.GetObject("lstDetail.Size"), System.Drawing.Size)
        Me.lstDetail.TabIndex = CType(resources.GetObject("lstDetail.TabIndex"), Integer)
        Me.lstDetail.Visible = CType(resources.GetObject("lstDetail.Visible"), Boolean)
        '
        'rdbViewListDetail
        '
        Me.rdbViewListDetail.AccessibleDescription = resources.GetString("rdbViewListDetail.AccessibleDescription")
        Me.rdbViewListDetail.AccessibleName = resources.GetString("rdbViewListDetail.AccessibleName")
        Me.rdbViewListDetail.Anchor = CType(resources.GetObject("rdbViewListDetail.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbViewListDetail.Appearance = CType(resources.GetObject("rdbViewListDetail.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbViewListDetail.BackgroundImage = CType(resources.GetObject("rdbViewListDetail.BackgroundImage"), System.Drawing.Image)
        Me.rdbViewListDetail.CheckAlign = CType(resources.GetObject("rdbViewListDetail.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewListDetail.Checked = True
        Me.rdbViewListDetail.Dock = CType(resources.GetObject("rdbViewListDetail.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbViewListDetail.Enabled = CType(resources.GetObject("rdbViewListDetail.Enabled"), Boolean)
        Me.rdbViewListDetail.FlatStyle = CType(resources.GetObject("rdbViewListDetail.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbViewListDetail.Font = CType(resources.GetObject("rdbViewListDetail.Font"), System.Drawing.Font)
        Me.rdbViewListDetail.Image = CType(resources.GetObject("rdbViewListDetail.Image"), System.Drawing.Image)
        Me.rdbViewListDetail.ImageAlign = CType(resources.GetObject("rdbViewListDetail.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewListDetail.ImageIndex = CType(resources.GetObject("rdbViewListDetail.ImageIndex"), Integer)
        Me.rdbViewListDetail.ImeMode = CType(resources.GetObject("rdbViewListDetail.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbViewListDetail.Location = CType(resources.GetObject("rdbViewListDetail.Location"), System.Drawing.Point)
        Me.rdbViewListDetail.Name = "rdbViewListDetail"
        Me.rdbViewListDetail.RightToLeft = CType(resources.GetObject("rdbViewListDetail.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbViewListDetail.Size = CType(resources.GetObject("rdbViewListDetail.Size"), System.Drawing.Size)
        Me.rdbViewListDetail.TabIndex = CType(resources.GetObject("rdbViewListDetail.TabIndex"), Integer)
        Me.rdbViewListDetail.TabStop = True
        Me.rdbViewListDetail.Text = resources.GetString("rdbViewListDetail.Text")
        Me.rdbViewListDetail.TextAlign = CType(resources.GetObject("rdbViewListDetail.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewListDetail.Visible = CType(resources.GetObject("rdbViewListDetail.Visible"), Boolean)
        '
        'rdbViewListIcon
        '
        Me.rdbViewListIcon.AccessibleDescription = resources.GetString("rdbViewListIcon.AccessibleDescription")
        Me.rdbViewListIcon.AccessibleName = resources.GetString("rdbViewListIcon.AccessibleName")
        Me.rdbViewListIcon.Anchor = CType(resources.GetObject("rdbViewListIcon.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbViewListIcon.Appearance = CType(resources.GetObject("rdbViewListIcon.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbViewListIcon.BackgroundImage = CType(resources.GetObject("rdbViewListIcon.BackgroundImage"), System.Drawing.Image)
        Me.rdbViewListIcon.CheckAlign = CType(resources.GetObject("rdbViewListIcon.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewListIcon.Dock = CType(resources.GetObject("rdbViewListIcon.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbViewListIcon.Enabled = CType(resources.GetObject("rdbViewListIcon.Enabled"), Boolean)
        Me.rdbViewListIcon.FlatStyle = CType(resources.GetObject("rdbViewListIcon.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbViewListIcon.Font = CType(resources.GetObject("rdbViewListIcon.Font"), System.Drawing.Font)
        Me.rdbViewListIcon.Image = CType(resources.GetObject("rdbViewListIcon.Image"), System.Drawing.Image)
        Me.rdbViewListIcon.ImageAlign = CType(resources.GetObject("rdbViewListIcon.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewListIcon.ImageIndex = CType(resources.GetObject("rdbViewListIcon.ImageIndex"), Integer)
        Me.rdbViewListIcon.ImeMode = CType(resources.GetObject("rdbViewListIcon.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbViewListIcon.Location = CType(resources.GetObject("rdbViewListIcon.Location"), System.Drawing.Point)
        Me.rdbViewListIcon.Name = "rdbViewListIcon"
        Me.rdbViewListIcon.RightToLeft = CType(resources.GetObject("rdbViewListIcon.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbViewListIcon.Size = CType(resources.GetObject("rdbViewListIcon.Size"), System.Drawing.Size)
        Me.rdbViewListIcon.TabIndex = CType(resources.GetObject("rdbViewListIcon.TabIndex"), Integer)
        Me.rdbViewListIcon.Text = resources.GetString("rdbViewListIcon.Text")
        Me.rdbViewListIcon.TextAlign = CType(resources.GetObject("rdbViewListIcon.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewListIcon.Visible = CType(resources.GetObject("rdbViewListIcon.Visible"), Boolean)
        '
        'rdbViewSmallIcon
        '
        Me.rdbViewSmallIcon.AccessibleDescription = resources.GetString("rdbViewSmallIcon.AccessibleDescription")
        Me.rdbViewSmallIcon.AccessibleName = resources.GetString("rdbViewSmallIcon.AccessibleName")
        Me.rdbViewSmallIcon.Anchor = CType(resources.GetObject("rdbViewSmallIcon.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbViewSmallIcon.Appearance = CType(resources.GetObject("rdbViewSmallIcon.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbViewSmallIcon.BackgroundImage = CType(resources.GetObject("rdbViewSmallIcon.BackgroundImage"), System.Drawing.Image)
        Me.rdbViewSmallIcon.CheckAlign = CType(resources.GetObject("rdbViewSmallIcon.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewSmallIcon.Dock = CType(resources.GetObject("rdbViewSmallIcon.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbViewSmallIcon.Enabled = CType(resources.GetObject("rdbViewSmallIcon.Enabled"), Boolean)
        Me.rdbViewSmallIcon.FlatStyle = CType(resources.GetObject("rdbViewSmallIcon.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbViewSmallIcon.Font = CType(resources.GetObject("rdbViewSmallIcon.Font"), System.Drawing.Font)
        Me.rdbViewSmallIcon.Image = CType(resources.GetObject("rdbViewSmallIcon.Image"), System.Drawing.Image)
        Me.rdbViewSmallIcon.ImageAlign = CType(resources.GetObject("rdbViewSmallIcon.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewSmallIcon.ImageIndex = CType(resources.GetObject("rdbViewSmallIcon.ImageIndex"), Integer)
        Me.rdbViewSmallIcon.ImeMode = CType(resources.GetObject("rdbViewSmallIcon.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbViewSmallIcon.Location = CType(resources.GetObject("rdbViewSmallIcon.Location"), System.Drawing.Point)
        Me.rdbViewSmallIcon.Name = "rdbViewSmallIcon"
        Me.rdbViewSmallIcon.RightToLeft = CType(resources.GetObject("rdbViewSmallIcon.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbViewSmallIcon.Size = CType(resources.GetObject("rdbViewSmallIcon.Size"), System.Drawing.Size)
        Me.rdbViewSmallIcon.TabIndex = CType(resources.GetObject("rdbViewSmallIcon.TabIndex"), Integer)
        Me.rdbViewSmallIcon.Text = resources.GetString("rdbViewSmallIcon.Text")
        Me.rdbViewSmallIcon.TextAlign = CType(resources.GetObject("rdbViewSmallIcon.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewSmallIcon.Visible = CType(resources.GetObject("rdbViewSmallIcon.Visible"), Boolean)
        '
        'rdbViewLargeIcon
        '
        Me.rdbViewLargeIcon.AccessibleDescription = resources.GetString("rdbViewLargeIcon.AccessibleDescription")
        Me.rdbViewLargeIcon.AccessibleName = resources.GetString("rdbViewLargeIcon.AccessibleName")
        Me.rdbViewLargeIcon.Anchor = CType(resources.GetObject("rdbViewLargeIcon.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbViewLargeIcon.Appearance = CType(resources.GetObject("rdbViewLargeIcon.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbViewLargeIcon.BackgroundImage = CType(resources.GetObject("rdbViewLargeIcon.BackgroundImage"), System.Drawing.Image)
        Me.rdbViewLargeIcon.CheckAlign = CType(resources.GetObject("rdbViewLargeIcon.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewLargeIcon.Dock = CType(resources.GetObject("rdbViewLargeIcon.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbViewLargeIcon.Enabled = CType(resources.GetObject("rdbViewLargeIcon.Enabled"), Boolean)
        Me.rdbViewLargeIcon.FlatStyle = CType(resources.GetObject("rdbViewLargeIcon.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbViewLargeIcon.Font = CType(resources.GetObject("rdbViewLargeIcon.Font"), System.Drawing.Font)
        Me.rdbViewLargeIcon.Image = CType(resources.GetObject("rdbViewLargeIcon.Image"), System.Drawing.Image)
        Me.rdbViewLargeIcon.ImageAlign = CType(resources.GetObject("rdbViewLargeIcon.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewLargeIcon.ImageIndex = CType(resources.GetObject("rdbViewLargeIcon.ImageIndex"), Integer)
        Me.rdbViewLargeIcon.ImeMode = CType(resources.GetObject("rdbViewLargeIcon.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbViewLargeIcon.Location = CType(resources.GetObject("rdbViewLargeIcon.Location"), System.Drawing.Point)
        Me.rdbViewLargeIcon.Name = "rdbViewLargeIcon"
        Me.rdbViewLargeIcon.RightToLeft = CType(resources.GetObject("rdbViewLargeIcon.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbViewLargeIcon.Size = CType(resources.GetObject("rdbViewLargeIcon.Size"), System.Drawing.Size)
        Me.rdbViewLargeIcon.TabIndex = CType(resources.GetObject("rdbViewLargeIcon.TabIndex"), Integer)
        Me.rdbViewLargeIcon.Text = resources.GetString("rdbViewLargeIcon.Text")
        Me.rdbViewLargeIcon.TextAlign = CType(resources.GetObject("rdbViewLargeIcon.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbViewLargeIcon.Visible = CType(resources.GetObject("rdbViewLargeIcon.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.chkShowRightPane)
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
        'chkShowRightPane
        '
        Me.chkShowRightPane.AccessibleDescription = resources.GetString("chkShowRightPane.AccessibleDescription")
        Me.chkShowRightPane.AccessibleName = resources.GetString("chkShowRightPane.AccessibleName")
        Me.chkShowRightPane.Anchor = CType(resources.GetObject("chkShowRightPane.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkShowRightPane.Appearance = CType(resources.GetObject("chkShowRightPane.Appearance"), System.Windows.Forms.Appearance)
        Me.chkShowRightPane.BackgroundImage = CType(resources.GetObject("chkShowRightPane.BackgroundImage"), System.Drawing.Image)
        Me.chkShowRightPane.CheckAlign = CType(resources.GetObject("chkShowRightPane.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkShowRightPane.Dock = CType(resources.GetObject("chkShowRightPane.Dock"), System.Windows.Forms.DockStyle)
        Me.chkShowRightPane.Enabled = CType(resources.GetObject("chkShowRightPane.Enabled"), Boolean)
        Me.chkShowRightPane.FlatStyle = CType(resources.GetObject("chkShowRightPane.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkShowRightPane.Font = CType(resources.GetObject("chkShowRightPane.Font"), System.Drawing.Font)
        Me.chkShowRightPane.Image = CType(resources.GetObject("chkShowRightPane.Image"), System.Drawing.Image)
        Me.chkShowRightPane.ImageAlign = CType(resources.GetObject("chkShowRightPane.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkShowRightPane.ImageIndex = CType(resources.GetObject("chkShowRightPane.ImageIndex"), Integer)
        Me.chkShowRightPane.ImeMode = CType(resources.GetObject("chkShowRightPane.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkShowRightPane.Location = CType(resources.GetObject("chkShowRightPane.Location"), System.Drawing.Point)
        Me.chkShowRightPane.Name = "chkShowRightPane"
        Me.chkShowRightPane.RightToLeft = CType(resources.GetObject("chkShowRightPane.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkShowRightPane.Size = CType(resources.GetObject("chkShowRightPane.Size"), System.Drawing.Size)
        Me.chkShowRightPane.TabIndex = CType(resources.GetObject("chkShowRightPane.TabIndex"), Integer)
        Me.chkShowRightPane.Text = resources.GetString("chkShowRightPane.Text")
        Me.chkShowRightPane.TextAlign = CType(resources.GetObject("chkShowRightPane.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkShowRightPane.Visible = CType(resources.GetObject("chkShowRightPane.Visible"), Boolean)
        '
        'frmSessionProperty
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
        Me.Name = "frmSessionProperty"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpExplorer.ResumeLayout(False)
        Me.tbpRightPane.ResumeLayout(False)
        Me.gpbView.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
