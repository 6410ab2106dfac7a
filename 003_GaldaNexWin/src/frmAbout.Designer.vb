<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents cmdLicense As System.Windows.Forms.Button
    Public WithEvents cmdRegister As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents imgVST As System.Windows.Forms.PictureBox
    Public WithEvents lblDisclaimer As System.Windows.Forms.Label
    Friend WithEvents lblLinkWebSite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblUnLicensed As System.Windows.Forms.Label
    Friend WithEvents lblLicensed As System.Windows.Forms.Label
    Friend WithEvents grpWarning As System.Windows.Forms.GroupBox
    Friend WithEvents grpLicense As System.Windows.Forms.GroupBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblEdition As System.Windows.Forms.Label
    Public WithEvents lblProduced As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
		Me.cmdLicense = New System.Windows.Forms.Button()
		Me.cmdRegister = New System.Windows.Forms.Button()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.lblProduced = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.imgVST = New System.Windows.Forms.PictureBox()
		Me.lblDisclaimer = New System.Windows.Forms.Label()
		Me.lblCopyright = New System.Windows.Forms.Label()
		Me.lblLinkWebSite = New System.Windows.Forms.LinkLabel()
		Me.lblUnLicensed = New System.Windows.Forms.Label()
		Me.grpWarning = New System.Windows.Forms.GroupBox()
		Me.grpLicense = New System.Windows.Forms.GroupBox()
		Me.lblLicensed = New System.Windows.Forms.Label()
		Me.lblVersion = New System.Windows.Forms.Label()
		Me.lblEdition = New System.Windows.Forms.Label()
		Me.grpWarning.SuspendLayout()
		Me.grpLicense.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdLicense
		'
		Me.cmdLicense.AccessibleDescription = resources.GetString("cmdLicense.AccessibleDescription")
		Me.cmdLicense.AccessibleName = resources.GetString("cmdLicense.AccessibleName")
		Me.cmdLicense.Anchor = CType(resources.GetObject("cmdLicense.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdLicense.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLicense.BackgroundImage = CType(resources.GetObject("cmdLicense.BackgroundImage"), System.Drawing.Image)
		Me.cmdLicense.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLicense.Dock = CType(resources.GetObject("cmdLicense.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdLicense.Enabled = CType(resources.GetObject("cmdLicense.Enabled"), Boolean)
		Me.cmdLicense.FlatStyle = CType(resources.GetObject("cmdLicense.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdLicense.Font = CType(resources.GetObject("cmdLicense.Font"), System.Drawing.Font)
		Me.cmdLicense.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLicense.Image = CType(resources.GetObject("cmdLicense.Image"), System.Drawing.Image)
		Me.cmdLicense.ImageAlign = CType(resources.GetObject("cmdLicense.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdLicense.ImageIndex = CType(resources.GetObject("cmdLicense.ImageIndex"), Integer)
		Me.cmdLicense.ImeMode = CType(resources.GetObject("cmdLicense.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdLicense.Location = CType(resources.GetObject("cmdLicense.Location"), System.Drawing.Point)
		Me.cmdLicense.Name = "cmdLicense"
		Me.cmdLicense.RightToLeft = CType(resources.GetObject("cmdLicense.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdLicense.Size = CType(resources.GetObject("cmdLicense.Size"), System.Drawing.Size)
		Me.cmdLicense.TabIndex = CType(resources.GetObject("cmdLicense.TabIndex"), Integer)
		Me.cmdLicense.Tag = ""
		Me.cmdLicense.Text = resources.GetString("cmdLicense.Text")
		Me.cmdLicense.TextAlign = CType(resources.GetObject("cmdLicense.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdLicense.Visible = CType(resources.GetObject("cmdLicense.Visible"), Boolean)
		'
		'cmdRegister
		'
		Me.cmdRegister.AccessibleDescription = resources.GetString("cmdRegister.AccessibleDescription")
		Me.cmdRegister.AccessibleName = resources.GetString("cmdRegister.AccessibleName")
		Me.cmdRegister.Anchor = CType(resources.GetObject("cmdRegister.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdRegister.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRegister.BackgroundImage = CType(resources.GetObject("cmdRegister.BackgroundImage"), System.Drawing.Image)
		Me.cmdRegister.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRegister.Dock = CType(resources.GetObject("cmdRegister.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdRegister.Enabled = CType(resources.GetObject("cmdRegister.Enabled"), Boolean)
		Me.cmdRegister.FlatStyle = CType(resources.GetObject("cmdRegister.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdRegister.Font = CType(resources.GetObject("cmdRegister.Font"), System.Drawing.Font)
		Me.cmdRegister.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRegister.Image = CType(resources.GetObject("cmdRegister.Image"), System.Drawing.Image)
		Me.cmdRegister.ImageAlign = CType(resources.GetObject("cmdRegister.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdRegister.ImageIndex = CType(resources.GetObject("cmdRegister.ImageIndex"), Integer)
		Me.cmdRegister.ImeMode = CType(resources.GetObject("cmdRegister.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdRegister.Location = CType(resources.GetObject("cmdRegister.Location"), System.Drawing.Point)
		Me.cmdRegister.Name = "cmdRegister"
		Me.cmdRegister.RightToLeft = CType(resources.GetObject("cmdRegister.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdRegister.Size = CType(resources.GetObject("cmdRegister.Size"), System.Drawing.Size)
		Me.cmdRegister.TabIndex = CType(resources.GetObject("cmdRegister.TabIndex"), Integer)
		Me.cmdRegister.Tag = ""
		Me.cmdRegister.Text = resources.GetString("cmdRegister.Text")
		Me.cmdRegister.TextAlign = CType(resources.GetObject("cmdRegister.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdRegister.Visible = CType(resources.GetObject("cmdRegister.Visible"), Boolean)
		'
		'cmdOK
		'
		Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
		Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
		Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdOK.Dock = CType(resources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdOK.Enabled = CType(resources.GetObject("cmdOK.Enabled"), Boolean)
		Me.cmdOK.FlatStyle = CType(resources.GetObject("cmdOK.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdOK.Font = CType(resources.GetObject("cmdOK.Font"), System.Drawing.Font)
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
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
		'lblProduced
		'
		Me.lblProduced.AccessibleDescription = resources.GetString("lblProduced.AccessibleDescription")
		Me.lblProduced.AccessibleName = resources.GetString("lblProduced.AccessibleName")
		Me.lblProduced.Anchor = CType(resources.GetObject("lblProduced.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblProduced.AutoSize = CType(resources.GetObject("lblProduced.AutoSize"), Boolean)
		Me.lblProduced.BackColor = System.Drawing.SystemColors.Control
		Me.lblProduced.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProduced.Dock = CType(resources.GetObject("lblProduced.Dock"), System.Windows.Forms.DockStyle)
		Me.lblProduced.Enabled = CType(resources.GetObject("lblProduced.Enabled"), Boolean)
		Me.lblProduced.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblProduced.Font = CType(resources.GetObject("lblProduced.Font"), System.Drawing.Font)
		Me.lblProduced.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblProduced.Image = CType(resources.GetObject("lblProduced.Image"), System.Drawing.Image)
		Me.lblProduced.ImageAlign = CType(resources.GetObject("lblProduced.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblProduced.ImageIndex = CType(resources.GetObject("lblProduced.ImageIndex"), Integer)
		Me.lblProduced.ImeMode = CType(resources.GetObject("lblProduced.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblProduced.Location = CType(resources.GetObject("lblProduced.Location"), System.Drawing.Point)
		Me.lblProduced.Name = "lblProduced"
		Me.lblProduced.RightToLeft = CType(resources.GetObject("lblProduced.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblProduced.Size = CType(resources.GetObject("lblProduced.Size"), System.Drawing.Size)
		Me.lblProduced.TabIndex = CType(resources.GetObject("lblProduced.TabIndex"), Integer)
		Me.lblProduced.Text = resources.GetString("lblProduced.Text")
		Me.lblProduced.TextAlign = CType(resources.GetObject("lblProduced.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblProduced.Visible = CType(resources.GetObject("lblProduced.Visible"), Boolean)
		'
		'Label4
		'
		Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
		Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
		Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
		Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
		Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
		Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
		Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
		Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
		Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
		Me.Label4.Text = resources.GetString("Label4.Text")
		Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
		Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
		'
		'imgVST
		'
		Me.imgVST.AccessibleDescription = resources.GetString("imgVST.AccessibleDescription")
		Me.imgVST.AccessibleName = resources.GetString("imgVST.AccessibleName")
		Me.imgVST.Anchor = CType(resources.GetObject("imgVST.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.imgVST.BackgroundImage = CType(resources.GetObject("imgVST.BackgroundImage"), System.Drawing.Image)
		Me.imgVST.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgVST.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgVST.Dock = CType(resources.GetObject("imgVST.Dock"), System.Windows.Forms.DockStyle)
		Me.imgVST.Enabled = CType(resources.GetObject("imgVST.Enabled"), Boolean)
		Me.imgVST.Font = CType(resources.GetObject("imgVST.Font"), System.Drawing.Font)
		Me.imgVST.Image = CType(resources.GetObject("imgVST.Image"), System.Drawing.Image)
		Me.imgVST.ImeMode = CType(resources.GetObject("imgVST.ImeMode"), System.Windows.Forms.ImeMode)
		Me.imgVST.Location = CType(resources.GetObject("imgVST.Location"), System.Drawing.Point)
		Me.imgVST.Name = "imgVST"
		Me.imgVST.RightToLeft = CType(resources.GetObject("imgVST.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.imgVST.Size = CType(resources.GetObject("imgVST.Size"), System.Drawing.Size)
		Me.imgVST.SizeMode = CType(resources.GetObject("imgVST.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
		Me.imgVST.TabIndex = CType(resources.GetObject("imgVST.TabIndex"), Integer)
		Me.imgVST.TabStop = False
		Me.imgVST.Text = resources.GetString("imgVST.Text")
		Me.imgVST.Visible = CType(resources.GetObject("imgVST.Visible"), Boolean)
		'
		'lblDisclaimer
		'
		Me.lblDisclaimer.AccessibleDescription = resources.GetString("lblDisclaimer.AccessibleDescription")
		Me.lblDisclaimer.AccessibleName = resources.GetString("lblDisclaimer.AccessibleName")
		Me.lblDisclaimer.Anchor = CType(resources.GetObject("lblDisclaimer.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblDisclaimer.AutoSize = CType(resources.GetObject("lblDisclaimer.AutoSize"), Boolean)
		Me.lblDisclaimer.BackColor = System.Drawing.SystemColors.Control
		Me.lblDisclaimer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDisclaimer.Dock = CType(resources.GetObject("lblDisclaimer.Dock"), System.Windows.Forms.DockStyle)
		Me.lblDisclaimer.Enabled = CType(resources.GetObject("lblDisclaimer.Enabled"), Boolean)
		Me.lblDisclaimer.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblDisclaimer.Font = CType(resources.GetObject("lblDisclaimer.Font"), System.Drawing.Font)
		Me.lblDisclaimer.ForeColor = System.Drawing.Color.Black
		Me.lblDisclaimer.Image = CType(resources.GetObject("lblDisclaimer.Image"), System.Drawing.Image)
		Me.lblDisclaimer.ImageAlign = CType(resources.GetObject("lblDisclaimer.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblDisclaimer.ImageIndex = CType(resources.GetObject("lblDisclaimer.ImageIndex"), Integer)
		Me.lblDisclaimer.ImeMode = CType(resources.GetObject("lblDisclaimer.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblDisclaimer.Location = CType(resources.GetObject("lblDisclaimer.Location"), System.Drawing.Point)
		Me.lblDisclaimer.Name = "lblDisclaimer"
		Me.lblDisclaimer.RightToLeft = CType(resources.GetObject("lblDisclaimer.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblDisclaimer.Size = CType(resources.GetObject("lblDisclaimer.Size"), System.Drawing.Size)
		Me.lblDisclaimer.TabIndex = CType(resources.GetObject("lblDisclaimer.TabIndex"), Integer)
		Me.lblDisclaimer.Tag = ""
		Me.lblDisclaimer.Text = resources.GetString("lblDisclaimer.Text")
		Me.lblDisclaimer.TextAlign = CType(resources.GetObject("lblDisclaimer.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblDisclaimer.Visible = CType(resources.GetObject("lblDisclaimer.Visible"), Boolean)
		'
		'lblCopyright
		'
		Me.lblCopyright.AccessibleDescription = resources.GetString("lblCopyright.AccessibleDescription")
		Me.lblCopyright.AccessibleName = resources.GetString("lblCopyright.AccessibleName")
		Me.lblCopyright.Anchor = CType(resources.GetObject("lblCopyright.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblCopyright.AutoSize = CType(resources.GetObject("lblCopyright.AutoSize"), Boolean)
		Me.lblCopyright.BackColor = System.Drawing.SystemColors.Control
		Me.lblCopyright.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCopyright.Dock = CType(resources.GetObject("lblCopyright.Dock"), System.Windows.Forms.DockStyle)
		Me.lblCopyright.Enabled = CType(resources.GetObject("lblCopyright.Enabled"), Boolean)
		Me.lblCopyright.Font = CType(resources.GetObject("lblCopyright.Font"), System.Drawing.Font)
		Me.lblCopyright.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCopyright.Image = CType(resources.GetObject("lblCopyright.Image"), System.Drawing.Image)
		Me.lblCopyright.ImageAlign = CType(resources.GetObject("lblCopyright.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblCopyright.ImageIndex = CType(resources.GetObject("lblCopyright.ImageIndex"), Integer)
		Me.lblCopyright.ImeMode = CType(resources.GetObject("lblCopyright.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblCopyright.Location = CType(resources.GetObject("lblCopyright.Location"), System.Drawing.Point)
		Me.lblCopyright.Name = "lblCopyright"
		Me.lblCopyright.RightToLeft = CType(resources.GetObject("lblCopyright.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblCopyright.Size = CType(resources.GetObject("lblCopyright.Size"), System.Drawing.Size)
		Me.lblCopyright.TabIndex = CType(resources.GetObject("lblCopyright.TabIndex"), Integer)
		Me.lblCopyright.Tag = ""
		Me.lblCopyright.Text = resources.GetString("lblCopyright.Text")
		Me.lblCopyright.TextAlign = CType(resources.GetObject("lblCopyright.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblCopyright.Visible = CType(resources.GetObject("lblCopyright.Visible"), Boolean)
		'
		'lblLinkWebSite
		'
		Me.lblLinkWebSite.AccessibleDescription = resources.GetString("lblLinkWebSite.AccessibleDescription")
		Me.lblLinkWebSite.AccessibleName = resources.GetString("lblLinkWebSite.AccessibleName")
		Me.lblLinkWebSite.Anchor = CType(resources.GetObject("lblLinkWebSite.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblLinkWebSite.AutoSize = CType(resources.GetObject("lblLinkWebSite.AutoSize"), Boolean)
		Me.lblLinkWebSite.Dock = CType(resources.GetObject("lblLinkWebSite.Dock"), System.Windows.Forms.DockStyle)
		Me.lblLinkWebSite.Enabled = CType(resources.GetObject("lblLinkWebSite.Enabled"), Boolean)
		Me.lblLinkWebSite.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblLinkWebSite.Font = CType(resources.GetObject("lblLinkWebSite.Font"), System.Drawing.Font)
		Me.lblLinkWebSite.Image = CType(resources.GetObject("lblLinkWebSite.Image"), System.Drawing.Image)
		Me.lblLinkWebSite.ImageAlign = CType(resources.GetObject("lblLinkWebSite.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblLinkWebSite.ImageIndex = CType(resources.GetObject("lblLinkWebSite.ImageIndex"), Integer)
		Me.lblLinkWebSite.ImeMode = CType(resources.GetObject("lblLinkWebSite.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblLinkWebSite.LinkArea = CType(resources.GetObject("lblLinkWebSite.LinkArea"), System.Windows.Forms.LinkArea)
		Me.lblLinkWebSite.Location = CType(resources.GetObject("lblLinkWebSite.Location"), System.Drawing.Point)
		Me.lblLinkWebSite.Name = "lblLinkWebSite"
		Me.lblLinkWebSite.RightToLeft = CType(resources.GetObject("lblLinkWebSite.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblLinkWebSite.Size = CType(resources.GetObject("lblLinkWebSite.Size"), System.Drawing.Size)
		Me.lblLinkWebSite.TabIndex = CType(resources.GetObject("lblLinkWebSite.TabIndex"), Integer)
		Me.lblLinkWebSite.TabStop = True
		Me.lblLinkWebSite.Text = resources.GetString("lblLinkWebSite.Text")
		Me.lblLinkWebSite.TextAlign = CType(resources.GetObject("lblLinkWebSite.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblLinkWebSite.Visible = CType(resources.GetObject("lblLinkWebSite.Visible"), Boolean)
		'
		'lblUnLicensed
		'
		Me.lblUnLicensed.AccessibleDescription = resources.GetString("lblUnLicensed.AccessibleDescription")
		Me.lblUnLicensed.AccessibleName = resources.GetString("lblUnLicensed.AccessibleName")
		Me.lblUnLicensed.Anchor = CType(resources.GetObject("lblUnLicensed.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblUnLicensed.AutoSize = CType(resources.GetObject("lblUnLicensed.AutoSize"), Boolean)
		Me.lblUnLicensed.Dock = CType(resources.GetObject("lblUnLicensed.Dock"), System.Windows.Forms.DockStyle)
		Me.lblUnLicensed.Enabled = CType(resources.GetObject("lblUnLicensed.Enabled"), Boolean)
		Me.lblUnLicensed.Font = CType(resources.GetObject("lblUnLicensed.Font"), System.Drawing.Font)
		Me.lblUnLicensed.ForeColor = System.Drawing.Color.Red
		Me.lblUnLicensed.Image = CType(resources.GetObject("lblUnLicensed.Image"), System.Drawing.Image)
		Me.lblUnLicensed.ImageAlign = CType(resources.GetObject("lblUnLicensed.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblUnLicensed.ImageIndex = CType(resources.GetObject("lblUnLicensed.ImageIndex"), Integer)
		Me.lblUnLicensed.ImeMode = CType(resources.GetObject("lblUnLicensed.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblUnLicensed.Location = CType(resources.GetObject("lblUnLicensed.Location"), System.Drawing.Point)
		Me.lblUnLicensed.Name = "lblUnLicensed"
		Me.lblUnLicensed.RightToLeft = CType(resources.GetObject("lblUnLicensed.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblUnLicensed.Size = CType(resources.GetObject("lblUnLicensed.Size"), System.Drawing.Size)
		Me.lblUnLicensed.TabIndex = CType(resources.GetObject("lblUnLicensed.TabIndex"), Integer)
		Me.lblUnLicensed.Text = resources.GetString("lblUnLicensed.Text")
		Me.lblUnLicensed.TextAlign = CType(resources.GetObject("lblUnLicensed.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblUnLicensed.Visible = CType(resources.GetObject("lblUnLicensed.Visible"), Boolean)
		'
		'grpWarning
		'
		Me.grpWarning.AccessibleDescription = resources.GetString("grpWarning.AccessibleDescription")
		Me.grpWarning.AccessibleName = resources.GetString("grpWarning.AccessibleName")
		Me.grpWarning.Anchor = CType(resources.GetObject("grpWarning.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.grpWarning.BackgroundImage = CType(resources.GetObject("grpWarning.BackgroundImage"), System.Drawing.Image)
		Me.grpWarning.Controls.Add(Me.lblDisclaimer)
		Me.grpWarning.Dock = CType(resources.GetObject("grpWarning.Dock"), System.Windows.Forms.DockStyle)
		Me.grpWarning.Enabled = CType(resources.GetObject("grpWarning.Enabled"), Boolean)
		Me.grpWarning.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpWarning.Font = CType(resources.GetObject("grpWarning.Font"), System.Drawing.Font)
		Me.grpWarning.ImeMode = CType(resources.GetObject("grpWarning.ImeMode"), System.Windows.Forms.ImeMode)
		Me.grpWarning.Location = CType(resources.GetObject("grpWarning.Location"), System.Drawing.Point)
		Me.grpWarning.Name = "grpWarning"
		Me.grpWarning.RightToLeft = CType(resources.GetObject("grpWarning.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.grpWarning.Size = CType(resources.GetObject("grpWarning.Size"), System.Drawing.Size)
		Me.grpWarning.TabIndex = CType(resources.GetObject("grpWarning.TabIndex"), Integer)
		Me.grpWarning.TabStop = False
		Me.grpWarning.Text = resources.GetString("grpWarning.Text")
		Me.grpWarning.Visible = CType(resources.GetObject("grpWarning.Visible"), Boolean)
		'
		'grpLicense
		'
		Me.grpLicense.AccessibleDescription = resources.GetString("grpLicense.AccessibleDescription")
		Me.grpLicense.AccessibleName = resources.GetString("grpLicense.AccessibleName")
		Me.grpLicense.Anchor = CType(resources.GetObject("grpLicense.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.grpLicense.BackgroundImage = CType(resources.GetObject("grpLicense.BackgroundImage"), System.Drawing.Image)
		Me.grpLicense.Controls.Add(Me.lblUnLicensed)
		Me.grpLicense.Controls.Add(Me.lblLicensed)
		Me.grpLicense.Dock = CType(resources.GetObject("grpLicense.Dock"), System.Windows.Forms.DockStyle)
		Me.grpLicense.Enabled = CType(resources.GetObject("grpLicense.Enabled"), Boolean)
		Me.grpLicense.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpLicense.Font = CType(resources.GetObject("grpLicense.Font"), System.Drawing.Font)
		Me.grpLicense.ImeMode = CType(resources.GetObject("grpLicense.ImeMode"), System.Windows.Forms.ImeMode)
		Me.grpLicense.Location = CType(resources.GetObject("grpLicense.Location"), System.Drawing.Point)
		Me.grpLicense.Name = "grpLicense"
		Me.grpLicense.RightToLeft = CType(resources.GetObject("grpLicense.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.grpLicense.Size = CType(resources.GetObject("grpLicense.Size"), System.Drawing.Size)
		Me.grpLicense.TabIndex = CType(resources.GetObject("grpLicense.TabIndex"), Integer)
		Me.grpLicense.TabStop = False
		Me.grpLicense.Text = resources.GetString("grpLicense.Text")
		Me.grpLicense.Visible = CType(resources.GetObject("grpLicense.Visible"), Boolean)
		'
		'lblLicensed
		'
		Me.lblLicensed.AccessibleDescription = resources.GetString("lblLicensed.AccessibleDescription")
		Me.lblLicensed.AccessibleName = resources.GetString("lblLicensed.AccessibleName")
		Me.lblLicensed.Anchor = CType(resources.GetObject("lblLicensed.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblLicensed.AutoSize = CType(resources.GetObject("lblLicensed.AutoSize"), Boolean)
		Me.lblLicensed.Dock = CType(resources.GetObject("lblLicensed.Dock"), System.Windows.Forms.DockStyle)
		Me.lblLicensed.Enabled = CType(resources.GetObject("lblLicensed.Enabled"), Boolean)
		Me.lblLicensed.Font = CType(resources.GetObject("lblLicensed.Font"), System.Drawing.Font)
		Me.lblLicensed.Image = CType(resources.GetObject("lblLicensed.Image"), System.Drawing.Image)
		Me.lblLicensed.ImageAlign = CType(resources.GetObject("lblLicensed.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblLicensed.ImageIndex = CType(resources.GetObject("lblLicensed.ImageIndex"), Integer)
		Me.lblLicensed.ImeMode = CType(resources.GetObject("lblLicensed.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblLicensed.Location = CType(resources.GetObject("lblLicensed.Location"), System.Drawing.Point)
		Me.lblLicensed.Name = "lblLicensed"
		Me.lblLicensed.RightToLeft = CType(resources.GetObject("lblLicensed.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblLicensed.Size = CType(resources.GetObject("lblLicensed.Size"), System.Drawing.Size)
		Me.lblLicensed.TabIndex = CType(resources.GetObject("lblLicensed.TabIndex"), Integer)
		Me.lblLicensed.Text = resources.GetString("lblLicensed.Text")
		Me.lblLicensed.TextAlign = CType(resources.GetObject("lblLicensed.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblLicensed.Visible = CType(resources.GetObject("lblLicensed.Visible"), Boolean)
		'
		'lblVersion
		'
		Me.lblVersion.AccessibleDescription = resources.GetString("lblVersion.AccessibleDescription")
		Me.lblVersion.AccessibleName = resources.GetString("lblVersion.AccessibleName")
		Me.lblVersion.Anchor = CType(resources.GetObject("lblVersion.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblVersion.AutoSize = CType(resources.GetObject("lblVersion.AutoSize"), Boolean)
		Me.lblVersion.Dock = CType(resources.GetObject("lblVersion.Dock"), System.Windows.Forms.DockStyle)
		Me.lblVersion.Enabled = CType(resources.GetObject("lblVersion.Enabled"), Boolean)
		Me.lblVersion.Font = CType(resources.GetObject("lblVersion.Font"), System.Drawing.Font)
		Me.lblVersion.Image = CType(resources.GetObject("lblVersion.Image"), System.Drawing.Image)
		Me.lblVersion.ImageAlign = CType(resources.GetObject("lblVersion.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblVersion.ImageIndex = CType(resources.GetObject("lblVersion.ImageIndex"), Integer)
		Me.lblVersion.ImeMode = CType(resources.GetObject("lblVersion.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblVersion.Location = CType(resources.GetObject("lblVersion.Location"), System.Drawing.Point)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.RightToLeft = CType(resources.GetObject("lblVersion.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblVersion.Size = CType(resources.GetObject("lblVersion.Size"), System.Drawing.Size)
		Me.lblVersion.TabIndex = CType(resources.GetObject("lblVersion.TabIndex"), Integer)
		Me.lblVersion.Text = resources.GetString("lblVersion.Text")
		Me.lblVersion.TextAlign = CType(resources.GetObject("lblVersion.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblVersion.Visible = CType(resources.GetObject("lblVersion.Visible"), Boolean)
		'
		'lblEdition
		'
		Me.lblEdition.AccessibleDescription = resources.GetString("lblEdition.AccessibleDescription")
		Me.lblEdition.AccessibleName = resources.GetString("lblEdition.AccessibleName")
		Me.lblEdition.Anchor = CType(resources.GetObject("lblEdition.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lblEdition.AutoSize = CType(resources.GetObject("lblEdition.AutoSize"), Boolean)
		Me.lblEdition.Dock = CType(resources.GetObject("lblEdition.Dock"), System.Windows.Forms.DockStyle)
		Me.lblEdition.Enabled = CType(resources.GetObject("lblEdition.Enabled"), Boolean)
		Me.lblEdition.Font = CType(resources.GetObject("lblEdition.Font"), System.Drawing.Font)
		Me.lblEdition.Image = CType(resources.GetObject("lblEdition.Image"), System.Drawing.Image)
		Me.lblEdition.ImageAlign = CType(resources.GetObject("lblEdition.ImageAlign"), System.Drawing.ContentAlignment)
		Me.lblEdition.ImageIndex = CType(resources.GetObject("lblEdition.ImageIndex"), Integer)
		Me.lblEdition.ImeMode = CType(resources.GetObject("lblEdition.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lblEdition.Location = CType(resources.GetObject("lblEdition.Location"), System.Drawing.Point)
		Me.lblEdition.Name = "lblEdition"
		Me.lblEdition.RightToLeft = CType(resources.GetObject("lblEdition.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lblEdition.Size = CType(resources.GetObject("lblEdition.Size"), System.Drawing.Size)
		Me.lblEdition.TabIndex = CType(resources.GetObject("lblEdition.TabIndex"), Integer)
		Me.lblEdition.Text = resources.GetString("lblEdition.Text")
		Me.lblEdition.TextAlign = CType(resources.GetObject("lblEdition.TextAlign"), System.Drawing.ContentAlignment)
		Me.lblEdition.Visible = CType(resources.GetObject("lblEdition.Visible"), Boolean)
		'
		'frmAbout
		'
		Me.AcceptButton = Me.cmdOK
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.CancelButton = Me.cmdOK
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.lblEdition)
		Me.Controls.Add(Me.lblVersion)
		Me.Controls.Add(Me.imgVST)
		Me.Controls.Add(Me.lblProduced)
		Me.Controls.Add(Me.grpLicense)
		Me.Controls.Add(Me.grpWarning)
		Me.Controls.Add(Me.cmdLicense)
		Me.Controls.Add(Me.cmdRegister)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.lblCopyright)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.lblLinkWebSite)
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
		Me.Name = "frmAbout"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ShowInTaskbar = False
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Tag = ""
		Me.Text = resources.GetString("$this.Text")
		Me.grpWarning.ResumeLayout(False)
		Me.grpLicense.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
