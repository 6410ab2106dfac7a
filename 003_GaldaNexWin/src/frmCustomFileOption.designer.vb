Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomFileOption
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
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpOption As System.Windows.Forms.TabPage
    Friend WithEvents chkUnformattedData As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeColumnHeaders As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeRowHeaders As System.Windows.Forms.CheckBox
    Friend WithEvents txtColumnDelimiter As System.Windows.Forms.TextBox
    Friend WithEvents txtRowDelimiter As System.Windows.Forms.TextBox
    Friend WithEvents tbpSheet As System.Windows.Forms.TabPage
    Friend WithEvents lstSheet As System.Windows.Forms.ListBox
    Friend WithEvents grpColumnDelimiter As System.Windows.Forms.GroupBox
    Friend WithEvents rdbColumnDelimiterTab As System.Windows.Forms.RadioButton
    Friend WithEvents rdbColumnDelimiterSpace As System.Windows.Forms.RadioButton
    Friend WithEvents rdbColumnDelimiterComma As System.Windows.Forms.RadioButton
    Friend WithEvents rdbColumnDelimiterSemicolon As System.Windows.Forms.RadioButton
    Friend WithEvents rdbColumnDelimiterOther As System.Windows.Forms.RadioButton
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents rdbRowDelimiterCR As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowDelimiterOther As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowDelimiterSemicolon As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowDelimiterLF As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowDelimiterCRLF As System.Windows.Forms.RadioButton
    Friend WithEvents grpEndOfLine As System.Windows.Forms.GroupBox
    Friend WithEvents grpSelectSheet As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomFileOption))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpOption = New System.Windows.Forms.TabPage
        Me.grpColumnDelimiter = New System.Windows.Forms.GroupBox
        Me.rdbColumnDelimiterTab = New System.Windows.Forms.RadioButton
        Me.txtColumnDelimiter = New System.Windows.Forms.TextBox
        Me.rdbColumnDelimiterSpace = New System.Windows.Forms.RadioButton
        Me.rdbColumnDelimiterComma = New System.Windows.Forms.RadioButton
        Me.rdbColumnDelimiterSemicolon = New System.Windows.Forms.RadioButton
        Me.rdbColumnDelimiterOther = New System.Windows.Forms.RadioButton
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.chkUnformattedData = New System.Windows.Forms.CheckBox
        Me.chkIncludeColumnHeaders = New System.Windows.Forms.CheckBox
        Me.chkIncludeRowHeaders = New System.Windows.Forms.CheckBox
        Me.grpEndOfLine = New System.Windows.Forms.GroupBox
        Me.txtRowDelimiter = New System.Windows.Forms.TextBox
        Me.rdbRowDelimiterCR = New System.Windows.Forms.RadioButton
        Me.rdbRowDelimiterOther = New System.Windows.Forms.RadioButton
        Me.rdbRowDelimiterSemicolon = New System.Windows.Forms.RadioButton
        Me.rdbRowDelimiterLF = New System.Windows.Forms.RadioButton
        Me.rdbRowDelimiterCRLF = New System.Windows.Forms.RadioButton
        Me.tbpSheet = New System.Windows.Forms.TabPage
        Me.grpSelectSheet = New System.Windows.Forms.GroupBox
        Me.lstSheet = New System.Windows.Forms.ListBox
        Me.tabOptions.SuspendLayout()
        Me.tbpOption.SuspendLayout()
        Me.grpColumnDelimiter.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.grpEndOfLine.SuspendLayout()
        Me.tbpSheet.SuspendLayout()
        Me.grpSelectSheet.SuspendLayout()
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
        Me.tabOptions.Controls.Add(Me.tbpOption)
        Me.tabOptions.Controls.Add(Me.tbpSheet)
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
        'tbpOption
        '
        Me.tbpOption.AccessibleDescription = resources.GetString("tbpOption.AccessibleDescription")
        Me.tbpOption.AccessibleName = resources.GetString("tbpOption.AccessibleName")
        Me.tbpOption.Anchor = CType(resources.GetObject("tbpOption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpOption.AutoScroll = CType(resources.GetObject("tbpOption.AutoScroll"), Boolean)
        Me.tbpOption.AutoScrollMargin = CType(resources.GetObject("tbpOption.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpOption.AutoScrollMinSize = CType(resources.GetObject("tbpOption.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpOption.BackgroundImage = CType(resources.GetObject("tbpOption.BackgroundImage"), System.Drawing.Image)
        Me.tbpOption.Controls.Add(Me.grpColumnDelimiter)
        Me.tbpOption.Controls.Add(Me.grpSetting)
        Me.tbpOption.Controls.Add(Me.grpEndOfLine)
        Me.tbpOption.Dock = CType(resources.GetObject("tbpOption.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpOption.Enabled = CType(resources.GetObject("tbpOption.Enabled"), Boolean)
        Me.tbpOption.Font = CType(resources.GetObject("tbpOption.Font"), System.Drawing.Font)
        Me.tbpOption.ImageIndex = CType(resources.GetObject("tbpOption.ImageIndex"), Integer)
        Me.tbpOption.ImeMode = CType(resources.GetObject("tbpOption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpOption.Location = CType(resources.GetObject("tbpOption.Location"), System.Drawing.Point)
        Me.tbpOption.Name = "tbpOption"
        Me.tbpOption.RightToLeft = CType(resources.GetObject("tbpOption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpOption.Size = CType(resources.GetObject("tbpOption.Size"), System.Drawing.Size)
        Me.tbpOption.TabIndex = CType(resources.GetObject("tbpOption.TabIndex"), Integer)
        Me.tbpOption.Text = resources.GetString("tbpOption.Text")
        Me.tbpOption.ToolTipText = resources.GetString("tbpOption.ToolTipText")
        Me.tbpOption.Visible = CType(resources.GetObject("tbpOption.Visible"), Boolean)
        '
        'grpColumnDelimiter
        '
        Me.grpColumnDelimiter.AccessibleDescription = resources.GetString("grpColumnDelimiter.AccessibleDescription")
        Me.grpColumnDelimiter.AccessibleName = resources.GetString("grpColumnDelimiter.AccessibleName")
        Me.grpColumnDelimiter.Anchor = CType(resources.GetObject("grpColumnDelimiter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpColumnDelimiter.BackgroundImage = CType(resources.GetObject("grpColumnDelimiter.BackgroundImage"), System.Drawing.Image)
        Me.grpColumnDelimiter.Controls.Add(Me.rdbColumnDelimiterTab)
        Me.grpColumnDelimiter.Controls.Add(Me.txtColumnDelimiter)
        Me.grpColumnDelimiter.Controls.Add(Me.rdbColumnDelimiterSpace)
        Me.grpColumnDelimiter.Controls.Add(Me.rdbColumnDelimiterComma)
        Me.grpColumnDelimiter.Controls.Add(Me.rdbColumnDelimiterSemicolon)
        Me.grpColumnDelimiter.Controls.Add(Me.rdbColumnDelimiterOther)
        Me.grpColumnDelimiter.Dock = CType(resources.GetObject("grpColumnDelimiter.Dock"), System.Windows.Forms.DockStyle)
        Me.grpColumnDelimiter.Enabled = CType(resources.GetObject("grpColumnDelimiter.Enabled"), Boolean)
        Me.grpColumnDelimiter.Font = CType(resources.GetObject("grpColumnDelimiter.Font"), System.Drawing.Font)
        Me.grpColumnDelimiter.ImeMode = CType(resources.GetObject("grpColumnDelimiter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpColumnDelimiter.Location = CType(resources.GetObject("grpColumnDelimiter.Location"), System.Drawing.Point)
        Me.grpColumnDelimiter.Name = "grpColumnDelimiter"
        Me.grpColumnDelimiter.RightToLeft = CType(resources.GetObject("grpColumnDelimiter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpColumnDelimiter.Size = CType(resources.GetObject("grpColumnDelimiter.Size"), System.Drawing.Size)
        Me.grpColumnDelimiter.TabIndex = CType(resources.GetObject("grpColumnDelimiter.TabIndex"), Integer)
        Me.grpColumnDelimiter.TabStop = False
        Me.grpColumnDelimiter.Text = resources.GetString("grpColumnDelimiter.Text")
        Me.grpColumnDelimiter.Visible = CType(resources.GetObject("grpColumnDelimiter.Visible"), Boolean)
        '
        'rdbColumnDelimiterTab
        '
        Me.rdbColumnDelimiterTab.AccessibleDescription = resources.GetString("rdbColumnDelimiterTab.AccessibleDescription")
        Me.rdbColumnDelimiterTab.AccessibleName = resources.GetString("rdbColumnDelimiterTab.AccessibleName")
        Me.rdbColumnDelimiterTab.Anchor = CType(resources.GetObject("rdbColumnDelimiterTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbColumnDelimiterTab.Appearance = CType(resources.GetObject("rdbColumnDelimiterTab.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbColumnDelimiterTab.BackgroundImage = CType(resources.GetObject("rdbColumnDelimiterTab.BackgroundImage"), System.Drawing.Image)
        Me.rdbColumnDelimiterTab.CheckAlign = CType(resources.GetObject("rdbColumnDelimiterTab.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterTab.Checked = True
        Me.rdbColumnDelimiterTab.Dock = CType(resources.GetObject("rdbColumnDelimiterTab.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbColumnDelimiterTab.Enabled = CType(resources.GetObject("rdbColumnDelimiterTab.Enabled"), Boolean)
        Me.rdbColumnDelimiterTab.FlatStyle = CType(resources.GetObject("rdbColumnDelimiterTab.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbColumnDelimiterTab.Font = CType(resources.GetObject("rdbColumnDelimiterTab.Font"), System.Drawing.Font)
        Me.rdbColumnDelimiterTab.Image = CType(resources.GetObject("rdbColumnDelimiterTab.Image"), System.Drawing.Image)
        Me.rdbColumnDelimiterTab.ImageAlign = CType(resources.GetObject("rdbColumnDelimiterTab.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterTab.ImageIndex = CType(resources.GetObject("rdbColumnDelimiterTab.ImageIndex"), Integer)
        Me.rdbColumnDelimiterTab.ImeMode = CType(resources.GetObject("rdbColumnDelimiterTab.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbColumnDelimiterTab.Location = CType(resources.GetObject("rdbColumnDelimiterTab.Location"), System.Drawing.Point)
        Me.rdbColumnDelimiterTab.Name = "rdbColumnDelimiterTab"
        Me.rdbColumnDelimiterTab.RightToLeft = CType(resources.GetObject("rdbColumnDelimiterTab.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbColumnDelimiterTab.Size = CType(resources.GetObject("rdbColumnDelimiterTab.Size"), System.Drawing.Size)
        Me.rdbColumnDelimiterTab.TabIndex = CType(resources.GetObject("rdbColumnDelimiterTab.TabIndex"), Integer)
        Me.rdbColumnDelimiterTab.TabStop = True
        Me.rdbColumnDelimiterTab.Text = resources.GetString("rdbColumnDelimiterTab.Text")
        Me.rdbColumnDelimiterTab.TextAlign = CType(resources.GetObject("rdbColumnDelimiterTab.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterTab.Visible = CType(resources.GetObject("rdbColumnDelimiterTab.Visible"), Boolean)
        '
        'txtColumnDelimiter
        '
        Me.txtColumnDelimiter.AccessibleDescription = resources.GetString("txtColumnDelimiter.AccessibleDescription")
        Me.txtColumnDelimiter.AccessibleName = resources.GetString("txtColumnDelimiter.AccessibleName")
        Me.txtColumnDelimiter.Anchor = CType(resources.GetObject("txtColumnDelimiter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtColumnDelimiter.AutoSize = CType(resources.GetObject("txtColumnDelimiter.AutoSize"), Boolean)
        Me.txtColumnDelimiter.BackgroundImage = CType(resources.GetObject("txtColumnDelimiter.BackgroundImage"), System.Drawing.Image)
        Me.txtColumnDelimiter.Dock = CType(resources.GetObject("txtColumnDelimiter.Dock"), System.Windows.Forms.DockStyle)
        Me.txtColumnDelimiter.Enabled = CType(resources.GetObject("txtColumnDelimiter.Enabled"), Boolean)
        Me.txtColumnDelimiter.Font = CType(resources.GetObject("txtColumnDelimiter.Font"), System.Drawing.Font)
        Me.txtColumnDelimiter.ImeMode = CType(resources.GetObject("txtColumnDelimiter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtColumnDelimiter.Location = CType(resources.GetObject("txtColumnDelimiter.Location"), System.Drawing.Point)
        Me.txtColumnDelimiter.MaxLength = CType(resources.GetObject("txtColumnDelimiter.MaxLength"), Integer)
        Me.txtColumnDelimiter.Multiline = CType(resources.GetObject("txtColumnDelimiter.Multiline"), Boolean)
        Me.txtColumnDelimiter.Name = "txtColumnDelimiter"
        Me.txtColumnDelimiter.PasswordChar = CType(resources.GetObject("txtColumnDelimiter.PasswordChar"), Char)
        Me.txtColumnDelimiter.RightToLeft = CType(resources.GetObject("txtColumnDelimiter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtColumnDelimiter.ScrollBars = CType(resources.GetObject("txtColumnDelimiter.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtColumnDelimiter.Size = CType(resources.GetObject("txtColumnDelimiter.Size"), System.Drawing.Size)
        Me.txtColumnDelimiter.TabIndex = CType(resources.GetObject("txtColumnDelimiter.TabIndex"), Integer)
        Me.txtColumnDelimiter.Text = resources.GetString("txtColumnDelimiter.Text")
        Me.txtColumnDelimiter.TextAlign = CType(resources.GetObject("txtColumnDelimiter.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtColumnDelimiter.Visible = CType(resources.GetObject("txtColumnDelimiter.Visible"), Boolean)
        Me.txtColumnDelimiter.WordWrap = CType(resources.GetObject("txtColumnDelimiter.WordWrap"), Boolean)
        '
        'rdbColumnDelimiterSpace
        '
        Me.rdbColumnDelimiterSpace.AccessibleDescription = resources.GetString("rdbColumnDelimiterSpace.AccessibleDescription")
        Me.rdbColumnDelimiterSpace.AccessibleName = resources.GetString("rdbColumnDelimiterSpace.AccessibleName")
        Me.rdbColumnDelimiterSpace.Anchor = CType(resources.GetObject("rdbColumnDelimiterSpace.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbColumnDelimiterSpace.Appearance = CType(resources.GetObject("rdbColumnDelimiterSpace.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbColumnDelimiterSpace.BackgroundImage = CType(resources.GetObject("rdbColumnDelimiterSpace.BackgroundImage"), System.Drawing.Image)
        Me.rdbColumnDelimiterSpace.CheckAlign = CType(resources.GetObject("rdbColumnDelimiterSpace.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterSpace.Dock = CType(resources.GetObject("rdbColumnDelimiterSpace.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbColumnDelimiterSpace.Enabled = CType(resources.GetObject("rdbColumnDelimiterSpace.Enabled"), Boolean)
        Me.rdbColumnDelimiterSpace.FlatStyle = CType(resources.GetObject("rdbColumnDelimiterSpace.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbColumnDelimiterSpace.Font = CType(resources.GetObject("rdbColumnDelimiterSpace.Font"), System.Drawing.Font)
        Me.rdbColumnDelimiterSpace.Image = CType(resources.GetObject("rdbColumnDelimiterSpace.Image"), System.Drawing.Image)
        Me.rdbColumnDelimiterSpace.ImageAlign = CType(resources.GetObject("rdbColumnDelimiterSpace.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterSpace.ImageIndex = CType(resources.GetObject("rdbColumnDelimiterSpace.ImageIndex"), Integer)
        Me.rdbColumnDelimiterSpace.ImeMode = CType(resources.GetObject("rdbColumnDelimiterSpace.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbColumnDelimiterSpace.Location = CType(resources.GetObject("rdbColumnDelimiterSpace.Location"), System.Drawing.Point)
        Me.rdbColumnDelimiterSpace.Name = "rdbColumnDelimiterSpace"
        Me.rdbColumnDelimiterSpace.RightToLeft = CType(resources.GetObject("rdbColumnDelimiterSpace.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbColumnDelimiterSpace.Size = CType(resources.GetObject("rdbColumnDelimiterSpace.Size"), System.Drawing.Size)
        Me.rdbColumnDelimiterSpace.TabIndex = CType(resources.GetObject("rdbColumnDelimiterSpace.TabIndex"), Integer)
        Me.rdbColumnDelimiterSpace.Text = resources.GetString("rdbColumnDelimiterSpace.Text")
        Me.rdbColumnDelimiterSpace.TextAlign = CType(resources.GetObject("rdbColumnDelimiterSpace.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterSpace.Visible = CType(resources.GetObject("rdbColumnDelimiterSpace.Visible"), Boolean)
        '
        'rdbColumnDelimiterComma
        '
        Me.rdbColumnDelimiterComma.AccessibleDescription = resources.GetString("rdbColumnDelimiterComma.AccessibleDescription")
        Me.rdbColumnDelimiterComma.AccessibleName = resources.GetString("rdbColumnDelimiterComma.AccessibleName")
        Me.rdbColumnDelimiterComma.Anchor = CType(resources.GetObject("rdbColumnDelimiterComma.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbColumnDelimiterComma.Appearance = CType(resources.GetObject("rdbColumnDelimiterComma.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbColumnDelimiterComma.BackgroundImage = CType(resources.GetObject("rdbColumnDelimiterComma.BackgroundImage"), System.Drawing.Image)
        Me.rdbColumnDelimiterComma.CheckAlign = CType(resources.GetObject("rdbColumnDelimiterComma.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterComma.Dock = CType(resources.GetObject("rdbColumnDelimiterComma.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbColumnDelimiterComma.Enabled = CType(resources.GetObject("rdbColumnDelimiterComma.Enabled"), Boolean)
        Me.rdbColumnDelimiterComma.FlatStyle = CType(resources.GetObject("rdbColumnDelimiterComma.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbColumnDelimiterComma.Font = CType(resources.GetObject("rdbColumnDelimiterComma.Font"), System.Drawing.Font)
        Me.rdbColumnDelimiterComma.Image = CType(resources.GetObject("rdbColumnDelimiterComma.Image"), System.Drawing.Image)
        Me.rdbColumnDelimiterComma.ImageAlign = CType(resources.GetObject("rdbColumnDelimiterComma.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterComma.ImageIndex = CType(resources.GetObject("rdbColumnDelimiterComma.ImageIndex"), Integer)
        Me.rdbColumnDelimiterComma.ImeMode = CType(resources.GetObject("rdbColumnDelimiterComma.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbColumnDelimiterComma.Location = CType(resources.GetObject("rdbColumnDelimiterComma.Location"), System.Drawing.Point)
        Me.rdbColumnDelimiterComma.Name = "rdbColumnDelimiterComma"
        Me.rdbColumnDelimiterComma.RightToLeft = CType(resources.GetObject("rdbColumnDelimiterComma.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbColumnDelimiterComma.Size = CType(resources.GetObject("rdbColumnDelimiterComma.Size"), System.Drawing.Size)
        Me.rdbColumnDelimiterComma.TabIndex = CType(resources.GetObject("rdbColumnDelimiterComma.TabIndex"), Integer)
        Me.rdbColumnDelimiterComma.Text = resources.GetString("rdbColumnDelimiterComma.Text")
        Me.rdbColumnDelimiterComma.TextAlign = CType(resources.GetObject("rdbColumnDelimiterComma.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterComma.Visible = CType(resources.GetObject("rdbColumnDelimiterComma.Visible"), Boolean)
        '
        'rdbColumnDelimiterSemicolon
        '
        Me.rdbColumnDelimiterSemicolon.AccessibleDescription = resources.GetString("rdbColumnDelimiterSemicolon.AccessibleDescription")
        Me.rdbColumnDelimiterSemicolon.AccessibleName = resources.GetString("rdbColumnDelimiterSemicolon.AccessibleName")
        Me.rdbColumnDelimiterSemicolon.Anchor = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbColumnDelimiterSemicolon.Appearance = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbColumnDelimiterSemicolon.BackgroundImage = CType(resources.GetObject("rdbColumnDelimiterSemicolon.BackgroundImage"), System.Drawing.Image)
        Me.rdbColumnDelimiterSemicolon.CheckAlign = CType(resources.GetObject("rdbColumnDelimiterSemicolon.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterSemicolon.Dock = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbColumnDelimiterSemicolon.Enabled = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Enabled"), Boolean)
        Me.rdbColumnDelimiterSemicolon.FlatStyle = CType(resources.GetObject("rdbColumnDelimiterSemicolon.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbColumnDelimiterSemicolon.Font = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Font"), System.Drawing.Font)
        Me.rdbColumnDelimiterSemicolon.Image = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Image"), System.Drawing.Image)
        Me.rdbColumnDelimiterSemicolon.ImageAlign = CType(resources.GetObject("rdbColumnDelimiterSemicolon.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterSemicolon.ImageIndex = CType(resources.GetObject("rdbColumnDelimiterSemicolon.ImageIndex"), Integer)
        Me.rdbColumnDelimiterSemicolon.ImeMode = CType(resources.GetObject("rdbColumnDelimiterSemicolon.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbColumnDelimiterSemicolon.Location = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Location"), System.Drawing.Point)
        Me.rdbColumnDelimiterSemicolon.Name = "rdbColumnDelimiterSemicolon"
        Me.rdbColumnDelimiterSemicolon.RightToLeft = CType(resources.GetObject("rdbColumnDelimiterSemicolon.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbColumnDelimiterSemicolon.Size = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Size"), System.Drawing.Size)
        Me.rdbColumnDelimiterSemicolon.TabIndex = CType(resources.GetObject("rdbColumnDelimiterSemicolon.TabIndex"), Integer)
        Me.rdbColumnDelimiterSemicolon.Text = resources.GetString("rdbColumnDelimiterSemicolon.Text")
        Me.rdbColumnDelimiterSemicolon.TextAlign = CType(resources.GetObject("rdbColumnDelimiterSemicolon.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterSemicolon.Visible = CType(resources.GetObject("rdbColumnDelimiterSemicolon.Visible"), Boolean)
        '
        'rdbColumnDelimiterOther
        '
        Me.rdbColumnDelimiterOther.AccessibleDescription = resources.GetString("rdbColumnDelimiterOther.AccessibleDescription")
        Me.rdbColumnDelimiterOther.AccessibleName = resources.GetString("rdbColumnDelimiterOther.AccessibleName")
        Me.rdbColumnDelimiterOther.Anchor = CType(resources.GetObject("rdbColumnDelimiterOther.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbColumnDelimiterOther.Appearance = CType(resources.GetObject("rdbColumnDelimiterOther.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbColumnDelimiterOther.BackgroundImage = CType(resources.GetObject("rdbColumnDelimiterOther.BackgroundImage"), System.Drawing.Image)
        Me.rdbColumnDelimiterOther.CheckAlign = CType(resources.GetObject("rdbColumnDelimiterOther.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterOther.Dock = CType(resources.GetObject("rdbColumnDelimiterOther.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbColumnDelimiterOther.Enabled = CType(resources.GetObject("rdbColumnDelimiterOther.Enabled"), Boolean)
        Me.rdbColumnDelimiterOther.FlatStyle = CType(resources.GetObject("rdbColumnDelimiterOther.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbColumnDelimiterOther.Font = CType(resources.GetObject("rdbColumnDelimiterOther.Font"), System.Drawing.Font)
        Me.rdbColumnDelimiterOther.Image = CType(resources.GetObject("rdbColumnDelimiterOther.Image"), System.Drawing.Image)
        Me.rdbColumnDelimiterOther.ImageAlign = CType(resources.GetObject("rdbColumnDelimiterOther.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterOther.ImageIndex = CType(resources.GetObject("rdbColumnDelimiterOther.ImageIndex"), Integer)
        Me.rdbColumnDelimiterOther.ImeMode = CType(resources.GetObject("rdbColumnDelimiterOther.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbColumnDelimiterOther.Location = CType(resources.GetObject("rdbColumnDelimiterOther.Location"), System.Drawing.Point)
        Me.rdbColumnDelimiterOther.Name = "rdbColumnDelimiterOther"
        Me.rdbColumnDelimiterOther.RightToLeft = CType(resources.GetObject("rdbColumnDelimiterOther.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbColumnDelimiterOther.Size = CType(resources.GetObject("rdbColumnDelimiterOther.Size"), System.Drawing.Size)
        Me.rdbColumnDelimiterOther.TabIndex = CType(resources.GetObject("rdbColumnDelimiterOther.TabIndex"), Integer)
        Me.rdbColumnDelimiterOther.Text = resources.GetString("rdbColumnDelimiterOther.Text")
        Me.rdbColumnDelimiterOther.TextAlign = CType(resources.GetObject("rdbColumnDelimiterOther.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbColumnDelimiterOther.Visible = CType(resources.GetObject("rdbColumnDelimiterOther.Visible"), Boolean)
        '
        'grpSetting
        '
        Me.grpSetting.AccessibleDescription = resources.GetString("grpSetting.AccessibleDescription")
        Me.grpSetting.AccessibleName = resources.GetString("grpSetting.AccessibleName")
        Me.grpSetting.Anchor = CType(resources.GetObject("grpSetting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.BackgroundImage = CType(resources.GetObject("grpSetting.BackgroundImage"), System.Drawing.Image)
        Me.grpSetting.Controls.Add(Me.chkUnformattedData)
        Me.grpSetting.Controls.Add(Me.chkIncludeColumnHeaders)
        Me.grpSetting.Controls.Add(Me.chkIncludeRowHeaders)
        Me.grpSetting.Dock = CType(resources.GetObject("grpSetting.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSetting.Enabled = CType(resources.GetObject("grpSetting.Enabled"), Boolean)
        Me.grpSetting.FlatStyle = System.Windows.Forms.FlatStyle.Popup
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
        'chkUnformattedData
        '
        Me.chkUnformattedData.AccessibleDescription = resources.GetString("chkUnformattedData.AccessibleDescription")
        Me.chkUnformattedData.AccessibleName = resources.GetString("chkUnformattedData.AccessibleName")
        Me.chkUnformattedData.Anchor = CType(resources.GetObject("chkUnformattedData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkUnformattedData.Appearance = CType(resources.GetObject("chkUnformattedData.Appearance"), System.Windows.Forms.Appearance)
        Me.chkUnformattedData.BackgroundImage = CType(resources.GetObject("chkUnformattedData.BackgroundImage"), System.Drawing.Image)
        Me.chkUnformattedData.CheckAlign = CType(resources.GetObject("chkUnformattedData.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkUnformattedData.Checked = True
        Me.chkUnformattedData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnformattedData.Dock = CType(resources.GetObject("chkUnformattedData.Dock"), System.Windows.Forms.DockStyle)
        Me.chkUnformattedData.Enabled = CType(resources.GetObject("chkUnformattedData.Enabled"), Boolean)
        Me.chkUnformattedData.FlatStyle = CType(resources.GetObject("chkUnformattedData.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkUnformattedData.Font = CType(resources.GetObject("chkUnformattedData.Font"), System.Drawing.Font)
        Me.chkUnformattedData.Image = CType(resources.GetObject("chkUnformattedData.Image"), System.Drawing.Image)
        Me.chkUnformattedData.ImageAlign = CType(resources.GetObject("chkUnformattedData.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkUnformattedData.ImageIndex = CType(resources.GetObject("chkUnformattedData.ImageIndex"), Integer)
        Me.chkUnformattedData.ImeMode = CType(resources.GetObject("chkUnformattedData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkUnformattedData.Location = CType(resources.GetObject("chkUnformattedData.Location"), System.Drawing.Point)
        Me.chkUnformattedData.Name = "chkUnformattedData"
        Me.chkUnformattedData.RightToLeft = CType(resources.GetObject("chkUnformattedData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkUnformattedData.Size = CType(resources.GetObject("chkUnformattedData.Size"), System.Drawing.Size)
        Me.chkUnformattedData.TabIndex = CType(resources.GetObject("chkUnformattedData.TabIndex"), Integer)
        Me.chkUnformattedData.Text = resources.GetString("chkUnformattedData.Text")
        Me.chkUnformattedData.TextAlign = CType(resources.GetObject("chkUnformattedData.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkUnformattedData.Visible = CType(resources.GetObject("chkUnformattedData.Visible"), Boolean)
        '
        'chkIncludeColumnHeaders
        '
        Me.chkIncludeColumnHeaders.AccessibleDescription = resources.GetString("chkIncludeColumnHeaders.AccessibleDescription")
        Me.chkIncludeColumnHeaders.AccessibleName = resources.GetString("chkIncludeColumnHeaders.AccessibleName")
        Me.chkIncludeColumnHeaders.Anchor = CType(resources.GetObject("chkIncludeColumnHeaders.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeColumnHeaders.Appearance = CType(resources.GetObject("chkIncludeColumnHeaders.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeColumnHeaders.BackgroundImage = CType(resources.GetObject("chkIncludeColumnHeaders.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeColumnHeaders.CheckAlign = CType(resources.GetObject("chkIncludeColumnHeaders.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeColumnHeaders.Dock = CType(resources.GetObject("chkIncludeColumnHeaders.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeColumnHeaders.Enabled = CType(resources.GetObject("chkIncludeColumnHeaders.Enabled"), Boolean)
        Me.chkIncludeColumnHeaders.FlatStyle = CType(resources.GetObject("chkIncludeColumnHeaders.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeColumnHeaders.Font = CType(resources.GetObject("chkIncludeColumnHeaders.Font"), System.Drawing.Font)
        Me.chkIncludeColumnHeaders.Image = CType(resources.GetObject("chkIncludeColumnHeaders.Image"), System.Drawing.Image)
        Me.chkIncludeColumnHeaders.ImageAlign = CType(resources.GetObject("chkIncludeColumnHeaders.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeColumnHeaders.ImageIndex = CType(resources.GetObject("chkIncludeColumnHeaders.ImageIndex"), Integer)
        Me.chkIncludeColumnHeaders.ImeMode = CType(resources.GetObject("chkIncludeColumnHeaders.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIncludeColumnHeaders.Location = CType(resources.GetObject("chkIncludeColumnHeaders.Location"), System.Drawing.Point)
        Me.chkIncludeColumnHeaders.Name = "chkIncludeColumnHeaders"
        Me.chkIncludeColumnHeaders.RightToLeft = CType(resources.GetObject("chkIncludeColumnHeaders.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIncludeColumnHeaders.Size = CType(resources.GetObject("chkIncludeColumnHeaders.Size"), System.Drawing.Size)
        Me.chkIncludeColumnHeaders.TabIndex = CType(resources.GetObject("chkIncludeColumnHeaders.TabIndex"), Integer)
        Me.chkIncludeColumnHeaders.Text = resources.GetString("chkIncludeColumnHeaders.Text")
        Me.chkIncludeColumnHeaders.TextAlign = CType(resources.GetObject("chkIncludeColumnHeaders.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeColumnHeaders.Visible = CType(resources.GetObject("chkIncludeColumnHeaders.Visible"), Boolean)
        '
        'chkIncludeRowHeaders
        '
        Me.chkIncludeRowHeaders.AccessibleDescription = resources.GetString("chkIncludeRowHeaders.AccessibleDescription")
        Me.chkIncludeRowHeaders.AccessibleName = resources.GetString("chkIncludeRowHeaders.AccessibleName")
        Me.chkIncludeRowHeaders.Anchor = CType(resources.GetObject("chkIncludeRowHeaders.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeRowHeaders.Appearance = CType(resources.GetObject("chkIncludeRowHeaders.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeRowHeaders.BackgroundImage = CType(resources.GetObject("chkIncludeRowHeaders.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeRowHeaders.CheckAlign = CType(resources.GetObject("chkIncludeRowHeaders.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeRowHeaders.Dock = CType(resources.GetObject("chkIncludeRowHeaders.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeRowHeaders.Enabled = CType(resources.GetObject("chkIncludeRowHeaders.Enabled"), Boolean)
        Me.chkIncludeRowHeaders.FlatStyle = CType(resources.GetObject("chkIncludeRowHeaders.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeRowHeaders.Font = CType(resources.GetObject("chkIncludeRowHeaders.Font"), System.Drawing.Font)
        Me.chkIncludeRowHeaders.Image = CType(resources.GetObject("chkIncludeRowHeaders.Image"), System.Drawing.Image)
        Me.chkIncludeRowHeaders.ImageAlign = CType(resources.GetObject("chkIncludeRowHeaders.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeRowHeaders.ImageIndex = CType(resources.GetObject("chkIncludeRowHeaders.ImageIndex"), Integer)
        Me.chkIncludeRowHeaders.ImeMode = CType(resources.GetObject("chkIncludeRowHeaders.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIncludeRowHeaders.Location = CType(resources.GetObject("chkIncludeRowHeaders.Location"), System.Drawing.Point)
        Me.chkIncludeRowHeaders.Name = "chkIncludeRowHeaders"
        Me.chkIncludeRowHeaders.RightToLeft = CType(resources.GetObject("chkIncludeRowHeaders.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIncludeRowHeaders.Size = CType(resources.GetObject("chkIncludeRowHeaders.Size"), System.Drawing.Size)
        Me.chkIncludeRowHeaders.TabIndex = CType(resources.GetObject("chkIncludeRowHeaders.TabIndex"), Integer)
        Me.chkIncludeRowHeaders.Text = resources.GetString("chkIncludeRowHeaders.Text")
        Me.chkIncludeRowHeaders.TextAlign = CType(resources.GetObject("chkIncludeRowHeaders.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeRowHeaders.Visible = CType(resources.GetObject("chkIncludeRowHeaders.Visible"), Boolean)
        '
        'grpEndOfLine
        '
        Me.grpEndOfLine.AccessibleDescription = resources.GetString("grpEndOfLine.AccessibleDescription")
        Me.grpEndOfLine.AccessibleName = resources.GetString("grpEndOfLine.AccessibleName")
        Me.grpEndOfLine.Anchor = CType(resources.GetObject("grpEndOfLine.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpEndOfLine.BackgroundImage = CType(resources.GetObject("grpEndOfLine.BackgroundImage"), System.Drawing.Image)
        Me.grpEndOfLine.Controls.Add(Me.txtRowDelimiter)
        Me.grpEndOfLine.Controls.Add(Me.rdbRowDelimiterCR)
        Me.grpEndOfLine.Controls.Add(Me.rdbRowDelimiterOther)
        Me.grpEndOfLine.Controls.Add(Me.rdbRowDelimiterSemicolon)
        Me.grpEndOfLine.Controls.Add(Me.rdbRowDelimiterLF)
        Me.grpEndOfLine.Controls.Add(Me.rdbRowDelimiterCRLF)
        Me.grpEndOfLine.Dock = CType(resources.GetObject("grpEndOfLine.Dock"), System.Windows.Forms.DockStyle)
        Me.grpEndOfLine.Enabled = CType(resources.GetObject("grpEndOfLine.Enabled"), Boolean)
        Me.grpEndOfLine.Font = CType(resources.GetObject("grpEndOfLine.Font"), System.Drawing.Font)
        Me.grpEndOfLine.ImeMode = CType(resources.GetObject("grpEndOfLine.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpEndOfLine.Location = CType(resources.GetObject("grpEndOfLine.Location"), System.Drawing.Point)
        Me.grpEndOfLine.Name = "grpEndOfLine"
        Me.grpEndOfLine.RightToLeft = CType(resources.GetObject("grpEndOfLine.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpEndOfLine.Size = CType(resources.GetObject("grpEndOfLine.Size"), System.Drawing.Size)
        Me.grpEndOfLine.TabIndex = CType(resources.GetObject("grpEndOfLine.TabIndex"), Integer)
        Me.grpEndOfLine.TabStop = False
        Me.grpEndOfLine.Text = resources.GetString("grpEndOfLine.Text")
        Me.grpEndOfLine.Visible = CType(resources.GetObject("grpEndOfLine.Visible"), Boolean)
        '
        'txtRowDelimiter
        '
        Me.txtRowDelimiter.AccessibleDescription = resources.GetString("txtRowDelimiter.AccessibleDescription")
        Me.txtRowDelimiter.AccessibleName = resources.GetString("txtRowDelimiter.AccessibleName")
        Me.txtRowDelimiter.Anchor = CType(resources.GetObject("txtRowDelimiter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRowDelimiter.AutoSize = CType(resources.GetObject("txtRowDelimiter.AutoSize"), Boolean)
        Me.txtRowDelimiter.BackgroundImage = CType(resources.GetObject("txtRowDelimiter.BackgroundImage"), System.Drawing.Image)
        Me.txtRowDelimiter.Dock = CType(resources.GetObject("txtRowDelimiter.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRowDelimiter.Enabled = CType(resources.GetObject("txtRowDelimiter.Enabled"), Boolean)
        Me.txtRowDelimiter.Font = CType(resources.GetObject("txtRowDelimiter.Font"), System.Drawing.Font)
        Me.txtRowDelimiter.ImeMode = CType(resources.GetObject("txtRowDelimiter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRowDelimiter.Location = CType(resources.GetObject("txtRowDelimiter.Location"), System.Drawing.Point)
        Me.txtRowDelimiter.MaxLength = CType(resources.GetObject("txtRowDelimiter.MaxLength"), Integer)
        Me.txtRowDelimiter.Multiline = CType(resources.GetObject("txtRowDelimiter.Multiline"), Boolean)
        Me.txtRowDelimiter.Name = "txtRowDelimiter"
        Me.txtRowDelimiter.PasswordChar = CType(resources.GetObject("txtRowDelimiter.PasswordChar"), Char)
        Me.txtRowDelimiter.RightToLeft = CType(resources.GetObject("txtRowDelimiter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRowDelimiter.ScrollBars = CType(resources.GetObject("txtRowDelimiter.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRowDelimiter.Size = CType(resources.GetObject("txtRowDelimiter.Size"), System.Drawing.Size)
        Me.txtRowDelimiter.TabIndex = CType(resources.GetObject("txtRowDelimiter.TabIndex"), Integer)
        Me.txtRowDelimiter.Text = resources.GetString("txtRowDelimiter.Text")
        Me.txtRowDelimiter.TextAlign = CType(resources.GetObject("txtRowDelimiter.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRowDelimiter.Visible = CType(resources.GetObject("txtRowDelimiter.Visible"), Boolean)
        Me.txtRowDelimiter.WordWrap = CType(resources.GetObject("txtRowDelimiter.WordWrap"), Boolean)
        '
        'rdbRowDelimiterCR
        '
        Me.rdbRowDelimiterCR.AccessibleDescription = resources.GetString("rdbRowDelimiterCR.AccessibleDescription")
        Me.rdbRowDelimiterCR.AccessibleName = resources.GetString("rdbRowDelimiterCR.AccessibleName")
        Me.rdbRowDelimiterCR.Anchor = CType(resources.GetObject("rdbRowDelimiterCR.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowDelimiterCR.Appearance = CType(resources.GetObject("rdbRowDelimiterCR.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowDelimiterCR.BackgroundImage = CType(resources.GetObject("rdbRowDelimiterCR.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowDelimiterCR.CheckAlign = CType(resources.GetObject("rdbRowDelimiterCR.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterCR.Dock = CType(resources.GetObject("rdbRowDelimiterCR.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowDelimiterCR.Enabled = CType(resources.GetObject("rdbRowDelimiterCR.Enabled"), Boolean)
        Me.rdbRowDelimiterCR.FlatStyle = CType(resources.GetObject("rdbRowDelimiterCR.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowDelimiterCR.Font = CType(resources.GetObject("rdbRowDelimiterCR.Font"), System.Drawing.Font)
        Me.rdbRowDelimiterCR.Image = CType(resources.GetObject("rdbRowDelimiterCR.Image"), System.Drawing.Image)
        Me.rdbRowDelimiterCR.ImageAlign = CType(resources.GetObject("rdbRowDelimiterCR.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterCR.ImageIndex = CType(resources.GetObject("rdbRowDelimiterCR.ImageIndex"), Integer)
        Me.rdbRowDelimiterCR.ImeMode = CType(resources.GetObject("rdbRowDelimiterCR.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowDelimiterCR.Location = CType(resources.GetObject("rdbRowDelimiterCR.Location"), System.Drawing.Point)
        Me.rdbRowDelimiterCR.Name = "rdbRowDelimiterCR"
        Me.rdbRowDelimiterCR.RightToLeft = CType(resources.GetObject("rdbRowDelimiterCR.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowDelimiterCR.Size = CType(resources.GetObject("rdbRowDelimiterCR.Size"), System.Drawing.Size)
        Me.rdbRowDelimiterCR.TabIndex = CType(resources.GetObject("rdbRowDelimiterCR.TabIndex"), Integer)
        Me.rdbRowDelimiterCR.Text = resources.GetString("rdbRowDelimiterCR.Text")
        Me.rdbRowDelimiterCR.TextAlign = CType(resources.GetObject("rdbRowDelimiterCR.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterCR.Visible = CType(resources.GetObject("rdbRowDelimiterCR.Visible"), Boolean)
        '
        'rdbRowDelimiterOther
        '
        Me.rdbRowDelimiterOther.AccessibleDescription = resources.GetString("rdbRowDelimiterOther.AccessibleDescription")
        Me.rdbRowDelimiterOther.AccessibleName = resources.GetString("rdbRowDelimiterOther.AccessibleName")
        Me.rdbRowDelimiterOther.Anchor = CType(resources.GetObject("rdbRowDelimiterOther.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowDelimiterOther.Appearance = CType(resources.GetObject("rdbRowDelimiterOther.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowDelimiterOther.BackgroundImage = CType(resources.GetObject("rdbRowDelimiterOther.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowDelimiterOther.CheckAlign = CType(resources.GetObject("rdbRowDelimiterOther.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterOther.Dock = CType(resources.GetObject("rdbRowDelimiterOther.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowDelimiterOther.Enabled = CType(resources.GetObject("rdbRowDelimiterOther.Enabled"), Boolean)
        Me.rdbRowDelimiterOther.FlatStyle = CType(resources.GetObject("rdbRowDelimiterOther.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowDelimiterOther.Font = CType(resources.GetObject("rdbRowDelimiterOther.Font"), System.Drawing.Font)
        Me.rdbRowDelimiterOther.Image = CType(resources.GetObject("rdbRowDelimiterOther.Image"), System.Drawing.Image)
        Me.rdbRowDelimiterOther.ImageAlign = CType(resources.GetObject("rdbRowDelimiterOther.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterOther.ImageIndex = CType(resources.GetObject("rdbRowDelimiterOther.ImageIndex"), Integer)
        Me.rdbRowDelimiterOther.ImeMode = CType(resources.GetObject("rdbRowDelimiterOther.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowDelimiterOther.Location = CType(resources.GetObject("rdbRowDelimiterOther.Location"), System.Drawing.Point)
        Me.rdbRowDelimiterOther.Name = "rdbRowDelimiterOther"
        Me.rdbRowDelimiterOther.RightToLeft = CType(resources.GetObject("rdbRowDelimiterOther.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowDelimiterOther.Size = CType(resources.GetObject("rdbRowDelimiterOther.Size"), System.Drawing.Size)
        Me.rdbRowDelimiterOther.TabIndex = CType(resources.GetObject("rdbRowDelimiterOther.TabIndex"), Integer)
        Me.rdbRowDelimiterOther.Text = resources.GetString("rdbRowDelimiterOther.Text")
        Me.rdbRowDelimiterOther.TextAlign = CType(resources.GetObject("rdbRowDelimiterOther.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterOther.Visible = CType(resources.GetObject("rdbRowDelimiterOther.Visible"), Boolean)
        '
        'rdbRowDelimiterSemicolon
        '
        Me.rdbRowDelimiterSemicolon.AccessibleDescription = resources.GetString("rdbRowDelimiterSemicolon.AccessibleDescription")
        Me.rdbRowDelimiterSemicolon.AccessibleName = resources.GetString("rdbRowDelimiterSemicolon.AccessibleName")
        Me.rdbRowDelimiterSemicolon.Anchor = CType(resources.GetObject("rdbRowDelimiterSemicolon.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowDelimiterSemicolon.Appearance = CType(resources.GetObject("rdbRowDelimiterSemicolon.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowDelimiterSemicolon.BackgroundImage = CType(resources.GetObject("rdbRowDelimiterSemicolon.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowDelimiterSemicolon.CheckAlign = CType(resources.GetObject("rdbRowDelimiterSemicolon.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterSemicolon.Dock = CType(resources.GetObject("rdbRowDelimiterSemicolon.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowDelimiterSemicolon.Enabled = CType(resources.GetObject("rdbRowDelimiterSemicolon.Enabled"), Boolean)
        Me.rdbRowDelimiterSemicolon.FlatStyle = CType(resources.GetObject("rdbRowDelimiterSemicolon.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowDelimiterSemicolon.Font = CType(resources.GetObject("rdbRowDelimiterSemicolon.Font"), System.Drawing.Font)
        Me.rdbRowDelimiterSemicolon.Image = CType(resources.GetObject("rdbRowDelimiterSemicolon.Image"), System.Drawing.Image)
        Me.rdbRowDelimiterSemicolon.ImageAlign = CType(resources.GetObject("rdbRowDelimiterSemicolon.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterSemicolon.ImageIndex = CType(resources.GetObject("rdbRowDelimiterSemicolon.ImageIndex"), Integer)
        Me.rdbRowDelimiterSemicolon.ImeMode = CType(resources.GetObject("rdbRowDelimiterSemicolon.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowDelimiterSemicolon.Location = CType(resources.GetObject("rdbRowDelimiterSemicolon.Location"), System.Drawing.Point)
        Me.rdbRowDelimiterSemicolon.Name = "rdbRowDelimiterSemicolon"
        Me.rdbRowDelimiterSemicolon.RightToLeft = CType(resources.GetObject("rdbRowDelimiterSemicolon.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowDelimiterSemicolon.Size = CType(resources.GetObject("rdbRowDelimiterSemicolon.Size"), System.Drawing.Size)
        Me.rdbRowDelimiterSemicolon.TabIndex = CType(resources.GetObject("rdbRowDelimiterSemicolon.TabIndex"), Integer)
        Me.rdbRowDelimiterSemicolon.Text = resources.GetString("rdbRowDelimiterSemicolon.Text")
        Me.rdbRowDelimiterSemicolon.TextAlign = CType(resources.GetObject("rdbRowDelimiterSemicolon.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterSemicolon.Visible = CType(resources.GetObject("rdbRowDelimiterSemicolon.Visible"), Boolean)
        '
        'rdbRowDelimiterLF
        '
        Me.rdbRowDelimiterLF.AccessibleDescription = resources.GetString("rdbRowDelimiterLF.AccessibleDescription")
        Me.rdbRowDelimiterLF.AccessibleName = resources.GetString("rdbRowDelimiterLF.AccessibleName")
        Me.rdbRowDelimiterLF.Anchor = CType(resources.GetObject("rdbRowDelimiterLF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowDelimiterLF.Appearance = CType(resources.GetObject("rdbRowDelimiterLF.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowDelimiterLF.BackgroundImage = CType(resources.GetObject("rdbRowDelimiterLF.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowDelimiterLF.CheckAlign = CType(resources.GetObject("rdbRowDelimiterLF.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterLF.Dock = CType(resources.GetObject("rdbRowDelimiterLF.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowDelimiterLF.Enabled = CType(resources.GetObject("rdbRowDelimiterLF.Enabled"), Boolean)
        Me.rdbRowDelimiterLF.FlatStyle = CType(resources.GetObject("rdbRowDelimiterLF.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowDelimiterLF.Font = CType(resources.GetObject("rdbRowDelimiterLF.Font"), System.Drawing.Font)
        Me.rdbRowDelimiterLF.Image = CType(resources.GetObject("rdbRowDelimiterLF.Image"), System.Drawing.Image)
        Me.rdbRowDelimiterLF.ImageAlign = CType(resources.GetObject("rdbRowDelimiterLF.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterLF.ImageIndex = CType(resources.GetObject("rdbRowDelimiterLF.ImageIndex"), Integer)
        Me.rdbRowDelimiterLF.ImeMode = CType(resources.GetObject("rdbRowDelimiterLF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowDelimiterLF.Location = CType(resources.GetObject("rdbRowDelimiterLF.Location"), System.Drawing.Point)
        Me.rdbRowDelimiterLF.Name = "rdbRowDelimiterLF"
        Me.rdbRowDelimiterLF.RightToLeft = CType(resources.GetObject("rdbRowDelimiterLF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowDelimiterLF.Size = CType(resources.GetObject("rdbRowDelimiterLF.Size"), System.Drawing.Size)
        Me.rdbRowDelimiterLF.TabIndex = CType(resources.GetObject("rdbRowDelimiterLF.TabIndex"), Integer)
        Me.rdbRowDelimiterLF.Text = resources.GetString("rdbRowDelimiterLF.Text")
        Me.rdbRowDelimiterLF.TextAlign = CType(resources.GetObject("rdbRowDelimiterLF.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterLF.Visible = CType(resources.GetObject("rdbRowDelimiterLF.Visible"), Boolean)
        '
        'rdbRowDelimiterCRLF
        '
        Me.rdbRowDelimiterCRLF.AccessibleDescription = resources.GetString("rdbRowDelimiterCRLF.AccessibleDescription")
        Me.rdbRowDelimiterCRLF.AccessibleName = resources.GetString("rdbRowDelimiterCRLF.AccessibleName")
        Me.rdbRowDelimiterCRLF.Anchor = CType(resources.GetObject("rdbRowDelimiterCRLF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbRowDelimiterCRLF.Appearance = CType(resources.GetObject("rdbRowDelimiterCRLF.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbRowDelimiterCRLF.BackgroundImage = CType(resources.GetObject("rdbRowDelimiterCRLF.BackgroundImage"), System.Drawing.Image)
        Me.rdbRowDelimiterCRLF.CheckAlign = CType(resources.GetObject("rdbRowDelimiterCRLF.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterCRLF.Checked = True
        Me.rdbRowDelimiterCRLF.Dock = CType(resources.GetObject("rdbRowDelimiterCRLF.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbRowDelimiterCRLF.Enabled = CType(resources.GetObject("rdbRowDelimiterCRLF.Enabled"), Boolean)
        Me.rdbRowDelimiterCRLF.FlatStyle = CType(resources.GetObject("rdbRowDelimiterCRLF.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbRowDelimiterCRLF.Font = CType(resources.GetObject("rdbRowDelimiterCRLF.Font"), System.Drawing.Font)
        Me.rdbRowDelimiterCRLF.Image = CType(resources.GetObject("rdbRowDelimiterCRLF.Image"), System.Drawing.Image)
        Me.rdbRowDelimiterCRLF.ImageAlign = CType(resources.GetObject("rdbRowDelimiterCRLF.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterCRLF.ImageIndex = CType(resources.GetObject("rdbRowDelimiterCRLF.ImageIndex"), Integer)
        Me.rdbRowDelimiterCRLF.ImeMode = CType(resources.GetObject("rdbRowDelimiterCRLF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbRowDelimiterCRLF.Location = CType(resources.GetObject("rdbRowDelimiterCRLF.Location"), System.Drawing.Point)
        Me.rdbRowDelimiterCRLF.Name = "rdbRowDelimiterCRLF"
        Me.rdbRowDelimiterCRLF.RightToLeft = CType(resources.GetObject("rdbRowDelimiterCRLF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbRowDelimiterCRLF.Size = CType(resources.GetObject("rdbRowDelimiterCRLF.Size"), System.Drawing.Size)
        Me.rdbRowDelimiterCRLF.TabIndex = CType(resources.GetObject("rdbRowDelimiterCRLF.TabIndex"), Integer)
        Me.rdbRowDelimiterCRLF.TabStop = True
        Me.rdbRowDelimiterCRLF.Text = resources.GetString("rdbRowDelimiterCRLF.Text")
        Me.rdbRowDelimiterCRLF.TextAlign = CType(resources.GetObject("rdbRowDelimiterCRLF.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbRowDelimiterCRLF.Visible = CType(resources.GetObject("rdbRowDelimiterCRLF.Visible"), Boolean)
        '
        'tbpSheet
        '
        Me.tbpSheet.AccessibleDescription = resources.GetString("tbpSheet.AccessibleDescription")
        Me.tbpSheet.AccessibleName = resources.GetString("tbpSheet.AccessibleName")
        Me.tbpSheet.Anchor = CType(resources.GetObject("tbpSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpSheet.AutoScroll = CType(resources.GetObject("tbpSheet.AutoScroll"), Boolean)
        Me.tbpSheet.AutoScrollMargin = CType(resources.GetObject("tbpSheet.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpSheet.AutoScrollMinSize = CType(resources.GetObject("tbpSheet.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpSheet.BackgroundImage = CType(resources.GetObject("tbpSheet.BackgroundImage"), System.Drawing.Image)
        Me.tbpSheet.Controls.Add(Me.grpSelectSheet)
        Me.tbpSheet.Dock = CType(resources.GetObject("tbpSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpSheet.Enabled = CType(resources.GetObject("tbpSheet.Enabled"), Boolean)
        Me.tbpSheet.Font = CType(resources.GetObject("tbpSheet.Font"), System.Drawing.Font)
        Me.tbpSheet.ImageIndex = CType(resources.GetObject("tbpSheet.ImageIndex"), Integer)
        Me.tbpSheet.ImeMode = CType(resources.GetObject("tbpSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpSheet.Location = CType(resources.GetObject("tbpSheet.Location"), System.Drawing.Point)
        Me.tbpSheet.Name = "tbpSheet"
        Me.tbpSheet.RightToLeft = CType(resources.GetObject("tbpSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpSheet.Size = CType(resources.GetObject("tbpSheet.Size"), System.Drawing.Size)
        Me.tbpSheet.TabIndex = CType(resources.GetObject("tbpSheet.TabIndex"), Integer)
        Me.tbpSheet.Text = resources.GetString("tbpSheet.Text")
        Me.tbpSheet.ToolTipText = resources.GetString("tbpSheet.ToolTipText")
        Me.tbpSheet.Visible = CType(resources.GetObject("tbpSheet.Visible"), Boolean)
        '
        'grpSelectSheet
        '
        Me.grpSelectSheet.AccessibleDescription = resources.GetString("grpSelectSheet.AccessibleDescription")
        Me.grpSelectSheet.AccessibleName = resources.GetString("grpSelectSheet.AccessibleName")
        Me.grpSelectSheet.Anchor = CType(resources.GetObject("grpSelectSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpSelectSheet.BackgroundImage = CType(resources.GetObject("grpSelectSheet.BackgroundImage"), System.Drawing.Image)
        Me.grpSelectSheet.Controls.Add(Me.lstSheet)
        Me.grpSelectSheet.Dock = CType(resources.GetObject("grpSelectSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.grpSelectSheet.Enabled = CType(resources.GetObject("grpSelectSheet.Enabled"), Boolean)
        Me.grpSelectSheet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpSelectSheet.Font = CType(resources.GetObject("grpSelectSheet.Font"), System.Drawing.Font)
        Me.grpSelectSheet.ImeMode = CType(resources.GetObject("grpSelectSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpSelectSheet.Location = CType(resources.GetObject("grpSelectSheet.Location"), System.Drawing.Point)
        Me.grpSelectSheet.Name = "grpSelectSheet"
        Me.grpSelectSheet.RightToLeft = CType(resources.GetObject("grpSelectSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpSelectSheet.Size = CType(resources.GetObject("grpSelectSheet.Size"), System.Drawing.Size)
        Me.grpSelectSheet.TabIndex = CType(resources.GetObject("grpSelectSheet.TabIndex"), Integer)
        Me.grpSelectSheet.TabStop = False
        Me.grpSelectSheet.Text = resources.GetString("grpSelectSheet.Text")
        Me.grpSelectSheet.Visible = CType(resources.GetObject("grpSelectSheet.Visible"), Boolean)
        '
        'lstSheet
        '
        Me.lstSheet.AccessibleDescription = resources.GetString("lstSheet.AccessibleDescription")
        Me.lstSheet.AccessibleName = resources.GetString("lstSheet.AccessibleName")
        Me.lstSheet.Anchor = CType(resources.GetObject("lstSheet.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstSheet.BackgroundImage = CType(resources.GetObject("lstSheet.BackgroundImage"), System.Drawing.Image)
        Me.lstSheet.ColumnWidth = CType(resources.GetObject("lstSheet.ColumnWidth"), Integer)
        Me.lstSheet.Dock = CType(resources.GetObject("lstSheet.Dock"), System.Windows.Forms.DockStyle)
        Me.lstSheet.Enabled = CType(resources.GetObject("lstSheet.Enabled"), Boolean)
        Me.lstSheet.Font = CType(resources.GetObject("lstSheet.Font"), System.Drawing.Font)
        Me.lstSheet.HorizontalExtent = CType(resources.GetObject("lstSheet.HorizontalExtent"), Integer)
        Me.lstSheet.HorizontalScrollbar = CType(resources.GetObject("lstSheet.HorizontalScrollbar"), Boolean)
        Me.lstSheet.ImeMode = CType(resources.GetObject("lstSheet.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstSheet.IntegralHeight = CType(resources.GetObject("lstSheet.IntegralHeight"), Boolean)
        Me.lstSheet.ItemHeight = CType(resources.GetObject("lstSheet.ItemHeight"), Integer)
        Me.lstSheet.Location = CType(resources.GetObject("lstSheet.Location"), System.Drawing.Point)
        Me.lstSheet.Name = "lstSheet"
        Me.lstSheet.RightToLeft = CType(resources.GetObject("lstSheet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstSheet.ScrollAlwaysVisible = CType(resources.GetObject("lstSheet.ScrollAlwaysVisible"), Boolean)
        Me.lstSheet.Size = CType(resources.GetObject("lstSheet.Size"), System.Drawing.Size)
        Me.lstSheet.TabIndex = CType(resources.GetObject("lstSheet.TabIndex"), Integer)
        Me.lstSheet.Visible = CType(resources.GetObject("lstSheet.Visible"), Boolean)
        '
        'frmCustomFileOption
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
        Me.Controls.Add(Me.tabOptions)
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
        Me.Name = "frmCustomFileOption"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tabOptions.ResumeLayout(False)
        Me.tbpOption.ResumeLayout(False)
        Me.grpColumnDelimiter.ResumeLayout(False)
        Me.grpSetting.ResumeLayout(False)
        Me.grpEndOfLine.ResumeLayout(False)
        Me.tbpSheet.ResumeLayout(False)
        Me.grpSelectSheet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
