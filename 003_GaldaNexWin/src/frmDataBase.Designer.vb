Partial Class frmDataBase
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpDatabase As System.Windows.Forms.TabPage
    Friend WithEvents lstTables As System.Windows.Forms.ListBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents lstColumn As System.Windows.Forms.ListBox
    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents tbpOptions As System.Windows.Forms.TabPage
    Friend WithEvents txtDataSource As System.Windows.Forms.TextBox
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents chkIncludeSystemTable As System.Windows.Forms.CheckBox
    Friend WithEvents grpODBC As System.Windows.Forms.GroupBox
    Friend WithEvents grpTable As System.Windows.Forms.GroupBox
    Friend WithEvents grpSQL As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDataBase))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.grpODBC = New System.Windows.Forms.GroupBox
        Me.txtDataSource = New System.Windows.Forms.TextBox
        Me.cmdConnect = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lstTables = New System.Windows.Forms.ListBox
        Me.lstColumn = New System.Windows.Forms.ListBox
        Me.grpTable = New System.Windows.Forms.GroupBox
        Me.chkIncludeSystemTable = New System.Windows.Forms.CheckBox
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpDatabase = New System.Windows.Forms.TabPage
        Me.grpSQL = New System.Windows.Forms.GroupBox
        Me.txtSQL = New System.Windows.Forms.TextBox
        Me.tbpOptions = New System.Windows.Forms.TabPage
        Me.grpODBC.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpTable.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tbpDatabase.SuspendLayout()
        Me.grpSQL.SuspendLayout()
        Me.tbpOptions.SuspendLayout()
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
        'grpODBC
        '
        Me.grpODBC.AccessibleDescription = resources.GetString("grpODBC.AccessibleDescription")
        Me.grpODBC.AccessibleName = resources.GetString("grpODBC.AccessibleName")
        Me.grpODBC.Anchor = CType(resources.GetObject("grpODBC.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpODBC.BackgroundImage = CType(resources.GetObject("grpODBC.BackgroundImage"), System.Drawing.Image)
        Me.grpODBC.Controls.Add(Me.txtDataSource)
        Me.grpODBC.Controls.Add(Me.cmdConnect)
        Me.grpODBC.Dock = CType(resources.GetObject("grpODBC.Dock"), System.Windows.Forms.DockStyle)
        Me.grpODBC.Enabled = CType(resources.GetObject("grpODBC.Enabled"), Boolean)
        Me.grpODBC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpODBC.Font = CType(resources.GetObject("grpODBC.Font"), System.Drawing.Font)
        Me.grpODBC.ImeMode = CType(resources.GetObject("grpODBC.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpODBC.Location = CType(resources.GetObject("grpODBC.Location"), System.Drawing.Point)
        Me.grpODBC.Name = "grpODBC"
        Me.grpODBC.RightToLeft = CType(resources.GetObject("grpODBC.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpODBC.Size = CType(resources.GetObject("grpODBC.Size"), System.Drawing.Size)
        Me.grpODBC.TabIndex = CType(resources.GetObject("grpODBC.TabIndex"), Integer)
        Me.grpODBC.TabStop = False
        Me.grpODBC.Text = resources.GetString("grpODBC.Text")
        Me.grpODBC.Visible = CType(resources.GetObject("grpODBC.Visible"), Boolean)
        '
        'txtDataSource
        '
        Me.txtDataSource.AccessibleDescription = resources.GetString("txtDataSource.AccessibleDescription")
        Me.txtDataSource.AccessibleName = resources.GetString("txtDataSource.AccessibleName")
        Me.txtDataSource.Anchor = CType(resources.GetObject("txtDataSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDataSource.AutoSize = CType(resources.GetObject("txtDataSource.AutoSize"), Boolean)
        Me.txtDataSource.BackColor = System.Drawing.SystemColors.Window
        Me.txtDataSource.BackgroundImage = CType(resources.GetObject("txtDataSource.BackgroundImage"), System.Drawing.Image)
        Me.txtDataSource.Dock = CType(resources.GetObject("txtDataSource.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDataSource.Enabled = CType(resources.GetObject("txtDataSource.Enabled"), Boolean)
        Me.txtDataSource.Font = CType(resources.GetObject("txtDataSource.Font"), System.Drawing.Font)
        Me.txtDataSource.ImeMode = CType(resources.GetObject("txtDataSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDataSource.Location = CType(resources.GetObject("txtDataSource.Location"), System.Drawing.Point)
        Me.txtDataSource.MaxLength = CType(resources.GetObject("txtDataSource.MaxLength"), Integer)
        Me.txtDataSource.Multiline = CType(resources.GetObject("txtDataSource.Multiline"), Boolean)
        Me.txtDataSource.Name = "txtDataSource"
        Me.txtDataSource.PasswordChar = CType(resources.GetObject("txtDataSource.PasswordChar"), Char)
        Me.txtDataSource.RightToLeft = CType(resources.GetObject("txtDataSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDataSource.ScrollBars = CType(resources.GetObject("txtDataSource.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDataSource.Size = CType(resources.GetObject("txtDataSource.Size"), System.Drawing.Size)
        Me.txtDataSource.TabIndex = CType(resources.GetObject("txtDataSource.TabIndex"), Integer)
        Me.txtDataSource.Text = resources.GetString("txtDataSource.Text")
        Me.txtDataSource.TextAlign = CType(resources.GetObject("txtDataSource.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtDataSource.Visible = CType(resources.GetObject("txtDataSource.Visible"), Boolean)
        Me.txtDataSource.WordWrap = CType(resources.GetObject("txtDataSource.WordWrap"), Boolean)
        '
        'cmdConnect
        '
        Me.cmdConnect.AccessibleDescription = resources.GetString("cmdConnect.AccessibleDescription")
        Me.cmdConnect.AccessibleName = resources.GetString("cmdConnect.AccessibleName")
        Me.cmdConnect.Anchor = CType(resources.GetObject("cmdConnect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdConnect.BackgroundImage = CType(resources.GetObject("cmdConnect.BackgroundImage"), System.Drawing.Image)
        Me.cmdConnect.Dock = CType(resources.GetObject("cmdConnect.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdConnect.Enabled = CType(resources.GetObject("cmdConnect.Enabled"), Boolean)
        Me.cmdConnect.FlatStyle = CType(resources.GetObject("cmdConnect.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdConnect.Font = CType(resources.GetObject("cmdConnect.Font"), System.Drawing.Font)
        Me.cmdConnect.Image = CType(resources.GetObject("cmdConnect.Image"), System.Drawing.Image)
        Me.cmdConnect.ImageAlign = CType(resources.GetObject("cmdConnect.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdConnect.ImageIndex = CType(resources.GetObject("cmdConnect.ImageIndex"), Integer)
        Me.cmdConnect.ImeMode = CType(resources.GetObject("cmdConnect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdConnect.Location = CType(resources.GetObject("cmdConnect.Location"), System.Drawing.Point)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.RightToLeft = CType(resources.GetObject("cmdConnect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdConnect.Size = CType(resources.GetObject("cmdConnect.Size"), System.Drawing.Size)
        Me.cmdConnect.TabIndex = CType(resources.GetObject("cmdConnect.TabIndex"), Integer)
        Me.cmdConnect.Text = resources.GetString("cmdConnect.Text")
        Me.cmdConnect.TextAlign = CType(resources.GetObject("cmdConnect.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdConnect.Visible = CType(resources.GetObject("cmdConnect.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.lstTables)
        Me.GroupBox2.Controls.Add(Me.lstColumn)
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
        'lstTables
        '
        Me.lstTables.AccessibleDescription = resources.GetString("lstTables.AccessibleDescription")
        Me.lstTables.AccessibleName = resources.GetString("lstTables.AccessibleName")
        Me.lstTables.Anchor = CType(resources.GetObject("lstTables.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstTables.BackgroundImage = CType(resources.GetObject("lstTables.BackgroundImage"), System.Drawing.Image)
        Me.lstTables.ColumnWidth = CType(resources.GetObject("lstTables.ColumnWidth"), Integer)
        Me.lstTables.Dock = CType(resources.GetObject("lstTables.Dock"), System.Windows.Forms.DockStyle)
        Me.lstTables.Enabled = CType(resources.GetObject("lstTables.Enabled"), Boolean)
        Me.lstTables.Font = CType(resources.GetObject("lstTables.Font"), System.Drawing.Font)
        Me.lstTables.HorizontalExtent = CType(resources.GetObject("lstTables.HorizontalExtent"), Integer)
        Me.lstTables.HorizontalScrollbar = CType(resources.GetObject("lstTables.HorizontalScrollbar"), Boolean)
        Me.lstTables.ImeMode = CType(resources.GetObject("lstTables.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstTables.IntegralHeight = CType(resources.GetObject("lstTables.IntegralHeight"), Boolean)
        Me.lstTables.ItemHeight = CType(resources.GetObject("lstTables.ItemHeight"), Integer)
        Me.lstTables.Location = CType(resources.GetObject("lstTables.Location"), System.Drawing.Point)
        Me.lstTables.Name = "lstTables"
        Me.lstTables.RightToLeft = CType(resources.GetObject("lstTables.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstTables.ScrollAlwaysVisible = CType(resources.GetObject("lstTables.ScrollAlwaysVisible"), Boolean)
        Me.lstTables.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTables.Size = CType(resources.GetObject("lstTables.Size"), System.Drawing.Size)
        Me.lstTables.TabIndex = CType(resources.GetObject("lstTables.TabIndex"), Integer)
        Me.lstTables.Visible = CType(resources.GetObject("lstTables.Visible"), Boolean)
        '
        'lstColumn
        '
        Me.lstColumn.AccessibleDescription = resources.GetString("lstColumn.AccessibleDescription")
        Me.lstColumn.AccessibleName = resources.GetString("lstColumn.AccessibleName")
        Me.lstColumn.Anchor = CType(resources.GetObject("lstColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstColumn.BackgroundImage = CType(resources.GetObject("lstColumn.BackgroundImage"), System.Drawing.Image)
        Me.lstColumn.ColumnWidth = CType(resources.GetObject("lstColumn.ColumnWidth"), Integer)
        Me.lstColumn.Dock = CType(resources.GetObject("lstColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lstColumn.Enabled = CType(resources.GetObject("lstColumn.Enabled"), Boolean)
        Me.lstColumn.Font = CType(resources.GetObject("lstColumn.Font"), System.Drawing.Font)
        Me.lstColumn.HorizontalExtent = CType(resources.GetObject("lstColumn.HorizontalExtent"), Integer)
        Me.lstColumn.HorizontalScrollbar = CType(resources.GetObject("lstColumn.HorizontalScrollbar"), Boolean)
        Me.lstColumn.ImeMode = CType(resources.GetObject("lstColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstColumn.IntegralHeight = CType(resources.GetObject("lstColumn.IntegralHeight"), Boolean)
        Me.lstColumn.ItemHeight = CType(resources.GetObject("lstColumn.ItemHeight"), Integer)
        Me.lstColumn.Location = CType(resources.GetObject("lstColumn.Location"), System.Drawing.Point)
        Me.lstColumn.Name = "lstColumn"
        Me.lstColumn.RightToLeft = CType(resources.GetObject("lstColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstColumn.ScrollAlwaysVisible = CType(resources.GetObject("lstColumn.ScrollAlwaysVisible"), Boolean)
        Me.lstColumn.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstColumn.Size = CType(resources.GetObject("lstColumn.Size"), System.Drawing.Size)
        Me.lstColumn.TabIndex = CType(resources.GetObject("lstColumn.TabIndex"), Integer)
        Me.lstColumn.Visible = CType(resources.GetObject("lstColumn.Visible"), Boolean)
        '
        'grpTable
        '
        Me.grpTable.AccessibleDescription = resources.GetString("grpTable.AccessibleDescription")
        Me.grpTable.AccessibleName = resources.GetString("grpTable.AccessibleName")
        Me.grpTable.Anchor = CType(resources.GetObject("grpTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpTable.BackgroundImage = CType(resources.GetObject("grpTable.BackgroundImage"), System.Drawing.Image)
        Me.grpTable.Controls.Add(Me.chkIncludeSystemTable)
        Me.grpTable.Dock = CType(resources.GetObject("grpTable.Dock"), System.Windows.Forms.DockStyle)
        Me.grpTable.Enabled = CType(resources.GetObject("grpTable.Enabled"), Boolean)
        Me.grpTable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTable.Font = CType(resources.GetObject("grpTable.Font"), System.Drawing.Font)
        Me.grpTable.ImeMode = CType(resources.GetObject("grpTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpTable.Location = CType(resources.GetObject("grpTable.Location"), System.Drawing.Point)
        Me.grpTable.Name = "grpTable"
        Me.grpTable.RightToLeft = CType(resources.GetObject("grpTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpTable.Size = CType(resources.GetObject("grpTable.Size"), System.Drawing.Size)
        Me.grpTable.TabIndex = CType(resources.GetObject("grpTable.TabIndex"), Integer)
        Me.grpTable.TabStop = False
        Me.grpTable.Text = resources.GetString("grpTable.Text")
        Me.grpTable.Visible = CType(resources.GetObject("grpTable.Visible"), Boolean)
        '
        'chkIncludeSystemTable
        '
        Me.chkIncludeSystemTable.AccessibleDescription = resources.GetString("chkIncludeSystemTable.AccessibleDescription")
        Me.chkIncludeSystemTable.AccessibleName = resources.GetString("chkIncludeSystemTable.AccessibleName")
        Me.chkIncludeSystemTable.Anchor = CType(resources.GetObject("chkIncludeSystemTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeSystemTable.Appearance = CType(resources.GetObject("chkIncludeSystemTable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeSystemTable.BackgroundImage = CType(resources.GetObject("chkIncludeSystemTable.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeSystemTable.CheckAlign = CType(resources.GetObject("chkIncludeSystemTable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSystemTable.Dock = CType(resources.GetObject("chkIncludeSystemTable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeSystemTable.Enabled = CType(resources.GetObject("chkIncludeSystemTable.Enabled"), Boolean)
        Me.chkIncludeSystemTable.FlatStyle = CType(resources.GetObject("chkIncludeSystemTable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeSystemTable.Font = CType(resources.GetObject("chkIncludeSystemTable.Font"), System.Drawing.Font)
        Me.chkIncludeSystemTable.Image = CType(resources.GetObject("chkIncludeSystemTable.Image"), System.Drawing.Image)
        Me.chkIncludeSystemTable.ImageAlign = CType(resources.GetObject("chkIncludeSystemTable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSystemTable.ImageIndex = CType(resources.GetObject("chkIncludeSystemTable.ImageIndex"), Integer)
        Me.chkIncludeSystemTable.ImeMode = CType(resources.GetObject("chkIncludeSystemTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIncludeSystemTable.Location = CType(resources.GetObject("chkIncludeSystemTable.Location"), System.Drawing.Point)
        Me.chkIncludeSystemTable.Name = "chkIncludeSystemTable"
        Me.chkIncludeSystemTable.RightToLeft = CType(resources.GetObject("chkIncludeSystemTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIncludeSystemTable.Size = CType(resources.GetObject("chkIncludeSystemTable.Size"), System.Drawing.Size)
        Me.chkIncludeSystemTable.TabIndex = CType(resources.GetObject("chkIncludeSystemTable.TabIndex"), Integer)
        Me.chkIncludeSystemTable.Text = resources.GetString("chkIncludeSystemTable.Text")
        Me.chkIncludeSystemTable.TextAlign = CType(resources.GetObject("chkIncludeSystemTable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSystemTable.Visible = CType(resources.GetObject("chkIncludeSystemTable.Visible"), Boolean)
        '
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpDatabase)
        Me.tabOptions.Controls.Add(Me.tbpOptions)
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
        'tbpDatabase
        '
        Me.tbpDatabase.AccessibleDescription = resources.GetString("tbpDatabase.AccessibleDescription")
        Me.tbpDatabase.AccessibleName = resources.GetString("tbpDatabase.AccessibleName")
        Me.tbpDatabase.Anchor = CType(resources.GetObject("tbpDatabase.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpDatabase.AutoScroll = CType(resources.GetObject("tbpDatabase.AutoScroll"), Boolean)
        Me.tbpDatabase.AutoScrollMargin = CType(resources.GetObject("tbpDatabase.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpDatabase.AutoScrollMinSize = CType(resources.GetObject("tbpDatabase.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpDatabase.BackgroundImage = CType(resources.GetObject("tbpDatabase.BackgroundImage"), System.Drawing.Image)
        Me.tbpDatabase.Controls.Add(Me.grpSQL)
        Me.tbpDatabase.Controls.Add(Me.GroupBox2)
        Me.tbpDatabase.Controls.Add(Me.grpODBC)
        Me.tbpDatabase.Dock = CType(resources.GetObject("tbpDatabase.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpDatabase.Enabled = CType(resources.GetObject("tbpDatabase.Enabled"), Boolean)
        Me.tbpDatabase.Font = CType(resources.GetObject("tbpDatabase.Font"), System.Drawing.Font)
        Me.tbpDatabase.ImageIndex = CType(resources.GetObject("tbpDatabase.ImageIndex"), Integer)
        Me.tbpDatabase.ImeMode = CType(resources.GetObject("tbpDatabase.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpDatabase.Location = CType(resources.GetObject("tbpDatabase.Location"), System.Drawing.Point)
        Me.tbpDatabase.Name = "tbpDatabase"
        Me.tbpDatabase.RightToLeft = CType(resources.GetObject("tbpDatabase.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpDatabase.Size = CType(resources.GetObject("tbpDatabase.Size"), System.Drawing.Size)
        Me.tbpDatabase.TabIndex = CType(resources.GetObject("tbpDatabase.TabIndex"), Integer)
        Me.tbpDatabase.Text = resources.GetString("tbpDatabase.Text")
        Me.tbpDatabase.ToolTipText = resources.GetString("tbpDatabase.ToolTipText")
        Me.tbpDatabase.Visible = CType(resources.GetObject("tbpDatabase.Visible"), Boolean)
        '
        'grpSQL
        '
        Me.grpSQL.AccessibleDescription = resources.GetString("grpSQL.AccessibleDescription")
        Me.grpSQL.AccessibleName = resources.GetString("grpSQL.AccessibleName")
        Me.grpSQL.Anchor = CType(resources.GetObject("grpSQL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSQL.BackgroundImage = CType(resources.GetObject("grpSQL.BackgroundImage"), System.Drawing.Image)
        Me.grpSQL.Controls.Add(Me.txtSQL)
        Me.grpSQL.Dock = CType(resources.GetObject("grpSQL.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSQL.Enabled = CType(resources.GetObject("grpSQL.Enabled"), Boolean)
        Me.grpSQL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSQL.Font = CType(resources.GetObject("grpSQL.Font"), System.Drawing.Font)
        Me.grpSQL.ImeMode = CType(resources.GetObject("grpSQL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSQL.Location = CType(resources.GetObject("grpSQL.Location"), System.Drawing.Point)
        Me.grpSQL.Name = "grpSQL"
        Me.grpSQL.RightToLeft = CType(resources.GetObject("grpSQL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSQL.Size = CType(resources.GetObject("grpSQL.Size"), System.Drawing.Size)
        Me.grpSQL.TabIndex = CType(resources.GetObject("grpSQL.TabIndex"), Integer)
        Me.grpSQL.TabStop = False
        Me.grpSQL.Text = resources.GetString("grpSQL.Text")
        Me.grpSQL.Visible = CType(resources.GetObject("grpSQL.Visible"), Boolean)
        '
        'txtSQL
        '
        Me.txtSQL.AccessibleDescription = resources.GetString("txtSQL.AccessibleDescription")
        Me.txtSQL.AccessibleName = resources.GetString("txtSQL.AccessibleName")
        Me.txtSQL.Anchor = CType(resources.GetObject("txtSQL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSQL.AutoSize = CType(resources.GetObject("txtSQL.AutoSize"), Boolean)
        Me.txtSQL.BackgroundImage = CType(resources.GetObject("txtSQL.BackgroundImage"), System.Drawing.Image)
        Me.txtSQL.Dock = CType(resources.GetObject("txtSQL.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSQL.Enabled = CType(resources.GetObject("txtSQL.Enabled"), Boolean)
        Me.txtSQL.Font = CType(resources.GetObject("txtSQL.Font"), System.Drawing.Font)
        Me.txtSQL.ImeMode = CType(resources.GetObject("txtSQL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSQL.Location = CType(resources.GetObject("txtSQL.Location"), System.Drawing.Point)
        Me.txtSQL.MaxLength = CType(resources.GetObject("txtSQL.MaxLength"), Integer)
        Me.txtSQL.Multiline = CType(resources.GetObject("txtSQL.Multiline"), Boolean)
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.PasswordChar = CType(resources.GetObject("txtSQL.PasswordChar"), Char)
        Me.txtSQL.RightToLeft = CType(resources.GetObject("txtSQL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSQL.ScrollBars = CType(resources.GetObject("txtSQL.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSQL.Size = CType(resources.GetObject("txtSQL.Size"), System.Drawing.Size)
        Me.txtSQL.TabIndex = CType(resources.GetObject("txtSQL.TabIndex"), Integer)
        Me.txtSQL.Text = resources.GetString("txtSQL.Text")
        Me.txtSQL.TextAlign = CType(resources.GetObject("txtSQL.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSQL.Visible = CType(resources.GetObject("txtSQL.Visible"), Boolean)
        Me.txtSQL.WordWrap = CType(resources.GetObject("txtSQL.WordWrap"), Boolean)
        '
        'tbpOptions
        '
        Me.tbpOptions.AccessibleDescription = resources.GetString("tbpOptions.AccessibleDescription")
        Me.tbpOptions.AccessibleName = resources.GetString("tbpOptions.AccessibleName")
        Me.tbpOptions.Anchor = CType(resources.GetObject("tbpOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOptions.AutoScroll = CType(resources.GetObject("tbpOptions.AutoScroll"), Boolean)
        Me.tbpOptions.AutoScrollMargin = CType(resources.GetObject("tbpOptions.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOptions.AutoScrollMinSize = CType(resources.GetObject("tbpOptions.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOptions.BackgroundImage = CType(resources.GetObject("tbpOptions.BackgroundImage"), System.Drawing.Image)
        Me.tbpOptions.Controls.Add(Me.grpTable)
        Me.tbpOptions.Dock = CType(resources.GetObject("tbpOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOptions.Enabled = CType(resources.GetObject("tbpOptions.Enabled"), Boolean)
        Me.tbpOptions.Font = CType(resources.GetObject("tbpOptions.Font"), System.Drawing.Font)
        Me.tbpOptions.ImageIndex = CType(resources.GetObject("tbpOptions.ImageIndex"), Integer)
        Me.tbpOptions.ImeMode = CType(resources.GetObject("tbpOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOptions.Location = CType(resources.GetObject("tbpOptions.Location"), System.Drawing.Point)
        Me.tbpOptions.Name = "tbpOptions"
        Me.tbpOptions.RightToLeft = CType(resources.GetObject("tbpOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpOptions.Size = CType(resources.GetObject("tbpOptions.Size"), System.Drawing.Size)
        Me.tbpOptions.TabIndex = CType(resources.GetObject("tbpOptions.TabIndex"), Integer)
        Me.tbpOptions.Text = resources.GetString("tbpOptions.Text")
        Me.tbpOptions.ToolTipText = resources.GetString("tbpOptions.ToolTipText")
        Me.tbpOptions.Visible = CType(resources.GetObject("tbpOptions.Visible"), Boolean)
        '
        'frmDataBase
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
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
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
        Me.Name = "frmDataBase"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grpODBC.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grpTable.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpDatabase.ResumeLayout(False)
        Me.grpSQL.ResumeLayout(False)
        Me.tbpOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
