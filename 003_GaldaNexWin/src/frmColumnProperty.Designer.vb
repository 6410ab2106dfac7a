<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnProperty
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbpCellType As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtColumnText As System.Windows.Forms.TextBox
    Friend WithEvents PropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstCellType As System.Windows.Forms.ListBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents vsbChangeColumn As System.Windows.Forms.HScrollBar
    Friend WithEvents tbpFormat As System.Windows.Forms.TabPage
    Friend WithEvents tbpHeader As System.Windows.Forms.TabPage
    Friend WithEvents PropertyGridHeader As System.Windows.Forms.PropertyGrid
    Friend WithEvents PropertyGridFormat As System.Windows.Forms.PropertyGrid
    Friend WithEvents lstRowIndex As System.Windows.Forms.ListBox
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents lblRowIndex As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmColumnProperty))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpCellType = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.PropertyGrid = New System.Windows.Forms.PropertyGrid
        Me.lstCellType = New System.Windows.Forms.ListBox
        Me.tbpFormat = New System.Windows.Forms.TabPage
        Me.PropertyGridFormat = New System.Windows.Forms.PropertyGrid
        Me.tbpHeader = New System.Windows.Forms.TabPage
        Me.lblRowIndex = New System.Windows.Forms.Label
        Me.lstRowIndex = New System.Windows.Forms.ListBox
        Me.PropertyGridHeader = New System.Windows.Forms.PropertyGrid
        Me.vsbChangeColumn = New System.Windows.Forms.HScrollBar
        Me.txtColumnText = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdApply = New System.Windows.Forms.Button
        Me.tabOptions.SuspendLayout()
        Me.tbpCellType.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpCellType)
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
        'tbpCellType
        '
        Me.tbpCellType.AccessibleDescription = resources.GetString("tbpCellType.AccessibleDescription")
        Me.tbpCellType.AccessibleName = resources.GetString("tbpCellType.AccessibleName")
        Me.tbpCellType.Anchor = CType(resources.GetObject("tbpCellType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCellType.AutoScroll = CType(resources.GetObject("tbpCellType.AutoScroll"), Boolean)
        Me.tbpCellType.AutoScrollMargin = CType(resources.GetObject("tbpCellType.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCellType.AutoScrollMinSize = CType(resources.GetObject("tbpCellType.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCellType.BackgroundImage = CType(resources.GetObject("tbpCellType.BackgroundImage"), System.Drawing.Image)
        Me.tbpCellType.Controls.Add(Me.Label1)
        Me.tbpCellType.Controls.Add(Me.PropertyGrid)
        Me.tbpCellType.Controls.Add(Me.lstCellType)
        Me.tbpCellType.Dock = CType(resources.GetObject("tbpCellType.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCellType.Enabled = CType(resources.GetObject("tbpCellType.Enabled"), Boolean)
        Me.tbpCellType.Font = CType(resources.GetObject("tbpCellType.Font"), System.Drawing.Font)
        Me.tbpCellType.ImageIndex = CType(resources.GetObject("tbpCellType.ImageIndex"), Integer)
        Me.tbpCellType.ImeMode = CType(resources.GetObject("tbpCellType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCellType.Location = CType(resources.GetObject("tbpCellType.Location"), System.Drawing.Point)
        Me.tbpCellType.Name = "tbpCellType"
        Me.tbpCellType.RightToLeft = CType(resources.GetObject("tbpCellType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCellType.Size = CType(resources.GetObject("tbpCellType.Size"), System.Drawing.Size)
        Me.tbpCellType.TabIndex = CType(resources.GetObject("tbpCellType.TabIndex"), Integer)
        Me.tbpCellType.Text = resources.GetString("tbpCellType.Text")
        Me.tbpCellType.ToolTipText = resources.GetString("tbpCellType.ToolTipText")
        Me.tbpCellType.Visible = CType(resources.GetObject("tbpCellType.Visible"), Boolean)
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
        'PropertyGrid
        '
        Me.PropertyGrid.AccessibleDescription = resources.GetString("PropertyGrid.AccessibleDescription")
        Me.PropertyGrid.AccessibleName = resources.GetString("PropertyGrid.AccessibleName")
        Me.PropertyGrid.Anchor = CType(resources.GetObject("PropertyGrid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PropertyGrid.BackgroundImage = CType(resources.GetObject("PropertyGrid.BackgroundImage"), System.Drawing.Image)
        Me.PropertyGrid.CommandsVisibleIfAvailable = True
        Me.PropertyGrid.Dock = CType(resources.GetObject("PropertyGrid.Dock"), System.Windows.Forms.DockStyle)
        Me.PropertyGrid.Enabled = CType(resources.GetObject("PropertyGrid.Enabled"), Boolean)
        Me.PropertyGrid.Font = CType(resources.GetObject("PropertyGrid.Font"), System.Drawing.Font)
        Me.PropertyGrid.HelpVisible = CType(resources.GetObject("PropertyGrid.HelpVisible"), Boolean)
        Me.PropertyGrid.ImeMode = CType(resources.GetObject("PropertyGrid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PropertyGrid.LargeButtons = False
        Me.PropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyGrid.Location = CType(resources.GetObject("PropertyGrid.Location"), System.Drawing.Point)
        Me.PropertyGrid.Name = "PropertyGrid"
        Me.PropertyGrid.RightToLeft = CType(resources.GetObject("PropertyGrid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PropertyGrid.Size = CType(resources.GetObject("PropertyGrid.Size"), System.Drawing.Size)
        Me.PropertyGrid.TabIndex = CType(resources.GetObject("PropertyGrid.TabIndex"), Integer)
        Me.PropertyGrid.Text = resources.GetString("PropertyGrid.Text")
        Me.PropertyGrid.ToolbarVisible = False
        Me.PropertyGrid.ViewBackColor = System.Drawing.SystemColors.Window
        Me.PropertyGrid.ViewForeColor = System.Drawing.SystemColors.WindowText
        Me.PropertyGrid.Visible = CType(resources.GetObject("PropertyGrid.Visible"), Boolean)
        '
        'lstCellType
        '
        Me.lstCellType.AccessibleDescription = resources.GetString("lstCellType.AccessibleDescription")
        Me.lstCellType.AccessibleName = resources.GetString("lstCellType.AccessibleName")
        Me.lstCellType.Anchor = CType(resources.GetObject("lstCellType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstCellType.BackgroundImage = CType(resources.GetObject("lstCellType.BackgroundImage"), System.Drawing.Image)
        Me.lstCellType.ColumnWidth = CType(resources.GetObject("lstCellType.ColumnWidth"), Integer)
        Me.lstCellType.Dock = CType(resources.GetObject("lstCellType.Dock"), System.Windows.Forms.DockStyle)
        Me.lstCellType.Enabled = CType(resources.GetObject("lstCellType.Enabled"), Boolean)
        Me.lstCellType.Font = CType(resources.GetObject("lstCellType.Font"), System.Drawing.Font)
        Me.lstCellType.HorizontalExtent = CType(resources.GetObject("lstCellType.HorizontalExtent"), Integer)
        Me.lstCellType.HorizontalScrollbar = CType(resources.GetObject("lstCellType.HorizontalScrollbar"), Boolean)
        Me.lstCellType.ImeMode = CType(resources.GetObject("lstCellType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstCellType.IntegralHeight = CType(resources.GetObject("lstCellType.IntegralHeight"), Boolean)
        Me.lstCellType.ItemHeight = CType(resources.GetObject("lstCellType.ItemHeight"), Integer)
        Me.lstCellType.Location = CType(resources.GetObject("lstCellType.Location"), System.Drawing.Point)
        Me.lstCellType.Name = "lstCellType"
        Me.lstCellType.RightToLeft = CType(resources.GetObject("lstCellType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstCellType.ScrollAlwaysVisible = CType(resources.GetObject("lstCellType.ScrollAlwaysVisible"), Boolean)
        Me.lstCellType.Size = CType(resources.GetObject("lstCellType.Size"), System.Drawing.Size)
        Me.lstCellType.TabIndex = CType(resources.GetObject("lstCellType.TabIndex"), Integer)
        Me.lstCellType.Visible = CType(resources.GetObject("lstCellType.Visible"), Boolean)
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
        Me.tbpHeader.Controls.Add(Me.lblRowIndex)
        Me.tbpHeader.Controls.Add(Me.lstRowIndex)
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
        'lblRowIndex
        '
        Me.lblRowIndex.AccessibleDescription = resources.GetString("lblRowIndex.AccessibleDescription")
        Me.lblRowIndex.AccessibleName = resources.GetString("lblRowIndex.AccessibleName")
        Me.lblRowIndex.Anchor = CType(resources.GetObject("lblRowIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRowIndex.AutoSize = CType(resources.GetObject("lblRowIndex.AutoSize"), Boolean)
        Me.lblRowIndex.Dock = CType(resources.GetObject("lblRowIndex.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRowIndex.Enabled = CType(resources.GetObject("lblRowIndex.Enabled"), Boolean)
        Me.lblRowIndex.Font = CType(resources.GetObject("lblRowIndex.Font"), System.Drawing.Font)
        Me.lblRowIndex.Image = CType(resources.GetObject("lblRowIndex.Image"), System.Drawing.Image)
        Me.lblRowIndex.ImageAlign = CType(resources.GetObject("lblRowIndex.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRowIndex.ImageIndex = CType(resources.GetObject("lblRowIndex.ImageIndex"), Integer)
        Me.lblRowIndex.ImeMode = CType(resources.GetObject("lblRowIndex.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRowIndex.Location = CType(resources.GetObject("lblRowIndex.Location"), System.Drawing.Point)
        Me.lblRowIndex.Name = "lblRowIndex"
        Me.lblRowIndex.RightToLeft = CType(resources.GetObject("lblRowIndex.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRowIndex.Size = CType(resources.GetObject("lblRowIndex.Size"), System.Drawing.Size)
        Me.lblRowIndex.TabIndex = CType(resources.GetObject("lblRowIndex.TabIndex"), Integer)
        Me.lblRowIndex.Text = resources.GetString("lblRowIndex.Text")
        Me.lblRowIndex.TextAlign = CType(resources.GetObject("lblRowIndex.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRowIndex.Visible = CType(resources.GetObject("lblRowIndex.Visible"), Boolean)
        '
        'lstRowIndex
        '
        Me.lstRowIndex.AccessibleDescription = resources.GetString("lstRowIndex.AccessibleDescription")
        Me.lstRowIndex.AccessibleName = resources.GetString("lstRowIndex.AccessibleName")
        Me.lstRowIndex.Anchor = CType(resources.GetObject("lstRowIndex.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstRowIndex.BackgroundImage = CType(resources.GetObject("lstRowIndex.BackgroundImage"), System.Drawing.Image)
        Me.lstRowIndex.ColumnWidth = CType(resources.GetObject("lstRowIndex.ColumnWidth"), Integer)
        Me.lstRowIndex.Dock = CType(resources.GetObject("lstRowIndex.Dock"), System.Windows.Forms.DockStyle)
        Me.lstRowIndex.Enabled = CType(resources.GetObject("lstRowIndex.Enabled"), Boolean)
        Me.lstRowIndex.Font = CType(resources.GetObject("lstRowIndex.Font"), System.Drawing.Font)
        Me.lstRowIndex.HorizontalExtent = CType(resources.GetObject("lstRowIndex.HorizontalExtent"), Integer)
        Me.lstRowIndex.HorizontalScrollbar = CType(resources.GetObject("lstRowIndex.HorizontalScrollbar"), Boolean)
        Me.lstRowIndex.ImeMode = CType(resources.GetObject("lstRowIndex.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstRowIndex.IntegralHeight = CType(resources.GetObject("lstRowIndex.IntegralHeight"), Boolean)
        Me.lstRowIndex.ItemHeight = CType(resources.GetObject("lstRowIndex.ItemHeight"), Integer)
        Me.lstRowIndex.Location = CType(resources.GetObject("lstRowIndex.Location"), System.Drawing.Point)
        Me.lstRowIndex.Name = "lstRowIndex"
        Me.lstRowIndex.RightToLeft = CType(resources.GetObject("lstRowIndex.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstRowIndex.ScrollAlwaysVisible = CType(resources.GetObject("lstRowIndex.ScrollAlwaysVisible"), Boolean)
        Me.lstRowIndex.Size = CType(resources.GetObject("lstRowIndex.Size"), System.Drawing.Size)
        Me.lstRowIndex.TabIndex = CType(resources.GetObject("lstRowIndex.TabIndex"), Integer)
        Me.lstRowIndex.Visible = CType(resources.GetObject("lstRowIndex.Visible"), Boolean)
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
        'vsbChangeColumn
        '
        Me.vsbChangeColumn.AccessibleDescription = resources.GetString("vsbChangeColumn.AccessibleDescription")
        Me.vsbChangeColumn.AccessibleName = resources.GetString("vsbChangeColumn.AccessibleName")
        Me.vsbChangeColumn.Anchor = CType(resources.GetObject("vsbChangeColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.vsbChangeColumn.BackgroundImage = CType(resources.GetObject("vsbChangeColumn.BackgroundImage"), System.Drawing.Image)
        Me.vsbChangeColumn.Dock = CType(resources.GetObject("vsbChangeColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.vsbChangeColumn.Enabled = CType(resources.GetObject("vsbChangeColumn.Enabled"), Boolean)
        Me.vsbChangeColumn.Font = CType(resources.GetObject("vsbChangeColumn.Font"), System.Drawing.Font)
        Me.vsbChangeColumn.ImeMode = CType(resources.GetObject("vsbChangeColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.vsbChangeColumn.Location = CType(resources.GetObject("vsbChangeColumn.Location"), System.Drawing.Point)
        Me.vsbChangeColumn.Maximum = 32767
        Me.vsbChangeColumn.Minimum = -32767
        Me.vsbChangeColumn.Name = "vsbChangeColumn"
        Me.vsbChangeColumn.RightToLeft = CType(resources.GetObject("vsbChangeColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.vsbChangeColumn.Size = CType(resources.GetObject("vsbChangeColumn.Size"), System.Drawing.Size)
        Me.vsbChangeColumn.TabIndex = CType(resources.GetObject("vsbChangeColumn.TabIndex"), Integer)
        Me.vsbChangeColumn.Visible = CType(resources.GetObject("vsbChangeColumn.Visible"), Boolean)
        '
        'txtColumnText
        '
        Me.txtColumnText.AccessibleDescription = resources.GetString("txtColumnText.AccessibleDescription")
        Me.txtColumnText.AccessibleName = resources.GetString("txtColumnText.AccessibleName")
        Me.txtColumnText.Anchor = CType(resources.GetObject("txtColumnText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtColumnText.AutoSize = CType(resources.GetObject("txtColumnText.AutoSize"), Boolean)
        Me.txtColumnText.BackgroundImage = CType(resources.GetObject("txtColumnText.BackgroundImage"), System.Drawing.Image)
        Me.txtColumnText.Dock = CType(resources.GetObject("txtColumnText.Dock"), System.Windows.Forms.DockStyle)
        Me.txtColumnText.Enabled = CType(resources.GetObject("txtColumnText.Enabled"), Boolean)
        Me.txtColumnText.Font = CType(resources.GetObject("txtColumnText.Font"), System.Drawing.Font)
        Me.txtColumnText.ImeMode = CType(resources.GetObject("txtColumnText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtColumnText.Location = CType(resources.GetObject("txtColumnText.Location"), System.Drawing.Point)
        Me.txtColumnText.MaxLength = CType(resources.GetObject("txtColumnText.MaxLength"), Integer)
        Me.txtColumnText.Multiline = CType(resources.GetObject("txtColumnText.Multiline"), Boolean)
        Me.txtColumnText.Name = "txtColumnText"
        Me.txtColumnText.PasswordChar = CType(resources.GetObject("txtColumnText.PasswordChar"), Char)
        Me.txtColumnText.RightToLeft = CType(resources.GetObject("txtColumnText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtColumnText.ScrollBars = CType(resources.GetObject("txtColumnText.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtColumnText.Size = CType(resources.GetObject("txtColumnText.Size"), System.Drawing.Size)
        Me.txtColumnText.TabIndex = CType(resources.GetObject("txtColumnText.TabIndex"), Integer)
        Me.txtColumnText.Text = resources.GetString("txtColumnText.Text")
        Me.txtColumnText.TextAlign = CType(resources.GetObject("txtColumnText.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtColumnText.Visible = CType(resources.GetObject("txtColumnText.Visible"), Boolean)
        Me.txtColumnText.WordWrap = CType(resources.GetObject("txtColumnText.WordWrap"), Boolean)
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
        'frmColumnProperty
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
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.vsbChangeColumn)
        Me.Controls.Add(Me.txtColumnText)
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmColumnProperty"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpCellType.ResumeLayout(False)
        Me.tbpFormat.ResumeLayout(False)
        Me.tbpHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
