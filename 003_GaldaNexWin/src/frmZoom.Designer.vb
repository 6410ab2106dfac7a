Option Strict Off
Option Explicit On
Partial Class frmZoom
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Friend WithEvents optZoom200 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoom150 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoom125 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoom100 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoom75 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoom50 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoom25 As System.Windows.Forms.RadioButton
    Friend WithEvents optZoomCustoom As System.Windows.Forms.RadioButton
    Friend WithEvents txtZoom As System.Windows.Forms.TextBox
    Friend WithEvents grpZoom As System.Windows.Forms.GroupBox
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmZoom))
Me.cmdOK = New System.Windows.Forms.Button
Me.cmdCancel = New System.Windows.Forms.Button
Me.optZoom200 = New System.Windows.Forms.RadioButton
Me.optZoom150 = New System.Windows.Forms.RadioButton
Me.optZoom125 = New System.Windows.Forms.RadioButton
Me.optZoom100 = New System.Windows.Forms.RadioButton
Me.optZoom75 = New System.Windows.Forms.RadioButton
Me.optZoom50 = New System.Windows.Forms.RadioButton
Me.optZoom25 = New System.Windows.Forms.RadioButton
Me.optZoomCustoom = New System.Windows.Forms.RadioButton
Me.txtZoom = New System.Windows.Forms.TextBox
Me.lblPercent = New System.Windows.Forms.Label
Me.grpZoom = New System.Windows.Forms.GroupBox
Me.grpZoom.SuspendLayout()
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
'optZoom200
'
Me.optZoom200.AccessibleDescription = resources.GetString("optZoom200.AccessibleDescription")
Me.optZoom200.AccessibleName = resources.GetString("optZoom200.AccessibleName")
Me.optZoom200.Anchor = CType(resources.GetObject("optZoom200.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom200.Appearance = CType(resources.GetObject("optZoom200.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom200.BackgroundImage = CType(resources.GetObject("optZoom200.BackgroundImage"), System.Drawing.Image)
Me.optZoom200.CheckAlign = CType(resources.GetObject("optZoom200.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom200.Checked = True
Me.optZoom200.Dock = CType(resources.GetObject("optZoom200.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom200.Enabled = CType(resources.GetObject("optZoom200.Enabled"), Boolean)
Me.optZoom200.FlatStyle = CType(resources.GetObject("optZoom200.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom200.Font = CType(resources.GetObject("optZoom200.Font"), System.Drawing.Font)
Me.optZoom200.Image = CType(resources.GetObject("optZoom200.Image"), System.Drawing.Image)
Me.optZoom200.ImageAlign = CType(resources.GetObject("optZoom200.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom200.ImageIndex = CType(resources.GetObject("optZoom200.ImageIndex"), Integer)
Me.optZoom200.ImeMode = CType(resources.GetObject("optZoom200.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom200.Location = CType(resources.GetObject("optZoom200.Location"), System.Drawing.Point)
Me.optZoom200.Name = "optZoom200"
Me.optZoom200.RightToLeft = CType(resources.GetObject("optZoom200.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom200.Size = CType(resources.GetObject("optZoom200.Size"), System.Drawing.Size)
Me.optZoom200.TabIndex = CType(resources.GetObject("optZoom200.TabIndex"), Integer)
Me.optZoom200.TabStop = True
Me.optZoom200.Text = resources.GetString("optZoom200.Text")
Me.optZoom200.TextAlign = CType(resources.GetObject("optZoom200.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom200.Visible = CType(resources.GetObject("optZoom200.Visible"), Boolean)
'
'optZoom150
'
Me.optZoom150.AccessibleDescription = resources.GetString("optZoom150.AccessibleDescription")
Me.optZoom150.AccessibleName = resources.GetString("optZoom150.AccessibleName")
Me.optZoom150.Anchor = CType(resources.GetObject("optZoom150.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom150.Appearance = CType(resources.GetObject("optZoom150.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom150.BackgroundImage = CType(resources.GetObject("optZoom150.BackgroundImage"), System.Drawing.Image)
Me.optZoom150.CheckAlign = CType(resources.GetObject("optZoom150.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom150.Dock = CType(resources.GetObject("optZoom150.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom150.Enabled = CType(resources.GetObject("optZoom150.Enabled"), Boolean)
Me.optZoom150.FlatStyle = CType(resources.GetObject("optZoom150.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom150.Font = CType(resources.GetObject("optZoom150.Font"), System.Drawing.Font)
Me.optZoom150.Image = CType(resources.GetObject("optZoom150.Image"), System.Drawing.Image)
Me.optZoom150.ImageAlign = CType(resources.GetObject("optZoom150.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom150.ImageIndex = CType(resources.GetObject("optZoom150.ImageIndex"), Integer)
Me.optZoom150.ImeMode = CType(resources.GetObject("optZoom150.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom150.Location = CType(resources.GetObject("optZoom150.Location"), System.Drawing.Point)
Me.optZoom150.Name = "optZoom150"
Me.optZoom150.RightToLeft = CType(resources.GetObject("optZoom150.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom150.Size = CType(resources.GetObject("optZoom150.Size"), System.Drawing.Size)
Me.optZoom150.TabIndex = CType(resources.GetObject("optZoom150.TabIndex"), Integer)
Me.optZoom150.Text = resources.GetString("optZoom150.Text")
Me.optZoom150.TextAlign = CType(resources.GetObject("optZoom150.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom150.Visible = CType(resources.GetObject("optZoom150.Visible"), Boolean)
'
'optZoom125
'
Me.optZoom125.AccessibleDescription = resources.GetString("optZoom125.AccessibleDescription")
Me.optZoom125.AccessibleName = resources.GetString("optZoom125.AccessibleName")
Me.optZoom125.Anchor = CType(resources.GetObject("optZoom125.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom125.Appearance = CType(resources.GetObject("optZoom125.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom125.BackgroundImage = CType(resources.GetObject("optZoom125.BackgroundImage"), System.Drawing.Image)
Me.optZoom125.CheckAlign = CType(resources.GetObject("optZoom125.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom125.Dock = CType(resources.GetObject("optZoom125.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom125.Enabled = CType(resources.GetObject("optZoom125.Enabled"), Boolean)
Me.optZoom125.FlatStyle = CType(resources.GetObject("optZoom125.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom125.Font = CType(resources.GetObject("optZoom125.Font"), System.Drawing.Font)
Me.optZoom125.Image = CType(resources.GetObject("optZoom125.Image"), System.Drawing.Image)
Me.optZoom125.ImageAlign = CType(resources.GetObject("optZoom125.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom125.ImageIndex = CType(resources.GetObject("optZoom125.ImageIndex"), Integer)
Me.optZoom125.ImeMode = CType(resources.GetObject("optZoom125.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom125.Location = CType(resources.GetObject("optZoom125.Location"), System.Drawing.Point)
Me.optZoom125.Name = "optZoom125"
Me.optZoom125.RightToLeft = CType(resources.GetObject("optZoom125.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom125.Size = CType(resources.GetObject("optZoom125.Size"), System.Drawing.Size)
Me.optZoom125.TabIndex = CType(resources.GetObject("optZoom125.TabIndex"), Integer)
Me.optZoom125.Text = resources.GetString("optZoom125.Text")
Me.optZoom125.TextAlign = CType(resources.GetObject("optZoom125.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom125.Visible = CType(resources.GetObject("optZoom125.Visible"), Boolean)
'
'optZoom100
'
Me.optZoom100.AccessibleDescription = resources.GetString("optZoom100.AccessibleDescription")
Me.optZoom100.AccessibleName = resources.GetString("optZoom100.AccessibleName")
Me.optZoom100.Anchor = CType(resources.GetObject("optZoom100.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom100.Appearance = CType(resources.GetObject("optZoom100.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom100.BackgroundImage = CType(resources.GetObject("optZoom100.BackgroundImage"), System.Drawing.Image)
Me.optZoom100.CheckAlign = CType(resources.GetObject("optZoom100.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom100.Dock = CType(resources.GetObject("optZoom100.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom100.Enabled = CType(resources.GetObject("optZoom100.Enabled"), Boolean)
Me.optZoom100.FlatStyle = CType(resources.GetObject("optZoom100.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom100.Font = CType(resources.GetObject("optZoom100.Font"), System.Drawing.Font)
Me.optZoom100.Image = CType(resources.GetObject("optZoom100.Image"), System.Drawing.Image)
Me.optZoom100.ImageAlign = CType(resources.GetObject("optZoom100.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom100.ImageIndex = CType(resources.GetObject("optZoom100.ImageIndex"), Integer)
Me.optZoom100.ImeMode = CType(resources.GetObject("optZoom100.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom100.Location = CType(resources.GetObject("optZoom100.Location"), System.Drawing.Point)
Me.optZoom100.Name = "optZoom100"
Me.optZoom100.RightToLeft = CType(resources.GetObject("optZoom100.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom100.Size = CType(resources.GetObject("optZoom100.Size"), System.Drawing.Size)
Me.optZoom100.TabIndex = CType(resources.GetObject("optZoom100.TabIndex"), Integer)
Me.optZoom100.Text = resources.GetString("optZoom100.Text")
Me.optZoom100.TextAlign = CType(resources.GetObject("optZoom100.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom100.Visible = CType(resources.GetObject("optZoom100.Visible"), Boolean)
'
'optZoom75
'
Me.optZoom75.AccessibleDescription = resources.GetString("optZoom75.AccessibleDescription")
Me.optZoom75.AccessibleName = resources.GetString("optZoom75.AccessibleName")
Me.optZoom75.Anchor = CType(resources.GetObject("optZoom75.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom75.Appearance = CType(resources.GetObject("optZoom75.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom75.BackgroundImage = CType(resources.GetObject("optZoom75.BackgroundImage"), System.Drawing.Image)
Me.optZoom75.CheckAlign = CType(resources.GetObject("optZoom75.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom75.Dock = CType(resources.GetObject("optZoom75.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom75.Enabled = CType(resources.GetObject("optZoom75.Enabled"), Boolean)
Me.optZoom75.FlatStyle = CType(resources.GetObject("optZoom75.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom75.Font = CType(resources.GetObject("optZoom75.Font"), System.Drawing.Font)
Me.optZoom75.Image = CType(resources.GetObject("optZoom75.Image"), System.Drawing.Image)
Me.optZoom75.ImageAlign = CType(resources.GetObject("optZoom75.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom75.ImageIndex = CType(resources.GetObject("optZoom75.ImageIndex"), Integer)
Me.optZoom75.ImeMode = CType(resources.GetObject("optZoom75.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom75.Location = CType(resources.GetObject("optZoom75.Location"), System.Drawing.Point)
Me.optZoom75.Name = "optZoom75"
Me.optZoom75.RightToLeft = CType(resources.GetObject("optZoom75.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom75.Size = CType(resources.GetObject("optZoom75.Size"), System.Drawing.Size)
Me.optZoom75.TabIndex = CType(resources.GetObject("optZoom75.TabIndex"), Integer)
Me.optZoom75.Text = resources.GetString("optZoom75.Text")
Me.optZoom75.TextAlign = CType(resources.GetObject("optZoom75.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom75.Visible = CType(resources.GetObject("optZoom75.Visible"), Boolean)
'
'optZoom50
'
Me.optZoom50.AccessibleDescription = resources.GetString("optZoom50.AccessibleDescription")
Me.optZoom50.AccessibleName = resources.GetString("optZoom50.AccessibleName")
Me.optZoom50.Anchor = CType(resources.GetObject("optZoom50.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom50.Appearance = CType(resources.GetObject("optZoom50.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom50.BackgroundImage = CType(resources.GetObject("optZoom50.BackgroundImage"), System.Drawing.Image)
Me.optZoom50.CheckAlign = CType(resources.GetObject("optZoom50.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom50.Dock = CType(resources.GetObject("optZoom50.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom50.Enabled = CType(resources.GetObject("optZoom50.Enabled"), Boolean)
Me.optZoom50.FlatStyle = CType(resources.GetObject("optZoom50.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom50.Font = CType(resources.GetObject("optZoom50.Font"), System.Drawing.Font)
Me.optZoom50.Image = CType(resources.GetObject("optZoom50.Image"), System.Drawing.Image)
Me.optZoom50.ImageAlign = CType(resources.GetObject("optZoom50.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom50.ImageIndex = CType(resources.GetObject("optZoom50.ImageIndex"), Integer)
Me.optZoom50.ImeMode = CType(resources.GetObject("optZoom50.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom50.Location = CType(resources.GetObject("optZoom50.Location"), System.Drawing.Point)
Me.optZoom50.Name = "optZoom50"
Me.optZoom50.RightToLeft = CType(resources.GetObject("optZoom50.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom50.Size = CType(resources.GetObject("optZoom50.Size"), System.Drawing.Size)
Me.optZoom50.TabIndex = CType(resources.GetObject("optZoom50.TabIndex"), Integer)
Me.optZoom50.Text = resources.GetString("optZoom50.Text")
Me.optZoom50.TextAlign = CType(resources.GetObject("optZoom50.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom50.Visible = CType(resources.GetObject("optZoom50.Visible"), Boolean)
'
'optZoom25
'
Me.optZoom25.AccessibleDescription = resources.GetString("optZoom25.AccessibleDescription")
Me.optZoom25.AccessibleName = resources.GetString("optZoom25.AccessibleName")
Me.optZoom25.Anchor = CType(resources.GetObject("optZoom25.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoom25.Appearance = CType(resources.GetObject("optZoom25.Appearance"), System.Windows.Forms.Appearance)
Me.optZoom25.BackgroundImage = CType(resources.GetObject("optZoom25.BackgroundImage"), System.Drawing.Image)
Me.optZoom25.CheckAlign = CType(resources.GetObject("optZoom25.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoom25.Dock = CType(resources.GetObject("optZoom25.Dock"), System.Windows.Forms.DockStyle)
Me.optZoom25.Enabled = CType(resources.GetObject("optZoom25.Enabled"), Boolean)
Me.optZoom25.FlatStyle = CType(resources.GetObject("optZoom25.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoom25.Font = CType(resources.GetObject("optZoom25.Font"), System.Drawing.Font)
Me.optZoom25.Image = CType(resources.GetObject("optZoom25.Image"), System.Drawing.Image)
Me.optZoom25.ImageAlign = CType(resources.GetObject("optZoom25.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoom25.ImageIndex = CType(resources.GetObject("optZoom25.ImageIndex"), Integer)
Me.optZoom25.ImeMode = CType(resources.GetObject("optZoom25.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoom25.Location = CType(resources.GetObject("optZoom25.Location"), System.Drawing.Point)
Me.optZoom25.Name = "optZoom25"
Me.optZoom25.RightToLeft = CType(resources.GetObject("optZoom25.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoom25.Size = CType(resources.GetObject("optZoom25.Size"), System.Drawing.Size)
Me.optZoom25.TabIndex = CType(resources.GetObject("optZoom25.TabIndex"), Integer)
Me.optZoom25.Text = resources.GetString("optZoom25.Text")
Me.optZoom25.TextAlign = CType(resources.GetObject("optZoom25.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoom25.Visible = CType(resources.GetObject("optZoom25.Visible"), Boolean)
'
'optZoomCustoom
'
Me.optZoomCustoom.AccessibleDescription = resources.GetString("optZoomCustoom.AccessibleDescription")
Me.optZoomCustoom.AccessibleName = resources.GetString("optZoomCustoom.AccessibleName")
Me.optZoomCustoom.Anchor = CType(resources.GetObject("optZoomCustoom.Anchor"), System.Windows.Forms.AnchorStyles)
Me.optZoomCustoom.Appearance = CType(resources.GetObject("optZoomCustoom.Appearance"), System.Windows.Forms.Appearance)
Me.optZoomCustoom.BackgroundImage = CType(resources.GetObject("optZoomCustoom.BackgroundImage"), System.Drawing.Image)
Me.optZoomCustoom.CheckAlign = CType(resources.GetObject("optZoomCustoom.CheckAlign"), System.Drawing.ContentAlignment)
Me.optZoomCustoom.Dock = CType(resources.GetObject("optZoomCustoom.Dock"), System.Windows.Forms.DockStyle)
Me.optZoomCustoom.Enabled = CType(resources.GetObject("optZoomCustoom.Enabled"), Boolean)
Me.optZoomCustoom.FlatStyle = CType(resources.GetObject("optZoomCustoom.FlatStyle"), System.Windows.Forms.FlatStyle)
Me.optZoomCustoom.Font = CType(resources.GetObject("optZoomCustoom.Font"), System.Drawing.Font)
Me.optZoomCustoom.Image = CType(resources.GetObject("optZoomCustoom.Image"), System.Drawing.Image)
Me.optZoomCustoom.ImageAlign = CType(resources.GetObject("optZoomCustoom.ImageAlign"), System.Drawing.ContentAlignment)
Me.optZoomCustoom.ImageIndex = CType(resources.GetObject("optZoomCustoom.ImageIndex"), Integer)
Me.optZoomCustoom.ImeMode = CType(resources.GetObject("optZoomCustoom.ImeMode"), System.Windows.Forms.ImeMode)
Me.optZoomCustoom.Location = CType(resources.GetObject("optZoomCustoom.Location"), System.Drawing.Point)
Me.optZoomCustoom.Name = "optZoomCustoom"
Me.optZoomCustoom.RightToLeft = CType(resources.GetObject("optZoomCustoom.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.optZoomCustoom.Size = CType(resources.GetObject("optZoomCustoom.Size"), System.Drawing.Size)
Me.optZoomCustoom.TabIndex = CType(resources.GetObject("optZoomCustoom.TabIndex"), Integer)
Me.optZoomCustoom.Text = resources.GetString("optZoomCustoom.Text")
Me.optZoomCustoom.TextAlign = CType(resources.GetObject("optZoomCustoom.TextAlign"), System.Drawing.ContentAlignment)
Me.optZoomCustoom.Visible = CType(resources.GetObject("optZoomCustoom.Visible"), Boolean)
'
'txtZoom
'
Me.txtZoom.AccessibleDescription = resources.GetString("txtZoom.AccessibleDescription")
Me.txtZoom.AccessibleName = resources.GetString("txtZoom.AccessibleName")
Me.txtZoom.Anchor = CType(resources.GetObject("txtZoom.Anchor"), System.Windows.Forms.AnchorStyles)
Me.txtZoom.AutoSize = CType(resources.GetObject("txtZoom.AutoSize"), Boolean)
Me.txtZoom.BackgroundImage = CType(resources.GetObject("txtZoom.BackgroundImage"), System.Drawing.Image)
Me.txtZoom.Dock = CType(resources.GetObject("txtZoom.Dock"), System.Windows.Forms.DockStyle)
Me.txtZoom.Enabled = CType(resources.GetObject("txtZoom.Enabled"), Boolean)
Me.txtZoom.Font = CType(resources.GetObject("txtZoom.Font"), System.Drawing.Font)
Me.txtZoom.ImeMode = CType(resources.GetObject("txtZoom.ImeMode"), System.Windows.Forms.ImeMode)
Me.txtZoom.Location = CType(resources.GetObject("txtZoom.Location"), System.Drawing.Point)
Me.txtZoom.MaxLength = CType(resources.GetObject("txtZoom.MaxLength"), Integer)
Me.txtZoom.Multiline = CType(resources.GetObject("txtZoom.Multiline"), Boolean)
Me.txtZoom.Name = "txtZoom"
Me.txtZoom.PasswordChar = CType(resources.GetObject("txtZoom.PasswordChar"), Char)
Me.txtZoom.RightToLeft = CType(resources.GetObject("txtZoom.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.txtZoom.ScrollBars = CType(resources.GetObject("txtZoom.ScrollBars"), System.Windows.Forms.ScrollBars)
Me.txtZoom.Size = CType(resources.GetObject("txtZoom.Size"), System.Drawing.Size)
Me.txtZoom.TabIndex = CType(resources.GetObject("txtZoom.TabIndex"), Integer)
Me.txtZoom.Text = resources.GetString("txtZoom.Text")
Me.txtZoom.TextAlign = CType(resources.GetObject("txtZoom.TextAlign"), System.Windows.Forms.HorizontalAlignment)
Me.txtZoom.Visible = CType(resources.GetObject("txtZoom.Visible"), Boolean)
Me.txtZoom.WordWrap = CType(resources.GetObject("txtZoom.WordWrap"), Boolean)
'
'lblPercent
'
Me.lblPercent.AccessibleDescription = resources.GetString("lblPercent.AccessibleDescription")
Me.lblPercent.AccessibleName = resources.GetString("lblPercent.AccessibleName")
Me.lblPercent.Anchor = CType(resources.GetObject("lblPercent.Anchor"), System.Windows.Forms.AnchorStyles)
Me.lblPercent.AutoSize = CType(resources.GetObject("lblPercent.AutoSize"), Boolean)
Me.lblPercent.Dock = CType(resources.GetObject("lblPercent.Dock"), System.Windows.Forms.DockStyle)
Me.lblPercent.Enabled = CType(resources.GetObject("lblPercent.Enabled"), Boolean)
Me.lblPercent.Font = CType(resources.GetObject("lblPercent.Font"), System.Drawing.Font)
Me.lblPercent.Image = CType(resources.GetObject("lblPercent.Image"), System.Drawing.Image)
Me.lblPercent.ImageAlign = CType(resources.GetObject("lblPercent.ImageAlign"), System.Drawing.ContentAlignment)
Me.lblPercent.ImageIndex = CType(resources.GetObject("lblPercent.ImageIndex"), Integer)
Me.lblPercent.ImeMode = CType(resources.GetObject("lblPercent.ImeMode"), System.Windows.Forms.ImeMode)
Me.lblPercent.Location = CType(resources.GetObject("lblPercent.Location"), System.Drawing.Point)
Me.lblPercent.Name = "lblPercent"
Me.lblPercent.RightToLeft = CType(resources.GetObject("lblPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.lblPercent.Size = CType(resources.GetObject("lblPercent.Size"), System.Drawing.Size)
Me.lblPercent.TabIndex = CType(resources.GetObject("lblPercent.TabIndex"), Integer)
Me.lblPercent.Text = resources.GetString("lblPercent.Text")
Me.lblPercent.TextAlign = CType(resources.GetObject("lblPercent.TextAlign"), System.Drawing.ContentAlignment)
Me.lblPercent.Visible = CType(resources.GetObject("lblPercent.Visible"), Boolean)
'
'grpZoom
'
Me.grpZoom.AccessibleDescription = resources.GetString("grpZoom.AccessibleDescription")
Me.grpZoom.AccessibleName = resources.GetString("grpZoom.AccessibleName")
Me.grpZoom.Anchor = CType(resources.GetObject("grpZoom.Anchor"), System.Windows.Forms.AnchorStyles)
Me.grpZoom.BackgroundImage = CType(resources.GetObject("grpZoom.BackgroundImage"), System.Drawing.Image)
Me.grpZoom.Controls.Add(Me.lblPercent)
Me.grpZoom.Controls.Add(Me.optZoom150)
Me.grpZoom.Controls.Add(Me.optZoom200)
Me.grpZoom.Controls.Add(Me.optZoom50)
Me.grpZoom.Controls.Add(Me.optZoom75)
Me.grpZoom.Controls.Add(Me.optZoom25)
Me.grpZoom.Controls.Add(Me.optZoom100)
Me.grpZoom.Controls.Add(Me.optZoom125)
Me.grpZoom.Controls.Add(Me.txtZoom)
Me.grpZoom.Controls.Add(Me.optZoomCustoom)
Me.grpZoom.Dock = CType(resources.GetObject("grpZoom.Dock"), System.Windows.Forms.DockStyle)
Me.grpZoom.Enabled = CType(resources.GetObject("grpZoom.Enabled"), Boolean)
Me.grpZoom.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.grpZoom.Font = CType(resources.GetObject("grpZoom.Font"), System.Drawing.Font)
Me.grpZoom.ImeMode = CType(resources.GetObject("grpZoom.ImeMode"), System.Windows.Forms.ImeMode)
Me.grpZoom.Location = CType(resources.GetObject("grpZoom.Location"), System.Drawing.Point)
Me.grpZoom.Name = "grpZoom"
Me.grpZoom.RightToLeft = CType(resources.GetObject("grpZoom.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.grpZoom.Size = CType(resources.GetObject("grpZoom.Size"), System.Drawing.Size)
Me.grpZoom.TabIndex = CType(resources.GetObject("grpZoom.TabIndex"), Integer)
Me.grpZoom.TabStop = False
Me.grpZoom.Text = resources.GetString("grpZoom.Text")
Me.grpZoom.Visible = CType(resources.GetObject("grpZoom.Visible"), Boolean)
'
'frmZoom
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
Me.Controls.Add(Me.grpZoom)
Me.Controls.Add(Me.cmdOK)
Me.Controls.Add(Me.cmdCancel)
Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
Me.MaximizeBox = False
Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
Me.MinimizeBox = False
Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
Me.Name = "frmZoom"
Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
Me.ShowInTaskbar = False
Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
Me.Text = resources.GetString("$this.Text")
Me.grpZoom.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
#End Region
End Class
