Option Strict Off
Option Explicit On
Partial Class frmRowMoveCopy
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboFromSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cboFromDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents grpDestination As System.Windows.Forms.GroupBox
    Friend WithEvents cboToSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cboToDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents txtfromRow As System.Windows.Forms.TextBox
    Friend WithEvents txttoRow As System.Windows.Forms.TextBox
    Friend WithEvents lblToRow As System.Windows.Forms.Label
    Friend WithEvents lblToColumn As System.Windows.Forms.Label
    Friend WithEvents txttoColumn As System.Windows.Forms.TextBox
    Friend WithEvents lblFromDataBook As System.Windows.Forms.Label
    Friend WithEvents lblFromSheet As System.Windows.Forms.Label
    Friend WithEvents lblToDataBook As System.Windows.Forms.Label
    Friend WithEvents lblFromRow As System.Windows.Forms.Label
    Friend WithEvents lblToSheet As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRowMoveCopy))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtfromRow = New System.Windows.Forms.TextBox
        Me.lblFromRow = New System.Windows.Forms.Label
        Me.lblFromSheet = New System.Windows.Forms.Label
        Me.lblFromDataBook = New System.Windows.Forms.Label
        Me.cboFromSheet = New System.Windows.Forms.ComboBox
        Me.cboFromDataBook = New System.Windows.Forms.ComboBox
        Me.grpDestination = New System.Windows.Forms.GroupBox
        Me.lblToRow = New System.Windows.Forms.Label
        Me.lblToSheet = New System.Windows.Forms.Label
        Me.lblToDataBook = New System.Windows.Forms.Label
        Me.cboToSheet = New System.Windows.Forms.ComboBox
        Me.cboToDataBook = New System.Windows.Forms.ComboBox
        Me.txttoRow = New System.Windows.Forms.TextBox
        Me.lblToColumn = New System.Windows.Forms.Label
        Me.txttoColumn = New System.Windows.Forms.TextBox
        Me.chkOverwrite = New System.Windows.Forms.CheckBox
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
        Me.GroupBox1.Controls.Add(Me.txtfromRow)
        Me.GroupBox1.Controls.Add(Me.lblFromRow)
        Me.GroupBox1.Controls.Add(Me.lblFromSheet)
        Me.GroupBox1.Controls.Add(Me.lblFromDataBook)
        Me.GroupBox1.Controls.Add(Me.cboFromSheet)
        Me.GroupBox1.Controls.Add(Me.cboFromDataBook)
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
        'txtfromRow
        '
        Me.txtfromRow.AccessibleDescription = resources.GetString("txtfromRow.AccessibleDescription")
        Me.txtfromRow.AccessibleName = resources.GetString("txtfromRow.AccessibleName")
        Me.txtfromRow.Anchor = CType(resources.GetObject("txtfromRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtfromRow.AutoSize = CType(resources.GetObject("txtfromRow.AutoSize"), Boolean)
        Me.txtfromRow.BackgroundImage = CType(resources.GetObject("txtfromRow.BackgroundImage"), System.Drawing.Image)
        Me.txtfromRow.Dock = CType(resources.GetObject("txtfromRow.Dock"), System.Windows.Forms.DockStyle)
        Me.txtfromRow.Enabled = CType(resources.GetObject("txtfromRow.Enabled"), Boolean)
        Me.txtfromRow.Font = CType(resources.GetObject("txtfromRow.Font"), System.Drawing.Font)
        Me.txtfromRow.ImeMode = CType(resources.GetObject("txtfromRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtfromRow.Location = CType(resources.GetObject("txtfromRow.Location"), System.Drawing.Point)
        Me.txtfromRow.MaxLength = CType(resources.GetObject("txtfromRow.MaxLength"), Integer)
        Me.txtfromRow.Multiline = CType(resources.GetObject("txtfromRow.Multiline"), Boolean)
        Me.txtfromRow.Name = "txtfromRow"
        Me.txtfromRow.PasswordChar = CType(resources.GetObject("txtfromRow.PasswordChar"), Char)
        Me.txtfromRow.RightToLeft = CType(resources.GetObject("txtfromRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtfromRow.ScrollBars = CType(resources.GetObject("txtfromRow.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtfromRow.Size = CType(resources.GetObject("txtfromRow.Size"), System.Drawing.Size)
        Me.txtfromRow.TabIndex = CType(resources.GetObject("txtfromRow.TabIndex"), Integer)
        Me.txtfromRow.Text = resources.GetString("txtfromRow.Text")
        Me.txtfromRow.TextAlign = CType(resources.GetObject("txtfromRow.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtfromRow.Visible = CType(resources.GetObject("txtfromRow.Visible"), Boolean)
        Me.txtfromRow.WordWrap = CType(resources.GetObject("txtfromRow.WordWrap"), Boolean)
        '
        'lblFromRow
        '
        Me.lblFromRow.AccessibleDescription = resources.GetString("lblFromRow.AccessibleDescription")
        Me.lblFromRow.AccessibleName = resources.GetString("lblFromRow.AccessibleName")
        Me.lblFromRow.Anchor = CType(resources.GetObject("lblFromRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromRow.AutoSize = CType(resources.GetObject("lblFromRow.AutoSize"), Boolean)
        Me.lblFromRow.Dock = CType(resources.GetObject("lblFromRow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromRow.Enabled = CType(resources.GetObject("lblFromRow.Enabled"), Boolean)
        Me.lblFromRow.Font = CType(resources.GetObject("lblFromRow.Font"), System.Drawing.Font)
        Me.lblFromRow.Image = CType(resources.GetObject("lblFromRow.Image"), System.Drawing.Image)
        Me.lblFromRow.ImageAlign = CType(resources.GetObject("lblFromRow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromRow.ImageIndex = CType(resources.GetObject("lblFromRow.ImageIndex"), Integer)
        Me.lblFromRow.ImeMode = CType(resources.GetObject("lblFromRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromRow.Location = CType(resources.GetObject("lblFromRow.Location"), System.Drawing.Point)
        Me.lblFromRow.Name = "lblFromRow"
        Me.lblFromRow.RightToLeft = CType(resources.GetObject("lblFromRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromRow.Size = CType(resources.GetObject("lblFromRow.Size"), System.Drawing.Size)
        Me.lblFromRow.TabIndex = CType(resources.GetObject("lblFromRow.TabIndex"), Integer)
        Me.lblFromRow.Text = resources.GetString("lblFromRow.Text")
        Me.lblFromRow.TextAlign = CType(resources.GetObject("lblFromRow.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromRow.Visible = CType(resources.GetObject("lblFromRow.Visible"), Boolean)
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
        'grpDestination
        '
        Me.grpDestination.AccessibleDescription = resources.GetString("grpDestination.AccessibleDescription")
        Me.grpDestination.AccessibleName = resources.GetString("grpDestination.AccessibleName")
        Me.grpDestination.Anchor = CType(resources.GetObject("grpDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDestination.BackgroundImage = CType(resources.GetObject("grpDestination.BackgroundImage"), System.Drawing.Image)
        Me.grpDestination.Controls.Add(Me.lblToRow)
        Me.grpDestination.Controls.Add(Me.lblToSheet)
        Me.grpDestination.Controls.Add(Me.lblToDataBook)
        Me.grpDestination.Controls.Add(Me.cboToSheet)
        Me.grpDestination.Controls.Add(Me.cboToDataBook)
        Me.grpDestination.Controls.Add(Me.txttoRow)
        Me.grpDestination.Controls.Add(Me.lblToColumn)
        Me.grpDestination.Controls.Add(Me.txttoColumn)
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
        'lblToRow
        '
        Me.lblToRow.AccessibleDescription = resources.GetString("lblToRow.AccessibleDescription")
        Me.lblToRow.AccessibleName = resources.GetString("lblToRow.AccessibleName")
        Me.lblToRow.Anchor = CType(resources.GetObject("lblToRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToRow.AutoSize = CType(resources.GetObject("lblToRow.AutoSize"), Boolean)
        Me.lblToRow.Dock = CType(resources.GetObject("lblToRow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToRow.Enabled = CType(resources.GetObject("lblToRow.Enabled"), Boolean)
        Me.lblToRow.Font = CType(resources.GetObject("lblToRow.Font"), System.Drawing.Font)
        Me.lblToRow.Image = CType(resources.GetObject("lblToRow.Image"), System.Drawing.Image)
        Me.lblToRow.ImageAlign = CType(resources.GetObject("lblToRow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToRow.ImageIndex = CType(resources.GetObject("lblToRow.ImageIndex"), Integer)
        Me.lblToRow.ImeMode = CType(resources.GetObject("lblToRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToRow.Location = CType(resources.GetObject("lblToRow.Location"), System.Drawing.Point)
        Me.lblToRow.Name = "lblToRow"
        Me.lblToRow.RightToLeft = CType(resources.GetObject("lblToRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToRow.Size = CType(resources.GetObject("lblToRow.Size"), System.Drawing.Size)
        Me.lblToRow.TabIndex = CType(resources.GetObject("lblToRow.TabIndex"), Integer)
        Me.lblToRow.Text = resources.GetString("lblToRow.Text")
        Me.lblToRow.TextAlign = CType(resources.GetObject("lblToRow.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToRow.Visible = CType(resources.GetObject("lblToRow.Visible"), Boolean)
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
        'txttoRow
        '
        Me.txttoRow.AccessibleDescription = resources.GetString("txttoRow.AccessibleDescription")
        Me.txttoRow.AccessibleName = resources.GetString("txttoRow.AccessibleName")
        Me.txttoRow.Anchor = CType(resources.GetObject("txttoRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txttoRow.AutoSize = CType(resources.GetObject("txttoRow.AutoSize"), Boolean)
        Me.txttoRow.BackgroundImage = CType(resources.GetObject("txttoRow.BackgroundImage"), System.Drawing.Image)
        Me.txttoRow.Dock = CType(resources.GetObject("txttoRow.Dock"), System.Windows.Forms.DockStyle)
        Me.txttoRow.Enabled = CType(resources.GetObject("txttoRow.Enabled"), Boolean)
        Me.txttoRow.Font = CType(resources.GetObject("txttoRow.Font"), System.Drawing.Font)
        Me.txttoRow.ImeMode = CType(resources.GetObject("txttoRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txttoRow.Location = CType(resources.GetObject("txttoRow.Location"), System.Drawing.Point)
        Me.txttoRow.MaxLength = CType(resources.GetObject("txttoRow.MaxLength"), Integer)
        Me.txttoRow.Multiline = CType(resources.GetObject("txttoRow.Multiline"), Boolean)
        Me.txttoRow.Name = "txttoRow"
        Me.txttoRow.PasswordChar = CType(resources.GetObject("txttoRow.PasswordChar"), Char)
        Me.txttoRow.RightToLeft = CType(resources.GetObject("txttoRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txttoRow.ScrollBars = CType(resources.GetObject("txttoRow.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txttoRow.Size = CType(resources.GetObject("txttoRow.Size"), System.Drawing.Size)
        Me.txttoRow.TabIndex = CType(resources.GetObject("txttoRow.TabIndex"), Integer)
        Me.txttoRow.Text = resources.GetString("txttoRow.Text")
        Me.txttoRow.TextAlign = CType(resources.GetObject("txttoRow.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txttoRow.Visible = CType(resources.GetObject("txttoRow.Visible"), Boolean)
        Me.txttoRow.WordWrap = CType(resources.GetObject("txttoRow.WordWrap"), Boolean)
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
        'txttoColumn
        '
        Me.txttoColumn.AccessibleDescription = resources.GetString("txttoColumn.AccessibleDescription")
        Me.txttoColumn.AccessibleName = resources.GetString("txttoColumn.AccessibleName")
        Me.txttoColumn.Anchor = CType(resources.GetObject("txttoColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txttoColumn.AutoSize = CType(resources.GetObject("txttoColumn.AutoSize"), Boolean)
        Me.txttoColumn.BackgroundImage = CType(resources.GetObject("txttoColumn.BackgroundImage"), System.Drawing.Image)
        Me.txttoColumn.Dock = CType(resources.GetObject("txttoColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.txttoColumn.Enabled = CType(resources.GetObject("txttoColumn.Enabled"), Boolean)
        Me.txttoColumn.Font = CType(resources.GetObject("txttoColumn.Font"), System.Drawing.Font)
        Me.txttoColumn.ImeMode = CType(resources.GetObject("txttoColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txttoColumn.Location = CType(resources.GetObject("txttoColumn.Location"), System.Drawing.Point)
        Me.txttoColumn.MaxLength = CType(resources.GetObject("txttoColumn.MaxLength"), Integer)
        Me.txttoColumn.Multiline = CType(resources.GetObject("txttoColumn.Multiline"), Boolean)
        Me.txttoColumn.Name = "txttoColumn"
        Me.txttoColumn.PasswordChar = CType(resources.GetObject("txttoColumn.PasswordChar"), Char)
        Me.txttoColumn.RightToLeft = CType(resources.GetObject("txttoColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txttoColumn.ScrollBars = CType(resources.GetObject("txttoColumn.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txttoColumn.Size = CType(resources.GetObject("txttoColumn.Size"), System.Drawing.Size)
        Me.txttoColumn.TabIndex = CType(resources.GetObject("txttoColumn.TabIndex"), Integer)
        Me.txttoColumn.Text = resources.GetString("txttoColumn.Text")
        Me.txttoColumn.TextAlign = CType(resources.GetObject("txttoColumn.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txttoColumn.Visible = CType(resources.GetObject("txttoColumn.Visible"), Boolean)
        Me.txttoColumn.WordWrap = CType(resources.GetObject("txttoColumn.WordWrap"), Boolean)
        '
        'chkOverwrite
        '
        Me.chkOverwrite.AccessibleDescription = resources.GetString("chkOverwrite.AccessibleDescription")
        Me.chkOverwrite.AccessibleName = resources.GetString("chkOverwrite.AccessibleName")
        Me.chkOverwrite.Anchor = CType(resources.GetObject("chkOverwrite.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOverwrite.Appearance = CType(resources.GetObject("chkOverwrite.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOverwrite.BackgroundImage = CType(resources.GetObject("chkOverwrite.BackgroundImage"), System.Drawing.Image)
        Me.chkOverwrite.CheckAlign = CType(resources.GetObject("chkOverwrite.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOverwrite.Checked = True
        Me.chkOverwrite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverwrite.Dock = CType(resources.GetObject("chkOverwrite.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOverwrite.Enabled = CType(resources.GetObject("chkOverwrite.Enabled"), Boolean)
        Me.chkOverwrite.FlatStyle = CType(resources.GetObject("chkOverwrite.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOverwrite.Font = CType(resources.GetObject("chkOverwrite.Font"), System.Drawing.Font)
        Me.chkOverwrite.Image = CType(resources.GetObject("chkOverwrite.Image"), System.Drawing.Image)
        Me.chkOverwrite.ImageAlign = CType(resources.GetObject("chkOverwrite.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkOverwrite.ImageIndex = CType(resources.GetObject("chkOverwrite.ImageIndex"), Integer)
        Me.chkOverwrite.ImeMode = CType(resources.GetObject("chkOverwrite.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkOverwrite.Location = CType(resources.GetObject("chkOverwrite.Location"), System.Drawing.Point)
        Me.chkOverwrite.Name = "chkOverwrite"
        Me.chkOverwrite.RightToLeft = CType(resources.GetObject("chkOverwrite.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkOverwrite.Size = CType(resources.GetObject("chkOverwrite.Size"), System.Drawing.Size)
        Me.chkOverwrite.TabIndex = CType(resources.GetObject("chkOverwrite.TabIndex"), Integer)
        Me.chkOverwrite.Text = resources.GetString("chkOverwrite.Text")
        Me.chkOverwrite.TextAlign = CType(resources.GetObject("chkOverwrite.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOverwrite.Visible = CType(resources.GetObject("chkOverwrite.Visible"), Boolean)
        '
        'frmRowMoveCopy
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
        Me.Controls.Add(Me.chkOverwrite)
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
        Me.Name = "frmRowMoveCopy"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.grpDestination.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
