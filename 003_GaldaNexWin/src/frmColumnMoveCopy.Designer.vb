<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnMoveCopy
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTargetName As System.Windows.Forms.Label
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents grpDestination As System.Windows.Forms.GroupBox
    Friend WithEvents lstFromColumn As System.Windows.Forms.ListBox
    Friend WithEvents lstToColumn As System.Windows.Forms.ListBox
    Friend WithEvents chkDataOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblToColumn As System.Windows.Forms.Label
    Friend WithEvents lblToRow As System.Windows.Forms.Label
    Friend WithEvents txttoRow As System.Windows.Forms.TextBox
    Friend WithEvents cboColumnSplit As System.Windows.Forms.ComboBox
    Friend WithEvents cboColumnFactor As System.Windows.Forms.ComboBox
    Friend WithEvents lblFactor As System.Windows.Forms.Label
    Friend WithEvents cboToSheet As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblSplit As System.Windows.Forms.Label
    Friend WithEvents lblFromColumn As System.Windows.Forms.Label
    Friend WithEvents cboToColumn As System.Windows.Forms.ComboBox
    Friend WithEvents cboToDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGroupName As System.Windows.Forms.Label
    Friend WithEvents chkGroupColumn As System.Windows.Forms.CheckBox
    Friend WithEvents txtGroupColumnLabel As System.Windows.Forms.TextBox
    Friend WithEvents txtStackColumnLabel As System.Windows.Forms.TextBox
    Friend WithEvents lblFromDataBook As System.Windows.Forms.Label
    Friend WithEvents lblFromSheet As System.Windows.Forms.Label
    Friend WithEvents lblToSheet As System.Windows.Forms.Label
    Friend WithEvents lblToDataBook As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cboFromDataBook As System.Windows.Forms.ComboBox
    Friend WithEvents cboFromSheet As System.Windows.Forms.ComboBox
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmColumnMoveCopy))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lstFromColumn = New System.Windows.Forms.ListBox
        Me.lblFromColumn = New System.Windows.Forms.Label
        Me.lblFromSheet = New System.Windows.Forms.Label
        Me.lblFromDataBook = New System.Windows.Forms.Label
        Me.cboFromSheet = New System.Windows.Forms.ComboBox
        Me.cboFromDataBook = New System.Windows.Forms.ComboBox
        Me.lblSplit = New System.Windows.Forms.Label
        Me.lblFactor = New System.Windows.Forms.Label
        Me.cboColumnFactor = New System.Windows.Forms.ComboBox
        Me.cboColumnSplit = New System.Windows.Forms.ComboBox
        Me.grpDestination = New System.Windows.Forms.GroupBox
        Me.lstToColumn = New System.Windows.Forms.ListBox
        Me.txtGroupColumnLabel = New System.Windows.Forms.TextBox
        Me.txtStackColumnLabel = New System.Windows.Forms.TextBox
        Me.cboToColumn = New System.Windows.Forms.ComboBox
        Me.lblToColumn = New System.Windows.Forms.Label
        Me.lblToSheet = New System.Windows.Forms.Label
        Me.lblToDataBook = New System.Windows.Forms.Label
        Me.cboToSheet = New System.Windows.Forms.ComboBox
        Me.cboToDataBook = New System.Windows.Forms.ComboBox
        Me.lblToRow = New System.Windows.Forms.Label
        Me.txttoRow = New System.Windows.Forms.TextBox
        Me.lblTargetName = New System.Windows.Forms.Label
        Me.lblGroupName = New System.Windows.Forms.Label
        Me.chkOverwrite = New System.Windows.Forms.CheckBox
        Me.chkDataOnly = New System.Windows.Forms.CheckBox
        Me.chkGroupColumn = New System.Windows.Forms.CheckBox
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
        Me.GroupBox1.Controls.Add(Me.lstFromColumn)
        Me.GroupBox1.Controls.Add(Me.lblFromColumn)
        Me.GroupBox1.Controls.Add(Me.lblFromSheet)
        Me.GroupBox1.Controls.Add(Me.lblFromDataBook)
        Me.GroupBox1.Controls.Add(Me.cboFromSheet)
        Me.GroupBox1.Controls.Add(Me.cboFromDataBook)
        Me.GroupBox1.Controls.Add(Me.lblSplit)
        Me.GroupBox1.Controls.Add(Me.lblFactor)
        Me.GroupBox1.Controls.Add(Me.cboColumnFactor)
        Me.GroupBox1.Controls.Add(Me.cboColumnSplit)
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
        'lstFromColumn
        '
        Me.lstFromColumn.AccessibleDescription = resources.GetString("lstFromColumn.AccessibleDescription")
        Me.lstFromColumn.AccessibleName = resources.GetString("lstFromColumn.AccessibleName")
        Me.lstFromColumn.Anchor = CType(resources.GetObject("lstFromColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstFromColumn.BackgroundImage = CType(resources.GetObject("lstFromColumn.BackgroundImage"), System.Drawing.Image)
        Me.lstFromColumn.ColumnWidth = CType(resources.GetObject("lstFromColumn.ColumnWidth"), Integer)
        Me.lstFromColumn.Dock = CType(resources.GetObject("lstFromColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lstFromColumn.Enabled = CType(resources.GetObject("lstFromColumn.Enabled"), Boolean)
        Me.lstFromColumn.Font = CType(resources.GetObject("lstFromColumn.Font"), System.Drawing.Font)
        Me.lstFromColumn.HorizontalExtent = CType(resources.GetObject("lstFromColumn.HorizontalExtent"), Integer)
        Me.lstFromColumn.HorizontalScrollbar = CType(resources.GetObject("lstFromColumn.HorizontalScrollbar"), Boolean)
        Me.lstFromColumn.ImeMode = CType(resources.GetObject("lstFromColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstFromColumn.IntegralHeight = CType(resources.GetObject("lstFromColumn.IntegralHeight"), Boolean)
        Me.lstFromColumn.ItemHeight = CType(resources.GetObject("lstFromColumn.ItemHeight"), Integer)
        Me.lstFromColumn.Location = CType(resources.GetObject("lstFromColumn.Location"), System.Drawing.Point)
        Me.lstFromColumn.Name = "lstFromColumn"
        Me.lstFromColumn.RightToLeft = CType(resources.GetObject("lstFromColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstFromColumn.ScrollAlwaysVisible = CType(resources.GetObject("lstFromColumn.ScrollAlwaysVisible"), Boolean)
        Me.lstFromColumn.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstFromColumn.Size = CType(resources.GetObject("lstFromColumn.Size"), System.Drawing.Size)
        Me.lstFromColumn.TabIndex = CType(resources.GetObject("lstFromColumn.TabIndex"), Integer)
        Me.lstFromColumn.Visible = CType(resources.GetObject("lstFromColumn.Visible"), Boolean)
        '
        'lblFromColumn
        '
        Me.lblFromColumn.AccessibleDescription = resources.GetString("lblFromColumn.AccessibleDescription")
        Me.lblFromColumn.AccessibleName = resources.GetString("lblFromColumn.AccessibleName")
        Me.lblFromColumn.Anchor = CType(resources.GetObject("lblFromColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromColumn.AutoSize = CType(resources.GetObject("lblFromColumn.AutoSize"), Boolean)
        Me.lblFromColumn.Dock = CType(resources.GetObject("lblFromColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromColumn.Enabled = CType(resources.GetObject("lblFromColumn.Enabled"), Boolean)
        Me.lblFromColumn.Font = CType(resources.GetObject("lblFromColumn.Font"), System.Drawing.Font)
        Me.lblFromColumn.Image = CType(resources.GetObject("lblFromColumn.Image"), System.Drawing.Image)
        Me.lblFromColumn.ImageAlign = CType(resources.GetObject("lblFromColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromColumn.ImageIndex = CType(resources.GetObject("lblFromColumn.ImageIndex"), Integer)
        Me.lblFromColumn.ImeMode = CType(resources.GetObject("lblFromColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromColumn.Location = CType(resources.GetObject("lblFromColumn.Location"), System.Drawing.Point)
        Me.lblFromColumn.Name = "lblFromColumn"
        Me.lblFromColumn.RightToLeft = CType(resources.GetObject("lblFromColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromColumn.Size = CType(resources.GetObject("lblFromColumn.Size"), System.Drawing.Size)
        Me.lblFromColumn.TabIndex = CType(resources.GetObject("lblFromColumn.TabIndex"), Integer)
        Me.lblFromColumn.Text = resources.GetString("lblFromColumn.Text")
        Me.lblFromColumn.TextAlign = CType(resources.GetObject("lblFromColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromColumn.Visible = CType(resources.GetObject("lblFromColumn.Visible"), Boolean)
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
        'lblSplit
        '
        Me.lblSplit.AccessibleDescription = resources.GetString("lblSplit.AccessibleDescription")
        Me.lblSplit.AccessibleName = resources.GetString("lblSplit.AccessibleName")
        Me.lblSplit.Anchor = CType(resources.GetObject("lblSplit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSplit.AutoSize = CType(resources.GetObject("lblSplit.AutoSize"), Boolean)
        Me.lblSplit.Dock = CType(resources.GetObject("lblSplit.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSplit.Enabled = CType(resources.GetObject("lblSplit.Enabled"), Boolean)
        Me.lblSplit.Font = CType(resources.GetObject("lblSplit.Font"), System.Drawing.Font)
        Me.lblSplit.Image = CType(resources.GetObject("lblSplit.Image"), System.Drawing.Image)
        Me.lblSplit.ImageAlign = CType(resources.GetObject("lblSplit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSplit.ImageIndex = CType(resources.GetObject("lblSplit.ImageIndex"), Integer)
        Me.lblSplit.ImeMode = CType(resources.GetObject("lblSplit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSplit.Location = CType(resources.GetObject("lblSplit.Location"), System.Drawing.Point)
        Me.lblSplit.Name = "lblSplit"
        Me.lblSplit.RightToLeft = CType(resources.GetObject("lblSplit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSplit.Size = CType(resources.GetObject("lblSplit.Size"), System.Drawing.Size)
        Me.lblSplit.TabIndex = CType(resources.GetObject("lblSplit.TabIndex"), Integer)
        Me.lblSplit.Text = resources.GetString("lblSplit.Text")
        Me.lblSplit.TextAlign = CType(resources.GetObject("lblSplit.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSplit.Visible = CType(resources.GetObject("lblSplit.Visible"), Boolean)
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
        'cboColumnFactor
        '
        Me.cboColumnFactor.AccessibleDescription = resources.GetString("cboColumnFactor.AccessibleDescription")
        Me.cboColumnFactor.AccessibleName = resources.GetString("cboColumnFactor.AccessibleName")
        Me.cboColumnFactor.Anchor = CType(resources.GetObject("cboColumnFactor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboColumnFactor.BackgroundImage = CType(resources.GetObject("cboColumnFactor.BackgroundImage"), System.Drawing.Image)
        Me.cboColumnFactor.Dock = CType(resources.GetObject("cboColumnFactor.Dock"), System.Windows.Forms.DockStyle)
        Me.cboColumnFactor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumnFactor.Enabled = CType(resources.GetObject("cboColumnFactor.Enabled"), Boolean)
        Me.cboColumnFactor.Font = CType(resources.GetObject("cboColumnFactor.Font"), System.Drawing.Font)
        Me.cboColumnFactor.ImeMode = CType(resources.GetObject("cboColumnFactor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboColumnFactor.IntegralHeight = CType(resources.GetObject("cboColumnFactor.IntegralHeight"), Boolean)
        Me.cboColumnFactor.ItemHeight = CType(resources.GetObject("cboColumnFactor.ItemHeight"), Integer)
        Me.cboColumnFactor.Location = CType(resources.GetObject("cboColumnFactor.Location"), System.Drawing.Point)
        Me.cboColumnFactor.MaxDropDownItems = CType(resources.GetObject("cboColumnFactor.MaxDropDownItems"), Integer)
        Me.cboColumnFactor.MaxLength = CType(resources.GetObject("cboColumnFactor.MaxLength"), Integer)
        Me.cboColumnFactor.Name = "cboColumnFactor"
        Me.cboColumnFactor.RightToLeft = CType(resources.GetObject("cboColumnFactor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboColumnFactor.Size = CType(resources.GetObject("cboColumnFactor.Size"), System.Drawing.Size)
        Me.cboColumnFactor.TabIndex = CType(resources.GetObject("cboColumnFactor.TabIndex"), Integer)
        Me.cboColumnFactor.Text = resources.GetString("cboColumnFactor.Text")
        Me.cboColumnFactor.Visible = CType(resources.GetObject("cboColumnFactor.Visible"), Boolean)
        '
        'cboColumnSplit
        '
        Me.cboColumnSplit.AccessibleDescription = resources.GetString("cboColumnSplit.AccessibleDescription")
        Me.cboColumnSplit.AccessibleName = resources.GetString("cboColumnSplit.AccessibleName")
        Me.cboColumnSplit.Anchor = CType(resources.GetObject("cboColumnSplit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboColumnSplit.BackgroundImage = CType(resources.GetObject("cboColumnSplit.BackgroundImage"), System.Drawing.Image)
        Me.cboColumnSplit.Dock = CType(resources.GetObject("cboColumnSplit.Dock"), System.Windows.Forms.DockStyle)
        Me.cboColumnSplit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumnSplit.Enabled = CType(resources.GetObject("cboColumnSplit.Enabled"), Boolean)
        Me.cboColumnSplit.Font = CType(resources.GetObject("cboColumnSplit.Font"), System.Drawing.Font)
        Me.cboColumnSplit.ImeMode = CType(resources.GetObject("cboColumnSplit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboColumnSplit.IntegralHeight = CType(resources.GetObject("cboColumnSplit.IntegralHeight"), Boolean)
        Me.cboColumnSplit.ItemHeight = CType(resources.GetObject("cboColumnSplit.ItemHeight"), Integer)
        Me.cboColumnSplit.Location = CType(resources.GetObject("cboColumnSplit.Location"), System.Drawing.Point)
        Me.cboColumnSplit.MaxDropDownItems = CType(resources.GetObject("cboColumnSplit.MaxDropDownItems"), Integer)
        Me.cboColumnSplit.MaxLength = CType(resources.GetObject("cboColumnSplit.MaxLength"), Integer)
        Me.cboColumnSplit.Name = "cboColumnSplit"
        Me.cboColumnSplit.RightToLeft = CType(resources.GetObject("cboColumnSplit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboColumnSplit.Size = CType(resources.GetObject("cboColumnSplit.Size"), System.Drawing.Size)
        Me.cboColumnSplit.TabIndex = CType(resources.GetObject("cboColumnSplit.TabIndex"), Integer)
        Me.cboColumnSplit.Text = resources.GetString("cboColumnSplit.Text")
        Me.cboColumnSplit.Visible = CType(resources.GetObject("cboColumnSplit.Visible"), Boolean)
        '
        'grpDestination
        '
        Me.grpDestination.AccessibleDescription = resources.GetString("grpDestination.AccessibleDescription")
        Me.grpDestination.AccessibleName = resources.GetString("grpDestination.AccessibleName")
        Me.grpDestination.Anchor = CType(resources.GetObject("grpDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpDestination.BackgroundImage = CType(resources.GetObject("grpDestination.BackgroundImage"), System.Drawing.Image)
        Me.grpDestination.Controls.Add(Me.lstToColumn)
        Me.grpDestination.Controls.Add(Me.txtGroupColumnLabel)
        Me.grpDestination.Controls.Add(Me.txtStackColumnLabel)
        Me.grpDestination.Controls.Add(Me.cboToColumn)
        Me.grpDestination.Controls.Add(Me.lblToColumn)
        Me.grpDestination.Controls.Add(Me.lblToSheet)
        Me.grpDestination.Controls.Add(Me.lblToDataBook)
        Me.grpDestination.Controls.Add(Me.cboToSheet)
        Me.grpDestination.Controls.Add(Me.cboToDataBook)
        Me.grpDestination.Controls.Add(Me.lblToRow)
        Me.grpDestination.Controls.Add(Me.txttoRow)
        Me.grpDestination.Controls.Add(Me.lblTargetName)
        Me.grpDestination.Controls.Add(Me.lblGroupName)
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
        'lstToColumn
        '
        Me.lstToColumn.AccessibleDescription = resources.GetString("lstToColumn.AccessibleDescription")
        Me.lstToColumn.AccessibleName = resources.GetString("lstToColumn.AccessibleName")
        Me.lstToColumn.Anchor = CType(resources.GetObject("lstToColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstToColumn.BackgroundImage = CType(resources.GetObject("lstToColumn.BackgroundImage"), System.Drawing.Image)
        Me.lstToColumn.ColumnWidth = CType(resources.GetObject("lstToColumn.ColumnWidth"), Integer)
        Me.lstToColumn.Dock = CType(resources.GetObject("lstToColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lstToColumn.Enabled = CType(resources.GetObject("lstToColumn.Enabled"), Boolean)
        Me.lstToColumn.Font = CType(resources.GetObject("lstToColumn.Font"), System.Drawing.Font)
        Me.lstToColumn.HorizontalExtent = CType(resources.GetObject("lstToColumn.HorizontalExtent"), Integer)
        Me.lstToColumn.HorizontalScrollbar = CType(resources.GetObject("lstToColumn.HorizontalScrollbar"), Boolean)
        Me.lstToColumn.ImeMode = CType(resources.GetObject("lstToColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstToColumn.IntegralHeight = CType(resources.GetObject("lstToColumn.IntegralHeight"), Boolean)
        Me.lstToColumn.ItemHeight = CType(resources.GetObject("lstToColumn.ItemHeight"), Integer)
        Me.lstToColumn.Location = CType(resources.GetObject("lstToColumn.Location"), System.Drawing.Point)
        Me.lstToColumn.Name = "lstToColumn"
        Me.lstToColumn.RightToLeft = CType(resources.GetObject("lstToColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstToColumn.ScrollAlwaysVisible = CType(resources.GetObject("lstToColumn.ScrollAlwaysVisible"), Boolean)
        Me.lstToColumn.Size = CType(resources.GetObject("lstToColumn.Size"), System.Drawing.Size)
        Me.lstToColumn.TabIndex = CType(resources.GetObject("lstToColumn.TabIndex"), Integer)
        Me.lstToColumn.Visible = CType(resources.GetObject("lstToColumn.Visible"), Boolean)
        '
        'txtGroupColumnLabel
        '
        Me.txtGroupColumnLabel.AccessibleDescription = resources.GetString("txtGroupColumnLabel.AccessibleDescription")
        Me.txtGroupColumnLabel.AccessibleName = resources.GetString("txtGroupColumnLabel.AccessibleName")
        Me.txtGroupColumnLabel.Anchor = CType(resources.GetObject("txtGroupColumnLabel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtGroupColumnLabel.AutoSize = CType(resources.GetObject("txtGroupColumnLabel.AutoSize"), Boolean)
        Me.txtGroupColumnLabel.BackgroundImage = CType(resources.GetObject("txtGroupColumnLabel.BackgroundImage"), System.Drawing.Image)
        Me.txtGroupColumnLabel.Dock = CType(resources.GetObject("txtGroupColumnLabel.Dock"), System.Windows.Forms.DockStyle)
        Me.txtGroupColumnLabel.Enabled = CType(resources.GetObject("txtGroupColumnLabel.Enabled"), Boolean)
        Me.txtGroupColumnLabel.Font = CType(resources.GetObject("txtGroupColumnLabel.Font"), System.Drawing.Font)
        Me.txtGroupColumnLabel.ImeMode = CType(resources.GetObject("txtGroupColumnLabel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtGroupColumnLabel.Location = CType(resources.GetObject("txtGroupColumnLabel.Location"), System.Drawing.Point)
        Me.txtGroupColumnLabel.MaxLength = CType(resources.GetObject("txtGroupColumnLabel.MaxLength"), Integer)
        Me.txtGroupColumnLabel.Multiline = CType(resources.GetObject("txtGroupColumnLabel.Multiline"), Boolean)
        Me.txtGroupColumnLabel.Name = "txtGroupColumnLabel"
        Me.txtGroupColumnLabel.PasswordChar = CType(resources.GetObject("txtGroupColumnLabel.PasswordChar"), Char)
        Me.txtGroupColumnLabel.RightToLeft = CType(resources.GetObject("txtGroupColumnLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtGroupColumnLabel.ScrollBars = CType(resources.GetObject("txtGroupColumnLabel.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtGroupColumnLabel.Size = CType(resources.GetObject("txtGroupColumnLabel.Size"), System.Drawing.Size)
        Me.txtGroupColumnLabel.TabIndex = CType(resources.GetObject("txtGroupColumnLabel.TabIndex"), Integer)
        Me.txtGroupColumnLabel.Text = resources.GetString("txtGroupColumnLabel.Text")
        Me.txtGroupColumnLabel.TextAlign = CType(resources.GetObject("txtGroupColumnLabel.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtGroupColumnLabel.Visible = CType(resources.GetObject("txtGroupColumnLabel.Visible"), Boolean)
        Me.txtGroupColumnLabel.WordWrap = CType(resources.GetObject("txtGroupColumnLabel.WordWrap"), Boolean)
        '
        'txtStackColumnLabel
        '
        Me.txtStackColumnLabel.AccessibleDescription = resources.GetString("txtStackColumnLabel.AccessibleDescription")
        Me.txtStackColumnLabel.AccessibleName = resources.GetString("txtStackColumnLabel.AccessibleName")
        Me.txtStackColumnLabel.Anchor = CType(resources.GetObject("txtStackColumnLabel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtStackColumnLabel.AutoSize = CType(resources.GetObject("txtStackColumnLabel.AutoSize"), Boolean)
        Me.txtStackColumnLabel.BackgroundImage = CType(resources.GetObject("txtStackColumnLabel.BackgroundImage"), System.Drawing.Image)
        Me.txtStackColumnLabel.Dock = CType(resources.GetObject("txtStackColumnLabel.Dock"), System.Windows.Forms.DockStyle)
        Me.txtStackColumnLabel.Enabled = CType(resources.GetObject("txtStackColumnLabel.Enabled"), Boolean)
        Me.txtStackColumnLabel.Font = CType(resources.GetObject("txtStackColumnLabel.Font"), System.Drawing.Font)
        Me.txtStackColumnLabel.ImeMode = CType(resources.GetObject("txtStackColumnLabel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtStackColumnLabel.Location = CType(resources.GetObject("txtStackColumnLabel.Location"), System.Drawing.Point)
        Me.txtStackColumnLabel.MaxLength = CType(resources.GetObject("txtStackColumnLabel.MaxLength"), Integer)
        Me.txtStackColumnLabel.Multiline = CType(resources.GetObject("txtStackColumnLabel.Multiline"), Boolean)
        Me.txtStackColumnLabel.Name = "txtStackColumnLabel"
        Me.txtStackColumnLabel.PasswordChar = CType(resources.GetObject("txtStackColumnLabel.PasswordChar"), Char)
        Me.txtStackColumnLabel.RightToLeft = CType(resources.GetObject("txtStackColumnLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtStackColumnLabel.ScrollBars = CType(resources.GetObject("txtStackColumnLabel.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtStackColumnLabel.Size = CType(resources.GetObject("txtStackColumnLabel.Size"), System.Drawing.Size)
        Me.txtStackColumnLabel.TabIndex = CType(resources.GetObject("txtStackColumnLabel.TabIndex"), Integer)
        Me.txtStackColumnLabel.Text = resources.GetString("txtStackColumnLabel.Text")
        Me.txtStackColumnLabel.TextAlign = CType(resources.GetObject("txtStackColumnLabel.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtStackColumnLabel.Visible = CType(resources.GetObject("txtStackColumnLabel.Visible"), Boolean)
        Me.txtStackColumnLabel.WordWrap = CType(resources.GetObject("txtStackColumnLabel.WordWrap"), Boolean)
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
        'lblTargetName
        '
        Me.lblTargetName.AccessibleDescription = resources.GetString("lblTargetName.AccessibleDescription")
        Me.lblTargetName.AccessibleName = resources.GetString("lblTargetName.AccessibleName")
        Me.lblTargetName.Anchor = CType(resources.GetObject("lblTargetName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTargetName.AutoSize = CType(resources.GetObject("lblTargetName.AutoSize"), Boolean)
        Me.lblTargetName.Dock = CType(resources.GetObject("lblTargetName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTargetName.Enabled = CType(resources.GetObject("lblTargetName.Enabled"), Boolean)
        Me.lblTargetName.Font = CType(resources.GetObject("lblTargetName.Font"), System.Drawing.Font)
        Me.lblTargetName.Image = CType(resources.GetObject("lblTargetName.Image"), System.Drawing.Image)
        Me.lblTargetName.ImageAlign = CType(resources.GetObject("lblTargetName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTargetName.ImageIndex = CType(resources.GetObject("lblTargetName.ImageIndex"), Integer)
        Me.lblTargetName.ImeMode = CType(resources.GetObject("lblTargetName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTargetName.Location = CType(resources.GetObject("lblTargetName.Location"), System.Drawing.Point)
        Me.lblTargetName.Name = "lblTargetName"
        Me.lblTargetName.RightToLeft = CType(resources.GetObject("lblTargetName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTargetName.Size = CType(resources.GetObject("lblTargetName.Size"), System.Drawing.Size)
        Me.lblTargetName.TabIndex = CType(resources.GetObject("lblTargetName.TabIndex"), Integer)
        Me.lblTargetName.Text = resources.GetString("lblTargetName.Text")
        Me.lblTargetName.TextAlign = CType(resources.GetObject("lblTargetName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTargetName.Visible = CType(resources.GetObject("lblTargetName.Visible"), Boolean)
        '
        'lblGroupName
        '
        Me.lblGroupName.AccessibleDescription = resources.GetString("lblGroupName.AccessibleDescription")
        Me.lblGroupName.AccessibleName = resources.GetString("lblGroupName.AccessibleName")
        Me.lblGroupName.Anchor = CType(resources.GetObject("lblGroupName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGroupName.AutoSize = CType(resources.GetObject("lblGroupName.AutoSize"), Boolean)
        Me.lblGroupName.Dock = CType(resources.GetObject("lblGroupName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGroupName.Enabled = CType(resources.GetObject("lblGroupName.Enabled"), Boolean)
        Me.lblGroupName.Font = CType(resources.GetObject("lblGroupName.Font"), System.Drawing.Font)
        Me.lblGroupName.Image = CType(resources.GetObject("lblGroupName.Image"), System.Drawing.Image)
        Me.lblGroupName.ImageAlign = CType(resources.GetObject("lblGroupName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupName.ImageIndex = CType(resources.GetObject("lblGroupName.ImageIndex"), Integer)
        Me.lblGroupName.ImeMode = CType(resources.GetObject("lblGroupName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGroupName.Location = CType(resources.GetObject("lblGroupName.Location"), System.Drawing.Point)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.RightToLeft = CType(resources.GetObject("lblGroupName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGroupName.Size = CType(resources.GetObject("lblGroupName.Size"), System.Drawing.Size)
        Me.lblGroupName.TabIndex = CType(resources.GetObject("lblGroupName.TabIndex"), Integer)
        Me.lblGroupName.Text = resources.GetString("lblGroupName.Text")
        Me.lblGroupName.TextAlign = CType(resources.GetObject("lblGroupName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupName.Visible = CType(resources.GetObject("lblGroupName.Visible"), Boolean)
        '
        'chkOverwrite
        '
        Me.chkOverwrite.AccessibleDescription = resources.GetString("chkOverwrite.AccessibleDescription")
        Me.chkOverwrite.AccessibleName = resources.GetString("chkOverwrite.AccessibleName")
        Me.chkOverwrite.Anchor = CType(resources.GetObject("chkOverwrite.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOverwrite.Appearance = CType(resources.GetObject("chkOverwrite.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOverwrite.BackgroundImage = CType(resources.GetObject("chkOverwrite.BackgroundImage"), System.Drawing.Image)
        Me.chkOverwrite.CheckAlign = CType(resources.GetObject("chkOverwrite.CheckAlign"), System.Drawing.ContentAlignment)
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
        'chkDataOnly
        '
        Me.chkDataOnly.AccessibleDescription = resources.GetString("chkDataOnly.AccessibleDescription")
        Me.chkDataOnly.AccessibleName = resources.GetString("chkDataOnly.AccessibleName")
        Me.chkDataOnly.Anchor = CType(resources.GetObject("chkDataOnly.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDataOnly.Appearance = CType(resources.GetObject("chkDataOnly.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDataOnly.BackgroundImage = CType(resources.GetObject("chkDataOnly.BackgroundImage"), System.Drawing.Image)
        Me.chkDataOnly.CheckAlign = CType(resources.GetObject("chkDataOnly.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDataOnly.Checked = True
        Me.chkDataOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDataOnly.Dock = CType(resources.GetObject("chkDataOnly.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDataOnly.Enabled = CType(resources.GetObject("chkDataOnly.Enabled"), Boolean)
        Me.chkDataOnly.FlatStyle = CType(resources.GetObject("chkDataOnly.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkDataOnly.Font = CType(resources.GetObject("chkDataOnly.Font"), System.Drawing.Font)
        Me.chkDataOnly.Image = CType(resources.GetObject("chkDataOnly.Image"), System.Drawing.Image)
        Me.chkDataOnly.ImageAlign = CType(resources.GetObject("chkDataOnly.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkDataOnly.ImageIndex = CType(resources.GetObject("chkDataOnly.ImageIndex"), Integer)
        Me.chkDataOnly.ImeMode = CType(resources.GetObject("chkDataOnly.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkDataOnly.Location = CType(resources.GetObject("chkDataOnly.Location"), System.Drawing.Point)
        Me.chkDataOnly.Name = "chkDataOnly"
        Me.chkDataOnly.RightToLeft = CType(resources.GetObject("chkDataOnly.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkDataOnly.Size = CType(resources.GetObject("chkDataOnly.Size"), System.Drawing.Size)
        Me.chkDataOnly.TabIndex = CType(resources.GetObject("chkDataOnly.TabIndex"), Integer)
        Me.chkDataOnly.Text = resources.GetString("chkDataOnly.Text")
        Me.chkDataOnly.TextAlign = CType(resources.GetObject("chkDataOnly.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkDataOnly.Visible = CType(resources.GetObject("chkDataOnly.Visible"), Boolean)
        '
        'chkGroupColumn
        '
        Me.chkGroupColumn.AccessibleDescription = resources.GetString("chkGroupColumn.AccessibleDescription")
        Me.chkGroupColumn.AccessibleName = resources.GetString("chkGroupColumn.AccessibleName")
        Me.chkGroupColumn.Anchor = CType(resources.GetObject("chkGroupColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkGroupColumn.Appearance = CType(resources.GetObject("chkGroupColumn.Appearance"), System.Windows.Forms.Appearance)
        Me.chkGroupColumn.BackgroundImage = CType(resources.GetObject("chkGroupColumn.BackgroundImage"), System.Drawing.Image)
        Me.chkGroupColumn.CheckAlign = CType(resources.GetObject("chkGroupColumn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkGroupColumn.Checked = True
        Me.chkGroupColumn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGroupColumn.Dock = CType(resources.GetObject("chkGroupColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.chkGroupColumn.Enabled = CType(resources.GetObject("chkGroupColumn.Enabled"), Boolean)
        Me.chkGroupColumn.FlatStyle = CType(resources.GetObject("chkGroupColumn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkGroupColumn.Font = CType(resources.GetObject("chkGroupColumn.Font"), System.Drawing.Font)
        Me.chkGroupColumn.Image = CType(resources.GetObject("chkGroupColumn.Image"), System.Drawing.Image)
        Me.chkGroupColumn.ImageAlign = CType(resources.GetObject("chkGroupColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkGroupColumn.ImageIndex = CType(resources.GetObject("chkGroupColumn.ImageIndex"), Integer)
        Me.chkGroupColumn.ImeMode = CType(resources.GetObject("chkGroupColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkGroupColumn.Location = CType(resources.GetObject("chkGroupColumn.Location"), System.Drawing.Point)
        Me.chkGroupColumn.Name = "chkGroupColumn"
        Me.chkGroupColumn.RightToLeft = CType(resources.GetObject("chkGroupColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkGroupColumn.Size = CType(resources.GetObject("chkGroupColumn.Size"), System.Drawing.Size)
        Me.chkGroupColumn.TabIndex = CType(resources.GetObject("chkGroupColumn.TabIndex"), Integer)
        Me.chkGroupColumn.Text = resources.GetString("chkGroupColumn.Text")
        Me.chkGroupColumn.TextAlign = CType(resources.GetObject("chkGroupColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkGroupColumn.Visible = CType(resources.GetObject("chkGroupColumn.Visible"), Boolean)
        '
        'frmColumnMoveCopy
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
        Me.Controls.Add(Me.chkDataOnly)
        Me.Controls.Add(Me.chkGroupColumn)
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
        Me.Name = "frmColumnMoveCopy"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.grpDestination.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
