Partial Class frmDataBaseTable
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lstTable As System.Windows.Forms.ListBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpTable As System.Windows.Forms.TabPage
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDataBaseTable))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lstTable = New System.Windows.Forms.ListBox
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpTable = New System.Windows.Forms.TabPage
        Me.tabOptions.SuspendLayout()
        Me.tbpTable.SuspendLayout()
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
        'lstTable
        '
        Me.lstTable.AccessibleDescription = resources.GetString("lstTable.AccessibleDescription")
        Me.lstTable.AccessibleName = resources.GetString("lstTable.AccessibleName")
        Me.lstTable.Anchor = CType(resources.GetObject("lstTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstTable.BackgroundImage = CType(resources.GetObject("lstTable.BackgroundImage"), System.Drawing.Image)
        Me.lstTable.ColumnWidth = CType(resources.GetObject("lstTable.ColumnWidth"), Integer)
        Me.lstTable.Dock = CType(resources.GetObject("lstTable.Dock"), System.Windows.Forms.DockStyle)
        Me.lstTable.Enabled = CType(resources.GetObject("lstTable.Enabled"), Boolean)
        Me.lstTable.Font = CType(resources.GetObject("lstTable.Font"), System.Drawing.Font)
        Me.lstTable.HorizontalExtent = CType(resources.GetObject("lstTable.HorizontalExtent"), Integer)
        Me.lstTable.HorizontalScrollbar = CType(resources.GetObject("lstTable.HorizontalScrollbar"), Boolean)
        Me.lstTable.ImeMode = CType(resources.GetObject("lstTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstTable.IntegralHeight = CType(resources.GetObject("lstTable.IntegralHeight"), Boolean)
        Me.lstTable.ItemHeight = CType(resources.GetObject("lstTable.ItemHeight"), Integer)
        Me.lstTable.Location = CType(resources.GetObject("lstTable.Location"), System.Drawing.Point)
        Me.lstTable.Name = "lstTable"
        Me.lstTable.RightToLeft = CType(resources.GetObject("lstTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstTable.ScrollAlwaysVisible = CType(resources.GetObject("lstTable.ScrollAlwaysVisible"), Boolean)
        Me.lstTable.Size = CType(resources.GetObject("lstTable.Size"), System.Drawing.Size)
        Me.lstTable.TabIndex = CType(resources.GetObject("lstTable.TabIndex"), Integer)
        Me.lstTable.Visible = CType(resources.GetObject("lstTable.Visible"), Boolean)
        '
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpTable)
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
        'tbpTable
        '
        Me.tbpTable.AccessibleDescription = resources.GetString("tbpTable.AccessibleDescription")
        Me.tbpTable.AccessibleName = resources.GetString("tbpTable.AccessibleName")
        Me.tbpTable.Anchor = CType(resources.GetObject("tbpTable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpTable.AutoScroll = CType(resources.GetObject("tbpTable.AutoScroll"), Boolean)
        Me.tbpTable.AutoScrollMargin = CType(resources.GetObject("tbpTable.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpTable.AutoScrollMinSize = CType(resources.GetObject("tbpTable.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpTable.BackgroundImage = CType(resources.GetObject("tbpTable.BackgroundImage"), System.Drawing.Image)
        Me.tbpTable.Controls.Add(Me.lstTable)
        Me.tbpTable.Dock = CType(resources.GetObject("tbpTable.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpTable.Enabled = CType(resources.GetObject("tbpTable.Enabled"), Boolean)
        Me.tbpTable.Font = CType(resources.GetObject("tbpTable.Font"), System.Drawing.Font)
        Me.tbpTable.ImageIndex = CType(resources.GetObject("tbpTable.ImageIndex"), Integer)
        Me.tbpTable.ImeMode = CType(resources.GetObject("tbpTable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpTable.Location = CType(resources.GetObject("tbpTable.Location"), System.Drawing.Point)
        Me.tbpTable.Name = "tbpTable"
        Me.tbpTable.RightToLeft = CType(resources.GetObject("tbpTable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpTable.Size = CType(resources.GetObject("tbpTable.Size"), System.Drawing.Size)
        Me.tbpTable.TabIndex = CType(resources.GetObject("tbpTable.TabIndex"), Integer)
        Me.tbpTable.Text = resources.GetString("tbpTable.Text")
        Me.tbpTable.ToolTipText = resources.GetString("tbpTable.ToolTipText")
        Me.tbpTable.Visible = CType(resources.GetObject("tbpTable.Visible"), Boolean)
        '
        'frmDataBaseTable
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
        Me.Name = "frmDataBaseTable"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpTable.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
