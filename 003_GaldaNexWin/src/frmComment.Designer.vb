Partial Class frmComment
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtComment As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmComment))
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtComment
        '
        Me.txtComment.AccessibleDescription = CType(resources.GetObject("txtComment.AccessibleDescription"), String)
        Me.txtComment.AccessibleName = CType(resources.GetObject("txtComment.AccessibleName"), String)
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
        'frmComment
        '
        Me.AccessibleDescription = CType(resources.GetObject("$this.AccessibleDescription"), String)
        Me.AccessibleName = CType(resources.GetObject("$this.AccessibleName"), String)
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtComment})
        Me.Dock = CType(resources.GetObject("$this.Dock"), System.Windows.Forms.DockStyle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmComment"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        Me.ResumeLayout(False)

    End Sub

End Class
