Partial Class frmSheetSplit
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

    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboFromSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cboFromDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents cboToSheet As System.Windows.Forms.ComboBox
    Friend WithEvents lblFromDataBook As System.Windows.Forms.Label
    Friend WithEvents cboToDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents lblFromSheet As System.Windows.Forms.Label
    Friend WithEvents lblToSheet As System.Windows.Forms.Label
    Friend WithEvents grpDestination As System.Windows.Forms.GroupBox
    Friend WithEvents lblToDataBook As System.Windows.Forms.Label
    Friend WithEvents cboGroupColumn As System.Windows.Forms.ComboBox
    Friend WithEvents lblFactor As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetSplit))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboGroupColumn = New System.Windows.Forms.ComboBox
        Me.lblFromSheet = New System.Windows.Forms.Label
        Me.lblFromDataBook = New System.Windows.Forms.Label
        Me.cboFromSheet = New System.Windows.Forms.ComboBox
        Me.cboFromDataBook = New System.Windows.Forms.ComboBox
        Me.lblFactor = New System.Windows.Forms.Label
        Me.grpDestination = New System.Windows.Forms.GroupBox
        Me.lblToSheet = New System.Windows.Forms.Label
        Me.lblToDataBook = New System.Windows.Forms.Label
        Me.cboToSheet = New System.Windows.Forms.ComboBox
        Me.cboToDataBook = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.grpDestination.SuspendLayout()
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
        Me.GroupBox1.Controls.Add(Me.cboGroupColumn)
        Me.GroupBox1.Controls.Add(Me.lblFromSheet)
        Me.GroupBox1.Controls.Add(Me.lblFromDataBook)
        Me.GroupBox1.Controls.Add(Me.cboFromSheet)
        Me.GroupBox1.Controls.Add(Me.cboFromDataBook)
        Me.GroupBox1.Controls.Add(Me.lblFactor)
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
        'cboGroupColumn
        '
        Me.cboGroupColumn.AccessibleDescription = resources.GetString("cboGroupColumn.AccessibleDescription")
        Me.cboGroupColumn.AccessibleName = resources.GetString("cboGroupColumn.AccessibleName")
        Me.cboGroupColumn.Anchor = CType(resources.GetObject("cboGroupColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboGroupColumn.BackgroundImage = CType(resources.GetObject("cboGroupColumn.BackgroundImage"), System.Drawing.Image)
        Me.cboGroupColumn.Dock = CType(resources.GetObject("cboGroupColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.cboGroupColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupColumn.Enabled = CType(resources.GetObject("cboGroupColumn.Enabled"), Boolean)
        Me.cboGroupColumn.Font = CType(resources.GetObject("cboGroupColumn.Font"), System.Drawing.Font)
        Me.cboGroupColumn.ImeMode = CType(resources.GetObject("cboGroupColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboGroupColumn.IntegralHeight = CType(resources.GetObject("cboGroupColumn.IntegralHeight"), Boolean)
        Me.cboGroupColumn.ItemHeight = CType(resources.GetObject("cboGroupColumn.ItemHeight"), Integer)
        Me.cboGroupColumn.Location = CType(resources.GetObject("cboGroupColumn.Location"), System.Drawing.Point)
        Me.cboGroupColumn.MaxDropDownItems = CType(resources.GetObject("cboGroupColumn.MaxDropDownItems"), Integer)
        Me.cboGroupColumn.MaxLength = CType(resources.GetObject("cboGroupColumn.MaxLength"), Integer)
        Me.cboGroupColumn.Name = "cboGroupColumn"
        Me.cboGroupColumn.RightToLeft = CType(resources.GetObject("cboGroupColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboGroupColumn.Size = CType(resources.GetObject("cboGroupColumn.Size"), System.Drawing.Size)
        Me.cboGroupColumn.TabIndex = CType(resources.GetObject("cboGroupColumn.TabIndex"), Integer)
        Me.cboGroupColumn.Text = resources.GetString("cboGroupColumn.Text")
        Me.cboGroupColumn.Visible = CType(resources.GetObject("cboGroupColumn.Visible"), Boolean)
        '
        'lblFromSheet
        '
        Me.lblFromSheet.AccessibleDescription = resources.GetString("lblFromSheet.AccessibleDescription")
        Me.lblFromSheet.AccessibleName = resources.GetString("lblFromSheet.AccessibleName")
        Me.lblFromSheet.Anchor = CType(resources.GetObject("lblFromSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromSheet.AutoSize = CType(resources.GetObject("lblFromSheet.AutoSize"), Boolean)
        Me.lblFromSheet.Dock = CType(resources.GetObject("lblFromSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromSheet.Enabled = CType(resources.GetObject("lblFromSheet.Enabled"), Boolean)
        Me.lblFromSheet.Font = CType(resources.GetObject("lblFromSheet.Font"), System.Drawing.Font)
        Me.lblFromSheet.Image = CType(resources.GetObject("lblFromSheet.Image"), System.Drawing.Image)
        Me.lblFromSheet.ImageAlign = CType(resources.GetObject("lblFromSheet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromSheet.ImageIndex = CType(resources.GetObject("lblFromSheet.ImageIndex"), Integer)
        Me.lblFromSheet.ImeMode = CType(resources.GetObject("lblFromSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromSheet.Location = CType(resources.GetObject("lblFromSheet.Location"), System.Drawing.Point)
        Me.lblFromSheet.Name = "lblFromSheet"
        Me.lblFromSheet.RightToLeft = CType(resources.GetObject("lblFromSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromSheet.Size = CType(resources.GetObject("lblFromSheet.Size"), System.Drawing.Size)
        Me.lblFromSheet.TabIndex = CType(resources.GetObject("lblFromSheet.TabIndex"), Integer)
        Me.lblFromSheet.Text = resources.GetString("lblFromSheet.Text")
        Me.lblFromSheet.TextAlign = CType(resources.GetObject("lblFromSheet.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromSheet.Visible = CType(resources.GetObject("lblFromSheet.Visible"), Boolean)
        '
        'lblFromDataBook
        '
        Me.lblFromDataBook.AccessibleDescription = resources.GetString("lblFromDataBook.AccessibleDescription")
        Me.lblFromDataBook.AccessibleName = resources.GetString("lblFromDataBook.AccessibleName")
        Me.lblFromDataBook.Anchor = CType(resources.GetObject("lblFromDataBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromDataBook.AutoSize = CType(resources.GetObject("lblFromDataBook.AutoSize"), Boolean)
        Me.lblFromDataBook.Dock = CType(resources.GetObject("lblFromDataBook.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromDataBook.Enabled = CType(resources.GetObject("lblFromDataBook.Enabled"), Boolean)
        Me.lblFromDataBook.Font = CType(resources.GetObject("lblFromDataBook.Font"), System.Drawing.Font)
        Me.lblFromDataBook.Image = CType(resources.GetObject("lblFromDataBook.Image"), System.Drawing.Image)
        Me.lblFromDataBook.ImageAlign = CType(resources.GetObject("lblFromDataBook.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromDataBook.ImageIndex = CType(resources.GetObject("lblFromDataBook.ImageIndex"), Integer)
        Me.lblFromDataBook.ImeMode = CType(resources.GetObject("lblFromDataBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromDataBook.Location = CType(resources.GetObject("lblFromDataBook.Location"), System.Drawing.Point)
        Me.lblFromDataBook.Name = "lblFromDataBook"
        Me.lblFromDataBook.RightToLeft = CType(resources.GetObject("lblFromDataBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromDataBook.Size = CType(resources.GetObject("lblFromDataBook.Size"), System.Drawing.Size)
        Me.lblFromDataBook.TabIndex = CType(resources.GetObject("lblFromDataBook.TabIndex"), Integer)
        Me.lblFromDataBook.Text = resources.GetString("lblFromDataBook.Text")
        Me.lblFromDataBook.TextAlign = CType(resources.GetObject("lblFromDataBook.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromDataBook.Visible = CType(resources.GetObject("lblFromDataBook.Visible"), Boolean)
        '
        'cboFromSheet
        '
        Me.cboFromSheet.AccessibleDescription = resources.GetString("cboFromSheet.AccessibleDescription")
        Me.cboFromSheet.AccessibleName = resources.GetString("cboFromSheet.AccessibleName")
        Me.cboFromSheet.Anchor = CType(resources.GetObject("cboFromSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFromSheet.BackgroundImage = CType(resources.GetObject("cboFromSheet.BackgroundImage"), System.Drawing.Image)
        Me.cboFromSheet.Dock = CType(resources.GetObject("cboFromSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFromSheet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromSheet.Enabled = CType(resources.GetObject("cboFromSheet.Enabled"), Boolean)
        Me.cboFromSheet.Font = CType(resources.GetObject("cboFromSheet.Font"), System.Drawing.Font)
        Me.cboFromSheet.ImeMode = CType(resources.GetObject("cboFromSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFromSheet.IntegralHeight = CType(resources.GetObject("cboFromSheet.IntegralHeight"), Boolean)
        Me.cboFromSheet.ItemHeight = CType(resources.GetObject("cboFromSheet.ItemHeight"), Integer)
        Me.cboFromSheet.Location = CType(resources.GetObject("cboFromSheet.Location"), System.Drawing.Point)
        Me.cboFromSheet.MaxDropDownItems = CType(resources.GetObject("cboFromSheet.MaxDropDownItems"), Integer)
        Me.cboFromSheet.MaxLength = CType(resources.GetObject("cboFromSheet.MaxLength"), Integer)
        Me.cboFromSheet.Name = "cboFromSheet"
        Me.cboFromSheet.RightToLeft = CType(resources.GetObject("cboFromSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboFromSheet.Size = CType(resources.GetObject("cboFromSheet.Size"), System.Drawing.Size)
        Me.cboFromSheet.TabIndex = CType(resources.GetObject("cboFromSheet.TabIndex"), Integer)
        Me.cboFromSheet.Text = resources.GetString("cboFromSheet.Text")
        Me.cboFromSheet.Visible = CType(resources.GetObject("cboFromSheet.Visible"), Boolean)
        '
        'cboFromDataBook
        '
        Me.cboFromDataBook.AccessibleDescription = resources.GetString("cboFromDataBook.AccessibleDescription")
        Me.cboFromDataBook.AccessibleName = resources.GetString("cboFromDataBook.AccessibleName")
        Me.cboFromDataBook.Anchor = CType(resources.GetObject("cboFromDataBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFromDataBook.BackgroundImage = CType(resources.GetObject("cboFromDataBook.BackgroundImage"), System.Drawing.Image)
        Me.cboFromDataBook.Dock = CType(resources.GetObject("cboFromDataBook.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFromDataBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromDataBook.Enabled = CType(resources.GetObject("cboFromDataBook.Enabled"), Boolean)
        Me.cboFromDataBook.Font = CType(resources.GetObject("cboFromDataBook.Font"), System.Drawing.Font)
        Me.cboFromDataBook.ImeMode = CType(resources.GetObject("cboFromDataBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFromDataBook.IntegralHeight = CType(resources.GetObject("cboFromDataBook.IntegralHeight"), Boolean)
        Me.cboFromDataBook.ItemHeight = CType(resources.GetObject("cboFromDataBook.ItemHeight"), Integer)
        Me.cboFromDataBook.Location = CType(resources.GetObject("cboFromDataBook.Location"), System.Drawing.Point)
        Me.cboFromDataBook.MaxDropDownItems = CType(resources.GetObject("cboFromDataBook.MaxDropDownItems"), Integer)
        Me.cboFromDataBook.MaxLength = CType(resources.GetObject("cboFromDataBook.MaxLength"), Integer)
        Me.cboFromDataBook.Name = "cboFromDataBook"
        Me.cboFromDataBook.RightToLeft = CType(resources.GetObject("cboFromDataBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboFromDataBook.Size = CType(resources.GetObject("cboFromDataBook.Size"), System.Drawing.Size)
        Me.cboFromDataBook.TabIndex = CType(resources.GetObject("cboFromDataBook.TabIndex"), Integer)
        Me.cboFromDataBook.Text = resources.GetString("cboFromDataBook.Text")
        Me.cboFromDataBook.Visible = CType(resources.GetObject("cboFromDataBook.Visible"), Boolean)
        '
        'lblFactor
        '
        Me.lblFactor.AccessibleDescription = resources.GetString("lblFactor.AccessibleDescription")
        Me.lblFactor.AccessibleName = resources.GetString("lblFactor.AccessibleName")
        Me.lblFactor.Anchor = CType(resources.GetObject("lblFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFactor.AutoSize = CType(resources.GetObject("lblFactor.AutoSize"), Boolean)
        Me.lblFactor.Dock = CType(resources.GetObject("lblFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFactor.Enabled = CType(resources.GetObject("lblFactor.Enabled"), Boolean)
        Me.lblFactor.Font = CType(resources.GetObject("lblFactor.Font"), System.Drawing.Font)
        Me.lblFactor.Image = CType(resources.GetObject("lblFactor.Image"), System.Drawing.Image)
        Me.lblFactor.ImageAlign = CType(resources.GetObject("lblFactor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFactor.ImageIndex = CType(resources.GetObject("lblFactor.ImageIndex"), Integer)
        Me.lblFactor.ImeMode = CType(resources.GetObject("lblFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFactor.Location = CType(resources.GetObject("lblFactor.Location"), System.Drawing.Point)
        Me.lblFactor.Name = "lblFactor"
        Me.lblFactor.RightToLeft = CType(resources.GetObject("lblFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFactor.Size = CType(resources.GetObject("lblFactor.Size"), System.Drawing.Size)
        Me.lblFactor.TabIndex = CType(resources.GetObject("lblFactor.TabIndex"), Integer)
        Me.lblFactor.Text = resources.GetString("lblFactor.Text")
        Me.lblFactor.TextAlign = CType(resources.GetObject("lblFactor.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFactor.Visible = CType(resources.GetObject("lblFactor.Visible"), Boolean)
        '
        'grpDestination
        '
        Me.grpDestination.AccessibleDescription = resources.GetString("grpDestination.AccessibleDescription")
        Me.grpDestination.AccessibleName = resources.GetString("grpDestination.AccessibleName")
        Me.grpDestination.Anchor = CType(resources.GetObject("grpDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDestination.BackgroundImage = CType(resources.GetObject("grpDestination.BackgroundImage"), System.Drawing.Image)
        Me.grpDestination.Controls.Add(Me.lblToDataBook)
        Me.grpDestination.Controls.Add(Me.cboToSheet)
        Me.grpDestination.Controls.Add(Me.cboToDataBook)
        Me.grpDestination.Controls.Add(Me.lblToSheet)
        Me.grpDestination.Dock = CType(resources.GetObject("grpDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.grpDestination.Enabled = CType(resources.GetObject("grpDestination.Enabled"), Boolean)
        Me.grpDestination.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDestination.Font = CType(resources.GetObject("grpDestination.Font"), System.Drawing.Font)
        Me.grpDestination.ImeMode = CType(resources.GetObject("grpDestination.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpDestination.Location = CType(resources.GetObject("grpDestination.Location"), System.Drawing.Point)
        Me.grpDestination.Name = "grpDestination"
        Me.grpDestination.RightToLeft = CType(resources.GetObject("grpDestination.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpDestination.Size = CType(resources.GetObject("grpDestination.Size"), System.Drawing.Size)
        Me.grpDestination.TabIndex = CType(resources.GetObject("grpDestination.TabIndex"), Integer)
        Me.grpDestination.TabStop = False
        Me.grpDestination.Text = resources.GetString("grpDestination.Text")
        Me.grpDestination.Visible = CType(resources.GetObject("grpDestination.Visible"), Boolean)
        '
        'lblToSheet
        '
        Me.lblToSheet.AccessibleDescription = resources.GetString("lblToSheet.AccessibleDescription")
        Me.lblToSheet.AccessibleName = resources.GetString("lblToSheet.AccessibleName")
        Me.lblToSheet.Anchor = CType(resources.GetObject("lblToSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToSheet.AutoSize = CType(resources.GetObject("lblToSheet.AutoSize"), Boolean)
        Me.lblToSheet.Dock = CType(resources.GetObject("lblToSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToSheet.Enabled = CType(resources.GetObject("lblToSheet.Enabled"), Boolean)
        Me.lblToSheet.Font = CType(resources.GetObject("lblToSheet.Font"), System.Drawing.Font)
        Me.lblToSheet.Image = CType(resources.GetObject("lblToSheet.Image"), System.Drawing.Image)
        Me.lblToSheet.ImageAlign = CType(resources.GetObject("lblToSheet.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToSheet.ImageIndex = CType(resources.GetObject("lblToSheet.ImageIndex"), Integer)
        Me.lblToSheet.ImeMode = CType(resources.GetObject("lblToSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToSheet.Location = CType(resources.GetObject("lblToSheet.Location"), System.Drawing.Point)
        Me.lblToSheet.Name = "lblToSheet"
        Me.lblToSheet.RightToLeft = CType(resources.GetObject("lblToSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToSheet.Size = CType(resources.GetObject("lblToSheet.Size"), System.Drawing.Size)
        Me.lblToSheet.TabIndex = CType(resources.GetObject("lblToSheet.TabIndex"), Integer)
        Me.lblToSheet.Text = resources.GetString("lblToSheet.Text")
        Me.lblToSheet.TextAlign = CType(resources.GetObject("lblToSheet.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToSheet.Visible = CType(resources.GetObject("lblToSheet.Visible"), Boolean)
        '
        'lblToDataBook
        '
        Me.lblToDataBook.AccessibleDescription = resources.GetString("lblToDataBook.AccessibleDescription")
        Me.lblToDataBook.AccessibleName = resources.GetString("lblToDataBook.AccessibleName")
        Me.lblToDataBook.Anchor = CType(resources.GetObject("lblToDataBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToDataBook.AutoSize = CType(resources.GetObject("lblToDataBook.AutoSize"), Boolean)
        Me.lblToDataBook.Dock = CType(resources.GetObject("lblToDataBook.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToDataBook.Enabled = CType(resources.GetObject("lblToDataBook.Enabled"), Boolean)
        Me.lblToDataBook.Font = CType(resources.GetObject("lblToDataBook.Font"), System.Drawing.Font)
        Me.lblToDataBook.Image = CType(resources.GetObject("lblToDataBook.Image"), System.Drawing.Image)
        Me.lblToDataBook.ImageAlign = CType(resources.GetObject("lblToDataBook.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToDataBook.ImageIndex = CType(resources.GetObject("lblToDataBook.ImageIndex"), Integer)
        Me.lblToDataBook.ImeMode = CType(resources.GetObject("lblToDataBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToDataBook.Location = CType(resources.GetObject("lblToDataBook.Location"), System.Drawing.Point)
        Me.lblToDataBook.Name = "lblToDataBook"
        Me.lblToDataBook.RightToLeft = CType(resources.GetObject("lblToDataBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToDataBook.Size = CType(resources.GetObject("lblToDataBook.Size"), System.Drawing.Size)
        Me.lblToDataBook.TabIndex = CType(resources.GetObject("lblToDataBook.TabIndex"), Integer)
        Me.lblToDataBook.Text = resources.GetString("lblToDataBook.Text")
        Me.lblToDataBook.TextAlign = CType(resources.GetObject("lblToDataBook.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToDataBook.Visible = CType(resources.GetObject("lblToDataBook.Visible"), Boolean)
        '
        'cboToSheet
        '
        Me.cboToSheet.AccessibleDescription = resources.GetString("cboToSheet.AccessibleDescription")
        Me.cboToSheet.AccessibleName = resources.GetString("cboToSheet.AccessibleName")
        Me.cboToSheet.Anchor = CType(resources.GetObject("cboToSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboToSheet.BackgroundImage = CType(resources.GetObject("cboToSheet.BackgroundImage"), System.Drawing.Image)
        Me.cboToSheet.Dock = CType(resources.GetObject("cboToSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.cboToSheet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToSheet.Enabled = CType(resources.GetObject("cboToSheet.Enabled"), Boolean)
        Me.cboToSheet.Font = CType(resources.GetObject("cboToSheet.Font"), System.Drawing.Font)
        Me.cboToSheet.ImeMode = CType(resources.GetObject("cboToSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboToSheet.IntegralHeight = CType(resources.GetObject("cboToSheet.IntegralHeight"), Boolean)
        Me.cboToSheet.ItemHeight = CType(resources.GetObject("cboToSheet.ItemHeight"), Integer)
        Me.cboToSheet.Location = CType(resources.GetObject("cboToSheet.Location"), System.Drawing.Point)
        Me.cboToSheet.MaxDropDownItems = CType(resources.GetObject("cboToSheet.MaxDropDownItems"), Integer)
        Me.cboToSheet.MaxLength = CType(resources.GetObject("cboToSheet.MaxLength"), Integer)
        Me.cboToSheet.Name = "cboToSheet"
        Me.cboToSheet.RightToLeft = CType(resources.GetObject("cboToSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboToSheet.Size = CType(resources.GetObject("cboToSheet.Size"), System.Drawing.Size)
        Me.cboToSheet.TabIndex = CType(resources.GetObject("cboToSheet.TabIndex"), Integer)
        Me.cboToSheet.Text = resources.GetString("cboToSheet.Text")
        Me.cboToSheet.Visible = CType(resources.GetObject("cboToSheet.Visible"), Boolean)
        '
        'cboToDataBook
        '
        Me.cboToDataBook.AccessibleDescription = resources.GetString("cboToDataBook.AccessibleDescription")
        Me.cboToDataBook.AccessibleName = resources.GetString("cboToDataBook.AccessibleName")
        Me.cboToDataBook.Anchor = CType(resources.GetObject("cboToDataBook.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboToDataBook.BackgroundImage = CType(resources.GetObject("cboToDataBook.BackgroundImage"), System.Drawing.Image)
        Me.cboToDataBook.Dock = CType(resources.GetObject("cboToDataBook.Dock"), System.Windows.Forms.DockStyle)
        Me.cboToDataBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToDataBook.Enabled = CType(resources.GetObject("cboToDataBook.Enabled"), Boolean)
        Me.cboToDataBook.Font = CType(resources.GetObject("cboToDataBook.Font"), System.Drawing.Font)
        Me.cboToDataBook.ImeMode = CType(resources.GetObject("cboToDataBook.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboToDataBook.IntegralHeight = CType(resources.GetObject("cboToDataBook.IntegralHeight"), Boolean)
        Me.cboToDataBook.ItemHeight = CType(resources.GetObject("cboToDataBook.ItemHeight"), Integer)
        Me.cboToDataBook.Location = CType(resources.GetObject("cboToDataBook.Location"), System.Drawing.Point)
        Me.cboToDataBook.MaxDropDownItems = CType(resources.GetObject("cboToDataBook.MaxDropDownItems"), Integer)
        Me.cboToDataBook.MaxLength = CType(resources.GetObject("cboToDataBook.MaxLength"), Integer)
        Me.cboToDataBook.Name = "cboToDataBook"
        Me.cboToDataBook.RightToLeft = CType(resources.GetObject("cboToDataBook.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboToDataBook.Size = CType(resources.GetObject("cboToDataBook.Size"), System.Drawing.Size)
        Me.cboToDataBook.TabIndex = CType(resources.GetObject("cboToDataBook.TabIndex"), Integer)
        Me.cboToDataBook.Text = resources.GetString("cboToDataBook.Text")
        Me.cboToDataBook.Visible = CType(resources.GetObject("cboToDataBook.Visible"), Boolean)
        '
        'frmSheetSplit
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
        Me.Controls.Add(Me.grpDestination)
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
        Me.Name = "frmSheetSplit"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.grpDestination.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
