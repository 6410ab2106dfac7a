Partial Class frmSheetRank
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
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cboFromSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cboFromDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents cboToSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cboToDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents grpDestination As System.Windows.Forms.GroupBox
    Friend WithEvents cboFromColumn As System.Windows.Forms.ComboBox
    Friend WithEvents lblColumn As System.Windows.Forms.Label
    Friend WithEvents cboToColumn As System.Windows.Forms.ComboBox
    Friend WithEvents grpSource As System.Windows.Forms.GroupBox
    Friend WithEvents lblFromSheet As System.Windows.Forms.Label
    Friend WithEvents lblFromDataBook As System.Windows.Forms.Label
    Friend WithEvents lblToSheet As System.Windows.Forms.Label
    Friend WithEvents lblToDataBook As System.Windows.Forms.Label
    Friend WithEvents lblToColumn As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetRank))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.grpSource = New System.Windows.Forms.GroupBox
        Me.cboFromColumn = New System.Windows.Forms.ComboBox
        Me.lblFromSheet = New System.Windows.Forms.Label
        Me.lblFromDataBook = New System.Windows.Forms.Label
        Me.cboFromSheet = New System.Windows.Forms.ComboBox
        Me.cboFromDataBook = New System.Windows.Forms.ComboBox
        Me.lblColumn = New System.Windows.Forms.Label
        Me.grpDestination = New System.Windows.Forms.GroupBox
        Me.lblToSheet = New System.Windows.Forms.Label
        Me.lblToDataBook = New System.Windows.Forms.Label
        Me.cboToSheet = New System.Windows.Forms.ComboBox
        Me.cboToDataBook = New System.Windows.Forms.ComboBox
        Me.cboToColumn = New System.Windows.Forms.ComboBox
        Me.lblToColumn = New System.Windows.Forms.Label
        Me.grpSource.SuspendLayout()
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
        'grpSource
        '
        Me.grpSource.AccessibleDescription = resources.GetString("grpSource.AccessibleDescription")
        Me.grpSource.AccessibleName = resources.GetString("grpSource.AccessibleName")
        Me.grpSource.Anchor = CType(resources.GetObject("grpSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSource.BackgroundImage = CType(resources.GetObject("grpSource.BackgroundImage"), System.Drawing.Image)
        Me.grpSource.Controls.Add(Me.cboFromColumn)
        Me.grpSource.Controls.Add(Me.lblFromSheet)
        Me.grpSource.Controls.Add(Me.lblFromDataBook)
        Me.grpSource.Controls.Add(Me.cboFromSheet)
        Me.grpSource.Controls.Add(Me.cboFromDataBook)
        Me.grpSource.Controls.Add(Me.lblColumn)
        Me.grpSource.Dock = CType(resources.GetObject("grpSource.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSource.Enabled = CType(resources.GetObject("grpSource.Enabled"), Boolean)
        Me.grpSource.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSource.Font = CType(resources.GetObject("grpSource.Font"), System.Drawing.Font)
        Me.grpSource.ImeMode = CType(resources.GetObject("grpSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSource.Location = CType(resources.GetObject("grpSource.Location"), System.Drawing.Point)
        Me.grpSource.Name = "grpSource"
        Me.grpSource.RightToLeft = CType(resources.GetObject("grpSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSource.Size = CType(resources.GetObject("grpSource.Size"), System.Drawing.Size)
        Me.grpSource.TabIndex = CType(resources.GetObject("grpSource.TabIndex"), Integer)
        Me.grpSource.TabStop = False
        Me.grpSource.Text = resources.GetString("grpSource.Text")
        Me.grpSource.Visible = CType(resources.GetObject("grpSource.Visible"), Boolean)
        '
        'cboFromColumn
        '
        Me.cboFromColumn.AccessibleDescription = resources.GetString("cboFromColumn.AccessibleDescription")
        Me.cboFromColumn.AccessibleName = resources.GetString("cboFromColumn.AccessibleName")
        Me.cboFromColumn.Anchor = CType(resources.GetObject("cboFromColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFromColumn.BackgroundImage = CType(resources.GetObject("cboFromColumn.BackgroundImage"), System.Drawing.Image)
        Me.cboFromColumn.Dock = CType(resources.GetObject("cboFromColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFromColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromColumn.Enabled = CType(resources.GetObject("cboFromColumn.Enabled"), Boolean)
        Me.cboFromColumn.Font = CType(resources.GetObject("cboFromColumn.Font"), System.Drawing.Font)
        Me.cboFromColumn.ImeMode = CType(resources.GetObject("cboFromColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFromColumn.IntegralHeight = CType(resources.GetObject("cboFromColumn.IntegralHeight"), Boolean)
        Me.cboFromColumn.ItemHeight = CType(resources.GetObject("cboFromColumn.ItemHeight"), Integer)
        Me.cboFromColumn.Location = CType(resources.GetObject("cboFromColumn.Location"), System.Drawing.Point)
        Me.cboFromColumn.MaxDropDownItems = CType(resources.GetObject("cboFromColumn.MaxDropDownItems"), Integer)
        Me.cboFromColumn.MaxLength = CType(resources.GetObject("cboFromColumn.MaxLength"), Integer)
        Me.cboFromColumn.Name = "cboFromColumn"
        Me.cboFromColumn.RightToLeft = CType(resources.GetObject("cboFromColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboFromColumn.Size = CType(resources.GetObject("cboFromColumn.Size"), System.Drawing.Size)
        Me.cboFromColumn.TabIndex = CType(resources.GetObject("cboFromColumn.TabIndex"), Integer)
        Me.cboFromColumn.Text = resources.GetString("cboFromColumn.Text")
        Me.cboFromColumn.Visible = CType(resources.GetObject("cboFromColumn.Visible"), Boolean)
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
        'grpDestination
        '
        Me.grpDestination.AccessibleDescription = resources.GetString("grpDestination.AccessibleDescription")
        Me.grpDestination.AccessibleName = resources.GetString("grpDestination.AccessibleName")
        Me.grpDestination.Anchor = CType(resources.GetObject("grpDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDestination.BackgroundImage = CType(resources.GetObject("grpDestination.BackgroundImage"), System.Drawing.Image)
        Me.grpDestination.Controls.Add(Me.lblToSheet)
        Me.grpDestination.Controls.Add(Me.lblToDataBook)
        Me.grpDestination.Controls.Add(Me.cboToSheet)
        Me.grpDestination.Controls.Add(Me.cboToDataBook)
        Me.grpDestination.Controls.Add(Me.cboToColumn)
        Me.grpDestination.Controls.Add(Me.lblToColumn)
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
        'cboToColumn
        '
        Me.cboToColumn.AccessibleDescription = resources.GetString("cboToColumn.AccessibleDescription")
        Me.cboToColumn.AccessibleName = resources.GetString("cboToColumn.AccessibleName")
        Me.cboToColumn.Anchor = CType(resources.GetObject("cboToColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboToColumn.BackgroundImage = CType(resources.GetObject("cboToColumn.BackgroundImage"), System.Drawing.Image)
        Me.cboToColumn.Dock = CType(resources.GetObject("cboToColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.cboToColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToColumn.Enabled = CType(resources.GetObject("cboToColumn.Enabled"), Boolean)
        Me.cboToColumn.Font = CType(resources.GetObject("cboToColumn.Font"), System.Drawing.Font)
        Me.cboToColumn.ImeMode = CType(resources.GetObject("cboToColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboToColumn.IntegralHeight = CType(resources.GetObject("cboToColumn.IntegralHeight"), Boolean)
        Me.cboToColumn.ItemHeight = CType(resources.GetObject("cboToColumn.ItemHeight"), Integer)
        Me.cboToColumn.Location = CType(resources.GetObject("cboToColumn.Location"), System.Drawing.Point)
        Me.cboToColumn.MaxDropDownItems = CType(resources.GetObject("cboToColumn.MaxDropDownItems"), Integer)
        Me.cboToColumn.MaxLength = CType(resources.GetObject("cboToColumn.MaxLength"), Integer)
        Me.cboToColumn.Name = "cboToColumn"
        Me.cboToColumn.RightToLeft = CType(resources.GetObject("cboToColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboToColumn.Size = CType(resources.GetObject("cboToColumn.Size"), System.Drawing.Size)
        Me.cboToColumn.TabIndex = CType(resources.GetObject("cboToColumn.TabIndex"), Integer)
        Me.cboToColumn.Text = resources.GetString("cboToColumn.Text")
        Me.cboToColumn.Visible = CType(resources.GetObject("cboToColumn.Visible"), Boolean)
        '
        'lblToColumn
        '
        Me.lblToColumn.AccessibleDescription = resources.GetString("lblToColumn.AccessibleDescription")
        Me.lblToColumn.AccessibleName = resources.GetString("lblToColumn.AccessibleName")
        Me.lblToColumn.Anchor = CType(resources.GetObject("lblToColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToColumn.AutoSize = CType(resources.GetObject("lblToColumn.AutoSize"), Boolean)
        Me.lblToColumn.Dock = CType(resources.GetObject("lblToColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToColumn.Enabled = CType(resources.GetObject("lblToColumn.Enabled"), Boolean)
        Me.lblToColumn.Font = CType(resources.GetObject("lblToColumn.Font"), System.Drawing.Font)
        Me.lblToColumn.Image = CType(resources.GetObject("lblToColumn.Image"), System.Drawing.Image)
        Me.lblToColumn.ImageAlign = CType(resources.GetObject("lblToColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToColumn.ImageIndex = CType(resources.GetObject("lblToColumn.ImageIndex"), Integer)
        Me.lblToColumn.ImeMode = CType(resources.GetObject("lblToColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToColumn.Location = CType(resources.GetObject("lblToColumn.Location"), System.Drawing.Point)
        Me.lblToColumn.Name = "lblToColumn"
        Me.lblToColumn.RightToLeft = CType(resources.GetObject("lblToColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToColumn.Size = CType(resources.GetObject("lblToColumn.Size"), System.Drawing.Size)
        Me.lblToColumn.TabIndex = CType(resources.GetObject("lblToColumn.TabIndex"), Integer)
        Me.lblToColumn.Text = resources.GetString("lblToColumn.Text")
        Me.lblToColumn.TextAlign = CType(resources.GetObject("lblToColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToColumn.Visible = CType(resources.GetObject("lblToColumn.Visible"), Boolean)
        '
        'frmSheetRank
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
        Me.Controls.Add(Me.grpSource)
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
        Me.Name = "frmSheetRank"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grpSource.ResumeLayout(False)
        Me.grpDestination.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
