Partial Class frmRowProperty
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpFormat As System.Windows.Forms.TabPage
    Friend WithEvents tbpHeader As System.Windows.Forms.TabPage
    Friend WithEvents PropertyGridHeader As System.Windows.Forms.PropertyGrid
    Friend WithEvents lstColumnIndex As System.Windows.Forms.ListBox
    Friend WithEvents PropertyGridFormat As System.Windows.Forms.PropertyGrid
    Friend WithEvents txtRowText As System.Windows.Forms.TextBox
    Friend WithEvents vsbChangeRow As System.Windows.Forms.HScrollBar
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents lblColumnIndex As System.Windows.Forms.Label
    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRowProperty))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpFormat = New System.Windows.Forms.TabPage
        Me.PropertyGridFormat = New System.Windows.Forms.PropertyGrid
        Me.tbpHeader = New System.Windows.Forms.TabPage
        Me.lblColumnIndex = New System.Windows.Forms.Label
        Me.lstColumnIndex = New System.Windows.Forms.ListBox
        Me.PropertyGridHeader = New System.Windows.Forms.PropertyGrid
        Me.vsbChangeRow = New System.Windows.Forms.HScrollBar
        Me.txtRowText = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdApply = New System.Windows.Forms.Button
        Me.tabOptions.SuspendLayout()
        Me.tbpFormat.SuspendLayout()
        Me.tbpHeader.SuspendLayout()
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
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpFormat)
        Me.tabOptions.Controls.Add(Me.tbpHeader)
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
        'tbpFormat
        '
        Me.tbpFormat.AccessibleDescription = resources.GetString("tbpFormat.AccessibleDescription")
        Me.tbpFormat.AccessibleName = resources.GetString("tbpFormat.AccessibleName")
        Me.tbpFormat.Anchor = CType(resources.GetObject("tbpFormat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpFormat.AutoScroll = CType(resources.GetObject("tbpFormat.AutoScroll"), Boolean)
        Me.tbpFormat.AutoScrollMargin = CType(resources.GetObject("tbpFormat.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpFormat.AutoScrollMinSize = CType(resources.GetObject("tbpFormat.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpFormat.BackgroundImage = CType(resources.GetObject("tbpFormat.BackgroundImage"), System.Drawing.Image)
        Me.tbpFormat.Controls.Add(Me.PropertyGridFormat)
        Me.tbpFormat.Dock = CType(resources.GetObject("tbpFormat.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpFormat.Enabled = CType(resources.GetObject("tbpFormat.Enabled"), Boolean)
        Me.tbpFormat.Font = CType(resources.GetObject("tbpFormat.Font"), System.Drawing.Font)
        Me.tbpFormat.ImageIndex = CType(resources.GetObject("tbpFormat.ImageIndex"), Integer)
        Me.tbpFormat.ImeMode = CType(resources.GetObject("tbpFormat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpFormat.Location = CType(resources.GetObject("tbpFormat.Location"), System.Drawing.Point)
        Me.tbpFormat.Name = "tbpFormat"
        Me.tbpFormat.RightToLeft = CType(resources.GetObject("tbpFormat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpFormat.Size = CType(resources.GetObject("tbpFormat.Size"), System.Drawing.Size)
        Me.tbpFormat.TabIndex = CType(resources.GetObject("tbpFormat.TabIndex"), Integer)
        Me.tbpFormat.Text = resources.GetString("tbpFormat.Text")
        Me.tbpFormat.ToolTipText = resources.GetString("tbpFormat.ToolTipText")
        Me.tbpFormat.Visible = CType(resources.GetObject("tbpFormat.Visible"), Boolean)
        '
        'PropertyGridFormat
        '
        Me.PropertyGridFormat.AccessibleDescription = resources.GetString("PropertyGridFormat.AccessibleDescription")
        Me.PropertyGridFormat.AccessibleName = resources.GetString("PropertyGridFormat.AccessibleName")
        Me.PropertyGridFormat.Anchor = CType(resources.GetObject("PropertyGridFormat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PropertyGridFormat.BackgroundImage = CType(resources.GetObject("PropertyGridFormat.BackgroundImage"), System.Drawing.Image)
        Me.PropertyGridFormat.CommandsVisibleIfAvailable = True
        Me.PropertyGridFormat.Dock = CType(resources.GetObject("PropertyGridFormat.Dock"), System.Windows.Forms.DockStyle)
        Me.PropertyGridFormat.Enabled = CType(resources.GetObject("PropertyGridFormat.Enabled"), Boolean)
        Me.PropertyGridFormat.Font = CType(resources.GetObject("PropertyGridFormat.Font"), System.Drawing.Font)
        Me.PropertyGridFormat.HelpVisible = CType(resources.GetObject("PropertyGridFormat.HelpVisible"), Boolean)
        Me.PropertyGridFormat.ImeMode = CType(resources.GetObject("PropertyGridFormat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PropertyGridFormat.LargeButtons = False
        Me.PropertyGridFormat.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyGridFormat.Location = CType(resources.GetObject("PropertyGridFormat.Location"), System.Drawing.Point)
        Me.PropertyGridFormat.Name = "PropertyGridFormat"
        Me.PropertyGridFormat.RightToLeft = CType(resources.GetObject("PropertyGridFormat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PropertyGridFormat.Size = CType(resources.GetObject("PropertyGridFormat.Size"), System.Drawing.Size)
        Me.PropertyGridFormat.TabIndex = CType(resources.GetObject("PropertyGridFormat.TabIndex"), Integer)
        Me.PropertyGridFormat.Text = resources.GetString("PropertyGridFormat.Text")
        Me.PropertyGridFormat.ToolbarVisible = False
        Me.PropertyGridFormat.ViewBackColor = System.Drawing.SystemColors.Window
        Me.PropertyGridFormat.ViewForeColor = System.Drawing.SystemColors.WindowText
        Me.PropertyGridFormat.Visible = CType(resources.GetObject("PropertyGridFormat.Visible"), Boolean)
        '
        'tbpHeader
        '
        Me.tbpHeader.AccessibleDescription = resources.GetString("tbpHeader.AccessibleDescription")
        Me.tbpHeader.AccessibleName = resources.GetString("tbpHeader.AccessibleName")
        Me.tbpHeader.Anchor = CType(resources.GetObject("tbpHeader.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpHeader.AutoScroll = CType(resources.GetObject("tbpHeader.AutoScroll"), Boolean)
        Me.tbpHeader.AutoScrollMargin = CType(resources.GetObject("tbpHeader.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpHeader.AutoScrollMinSize = CType(resources.GetObject("tbpHeader.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpHeader.BackgroundImage = CType(resources.GetObject("tbpHeader.BackgroundImage"), System.Drawing.Image)
        Me.tbpHeader.Controls.Add(Me.lblColumnIndex)
        Me.tbpHeader.Controls.Add(Me.lstColumnIndex)
        Me.tbpHeader.Controls.Add(Me.PropertyGridHeader)
        Me.tbpHeader.Dock = CType(resources.GetObject("tbpHeader.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpHeader.Enabled = CType(resources.GetObject("tbpHeader.Enabled"), Boolean)
        Me.tbpHeader.Font = CType(resources.GetObject("tbpHeader.Font"), System.Drawing.Font)
        Me.tbpHeader.ImageIndex = CType(resources.GetObject("tbpHeader.ImageIndex"), Integer)
        Me.tbpHeader.ImeMode = CType(resources.GetObject("tbpHeader.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpHeader.Location = CType(resources.GetObject("tbpHeader.Location"), System.Drawing.Point)
        Me.tbpHeader.Name = "tbpHeader"
        Me.tbpHeader.RightToLeft = CType(resources.GetObject("tbpHeader.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpHeader.Size = CType(resources.GetObject("tbpHeader.Size"), System.Drawing.Size)
        Me.tbpHeader.TabIndex = CType(resources.GetObject("tbpHeader.TabIndex"), Integer)
        Me.tbpHeader.Text = resources.GetString("tbpHeader.Text")
        Me.tbpHeader.ToolTipText = resources.GetString("tbpHeader.ToolTipText")
        Me.tbpHeader.Visible = CType(resources.GetObject("tbpHeader.Visible"), Boolean)
        '
        'lblColumnIndex
        '
        Me.lblColumnIndex.AccessibleDescription = resources.GetString("lblColumnIndex.AccessibleDescription")
        Me.lblColumnIndex.AccessibleName = resources.GetString("lblColumnIndex.AccessibleName")
        Me.lblColumnIndex.Anchor = CType(resources.GetObject("lblColumnIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColumnIndex.AutoSize = CType(resources.GetObject("lblColumnIndex.AutoSize"), Boolean)
        Me.lblColumnIndex.Dock = CType(resources.GetObject("lblColumnIndex.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColumnIndex.Enabled = CType(resources.GetObject("lblColumnIndex.Enabled"), Boolean)
        Me.lblColumnIndex.Font = CType(resources.GetObject("lblColumnIndex.Font"), System.Drawing.Font)
        Me.lblColumnIndex.Image = CType(resources.GetObject("lblColumnIndex.Image"), System.Drawing.Image)
        Me.lblColumnIndex.ImageAlign = CType(resources.GetObject("lblColumnIndex.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColumnIndex.ImageIndex = CType(resources.GetObject("lblColumnIndex.ImageIndex"), Integer)
        Me.lblColumnIndex.ImeMode = CType(resources.GetObject("lblColumnIndex.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColumnIndex.Location = CType(resources.GetObject("lblColumnIndex.Location"), System.Drawing.Point)
        Me.lblColumnIndex.Name = "lblColumnIndex"
        Me.lblColumnIndex.RightToLeft = CType(resources.GetObject("lblColumnIndex.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColumnIndex.Size = CType(resources.GetObject("lblColumnIndex.Size"), System.Drawing.Size)
        Me.lblColumnIndex.TabIndex = CType(resources.GetObject("lblColumnIndex.TabIndex"), Integer)
        Me.lblColumnIndex.Text = resources.GetString("lblColumnIndex.Text")
        Me.lblColumnIndex.TextAlign = CType(resources.GetObject("lblColumnIndex.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblColumnIndex.Visible = CType(resources.GetObject("lblColumnIndex.Visible"), Boolean)
        '
        'lstColumnIndex
        '
        Me.lstColumnIndex.AccessibleDescription = resources.GetString("lstColumnIndex.AccessibleDescription")
        Me.lstColumnIndex.AccessibleName = resources.GetString("lstColumnIndex.AccessibleName")
        Me.lstColumnIndex.Anchor = CType(resources.GetObject("lstColumnIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstColumnIndex.BackgroundImage = CType(resources.GetObject("lstColumnIndex.BackgroundImage"), System.Drawing.Image)
        Me.lstColumnIndex.ColumnWidth = CType(resources.GetObject("lstColumnIndex.ColumnWidth"), Integer)
        Me.lstColumnIndex.Dock = CType(resources.GetObject("lstColumnIndex.Dock"), System.Windows.Forms.DockStyle)
        Me.lstColumnIndex.Enabled = CType(resources.GetObject("lstColumnIndex.Enabled"), Boolean)
        Me.lstColumnIndex.Font = CType(resources.GetObject("lstColumnIndex.Font"), System.Drawing.Font)
        Me.lstColumnIndex.HorizontalExtent = CType(resources.GetObject("lstColumnIndex.HorizontalExtent"), Integer)
        Me.lstColumnIndex.HorizontalScrollbar = CType(resources.GetObject("lstColumnIndex.HorizontalScrollbar"), Boolean)
        Me.lstColumnIndex.ImeMode = CType(resources.GetObject("lstColumnIndex.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstColumnIndex.IntegralHeight = CType(resources.GetObject("lstColumnIndex.IntegralHeight"), Boolean)
        Me.lstColumnIndex.ItemHeight = CType(resources.GetObject("lstColumnIndex.ItemHeight"), Integer)
        Me.lstColumnIndex.Location = CType(resources.GetObject("lstColumnIndex.Location"), System.Drawing.Point)
        Me.lstColumnIndex.Name = "lstColumnIndex"
        Me.lstColumnIndex.RightToLeft = CType(resources.GetObject("lstColumnIndex.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstColumnIndex.ScrollAlwaysVisible = CType(resources.GetObject("lstColumnIndex.ScrollAlwaysVisible"), Boolean)
        Me.lstColumnIndex.Size = CType(resources.GetObject("lstColumnIndex.Size"), System.Drawing.Size)
        Me.lstColumnIndex.TabIndex = CType(resources.GetObject("lstColumnIndex.TabIndex"), Integer)
        Me.lstColumnIndex.Visible = CType(resources.GetObject("lstColumnIndex.Visible"), Boolean)
        '
        'PropertyGridHeader
        '
        Me.PropertyGridHeader.AccessibleDescription = resources.GetString("PropertyGridHeader.AccessibleDescription")
        Me.PropertyGridHeader.AccessibleName = resources.GetString("PropertyGridHeader.AccessibleName")
        Me.PropertyGridHeader.Anchor = CType(resources.GetObject("PropertyGridHeader.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PropertyGridHeader.BackgroundImage = CType(resources.GetObject("PropertyGridHeader.BackgroundImage"), System.Drawing.Image)
        Me.PropertyGridHeader.CommandsVisibleIfAvailable = True
        Me.PropertyGridHeader.Dock = CType(resources.GetObject("PropertyGridHeader.Dock"), System.Windows.Forms.DockStyle)
        Me.PropertyGridHeader.Enabled = CType(resources.GetObject("PropertyGridHeader.Enabled"), Boolean)
        Me.PropertyGridHeader.Font = CType(resources.GetObject("PropertyGridHeader.Font"), System.Drawing.Font)
        Me.PropertyGridHeader.HelpVisible = CType(resources.GetObject("PropertyGridHeader.HelpVisible"), Boolean)
        Me.PropertyGridHeader.ImeMode = CType(resources.GetObject("PropertyGridHeader.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PropertyGridHeader.LargeButtons = False
        Me.PropertyGridHeader.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyGridHeader.Location = CType(resources.GetObject("PropertyGridHeader.Location"), System.Drawing.Point)
        Me.PropertyGridHeader.Name = "PropertyGridHeader"
        Me.PropertyGridHeader.RightToLeft = CType(resources.GetObject("PropertyGridHeader.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PropertyGridHeader.Size = CType(resources.GetObject("PropertyGridHeader.Size"), System.Drawing.Size)
        Me.PropertyGridHeader.TabIndex = CType(resources.GetObject("PropertyGridHeader.TabIndex"), Integer)
        Me.PropertyGridHeader.Text = resources.GetString("PropertyGridHeader.Text")
        Me.PropertyGridHeader.ToolbarVisible = False
        Me.PropertyGridHeader.ViewBackColor = System.Drawing.SystemColors.Window
        Me.PropertyGridHeader.ViewForeColor = System.Drawing.SystemColors.WindowText
        Me.PropertyGridHeader.Visible = CType(resources.GetObject("PropertyGridHeader.Visible"), Boolean)
        '
        'vsbChangeRow
        '
        Me.vsbChangeRow.AccessibleDescription = resources.GetString("vsbChangeRow.AccessibleDescription")
        Me.vsbChangeRow.AccessibleName = resources.GetString("vsbChangeRow.AccessibleName")
        Me.vsbChangeRow.Anchor = CType(resources.GetObject("vsbChangeRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbChangeRow.BackgroundImage = CType(resources.GetObject("vsbChangeRow.BackgroundImage"), System.Drawing.Image)
        Me.vsbChangeRow.Dock = CType(resources.GetObject("vsbChangeRow.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbChangeRow.Enabled = CType(resources.GetObject("vsbChangeRow.Enabled"), Boolean)
        Me.vsbChangeRow.Font = CType(resources.GetObject("vsbChangeRow.Font"), System.Drawing.Font)
        Me.vsbChangeRow.ImeMode = CType(resources.GetObject("vsbChangeRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbChangeRow.Location = CType(resources.GetObject("vsbChangeRow.Location"), System.Drawing.Point)
        Me.vsbChangeRow.Maximum = 32767
        Me.vsbChangeRow.Minimum = -32767
        Me.vsbChangeRow.Name = "vsbChangeRow"
        Me.vsbChangeRow.RightToLeft = CType(resources.GetObject("vsbChangeRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.vsbChangeRow.Size = CType(resources.GetObject("vsbChangeRow.Size"), System.Drawing.Size)
        Me.vsbChangeRow.TabIndex = CType(resources.GetObject("vsbChangeRow.TabIndex"), Integer)
        Me.vsbChangeRow.Visible = CType(resources.GetObject("vsbChangeRow.Visible"), Boolean)
        '
        'txtRowText
        '
        Me.txtRowText.AccessibleDescription = resources.GetString("txtRowText.AccessibleDescription")
        Me.txtRowText.AccessibleName = resources.GetString("txtRowText.AccessibleName")
        Me.txtRowText.Anchor = CType(resources.GetObject("txtRowText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRowText.AutoSize = CType(resources.GetObject("txtRowText.AutoSize"), Boolean)
        Me.txtRowText.BackgroundImage = CType(resources.GetObject("txtRowText.BackgroundImage"), System.Drawing.Image)
        Me.txtRowText.Dock = CType(resources.GetObject("txtRowText.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRowText.Enabled = CType(resources.GetObject("txtRowText.Enabled"), Boolean)
        Me.txtRowText.Font = CType(resources.GetObject("txtRowText.Font"), System.Drawing.Font)
        Me.txtRowText.ImeMode = CType(resources.GetObject("txtRowText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRowText.Location = CType(resources.GetObject("txtRowText.Location"), System.Drawing.Point)
        Me.txtRowText.MaxLength = CType(resources.GetObject("txtRowText.MaxLength"), Integer)
        Me.txtRowText.Multiline = CType(resources.GetObject("txtRowText.Multiline"), Boolean)
        Me.txtRowText.Name = "txtRowText"
        Me.txtRowText.PasswordChar = CType(resources.GetObject("txtRowText.PasswordChar"), Char)
        Me.txtRowText.RightToLeft = CType(resources.GetObject("txtRowText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRowText.ScrollBars = CType(resources.GetObject("txtRowText.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRowText.Size = CType(resources.GetObject("txtRowText.Size"), System.Drawing.Size)
        Me.txtRowText.TabIndex = CType(resources.GetObject("txtRowText.TabIndex"), Integer)
        Me.txtRowText.Text = resources.GetString("txtRowText.Text")
        Me.txtRowText.TextAlign = CType(resources.GetObject("txtRowText.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRowText.Visible = CType(resources.GetObject("txtRowText.Visible"), Boolean)
        Me.txtRowText.WordWrap = CType(resources.GetObject("txtRowText.WordWrap"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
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
        'cmdApply
        '
        Me.cmdApply.AccessibleDescription = resources.GetString("cmdApply.AccessibleDescription")
        Me.cmdApply.AccessibleName = resources.GetString("cmdApply.AccessibleName")
        Me.cmdApply.Anchor = CType(resources.GetObject("cmdApply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdApply.BackgroundImage = CType(resources.GetObject("cmdApply.BackgroundImage"), System.Drawing.Image)
        Me.cmdApply.Dock = CType(resources.GetObject("cmdApply.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdApply.Enabled = CType(resources.GetObject("cmdApply.Enabled"), Boolean)
        Me.cmdApply.FlatStyle = CType(resources.GetObject("cmdApply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdApply.Font = CType(resources.GetObject("cmdApply.Font"), System.Drawing.Font)
        Me.cmdApply.Image = CType(resources.GetObject("cmdApply.Image"), System.Drawing.Image)
        Me.cmdApply.ImageAlign = CType(resources.GetObject("cmdApply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdApply.ImageIndex = CType(resources.GetObject("cmdApply.ImageIndex"), Integer)
        Me.cmdApply.ImeMode = CType(resources.GetObject("cmdApply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdApply.Location = CType(resources.GetObject("cmdApply.Location"), System.Drawing.Point)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = CType(resources.GetObject("cmdApply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdApply.Size = CType(resources.GetObject("cmdApply.Size"), System.Drawing.Size)
        Me.cmdApply.TabIndex = CType(resources.GetObject("cmdApply.TabIndex"), Integer)
        Me.cmdApply.Text = resources.GetString("cmdApply.Text")
        Me.cmdApply.TextAlign = CType(resources.GetObject("cmdApply.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdApply.Visible = CType(resources.GetObject("cmdApply.Visible"), Boolean)
        '
        'frmRowProperty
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
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.vsbChangeRow)
        Me.Controls.Add(Me.txtRowText)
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
        Me.Name = "frmRowProperty"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpFormat.ResumeLayout(False)
        Me.tbpHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
