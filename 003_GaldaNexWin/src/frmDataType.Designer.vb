Imports System.Resources
Imports System.Globalization.CultureInfo
Imports FarPoint.Win.Spread
Partial Public Class frmDataType
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDataType))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.grpData = New System.Windows.Forms.GroupBox()
        Me.lblColumn = New System.Windows.Forms.Label()
        Me.lblSheet = New System.Windows.Forms.Label()
        Me.lblDataBook = New System.Windows.Forms.Label()
        Me.cboColumn = New System.Windows.Forms.ComboBox()
        Me.cboSheet = New System.Windows.Forms.ComboBox()
        Me.cboDataBook = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboNewType = New System.Windows.Forms.ComboBox()
        Me.txtCurrentType = New System.Windows.Forms.TextBox()
        Me.lblNewType = New System.Windows.Forms.Label()
        Me.lblCurrentType = New System.Windows.Forms.Label()
        Me.grpData.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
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
        'grpData
        '
        Me.grpData.AccessibleDescription = resources.GetString("grpData.AccessibleDescription")
        Me.grpData.AccessibleName = resources.GetString("grpData.AccessibleName")
        Me.grpData.Anchor = CType(resources.GetObject("grpData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpData.BackgroundImage = CType(resources.GetObject("grpData.BackgroundImage"), System.Drawing.Image)
        Me.grpData.Controls.Add(Me.lblColumn)
        Me.grpData.Controls.Add(Me.lblSheet)
        Me.grpData.Controls.Add(Me.lblDataBook)
        Me.grpData.Controls.Add(Me.cboColumn)
        Me.grpData.Controls.Add(Me.cboSheet)
        Me.grpData.Controls.Add(Me.cboDataBook)
        Me.grpData.Dock = CType(resources.GetObject("grpData.Dock"), System.Windows.Forms.DockStyle)
        Me.grpData.Enabled = CType(resources.GetObject("grpData.Enabled"), Boolean)
        Me.grpData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpData.Font = CType(resources.GetObject("grpData.Font"), System.Drawing.Font)
        Me.grpData.ImeMode = CType(resources.GetObject("grpData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpData.Location = CType(resources.GetObject("grpData.Location"), System.Drawing.Point)
        Me.grpData.Name = "grpData"
        Me.grpData.RightToLeft = CType(resources.GetObject("grpData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpData.Size = CType(resources.GetObject("grpData.Size"), System.Drawing.Size)
        Me.grpData.TabIndex = CType(resources.GetObject("grpData.TabIndex"), Integer)
        Me.grpData.TabStop = False
        Me.grpData.Text = resources.GetString("grpData.Text")
        Me.grpData.Visible = CType(resources.GetObject("grpData.Visible"), Boolean)
        '
        'lblColumn
        '
        Me.lblColumn.AccessibleDescription = resources.GetString("lblColumn.AccessibleDescription")
        Me.lblColumn.AccessibleName = resources.GetString("lblColumn.AccessibleName")
        Me.lblColumn.Anchor = CType(resources.GetObject("lblColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColumn.AutoSize = CType(resources.GetObject("lblColumn.AutoSize"), Boolean)
        Me.lblColumn.Dock = CType(resources.GetObject("lblColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColumn.Enabled = CType(resources.GetObject("lblColumn.Enabled"), Boolean)
        Me.lblColumn.Font = CType(resources.GetObject("lblColumn.Font"), System.Drawing.Font)
        Me.lblColumn.Image = CType(resources.GetObject("lblColumn.Image"), System.Drawing.Image)
        Me.lblColumn.ImageAlign = CType(resources.GetObject("lblColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColumn.ImageIndex = CType(resources.GetObject("lblColumn.ImageIndex"), Integer)
        Me.lblColumn.ImeMode = CType(resources.GetObject("lblColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColumn.Location = CType(resources.GetObject("lblColumn.Location"), System.Drawing.Point)
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.RightToLeft = CType(resources.GetObject("lblColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColumn.Size = CType(resources.GetObject("lblColumn.Size"), System.Drawing.Size)
        Me.lblColumn.TabIndex = CType(resources.GetObject("lblColumn.TabIndex"), Integer)
        Me.lblColumn.Text = resources.GetString("lblColumn.Text")
        Me.lblColumn.TextAlign = CType(resources.GetObject("lblColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblColumn.Visible = CType(resources.GetObject("lblColumn.Visible"), Boolean)
        '
        'lblSheet
        '
        Me.lblSheet.AccessibleDescription = resources.GetString("lblSheet.AccessibleDescription")
        Me.lblSheet.AccessibleName = resources.GetString("lblSheet.AccessibleName")
        Me.lblSheet.Anchor = CType(resources.GetObject("lblSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSheet.AutoSize = CType(resources.GetObject("lblSheet.AutoSize"), Boolean)
        Me.lblSheet.Dock = CType(resources.GetObject("lblSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSheet.Enabled = CType(resources.GetObject("lblSheet.Enabled"), Boolean)
        Me.lblSheet.Font = CType(resources.GetObject("lblSheet.Font"), System.Drawing.Font)
        Me.lblSheet.Image = CType(resources.GetObject("lblSheet.Image"), System.Drawing.Image)
        Me.lblSheet.ImageAlign = CType(resources.GetObject("lblSheet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSheet.ImageIndex = CType(resources.GetObject("lblSheet.ImageIndex"), Integer)
        Me.lblSheet.ImeMode = CType(resources.GetObject("lblSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSheet.Location = CType(resources.GetObject("lblSheet.Location"), System.Drawing.Point)
        Me.lblSheet.Name = "lblSheet"
        Me.lblSheet.RightToLeft = CType(resources.GetObject("lblSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSheet.Size = CType(resources.GetObject("lblSheet.Size"), System.Drawing.Size)
        Me.lblSheet.TabIndex = CType(resources.GetObject("lblSheet.TabIndex"), Integer)
        Me.lblSheet.Text = resources.GetString("lblSheet.Text")
        Me.lblSheet.TextAlign = CType(resources.GetObject("lblSheet.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSheet.Visible = CType(resources.GetObject("lblSheet.Visible"), Boolean)
        '
        'lblDataBook
        '
        Me.lblDataBook.AccessibleDescription = resources.GetString("lblDataBook.AccessibleDescription")
        Me.lblDataBook.AccessibleName = resources.GetString("lblDataBook.AccessibleName")
        Me.lblDataBook.Anchor = CType(resources.GetObject("lblDataBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDataBook.AutoSize = CType(resources.GetObject("lblDataBook.AutoSize"), Boolean)
        Me.lblDataBook.Dock = CType(resources.GetObject("lblDataBook.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDataBook.Enabled = CType(resources.GetObject("lblDataBook.Enabled"), Boolean)
        Me.lblDataBook.Font = CType(resources.GetObject("lblDataBook.Font"), System.Drawing.Font)
        Me.lblDataBook.Image = CType(resources.GetObject("lblDataBook.Image"), System.Drawing.Image)
        Me.lblDataBook.ImageAlign = CType(resources.GetObject("lblDataBook.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDataBook.ImageIndex = CType(resources.GetObject("lblDataBook.ImageIndex"), Integer)
        Me.lblDataBook.ImeMode = CType(resources.GetObject("lblDataBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDataBook.Location = CType(resources.GetObject("lblDataBook.Location"), System.Drawing.Point)
        Me.lblDataBook.Name = "lblDataBook"
        Me.lblDataBook.RightToLeft = CType(resources.GetObject("lblDataBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDataBook.Size = CType(resources.GetObject("lblDataBook.Size"), System.Drawing.Size)
        Me.lblDataBook.TabIndex = CType(resources.GetObject("lblDataBook.TabIndex"), Integer)
        Me.lblDataBook.Text = resources.GetString("lblDataBook.Text")
        Me.lblDataBook.TextAlign = CType(resources.GetObject("lblDataBook.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDataBook.Visible = CType(resources.GetObject("lblDataBook.Visible"), Boolean)
        '
        'cboColumn
        '
        Me.cboColumn.AccessibleDescription = resources.GetString("cboColumn.AccessibleDescription")
        Me.cboColumn.AccessibleName = resources.GetString("cboColumn.AccessibleName")
        Me.cboColumn.Anchor = CType(resources.GetObject("cboColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboColumn.BackgroundImage = CType(resources.GetObject("cboColumn.BackgroundImage"), System.Drawing.Image)
        Me.cboColumn.Dock = CType(resources.GetObject("cboColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.cboColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumn.Enabled = CType(resources.GetObject("cboColumn.Enabled"), Boolean)
        Me.cboColumn.Font = CType(resources.GetObject("cboColumn.Font"), System.Drawing.Font)
        Me.cboColumn.ImeMode = CType(resources.GetObject("cboColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboColumn.IntegralHeight = CType(resources.GetObject("cboColumn.IntegralHeight"), Boolean)
        Me.cboColumn.ItemHeight = CType(resources.GetObject("cboColumn.ItemHeight"), Integer)
        Me.cboColumn.Location = CType(resources.GetObject("cboColumn.Location"), System.Drawing.Point)
        Me.cboColumn.MaxDropDownItems = CType(resources.GetObject("cboColumn.MaxDropDownItems"), Integer)
        Me.cboColumn.MaxLength = CType(resources.GetObject("cboColumn.MaxLength"), Integer)
        Me.cboColumn.Name = "cboColumn"
        Me.cboColumn.RightToLeft = CType(resources.GetObject("cboColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboColumn.Size = CType(resources.GetObject("cboColumn.Size"), System.Drawing.Size)
        Me.cboColumn.TabIndex = CType(resources.GetObject("cboColumn.TabIndex"), Integer)
        Me.cboColumn.Text = resources.GetString("cboColumn.Text")
        Me.cboColumn.Visible = CType(resources.GetObject("cboColumn.Visible"), Boolean)
        '
        'cboSheet
        '
        Me.cboSheet.AccessibleDescription = resources.GetString("cboSheet.AccessibleDescription")
        Me.cboSheet.AccessibleName = resources.GetString("cboSheet.AccessibleName")
        Me.cboSheet.Anchor = CType(resources.GetObject("cboSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboSheet.BackgroundImage = CType(resources.GetObject("cboSheet.BackgroundImage"), System.Drawing.Image)
        Me.cboSheet.Dock = CType(resources.GetObject("cboSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.cboSheet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSheet.Enabled = CType(resources.GetObject("cboSheet.Enabled"), Boolean)
        Me.cboSheet.Font = CType(resources.GetObject("cboSheet.Font"), System.Drawing.Font)
        Me.cboSheet.ImeMode = CType(resources.GetObject("cboSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboSheet.IntegralHeight = CType(resources.GetObject("cboSheet.IntegralHeight"), Boolean)
        Me.cboSheet.ItemHeight = CType(resources.GetObject("cboSheet.ItemHeight"), Integer)
        Me.cboSheet.Location = CType(resources.GetObject("cboSheet.Location"), System.Drawing.Point)
        Me.cboSheet.MaxDropDownItems = CType(resources.GetObject("cboSheet.MaxDropDownItems"), Integer)
        Me.cboSheet.MaxLength = CType(resources.GetObject("cboSheet.MaxLength"), Integer)
        Me.cboSheet.Name = "cboSheet"
        Me.cboSheet.RightToLeft = CType(resources.GetObject("cboSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboSheet.Size = CType(resources.GetObject("cboSheet.Size"), System.Drawing.Size)
        Me.cboSheet.TabIndex = CType(resources.GetObject("cboSheet.TabIndex"), Integer)
        Me.cboSheet.Text = resources.GetString("cboSheet.Text")
        Me.cboSheet.Visible = CType(resources.GetObject("cboSheet.Visible"), Boolean)
        '
        'cboDataBook
        '
        Me.cboDataBook.AccessibleDescription = resources.GetString("cboDataBook.AccessibleDescription")
        Me.cboDataBook.AccessibleName = resources.GetString("cboDataBook.AccessibleName")
        Me.cboDataBook.Anchor = CType(resources.GetObject("cboDataBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboDataBook.BackgroundImage = CType(resources.GetObject("cboDataBook.BackgroundImage"), System.Drawing.Image)
        Me.cboDataBook.Dock = CType(resources.GetObject("cboDataBook.Dock"), System.Windows.Forms.DockStyle)
        Me.cboDataBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataBook.Enabled = CType(resources.GetObject("cboDataBook.Enabled"), Boolean)
        Me.cboDataBook.Font = CType(resources.GetObject("cboDataBook.Font"), System.Drawing.Font)
        Me.cboDataBook.ImeMode = CType(resources.GetObject("cboDataBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboDataBook.IntegralHeight = CType(resources.GetObject("cboDataBook.IntegralHeight"), Boolean)
        Me.cboDataBook.ItemHeight = CType(resources.GetObject("cboDataBook.ItemHeight"), Integer)
        Me.cboDataBook.Location = CType(resources.GetObject("cboDataBook.Location"), System.Drawing.Point)
        Me.cboDataBook.MaxDropDownItems = CType(resources.GetObject("cboDataBook.MaxDropDownItems"), Integer)
        Me.cboDataBook.MaxLength = CType(resources.GetObject("cboDataBook.MaxLength"), Integer)
        Me.cboDataBook.Name = "cboDataBook"
        Me.cboDataBook.RightToLeft = CType(resources.GetObject("cboDataBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboDataBook.Size = CType(resources.GetObject("cboDataBook.Size"), System.Drawing.Size)
        Me.cboDataBook.TabIndex = CType(resources.GetObject("cboDataBook.TabIndex"), Integer)
        Me.cboDataBook.Text = resources.GetString("cboDataBook.Text")
        Me.cboDataBook.Visible = CType(resources.GetObject("cboDataBook.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.cboNewType)
        Me.GroupBox2.Controls.Add(Me.txtCurrentType)
        Me.GroupBox2.Controls.Add(Me.lblNewType)
        Me.GroupBox2.Controls.Add(Me.lblCurrentType)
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
        'cboNewType
        '
        Me.cboNewType.AccessibleDescription = resources.GetString("cboNewType.AccessibleDescription")
        Me.cboNewType.AccessibleName = resources.GetString("cboNewType.AccessibleName")
        Me.cboNewType.Anchor = CType(resources.GetObject("cboNewType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboNewType.BackgroundImage = CType(resources.GetObject("cboNewType.BackgroundImage"), System.Drawing.Image)
        Me.cboNewType.Dock = CType(resources.GetObject("cboNewType.Dock"), System.Windows.Forms.DockStyle)
        Me.cboNewType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNewType.Enabled = CType(resources.GetObject("cboNewType.Enabled"), Boolean)
        Me.cboNewType.Font = CType(resources.GetObject("cboNewType.Font"), System.Drawing.Font)
        Me.cboNewType.ImeMode = CType(resources.GetObject("cboNewType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboNewType.IntegralHeight = CType(resources.GetObject("cboNewType.IntegralHeight"), Boolean)
        Me.cboNewType.ItemHeight = CType(resources.GetObject("cboNewType.ItemHeight"), Integer)
        Me.cboNewType.Location = CType(resources.GetObject("cboNewType.Location"), System.Drawing.Point)
        Me.cboNewType.MaxDropDownItems = CType(resources.GetObject("cboNewType.MaxDropDownItems"), Integer)
        Me.cboNewType.MaxLength = CType(resources.GetObject("cboNewType.MaxLength"), Integer)
        Me.cboNewType.Name = "cboNewType"
        Me.cboNewType.RightToLeft = CType(resources.GetObject("cboNewType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboNewType.Size = CType(resources.GetObject("cboNewType.Size"), System.Drawing.Size)
        Me.cboNewType.TabIndex = CType(resources.GetObject("cboNewType.TabIndex"), Integer)
        Me.cboNewType.Text = resources.GetString("cboNewType.Text")
        Me.cboNewType.Visible = CType(resources.GetObject("cboNewType.Visible"), Boolean)
        '
        'txtCurrentType
        '
        Me.txtCurrentType.AccessibleDescription = resources.GetString("txtCurrentType.AccessibleDescription")
        Me.txtCurrentType.AccessibleName = resources.GetString("txtCurrentType.AccessibleName")
        Me.txtCurrentType.Anchor = CType(resources.GetObject("txtCurrentType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCurrentType.AutoSize = CType(resources.GetObject("txtCurrentType.AutoSize"), Boolean)
        Me.txtCurrentType.BackgroundImage = CType(resources.GetObject("txtCurrentType.BackgroundImage"), System.Drawing.Image)
        Me.txtCurrentType.Dock = CType(resources.GetObject("txtCurrentType.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCurrentType.Enabled = CType(resources.GetObject("txtCurrentType.Enabled"), Boolean)
        Me.txtCurrentType.Font = CType(resources.GetObject("txtCurrentType.Font"), System.Drawing.Font)
        Me.txtCurrentType.ImeMode = CType(resources.GetObject("txtCurrentType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCurrentType.Location = CType(resources.GetObject("txtCurrentType.Location"), System.Drawing.Point)
        Me.txtCurrentType.MaxLength = CType(resources.GetObject("txtCurrentType.MaxLength"), Integer)
        Me.txtCurrentType.Multiline = CType(resources.GetObject("txtCurrentType.Multiline"), Boolean)
        Me.txtCurrentType.Name = "txtCurrentType"
        Me.txtCurrentType.PasswordChar = CType(resources.GetObject("txtCurrentType.PasswordChar"), Char)
        Me.txtCurrentType.ReadOnly = True
        Me.txtCurrentType.RightToLeft = CType(resources.GetObject("txtCurrentType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCurrentType.ScrollBars = CType(resources.GetObject("txtCurrentType.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCurrentType.Size = CType(resources.GetObject("txtCurrentType.Size"), System.Drawing.Size)
        Me.txtCurrentType.TabIndex = CType(resources.GetObject("txtCurrentType.TabIndex"), Integer)
        Me.txtCurrentType.Text = resources.GetString("txtCurrentType.Text")
        Me.txtCurrentType.TextAlign = CType(resources.GetObject("txtCurrentType.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCurrentType.Visible = CType(resources.GetObject("txtCurrentType.Visible"), Boolean)
        Me.txtCurrentType.WordWrap = CType(resources.GetObject("txtCurrentType.WordWrap"), Boolean)
        '
        'lblNewType
        '
        Me.lblNewType.AccessibleDescription = resources.GetString("lblNewType.AccessibleDescription")
        Me.lblNewType.AccessibleName = resources.GetString("lblNewType.AccessibleName")
        Me.lblNewType.Anchor = CType(resources.GetObject("lblNewType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNewType.AutoSize = CType(resources.GetObject("lblNewType.AutoSize"), Boolean)
        Me.lblNewType.Dock = CType(resources.GetObject("lblNewType.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNewType.Enabled = CType(resources.GetObject("lblNewType.Enabled"), Boolean)
        Me.lblNewType.Font = CType(resources.GetObject("lblNewType.Font"), System.Drawing.Font)
        Me.lblNewType.Image = CType(resources.GetObject("lblNewType.Image"), System.Drawing.Image)
        Me.lblNewType.ImageAlign = CType(resources.GetObject("lblNewType.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNewType.ImageIndex = CType(resources.GetObject("lblNewType.ImageIndex"), Integer)
        Me.lblNewType.ImeMode = CType(resources.GetObject("lblNewType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNewType.Location = CType(resources.GetObject("lblNewType.Location"), System.Drawing.Point)
        Me.lblNewType.Name = "lblNewType"
        Me.lblNewType.RightToLeft = CType(resources.GetObject("lblNewType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNewType.Size = CType(resources.GetObject("lblNewType.Size"), System.Drawing.Size)
        Me.lblNewType.TabIndex = CType(resources.GetObject("lblNewType.TabIndex"), Integer)
        Me.lblNewType.Text = resources.GetString("lblNewType.Text")
        Me.lblNewType.TextAlign = CType(resources.GetObject("lblNewType.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNewType.Visible = CType(resources.GetObject("lblNewType.Visible"), Boolean)
        '
        'lblCurrentType
        '
        Me.lblCurrentType.AccessibleDescription = resources.GetString("lblCurrentType.AccessibleDescription")
        Me.lblCurrentType.AccessibleName = resources.GetString("lblCurrentType.AccessibleName")
        Me.lblCurrentType.Anchor = CType(resources.GetObject("lblCurrentType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentType.AutoSize = CType(resources.GetObject("lblCurrentType.AutoSize"), Boolean)
        Me.lblCurrentType.Dock = CType(resources.GetObject("lblCurrentType.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCurrentType.Enabled = CType(resources.GetObject("lblCurrentType.Enabled"), Boolean)
        Me.lblCurrentType.Font = CType(resources.GetObject("lblCurrentType.Font"), System.Drawing.Font)
        Me.lblCurrentType.Image = CType(resources.GetObject("lblCurrentType.Image"), System.Drawing.Image)
        Me.lblCurrentType.ImageAlign = CType(resources.GetObject("lblCurrentType.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCurrentType.ImageIndex = CType(resources.GetObject("lblCurrentType.ImageIndex"), Integer)
        Me.lblCurrentType.ImeMode = CType(resources.GetObject("lblCurrentType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCurrentType.Location = CType(resources.GetObject("lblCurrentType.Location"), System.Drawing.Point)
        Me.lblCurrentType.Name = "lblCurrentType"
        Me.lblCurrentType.RightToLeft = CType(resources.GetObject("lblCurrentType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCurrentType.Size = CType(resources.GetObject("lblCurrentType.Size"), System.Drawing.Size)
        Me.lblCurrentType.TabIndex = CType(resources.GetObject("lblCurrentType.TabIndex"), Integer)
        Me.lblCurrentType.Text = resources.GetString("lblCurrentType.Text")
        Me.lblCurrentType.TextAlign = CType(resources.GetObject("lblCurrentType.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCurrentType.Visible = CType(resources.GetObject("lblCurrentType.Visible"), Boolean)
        '
        'frmDataType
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
        Me.Controls.Add(Me.grpData)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox2)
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
        Me.Name = "frmDataType"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grpData.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private localres As ResourceManager = New ResourceManager(GetType(frmDataType))
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents cboSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cboColumn As System.Windows.Forms.ComboBox
    Friend WithEvents cboNewType As System.Windows.Forms.ComboBox
    Friend WithEvents txtCurrentType As System.Windows.Forms.TextBox
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents lblColumn As System.Windows.Forms.Label
    Friend WithEvents lblSheet As System.Windows.Forms.Label
    Friend WithEvents lblDataBook As System.Windows.Forms.Label
    Friend WithEvents lblNewType As System.Windows.Forms.Label
    Friend WithEvents lblCurrentType As System.Windows.Forms.Label
End Class
