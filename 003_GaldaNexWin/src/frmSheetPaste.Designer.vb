<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSheetPaste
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
    Friend WithEvents lblSheetName As System.Windows.Forms.Label
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents txtSheetName As System.Windows.Forms.TextBox
    Friend WithEvents rdbPasteAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPasteFormulas As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPasteValues As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPasteFormats As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPasteAsText As System.Windows.Forms.RadioButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetPaste))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblSheetName = New System.Windows.Forms.Label
        Me.txtSheetName = New System.Windows.Forms.TextBox
        Me.grpOptions = New System.Windows.Forms.GroupBox
        Me.rdbPasteAll = New System.Windows.Forms.RadioButton
        Me.rdbPasteFormulas = New System.Windows.Forms.RadioButton
        Me.rdbPasteValues = New System.Windows.Forms.RadioButton
        Me.rdbPasteFormats = New System.Windows.Forms.RadioButton
        Me.rdbPasteAsText = New System.Windows.Forms.RadioButton
        Me.grpOptions.SuspendLayout()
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
        'lblSheetName
        '
        Me.lblSheetName.AccessibleDescription = resources.GetString("lblSheetName.AccessibleDescription")
        Me.lblSheetName.AccessibleName = resources.GetString("lblSheetName.AccessibleName")
        Me.lblSheetName.Anchor = CType(resources.GetObject("lblSheetName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSheetName.AutoSize = CType(resources.GetObject("lblSheetName.AutoSize"), Boolean)
        Me.lblSheetName.Dock = CType(resources.GetObject("lblSheetName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSheetName.Enabled = CType(resources.GetObject("lblSheetName.Enabled"), Boolean)
        Me.lblSheetName.Font = CType(resources.GetObject("lblSheetName.Font"), System.Drawing.Font)
        Me.lblSheetName.Image = CType(resources.GetObject("lblSheetName.Image"), System.Drawing.Image)
        Me.lblSheetName.ImageAlign = CType(resources.GetObject("lblSheetName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSheetName.ImageIndex = CType(resources.GetObject("lblSheetName.ImageIndex"), Integer)
        Me.lblSheetName.ImeMode = CType(resources.GetObject("lblSheetName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSheetName.Location = CType(resources.GetObject("lblSheetName.Location"), System.Drawing.Point)
        Me.lblSheetName.Name = "lblSheetName"
        Me.lblSheetName.RightToLeft = CType(resources.GetObject("lblSheetName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSheetName.Size = CType(resources.GetObject("lblSheetName.Size"), System.Drawing.Size)
        Me.lblSheetName.TabIndex = CType(resources.GetObject("lblSheetName.TabIndex"), Integer)
        Me.lblSheetName.Text = resources.GetString("lblSheetName.Text")
        Me.lblSheetName.TextAlign = CType(resources.GetObject("lblSheetName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSheetName.Visible = CType(resources.GetObject("lblSheetName.Visible"), Boolean)
        '
        'txtSheetName
        '
        Me.txtSheetName.AccessibleDescription = resources.GetString("txtSheetName.AccessibleDescription")
        Me.txtSheetName.AccessibleName = resources.GetString("txtSheetName.AccessibleName")
        Me.txtSheetName.Anchor = CType(resources.GetObject("txtSheetName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSheetName.AutoSize = CType(resources.GetObject("txtSheetName.AutoSize"), Boolean)
        Me.txtSheetName.BackgroundImage = CType(resources.GetObject("txtSheetName.BackgroundImage"), System.Drawing.Image)
        Me.txtSheetName.Dock = CType(resources.GetObject("txtSheetName.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSheetName.Enabled = CType(resources.GetObject("txtSheetName.Enabled"), Boolean)
        Me.txtSheetName.Font = CType(resources.GetObject("txtSheetName.Font"), System.Drawing.Font)
        Me.txtSheetName.ImeMode = CType(resources.GetObject("txtSheetName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSheetName.Location = CType(resources.GetObject("txtSheetName.Location"), System.Drawing.Point)
        Me.txtSheetName.MaxLength = CType(resources.GetObject("txtSheetName.MaxLength"), Integer)
        Me.txtSheetName.Multiline = CType(resources.GetObject("txtSheetName.Multiline"), Boolean)
        Me.txtSheetName.Name = "txtSheetName"
        Me.txtSheetName.PasswordChar = CType(resources.GetObject("txtSheetName.PasswordChar"), Char)
        Me.txtSheetName.RightToLeft = CType(resources.GetObject("txtSheetName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSheetName.ScrollBars = CType(resources.GetObject("txtSheetName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSheetName.Size = CType(resources.GetObject("txtSheetName.Size"), System.Drawing.Size)
        Me.txtSheetName.TabIndex = CType(resources.GetObject("txtSheetName.TabIndex"), Integer)
        Me.txtSheetName.Text = resources.GetString("txtSheetName.Text")
        Me.txtSheetName.TextAlign = CType(resources.GetObject("txtSheetName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSheetName.Visible = CType(resources.GetObject("txtSheetName.Visible"), Boolean)
        Me.txtSheetName.WordWrap = CType(resources.GetObject("txtSheetName.WordWrap"), Boolean)
        '
        'grpOptions
        '
        Me.grpOptions.AccessibleDescription = resources.GetString("grpOptions.AccessibleDescription")
        Me.grpOptions.AccessibleName = resources.GetString("grpOptions.AccessibleName")
        Me.grpOptions.Anchor = CType(resources.GetObject("grpOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpOptions.BackgroundImage = CType(resources.GetObject("grpOptions.BackgroundImage"), System.Drawing.Image)
        Me.grpOptions.Controls.Add(Me.rdbPasteAll)
        Me.grpOptions.Controls.Add(Me.rdbPasteFormulas)
        Me.grpOptions.Controls.Add(Me.rdbPasteValues)
        Me.grpOptions.Controls.Add(Me.rdbPasteFormats)
        Me.grpOptions.Controls.Add(Me.rdbPasteAsText)
        Me.grpOptions.Dock = CType(resources.GetObject("grpOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.grpOptions.Enabled = CType(resources.GetObject("grpOptions.Enabled"), Boolean)
        Me.grpOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOptions.Font = CType(resources.GetObject("grpOptions.Font"), System.Drawing.Font)
        Me.grpOptions.ImeMode = CType(resources.GetObject("grpOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpOptions.Location = CType(resources.GetObject("grpOptions.Location"), System.Drawing.Point)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.RightToLeft = CType(resources.GetObject("grpOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpOptions.Size = CType(resources.GetObject("grpOptions.Size"), System.Drawing.Size)
        Me.grpOptions.TabIndex = CType(resources.GetObject("grpOptions.TabIndex"), Integer)
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = resources.GetString("grpOptions.Text")
        Me.grpOptions.Visible = CType(resources.GetObject("grpOptions.Visible"), Boolean)
        '
        'rdbPasteAll
        '
        Me.rdbPasteAll.AccessibleDescription = resources.GetString("rdbPasteAll.AccessibleDescription")
        Me.rdbPasteAll.AccessibleName = resources.GetString("rdbPasteAll.AccessibleName")
        Me.rdbPasteAll.Anchor = CType(resources.GetObject("rdbPasteAll.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPasteAll.Appearance = CType(resources.GetObject("rdbPasteAll.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPasteAll.BackgroundImage = CType(resources.GetObject("rdbPasteAll.BackgroundImage"), System.Drawing.Image)
        Me.rdbPasteAll.CheckAlign = CType(resources.GetObject("rdbPasteAll.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteAll.Checked = True
        Me.rdbPasteAll.Dock = CType(resources.GetObject("rdbPasteAll.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPasteAll.Enabled = CType(resources.GetObject("rdbPasteAll.Enabled"), Boolean)
        Me.rdbPasteAll.FlatStyle = CType(resources.GetObject("rdbPasteAll.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPasteAll.Font = CType(resources.GetObject("rdbPasteAll.Font"), System.Drawing.Font)
        Me.rdbPasteAll.Image = CType(resources.GetObject("rdbPasteAll.Image"), System.Drawing.Image)
        Me.rdbPasteAll.ImageAlign = CType(resources.GetObject("rdbPasteAll.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteAll.ImageIndex = CType(resources.GetObject("rdbPasteAll.ImageIndex"), Integer)
        Me.rdbPasteAll.ImeMode = CType(resources.GetObject("rdbPasteAll.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPasteAll.Location = CType(resources.GetObject("rdbPasteAll.Location"), System.Drawing.Point)
        Me.rdbPasteAll.Name = "rdbPasteAll"
        Me.rdbPasteAll.RightToLeft = CType(resources.GetObject("rdbPasteAll.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPasteAll.Size = CType(resources.GetObject("rdbPasteAll.Size"), System.Drawing.Size)
        Me.rdbPasteAll.TabIndex = CType(resources.GetObject("rdbPasteAll.TabIndex"), Integer)
        Me.rdbPasteAll.TabStop = True
        Me.rdbPasteAll.Text = resources.GetString("rdbPasteAll.Text")
        Me.rdbPasteAll.TextAlign = CType(resources.GetObject("rdbPasteAll.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteAll.Visible = CType(resources.GetObject("rdbPasteAll.Visible"), Boolean)
        '
        'rdbPasteFormulas
        '
        Me.rdbPasteFormulas.AccessibleDescription = resources.GetString("rdbPasteFormulas.AccessibleDescription")
        Me.rdbPasteFormulas.AccessibleName = resources.GetString("rdbPasteFormulas.AccessibleName")
        Me.rdbPasteFormulas.Anchor = CType(resources.GetObject("rdbPasteFormulas.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPasteFormulas.Appearance = CType(resources.GetObject("rdbPasteFormulas.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPasteFormulas.BackgroundImage = CType(resources.GetObject("rdbPasteFormulas.BackgroundImage"), System.Drawing.Image)
        Me.rdbPasteFormulas.CheckAlign = CType(resources.GetObject("rdbPasteFormulas.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteFormulas.Dock = CType(resources.GetObject("rdbPasteFormulas.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPasteFormulas.Enabled = CType(resources.GetObject("rdbPasteFormulas.Enabled"), Boolean)
        Me.rdbPasteFormulas.FlatStyle = CType(resources.GetObject("rdbPasteFormulas.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPasteFormulas.Font = CType(resources.GetObject("rdbPasteFormulas.Font"), System.Drawing.Font)
        Me.rdbPasteFormulas.Image = CType(resources.GetObject("rdbPasteFormulas.Image"), System.Drawing.Image)
        Me.rdbPasteFormulas.ImageAlign = CType(resources.GetObject("rdbPasteFormulas.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteFormulas.ImageIndex = CType(resources.GetObject("rdbPasteFormulas.ImageIndex"), Integer)
        Me.rdbPasteFormulas.ImeMode = CType(resources.GetObject("rdbPasteFormulas.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPasteFormulas.Location = CType(resources.GetObject("rdbPasteFormulas.Location"), System.Drawing.Point)
        Me.rdbPasteFormulas.Name = "rdbPasteFormulas"
        Me.rdbPasteFormulas.RightToLeft = CType(resources.GetObject("rdbPasteFormulas.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPasteFormulas.Size = CType(resources.GetObject("rdbPasteFormulas.Size"), System.Drawing.Size)
        Me.rdbPasteFormulas.TabIndex = CType(resources.GetObject("rdbPasteFormulas.TabIndex"), Integer)
        Me.rdbPasteFormulas.Text = resources.GetString("rdbPasteFormulas.Text")
        Me.rdbPasteFormulas.TextAlign = CType(resources.GetObject("rdbPasteFormulas.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteFormulas.Visible = CType(resources.GetObject("rdbPasteFormulas.Visible"), Boolean)
        '
        'rdbPasteValues
        '
        Me.rdbPasteValues.AccessibleDescription = resources.GetString("rdbPasteValues.AccessibleDescription")
        Me.rdbPasteValues.AccessibleName = resources.GetString("rdbPasteValues.AccessibleName")
        Me.rdbPasteValues.Anchor = CType(resources.GetObject("rdbPasteValues.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPasteValues.Appearance = CType(resources.GetObject("rdbPasteValues.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPasteValues.BackgroundImage = CType(resources.GetObject("rdbPasteValues.BackgroundImage"), System.Drawing.Image)
        Me.rdbPasteValues.CheckAlign = CType(resources.GetObject("rdbPasteValues.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteValues.Dock = CType(resources.GetObject("rdbPasteValues.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPasteValues.Enabled = CType(resources.GetObject("rdbPasteValues.Enabled"), Boolean)
        Me.rdbPasteValues.FlatStyle = CType(resources.GetObject("rdbPasteValues.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPasteValues.Font = CType(resources.GetObject("rdbPasteValues.Font"), System.Drawing.Font)
        Me.rdbPasteValues.Image = CType(resources.GetObject("rdbPasteValues.Image"), System.Drawing.Image)
        Me.rdbPasteValues.ImageAlign = CType(resources.GetObject("rdbPasteValues.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteValues.ImageIndex = CType(resources.GetObject("rdbPasteValues.ImageIndex"), Integer)
        Me.rdbPasteValues.ImeMode = CType(resources.GetObject("rdbPasteValues.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPasteValues.Location = CType(resources.GetObject("rdbPasteValues.Location"), System.Drawing.Point)
        Me.rdbPasteValues.Name = "rdbPasteValues"
        Me.rdbPasteValues.RightToLeft = CType(resources.GetObject("rdbPasteValues.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPasteValues.Size = CType(resources.GetObject("rdbPasteValues.Size"), System.Drawing.Size)
        Me.rdbPasteValues.TabIndex = CType(resources.GetObject("rdbPasteValues.TabIndex"), Integer)
        Me.rdbPasteValues.Text = resources.GetString("rdbPasteValues.Text")
        Me.rdbPasteValues.TextAlign = CType(resources.GetObject("rdbPasteValues.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteValues.Visible = CType(resources.GetObject("rdbPasteValues.Visible"), Boolean)
        '
        'rdbPasteFormats
        '
        Me.rdbPasteFormats.AccessibleDescription = resources.GetString("rdbPasteFormats.AccessibleDescription")
        Me.rdbPasteFormats.AccessibleName = resources.GetString("rdbPasteFormats.AccessibleName")
        Me.rdbPasteFormats.Anchor = CType(resources.GetObject("rdbPasteFormats.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPasteFormats.Appearance = CType(resources.GetObject("rdbPasteFormats.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPasteFormats.BackgroundImage = CType(resources.GetObject("rdbPasteFormats.BackgroundImage"), System.Drawing.Image)
        Me.rdbPasteFormats.CheckAlign = CType(resources.GetObject("rdbPasteFormats.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteFormats.Dock = CType(resources.GetObject("rdbPasteFormats.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPasteFormats.Enabled = CType(resources.GetObject("rdbPasteFormats.Enabled"), Boolean)
        Me.rdbPasteFormats.FlatStyle = CType(resources.GetObject("rdbPasteFormats.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPasteFormats.Font = CType(resources.GetObject("rdbPasteFormats.Font"), System.Drawing.Font)
        Me.rdbPasteFormats.Image = CType(resources.GetObject("rdbPasteFormats.Image"), System.Drawing.Image)
        Me.rdbPasteFormats.ImageAlign = CType(resources.GetObject("rdbPasteFormats.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteFormats.ImageIndex = CType(resources.GetObject("rdbPasteFormats.ImageIndex"), Integer)
        Me.rdbPasteFormats.ImeMode = CType(resources.GetObject("rdbPasteFormats.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPasteFormats.Location = CType(resources.GetObject("rdbPasteFormats.Location"), System.Drawing.Point)
        Me.rdbPasteFormats.Name = "rdbPasteFormats"
        Me.rdbPasteFormats.RightToLeft = CType(resources.GetObject("rdbPasteFormats.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPasteFormats.Size = CType(resources.GetObject("rdbPasteFormats.Size"), System.Drawing.Size)
        Me.rdbPasteFormats.TabIndex = CType(resources.GetObject("rdbPasteFormats.TabIndex"), Integer)
        Me.rdbPasteFormats.Text = resources.GetString("rdbPasteFormats.Text")
        Me.rdbPasteFormats.TextAlign = CType(resources.GetObject("rdbPasteFormats.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteFormats.Visible = CType(resources.GetObject("rdbPasteFormats.Visible"), Boolean)
        '
        'rdbPasteAsText
        '
        Me.rdbPasteAsText.AccessibleDescription = resources.GetString("rdbPasteAsText.AccessibleDescription")
        Me.rdbPasteAsText.AccessibleName = resources.GetString("rdbPasteAsText.AccessibleName")
        Me.rdbPasteAsText.Anchor = CType(resources.GetObject("rdbPasteAsText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPasteAsText.Appearance = CType(resources.GetObject("rdbPasteAsText.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPasteAsText.BackgroundImage = CType(resources.GetObject("rdbPasteAsText.BackgroundImage"), System.Drawing.Image)
        Me.rdbPasteAsText.CheckAlign = CType(resources.GetObject("rdbPasteAsText.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteAsText.Dock = CType(resources.GetObject("rdbPasteAsText.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPasteAsText.Enabled = CType(resources.GetObject("rdbPasteAsText.Enabled"), Boolean)
        Me.rdbPasteAsText.FlatStyle = CType(resources.GetObject("rdbPasteAsText.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPasteAsText.Font = CType(resources.GetObject("rdbPasteAsText.Font"), System.Drawing.Font)
        Me.rdbPasteAsText.Image = CType(resources.GetObject("rdbPasteAsText.Image"), System.Drawing.Image)
        Me.rdbPasteAsText.ImageAlign = CType(resources.GetObject("rdbPasteAsText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteAsText.ImageIndex = CType(resources.GetObject("rdbPasteAsText.ImageIndex"), Integer)
        Me.rdbPasteAsText.ImeMode = CType(resources.GetObject("rdbPasteAsText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPasteAsText.Location = CType(resources.GetObject("rdbPasteAsText.Location"), System.Drawing.Point)
        Me.rdbPasteAsText.Name = "rdbPasteAsText"
        Me.rdbPasteAsText.RightToLeft = CType(resources.GetObject("rdbPasteAsText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPasteAsText.Size = CType(resources.GetObject("rdbPasteAsText.Size"), System.Drawing.Size)
        Me.rdbPasteAsText.TabIndex = CType(resources.GetObject("rdbPasteAsText.TabIndex"), Integer)
        Me.rdbPasteAsText.Text = resources.GetString("rdbPasteAsText.Text")
        Me.rdbPasteAsText.TextAlign = CType(resources.GetObject("rdbPasteAsText.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPasteAsText.Visible = CType(resources.GetObject("rdbPasteAsText.Visible"), Boolean)
        '
        'frmSheetPaste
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
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.txtSheetName)
        Me.Controls.Add(Me.lblSheetName)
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
        Me.Name = "frmSheetPaste"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grpOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
