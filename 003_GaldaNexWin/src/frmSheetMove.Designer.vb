Option Strict Off
Option Explicit On

Partial Class frmSheetMove
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents lstSheet As System.Windows.Forms.ListBox
	Friend WithEvents lblBook As System.Windows.Forms.Label
	Friend WithEvents lblSheet As System.Windows.Forms.Label
	Friend WithEvents cboBook As System.Windows.Forms.ComboBox
	Friend WithEvents chkCopy As System.Windows.Forms.CheckBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetMove))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblBook = New System.Windows.Forms.Label
        Me.lstSheet = New System.Windows.Forms.ListBox
        Me.cboBook = New System.Windows.Forms.ComboBox
        Me.lblSheet = New System.Windows.Forms.Label
        Me.chkCopy = New System.Windows.Forms.CheckBox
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
        'lblBook
        '
        Me.lblBook.AccessibleDescription = resources.GetString("lblBook.AccessibleDescription")
        Me.lblBook.AccessibleName = resources.GetString("lblBook.AccessibleName")
        Me.lblBook.Anchor = CType(resources.GetObject("lblBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblBook.AutoSize = CType(resources.GetObject("lblBook.AutoSize"), Boolean)
        Me.lblBook.Dock = CType(resources.GetObject("lblBook.Dock"), System.Windows.Forms.DockStyle)
        Me.lblBook.Enabled = CType(resources.GetObject("lblBook.Enabled"), Boolean)
        Me.lblBook.Font = CType(resources.GetObject("lblBook.Font"), System.Drawing.Font)
        Me.lblBook.Image = CType(resources.GetObject("lblBook.Image"), System.Drawing.Image)
        Me.lblBook.ImageAlign = CType(resources.GetObject("lblBook.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblBook.ImageIndex = CType(resources.GetObject("lblBook.ImageIndex"), Integer)
        Me.lblBook.ImeMode = CType(resources.GetObject("lblBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblBook.Location = CType(resources.GetObject("lblBook.Location"), System.Drawing.Point)
        Me.lblBook.Name = "lblBook"
        Me.lblBook.RightToLeft = CType(resources.GetObject("lblBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblBook.Size = CType(resources.GetObject("lblBook.Size"), System.Drawing.Size)
        Me.lblBook.TabIndex = CType(resources.GetObject("lblBook.TabIndex"), Integer)
        Me.lblBook.Text = resources.GetString("lblBook.Text")
        Me.lblBook.TextAlign = CType(resources.GetObject("lblBook.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblBook.Visible = CType(resources.GetObject("lblBook.Visible"), Boolean)
        '
        'lstSheet
        '
        Me.lstSheet.AccessibleDescription = resources.GetString("lstSheet.AccessibleDescription")
        Me.lstSheet.AccessibleName = resources.GetString("lstSheet.AccessibleName")
        Me.lstSheet.Anchor = CType(resources.GetObject("lstSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstSheet.BackgroundImage = CType(resources.GetObject("lstSheet.BackgroundImage"), System.Drawing.Image)
        Me.lstSheet.ColumnWidth = CType(resources.GetObject("lstSheet.ColumnWidth"), Integer)
        Me.lstSheet.Dock = CType(resources.GetObject("lstSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.lstSheet.Enabled = CType(resources.GetObject("lstSheet.Enabled"), Boolean)
        Me.lstSheet.Font = CType(resources.GetObject("lstSheet.Font"), System.Drawing.Font)
        Me.lstSheet.HorizontalExtent = CType(resources.GetObject("lstSheet.HorizontalExtent"), Integer)
        Me.lstSheet.HorizontalScrollbar = CType(resources.GetObject("lstSheet.HorizontalScrollbar"), Boolean)
        Me.lstSheet.ImeMode = CType(resources.GetObject("lstSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstSheet.IntegralHeight = CType(resources.GetObject("lstSheet.IntegralHeight"), Boolean)
        Me.lstSheet.ItemHeight = CType(resources.GetObject("lstSheet.ItemHeight"), Integer)
        Me.lstSheet.Location = CType(resources.GetObject("lstSheet.Location"), System.Drawing.Point)
        Me.lstSheet.Name = "lstSheet"
        Me.lstSheet.RightToLeft = CType(resources.GetObject("lstSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstSheet.ScrollAlwaysVisible = CType(resources.GetObject("lstSheet.ScrollAlwaysVisible"), Boolean)
        Me.lstSheet.Size = CType(resources.GetObject("lstSheet.Size"), System.Drawing.Size)
        Me.lstSheet.TabIndex = CType(resources.GetObject("lstSheet.TabIndex"), Integer)
        Me.lstSheet.Visible = CType(resources.GetObject("lstSheet.Visible"), Boolean)
        '
        'cboBook
        '
        Me.cboBook.AccessibleDescription = resources.GetString("cboBook.AccessibleDescription")
        Me.cboBook.AccessibleName = resources.GetString("cboBook.AccessibleName")
        Me.cboBook.Anchor = CType(resources.GetObject("cboBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboBook.BackgroundImage = CType(resources.GetObject("cboBook.BackgroundImage"), System.Drawing.Image)
        Me.cboBook.Dock = CType(resources.GetObject("cboBook.Dock"), System.Windows.Forms.DockStyle)
        Me.cboBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBook.Enabled = CType(resources.GetObject("cboBook.Enabled"), Boolean)
        Me.cboBook.Font = CType(resources.GetObject("cboBook.Font"), System.Drawing.Font)
        Me.cboBook.ImeMode = CType(resources.GetObject("cboBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboBook.IntegralHeight = CType(resources.GetObject("cboBook.IntegralHeight"), Boolean)
        Me.cboBook.ItemHeight = CType(resources.GetObject("cboBook.ItemHeight"), Integer)
        Me.cboBook.Location = CType(resources.GetObject("cboBook.Location"), System.Drawing.Point)
        Me.cboBook.MaxDropDownItems = CType(resources.GetObject("cboBook.MaxDropDownItems"), Integer)
        Me.cboBook.MaxLength = CType(resources.GetObject("cboBook.MaxLength"), Integer)
        Me.cboBook.Name = "cboBook"
        Me.cboBook.RightToLeft = CType(resources.GetObject("cboBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboBook.Size = CType(resources.GetObject("cboBook.Size"), System.Drawing.Size)
        Me.cboBook.TabIndex = CType(resources.GetObject("cboBook.TabIndex"), Integer)
        Me.cboBook.Text = resources.GetString("cboBook.Text")
        Me.cboBook.Visible = CType(resources.GetObject("cboBook.Visible"), Boolean)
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
        'chkCopy
        '
        Me.chkCopy.AccessibleDescription = resources.GetString("chkCopy.AccessibleDescription")
        Me.chkCopy.AccessibleName = resources.GetString("chkCopy.AccessibleName")
        Me.chkCopy.Anchor = CType(resources.GetObject("chkCopy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkCopy.Appearance = CType(resources.GetObject("chkCopy.Appearance"), System.Windows.Forms.Appearance)
        Me.chkCopy.BackgroundImage = CType(resources.GetObject("chkCopy.BackgroundImage"), System.Drawing.Image)
        Me.chkCopy.CheckAlign = CType(resources.GetObject("chkCopy.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkCopy.Dock = CType(resources.GetObject("chkCopy.Dock"), System.Windows.Forms.DockStyle)
        Me.chkCopy.Enabled = CType(resources.GetObject("chkCopy.Enabled"), Boolean)
        Me.chkCopy.FlatStyle = CType(resources.GetObject("chkCopy.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkCopy.Font = CType(resources.GetObject("chkCopy.Font"), System.Drawing.Font)
        Me.chkCopy.Image = CType(resources.GetObject("chkCopy.Image"), System.Drawing.Image)
        Me.chkCopy.ImageAlign = CType(resources.GetObject("chkCopy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkCopy.ImageIndex = CType(resources.GetObject("chkCopy.ImageIndex"), Integer)
        Me.chkCopy.ImeMode = CType(resources.GetObject("chkCopy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkCopy.Location = CType(resources.GetObject("chkCopy.Location"), System.Drawing.Point)
        Me.chkCopy.Name = "chkCopy"
        Me.chkCopy.RightToLeft = CType(resources.GetObject("chkCopy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkCopy.Size = CType(resources.GetObject("chkCopy.Size"), System.Drawing.Size)
        Me.chkCopy.TabIndex = CType(resources.GetObject("chkCopy.TabIndex"), Integer)
        Me.chkCopy.Text = resources.GetString("chkCopy.Text")
        Me.chkCopy.TextAlign = CType(resources.GetObject("chkCopy.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkCopy.Visible = CType(resources.GetObject("chkCopy.Visible"), Boolean)
        '
        'frmSheetMove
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
        Me.Controls.Add(Me.chkCopy)
        Me.Controls.Add(Me.cboBook)
        Me.Controls.Add(Me.lstSheet)
        Me.Controls.Add(Me.lblBook)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblSheet)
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
        Me.Name = "frmSheetMove"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
