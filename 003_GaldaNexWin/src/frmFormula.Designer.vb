Partial Public Class frmFormula
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpFunction As System.Windows.Forms.GroupBox
    Friend WithEvents txtFormula As System.Windows.Forms.TextBox
    Friend WithEvents lstFunction As System.Windows.Forms.ListBox
    Friend WithEvents lblFunctionLabel As System.Windows.Forms.Label
    Friend WithEvents cboFunction As System.Windows.Forms.ComboBox
    Friend WithEvents cboTargetColumn As System.Windows.Forms.ComboBox
    Friend WithEvents lblTargetColumn As System.Windows.Forms.Label
    Friend WithEvents cmdOperatorMultiply As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorDivise As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorGreatThan As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorEqual As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorExponent As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorLessThan As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorAnd As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorNot As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorAdd As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorSubstract As System.Windows.Forms.Button
    Friend WithEvents cmdOperatorBracket As System.Windows.Forms.Button
    Friend WithEvents tltFormula As System.Windows.Forms.ToolTip
    Friend WithEvents cmdOperatorOr As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFormula))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.grpFunction = New System.Windows.Forms.GroupBox()
        Me.lstFunction = New System.Windows.Forms.ListBox()
        Me.cboFunction = New System.Windows.Forms.ComboBox()
        Me.lblFunctionLabel = New System.Windows.Forms.Label()
        Me.cmdOperatorAdd = New System.Windows.Forms.Button()
        Me.cmdOperatorSubstract = New System.Windows.Forms.Button()
        Me.cmdOperatorMultiply = New System.Windows.Forms.Button()
        Me.cmdOperatorDivise = New System.Windows.Forms.Button()
        Me.cmdOperatorGreatThan = New System.Windows.Forms.Button()
        Me.cmdOperatorEqual = New System.Windows.Forms.Button()
        Me.cmdOperatorExponent = New System.Windows.Forms.Button()
        Me.cmdOperatorLessThan = New System.Windows.Forms.Button()
        Me.cmdOperatorAnd = New System.Windows.Forms.Button()
        Me.cmdOperatorOr = New System.Windows.Forms.Button()
        Me.cmdOperatorNot = New System.Windows.Forms.Button()
        Me.cmdOperatorBracket = New System.Windows.Forms.Button()
        Me.txtFormula = New System.Windows.Forms.TextBox()
        Me.lstVariable = New System.Windows.Forms.ListBox()
        Me.lblTargetColumn = New System.Windows.Forms.Label()
        Me.cboTargetColumn = New System.Windows.Forms.ComboBox()
        Me.tltFormula = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpFunction.SuspendLayout()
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
        Me.tltFormula.SetToolTip(Me.cmdCancel, resources.GetString("cmdCancel.ToolTip"))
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
        Me.tltFormula.SetToolTip(Me.cmdOK, resources.GetString("cmdOK.ToolTip"))
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'grpFunction
        '
        Me.grpFunction.AccessibleDescription = resources.GetString("grpFunction.AccessibleDescription")
        Me.grpFunction.AccessibleName = resources.GetString("grpFunction.AccessibleName")
        Me.grpFunction.Anchor = CType(resources.GetObject("grpFunction.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFunction.BackgroundImage = CType(resources.GetObject("grpFunction.BackgroundImage"), System.Drawing.Image)
        Me.grpFunction.Controls.Add(Me.lstFunction)
        Me.grpFunction.Controls.Add(Me.cboFunction)
        Me.grpFunction.Dock = CType(resources.GetObject("grpFunction.Dock"), System.Windows.Forms.DockStyle)
        Me.grpFunction.Enabled = CType(resources.GetObject("grpFunction.Enabled"), Boolean)
        Me.grpFunction.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFunction.Font = CType(resources.GetObject("grpFunction.Font"), System.Drawing.Font)
        Me.grpFunction.ImeMode = CType(resources.GetObject("grpFunction.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpFunction.Location = CType(resources.GetObject("grpFunction.Location"), System.Drawing.Point)
        Me.grpFunction.Name = "grpFunction"
        Me.grpFunction.RightToLeft = CType(resources.GetObject("grpFunction.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpFunction.Size = CType(resources.GetObject("grpFunction.Size"), System.Drawing.Size)
        Me.grpFunction.TabIndex = CType(resources.GetObject("grpFunction.TabIndex"), Integer)
        Me.grpFunction.TabStop = False
        Me.grpFunction.Text = resources.GetString("grpFunction.Text")
        Me.tltFormula.SetToolTip(Me.grpFunction, resources.GetString("grpFunction.ToolTip"))
        Me.grpFunction.Visible = CType(resources.GetObject("grpFunction.Visible"), Boolean)
        '
        'lstFunction
        '
        Me.lstFunction.AccessibleDescription = resources.GetString("lstFunction.AccessibleDescription")
        Me.lstFunction.AccessibleName = resources.GetString("lstFunction.AccessibleName")
        Me.lstFunction.Anchor = CType(resources.GetObject("lstFunction.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstFunction.BackgroundImage = CType(resources.GetObject("lstFunction.BackgroundImage"), System.Drawing.Image)
        Me.lstFunction.ColumnWidth = CType(resources.GetObject("lstFunction.ColumnWidth"), Integer)
        Me.lstFunction.Dock = CType(resources.GetObject("lstFunction.Dock"), System.Windows.Forms.DockStyle)
        Me.lstFunction.Enabled = CType(resources.GetObject("lstFunction.Enabled"), Boolean)
        Me.lstFunction.Font = CType(resources.GetObject("lstFunction.Font"), System.Drawing.Font)
        Me.lstFunction.HorizontalExtent = CType(resources.GetObject("lstFunction.HorizontalExtent"), Integer)
        Me.lstFunction.HorizontalScrollbar = CType(resources.GetObject("lstFunction.HorizontalScrollbar"), Boolean)
        Me.lstFunction.ImeMode = CType(resources.GetObject("lstFunction.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstFunction.IntegralHeight = CType(resources.GetObject("lstFunction.IntegralHeight"), Boolean)
        Me.lstFunction.ItemHeight = CType(resources.GetObject("lstFunction.ItemHeight"), Integer)
        Me.lstFunction.Location = CType(resources.GetObject("lstFunction.Location"), System.Drawing.Point)
        Me.lstFunction.Name = "lstFunction"
        Me.lstFunction.RightToLeft = CType(resources.GetObject("lstFunction.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstFunction.ScrollAlwaysVisible = CType(resources.GetObject("lstFunction.ScrollAlwaysVisible"), Boolean)
        Me.lstFunction.Size = CType(resources.GetObject("lstFunction.Size"), System.Drawing.Size)
        Me.lstFunction.TabIndex = CType(resources.GetObject("lstFunction.TabIndex"), Integer)
        Me.tltFormula.SetToolTip(Me.lstFunction, resources.GetString("lstFunction.ToolTip"))
        Me.lstFunction.Visible = CType(resources.GetObject("lstFunction.Visible"), Boolean)
        '
        'cboFunction
        '
        Me.cboFunction.AccessibleDescription = resources.GetString("cboFunction.AccessibleDescription")
        Me.cboFunction.AccessibleName = resources.GetString("cboFunction.AccessibleName")
        Me.cboFunction.Anchor = CType(resources.GetObject("cboFunction.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFunction.BackgroundImage = CType(resources.GetObject("cboFunction.BackgroundImage"), System.Drawing.Image)
        Me.cboFunction.Dock = CType(resources.GetObject("cboFunction.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFunction.Enabled = CType(resources.GetObject("cboFunction.Enabled"), Boolean)
        Me.cboFunction.Font = CType(resources.GetObject("cboFunction.Font"), System.Drawing.Font)
        Me.cboFunction.ImeMode = CType(resources.GetObject("cboFunction.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFunction.IntegralHeight = CType(resources.GetObject("cboFunction.IntegralHeight"), Boolean)
        Me.cboFunction.ItemHeight = CType(resources.GetObject("cboFunction.ItemHeight"), Integer)
        Me.cboFunction.Location = CType(resources.GetObject("cboFunction.Location"), System.Drawing.Point)
        Me.cboFunction.MaxDropDownItems = CType(resources.GetObject("cboFunction.MaxDropDownItems"), Integer)
        Me.cboFunction.MaxLength = CType(resources.GetObject("cboFunction.MaxLength"), Integer)
        Me.cboFunction.Name = "cboFunction"
        Me.cboFunction.RightToLeft = CType(resources.GetObject("cboFunction.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboFunction.Size = CType(resources.GetObject("cboFunction.Size"), System.Drawing.Size)
        Me.cboFunction.TabIndex = CType(resources.GetObject("cboFunction.TabIndex"), Integer)
        Me.cboFunction.Text = resources.GetString("cboFunction.Text")
        Me.tltFormula.SetToolTip(Me.cboFunction, resources.GetString("cboFunction.ToolTip"))
        Me.cboFunction.Visible = CType(resources.GetObject("cboFunction.Visible"), Boolean)
        '
        'lblFunctionLabel
        '
        Me.lblFunctionLabel.AccessibleDescription = resources.GetString("lblFunctionLabel.AccessibleDescription")
        Me.lblFunctionLabel.AccessibleName = resources.GetString("lblFunctionLabel.AccessibleName")
        Me.lblFunctionLabel.Anchor = CType(resources.GetObject("lblFunctionLabel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFunctionLabel.AutoSize = CType(resources.GetObject("lblFunctionLabel.AutoSize"), Boolean)
        Me.lblFunctionLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFunctionLabel.Dock = CType(resources.GetObject("lblFunctionLabel.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFunctionLabel.Enabled = CType(resources.GetObject("lblFunctionLabel.Enabled"), Boolean)
        Me.lblFunctionLabel.Font = CType(resources.GetObject("lblFunctionLabel.Font"), System.Drawing.Font)
        Me.lblFunctionLabel.Image = CType(resources.GetObject("lblFunctionLabel.Image"), System.Drawing.Image)
        Me.lblFunctionLabel.ImageAlign = CType(resources.GetObject("lblFunctionLabel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFunctionLabel.ImageIndex = CType(resources.GetObject("lblFunctionLabel.ImageIndex"), Integer)
        Me.lblFunctionLabel.ImeMode = CType(resources.GetObject("lblFunctionLabel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFunctionLabel.Location = CType(resources.GetObject("lblFunctionLabel.Location"), System.Drawing.Point)
        Me.lblFunctionLabel.Name = "lblFunctionLabel"
        Me.lblFunctionLabel.RightToLeft = CType(resources.GetObject("lblFunctionLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFunctionLabel.Size = CType(resources.GetObject("lblFunctionLabel.Size"), System.Drawing.Size)
        Me.lblFunctionLabel.TabIndex = CType(resources.GetObject("lblFunctionLabel.TabIndex"), Integer)
        Me.lblFunctionLabel.Text = resources.GetString("lblFunctionLabel.Text")
        Me.lblFunctionLabel.TextAlign = CType(resources.GetObject("lblFunctionLabel.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.lblFunctionLabel, resources.GetString("lblFunctionLabel.ToolTip"))
        Me.lblFunctionLabel.Visible = CType(resources.GetObject("lblFunctionLabel.Visible"), Boolean)
        '
        'cmdOperatorAdd
        '
        Me.cmdOperatorAdd.AccessibleDescription = resources.GetString("cmdOperatorAdd.AccessibleDescription")
        Me.cmdOperatorAdd.AccessibleName = resources.GetString("cmdOperatorAdd.AccessibleName")
        Me.cmdOperatorAdd.Anchor = CType(resources.GetObject("cmdOperatorAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorAdd.BackgroundImage = CType(resources.GetObject("cmdOperatorAdd.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorAdd.Dock = CType(resources.GetObject("cmdOperatorAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorAdd.Enabled = CType(resources.GetObject("cmdOperatorAdd.Enabled"), Boolean)
        Me.cmdOperatorAdd.FlatStyle = CType(resources.GetObject("cmdOperatorAdd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorAdd.Font = CType(resources.GetObject("cmdOperatorAdd.Font"), System.Drawing.Font)
        Me.cmdOperatorAdd.Image = CType(resources.GetObject("cmdOperatorAdd.Image"), System.Drawing.Image)
        Me.cmdOperatorAdd.ImageAlign = CType(resources.GetObject("cmdOperatorAdd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorAdd.ImageIndex = CType(resources.GetObject("cmdOperatorAdd.ImageIndex"), Integer)
        Me.cmdOperatorAdd.ImeMode = CType(resources.GetObject("cmdOperatorAdd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorAdd.Location = CType(resources.GetObject("cmdOperatorAdd.Location"), System.Drawing.Point)
        Me.cmdOperatorAdd.Name = "cmdOperatorAdd"
        Me.cmdOperatorAdd.RightToLeft = CType(resources.GetObject("cmdOperatorAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorAdd.Size = CType(resources.GetObject("cmdOperatorAdd.Size"), System.Drawing.Size)
        Me.cmdOperatorAdd.TabIndex = CType(resources.GetObject("cmdOperatorAdd.TabIndex"), Integer)
        Me.cmdOperatorAdd.Text = resources.GetString("cmdOperatorAdd.Text")
        Me.cmdOperatorAdd.TextAlign = CType(resources.GetObject("cmdOperatorAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorAdd, resources.GetString("cmdOperatorAdd.ToolTip"))
        Me.cmdOperatorAdd.Visible = CType(resources.GetObject("cmdOperatorAdd.Visible"), Boolean)
        '
        'cmdOperatorSubstract
        '
        Me.cmdOperatorSubstract.AccessibleDescription = resources.GetString("cmdOperatorSubstract.AccessibleDescription")
        Me.cmdOperatorSubstract.AccessibleName = resources.GetString("cmdOperatorSubstract.AccessibleName")
        Me.cmdOperatorSubstract.Anchor = CType(resources.GetObject("cmdOperatorSubstract.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorSubstract.BackgroundImage = CType(resources.GetObject("cmdOperatorSubstract.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorSubstract.Dock = CType(resources.GetObject("cmdOperatorSubstract.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorSubstract.Enabled = CType(resources.GetObject("cmdOperatorSubstract.Enabled"), Boolean)
        Me.cmdOperatorSubstract.FlatStyle = CType(resources.GetObject("cmdOperatorSubstract.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorSubstract.Font = CType(resources.GetObject("cmdOperatorSubstract.Font"), System.Drawing.Font)
        Me.cmdOperatorSubstract.Image = CType(resources.GetObject("cmdOperatorSubstract.Image"), System.Drawing.Image)
        Me.cmdOperatorSubstract.ImageAlign = CType(resources.GetObject("cmdOperatorSubstract.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorSubstract.ImageIndex = CType(resources.GetObject("cmdOperatorSubstract.ImageIndex"), Integer)
        Me.cmdOperatorSubstract.ImeMode = CType(resources.GetObject("cmdOperatorSubstract.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorSubstract.Location = CType(resources.GetObject("cmdOperatorSubstract.Location"), System.Drawing.Point)
        Me.cmdOperatorSubstract.Name = "cmdOperatorSubstract"
        Me.cmdOperatorSubstract.RightToLeft = CType(resources.GetObject("cmdOperatorSubstract.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorSubstract.Size = CType(resources.GetObject("cmdOperatorSubstract.Size"), System.Drawing.Size)
        Me.cmdOperatorSubstract.TabIndex = CType(resources.GetObject("cmdOperatorSubstract.TabIndex"), Integer)
        Me.cmdOperatorSubstract.Text = resources.GetString("cmdOperatorSubstract.Text")
        Me.cmdOperatorSubstract.TextAlign = CType(resources.GetObject("cmdOperatorSubstract.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorSubstract, resources.GetString("cmdOperatorSubstract.ToolTip"))
        Me.cmdOperatorSubstract.Visible = CType(resources.GetObject("cmdOperatorSubstract.Visible"), Boolean)
        '
        'cmdOperatorMultiply
        '
        Me.cmdOperatorMultiply.AccessibleDescription = resources.GetString("cmdOperatorMultiply.AccessibleDescription")
        Me.cmdOperatorMultiply.AccessibleName = resources.GetString("cmdOperatorMultiply.AccessibleName")
        Me.cmdOperatorMultiply.Anchor = CType(resources.GetObject("cmdOperatorMultiply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorMultiply.BackgroundImage = CType(resources.GetObject("cmdOperatorMultiply.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorMultiply.Dock = CType(resources.GetObject("cmdOperatorMultiply.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorMultiply.Enabled = CType(resources.GetObject("cmdOperatorMultiply.Enabled"), Boolean)
        Me.cmdOperatorMultiply.FlatStyle = CType(resources.GetObject("cmdOperatorMultiply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorMultiply.Font = CType(resources.GetObject("cmdOperatorMultiply.Font"), System.Drawing.Font)
        Me.cmdOperatorMultiply.Image = CType(resources.GetObject("cmdOperatorMultiply.Image"), System.Drawing.Image)
        Me.cmdOperatorMultiply.ImageAlign = CType(resources.GetObject("cmdOperatorMultiply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorMultiply.ImageIndex = CType(resources.GetObject("cmdOperatorMultiply.ImageIndex"), Integer)
        Me.cmdOperatorMultiply.ImeMode = CType(resources.GetObject("cmdOperatorMultiply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorMultiply.Location = CType(resources.GetObject("cmdOperatorMultiply.Location"), System.Drawing.Point)
        Me.cmdOperatorMultiply.Name = "cmdOperatorMultiply"
        Me.cmdOperatorMultiply.RightToLeft = CType(resources.GetObject("cmdOperatorMultiply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorMultiply.Size = CType(resources.GetObject("cmdOperatorMultiply.Size"), System.Drawing.Size)
        Me.cmdOperatorMultiply.TabIndex = CType(resources.GetObject("cmdOperatorMultiply.TabIndex"), Integer)
        Me.cmdOperatorMultiply.Text = resources.GetString("cmdOperatorMultiply.Text")
        Me.cmdOperatorMultiply.TextAlign = CType(resources.GetObject("cmdOperatorMultiply.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorMultiply, resources.GetString("cmdOperatorMultiply.ToolTip"))
        Me.cmdOperatorMultiply.Visible = CType(resources.GetObject("cmdOperatorMultiply.Visible"), Boolean)
        '
        'cmdOperatorDivise
        '
        Me.cmdOperatorDivise.AccessibleDescription = resources.GetString("cmdOperatorDivise.AccessibleDescription")
        Me.cmdOperatorDivise.AccessibleName = resources.GetString("cmdOperatorDivise.AccessibleName")
        Me.cmdOperatorDivise.Anchor = CType(resources.GetObject("cmdOperatorDivise.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorDivise.BackgroundImage = CType(resources.GetObject("cmdOperatorDivise.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorDivise.Dock = CType(resources.GetObject("cmdOperatorDivise.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorDivise.Enabled = CType(resources.GetObject("cmdOperatorDivise.Enabled"), Boolean)
        Me.cmdOperatorDivise.FlatStyle = CType(resources.GetObject("cmdOperatorDivise.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorDivise.Font = CType(resources.GetObject("cmdOperatorDivise.Font"), System.Drawing.Font)
        Me.cmdOperatorDivise.Image = CType(resources.GetObject("cmdOperatorDivise.Image"), System.Drawing.Image)
        Me.cmdOperatorDivise.ImageAlign = CType(resources.GetObject("cmdOperatorDivise.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorDivise.ImageIndex = CType(resources.GetObject("cmdOperatorDivise.ImageIndex"), Integer)
        Me.cmdOperatorDivise.ImeMode = CType(resources.GetObject("cmdOperatorDivise.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorDivise.Location = CType(resources.GetObject("cmdOperatorDivise.Location"), System.Drawing.Point)
        Me.cmdOperatorDivise.Name = "cmdOperatorDivise"
        Me.cmdOperatorDivise.RightToLeft = CType(resources.GetObject("cmdOperatorDivise.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorDivise.Size = CType(resources.GetObject("cmdOperatorDivise.Size"), System.Drawing.Size)
        Me.cmdOperatorDivise.TabIndex = CType(resources.GetObject("cmdOperatorDivise.TabIndex"), Integer)
        Me.cmdOperatorDivise.Text = resources.GetString("cmdOperatorDivise.Text")
        Me.cmdOperatorDivise.TextAlign = CType(resources.GetObject("cmdOperatorDivise.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorDivise, resources.GetString("cmdOperatorDivise.ToolTip"))
        Me.cmdOperatorDivise.Visible = CType(resources.GetObject("cmdOperatorDivise.Visible"), Boolean)
        '
        'cmdOperatorGreatThan
        '
        Me.cmdOperatorGreatThan.AccessibleDescription = resources.GetString("cmdOperatorGreatThan.AccessibleDescription")
        Me.cmdOperatorGreatThan.AccessibleName = resources.GetString("cmdOperatorGreatThan.AccessibleName")
        Me.cmdOperatorGreatThan.Anchor = CType(resources.GetObject("cmdOperatorGreatThan.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorGreatThan.BackgroundImage = CType(resources.GetObject("cmdOperatorGreatThan.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorGreatThan.Dock = CType(resources.GetObject("cmdOperatorGreatThan.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorGreatThan.Enabled = CType(resources.GetObject("cmdOperatorGreatThan.Enabled"), Boolean)
        Me.cmdOperatorGreatThan.FlatStyle = CType(resources.GetObject("cmdOperatorGreatThan.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorGreatThan.Font = CType(resources.GetObject("cmdOperatorGreatThan.Font"), System.Drawing.Font)
        Me.cmdOperatorGreatThan.Image = CType(resources.GetObject("cmdOperatorGreatThan.Image"), System.Drawing.Image)
        Me.cmdOperatorGreatThan.ImageAlign = CType(resources.GetObject("cmdOperatorGreatThan.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorGreatThan.ImageIndex = CType(resources.GetObject("cmdOperatorGreatThan.ImageIndex"), Integer)
        Me.cmdOperatorGreatThan.ImeMode = CType(resources.GetObject("cmdOperatorGreatThan.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorGreatThan.Location = CType(resources.GetObject("cmdOperatorGreatThan.Location"), System.Drawing.Point)
        Me.cmdOperatorGreatThan.Name = "cmdOperatorGreatThan"
        Me.cmdOperatorGreatThan.RightToLeft = CType(resources.GetObject("cmdOperatorGreatThan.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorGreatThan.Size = CType(resources.GetObject("cmdOperatorGreatThan.Size"), System.Drawing.Size)
        Me.cmdOperatorGreatThan.TabIndex = CType(resources.GetObject("cmdOperatorGreatThan.TabIndex"), Integer)
        Me.cmdOperatorGreatThan.Text = resources.GetString("cmdOperatorGreatThan.Text")
        Me.cmdOperatorGreatThan.TextAlign = CType(resources.GetObject("cmdOperatorGreatThan.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorGreatThan, resources.GetString("cmdOperatorGreatThan.ToolTip"))
        Me.cmdOperatorGreatThan.Visible = CType(resources.GetObject("cmdOperatorGreatThan.Visible"), Boolean)
        '
        'cmdOperatorEqual
        '
        Me.cmdOperatorEqual.AccessibleDescription = resources.GetString("cmdOperatorEqual.AccessibleDescription")
        Me.cmdOperatorEqual.AccessibleName = resources.GetString("cmdOperatorEqual.AccessibleName")
        Me.cmdOperatorEqual.Anchor = CType(resources.GetObject("cmdOperatorEqual.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorEqual.BackgroundImage = CType(resources.GetObject("cmdOperatorEqual.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorEqual.Dock = CType(resources.GetObject("cmdOperatorEqual.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorEqual.Enabled = CType(resources.GetObject("cmdOperatorEqual.Enabled"), Boolean)
        Me.cmdOperatorEqual.FlatStyle = CType(resources.GetObject("cmdOperatorEqual.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorEqual.Font = CType(resources.GetObject("cmdOperatorEqual.Font"), System.Drawing.Font)
        Me.cmdOperatorEqual.Image = CType(resources.GetObject("cmdOperatorEqual.Image"), System.Drawing.Image)
        Me.cmdOperatorEqual.ImageAlign = CType(resources.GetObject("cmdOperatorEqual.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorEqual.ImageIndex = CType(resources.GetObject("cmdOperatorEqual.ImageIndex"), Integer)
        Me.cmdOperatorEqual.ImeMode = CType(resources.GetObject("cmdOperatorEqual.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorEqual.Location = CType(resources.GetObject("cmdOperatorEqual.Location"), System.Drawing.Point)
        Me.cmdOperatorEqual.Name = "cmdOperatorEqual"
        Me.cmdOperatorEqual.RightToLeft = CType(resources.GetObject("cmdOperatorEqual.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorEqual.Size = CType(resources.GetObject("cmdOperatorEqual.Size"), System.Drawing.Size)
        Me.cmdOperatorEqual.TabIndex = CType(resources.GetObject("cmdOperatorEqual.TabIndex"), Integer)
        Me.cmdOperatorEqual.Text = resources.GetString("cmdOperatorEqual.Text")
        Me.cmdOperatorEqual.TextAlign = CType(resources.GetObject("cmdOperatorEqual.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorEqual, resources.GetString("cmdOperatorEqual.ToolTip"))
        Me.cmdOperatorEqual.Visible = CType(resources.GetObject("cmdOperatorEqual.Visible"), Boolean)
        '
        'cmdOperatorExponent
        '
        Me.cmdOperatorExponent.AccessibleDescription = resources.GetString("cmdOperatorExponent.AccessibleDescription")
        Me.cmdOperatorExponent.AccessibleName = resources.GetString("cmdOperatorExponent.AccessibleName")
        Me.cmdOperatorExponent.Anchor = CType(resources.GetObject("cmdOperatorExponent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorExponent.BackgroundImage = CType(resources.GetObject("cmdOperatorExponent.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorExponent.Dock = CType(resources.GetObject("cmdOperatorExponent.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorExponent.Enabled = CType(resources.GetObject("cmdOperatorExponent.Enabled"), Boolean)
        Me.cmdOperatorExponent.FlatStyle = CType(resources.GetObject("cmdOperatorExponent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorExponent.Font = CType(resources.GetObject("cmdOperatorExponent.Font"), System.Drawing.Font)
        Me.cmdOperatorExponent.Image = CType(resources.GetObject("cmdOperatorExponent.Image"), System.Drawing.Image)
        Me.cmdOperatorExponent.ImageAlign = CType(resources.GetObject("cmdOperatorExponent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorExponent.ImageIndex = CType(resources.GetObject("cmdOperatorExponent.ImageIndex"), Integer)
        Me.cmdOperatorExponent.ImeMode = CType(resources.GetObject("cmdOperatorExponent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorExponent.Location = CType(resources.GetObject("cmdOperatorExponent.Location"), System.Drawing.Point)
        Me.cmdOperatorExponent.Name = "cmdOperatorExponent"
        Me.cmdOperatorExponent.RightToLeft = CType(resources.GetObject("cmdOperatorExponent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorExponent.Size = CType(resources.GetObject("cmdOperatorExponent.Size"), System.Drawing.Size)
        Me.cmdOperatorExponent.TabIndex = CType(resources.GetObject("cmdOperatorExponent.TabIndex"), Integer)
        Me.cmdOperatorExponent.Text = resources.GetString("cmdOperatorExponent.Text")
        Me.cmdOperatorExponent.TextAlign = CType(resources.GetObject("cmdOperatorExponent.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorExponent, resources.GetString("cmdOperatorExponent.ToolTip"))
        Me.cmdOperatorExponent.Visible = CType(resources.GetObject("cmdOperatorExponent.Visible"), Boolean)
        '
        'cmdOperatorLessThan
        '
        Me.cmdOperatorLessThan.AccessibleDescription = resources.GetString("cmdOperatorLessThan.AccessibleDescription")
        Me.cmdOperatorLessThan.AccessibleName = resources.GetString("cmdOperatorLessThan.AccessibleName")
        Me.cmdOperatorLessThan.Anchor = CType(resources.GetObject("cmdOperatorLessThan.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorLessThan.BackgroundImage = CType(resources.GetObject("cmdOperatorLessThan.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorLessThan.Dock = CType(resources.GetObject("cmdOperatorLessThan.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorLessThan.Enabled = CType(resources.GetObject("cmdOperatorLessThan.Enabled"), Boolean)
        Me.cmdOperatorLessThan.FlatStyle = CType(resources.GetObject("cmdOperatorLessThan.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorLessThan.Font = CType(resources.GetObject("cmdOperatorLessThan.Font"), System.Drawing.Font)
        Me.cmdOperatorLessThan.Image = CType(resources.GetObject("cmdOperatorLessThan.Image"), System.Drawing.Image)
        Me.cmdOperatorLessThan.ImageAlign = CType(resources.GetObject("cmdOperatorLessThan.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorLessThan.ImageIndex = CType(resources.GetObject("cmdOperatorLessThan.ImageIndex"), Integer)
        Me.cmdOperatorLessThan.ImeMode = CType(resources.GetObject("cmdOperatorLessThan.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorLessThan.Location = CType(resources.GetObject("cmdOperatorLessThan.Location"), System.Drawing.Point)
        Me.cmdOperatorLessThan.Name = "cmdOperatorLessThan"
        Me.cmdOperatorLessThan.RightToLeft = CType(resources.GetObject("cmdOperatorLessThan.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorLessThan.Size = CType(resources.GetObject("cmdOperatorLessThan.Size"), System.Drawing.Size)
        Me.cmdOperatorLessThan.TabIndex = CType(resources.GetObject("cmdOperatorLessThan.TabIndex"), Integer)
        Me.cmdOperatorLessThan.Text = resources.GetString("cmdOperatorLessThan.Text")
        Me.cmdOperatorLessThan.TextAlign = CType(resources.GetObject("cmdOperatorLessThan.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorLessThan, resources.GetString("cmdOperatorLessThan.ToolTip"))
        Me.cmdOperatorLessThan.Visible = CType(resources.GetObject("cmdOperatorLessThan.Visible"), Boolean)
        '
        'cmdOperatorAnd
        '
        Me.cmdOperatorAnd.AccessibleDescription = resources.GetString("cmdOperatorAnd.AccessibleDescription")
        Me.cmdOperatorAnd.AccessibleName = resources.GetString("cmdOperatorAnd.AccessibleName")
        Me.cmdOperatorAnd.Anchor = CType(resources.GetObject("cmdOperatorAnd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorAnd.BackgroundImage = CType(resources.GetObject("cmdOperatorAnd.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorAnd.Dock = CType(resources.GetObject("cmdOperatorAnd.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorAnd.Enabled = CType(resources.GetObject("cmdOperatorAnd.Enabled"), Boolean)
        Me.cmdOperatorAnd.FlatStyle = CType(resources.GetObject("cmdOperatorAnd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorAnd.Font = CType(resources.GetObject("cmdOperatorAnd.Font"), System.Drawing.Font)
        Me.cmdOperatorAnd.Image = CType(resources.GetObject("cmdOperatorAnd.Image"), System.Drawing.Image)
        Me.cmdOperatorAnd.ImageAlign = CType(resources.GetObject("cmdOperatorAnd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorAnd.ImageIndex = CType(resources.GetObject("cmdOperatorAnd.ImageIndex"), Integer)
        Me.cmdOperatorAnd.ImeMode = CType(resources.GetObject("cmdOperatorAnd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorAnd.Location = CType(resources.GetObject("cmdOperatorAnd.Location"), System.Drawing.Point)
        Me.cmdOperatorAnd.Name = "cmdOperatorAnd"
        Me.cmdOperatorAnd.RightToLeft = CType(resources.GetObject("cmdOperatorAnd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorAnd.Size = CType(resources.GetObject("cmdOperatorAnd.Size"), System.Drawing.Size)
        Me.cmdOperatorAnd.TabIndex = CType(resources.GetObject("cmdOperatorAnd.TabIndex"), Integer)
        Me.cmdOperatorAnd.Text = resources.GetString("cmdOperatorAnd.Text")
        Me.cmdOperatorAnd.TextAlign = CType(resources.GetObject("cmdOperatorAnd.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorAnd, resources.GetString("cmdOperatorAnd.ToolTip"))
        Me.cmdOperatorAnd.Visible = CType(resources.GetObject("cmdOperatorAnd.Visible"), Boolean)
        '
        'cmdOperatorOr
        '
        Me.cmdOperatorOr.AccessibleDescription = resources.GetString("cmdOperatorOr.AccessibleDescription")
        Me.cmdOperatorOr.AccessibleName = resources.GetString("cmdOperatorOr.AccessibleName")
        Me.cmdOperatorOr.Anchor = CType(resources.GetObject("cmdOperatorOr.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorOr.BackgroundImage = CType(resources.GetObject("cmdOperatorOr.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorOr.Dock = CType(resources.GetObject("cmdOperatorOr.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorOr.Enabled = CType(resources.GetObject("cmdOperatorOr.Enabled"), Boolean)
        Me.cmdOperatorOr.FlatStyle = CType(resources.GetObject("cmdOperatorOr.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorOr.Font = CType(resources.GetObject("cmdOperatorOr.Font"), System.Drawing.Font)
        Me.cmdOperatorOr.Image = CType(resources.GetObject("cmdOperatorOr.Image"), System.Drawing.Image)
        Me.cmdOperatorOr.ImageAlign = CType(resources.GetObject("cmdOperatorOr.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorOr.ImageIndex = CType(resources.GetObject("cmdOperatorOr.ImageIndex"), Integer)
        Me.cmdOperatorOr.ImeMode = CType(resources.GetObject("cmdOperatorOr.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorOr.Location = CType(resources.GetObject("cmdOperatorOr.Location"), System.Drawing.Point)
        Me.cmdOperatorOr.Name = "cmdOperatorOr"
        Me.cmdOperatorOr.RightToLeft = CType(resources.GetObject("cmdOperatorOr.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorOr.Size = CType(resources.GetObject("cmdOperatorOr.Size"), System.Drawing.Size)
        Me.cmdOperatorOr.TabIndex = CType(resources.GetObject("cmdOperatorOr.TabIndex"), Integer)
        Me.cmdOperatorOr.Text = resources.GetString("cmdOperatorOr.Text")
        Me.cmdOperatorOr.TextAlign = CType(resources.GetObject("cmdOperatorOr.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorOr, resources.GetString("cmdOperatorOr.ToolTip"))
        Me.cmdOperatorOr.Visible = CType(resources.GetObject("cmdOperatorOr.Visible"), Boolean)
        '
        'cmdOperatorNot
        '
        Me.cmdOperatorNot.AccessibleDescription = resources.GetString("cmdOperatorNot.AccessibleDescription")
        Me.cmdOperatorNot.AccessibleName = resources.GetString("cmdOperatorNot.AccessibleName")
        Me.cmdOperatorNot.Anchor = CType(resources.GetObject("cmdOperatorNot.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorNot.BackgroundImage = CType(resources.GetObject("cmdOperatorNot.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorNot.Dock = CType(resources.GetObject("cmdOperatorNot.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorNot.Enabled = CType(resources.GetObject("cmdOperatorNot.Enabled"), Boolean)
        Me.cmdOperatorNot.FlatStyle = CType(resources.GetObject("cmdOperatorNot.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorNot.Font = CType(resources.GetObject("cmdOperatorNot.Font"), System.Drawing.Font)
        Me.cmdOperatorNot.Image = CType(resources.GetObject("cmdOperatorNot.Image"), System.Drawing.Image)
        Me.cmdOperatorNot.ImageAlign = CType(resources.GetObject("cmdOperatorNot.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorNot.ImageIndex = CType(resources.GetObject("cmdOperatorNot.ImageIndex"), Integer)
        Me.cmdOperatorNot.ImeMode = CType(resources.GetObject("cmdOperatorNot.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorNot.Location = CType(resources.GetObject("cmdOperatorNot.Location"), System.Drawing.Point)
        Me.cmdOperatorNot.Name = "cmdOperatorNot"
        Me.cmdOperatorNot.RightToLeft = CType(resources.GetObject("cmdOperatorNot.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorNot.Size = CType(resources.GetObject("cmdOperatorNot.Size"), System.Drawing.Size)
        Me.cmdOperatorNot.TabIndex = CType(resources.GetObject("cmdOperatorNot.TabIndex"), Integer)
        Me.cmdOperatorNot.Text = resources.GetString("cmdOperatorNot.Text")
        Me.cmdOperatorNot.TextAlign = CType(resources.GetObject("cmdOperatorNot.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorNot, resources.GetString("cmdOperatorNot.ToolTip"))
        Me.cmdOperatorNot.Visible = CType(resources.GetObject("cmdOperatorNot.Visible"), Boolean)
        '
        'cmdOperatorBracket
        '
        Me.cmdOperatorBracket.AccessibleDescription = resources.GetString("cmdOperatorBracket.AccessibleDescription")
        Me.cmdOperatorBracket.AccessibleName = resources.GetString("cmdOperatorBracket.AccessibleName")
        Me.cmdOperatorBracket.Anchor = CType(resources.GetObject("cmdOperatorBracket.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOperatorBracket.BackgroundImage = CType(resources.GetObject("cmdOperatorBracket.BackgroundImage"), System.Drawing.Image)
        Me.cmdOperatorBracket.Dock = CType(resources.GetObject("cmdOperatorBracket.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOperatorBracket.Enabled = CType(resources.GetObject("cmdOperatorBracket.Enabled"), Boolean)
        Me.cmdOperatorBracket.FlatStyle = CType(resources.GetObject("cmdOperatorBracket.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOperatorBracket.Font = CType(resources.GetObject("cmdOperatorBracket.Font"), System.Drawing.Font)
        Me.cmdOperatorBracket.Image = CType(resources.GetObject("cmdOperatorBracket.Image"), System.Drawing.Image)
        Me.cmdOperatorBracket.ImageAlign = CType(resources.GetObject("cmdOperatorBracket.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOperatorBracket.ImageIndex = CType(resources.GetObject("cmdOperatorBracket.ImageIndex"), Integer)
        Me.cmdOperatorBracket.ImeMode = CType(resources.GetObject("cmdOperatorBracket.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOperatorBracket.Location = CType(resources.GetObject("cmdOperatorBracket.Location"), System.Drawing.Point)
        Me.cmdOperatorBracket.Name = "cmdOperatorBracket"
        Me.cmdOperatorBracket.RightToLeft = CType(resources.GetObject("cmdOperatorBracket.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOperatorBracket.Size = CType(resources.GetObject("cmdOperatorBracket.Size"), System.Drawing.Size)
        Me.cmdOperatorBracket.TabIndex = CType(resources.GetObject("cmdOperatorBracket.TabIndex"), Integer)
        Me.cmdOperatorBracket.Text = resources.GetString("cmdOperatorBracket.Text")
        Me.cmdOperatorBracket.TextAlign = CType(resources.GetObject("cmdOperatorBracket.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.cmdOperatorBracket, resources.GetString("cmdOperatorBracket.ToolTip"))
        Me.cmdOperatorBracket.Visible = CType(resources.GetObject("cmdOperatorBracket.Visible"), Boolean)
        '
        'txtFormula
        '
        Me.txtFormula.AccessibleDescription = resources.GetString("txtFormula.AccessibleDescription")
        Me.txtFormula.AccessibleName = resources.GetString("txtFormula.AccessibleName")
        Me.txtFormula.Anchor = CType(resources.GetObject("txtFormula.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtFormula.AutoSize = CType(resources.GetObject("txtFormula.AutoSize"), Boolean)
        Me.txtFormula.BackgroundImage = CType(resources.GetObject("txtFormula.BackgroundImage"), System.Drawing.Image)
        Me.txtFormula.Dock = CType(resources.GetObject("txtFormula.Dock"), System.Windows.Forms.DockStyle)
        Me.txtFormula.Enabled = CType(resources.GetObject("txtFormula.Enabled"), Boolean)
        Me.txtFormula.Font = CType(resources.GetObject("txtFormula.Font"), System.Drawing.Font)
        Me.txtFormula.ImeMode = CType(resources.GetObject("txtFormula.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtFormula.Location = CType(resources.GetObject("txtFormula.Location"), System.Drawing.Point)
        Me.txtFormula.MaxLength = CType(resources.GetObject("txtFormula.MaxLength"), Integer)
        Me.txtFormula.Multiline = CType(resources.GetObject("txtFormula.Multiline"), Boolean)
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.PasswordChar = CType(resources.GetObject("txtFormula.PasswordChar"), Char)
        Me.txtFormula.RightToLeft = CType(resources.GetObject("txtFormula.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtFormula.ScrollBars = CType(resources.GetObject("txtFormula.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtFormula.Size = CType(resources.GetObject("txtFormula.Size"), System.Drawing.Size)
        Me.txtFormula.TabIndex = CType(resources.GetObject("txtFormula.TabIndex"), Integer)
        Me.txtFormula.Text = resources.GetString("txtFormula.Text")
        Me.txtFormula.TextAlign = CType(resources.GetObject("txtFormula.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.tltFormula.SetToolTip(Me.txtFormula, resources.GetString("txtFormula.ToolTip"))
        Me.txtFormula.Visible = CType(resources.GetObject("txtFormula.Visible"), Boolean)
        Me.txtFormula.WordWrap = CType(resources.GetObject("txtFormula.WordWrap"), Boolean)
        '
        'lstVariable
        '
        Me.lstVariable.AccessibleDescription = resources.GetString("lstVariable.AccessibleDescription")
        Me.lstVariable.AccessibleName = resources.GetString("lstVariable.AccessibleName")
        Me.lstVariable.AllowDrop = True
        Me.lstVariable.Anchor = CType(resources.GetObject("lstVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariable.BackgroundImage = CType(resources.GetObject("lstVariable.BackgroundImage"), System.Drawing.Image)
        Me.lstVariable.ColumnWidth = CType(resources.GetObject("lstVariable.ColumnWidth"), Integer)
        Me.lstVariable.Dock = CType(resources.GetObject("lstVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariable.Enabled = CType(resources.GetObject("lstVariable.Enabled"), Boolean)
        Me.lstVariable.Font = CType(resources.GetObject("lstVariable.Font"), System.Drawing.Font)
        Me.lstVariable.HorizontalExtent = CType(resources.GetObject("lstVariable.HorizontalExtent"), Integer)
        Me.lstVariable.HorizontalScrollbar = CType(resources.GetObject("lstVariable.HorizontalScrollbar"), Boolean)
        Me.lstVariable.ImeMode = CType(resources.GetObject("lstVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariable.IntegralHeight = CType(resources.GetObject("lstVariable.IntegralHeight"), Boolean)
        Me.lstVariable.ItemHeight = CType(resources.GetObject("lstVariable.ItemHeight"), Integer)
        Me.lstVariable.Location = CType(resources.GetObject("lstVariable.Location"), System.Drawing.Point)
        Me.lstVariable.Name = "lstVariable"
        Me.lstVariable.RightToLeft = CType(resources.GetObject("lstVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstVariable.Size = CType(resources.GetObject("lstVariable.Size"), System.Drawing.Size)
        Me.lstVariable.TabIndex = CType(resources.GetObject("lstVariable.TabIndex"), Integer)
        Me.tltFormula.SetToolTip(Me.lstVariable, resources.GetString("lstVariable.ToolTip"))
        Me.lstVariable.Visible = CType(resources.GetObject("lstVariable.Visible"), Boolean)
        '
        'lblTargetColumn
        '
        Me.lblTargetColumn.AccessibleDescription = resources.GetString("lblTargetColumn.AccessibleDescription")
        Me.lblTargetColumn.AccessibleName = resources.GetString("lblTargetColumn.AccessibleName")
        Me.lblTargetColumn.Anchor = CType(resources.GetObject("lblTargetColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTargetColumn.AutoSize = CType(resources.GetObject("lblTargetColumn.AutoSize"), Boolean)
        Me.lblTargetColumn.Dock = CType(resources.GetObject("lblTargetColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTargetColumn.Enabled = CType(resources.GetObject("lblTargetColumn.Enabled"), Boolean)
        Me.lblTargetColumn.Font = CType(resources.GetObject("lblTargetColumn.Font"), System.Drawing.Font)
        Me.lblTargetColumn.Image = CType(resources.GetObject("lblTargetColumn.Image"), System.Drawing.Image)
        Me.lblTargetColumn.ImageAlign = CType(resources.GetObject("lblTargetColumn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTargetColumn.ImageIndex = CType(resources.GetObject("lblTargetColumn.ImageIndex"), Integer)
        Me.lblTargetColumn.ImeMode = CType(resources.GetObject("lblTargetColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTargetColumn.Location = CType(resources.GetObject("lblTargetColumn.Location"), System.Drawing.Point)
        Me.lblTargetColumn.Name = "lblTargetColumn"
        Me.lblTargetColumn.RightToLeft = CType(resources.GetObject("lblTargetColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTargetColumn.Size = CType(resources.GetObject("lblTargetColumn.Size"), System.Drawing.Size)
        Me.lblTargetColumn.TabIndex = CType(resources.GetObject("lblTargetColumn.TabIndex"), Integer)
        Me.lblTargetColumn.Text = resources.GetString("lblTargetColumn.Text")
        Me.lblTargetColumn.TextAlign = CType(resources.GetObject("lblTargetColumn.TextAlign"), System.Drawing.ContentAlignment)
        Me.tltFormula.SetToolTip(Me.lblTargetColumn, resources.GetString("lblTargetColumn.ToolTip"))
        Me.lblTargetColumn.Visible = CType(resources.GetObject("lblTargetColumn.Visible"), Boolean)
        '
        'cboTargetColumn
        '
        Me.cboTargetColumn.AccessibleDescription = resources.GetString("cboTargetColumn.AccessibleDescription")
        Me.cboTargetColumn.AccessibleName = resources.GetString("cboTargetColumn.AccessibleName")
        Me.cboTargetColumn.Anchor = CType(resources.GetObject("cboTargetColumn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboTargetColumn.BackgroundImage = CType(resources.GetObject("cboTargetColumn.BackgroundImage"), System.Drawing.Image)
        Me.cboTargetColumn.Dock = CType(resources.GetObject("cboTargetColumn.Dock"), System.Windows.Forms.DockStyle)
        Me.cboTargetColumn.Enabled = CType(resources.GetObject("cboTargetColumn.Enabled"), Boolean)
        Me.cboTargetColumn.Font = CType(resources.GetObject("cboTargetColumn.Font"), System.Drawing.Font)
        Me.cboTargetColumn.ImeMode = CType(resources.GetObject("cboTargetColumn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboTargetColumn.IntegralHeight = CType(resources.GetObject("cboTargetColumn.IntegralHeight"), Boolean)
        Me.cboTargetColumn.ItemHeight = CType(resources.GetObject("cboTargetColumn.ItemHeight"), Integer)
        Me.cboTargetColumn.Location = CType(resources.GetObject("cboTargetColumn.Location"), System.Drawing.Point)
        Me.cboTargetColumn.MaxDropDownItems = CType(resources.GetObject("cboTargetColumn.MaxDropDownItems"), Integer)
        Me.cboTargetColumn.MaxLength = CType(resources.GetObject("cboTargetColumn.MaxLength"), Integer)
        Me.cboTargetColumn.Name = "cboTargetColumn"
        Me.cboTargetColumn.RightToLeft = CType(resources.GetObject("cboTargetColumn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboTargetColumn.Size = CType(resources.GetObject("cboTargetColumn.Size"), System.Drawing.Size)
        Me.cboTargetColumn.TabIndex = CType(resources.GetObject("cboTargetColumn.TabIndex"), Integer)
        Me.cboTargetColumn.Text = resources.GetString("cboTargetColumn.Text")
        Me.tltFormula.SetToolTip(Me.cboTargetColumn, resources.GetString("cboTargetColumn.ToolTip"))
        Me.cboTargetColumn.Visible = CType(resources.GetObject("cboTargetColumn.Visible"), Boolean)
        '
        'frmFormula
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
        Me.Controls.Add(Me.lstVariable)
        Me.Controls.Add(Me.txtFormula)
        Me.Controls.Add(Me.cmdOperatorAdd)
        Me.Controls.Add(Me.grpFunction)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOperatorSubstract)
        Me.Controls.Add(Me.cmdOperatorMultiply)
        Me.Controls.Add(Me.cmdOperatorDivise)
        Me.Controls.Add(Me.cmdOperatorGreatThan)
        Me.Controls.Add(Me.cmdOperatorEqual)
        Me.Controls.Add(Me.cmdOperatorExponent)
        Me.Controls.Add(Me.cmdOperatorLessThan)
        Me.Controls.Add(Me.cmdOperatorAnd)
        Me.Controls.Add(Me.cmdOperatorOr)
        Me.Controls.Add(Me.cmdOperatorNot)
        Me.Controls.Add(Me.cmdOperatorBracket)
        Me.Controls.Add(Me.cboTargetColumn)
        Me.Controls.Add(Me.lblTargetColumn)
        Me.Controls.Add(Me.lblFunctionLabel)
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
        Me.Name = "frmFormula"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tltFormula.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.grpFunction.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
