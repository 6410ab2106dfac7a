Partial Class frmSort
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
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstColumn As System.Windows.Forms.ListBox
    Friend WithEvents rdbOrderAscending As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOrderDescending As System.Windows.Forms.RadioButton
    Friend WithEvents grpSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents grpOrder As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSort))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.grpSortBy = New System.Windows.Forms.GroupBox()
        Me.cmdInsertData = New System.Windows.Forms.Button()
        Me.lstColumn = New System.Windows.Forms.ListBox()
        Me.rdbOrderAscending = New System.Windows.Forms.RadioButton()
        Me.rdbOrderDescending = New System.Windows.Forms.RadioButton()
        Me.lstVariable = New System.Windows.Forms.ListBox()
        Me.grpOrder = New System.Windows.Forms.GroupBox()
        Me.grpSortBy.SuspendLayout()
        Me.grpOrder.SuspendLayout()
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
        'grpSortBy
        '
        Me.grpSortBy.AccessibleDescription = resources.GetString("grpSortBy.AccessibleDescription")
        Me.grpSortBy.AccessibleName = resources.GetString("grpSortBy.AccessibleName")
        Me.grpSortBy.Anchor = CType(resources.GetObject("grpSortBy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSortBy.BackgroundImage = CType(resources.GetObject("grpSortBy.BackgroundImage"), System.Drawing.Image)
        Me.grpSortBy.Controls.Add(Me.cmdInsertData)
        Me.grpSortBy.Controls.Add(Me.lstColumn)
        Me.grpSortBy.Dock = CType(resources.GetObject("grpSortBy.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSortBy.Enabled = CType(resources.GetObject("grpSortBy.Enabled"), Boolean)
        Me.grpSortBy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSortBy.Font = CType(resources.GetObject("grpSortBy.Font"), System.Drawing.Font)
        Me.grpSortBy.ImeMode = CType(resources.GetObject("grpSortBy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSortBy.Location = CType(resources.GetObject("grpSortBy.Location"), System.Drawing.Point)
        Me.grpSortBy.Name = "grpSortBy"
        Me.grpSortBy.RightToLeft = CType(resources.GetObject("grpSortBy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSortBy.Size = CType(resources.GetObject("grpSortBy.Size"), System.Drawing.Size)
        Me.grpSortBy.TabIndex = CType(resources.GetObject("grpSortBy.TabIndex"), Integer)
        Me.grpSortBy.TabStop = False
        Me.grpSortBy.Text = resources.GetString("grpSortBy.Text")
        Me.grpSortBy.Visible = CType(resources.GetObject("grpSortBy.Visible"), Boolean)
        '
        'cmdInsertData
        '
        Me.cmdInsertData.AccessibleDescription = resources.GetString("cmdInsertData.AccessibleDescription")
        Me.cmdInsertData.AccessibleName = resources.GetString("cmdInsertData.AccessibleName")
        Me.cmdInsertData.Anchor = CType(resources.GetObject("cmdInsertData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdInsertData.BackgroundImage = CType(resources.GetObject("cmdInsertData.BackgroundImage"), System.Drawing.Image)
        Me.cmdInsertData.Dock = CType(resources.GetObject("cmdInsertData.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdInsertData.Enabled = CType(resources.GetObject("cmdInsertData.Enabled"), Boolean)
        Me.cmdInsertData.FlatStyle = CType(resources.GetObject("cmdInsertData.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdInsertData.Font = CType(resources.GetObject("cmdInsertData.Font"), System.Drawing.Font)
        Me.cmdInsertData.Image = CType(resources.GetObject("cmdInsertData.Image"), System.Drawing.Image)
        Me.cmdInsertData.ImageAlign = CType(resources.GetObject("cmdInsertData.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertData.ImageIndex = CType(resources.GetObject("cmdInsertData.ImageIndex"), Integer)
        Me.cmdInsertData.ImeMode = CType(resources.GetObject("cmdInsertData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdInsertData.Location = CType(resources.GetObject("cmdInsertData.Location"), System.Drawing.Point)
        Me.cmdInsertData.Name = "cmdInsertData"
        Me.cmdInsertData.RightToLeft = CType(resources.GetObject("cmdInsertData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdInsertData.Size = CType(resources.GetObject("cmdInsertData.Size"), System.Drawing.Size)
        Me.cmdInsertData.TabIndex = CType(resources.GetObject("cmdInsertData.TabIndex"), Integer)
        Me.cmdInsertData.Text = resources.GetString("cmdInsertData.Text")
        Me.cmdInsertData.TextAlign = CType(resources.GetObject("cmdInsertData.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdInsertData.Visible = CType(resources.GetObject("cmdInsertData.Visible"), Boolean)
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
        Me.lstColumn.Size = CType(resources.GetObject("lstColumn.Size"), System.Drawing.Size)
        Me.lstColumn.TabIndex = CType(resources.GetObject("lstColumn.TabIndex"), Integer)
        Me.lstColumn.Visible = CType(resources.GetObject("lstColumn.Visible"), Boolean)
        '
        'rdbOrderAscending
        '
        Me.rdbOrderAscending.AccessibleDescription = resources.GetString("rdbOrderAscending.AccessibleDescription")
        Me.rdbOrderAscending.AccessibleName = resources.GetString("rdbOrderAscending.AccessibleName")
        Me.rdbOrderAscending.Anchor = CType(resources.GetObject("rdbOrderAscending.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbOrderAscending.Appearance = CType(resources.GetObject("rdbOrderAscending.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbOrderAscending.BackgroundImage = CType(resources.GetObject("rdbOrderAscending.BackgroundImage"), System.Drawing.Image)
        Me.rdbOrderAscending.CheckAlign = CType(resources.GetObject("rdbOrderAscending.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbOrderAscending.Checked = True
        Me.rdbOrderAscending.Dock = CType(resources.GetObject("rdbOrderAscending.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbOrderAscending.Enabled = CType(resources.GetObject("rdbOrderAscending.Enabled"), Boolean)
        Me.rdbOrderAscending.FlatStyle = CType(resources.GetObject("rdbOrderAscending.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbOrderAscending.Font = CType(resources.GetObject("rdbOrderAscending.Font"), System.Drawing.Font)
        Me.rdbOrderAscending.Image = CType(resources.GetObject("rdbOrderAscending.Image"), System.Drawing.Image)
        Me.rdbOrderAscending.ImageAlign = CType(resources.GetObject("rdbOrderAscending.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbOrderAscending.ImageIndex = CType(resources.GetObject("rdbOrderAscending.ImageIndex"), Integer)
        Me.rdbOrderAscending.ImeMode = CType(resources.GetObject("rdbOrderAscending.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbOrderAscending.Location = CType(resources.GetObject("rdbOrderAscending.Location"), System.Drawing.Point)
        Me.rdbOrderAscending.Name = "rdbOrderAscending"
        Me.rdbOrderAscending.RightToLeft = CType(resources.GetObject("rdbOrderAscending.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbOrderAscending.Size = CType(resources.GetObject("rdbOrderAscending.Size"), System.Drawing.Size)
        Me.rdbOrderAscending.TabIndex = CType(resources.GetObject("rdbOrderAscending.TabIndex"), Integer)
        Me.rdbOrderAscending.TabStop = True
        Me.rdbOrderAscending.Text = resources.GetString("rdbOrderAscending.Text")
        Me.rdbOrderAscending.TextAlign = CType(resources.GetObject("rdbOrderAscending.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbOrderAscending.Visible = CType(resources.GetObject("rdbOrderAscending.Visible"), Boolean)
        '
        'rdbOrderDescending
        '
        Me.rdbOrderDescending.AccessibleDescription = resources.GetString("rdbOrderDescending.AccessibleDescription")
        Me.rdbOrderDescending.AccessibleName = resources.GetString("rdbOrderDescending.AccessibleName")
        Me.rdbOrderDescending.Anchor = CType(resources.GetObject("rdbOrderDescending.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbOrderDescending.Appearance = CType(resources.GetObject("rdbOrderDescending.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbOrderDescending.BackgroundImage = CType(resources.GetObject("rdbOrderDescending.BackgroundImage"), System.Drawing.Image)
        Me.rdbOrderDescending.CheckAlign = CType(resources.GetObject("rdbOrderDescending.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbOrderDescending.Dock = CType(resources.GetObject("rdbOrderDescending.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbOrderDescending.Enabled = CType(resources.GetObject("rdbOrderDescending.Enabled"), Boolean)
        Me.rdbOrderDescending.FlatStyle = CType(resources.GetObject("rdbOrderDescending.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbOrderDescending.Font = CType(resources.GetObject("rdbOrderDescending.Font"), System.Drawing.Font)
        Me.rdbOrderDescending.Image = CType(resources.GetObject("rdbOrderDescending.Image"), System.Drawing.Image)
        Me.rdbOrderDescending.ImageAlign = CType(resources.GetObject("rdbOrderDescending.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbOrderDescending.ImageIndex = CType(resources.GetObject("rdbOrderDescending.ImageIndex"), Integer)
        Me.rdbOrderDescending.ImeMode = CType(resources.GetObject("rdbOrderDescending.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbOrderDescending.Location = CType(resources.GetObject("rdbOrderDescending.Location"), System.Drawing.Point)
        Me.rdbOrderDescending.Name = "rdbOrderDescending"
        Me.rdbOrderDescending.RightToLeft = CType(resources.GetObject("rdbOrderDescending.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbOrderDescending.Size = CType(resources.GetObject("rdbOrderDescending.Size"), System.Drawing.Size)
        Me.rdbOrderDescending.TabIndex = CType(resources.GetObject("rdbOrderDescending.TabIndex"), Integer)
        Me.rdbOrderDescending.Text = resources.GetString("rdbOrderDescending.Text")
        Me.rdbOrderDescending.TextAlign = CType(resources.GetObject("rdbOrderDescending.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbOrderDescending.Visible = CType(resources.GetObject("rdbOrderDescending.Visible"), Boolean)
        '
        'lstVariable
        '
        Me.lstVariable.AccessibleDescription = resources.GetString("lstVariable.AccessibleDescription")
        Me.lstVariable.AccessibleName = resources.GetString("lstVariable.AccessibleName")
        Me.lstVariable.AllowDrop = True
        Me.lstVariable.Anchor = CType(resources.GetObject("lstVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariable.BackgroundImage = CType(resources.GetObject("lstVariable.BackgroundImage"), System.Drawing.Image)
        Me.lstVariable.ColumnWidth = CType(resources.GetObject("lstVariable.ColumnWidth"), Integer)
        Me.lstVariable.Dock = CType(resources.GetObject("lstVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariable.Enabled = CType(resources.GetObject("lstVariable.Enabled"), Boolean)
        Me.lstVariable.Font = CType(resources.GetObject("lstVariable.Font"), System.Drawing.Font)
        Me.lstVariable.HorizontalExtent = CType(resources.GetObject("lstVariable.HorizontalExtent"), Integer)
        Me.lstVariable.HorizontalScrollbar = CType(resources.GetObject("lstVariable.HorizontalScrollbar"), Boolean)
        Me.lstVariable.ImeMode = CType(resources.GetObject("lstVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariable.IntegralHeight = CType(resources.GetObject("lstVariable.IntegralHeight"), Boolean)
        Me.lstVariable.ItemHeight = CType(resources.GetObject("lstVariable.ItemHeight"), Integer)
        Me.lstVariable.Location = CType(resources.GetObject("lstVariable.Location"), System.Drawing.Point)
        Me.lstVariable.Name = "lstVariable"
        Me.lstVariable.RightToLeft = CType(resources.GetObject("lstVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstVariable.Size = CType(resources.GetObject("lstVariable.Size"), System.Drawing.Size)
        Me.lstVariable.TabIndex = CType(resources.GetObject("lstVariable.TabIndex"), Integer)
        Me.lstVariable.Visible = CType(resources.GetObject("lstVariable.Visible"), Boolean)
        '
        'grpOrder
        '
        Me.grpOrder.AccessibleDescription = resources.GetString("grpOrder.AccessibleDescription")
        Me.grpOrder.AccessibleName = resources.GetString("grpOrder.AccessibleName")
        Me.grpOrder.Anchor = CType(resources.GetObject("grpOrder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpOrder.BackgroundImage = CType(resources.GetObject("grpOrder.BackgroundImage"), System.Drawing.Image)
        Me.grpOrder.Controls.Add(Me.rdbOrderAscending)
        Me.grpOrder.Controls.Add(Me.rdbOrderDescending)
        Me.grpOrder.Dock = CType(resources.GetObject("grpOrder.Dock"), System.Windows.Forms.DockStyle)
        Me.grpOrder.Enabled = CType(resources.GetObject("grpOrder.Enabled"), Boolean)
        Me.grpOrder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOrder.Font = CType(resources.GetObject("grpOrder.Font"), System.Drawing.Font)
        Me.grpOrder.ImeMode = CType(resources.GetObject("grpOrder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpOrder.Location = CType(resources.GetObject("grpOrder.Location"), System.Drawing.Point)
        Me.grpOrder.Name = "grpOrder"
        Me.grpOrder.RightToLeft = CType(resources.GetObject("grpOrder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpOrder.Size = CType(resources.GetObject("grpOrder.Size"), System.Drawing.Size)
        Me.grpOrder.TabIndex = CType(resources.GetObject("grpOrder.TabIndex"), Integer)
        Me.grpOrder.TabStop = False
        Me.grpOrder.Text = resources.GetString("grpOrder.Text")
        Me.grpOrder.Visible = CType(resources.GetObject("grpOrder.Visible"), Boolean)
        '
        'frmSort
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
        Me.Controls.Add(Me.grpOrder)
        Me.Controls.Add(Me.lstVariable)
        Me.Controls.Add(Me.grpSortBy)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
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
        Me.Name = "frmSort"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grpSortBy.ResumeLayout(False)
        Me.grpOrder.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
