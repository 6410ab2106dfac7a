Partial Class frmGoto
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblColumn As System.Windows.Forms.Label
    Friend WithEvents cboColumn As System.Windows.Forms.ComboBox
    Friend WithEvents cboRow As System.Windows.Forms.ComboBox
    Friend WithEvents lblRow As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGoto))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblColumn = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboRow = New System.Windows.Forms.ComboBox
        Me.cboColumn = New System.Windows.Forms.ComboBox
        Me.lblRow = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.cboRow)
        Me.GroupBox1.Controls.Add(Me.cboColumn)
        Me.GroupBox1.Controls.Add(Me.lblColumn)
        Me.GroupBox1.Controls.Add(Me.lblRow)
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
        'cboRow
        '
        Me.cboRow.AccessibleDescription = resources.GetString("cboRow.AccessibleDescription")
        Me.cboRow.AccessibleName = resources.GetString("cboRow.AccessibleName")
        Me.cboRow.Anchor = CType(resources.GetObject("cboRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboRow.BackgroundImage = CType(resources.GetObject("cboRow.BackgroundImage"), System.Drawing.Image)
        Me.cboRow.Dock = CType(resources.GetObject("cboRow.Dock"), System.Windows.Forms.DockStyle)
        Me.cboRow.Enabled = CType(resources.GetObject("cboRow.Enabled"), Boolean)
        Me.cboRow.Font = CType(resources.GetObject("cboRow.Font"), System.Drawing.Font)
        Me.cboRow.ImeMode = CType(resources.GetObject("cboRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboRow.IntegralHeight = CType(resources.GetObject("cboRow.IntegralHeight"), Boolean)
        Me.cboRow.ItemHeight = CType(resources.GetObject("cboRow.ItemHeight"), Integer)
        Me.cboRow.Location = CType(resources.GetObject("cboRow.Location"), System.Drawing.Point)
        Me.cboRow.MaxDropDownItems = CType(resources.GetObject("cboRow.MaxDropDownItems"), Integer)
        Me.cboRow.MaxLength = CType(resources.GetObject("cboRow.MaxLength"), Integer)
        Me.cboRow.Name = "cboRow"
        Me.cboRow.RightToLeft = CType(resources.GetObject("cboRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboRow.Size = CType(resources.GetObject("cboRow.Size"), System.Drawing.Size)
        Me.cboRow.TabIndex = CType(resources.GetObject("cboRow.TabIndex"), Integer)
        Me.cboRow.Text = resources.GetString("cboRow.Text")
        Me.cboRow.Visible = CType(resources.GetObject("cboRow.Visible"), Boolean)
        '
        'cboColumn
        '
        Me.cboColumn.AccessibleDescription = resources.GetString("cboColumn.AccessibleDescription")
        Me.cboColumn.AccessibleName = resources.GetString("cboColumn.AccessibleName")
        Me.cboColumn.Anchor = CType(resources.GetObject("cboColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboColumn.BackgroundImage = CType(resources.GetObject("cboColumn.BackgroundImage"), System.Drawing.Image)
        Me.cboColumn.Dock = CType(resources.GetObject("cboColumn.Dock"), System.Windows.Forms.DockStyle)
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
        'lblRow
        '
        Me.lblRow.AccessibleDescription = resources.GetString("lblRow.AccessibleDescription")
        Me.lblRow.AccessibleName = resources.GetString("lblRow.AccessibleName")
        Me.lblRow.Anchor = CType(resources.GetObject("lblRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRow.AutoSize = CType(resources.GetObject("lblRow.AutoSize"), Boolean)
        Me.lblRow.Dock = CType(resources.GetObject("lblRow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRow.Enabled = CType(resources.GetObject("lblRow.Enabled"), Boolean)
        Me.lblRow.Font = CType(resources.GetObject("lblRow.Font"), System.Drawing.Font)
        Me.lblRow.Image = CType(resources.GetObject("lblRow.Image"), System.Drawing.Image)
        Me.lblRow.ImageAlign = CType(resources.GetObject("lblRow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRow.ImageIndex = CType(resources.GetObject("lblRow.ImageIndex"), Integer)
        Me.lblRow.ImeMode = CType(resources.GetObject("lblRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRow.Location = CType(resources.GetObject("lblRow.Location"), System.Drawing.Point)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.RightToLeft = CType(resources.GetObject("lblRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRow.Size = CType(resources.GetObject("lblRow.Size"), System.Drawing.Size)
        Me.lblRow.TabIndex = CType(resources.GetObject("lblRow.TabIndex"), Integer)
        Me.lblRow.Text = resources.GetString("lblRow.Text")
        Me.lblRow.TextAlign = CType(resources.GetObject("lblRow.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRow.Visible = CType(resources.GetObject("lblRow.Visible"), Boolean)
        '
        'frmGoto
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
        Me.Name = "frmGoto"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
