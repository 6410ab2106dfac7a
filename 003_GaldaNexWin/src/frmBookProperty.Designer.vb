Partial Public Class frmBookProperty
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBookProperty))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpGeneral = New System.Windows.Forms.TabPage
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.chkAllowDragDrop = New System.Windows.Forms.CheckBox
        Me.chkAllowDragFill = New System.Windows.Forms.CheckBox
        Me.chkAllowUserFormulas = New System.Windows.Forms.CheckBox
        Me.chkAutoClipboard = New System.Windows.Forms.CheckBox
        Me.tbpEdit = New System.Windows.Forms.TabPage
        Me.grpEnterAction = New System.Windows.Forms.GroupBox
        Me.cboEnterAction = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkAllowEditOverflow = New System.Windows.Forms.CheckBox
        Me.chkEditModePermanent = New System.Windows.Forms.CheckBox
        Me.chkEditModeReplace = New System.Windows.Forms.CheckBox
        Me.chkMoveActiveOnFocus = New System.Windows.Forms.CheckBox
        Me.tbpSplitBox = New System.Windows.Forms.TabPage
        Me.grpColumnSplitBox = New System.Windows.Forms.GroupBox
        Me.lblColumnSplitBoxAlignment = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.lblColumnSplitBoxPolicy = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdbColumnSplitBoxPolicyAlways = New System.Windows.Forms.RadioButton
        Me.rdbColumnSplitBoxPolicyNever = New System.Windows.Forms.RadioButton
        Me.rdbColumnSplitBoxPolicyAsNeeded = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdbColumnSplitBoxAlignmentLeading = New System.Windows.Forms.RadioButton
        Me.rdbColumnSplitBoxAlignmentTrailing = New System.Windows.Forms.RadioButton
        Me.grpRowSplitBox = New System.Windows.Forms.GroupBox
        Me.lblRowSplitBoxAlignment = New System.Windows.Forms.Label
        Me.lblRowSplitBoxPolicy = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rdbRowSplitBoxAlignmentLeading = New System.Windows.Forms.RadioButton
        Me.rdbRowSplitBoxAlignmentTrailing = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rdbRowSplitBoxPolicyAlways = New System.Windows.Forms.RadioButton
        Me.rdbRowSplitBoxPolicyNever = New System.Windows.Forms.RadioButton
        Me.rdbRowSplitBoxPolicyAsNeeded = New System.Windows.Forms.RadioButton
        Me.tbpScrollBars = New System.Windows.Forms.TabPage
        Me.grpScrollBarDisplay = New System.Windows.Forms.GroupBox
        Me.cboHorizontalScrollBarPolicy = New System.Windows.Forms.ComboBox
        Me.lblHorizontalScrollBar = New System.Windows.Forms.Label
        Me.cboVerticalScrollBarPolicy = New System.Windows.Forms.ComboBox
        Me.lblVerticalScrollBar = New System.Windows.Forms.Label
        Me.grpSetting2 = New System.Windows.Forms.GroupBox
        Me.chkScrollBarMaxAlign = New System.Windows.Forms.CheckBox
        Me.chkScrollBarShowMax = New System.Windows.Forms.CheckBox
        Me.grpScrollBoxTracking = New System.Windows.Forms.GroupBox
        Me.chkHorizontalScrollBarTrackPolicy = New System.Windows.Forms.CheckBox
        Me.chkVerticalScrollBarTrackPolicy = New System.Windows.Forms.CheckBox
        Me.grpScrollTipDisplay = New System.Windows.Forms.GroupBox
        Me.chkHorizontalScrollTipPolicy = New System.Windows.Forms.CheckBox
        Me.chkVerticalScrollTipPolicy = New System.Windows.Forms.CheckBox
        Me.tbpView = New System.Windows.Forms.TabPage
        Me.grpComment = New System.Windows.Forms.GroupBox
        Me.rdbCommentNone = New System.Windows.Forms.RadioButton
        Me.rdbCommentIndcator = New System.Windows.Forms.RadioButton
        Me.rdbCommentFocus = New System.Windows.Forms.RadioButton
        Me.grpSetting3 = New System.Windows.Forms.GroupBox
        Me.chkAllowCellOverflow = New System.Windows.Forms.CheckBox
        Me.chkRetainSelectionBlock = New System.Windows.Forms.CheckBox
        Me.chkAllowUserZoom = New System.Windows.Forms.CheckBox
        Me.grpCellButtonDisplayAlways = New System.Windows.Forms.GroupBox
        Me.rdbCellButtonDisplayAlways = New System.Windows.Forms.RadioButton
        Me.rdbCellButtonDisplayCurrentCell = New System.Windows.Forms.RadioButton
        Me.rdbCellButtonDisplayCurrentColomn = New System.Windows.Forms.RadioButton
        Me.tbpTabStrip = New System.Windows.Forms.TabPage
        Me.grpTabStripButtonPolicyAlways = New System.Windows.Forms.GroupBox
        Me.rdbTabStripButtonPolicyAlways = New System.Windows.Forms.RadioButton
        Me.rdbTabStripButtonPolicyNever = New System.Windows.Forms.RadioButton
        Me.rdbTabStripButtonPolicyAsNeeded = New System.Windows.Forms.RadioButton
        Me.txtTabStripRatio = New System.Windows.Forms.TextBox
        Me.lblSheetTabPercentage = New System.Windows.Forms.Label
        Me.vspTabStripRatio = New System.Windows.Forms.VScrollBar
        Me.chkSheetTabEditable = New System.Windows.Forms.CheckBox
        Me.tabOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.tbpEdit.SuspendLayout()
        Me.grpEnterAction.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tbpSplitBox.SuspendLayout()
        Me.grpColumnSplitBox.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpRowSplitBox.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tbpScrollBars.SuspendLayout()
        Me.grpScrollBarDisplay.SuspendLayout()
        Me.grpSetting2.SuspendLayout()
        Me.grpScrollBoxTracking.SuspendLayout()
        Me.grpScrollTipDisplay.SuspendLayout()
        Me.tbpView.SuspendLayout()
        Me.grpComment.SuspendLayout()
        Me.grpSetting3.SuspendLayout()
        Me.grpCellButtonDisplayAlways.SuspendLayout()
        Me.tbpTabStrip.SuspendLayout()
        Me.grpTabStripButtonPolicyAlways.SuspendLayout()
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
        'tabOptions
        '
        Me.tabOptions.AccessibleDescription = resources.GetString("tabOptions.AccessibleDescription")
        Me.tabOptions.AccessibleName = resources.GetString("tabOptions.AccessibleName")
        Me.tabOptions.Alignment = CType(resources.GetObject("tabOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOptions.Anchor = CType(resources.GetObject("tabOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Appearance = CType(resources.GetObject("tabOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOptions.BackgroundImage = CType(resources.GetObject("tabOptions.BackgroundImage"), System.Drawing.Image)
        Me.tabOptions.Controls.Add(Me.tbpGeneral)
        Me.tabOptions.Controls.Add(Me.tbpEdit)
        Me.tabOptions.Controls.Add(Me.tbpSplitBox)
        Me.tabOptions.Controls.Add(Me.tbpScrollBars)
        Me.tabOptions.Controls.Add(Me.tbpView)
        Me.tabOptions.Controls.Add(Me.tbpTabStrip)
        Me.tabOptions.Dock = CType(resources.GetObject("tabOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.tabOptions.Enabled = CType(resources.GetObject("tabOptions.Enabled"), Boolean)
        Me.tabOptions.Font = CType(resources.GetObject("tabOptions.Font"), System.Drawing.Font)
        Me.tabOptions.ImeMode = CType(resources.GetObject("tabOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabOptions.ItemSize = CType(resources.GetObject("tabOptions.ItemSize"), System.Drawing.Size)
        Me.tabOptions.Location = CType(resources.GetObject("tabOptions.Location"), System.Drawing.Point)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Padding = CType(resources.GetObject("tabOptions.Padding"), System.Drawing.Point)
        Me.tabOptions.RightToLeft = CType(resources.GetObject("tabOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.ShowToolTips = CType(resources.GetObject("tabOptions.ShowToolTips"), Boolean)
        Me.tabOptions.Size = CType(resources.GetObject("tabOptions.Size"), System.Drawing.Size)
        Me.tabOptions.TabIndex = CType(resources.GetObject("tabOptions.TabIndex"), Integer)
        Me.tabOptions.Text = resources.GetString("tabOptions.Text")
        Me.tabOptions.Visible = CType(resources.GetObject("tabOptions.Visible"), Boolean)
        '
        'tbpGeneral
        '
        Me.tbpGeneral.AccessibleDescription = resources.GetString("tbpGeneral.AccessibleDescription")
        Me.tbpGeneral.AccessibleName = resources.GetString("tbpGeneral.AccessibleName")
        Me.tbpGeneral.Anchor = CType(resources.GetObject("tbpGeneral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpGeneral.AutoScroll = CType(resources.GetObject("tbpGeneral.AutoScroll"), Boolean)
        Me.tbpGeneral.AutoScrollMargin = CType(resources.GetObject("tbpGeneral.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpGeneral.AutoScrollMinSize = CType(resources.GetObject("tbpGeneral.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpGeneral.BackgroundImage = CType(resources.GetObject("tbpGeneral.BackgroundImage"), System.Drawing.Image)
        Me.tbpGeneral.Controls.Add(Me.grpSetting)
        Me.tbpGeneral.Dock = CType(resources.GetObject("tbpGeneral.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpGeneral.Enabled = CType(resources.GetObject("tbpGeneral.Enabled"), Boolean)
        Me.tbpGeneral.Font = CType(resources.GetObject("tbpGeneral.Font"), System.Drawing.Font)
        Me.tbpGeneral.ImageIndex = CType(resources.GetObject("tbpGeneral.ImageIndex"), Integer)
        Me.tbpGeneral.ImeMode = CType(resources.GetObject("tbpGeneral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpGeneral.Location = CType(resources.GetObject("tbpGeneral.Location"), System.Drawing.Point)
        Me.tbpGeneral.Name = "tbpGeneral"
        Me.tbpGeneral.RightToLeft = CType(resources.GetObject("tbpGeneral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpGeneral.Size = CType(resources.GetObject("tbpGeneral.Size"), System.Drawing.Size)
        Me.tbpGeneral.TabIndex = CType(resources.GetObject("tbpGeneral.TabIndex"), Integer)
        Me.tbpGeneral.Text = resources.GetString("tbpGeneral.Text")
        Me.tbpGeneral.ToolTipText = resources.GetString("tbpGeneral.ToolTipText")
        Me.tbpGeneral.Visible = CType(resources.GetObject("tbpGeneral.Visible"), Boolean)
        '
        'grpSetting
        '
        Me.grpSetting.AccessibleDescription = resources.GetString("grpSetting.AccessibleDescription")
        Me.grpSetting.AccessibleName = resources.GetString("grpSetting.AccessibleName")
        Me.grpSetting.Anchor = CType(resources.GetObject("grpSetting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.BackgroundImage = CType(resources.GetObject("grpSetting.BackgroundImage"), System.Drawing.Image)
        Me.grpSetting.Controls.Add(Me.chkAllowDragDrop)
        Me.grpSetting.Controls.Add(Me.chkAllowDragFill)
        Me.grpSetting.Controls.Add(Me.chkAllowUserFormulas)
        Me.grpSetting.Controls.Add(Me.chkAutoClipboard)
        Me.grpSetting.Dock = CType(resources.GetObject("grpSetting.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSetting.Enabled = CType(resources.GetObject("grpSetting.Enabled"), Boolean)
        Me.grpSetting.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSetting.Font = CType(resources.GetObject("grpSetting.Font"), System.Drawing.Font)
        Me.grpSetting.ImeMode = CType(resources.GetObject("grpSetting.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSetting.Location = CType(resources.GetObject("grpSetting.Location"), System.Drawing.Point)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.RightToLeft = CType(resources.GetObject("grpSetting.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSetting.Size = CType(resources.GetObject("grpSetting.Size"), System.Drawing.Size)
        Me.grpSetting.TabIndex = CType(resources.GetObject("grpSetting.TabIndex"), Integer)
        Me.grpSetting.TabStop = False
        Me.grpSetting.Text = resources.GetString("grpSetting.Text")
        Me.grpSetting.Visible = CType(resources.GetObject("grpSetting.Visible"), Boolean)
        '
        'chkAllowDragDrop
        '
        Me.chkAllowDragDrop.AccessibleDescription = resources.GetString("chkAllowDragDrop.AccessibleDescription")
        Me.chkAllowDragDrop.AccessibleName = resources.GetString("chkAllowDragDrop.AccessibleName")
        Me.chkAllowDragDrop.Anchor = CType(resources.GetObject("chkAllowDragDrop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAllowDragDrop.Appearance = CType(resources.GetObject("chkAllowDragDrop.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAllowDragDrop.BackgroundImage = CType(resources.GetObject("chkAllowDragDrop.BackgroundImage"), System.Drawing.Image)
        Me.chkAllowDragDrop.CheckAlign = CType(resources.GetObject("chkAllowDragDrop.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowDragDrop.Dock = CType(resources.GetObject("chkAllowDragDrop.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAllowDragDrop.Enabled = CType(resources.GetObject("chkAllowDragDrop.Enabled"), Boolean)
        Me.chkAllowDragDrop.FlatStyle = CType(resources.GetObject("chkAllowDragDrop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAllowDragDrop.Font = CType(resources.GetObject("chkAllowDragDrop.Font"), System.Drawing.Font)
        Me.chkAllowDragDrop.Image = CType(resources.GetObject("chkAllowDragDrop.Image"), System.Drawing.Image)
        Me.chkAllowDragDrop.ImageAlign = CType(resources.GetObject("chkAllowDragDrop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowDragDrop.ImageIndex = CType(resources.GetObject("chkAllowDragDrop.ImageIndex"), Integer)
        Me.chkAllowDragDrop.ImeMode = CType(resources.GetObject("chkAllowDragDrop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAllowDragDrop.Location = CType(resources.GetObject("chkAllowDragDrop.Location"), System.Drawing.Point)
        Me.chkAllowDragDrop.Name = "chkAllowDragDrop"
        Me.chkAllowDragDrop.RightToLeft = CType(resources.GetObject("chkAllowDragDrop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAllowDragDrop.Size = CType(resources.GetObject("chkAllowDragDrop.Size"), System.Drawing.Size)
        Me.chkAllowDragDrop.TabIndex = CType(resources.GetObject("chkAllowDragDrop.TabIndex"), Integer)
        Me.chkAllowDragDrop.Text = resources.GetString("chkAllowDragDrop.Text")
        Me.chkAllowDragDrop.TextAlign = CType(resources.GetObject("chkAllowDragDrop.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowDragDrop.Visible = CType(resources.GetObject("chkAllowDragDrop.Visible"), Boolean)
        '
        'chkAllowDragFill
        '
        Me.chkAllowDragFill.AccessibleDescription = resources.GetString("chkAllowDragFill.AccessibleDescription")
        Me.chkAllowDragFill.AccessibleName = resources.GetString("chkAllowDragFill.AccessibleName")
        Me.chkAllowDragFill.Anchor = CType(resources.GetObject("chkAllowDragFill.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAllowDragFill.Appearance = CType(resources.GetObject("chkAllowDragFill.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAllowDragFill.BackgroundImage = CType(resources.GetObject("chkAllowDragFill.BackgroundImage"), System.Drawing.Image)
        Me.chkAllowDragFill.CheckAlign = CType(resources.GetObject("chkAllowDragFill.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowDragFill.Dock = CType(resources.GetObject("chkAllowDragFill.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAllowDragFill.Enabled = CType(resources.GetObject("chkAllowDragFill.Enabled"), Boolean)
        Me.chkAllowDragFill.FlatStyle = CType(resources.GetObject("chkAllowDragFill.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAllowDragFill.Font = CType(resources.GetObject("chkAllowDragFill.Font"), System.Drawing.Font)
        Me.chkAllowDragFill.Image = CType(resources.GetObject("chkAllowDragFill.Image"), System.Drawing.Image)
        Me.chkAllowDragFill.ImageAlign = CType(resources.GetObject("chkAllowDragFill.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowDragFill.ImageIndex = CType(resources.GetObject("chkAllowDragFill.ImageIndex"), Integer)
        Me.chkAllowDragFill.ImeMode = CType(resources.GetObject("chkAllowDragFill.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAllowDragFill.Location = CType(resources.GetObject("chkAllowDragFill.Location"), System.Drawing.Point)
        Me.chkAllowDragFill.Name = "chkAllowDragFill"
        Me.chkAllowDragFill.RightToLeft = CType(resources.GetObject("chkAllowDragFill.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAllowDragFill.Size = CType(resources.GetObject("chkAllowDragFill.Size"), System.Drawing.Size)
        Me.chkAllowDragFill.TabIndex = CType(resources.GetObject("chkAllowDragFill.TabIndex"), Integer)
        Me.chkAllowDragFill.Text = resources.GetString("chkAllowDragFill.Text")
        Me.chkAllowDragFill.TextAlign = CType(resources.GetObject("chkAllowDragFill.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowDragFill.Visible = CType(resources.GetObject("chkAllowDragFill.Visible"), Boolean)
        '
        'chkAllowUserFormulas
        '
        Me.chkAllowUserFormulas.AccessibleDescription = resources.GetString("chkAllowUserFormulas.AccessibleDescription")
        Me.chkAllowUserFormulas.AccessibleName = resources.GetString("chkAllowUserFormulas.AccessibleName")
        Me.chkAllowUserFormulas.Anchor = CType(resources.GetObject("chkAllowUserFormulas.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAllowUserFormulas.Appearance = CType(resources.GetObject("chkAllowUserFormulas.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAllowUserFormulas.BackgroundImage = CType(resources.GetObject("chkAllowUserFormulas.BackgroundImage"), System.Drawing.Image)
        Me.chkAllowUserFormulas.CheckAlign = CType(resources.GetObject("chkAllowUserFormulas.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowUserFormulas.Dock = CType(resources.GetObject("chkAllowUserFormulas.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAllowUserFormulas.Enabled = CType(resources.GetObject("chkAllowUserFormulas.Enabled"), Boolean)
        Me.chkAllowUserFormulas.FlatStyle = CType(resources.GetObject("chkAllowUserFormulas.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAllowUserFormulas.Font = CType(resources.GetObject("chkAllowUserFormulas.Font"), System.Drawing.Font)
        Me.chkAllowUserFormulas.Image = CType(resources.GetObject("chkAllowUserFormulas.Image"), System.Drawing.Image)
        Me.chkAllowUserFormulas.ImageAlign = CType(resources.GetObject("chkAllowUserFormulas.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowUserFormulas.ImageIndex = CType(resources.GetObject("chkAllowUserFormulas.ImageIndex"), Integer)
        Me.chkAllowUserFormulas.ImeMode = CType(resources.GetObject("chkAllowUserFormulas.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAllowUserFormulas.Location = CType(resources.GetObject("chkAllowUserFormulas.Location"), System.Drawing.Point)
        Me.chkAllowUserFormulas.Name = "chkAllowUserFormulas"
        Me.chkAllowUserFormulas.RightToLeft = CType(resources.GetObject("chkAllowUserFormulas.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAllowUserFormulas.Size = CType(resources.GetObject("chkAllowUserFormulas.Size"), System.Drawing.Size)
        Me.chkAllowUserFormulas.TabIndex = CType(resources.GetObject("chkAllowUserFormulas.TabIndex"), Integer)
        Me.chkAllowUserFormulas.Text = resources.GetString("chkAllowUserFormulas.Text")
        Me.chkAllowUserFormulas.TextAlign = CType(resources.GetObject("chkAllowUserFormulas.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowUserFormulas.Visible = CType(resources.GetObject("chkAllowUserFormulas.Visible"), Boolean)
        '
        'chkAutoClipboard
        '
        Me.chkAutoClipboard.AccessibleDescription = resources.GetString("chkAutoClipboard.AccessibleDescription")
        Me.chkAutoClipboard.AccessibleName = resources.GetString("chkAutoClipboard.AccessibleName")
        Me.chkAutoClipboard.Anchor = CType(resources.GetObject("chkAutoClipboard.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAutoClipboard.Appearance = CType(resources.GetObject("chkAutoClipboard.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAutoClipboard.BackgroundImage = CType(resources.GetObject("chkAutoClipboard.BackgroundImage"), System.Drawing.Image)
        Me.chkAutoClipboard.CheckAlign = CType(resources.GetObject("chkAutoClipboard.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoClipboard.Dock = CType(resources.GetObject("chkAutoClipboard.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAutoClipboard.Enabled = CType(resources.GetObject("chkAutoClipboard.Enabled"), Boolean)
        Me.chkAutoClipboard.FlatStyle = CType(resources.GetObject("chkAutoClipboard.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAutoClipboard.Font = CType(resources.GetObject("chkAutoClipboard.Font"), System.Drawing.Font)
        Me.chkAutoClipboard.Image = CType(resources.GetObject("chkAutoClipboard.Image"), System.Drawing.Image)
        Me.chkAutoClipboard.ImageAlign = CType(resources.GetObject("chkAutoClipboard.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoClipboard.ImageIndex = CType(resources.GetObject("chkAutoClipboard.ImageIndex"), Integer)
        Me.chkAutoClipboard.ImeMode = CType(resources.GetObject("chkAutoClipboard.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAutoClipboard.Location = CType(resources.GetObject("chkAutoClipboard.Location"), System.Drawing.Point)
        Me.chkAutoClipboard.Name = "chkAutoClipboard"
        Me.chkAutoClipboard.RightToLeft = CType(resources.GetObject("chkAutoClipboard.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAutoClipboard.Size = CType(resources.GetObject("chkAutoClipboard.Size"), System.Drawing.Size)
        Me.chkAutoClipboard.TabIndex = CType(resources.GetObject("chkAutoClipboard.TabIndex"), Integer)
        Me.chkAutoClipboard.Text = resources.GetString("chkAutoClipboard.Text")
        Me.chkAutoClipboard.TextAlign = CType(resources.GetObject("chkAutoClipboard.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoClipboard.Visible = CType(resources.GetObject("chkAutoClipboard.Visible"), Boolean)
        '
        'tbpEdit
        '
        Me.tbpEdit.AccessibleDescription = resources.GetString("tbpEdit.AccessibleDescription")
        Me.tbpEdit.AccessibleName = resources.GetString("tbpEdit.AccessibleName")
        Me.tbpEdit.Anchor = CType(resources.GetObject("tbpEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpEdit.AutoScroll = CType(resources.GetObject("tbpEdit.AutoScroll"), Boolean)
        Me.tbpEdit.AutoScrollMargin = CType(resources.GetObject("tbpEdit.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpEdit.AutoScrollMinSize = CType(resources.GetObject("tbpEdit.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpEdit.BackgroundImage = CType(resources.GetObject("tbpEdit.BackgroundImage"), System.Drawing.Image)
        Me.tbpEdit.Controls.Add(Me.grpEnterAction)
        Me.tbpEdit.Controls.Add(Me.GroupBox3)
        Me.tbpEdit.Dock = CType(resources.GetObject("tbpEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpEdit.Enabled = CType(resources.GetObject("tbpEdit.Enabled"), Boolean)
        Me.tbpEdit.Font = CType(resources.GetObject("tbpEdit.Font"), System.Drawing.Font)
        Me.tbpEdit.ImageIndex = CType(resources.GetObject("tbpEdit.ImageIndex"), Integer)
        Me.tbpEdit.ImeMode = CType(resources.GetObject("tbpEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpEdit.Location = CType(resources.GetObject("tbpEdit.Location"), System.Drawing.Point)
        Me.tbpEdit.Name = "tbpEdit"
        Me.tbpEdit.RightToLeft = CType(resources.GetObject("tbpEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpEdit.Size = CType(resources.GetObject("tbpEdit.Size"), System.Drawing.Size)
        Me.tbpEdit.TabIndex = CType(resources.GetObject("tbpEdit.TabIndex"), Integer)
        Me.tbpEdit.Text = resources.GetString("tbpEdit.Text")
        Me.tbpEdit.ToolTipText = resources.GetString("tbpEdit.ToolTipText")
        Me.tbpEdit.Visible = CType(resources.GetObject("tbpEdit.Visible"), Boolean)
        '
        'grpEnterAction
        '
        Me.grpEnterAction.AccessibleDescription = resources.GetString("grpEnterAction.AccessibleDescription")
        Me.grpEnterAction.AccessibleName = resources.GetString("grpEnterAction.AccessibleName")
        Me.grpEnterAction.Anchor = CType(resources.GetObject("grpEnterAction.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpEnterAction.BackgroundImage = CType(resources.GetObject("grpEnterAction.BackgroundImage"), System.Drawing.Image)
        Me.grpEnterAction.Controls.Add(Me.cboEnterAction)
        Me.grpEnterAction.Dock = CType(resources.GetObject("grpEnterAction.Dock"), System.Windows.Forms.DockStyle)
        Me.grpEnterAction.Enabled = CType(resources.GetObject("grpEnterAction.Enabled"), Boolean)
        Me.grpEnterAction.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterAction.Font = CType(resources.GetObject("grpEnterAction.Font"), System.Drawing.Font)
        Me.grpEnterAction.ImeMode = CType(resources.GetObject("grpEnterAction.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpEnterAction.Location = CType(resources.GetObject("grpEnterAction.Location"), System.Drawing.Point)
        Me.grpEnterAction.Name = "grpEnterAction"
        Me.grpEnterAction.RightToLeft = CType(resources.GetObject("grpEnterAction.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpEnterAction.Size = CType(resources.GetObject("grpEnterAction.Size"), System.Drawing.Size)
        Me.grpEnterAction.TabIndex = CType(resources.GetObject("grpEnterAction.TabIndex"), Integer)
        Me.grpEnterAction.TabStop = False
        Me.grpEnterAction.Text = resources.GetString("grpEnterAction.Text")
        Me.grpEnterAction.Visible = CType(resources.GetObject("grpEnterAction.Visible"), Boolean)
        '
        'cboEnterAction
        '
        Me.cboEnterAction.AccessibleDescription = resources.GetString("cboEnterAction.AccessibleDescription")
        Me.cboEnterAction.AccessibleName = resources.GetString("cboEnterAction.AccessibleName")
        Me.cboEnterAction.Anchor = CType(resources.GetObject("cboEnterAction.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboEnterAction.BackgroundImage = CType(resources.GetObject("cboEnterAction.BackgroundImage"), System.Drawing.Image)
        Me.cboEnterAction.Dock = CType(resources.GetObject("cboEnterAction.Dock"), System.Windows.Forms.DockStyle)
        Me.cboEnterAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEnterAction.Enabled = CType(resources.GetObject("cboEnterAction.Enabled"), Boolean)
        Me.cboEnterAction.Font = CType(resources.GetObject("cboEnterAction.Font"), System.Drawing.Font)
        Me.cboEnterAction.ImeMode = CType(resources.GetObject("cboEnterAction.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboEnterAction.IntegralHeight = CType(resources.GetObject("cboEnterAction.IntegralHeight"), Boolean)
        Me.cboEnterAction.ItemHeight = CType(resources.GetObject("cboEnterAction.ItemHeight"), Integer)
        Me.cboEnterAction.Location = CType(resources.GetObject("cboEnterAction.Location"), System.Drawing.Point)
        Me.cboEnterAction.MaxDropDownItems = CType(resources.GetObject("cboEnterAction.MaxDropDownItems"), Integer)
        Me.cboEnterAction.MaxLength = CType(resources.GetObject("cboEnterAction.MaxLength"), Integer)
        Me.cboEnterAction.Name = "cboEnterAction"
        Me.cboEnterAction.RightToLeft = CType(resources.GetObject("cboEnterAction.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboEnterAction.Size = CType(resources.GetObject("cboEnterAction.Size"), System.Drawing.Size)
        Me.cboEnterAction.TabIndex = CType(resources.GetObject("cboEnterAction.TabIndex"), Integer)
        Me.cboEnterAction.Text = resources.GetString("cboEnterAction.Text")
        Me.cboEnterAction.Visible = CType(resources.GetObject("cboEnterAction.Visible"), Boolean)
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Controls.Add(Me.chkAllowEditOverflow)
        Me.GroupBox3.Controls.Add(Me.chkEditModePermanent)
        Me.GroupBox3.Controls.Add(Me.chkEditModeReplace)
        Me.GroupBox3.Controls.Add(Me.chkMoveActiveOnFocus)
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
        '
        'chkAllowEditOverflow
        '
        Me.chkAllowEditOverflow.AccessibleDescription = resources.GetString("chkAllowEditOverflow.AccessibleDescription")
        Me.chkAllowEditOverflow.AccessibleName = resources.GetString("chkAllowEditOverflow.AccessibleName")
        Me.chkAllowEditOverflow.Anchor = CType(resources.GetObject("chkAllowEditOverflow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAllowEditOverflow.Appearance = CType(resources.GetObject("chkAllowEditOverflow.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAllowEditOverflow.BackgroundImage = CType(resources.GetObject("chkAllowEditOverflow.BackgroundImage"), System.Drawing.Image)
        Me.chkAllowEditOverflow.CheckAlign = CType(resources.GetObject("chkAllowEditOverflow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowEditOverflow.Dock = CType(resources.GetObject("chkAllowEditOverflow.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAllowEditOverflow.Enabled = CType(resources.GetObject("chkAllowEditOverflow.Enabled"), Boolean)
        Me.chkAllowEditOverflow.FlatStyle = CType(resources.GetObject("chkAllowEditOverflow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAllowEditOverflow.Font = CType(resources.GetObject("chkAllowEditOverflow.Font"), System.Drawing.Font)
        Me.chkAllowEditOverflow.Image = CType(resources.GetObject("chkAllowEditOverflow.Image"), System.Drawing.Image)
        Me.chkAllowEditOverflow.ImageAlign = CType(resources.GetObject("chkAllowEditOverflow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowEditOverflow.ImageIndex = CType(resources.GetObject("chkAllowEditOverflow.ImageIndex"), Integer)
        Me.chkAllowEditOverflow.ImeMode = CType(resources.GetObject("chkAllowEditOverflow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAllowEditOverflow.Location = CType(resources.GetObject("chkAllowEditOverflow.Location"), System.Drawing.Point)
        Me.chkAllowEditOverflow.Name = "chkAllowEditOverflow"
        Me.chkAllowEditOverflow.RightToLeft = CType(resources.GetObject("chkAllowEditOverflow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAllowEditOverflow.Size = CType(resources.GetObject("chkAllowEditOverflow.Size"), System.Drawing.Size)
        Me.chkAllowEditOverflow.TabIndex = CType(resources.GetObject("chkAllowEditOverflow.TabIndex"), Integer)
        Me.chkAllowEditOverflow.Text = resources.GetString("chkAllowEditOverflow.Text")
        Me.chkAllowEditOverflow.TextAlign = CType(resources.GetObject("chkAllowEditOverflow.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAllowEditOverflow.Visible = CType(resources.GetObject("chkAllowEditOverflow.Visible"), Boolean)
        '
        'chkEditModePermanent
        '
        Me.chkEditModePermanent.AccessibleDescription = resources.GetString("chkEditModePermanent.AccessibleDescription")
        Me.chkEditModePermanent.AccessibleName = resources.GetString("chkEditModePermanent.AccessibleName")
        Me.chkEditModePermanent.Anchor = CType(resources.GetObject("chkEditModePermanent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkEditModePermanent.Appearance = CType(resources.GetObject("chkEditModePermanent.Appearance"), System.Windows.Forms.Appearance)
        Me.chkEditModePermanent.BackgroundImage = CType(resources.GetObject("chkEditModePermanent.BackgroundImage"), System.Drawing.Image)
        Me.chkEditModePermanent.CheckAlign = CType(resources.GetObject("chkEditModePermanent.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkEditModePermanent.Dock = CType(resources.GetObject("chkEditModePermanent.Dock"), System.Windows.Forms.DockStyle)
        Me.chkEditModePermanent.Enabled = CType(resources.GetObject("chkEditModePermanent.Enabled"), Boolean)
        Me.chkEditModePermanent.FlatStyle = CType(resources.GetObject("chkEditModePermanent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkEditModePermanent.Font = CType(resources.GetObject("chkEditModePermanent.Font"), System.Drawing.Font)
        Me.chkEditModePermanent.Image = CType(resources.GetObject("chkEditModePermanent.Image"), System.Drawing.Image)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
