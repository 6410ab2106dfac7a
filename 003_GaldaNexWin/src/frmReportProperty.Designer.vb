<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportProperty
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
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowSelectionMargin As System.Windows.Forms.CheckBox
    Friend WithEvents rdbWrapNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWrapToWindow As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReportProperty))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdbWrapNo = New System.Windows.Forms.RadioButton
        Me.rdbWrapToWindow = New System.Windows.Forms.RadioButton
        Me.chkShowSelectionMargin = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.rdbWrapNo)
        Me.GroupBox1.Controls.Add(Me.rdbWrapToWindow)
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
        'rdbWrapNo
        '
        Me.rdbWrapNo.AccessibleDescription = resources.GetString("rdbWrapNo.AccessibleDescription")
        Me.rdbWrapNo.AccessibleName = resources.GetString("rdbWrapNo.AccessibleName")
        Me.rdbWrapNo.Anchor = CType(resources.GetObject("rdbWrapNo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbWrapNo.Appearance = CType(resources.GetObject("rdbWrapNo.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbWrapNo.BackgroundImage = CType(resources.GetObject("rdbWrapNo.BackgroundImage"), System.Drawing.Image)
        Me.rdbWrapNo.CheckAlign = CType(resources.GetObject("rdbWrapNo.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbWrapNo.Checked = True
        Me.rdbWrapNo.Dock = CType(resources.GetObject("rdbWrapNo.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbWrapNo.Enabled = CType(resources.GetObject("rdbWrapNo.Enabled"), Boolean)
        Me.rdbWrapNo.FlatStyle = CType(resources.GetObject("rdbWrapNo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbWrapNo.Font = CType(resources.GetObject("rdbWrapNo.Font"), System.Drawing.Font)
        Me.rdbWrapNo.Image = CType(resources.GetObject("rdbWrapNo.Image"), System.Drawing.Image)
        Me.rdbWrapNo.ImageAlign = CType(resources.GetObject("rdbWrapNo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbWrapNo.ImageIndex = CType(resources.GetObject("rdbWrapNo.ImageIndex"), Integer)
        Me.rdbWrapNo.ImeMode = CType(resources.GetObject("rdbWrapNo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbWrapNo.Location = CType(resources.GetObject("rdbWrapNo.Location"), System.Drawing.Point)
        Me.rdbWrapNo.Name = "rdbWrapNo"
        Me.rdbWrapNo.RightToLeft = CType(resources.GetObject("rdbWrapNo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbWrapNo.Size = CType(resources.GetObject("rdbWrapNo.Size"), System.Drawing.Size)
        Me.rdbWrapNo.TabIndex = CType(resources.GetObject("rdbWrapNo.TabIndex"), Integer)
        Me.rdbWrapNo.TabStop = True
        Me.rdbWrapNo.Text = resources.GetString("rdbWrapNo.Text")
        Me.rdbWrapNo.TextAlign = CType(resources.GetObject("rdbWrapNo.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbWrapNo.Visible = CType(resources.GetObject("rdbWrapNo.Visible"), Boolean)
        '
        'rdbWrapToWindow
        '
        Me.rdbWrapToWindow.AccessibleDescription = resources.GetString("rdbWrapToWindow.AccessibleDescription")
        Me.rdbWrapToWindow.AccessibleName = resources.GetString("rdbWrapToWindow.AccessibleName")
        Me.rdbWrapToWindow.Anchor = CType(resources.GetObject("rdbWrapToWindow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbWrapToWindow.Appearance = CType(resources.GetObject("rdbWrapToWindow.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbWrapToWindow.BackgroundImage = CType(resources.GetObject("rdbWrapToWindow.BackgroundImage"), System.Drawing.Image)
        Me.rdbWrapToWindow.CheckAlign = CType(resources.GetObject("rdbWrapToWindow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbWrapToWindow.Dock = CType(resources.GetObject("rdbWrapToWindow.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbWrapToWindow.Enabled = CType(resources.GetObject("rdbWrapToWindow.Enabled"), Boolean)
        Me.rdbWrapToWindow.FlatStyle = CType(resources.GetObject("rdbWrapToWindow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbWrapToWindow.Font = CType(resources.GetObject("rdbWrapToWindow.Font"), System.Drawing.Font)
        Me.rdbWrapToWindow.Image = CType(resources.GetObject("rdbWrapToWindow.Image"), System.Drawing.Image)
        Me.rdbWrapToWindow.ImageAlign = CType(resources.GetObject("rdbWrapToWindow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbWrapToWindow.ImageIndex = CType(resources.GetObject("rdbWrapToWindow.ImageIndex"), Integer)
        Me.rdbWrapToWindow.ImeMode = CType(resources.GetObject("rdbWrapToWindow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbWrapToWindow.Location = CType(resources.GetObject("rdbWrapToWindow.Location"), System.Drawing.Point)
        Me.rdbWrapToWindow.Name = "rdbWrapToWindow"
        Me.rdbWrapToWindow.RightToLeft = CType(resources.GetObject("rdbWrapToWindow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbWrapToWindow.Size = CType(resources.GetObject("rdbWrapToWindow.Size"), System.Drawing.Size)
        Me.rdbWrapToWindow.TabIndex = CType(resources.GetObject("rdbWrapToWindow.TabIndex"), Integer)
        Me.rdbWrapToWindow.Text = resources.GetString("rdbWrapToWindow.Text")
        Me.rdbWrapToWindow.TextAlign = CType(resources.GetObject("rdbWrapToWindow.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbWrapToWindow.Visible = CType(resources.GetObject("rdbWrapToWindow.Visible"), Boolean)
        '
        'chkShowSelectionMargin
        '
        Me.chkShowSelectionMargin.AccessibleDescription = resources.GetString("chkShowSelectionMargin.AccessibleDescription")
        Me.chkShowSelectionMargin.AccessibleName = resources.GetString("chkShowSelectionMargin.AccessibleName")
        Me.chkShowSelectionMargin.Anchor = CType(resources.GetObject("chkShowSelectionMargin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkShowSelectionMargin.Appearance = CType(resources.GetObject("chkShowSelectionMargin.Appearance"), System.Windows.Forms.Appearance)
        Me.chkShowSelectionMargin.BackgroundImage = CType(resources.GetObject("chkShowSelectionMargin.BackgroundImage"), System.Drawing.Image)
        Me.chkShowSelectionMargin.CheckAlign = CType(resources.GetObject("chkShowSelectionMargin.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkShowSelectionMargin.Checked = True
        Me.chkShowSelectionMargin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowSelectionMargin.Dock = CType(resources.GetObject("chkShowSelectionMargin.Dock"), System.Windows.Forms.DockStyle)
        Me.chkShowSelectionMargin.Enabled = CType(resources.GetObject("chkShowSelectionMargin.Enabled"), Boolean)
        Me.chkShowSelectionMargin.FlatStyle = CType(resources.GetObject("chkShowSelectionMargin.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkShowSelectionMargin.Font = CType(resources.GetObject("chkShowSelectionMargin.Font"), System.Drawing.Font)
        Me.chkShowSelectionMargin.Image = CType(resources.GetObject("chkShowSelectionMargin.Image"), System.Drawing.Image)
        Me.chkShowSelectionMargin.ImageAlign = CType(resources.GetObject("chkShowSelectionMargin.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkShowSelectionMargin.ImageIndex = CType(resources.GetObject("chkShowSelectionMargin.ImageIndex"), Integer)
        Me.chkShowSelectionMargin.ImeMode = CType(resources.GetObject("chkShowSelectionMargin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkShowSelectionMargin.Location = CType(resources.GetObject("chkShowSelectionMargin.Location"), System.Drawing.Point)
        Me.chkShowSelectionMargin.Name = "chkShowSelectionMargin"
        Me.chkShowSelectionMargin.RightToLeft = CType(resources.GetObject("chkShowSelectionMargin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkShowSelectionMargin.Size = CType(resources.GetObject("chkShowSelectionMargin.Size"), System.Drawing.Size)
        Me.chkShowSelectionMargin.TabIndex = CType(resources.GetObject("chkShowSelectionMargin.TabIndex"), Integer)
        Me.chkShowSelectionMargin.Text = resources.GetString("chkShowSelectionMargin.Text")
        Me.chkShowSelectionMargin.TextAlign = CType(resources.GetObject("chkShowSelectionMargin.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkShowSelectionMargin.Visible = CType(resources.GetObject("chkShowSelectionMargin.Visible"), Boolean)
        '
        'frmReportProperty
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
        Me.Controls.Add(Me.chkShowSelectionMargin)
        Me.Controls.Add(Me.GroupBox1)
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
        Me.Name = "frmReportProperty"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
