Option Strict Off
Imports System.ComponentModel

Partial Public Class frmPrinterSetup

#Region " Windows Form Designer generated code "
    Friend WithEvents rdbSpecificPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents lblDefaultPrinter As System.Windows.Forms.Label
    Friend WithEvents rdbDefaultPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button

    ' Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '
    ' Required by the Windows Form Designer
    '
    Private components As IContainer
    '
    ' NOTE: The following procedure is required by the Windows Form Designer.
    ' Do not modify the following code with the code editor.
    '
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrinterSetup))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDefaultPrinter = New System.Windows.Forms.Label()
        Me.cboPrinter = New System.Windows.Forms.ComboBox()
        Me.rdbDefaultPrinter = New System.Windows.Forms.RadioButton()
        Me.rdbSpecificPrinter = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.lblDefaultPrinter)
        Me.GroupBox1.Controls.Add(Me.cboPrinter)
        Me.GroupBox1.Controls.Add(Me.rdbDefaultPrinter)
        Me.GroupBox1.Controls.Add(Me.rdbSpecificPrinter)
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
        'lblDefaultPrinter
        '
        Me.lblDefaultPrinter.AccessibleDescription = resources.GetString("lblDefaultPrinter.AccessibleDescription")
        Me.lblDefaultPrinter.AccessibleName = resources.GetString("lblDefaultPrinter.AccessibleName")
        Me.lblDefaultPrinter.Anchor = CType(resources.GetObject("lblDefaultPrinter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDefaultPrinter.AutoSize = CType(resources.GetObject("lblDefaultPrinter.AutoSize"), Boolean)
        Me.lblDefaultPrinter.Dock = CType(resources.GetObject("lblDefaultPrinter.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDefaultPrinter.Enabled = CType(resources.GetObject("lblDefaultPrinter.Enabled"), Boolean)
        Me.lblDefaultPrinter.Font = CType(resources.GetObject("lblDefaultPrinter.Font"), System.Drawing.Font)
        Me.lblDefaultPrinter.Image = CType(resources.GetObject("lblDefaultPrinter.Image"), System.Drawing.Image)
        Me.lblDefaultPrinter.ImageAlign = CType(resources.GetObject("lblDefaultPrinter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDefaultPrinter.ImageIndex = CType(resources.GetObject("lblDefaultPrinter.ImageIndex"), Integer)
        Me.lblDefaultPrinter.ImeMode = CType(resources.GetObject("lblDefaultPrinter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDefaultPrinter.Location = CType(resources.GetObject("lblDefaultPrinter.Location"), System.Drawing.Point)
        Me.lblDefaultPrinter.Name = "lblDefaultPrinter"
        Me.lblDefaultPrinter.RightToLeft = CType(resources.GetObject("lblDefaultPrinter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDefaultPrinter.Size = CType(resources.GetObject("lblDefaultPrinter.Size"), System.Drawing.Size)
        Me.lblDefaultPrinter.TabIndex = CType(resources.GetObject("lblDefaultPrinter.TabIndex"), Integer)
        Me.lblDefaultPrinter.Text = resources.GetString("lblDefaultPrinter.Text")
        Me.lblDefaultPrinter.TextAlign = CType(resources.GetObject("lblDefaultPrinter.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDefaultPrinter.Visible = CType(resources.GetObject("lblDefaultPrinter.Visible"), Boolean)
        '
        'cboPrinter
        '
        Me.cboPrinter.AccessibleDescription = resources.GetString("cboPrinter.AccessibleDescription")
        Me.cboPrinter.AccessibleName = resources.GetString("cboPrinter.AccessibleName")
        Me.cboPrinter.Anchor = CType(resources.GetObject("cboPrinter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboPrinter.BackgroundImage = CType(resources.GetObject("cboPrinter.BackgroundImage"), System.Drawing.Image)
        Me.cboPrinter.Dock = CType(resources.GetObject("cboPrinter.Dock"), System.Windows.Forms.DockStyle)
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.Enabled = CType(resources.GetObject("cboPrinter.Enabled"), Boolean)
        Me.cboPrinter.Font = CType(resources.GetObject("cboPrinter.Font"), System.Drawing.Font)
        Me.cboPrinter.ImeMode = CType(resources.GetObject("cboPrinter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboPrinter.IntegralHeight = CType(resources.GetObject("cboPrinter.IntegralHeight"), Boolean)
        Me.cboPrinter.ItemHeight = CType(resources.GetObject("cboPrinter.ItemHeight"), Integer)
        Me.cboPrinter.Location = CType(resources.GetObject("cboPrinter.Location"), System.Drawing.Point)
        Me.cboPrinter.MaxDropDownItems = CType(resources.GetObject("cboPrinter.MaxDropDownItems"), Integer)
        Me.cboPrinter.MaxLength = CType(resources.GetObject("cboPrinter.MaxLength"), Integer)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.RightToLeft = CType(resources.GetObject("cboPrinter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboPrinter.Size = CType(resources.GetObject("cboPrinter.Size"), System.Drawing.Size)
        Me.cboPrinter.TabIndex = CType(resources.GetObject("cboPrinter.TabIndex"), Integer)
        Me.cboPrinter.Text = resources.GetString("cboPrinter.Text")
        Me.cboPrinter.Visible = CType(resources.GetObject("cboPrinter.Visible"), Boolean)
        '
        'rdbDefaultPrinter
        '
        Me.rdbDefaultPrinter.AccessibleDescription = resources.GetString("rdbDefaultPrinter.AccessibleDescription")
        Me.rdbDefaultPrinter.AccessibleName = resources.GetString("rdbDefaultPrinter.AccessibleName")
        Me.rdbDefaultPrinter.Anchor = CType(resources.GetObject("rdbDefaultPrinter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDefaultPrinter.Appearance = CType(resources.GetObject("rdbDefaultPrinter.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDefaultPrinter.BackgroundImage = CType(resources.GetObject("rdbDefaultPrinter.BackgroundImage"), System.Drawing.Image)
        Me.rdbDefaultPrinter.CheckAlign = CType(resources.GetObject("rdbDefaultPrinter.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDefaultPrinter.Dock = CType(resources.GetObject("rdbDefaultPrinter.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDefaultPrinter.Enabled = CType(resources.GetObject("rdbDefaultPrinter.Enabled"), Boolean)
        Me.rdbDefaultPrinter.FlatStyle = CType(resources.GetObject("rdbDefaultPrinter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDefaultPrinter.Font = CType(resources.GetObject("rdbDefaultPrinter.Font"), System.Drawing.Font)
        Me.rdbDefaultPrinter.Image = CType(resources.GetObject("rdbDefaultPrinter.Image"), System.Drawing.Image)
        Me.rdbDefaultPrinter.ImageAlign = CType(resources.GetObject("rdbDefaultPrinter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDefaultPrinter.ImageIndex = CType(resources.GetObject("rdbDefaultPrinter.ImageIndex"), Integer)
        Me.rdbDefaultPrinter.ImeMode = CType(resources.GetObject("rdbDefaultPrinter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDefaultPrinter.Location = CType(resources.GetObject("rdbDefaultPrinter.Location"), System.Drawing.Point)
        Me.rdbDefaultPrinter.Name = "rdbDefaultPrinter"
        Me.rdbDefaultPrinter.RightToLeft = CType(resources.GetObject("rdbDefaultPrinter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDefaultPrinter.Size = CType(resources.GetObject("rdbDefaultPrinter.Size"), System.Drawing.Size)
        Me.rdbDefaultPrinter.TabIndex = CType(resources.GetObject("rdbDefaultPrinter.TabIndex"), Integer)
        Me.rdbDefaultPrinter.Text = resources.GetString("rdbDefaultPrinter.Text")
        Me.rdbDefaultPrinter.TextAlign = CType(resources.GetObject("rdbDefaultPrinter.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDefaultPrinter.Visible = CType(resources.GetObject("rdbDefaultPrinter.Visible"), Boolean)
        '
        'rdbSpecificPrinter
        '
        Me.rdbSpecificPrinter.AccessibleDescription = resources.GetString("rdbSpecificPrinter.AccessibleDescription")
        Me.rdbSpecificPrinter.AccessibleName = resources.GetString("rdbSpecificPrinter.AccessibleName")
        Me.rdbSpecificPrinter.Anchor = CType(resources.GetObject("rdbSpecificPrinter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbSpecificPrinter.Appearance = CType(resources.GetObject("rdbSpecificPrinter.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbSpecificPrinter.BackgroundImage = CType(resources.GetObject("rdbSpecificPrinter.BackgroundImage"), System.Drawing.Image)
        Me.rdbSpecificPrinter.CheckAlign = CType(resources.GetObject("rdbSpecificPrinter.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbSpecificPrinter.Dock = CType(resources.GetObject("rdbSpecificPrinter.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbSpecificPrinter.Enabled = CType(resources.GetObject("rdbSpecificPrinter.Enabled"), Boolean)
        Me.rdbSpecificPrinter.FlatStyle = CType(resources.GetObject("rdbSpecificPrinter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbSpecificPrinter.Font = CType(resources.GetObject("rdbSpecificPrinter.Font"), System.Drawing.Font)
        Me.rdbSpecificPrinter.Image = CType(resources.GetObject("rdbSpecificPrinter.Image"), System.Drawing.Image)
        Me.rdbSpecificPrinter.ImageAlign = CType(resources.GetObject("rdbSpecificPrinter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbSpecificPrinter.ImageIndex = CType(resources.GetObject("rdbSpecificPrinter.ImageIndex"), Integer)
        Me.rdbSpecificPrinter.ImeMode = CType(resources.GetObject("rdbSpecificPrinter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbSpecificPrinter.Location = CType(resources.GetObject("rdbSpecificPrinter.Location"), System.Drawing.Point)
        Me.rdbSpecificPrinter.Name = "rdbSpecificPrinter"
        Me.rdbSpecificPrinter.RightToLeft = CType(resources.GetObject("rdbSpecificPrinter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbSpecificPrinter.Size = CType(resources.GetObject("rdbSpecificPrinter.Size"), System.Drawing.Size)
        Me.rdbSpecificPrinter.TabIndex = CType(resources.GetObject("rdbSpecificPrinter.TabIndex"), Integer)
        Me.rdbSpecificPrinter.Text = resources.GetString("rdbSpecificPrinter.Text")
        Me.rdbSpecificPrinter.TextAlign = CType(resources.GetObject("rdbSpecificPrinter.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbSpecificPrinter.Visible = CType(resources.GetObject("rdbSpecificPrinter.Visible"), Boolean)
        '
        'frmPrinterSetup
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
        Me.Name = "frmPrinterSetup"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
