<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvaluate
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
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents imgEvaluate As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEvaluate As System.Windows.Forms.Label
    Friend WithEvents lblUnlicensed As System.Windows.Forms.Label
    Friend WithEvents lblNoDisplay As System.Windows.Forms.Label
    Public WithEvents cmdPurchasing As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlExpiration As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEvaluate))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.imgEvaluate = New System.Windows.Forms.PictureBox
        Me.lblUnlicensed = New System.Windows.Forms.Label
        Me.lblNoDisplay = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.lblEvaluate = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdPurchasing = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlExpiration = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.pnlExpiration.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'cmdQuit
        '
        Me.cmdQuit.AccessibleDescription = resources.GetString("cmdQuit.AccessibleDescription")
        Me.cmdQuit.AccessibleName = resources.GetString("cmdQuit.AccessibleName")
        Me.cmdQuit.Anchor = CType(resources.GetObject("cmdQuit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdQuit.BackgroundImage = CType(resources.GetObject("cmdQuit.BackgroundImage"), System.Drawing.Image)
        Me.cmdQuit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdQuit.Dock = CType(resources.GetObject("cmdQuit.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdQuit.Enabled = CType(resources.GetObject("cmdQuit.Enabled"), Boolean)
        Me.cmdQuit.FlatStyle = CType(resources.GetObject("cmdQuit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdQuit.Font = CType(resources.GetObject("cmdQuit.Font"), System.Drawing.Font)
        Me.cmdQuit.Image = CType(resources.GetObject("cmdQuit.Image"), System.Drawing.Image)
        Me.cmdQuit.ImageAlign = CType(resources.GetObject("cmdQuit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdQuit.ImageIndex = CType(resources.GetObject("cmdQuit.ImageIndex"), Integer)
        Me.cmdQuit.ImeMode = CType(resources.GetObject("cmdQuit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdQuit.Location = CType(resources.GetObject("cmdQuit.Location"), System.Drawing.Point)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.RightToLeft = CType(resources.GetObject("cmdQuit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdQuit.Size = CType(resources.GetObject("cmdQuit.Size"), System.Drawing.Size)
        Me.cmdQuit.TabIndex = CType(resources.GetObject("cmdQuit.TabIndex"), Integer)
        Me.cmdQuit.Text = resources.GetString("cmdQuit.Text")
        Me.cmdQuit.TextAlign = CType(resources.GetObject("cmdQuit.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdQuit.Visible = CType(resources.GetObject("cmdQuit.Visible"), Boolean)
        '
        'imgEvaluate
        '
        Me.imgEvaluate.AccessibleDescription = resources.GetString("imgEvaluate.AccessibleDescription")
        Me.imgEvaluate.AccessibleName = resources.GetString("imgEvaluate.AccessibleName")
        Me.imgEvaluate.Anchor = CType(resources.GetObject("imgEvaluate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.imgEvaluate.BackgroundImage = CType(resources.GetObject("imgEvaluate.BackgroundImage"), System.Drawing.Image)
        Me.imgEvaluate.Dock = CType(resources.GetObject("imgEvaluate.Dock"), System.Windows.Forms.DockStyle)
        Me.imgEvaluate.Enabled = CType(resources.GetObject("imgEvaluate.Enabled"), Boolean)
        Me.imgEvaluate.Font = CType(resources.GetObject("imgEvaluate.Font"), System.Drawing.Font)
        Me.imgEvaluate.Image = CType(resources.GetObject("imgEvaluate.Image"), System.Drawing.Image)
        Me.imgEvaluate.ImeMode = CType(resources.GetObject("imgEvaluate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.imgEvaluate.Location = CType(resources.GetObject("imgEvaluate.Location"), System.Drawing.Point)
        Me.imgEvaluate.Name = "imgEvaluate"
        Me.imgEvaluate.RightToLeft = CType(resources.GetObject("imgEvaluate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.imgEvaluate.Size = CType(resources.GetObject("imgEvaluate.Size"), System.Drawing.Size)
        Me.imgEvaluate.SizeMode = CType(resources.GetObject("imgEvaluate.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.imgEvaluate.TabIndex = CType(resources.GetObject("imgEvaluate.TabIndex"), Integer)
        Me.imgEvaluate.TabStop = False
        Me.imgEvaluate.Text = resources.GetString("imgEvaluate.Text")
        Me.imgEvaluate.Visible = CType(resources.GetObject("imgEvaluate.Visible"), Boolean)
        '
        'lblUnlicensed
        '
        Me.lblUnlicensed.AccessibleDescription = resources.GetString("lblUnlicensed.AccessibleDescription")
        Me.lblUnlicensed.AccessibleName = resources.GetString("lblUnlicensed.AccessibleName")
        Me.lblUnlicensed.Anchor = CType(resources.GetObject("lblUnlicensed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblUnlicensed.AutoSize = CType(resources.GetObject("lblUnlicensed.AutoSize"), Boolean)
        Me.lblUnlicensed.Dock = CType(resources.GetObject("lblUnlicensed.Dock"), System.Windows.Forms.DockStyle)
        Me.lblUnlicensed.Enabled = CType(resources.GetObject("lblUnlicensed.Enabled"), Boolean)
        Me.lblUnlicensed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblUnlicensed.Font = CType(resources.GetObject("lblUnlicensed.Font"), System.Drawing.Font)
        Me.lblUnlicensed.Image = CType(resources.GetObject("lblUnlicensed.Image"), System.Drawing.Image)
        Me.lblUnlicensed.ImageAlign = CType(resources.GetObject("lblUnlicensed.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblUnlicensed.ImageIndex = CType(resources.GetObject("lblUnlicensed.ImageIndex"), Integer)
        Me.lblUnlicensed.ImeMode = CType(resources.GetObject("lblUnlicensed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblUnlicensed.Location = CType(resources.GetObject("lblUnlicensed.Location"), System.Drawing.Point)
        Me.lblUnlicensed.Name = "lblUnlicensed"
        Me.lblUnlicensed.RightToLeft = CType(resources.GetObject("lblUnlicensed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblUnlicensed.Size = CType(resources.GetObject("lblUnlicensed.Size"), System.Drawing.Size)
        Me.lblUnlicensed.TabIndex = CType(resources.GetObject("lblUnlicensed.TabIndex"), Integer)
        Me.lblUnlicensed.Text = resources.GetString("lblUnlicensed.Text")
        Me.lblUnlicensed.TextAlign = CType(resources.GetObject("lblUnlicensed.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblUnlicensed.Visible = CType(resources.GetObject("lblUnlicensed.Visible"), Boolean)
        '
        'lblNoDisplay
        '
        Me.lblNoDisplay.AccessibleDescription = resources.GetString("lblNoDisplay.AccessibleDescription")
        Me.lblNoDisplay.AccessibleName = resources.GetString("lblNoDisplay.AccessibleName")
        Me.lblNoDisplay.Anchor = CType(resources.GetObject("lblNoDisplay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNoDisplay.AutoSize = CType(resources.GetObject("lblNoDisplay.AutoSize"), Boolean)
        Me.lblNoDisplay.Dock = CType(resources.GetObject("lblNoDisplay.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNoDisplay.Enabled = CType(resources.GetObject("lblNoDisplay.Enabled"), Boolean)
        Me.lblNoDisplay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblNoDisplay.Font = CType(resources.GetObject("lblNoDisplay.Font"), System.Drawing.Font)
        Me.lblNoDisplay.Image = CType(resources.GetObject("lblNoDisplay.Image"), System.Drawing.Image)
        Me.lblNoDisplay.ImageAlign = CType(resources.GetObject("lblNoDisplay.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNoDisplay.ImageIndex = CType(resources.GetObject("lblNoDisplay.ImageIndex"), Integer)
        Me.lblNoDisplay.ImeMode = CType(resources.GetObject("lblNoDisplay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNoDisplay.Location = CType(resources.GetObject("lblNoDisplay.Location"), System.Drawing.Point)
        Me.lblNoDisplay.Name = "lblNoDisplay"
        Me.lblNoDisplay.RightToLeft = CType(resources.GetObject("lblNoDisplay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNoDisplay.Size = CType(resources.GetObject("lblNoDisplay.Size"), System.Drawing.Size)
        Me.lblNoDisplay.TabIndex = CType(resources.GetObject("lblNoDisplay.TabIndex"), Integer)
        Me.lblNoDisplay.Text = resources.GetString("lblNoDisplay.Text")
        Me.lblNoDisplay.TextAlign = CType(resources.GetObject("lblNoDisplay.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNoDisplay.Visible = CType(resources.GetObject("lblNoDisplay.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'cmdRegister
        '
        Me.cmdRegister.AccessibleDescription = resources.GetString("cmdRegister.AccessibleDescription")
        Me.cmdRegister.AccessibleName = resources.GetString("cmdRegister.AccessibleName")
        Me.cmdRegister.Anchor = CType(resources.GetObject("cmdRegister.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdRegister.BackgroundImage = CType(resources.GetObject("cmdRegister.BackgroundImage"), System.Drawing.Image)
        Me.cmdRegister.Dock = CType(resources.GetObject("cmdRegister.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRegister.Enabled = CType(resources.GetObject("cmdRegister.Enabled"), Boolean)
        Me.cmdRegister.FlatStyle = CType(resources.GetObject("cmdRegister.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdRegister.Font = CType(resources.GetObject("cmdRegister.Font"), System.Drawing.Font)
        Me.cmdRegister.Image = CType(resources.GetObject("cmdRegister.Image"), System.Drawing.Image)
        Me.cmdRegister.ImageAlign = CType(resources.GetObject("cmdRegister.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdRegister.ImageIndex = CType(resources.GetObject("cmdRegister.ImageIndex"), Integer)
        Me.cmdRegister.ImeMode = CType(resources.GetObject("cmdRegister.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRegister.Location = CType(resources.GetObject("cmdRegister.Location"), System.Drawing.Point)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.RightToLeft = CType(resources.GetObject("cmdRegister.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRegister.Size = CType(resources.GetObject("cmdRegister.Size"), System.Drawing.Size)
        Me.cmdRegister.TabIndex = CType(resources.GetObject("cmdRegister.TabIndex"), Integer)
        Me.cmdRegister.Text = resources.GetString("cmdRegister.Text")
        Me.cmdRegister.TextAlign = CType(resources.GetObject("cmdRegister.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdRegister.Visible = CType(resources.GetObject("cmdRegister.Visible"), Boolean)
        '
        'lblEvaluate
        '
        Me.lblEvaluate.AccessibleDescription = resources.GetString("lblEvaluate.AccessibleDescription")
        Me.lblEvaluate.AccessibleName = resources.GetString("lblEvaluate.AccessibleName")
        Me.lblEvaluate.Anchor = CType(resources.GetObject("lblEvaluate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEvaluate.AutoSize = CType(resources.GetObject("lblEvaluate.AutoSize"), Boolean)
        Me.lblEvaluate.Dock = CType(resources.GetObject("lblEvaluate.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEvaluate.Enabled = CType(resources.GetObject("lblEvaluate.Enabled"), Boolean)
        Me.lblEvaluate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblEvaluate.Font = CType(resources.GetObject("lblEvaluate.Font"), System.Drawing.Font)
        Me.lblEvaluate.Image = CType(resources.GetObject("lblEvaluate.Image"), System.Drawing.Image)
        Me.lblEvaluate.ImageAlign = CType(resources.GetObject("lblEvaluate.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEvaluate.ImageIndex = CType(resources.GetObject("lblEvaluate.ImageIndex"), Integer)
        Me.lblEvaluate.ImeMode = CType(resources.GetObject("lblEvaluate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEvaluate.Location = CType(resources.GetObject("lblEvaluate.Location"), System.Drawing.Point)
        Me.lblEvaluate.Name = "lblEvaluate"
        Me.lblEvaluate.RightToLeft = CType(resources.GetObject("lblEvaluate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEvaluate.Size = CType(resources.GetObject("lblEvaluate.Size"), System.Drawing.Size)
        Me.lblEvaluate.TabIndex = CType(resources.GetObject("lblEvaluate.TabIndex"), Integer)
        Me.lblEvaluate.Text = resources.GetString("lblEvaluate.Text")
        Me.lblEvaluate.TextAlign = CType(resources.GetObject("lblEvaluate.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblEvaluate.Visible = CType(resources.GetObject("lblEvaluate.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.cmdPurchasing)
        Me.GroupBox1.Controls.Add(Me.lblEvaluate)
        Me.GroupBox1.Controls.Add(Me.cmdOK)
        Me.GroupBox1.Controls.Add(Me.cmdQuit)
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
        'cmdPurchasing
        '
        Me.cmdPurchasing.AccessibleDescription = resources.GetString("cmdPurchasing.AccessibleDescription")
        Me.cmdPurchasing.AccessibleName = resources.GetString("cmdPurchasing.AccessibleName")
        Me.cmdPurchasing.Anchor = CType(resources.GetObject("cmdPurchasing.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPurchasing.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPurchasing.BackgroundImage = CType(resources.GetObject("cmdPurchasing.BackgroundImage"), System.Drawing.Image)
        Me.cmdPurchasing.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPurchasing.Dock = CType(resources.GetObject("cmdPurchasing.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPurchasing.Enabled = CType(resources.GetObject("cmdPurchasing.Enabled"), Boolean)
        Me.cmdPurchasing.FlatStyle = CType(resources.GetObject("cmdPurchasing.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPurchasing.Font = CType(resources.GetObject("cmdPurchasing.Font"), System.Drawing.Font)
        Me.cmdPurchasing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPurchasing.Image = CType(resources.GetObject("cmdPurchasing.Image"), System.Drawing.Image)
        Me.cmdPurchasing.ImageAlign = CType(resources.GetObject("cmdPurchasing.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPurchasing.ImageIndex = CType(resources.GetObject("cmdPurchasing.ImageIndex"), Integer)
        Me.cmdPurchasing.ImeMode = CType(resources.GetObject("cmdPurchasing.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPurchasing.Location = CType(resources.GetObject("cmdPurchasing.Location"), System.Drawing.Point)
        Me.cmdPurchasing.Name = "cmdPurchasing"
        Me.cmdPurchasing.RightToLeft = CType(resources.GetObject("cmdPurchasing.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdPurchasing.Size = CType(resources.GetObject("cmdPurchasing.Size"), System.Drawing.Size)
        Me.cmdPurchasing.TabIndex = CType(resources.GetObject("cmdPurchasing.TabIndex"), Integer)
        Me.cmdPurchasing.Tag = "6605"
        Me.cmdPurchasing.Text = resources.GetString("cmdPurchasing.Text")
        Me.cmdPurchasing.TextAlign = CType(resources.GetObject("cmdPurchasing.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdPurchasing.Visible = CType(resources.GetObject("cmdPurchasing.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Window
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
        'pnlExpiration
        '
        Me.pnlExpiration.AccessibleDescription = resources.GetString("pnlExpiration.AccessibleDescription")
        Me.pnlExpiration.AccessibleName = resources.GetString("pnlExpiration.AccessibleName")
        Me.pnlExpiration.Anchor = CType(resources.GetObject("pnlExpiration.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pnlExpiration.AutoScroll = CType(resources.GetObject("pnlExpiration.AutoScroll"), Boolean)
        Me.pnlExpiration.AutoScrollMargin = CType(resources.GetObject("pnlExpiration.AutoScrollMargin"), System.Drawing.Size)
        Me.pnlExpiration.AutoScrollMinSize = CType(resources.GetObject("pnlExpiration.AutoScrollMinSize"), System.Drawing.Size)
        Me.pnlExpiration.BackgroundImage = CType(resources.GetObject("pnlExpiration.BackgroundImage"), System.Drawing.Image)
        Me.pnlExpiration.Controls.Add(Me.Label1)
        Me.pnlExpiration.Dock = CType(resources.GetObject("pnlExpiration.Dock"), System.Windows.Forms.DockStyle)
        Me.pnlExpiration.Enabled = CType(resources.GetObject("pnlExpiration.Enabled"), Boolean)
        Me.pnlExpiration.Font = CType(resources.GetObject("pnlExpiration.Font"), System.Drawing.Font)
        Me.pnlExpiration.ImeMode = CType(resources.GetObject("pnlExpiration.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pnlExpiration.Location = CType(resources.GetObject("pnlExpiration.Location"), System.Drawing.Point)
        Me.pnlExpiration.Name = "pnlExpiration"
        Me.pnlExpiration.RightToLeft = CType(resources.GetObject("pnlExpiration.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pnlExpiration.Size = CType(resources.GetObject("pnlExpiration.Size"), System.Drawing.Size)
        Me.pnlExpiration.TabIndex = CType(resources.GetObject("pnlExpiration.TabIndex"), Integer)
        Me.pnlExpiration.Text = resources.GetString("pnlExpiration.Text")
        Me.pnlExpiration.Visible = CType(resources.GetObject("pnlExpiration.Visible"), Boolean)
        '
        'frmEvaluate
        '
        Me.AcceptButton = Me.cmdQuit
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pnlExpiration)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblNoDisplay)
        Me.Controls.Add(Me.lblUnlicensed)
        Me.Controls.Add(Me.imgEvaluate)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmEvaluate"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlExpiration.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
