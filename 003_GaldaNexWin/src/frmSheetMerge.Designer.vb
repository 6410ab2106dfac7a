Partial Public Class frmSheetMerge
	Inherits System.Windows.Forms.Form
	
	Friend WithEvents grpDestination As System.Windows.Forms.GroupBox
	Friend WithEvents exbMerge As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents UltraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents chkSaveColumnType As System.Windows.Forms.CheckBox
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents cboBook2 As System.Windows.Forms.ComboBox
	Friend WithEvents cboSheet2 As System.Windows.Forms.ComboBox
	Friend WithEvents cboBook As System.Windows.Forms.ComboBox
	Friend WithEvents lblSheet1 As System.Windows.Forms.Label
	Friend WithEvents lblBook1 As System.Windows.Forms.Label
	Friend WithEvents lblSheet As System.Windows.Forms.Label
	Friend WithEvents lblBook As System.Windows.Forms.Label
	Friend WithEvents cboBook1 As System.Windows.Forms.ComboBox
	Friend WithEvents lblSheet2 As System.Windows.Forms.Label
	Friend WithEvents cboSheet1 As System.Windows.Forms.ComboBox
	Friend WithEvents lblBook2 As System.Windows.Forms.Label
	Friend WithEvents lstColumn As System.Windows.Forms.CheckedListBox
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cboSheet As System.Windows.Forms.ComboBox
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetMerge))
    Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Me.chkSaveColumnType = New System.Windows.Forms.CheckBox
    Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Me.lstColumn = New System.Windows.Forms.CheckedListBox
    Me.cmdCancel = New System.Windows.Forms.Button
    Me.cmdOK = New System.Windows.Forms.Button
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.lblSheet1 = New System.Windows.Forms.Label
    Me.lblBook1 = New System.Windows.Forms.Label
    Me.cboSheet1 = New System.Windows.Forms.ComboBox
    Me.cboBook1 = New System.Windows.Forms.ComboBox
    Me.grpDestination = New System.Windows.Forms.GroupBox
    Me.lblSheet = New System.Windows.Forms.Label
    Me.cboSheet = New System.Windows.Forms.ComboBox
    Me.lblBook = New System.Windows.Forms.Label
    Me.cboBook = New System.Windows.Forms.ComboBox
    Me.exbMerge = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.lblSheet2 = New System.Windows.Forms.Label
    Me.lblBook2 = New System.Windows.Forms.Label
    Me.cboSheet2 = New System.Windows.Forms.ComboBox
    Me.cboBook2 = New System.Windows.Forms.ComboBox
    Me.UltraExplorerBarContainerControl3.SuspendLayout()
    Me.UltraExplorerBarContainerControl4.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.grpDestination.SuspendLayout()
    CType(Me.exbMerge, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.exbMerge.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.SuspendLayout()
    '
    'UltraExplorerBarContainerControl3
    '
    Me.UltraExplorerBarContainerControl3.AccessibleDescription = resources.GetString("UltraExplorerBarContainerControl3.AccessibleDescription")
    Me.UltraExplorerBarContainerControl3.AccessibleName = resources.GetString("UltraExplorerBarContainerControl3.AccessibleName")
    Me.UltraExplorerBarContainerControl3.Anchor = CType(resources.GetObject("UltraExplorerBarContainerControl3.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.UltraExplorerBarContainerControl3.AutoScroll = CType(resources.GetObject("UltraExplorerBarContainerControl3.AutoScroll"), Boolean)
    Me.UltraExplorerBarContainerControl3.AutoScrollMargin = CType(resources.GetObject("UltraExplorerBarContainerControl3.AutoScrollMargin"), System.Drawing.Size)
    Me.UltraExplorerBarContainerControl3.AutoScrollMinSize = CType(resources.GetObject("UltraExplorerBarContainerControl3.AutoScrollMinSize"), System.Drawing.Size)
    Me.UltraExplorerBarContainerControl3.BackgroundImage = CType(resources.GetObject("UltraExplorerBarContainerControl3.BackgroundImage"), System.Drawing.Image)
    Me.UltraExplorerBarContainerControl3.Controls.Add(Me.chkSaveColumnType)
    Me.UltraExplorerBarContainerControl3.Dock = CType(resources.GetObject("UltraExplorerBarContainerControl3.Dock"), System.Windows.Forms.DockStyle)
    Me.UltraExplorerBarContainerControl3.Enabled = CType(resources.GetObject("UltraExplorerBarContainerControl3.Enabled"), Boolean)
    Me.UltraExplorerBarContainerControl3.Font = CType(resources.GetObject("UltraExplorerBarContainerControl3.Font"), System.Drawing.Font)
    Me.UltraExplorerBarContainerControl3.ImeMode = CType(resources.GetObject("UltraExplorerBarContainerControl3.ImeMode"), System.Windows.Forms.ImeMode)
    Me.UltraExplorerBarContainerControl3.Location = CType(resources.GetObject("UltraExplorerBarContainerControl3.Location"), System.Drawing.Point)
    Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
    Me.UltraExplorerBarContainerControl3.RightToLeft = CType(resources.GetObject("UltraExplorerBarContainerControl3.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.UltraExplorerBarContainerControl3.Size = CType(resources.GetObject("UltraExplorerBarContainerControl3.Size"), System.Drawing.Size)
    Me.UltraExplorerBarContainerControl3.TabIndex = CType(resources.GetObject("UltraExplorerBarContainerControl3.TabIndex"), Integer)
    Me.UltraExplorerBarContainerControl3.Text = resources.GetString("UltraExplorerBarContainerControl3.Text")
    Me.UltraExplorerBarContainerControl3.Visible = CType(resources.GetObject("UltraExplorerBarContainerControl3.Visible"), Boolean)
    '
    'chkSaveColumnType
    '
    Me.chkSaveColumnType.AccessibleDescription = resources.GetString("chkSaveColumnType.AccessibleDescription")
    Me.chkSaveColumnType.AccessibleName = resources.GetString("chkSaveColumnType.AccessibleName")
    Me.chkSaveColumnType.Anchor = CType(resources.GetObject("chkSaveColumnType.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.chkSaveColumnType.Appearance = CType(resources.GetObject("chkSaveColumnType.Appearance"), System.Windows.Forms.Appearance)
    Me.chkSaveColumnType.BackgroundImage = CType(resources.GetObject("chkSaveColumnType.BackgroundImage"), System.Drawing.Image)
    Me.chkSaveColumnType.CheckAlign = CType(resources.GetObject("chkSaveColumnType.CheckAlign"), System.Drawing.ContentAlignment)
    Me.chkSaveColumnType.Checked = True
    Me.chkSaveColumnType.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkSaveColumnType.Dock = CType(resources.GetObject("chkSaveColumnType.Dock"), System.Windows.Forms.DockStyle)
    Me.chkSaveColumnType.Enabled = CType(resources.GetObject("chkSaveColumnType.Enabled"), Boolean)
    Me.chkSaveColumnType.FlatStyle = CType(resources.GetObject("chkSaveColumnType.FlatStyle"), System.Windows.Forms.FlatStyle)
    Me.chkSaveColumnType.Font = CType(resources.GetObject("chkSaveColumnType.Font"), System.Drawing.Font)
    Me.chkSaveColumnType.Image = CType(resources.GetObject("chkSaveColumnType.Image"), System.Drawing.Image)
    Me.chkSaveColumnType.ImageAlign = CType(resources.GetObject("chkSaveColumnType.ImageAlign"), System.Drawing.ContentAlignment)
    Me.chkSaveColumnType.ImageIndex = CType(resources.GetObject("chkSaveColumnType.ImageIndex"), Integer)
    Me.chkSaveColumnType.ImeMode = CType(resources.GetObject("chkSaveColumnType.ImeMode"), System.Windows.Forms.ImeMode)
    Me.chkSaveColumnType.Location = CType(resources.GetObject("chkSaveColumnType.Location"), System.Drawing.Point)
    Me.chkSaveColumnType.Name = "chkSaveColumnType"
    Me.chkSaveColumnType.RightToLeft = CType(resources.GetObject("chkSaveColumnType.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.chkSaveColumnType.Size = CType(resources.GetObject("chkSaveColumnType.Size"), System.Drawing.Size)
    Me.chkSaveColumnType.TabIndex = CType(resources.GetObject("chkSaveColumnType.TabIndex"), Integer)
    Me.chkSaveColumnType.Text = resources.GetString("chkSaveColumnType.Text")
    Me.chkSaveColumnType.TextAlign = CType(resources.GetObject("chkSaveColumnType.TextAlign"), System.Drawing.ContentAlignment)
    Me.chkSaveColumnType.Visible = CType(resources.GetObject("chkSaveColumnType.Visible"), Boolean)
    '
    'UltraExplorerBarContainerControl4
    '
    Me.UltraExplorerBarContainerControl4.AccessibleDescription = resources.GetString("UltraExplorerBarContainerControl4.AccessibleDescription")
    Me.UltraExplorerBarContainerControl4.AccessibleName = resources.GetString("UltraExplorerBarContainerControl4.AccessibleName")
    Me.UltraExplorerBarContainerControl4.Anchor = CType(resources.GetObject("UltraExplorerBarContainerControl4.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.UltraExplorerBarContainerControl4.AutoScroll = CType(resources.GetObject("UltraExplorerBarContainerControl4.AutoScroll"), Boolean)
    Me.UltraExplorerBarContainerControl4.AutoScrollMargin = CType(resources.GetObject("UltraExplorerBarContainerControl4.AutoScrollMargin"), System.Drawing.Size)
    Me.UltraExplorerBarContainerControl4.AutoScrollMinSize = CType(resources.GetObject("UltraExplorerBarContainerControl4.AutoScrollMinSize"), System.Drawing.Size)
    Me.UltraExplorerBarContainerControl4.BackgroundImage = CType(resources.GetObject("UltraExplorerBarContainerControl4.BackgroundImage"), System.Drawing.Image)
    Me.UltraExplorerBarContainerControl4.Controls.Add(Me.lstColumn)
    Me.UltraExplorerBarContainerControl4.Dock = CType(resources.GetObject("UltraExplorerBarContainerControl4.Dock"), System.Windows.Forms.DockStyle)
    Me.UltraExplorerBarContainerControl4.Enabled = CType(resources.GetObject("UltraExplorerBarContainerControl4.Enabled"), Boolean)
    Me.UltraExplorerBarContainerControl4.Font = CType(resources.GetObject("UltraExplorerBarContainerControl4.Font"), System.Drawing.Font)
    Me.UltraExplorerBarContainerControl4.ImeMode = CType(resources.GetObject("UltraExplorerBarContainerControl4.ImeMode"), System.Windows.Forms.ImeMode)
    Me.UltraExplorerBarContainerControl4.Location = CType(resources.GetObject("UltraExplorerBarContainerControl4.Location"), System.Drawing.Point)
    Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
    Me.UltraExplorerBarContainerControl4.RightToLeft = CType(resources.GetObject("UltraExplorerBarContainerControl4.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.UltraExplorerBarContainerControl4.Size = CType(resources.GetObject("UltraExplorerBarContainerControl4.Size"), System.Drawing.Size)
    Me.UltraExplorerBarContainerControl4.TabIndex = CType(resources.GetObject("UltraExplorerBarContainerControl4.TabIndex"), Integer)
    Me.UltraExplorerBarContainerControl4.Text = resources.GetString("UltraExplorerBarContainerControl4.Text")
    Me.UltraExplorerBarContainerControl4.Visible = CType(resources.GetObject("UltraExplorerBarContainerControl4.Visible"), Boolean)
    '
    'lstColumn
    '
    Me.lstColumn.AccessibleDescription = resources.GetString("lstColumn.AccessibleDescription")
    Me.lstColumn.AccessibleName = resources.GetString("lstColumn.AccessibleName")
    Me.lstColumn.Anchor = CType(resources.GetObject("lstColumn.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lstColumn.BackgroundImage = CType(resources.GetObject("lstColumn.BackgroundImage"), System.Drawing.Image)
    Me.lstColumn.ColumnWidth = CType(resources.GetObject("lstColumn.ColumnWidth"), Integer)
    Me.lstColumn.Dock = CType(resources.GetObject("lstColumn.Dock"), System.Windows.Forms.DockStyle)
    Me.lstColumn.Enabled = CType(resources.GetObject("lstColumn.Enabled"), Boolean)
    Me.lstColumn.Font = CType(resources.GetObject("lstColumn.Font"), System.Drawing.Font)
    Me.lstColumn.HorizontalExtent = CType(resources.GetObject("lstColumn.HorizontalExtent"), Integer)
    Me.lstColumn.HorizontalScrollbar = CType(resources.GetObject("lstColumn.HorizontalScrollbar"), Boolean)
    Me.lstColumn.ImeMode = CType(resources.GetObject("lstColumn.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lstColumn.IntegralHeight = CType(resources.GetObject("lstColumn.IntegralHeight"), Boolean)
    Me.lstColumn.Items.AddRange(New Object() {resources.GetString("lstColumn.Items"), resources.GetString("lstColumn.Items1"), resources.GetString("lstColumn.Items2"), resources.GetString("lstColumn.Items3"), resources.GetString("lstColumn.Items4"), resources.GetString("lstColumn.Items5")})
    Me.lstColumn.Location = CType(resources.GetObject("lstColumn.Location"), System.Drawing.Point)
    Me.lstColumn.Name = "lstColumn"
    Me.lstColumn.RightToLeft = CType(resources.GetObject("lstColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lstColumn.ScrollAlwaysVisible = CType(resources.GetObject("lstColumn.ScrollAlwaysVisible"), Boolean)
    Me.lstColumn.Size = CType(resources.GetObject("lstColumn.Size"), System.Drawing.Size)
    Me.lstColumn.TabIndex = CType(resources.GetObject("lstColumn.TabIndex"), Integer)
    Me.lstColumn.Visible = CType(resources.GetObject("lstColumn.Visible"), Boolean)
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
    Me.GroupBox1.Controls.Add(Me.lblSheet1)
    Me.GroupBox1.Controls.Add(Me.lblBook1)
    Me.GroupBox1.Controls.Add(Me.cboSheet1)
    Me.GroupBox1.Controls.Add(Me.cboBook1)
    Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
    Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
    Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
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
    'lblSheet1
    '
    Me.lblSheet1.AccessibleDescription = resources.GetString("lblSheet1.AccessibleDescription")
    Me.lblSheet1.AccessibleName = resources.GetString("lblSheet1.AccessibleName")
    Me.lblSheet1.Anchor = CType(resources.GetObject("lblSheet1.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lblSheet1.AutoSize = CType(resources.GetObject("lblSheet1.AutoSize"), Boolean)
    Me.lblSheet1.Dock = CType(resources.GetObject("lblSheet1.Dock"), System.Windows.Forms.DockStyle)
    Me.lblSheet1.Enabled = CType(resources.GetObject("lblSheet1.Enabled"), Boolean)
    Me.lblSheet1.Font = CType(resources.GetObject("lblSheet1.Font"), System.Drawing.Font)
    Me.lblSheet1.Image = CType(resources.GetObject("lblSheet1.Image"), System.Drawing.Image)
    Me.lblSheet1.ImageAlign = CType(resources.GetObject("lblSheet1.ImageAlign"), System.Drawing.ContentAlignment)
    Me.lblSheet1.ImageIndex = CType(resources.GetObject("lblSheet1.ImageIndex"), Integer)
    Me.lblSheet1.ImeMode = CType(resources.GetObject("lblSheet1.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lblSheet1.Location = CType(resources.GetObject("lblSheet1.Location"), System.Drawing.Point)
    Me.lblSheet1.Name = "lblSheet1"
    Me.lblSheet1.RightToLeft = CType(resources.GetObject("lblSheet1.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lblSheet1.Size = CType(resources.GetObject("lblSheet1.Size"), System.Drawing.Size)
    Me.lblSheet1.TabIndex = CType(resources.GetObject("lblSheet1.TabIndex"), Integer)
    Me.lblSheet1.Text = resources.GetString("lblSheet1.Text")
    Me.lblSheet1.TextAlign = CType(resources.GetObject("lblSheet1.TextAlign"), System.Drawing.ContentAlignment)
    Me.lblSheet1.Visible = CType(resources.GetObject("lblSheet1.Visible"), Boolean)
    '
    'lblBook1
    '
    Me.lblBook1.AccessibleDescription = resources.GetString("lblBook1.AccessibleDescription")
    Me.lblBook1.AccessibleName = resources.GetString("lblBook1.AccessibleName")
    Me.lblBook1.Anchor = CType(resources.GetObject("lblBook1.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lblBook1.AutoSize = CType(resources.GetObject("lblBook1.AutoSize"), Boolean)
    Me.lblBook1.Dock = CType(resources.GetObject("lblBook1.Dock"), System.Windows.Forms.DockStyle)
    Me.lblBook1.Enabled = CType(resources.GetObject("lblBook1.Enabled"), Boolean)
    Me.lblBook1.Font = CType(resources.GetObject("lblBook1.Font"), System.Drawing.Font)
    Me.lblBook1.Image = CType(resources.GetObject("lblBook1.Image"), System.Drawing.Image)
    Me.lblBook1.ImageAlign = CType(resources.GetObject("lblBook1.ImageAlign"), System.Drawing.ContentAlignment)
    Me.lblBook1.ImageIndex = CType(resources.GetObject("lblBook1.ImageIndex"), Integer)
    Me.lblBook1.ImeMode = CType(resources.GetObject("lblBook1.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lblBook1.Location = CType(resources.GetObject("lblBook1.Location"), System.Drawing.Point)
    Me.lblBook1.Name = "lblBook1"
    Me.lblBook1.RightToLeft = CType(resources.GetObject("lblBook1.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lblBook1.Size = CType(resources.GetObject("lblBook1.Size"), System.Drawing.Size)
    Me.lblBook1.TabIndex = CType(resources.GetObject("lblBook1.TabIndex"), Integer)
    Me.lblBook1.Text = resources.GetString("lblBook1.Text")
    Me.lblBook1.TextAlign = CType(resources.GetObject("lblBook1.TextAlign"), System.Drawing.ContentAlignment)
    Me.lblBook1.Visible = CType(resources.GetObject("lblBook1.Visible"), Boolean)
    '
    'cboSheet1
    '
    Me.cboSheet1.AccessibleDescription = resources.GetString("cboSheet1.AccessibleDescription")
    Me.cboSheet1.AccessibleName = resources.GetString("cboSheet1.AccessibleName")
    Me.cboSheet1.Anchor = CType(resources.GetObject("cboSheet1.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.cboSheet1.BackgroundImage = CType(resources.GetObject("cboSheet1.BackgroundImage"), System.Drawing.Image)
    Me.cboSheet1.Dock = CType(resources.GetObject("cboSheet1.Dock"), System.Windows.Forms.DockStyle)
    Me.cboSheet1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboSheet1.Enabled = CType(resources.GetObject("cboSheet1.Enabled"), Boolean)
    Me.cboSheet1.Font = CType(resources.GetObject("cboSheet1.Font"), System.Drawing.Font)
    Me.cboSheet1.ImeMode = CType(resources.GetObject("cboSheet1.ImeMode"), System.Windows.Forms.ImeMode)
    Me.cboSheet1.IntegralHeight = CType(resources.GetObject("cboSheet1.IntegralHeight"), Boolean)
    Me.cboSheet1.ItemHeight = CType(resources.GetObject("cboSheet1.ItemHeight"), Integer)
    Me.cboSheet1.Location = CType(resources.GetObject("cboSheet1.Location"), System.Drawing.Point)
    Me.cboSheet1.MaxDropDownItems = CType(resources.GetObject("cboSheet1.MaxDropDownItems"), Integer)
    Me.cboSheet1.MaxLength = CType(resources.GetObject("cboSheet1.MaxLength"), Integer)
    Me.cboSheet1.Name = "cboSheet1"
    Me.cboSheet1.RightToLeft = CType(resources.GetObject("cboSheet1.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.cboSheet1.Size = CType(resources.GetObject("cboSheet1.Size"), System.Drawing.Size)
    Me.cboSheet1.TabIndex = CType(resources.GetObject("cboSheet1.TabIndex"), Integer)
    Me.cboSheet1.Text = resources.GetString("cboSheet1.Text")
    Me.cboSheet1.Visible = CType(resources.GetObject("cboSheet1.Visible"), Boolean)
    '
    'cboBook1
    '
    Me.cboBook1.AccessibleDescription = resources.GetString("cboBook1.AccessibleDescription")
    Me.cboBook1.AccessibleName = resources.GetString("cboBook1.AccessibleName")
    Me.cboBook1.Anchor = CType(resources.GetObject("cboBook1.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.cboBook1.BackgroundImage = CType(resources.GetObject("cboBook1.BackgroundImage"), System.Drawing.Image)
    Me.cboBook1.Dock = CType(resources.GetObject("cboBook1.Dock"), System.Windows.Forms.DockStyle)
    Me.cboBook1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboBook1.Enabled = CType(resources.GetObject("cboBook1.Enabled"), Boolean)
    Me.cboBook1.Font = CType(resources.GetObject("cboBook1.Font"), System.Drawing.Font)
    Me.cboBook1.ImeMode = CType(resources.GetObject("cboBook1.ImeMode"), System.Windows.Forms.ImeMode)
    Me.cboBook1.IntegralHeight = CType(resources.GetObject("cboBook1.IntegralHeight"), Boolean)
    Me.cboBook1.ItemHeight = CType(resources.GetObject("cboBook1.ItemHeight"), Integer)
    Me.cboBook1.Location = CType(resources.GetObject("cboBook1.Location"), System.Drawing.Point)
    Me.cboBook1.MaxDropDownItems = CType(resources.GetObject("cboBook1.MaxDropDownItems"), Integer)
    Me.cboBook1.MaxLength = CType(resources.GetObject("cboBook1.MaxLength"), Integer)
    Me.cboBook1.Name = "cboBook1"
    Me.cboBook1.RightToLeft = CType(resources.GetObject("cboBook1.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.cboBook1.Size = CType(resources.GetObject("cboBook1.Size"), System.Drawing.Size)
    Me.cboBook1.TabIndex = CType(resources.GetObject("cboBook1.TabIndex"), Integer)
    Me.cboBook1.Text = resources.GetString("cboBook1.Text")
    Me.cboBook1.Visible = CType(resources.GetObject("cboBook1.Visible"), Boolean)
    '
    'grpDestination
    '
    Me.grpDestination.AccessibleDescription = resources.GetString("grpDestination.AccessibleDescription")
    Me.grpDestination.AccessibleName = resources.GetString("grpDestination.AccessibleName")
    Me.grpDestination.Anchor = CType(resources.GetObject("grpDestination.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.grpDestination.BackgroundImage = CType(resources.GetObject("grpDestination.BackgroundImage"), System.Drawing.Image)
    Me.grpDestination.Controls.Add(Me.cboSheet)
    Me.grpDestination.Controls.Add(Me.lblBook)
    Me.grpDestination.Controls.Add(Me.cboBook)
    Me.grpDestination.Controls.Add(Me.exbMerge)
    Me.grpDestination.Controls.Add(Me.lblSheet)
    Me.grpDestination.Dock = CType(resources.GetObject("grpDestination.Dock"), System.Windows.Forms.DockStyle)
    Me.grpDestination.Enabled = CType(resources.GetObject("grpDestination.Enabled"), Boolean)
    Me.grpDestination.FlatStyle = System.Windows.Forms.FlatStyle.Flat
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
    'lblSheet
    '
    Me.lblSheet.AccessibleDescription = resources.GetString("lblSheet.AccessibleDescription")
    Me.lblSheet.AccessibleName = resources.GetString("lblSheet.AccessibleName")
    Me.lblSheet.Anchor = CType(resources.GetObject("lblSheet.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lblSheet.AutoSize = CType(resources.GetObject("lblSheet.AutoSize"), Boolean)
    Me.lblSheet.Dock = CType(resources.GetObject("lblSheet.Dock"), System.Windows.Forms.DockStyle)
    Me.lblSheet.Enabled = CType(resources.GetObject("lblSheet.Enabled"), Boolean)
    Me.lblSheet.Font = CType(resources.GetObject("lblSheet.Font"), System.Drawing.Font)
    Me.lblSheet.Image = CType(resources.GetObject("lblSheet.Image"), System.Drawing.Image)
    Me.lblSheet.ImageAlign = CType(resources.GetObject("lblSheet.ImageAlign"), System.Drawing.ContentAlignment)
    Me.lblSheet.ImageIndex = CType(resources.GetObject("lblSheet.ImageIndex"), Integer)
    Me.lblSheet.ImeMode = CType(resources.GetObject("lblSheet.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lblSheet.Location = CType(resources.GetObject("lblSheet.Location"), System.Drawing.Point)
    Me.lblSheet.Name = "lblSheet"
    Me.lblSheet.RightToLeft = CType(resources.GetObject("lblSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lblSheet.Size = CType(resources.GetObject("lblSheet.Size"), System.Drawing.Size)
    Me.lblSheet.TabIndex = CType(resources.GetObject("lblSheet.TabIndex"), Integer)
    Me.lblSheet.Text = resources.GetString("lblSheet.Text")
    Me.lblSheet.TextAlign = CType(resources.GetObject("lblSheet.TextAlign"), System.Drawing.ContentAlignment)
    Me.lblSheet.Visible = CType(resources.GetObject("lblSheet.Visible"), Boolean)
    '
    'cboSheet
    '
    Me.cboSheet.AccessibleDescription = resources.GetString("cboSheet.AccessibleDescription")
    Me.cboSheet.AccessibleName = resources.GetString("cboSheet.AccessibleName")
    Me.cboSheet.Anchor = CType(resources.GetObject("cboSheet.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.cboSheet.BackgroundImage = CType(resources.GetObject("cboSheet.BackgroundImage"), System.Drawing.Image)
    Me.cboSheet.Dock = CType(resources.GetObject("cboSheet.Dock"), System.Windows.Forms.DockStyle)
    Me.cboSheet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboSheet.Enabled = CType(resources.GetObject("cboSheet.Enabled"), Boolean)
    Me.cboSheet.Font = CType(resources.GetObject("cboSheet.Font"), System.Drawing.Font)
    Me.cboSheet.ImeMode = CType(resources.GetObject("cboSheet.ImeMode"), System.Windows.Forms.ImeMode)
    Me.cboSheet.IntegralHeight = CType(resources.GetObject("cboSheet.IntegralHeight"), Boolean)
    Me.cboSheet.ItemHeight = CType(resources.GetObject("cboSheet.ItemHeight"), Integer)
    Me.cboSheet.Location = CType(resources.GetObject("cboSheet.Location"), System.Drawing.Point)
    Me.cboSheet.MaxDropDownItems = CType(resources.GetObject("cboSheet.MaxDropDownItems"), Integer)
    Me.cboSheet.MaxLength = CType(resources.GetObject("cboSheet.MaxLength"), Integer)
    Me.cboSheet.Name = "cboSheet"
    Me.cboSheet.RightToLeft = CType(resources.GetObject("cboSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.cboSheet.Size = CType(resources.GetObject("cboSheet.Size"), System.Drawing.Size)
    Me.cboSheet.TabIndex = CType(resources.GetObject("cboSheet.TabIndex"), Integer)
    Me.cboSheet.Text = resources.GetString("cboSheet.Text")
    Me.cboSheet.Visible = CType(resources.GetObject("cboSheet.Visible"), Boolean)
    '
    'lblBook
    '
    Me.lblBook.AccessibleDescription = resources.GetString("lblBook.AccessibleDescription")
    Me.lblBook.AccessibleName = resources.GetString("lblBook.AccessibleName")
    Me.lblBook.Anchor = CType(resources.GetObject("lblBook.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lblBook.AutoSize = CType(resources.GetObject("lblBook.AutoSize"), Boolean)
    Me.lblBook.Dock = CType(resources.GetObject("lblBook.Dock"), System.Windows.Forms.DockStyle)
    Me.lblBook.Enabled = CType(resources.GetObject("lblBook.Enabled"), Boolean)
    Me.lblBook.Font = CType(resources.GetObject("lblBook.Font"), System.Drawing.Font)
    Me.lblBook.Image = CType(resources.GetObject("lblBook.Image"), System.Drawing.Image)
    Me.lblBook.ImageAlign = CType(resources.GetObject("lblBook.ImageAlign"), System.Drawing.ContentAlignment)
    Me.lblBook.ImageIndex = CType(resources.GetObject("lblBook.ImageIndex"), Integer)
    Me.lblBook.ImeMode = CType(resources.GetObject("lblBook.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lblBook.Location = CType(resources.GetObject("lblBook.Location"), System.Drawing.Point)
    Me.lblBook.Name = "lblBook"
    Me.lblBook.RightToLeft = CType(resources.GetObject("lblBook.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lblBook.Size = CType(resources.GetObject("lblBook.Size"), System.Drawing.Size)
    Me.lblBook.TabIndex = CType(resources.GetObject("lblBook.TabIndex"), Integer)
    Me.lblBook.Text = resources.GetString("lblBook.Text")
    Me.lblBook.TextAlign = CType(resources.GetObject("lblBook.TextAlign"), System.Drawing.ContentAlignment)
    Me.lblBook.Visible = CType(resources.GetObject("lblBook.Visible"), Boolean)
    '
    'cboBook
    '
    Me.cboBook.AccessibleDescription = resources.GetString("cboBook.AccessibleDescription")
    Me.cboBook.AccessibleName = resources.GetString("cboBook.AccessibleName")
    Me.cboBook.Anchor = CType(resources.GetObject("cboBook.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.cboBook.BackgroundImage = CType(resources.GetObject("cboBook.BackgroundImage"), System.Drawing.Image)
    Me.cboBook.Dock = CType(resources.GetObject("cboBook.Dock"), System.Windows.Forms.DockStyle)
    Me.cboBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboBook.Enabled = CType(resources.GetObject("cboBook.Enabled"), Boolean)
    Me.cboBook.Font = CType(resources.GetObject("cboBook.Font"), System.Drawing.Font)
    Me.cboBook.ImeMode = CType(resources.GetObject("cboBook.ImeMode"), System.Windows.Forms.ImeMode)
    Me.cboBook.IntegralHeight = CType(resources.GetObject("cboBook.IntegralHeight"), Boolean)
    Me.cboBook.ItemHeight = CType(resources.GetObject("cboBook.ItemHeight"), Integer)
    Me.cboBook.Location = CType(resources.GetObject("cboBook.Location"), System.Drawing.Point)
    Me.cboBook.MaxDropDownItems = CType(resources.GetObject("cboBook.MaxDropDownItems"), Integer)
    Me.cboBook.MaxLength = CType(resources.GetObject("cboBook.MaxLength"), Integer)
    Me.cboBook.Name = "cboBook"
    Me.cboBook.RightToLeft = CType(resources.GetObject("cboBook.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.cboBook.Size = CType(resources.GetObject("cboBook.Size"), System.Drawing.Size)
    Me.cboBook.TabIndex = CType(resources.GetObject("cboBook.TabIndex"), Integer)
    Me.cboBook.Text = resources.GetString("cboBook.Text")
    Me.cboBook.Visible = CType(resources.GetObject("cboBook.Visible"), Boolean)
    '
    'exbMerge
    '
    Me.exbMerge.AccessibleDescription = resources.GetString("exbMerge.AccessibleDescription")
    Me.exbMerge.AccessibleName = resources.GetString("exbMerge.AccessibleName")
    Me.exbMerge.Anchor = CType(resources.GetObject("exbMerge.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.exbMerge.Controls.Add(Me.UltraExplorerBarContainerControl3)
    Me.exbMerge.Controls.Add(Me.UltraExplorerBarContainerControl4)
    Me.exbMerge.Dock = CType(resources.GetObject("exbMerge.Dock"), System.Windows.Forms.DockStyle)
    Me.exbMerge.Enabled = CType(resources.GetObject("exbMerge.Enabled"), Boolean)
    Me.exbMerge.Font = CType(resources.GetObject("exbMerge.Font"), System.Drawing.Font)
    UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl3
    UltraExplorerBarGroup1.Key = "grpMergeByRow"
    UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
    UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
    UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl4
    UltraExplorerBarGroup2.Key = "grpMergeByColumns"
    UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
    UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
    Me.exbMerge.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
    Appearance1.BackColor = System.Drawing.SystemColors.Control
    Me.exbMerge.GroupSettings.AppearancesSmall.Appearance = Appearance1
    Me.exbMerge.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
    Me.exbMerge.ImeMode = CType(resources.GetObject("exbMerge.ImeMode"), System.Windows.Forms.ImeMode)
    Me.exbMerge.Location = CType(resources.GetObject("exbMerge.Location"), System.Drawing.Point)
    Me.exbMerge.Name = "exbMerge"
    Me.exbMerge.RightToLeft = CType(resources.GetObject("exbMerge.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.exbMerge.ShowDefaultContextMenu = False
    Me.exbMerge.Size = CType(resources.GetObject("exbMerge.Size"), System.Drawing.Size)
    Me.exbMerge.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
    Me.exbMerge.TabIndex = CType(resources.GetObject("exbMerge.TabIndex"), Integer)
    Me.exbMerge.Visible = CType(resources.GetObject("exbMerge.Visible"), Boolean)
    '
    'GroupBox2
    '
    Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
    Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
    Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
    Me.GroupBox2.Controls.Add(Me.lblSheet2)
    Me.GroupBox2.Controls.Add(Me.lblBook2)
    Me.GroupBox2.Controls.Add(Me.cboSheet2)
    Me.GroupBox2.Controls.Add(Me.cboBook2)
    Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
    Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
    Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
    Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
    Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
    Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
    Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
    '
    'lblSheet2
    '
    Me.lblSheet2.AccessibleDescription = resources.GetString("lblSheet2.AccessibleDescription")
    Me.lblSheet2.AccessibleName = resources.GetString("lblSheet2.AccessibleName")
    Me.lblSheet2.Anchor = CType(resources.GetObject("lblSheet2.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lblSheet2.AutoSize = CType(resources.GetObject("lblSheet2.AutoSize"), Boolean)
    Me.lblSheet2.Dock = CType(resources.GetObject("lblSheet2.Dock"), System.Windows.Forms.DockStyle)
    Me.lblSheet2.Enabled = CType(resources.GetObject("lblSheet2.Enabled"), Boolean)
    Me.lblSheet2.Font = CType(resources.GetObject("lblSheet2.Font"), System.Drawing.Font)
    Me.lblSheet2.Image = CType(resources.GetObject("lblSheet2.Image"), System.Drawing.Image)
    Me.lblSheet2.ImageAlign = CType(resources.GetObject("lblSheet2.ImageAlign"), System.Drawing.ContentAlignment)
    Me.lblSheet2.ImageIndex = CType(resources.GetObject("lblSheet2.ImageIndex"), Integer)
    Me.lblSheet2.ImeMode = CType(resources.GetObject("lblSheet2.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lblSheet2.Location = CType(resources.GetObject("lblSheet2.Location"), System.Drawing.Point)
    Me.lblSheet2.Name = "lblSheet2"
    Me.lblSheet2.RightToLeft = CType(resources.GetObject("lblSheet2.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lblSheet2.Size = CType(resources.GetObject("lblSheet2.Size"), System.Drawing.Size)
    Me.lblSheet2.TabIndex = CType(resources.GetObject("lblSheet2.TabIndex"), Integer)
    Me.lblSheet2.Text = resources.GetString("lblSheet2.Text")
    Me.lblSheet2.TextAlign = CType(resources.GetObject("lblSheet2.TextAlign"), System.Drawing.ContentAlignment)
    Me.lblSheet2.Visible = CType(resources.GetObject("lblSheet2.Visible"), Boolean)
    '
    'lblBook2
    '
    Me.lblBook2.AccessibleDescription = resources.GetString("lblBook2.AccessibleDescription")
    Me.lblBook2.AccessibleName = resources.GetString("lblBook2.AccessibleName")
    Me.lblBook2.Anchor = CType(resources.GetObject("lblBook2.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.lblBook2.AutoSize = CType(resources.GetObject("lblBook2.AutoSize"), Boolean)
    Me.lblBook2.Dock = CType(resources.GetObject("lblBook2.Dock"), System.Windows.Forms.DockStyle)
    Me.lblBook2.Enabled = CType(resources.GetObject("lblBook2.Enabled"), Boolean)
    Me.lblBook2.Font = CType(resources.GetObject("lblBook2.Font"), System.Drawing.Font)
    Me.lblBook2.Image = CType(resources.GetObject("lblBook2.Image"), System.Drawing.Image)
    Me.lblBook2.ImageAlign = CType(resources.GetObject("lblBook2.ImageAlign"), System.Drawing.ContentAlignment)
    Me.lblBook2.ImageIndex = CType(resources.GetObject("lblBook2.ImageIndex"), Integer)
    Me.lblBook2.ImeMode = CType(resources.GetObject("lblBook2.ImeMode"), System.Windows.Forms.ImeMode)
    Me.lblBook2.Location = CType(resources.GetObject("lblBook2.Location"), System.Drawing.Point)
    Me.lblBook2.Name = "lblBook2"
    Me.lblBook2.RightToLeft = CType(resources.GetObject("lblBook2.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.lblBook2.Size = CType(resources.GetObject("lblBook2.Size"), System.Drawing.Size)
    Me.lblBook2.TabIndex = CType(resources.GetObject("lblBook2.TabIndex"), Integer)
    Me.lblBook2.Text = resources.GetString("lblBook2.Text")
    Me.lblBook2.TextAlign = CType(resources.GetObject("lblBook2.TextAlign"), System.Drawing.ContentAlignment)
    Me.lblBook2.Visible = CType(resources.GetObject("lblBook2.Visible"), Boolean)
    '
    'cboSheet2
    '
    Me.cboSheet2.AccessibleDescription = resources.GetString("cboSheet2.AccessibleDescription")
    Me.cboSheet2.AccessibleName = resources.GetString("cboSheet2.AccessibleName")
    Me.cboSheet2.Anchor = CType(resources.GetObject("cboSheet2.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.cboSheet2.BackgroundImage = CType(resources.GetObject("cboSheet2.BackgroundImage"), System.Drawing.Image)
    Me.cboSheet2.Dock = CType(resources.GetObject("cboSheet2.Dock"), System.Windows.Forms.DockStyle)
    Me.cboSheet2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboSheet2.Enabled = CType(resources.GetObject("cboSheet2.Enabled"), Boolean)
    Me.cboSheet2.Font = CType(resources.GetObject("cboSheet2.Font"), System.Drawing.Font)
    Me.cboSheet2.ImeMode = CType(resources.GetObject("cboSheet2.ImeMode"), System.Windows.Forms.ImeMode)
    Me.cboSheet2.IntegralHeight = CType(resources.GetObject("cboSheet2.IntegralHeight"), Boolean)
    Me.cboSheet2.ItemHeight = CType(resources.GetObject("cboSheet2.ItemHeight"), Integer)
    Me.cboSheet2.Location = CType(resources.GetObject("cboSheet2.Location"), System.Drawing.Point)
    Me.cboSheet2.MaxDropDownItems = CType(resources.GetObject("cboSheet2.MaxDropDownItems"), Integer)
    Me.cboSheet2.MaxLength = CType(resources.GetObject("cboSheet2.MaxLength"), Integer)
    Me.cboSheet2.Name = "cboSheet2"
    Me.cboSheet2.RightToLeft = CType(resources.GetObject("cboSheet2.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.cboSheet2.Size = CType(resources.GetObject("cboSheet2.Size"), System.Drawing.Size)
    Me.cboSheet2.TabIndex = CType(resources.GetObject("cboSheet2.TabIndex"), Integer)
    Me.cboSheet2.Text = resources.GetString("cboSheet2.Text")
    Me.cboSheet2.Visible = CType(resources.GetObject("cboSheet2.Visible"), Boolean)
    '
    'cboBook2
    '
    Me.cboBook2.AccessibleDescription = resources.GetString("cboBook2.AccessibleDescription")
    Me.cboBook2.AccessibleName = resources.GetString("cboBook2.AccessibleName")
    Me.cboBook2.Anchor = CType(resources.GetObject("cboBook2.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.cboBook2.BackgroundImage = CType(resources.GetObject("cboBook2.BackgroundImage"), System.Drawing.Image)
    Me.cboBook2.Dock = CType(resources.GetObject("cboBook2.Dock"), System.Windows.Forms.DockStyle)
    Me.cboBook2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboBook2.Enabled = CType(resources.GetObject("cboBook2.Enabled"), Boolean)
    Me.cboBook2.Font = CType(resources.GetObject("cboBook2.Font"), System.Drawing.Font)
    Me.cboBook2.ImeMode = CType(resources.GetObject("cboBook2.ImeMode"), System.Windows.Forms.ImeMode)
    Me.cboBook2.IntegralHeight = CType(resources.GetObject("cboBook2.IntegralHeight"), Boolean)
    Me.cboBook2.ItemHeight = CType(resources.GetObject("cboBook2.ItemHeight"), Integer)
    Me.cboBook2.Location = CType(resources.GetObject("cboBook2.Location"), System.Drawing.Point)
    Me.cboBook2.MaxDropDownItems = CType(resources.GetObject("cboBook2.MaxDropDownItems"), Integer)
    Me.cboBook2.MaxLength = CType(resources.GetObject("cboBook2.MaxLength"), Integer)
    Me.cboBook2.Name = "cboBook2"
    Me.cboBook2.RightToLeft = CType(resources.GetObject("cboBook2.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.cboBook2.Size = CType(resources.GetObject("cboBook2.Size"), System.Drawing.Size)
    Me.cboBook2.TabIndex = CType(resources.GetObject("cboBook2.TabIndex"), Integer)
    Me.cboBook2.Text = resources.GetString("cboBook2.Text")
    Me.cboBook2.Visible = CType(resources.GetObject("cboBook2.Visible"), Boolean)
    '
    'frmSheetMerge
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
    Me.Controls.Add(Me.GroupBox2)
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
    Me.Name = "frmSheetMerge"
    Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.ShowInTaskbar = False
    Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
    Me.Text = resources.GetString("$this.Text")
    Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
    Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.grpDestination.ResumeLayout(False)
    CType(Me.exbMerge, System.ComponentModel.ISupportInitialize).EndInit()
    Me.exbMerge.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
	
#End Region 
End Class
