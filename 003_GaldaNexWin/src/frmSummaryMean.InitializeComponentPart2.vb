Partial Public Class frmSummaryMean
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryMean))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cmdTabSet
        '
        Me.cmdTabSet.Location = CType(resources.GetObject("cmdTabSet.Location"), System.Drawing.Point)
        Me.cmdTabSet.Name = "cmdTabSet"
        Me.cmdTabSet.RightToLeft = CType(resources.GetObject("cmdTabSet.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdTabSet.Size = CType(resources.GetObject("cmdTabSet.Size"), System.Drawing.Size)
        Me.cmdTabSet.TabIndex = CType(resources.GetObject("cmdTabSet.TabIndex"), Integer)
        Me.cmdTabSet.Text = resources.GetString("cmdTabSet.Text")
        Me.cmdTabSet.TextAlign = CType(resources.GetObject("cmdTabSet.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabSet.Visible = CType(resources.GetObject("cmdTabSet.Visible"), Boolean)
        '
        'cmdTabClear
        '
        Me.cmdTabClear.AccessibleDescription = resources.GetString("cmdTabClear.AccessibleDescription")
        Me.cmdTabClear.AccessibleName = resources.GetString("cmdTabClear.AccessibleName")
        Me.cmdTabClear.Anchor = CType(resources.GetObject("cmdTabClear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdTabClear.BackgroundImage = CType(resources.GetObject("cmdTabClear.BackgroundImage"), System.Drawing.Image)
        Me.cmdTabClear.Dock = CType(resources.GetObject("cmdTabClear.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdTabClear.Enabled = CType(resources.GetObject("cmdTabClear.Enabled"), Boolean)
        Me.cmdTabClear.FlatStyle = CType(resources.GetObject("cmdTabClear.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdTabClear.Font = CType(resources.GetObject("cmdTabClear.Font"), System.Drawing.Font)
        Me.cmdTabClear.Image = CType(resources.GetObject("cmdTabClear.Image"), System.Drawing.Image)
        Me.cmdTabClear.ImageAlign = CType(resources.GetObject("cmdTabClear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabClear.ImageIndex = CType(resources.GetObject("cmdTabClear.ImageIndex"), Integer)
        Me.cmdTabClear.ImeMode = CType(resources.GetObject("cmdTabClear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdTabClear.Location = CType(resources.GetObject("cmdTabClear.Location"), System.Drawing.Point)
        Me.cmdTabClear.Name = "cmdTabClear"
        Me.cmdTabClear.RightToLeft = CType(resources.GetObject("cmdTabClear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdTabClear.Size = CType(resources.GetObject("cmdTabClear.Size"), System.Drawing.Size)
        Me.cmdTabClear.TabIndex = CType(resources.GetObject("cmdTabClear.TabIndex"), Integer)
        Me.cmdTabClear.Text = resources.GetString("cmdTabClear.Text")
        Me.cmdTabClear.TextAlign = CType(resources.GetObject("cmdTabClear.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTabClear.Visible = CType(resources.GetObject("cmdTabClear.Visible"), Boolean)
        '
        'cboTabStop
        '
        Me.cboTabStop.AccessibleDescription = resources.GetString("cboTabStop.AccessibleDescription")
        Me.cboTabStop.AccessibleName = resources.GetString("cboTabStop.AccessibleName")
        Me.cboTabStop.Anchor = CType(resources.GetObject("cboTabStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboTabStop.BackgroundImage = CType(resources.GetObject("cboTabStop.BackgroundImage"), System.Drawing.Image)
        Me.cboTabStop.Dock = CType(resources.GetObject("cboTabStop.Dock"), System.Windows.Forms.DockStyle)
        Me.cboTabStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboTabStop.Enabled = CType(resources.GetObject("cboTabStop.Enabled"), Boolean)
        Me.cboTabStop.Font = CType(resources.GetObject("cboTabStop.Font"), System.Drawing.Font)
        Me.cboTabStop.ImeMode = CType(resources.GetObject("cboTabStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboTabStop.IntegralHeight = CType(resources.GetObject("cboTabStop.IntegralHeight"), Boolean)
        Me.cboTabStop.ItemHeight = CType(resources.GetObject("cboTabStop.ItemHeight"), Integer)
        Me.cboTabStop.Location = CType(resources.GetObject("cboTabStop.Location"), System.Drawing.Point)
        Me.cboTabStop.MaxDropDownItems = CType(resources.GetObject("cboTabStop.MaxDropDownItems"), Integer)
        Me.cboTabStop.MaxLength = CType(resources.GetObject("cboTabStop.MaxLength"), Integer)
        Me.cboTabStop.Name = "cboTabStop"
        Me.cboTabStop.RightToLeft = CType(resources.GetObject("cboTabStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboTabStop.Size = CType(resources.GetObject("cboTabStop.Size"), System.Drawing.Size)
        Me.cboTabStop.TabIndex = CType(resources.GetObject("cboTabStop.TabIndex"), Integer)
        Me.cboTabStop.Text = resources.GetString("cboTabStop.Text")
        Me.cboTabStop.Visible = CType(resources.GetObject("cboTabStop.Visible"), Boolean)
        '
        'exbReportRegional
        '
        Me.exbReportRegional.AccessibleDescription = resources.GetString("exbReportRegional.AccessibleDescription")
        Me.exbReportRegional.AccessibleName = resources.GetString("exbReportRegional.AccessibleName")
        Me.exbReportRegional.Anchor = CType(resources.GetObject("exbReportRegional.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbReportRegional.AutoScroll = CType(resources.GetObject("exbReportRegional.AutoScroll"), Boolean)
        Me.exbReportRegional.AutoScrollMargin = CType(resources.GetObject("exbReportRegional.AutoScrollMargin"), System.Drawing.Size)
        Me.exbReportRegional.AutoScrollMinSize = CType(resources.GetObject("exbReportRegional.AutoScrollMinSize"), System.Drawing.Size)
        Me.exbReportRegional.BackgroundImage = CType(resources.GetObject("exbReportRegional.BackgroundImage"), System.Drawing.Image)
        Me.exbReportRegional.Controls.Add(Me.grpFormatNum)
        Me.exbReportRegional.Dock = CType(resources.GetObject("exbReportRegional.Dock"), System.Windows.Forms.DockStyle)
        Me.exbReportRegional.Enabled = CType(resources.GetObject("exbReportRegional.Enabled"), Boolean)
        Me.exbReportRegional.Font = CType(resources.GetObject("exbReportRegional.Font"), System.Drawing.Font)
        Me.exbReportRegional.ImeMode = CType(resources.GetObject("exbReportRegional.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReportRegional.Location = CType(resources.GetObject("exbReportRegional.Location"), System.Drawing.Point)
        Me.exbReportRegional.Name = "exbReportRegional"
        Me.exbReportRegional.RightToLeft = CType(resources.GetObject("exbReportRegional.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReportRegional.Size = CType(resources.GetObject("exbReportRegional.Size"), System.Drawing.Size)
        Me.exbReportRegional.TabIndex = CType(resources.GetObject("exbReportRegional.TabIndex"), Integer)
        Me.exbReportRegional.Text = resources.GetString("exbReportRegional.Text")
        Me.exbReportRegional.Visible = CType(resources.GetObject("exbReportRegional.Visible"), Boolean)
        '
        'grpFormatNum
        '
        Me.grpFormatNum.AccessibleDescription = resources.GetString("grpFormatNum.AccessibleDescription")
        Me.grpFormatNum.AccessibleName = resources.GetString("grpFormatNum.AccessibleName")
        Me.grpFormatNum.Anchor = CType(resources.GetObject("grpFormatNum.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpFormatNum.BackgroundImage = CType(resources.GetObject("grpFormatNum.BackgroundImage"), System.Drawing.Image)
        Me.grpFormatNum.Controls.Add(Me.cboLeadingDigit)
        Me.grpFormatNum.Controls.Add(Me.cboNegativeNumbers)
        Me.grpFormatNum.Controls.Add(Me.cboDigitsAfterDecimal)
        Me.grpFormatNum.Controls.Add(Me.lblLeadingDigit)
        Me.grpFormatNum.Controls.Add(Me.lblDigitsAfterDecimal)
        Me.grpFormatNum.Controls.Add(Me.cboGroupDigits)
        Me.grpFormatNum.Controls.Add(Me.lblNegativeNumbers)
        Me.grpFormatNum.Controls.Add(Me.lblGroupDigits)
        Me.grpFormatNum.Dock = CType(resources.GetObject("grpFormatNum.Dock"), System.Windows.Forms.DockStyle)
        Me.grpFormatNum.Enabled = CType(resources.GetObject("grpFormatNum.Enabled"), Boolean)
        Me.grpFormatNum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFormatNum.Font = CType(resources.GetObject("grpFormatNum.Font"), System.Drawing.Font)
        Me.grpFormatNum.ImeMode = CType(resources.GetObject("grpFormatNum.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpFormatNum.Location = CType(resources.GetObject("grpFormatNum.Location"), System.Drawing.Point)
        Me.grpFormatNum.Name = "grpFormatNum"
        Me.grpFormatNum.RightToLeft = CType(resources.GetObject("grpFormatNum.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpFormatNum.Size = CType(resources.GetObject("grpFormatNum.Size"), System.Drawing.Size)
        Me.grpFormatNum.TabIndex = CType(resources.GetObject("grpFormatNum.TabIndex"), Integer)
        Me.grpFormatNum.TabStop = False
        Me.grpFormatNum.Text = resources.GetString("grpFormatNum.Text")
        Me.grpFormatNum.Visible = CType(resources.GetObject("grpFormatNum.Visible"), Boolean)
        '
        'cboLeadingDigit
        '
        Me.cboLeadingDigit.AccessibleDescription = resources.GetString("cboLeadingDigit.AccessibleDescription")
        Me.cboLeadingDigit.AccessibleName = resources.GetString("cboLeadingDigit.AccessibleName")
        Me.cboLeadingDigit.Anchor = CType(resources.GetObject("cboLeadingDigit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboLeadingDigit.BackgroundImage = CType(resources.GetObject("cboLeadingDigit.BackgroundImage"), System.Drawing.Image)
        Me.cboLeadingDigit.Dock = CType(resources.GetObject("cboLeadingDigit.Dock"), System.Windows.Forms.DockStyle)
        Me.cboLeadingDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeadingDigit.Enabled = CType(resources.GetObject("cboLeadingDigit.Enabled"), Boolean)
        Me.cboLeadingDigit.Font = CType(resources.GetObject("cboLeadingDigit.Font"), System.Drawing.Font)
        Me.cboLeadingDigit.ImeMode = CType(resources.GetObject("cboLeadingDigit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboLeadingDigit.IntegralHeight = CType(resources.GetObject("cboLeadingDigit.IntegralHeight"), Boolean)
        Me.cboLeadingDigit.ItemHeight = CType(resources.GetObject("cboLeadingDigit.ItemHeight"), Integer)
        Me.cboLeadingDigit.Location = CType(resources.GetObject("cboLeadingDigit.Location"), System.Drawing.Point)
        Me.cboLeadingDigit.MaxDropDownItems = CType(resources.GetObject("cboLeadingDigit.MaxDropDownItems"), Integer)
        Me.cboLeadingDigit.MaxLength = CType(resources.GetObject("cboLeadingDigit.MaxLength"), Integer)
        Me.cboLeadingDigit.Name = "cboLeadingDigit"
        Me.cboLeadingDigit.RightToLeft = CType(resources.GetObject("cboLeadingDigit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboLeadingDigit.Size = CType(resources.GetObject("cboLeadingDigit.Size"), System.Drawing.Size)
        Me.cboLeadingDigit.TabIndex = CType(resources.GetObject("cboLeadingDigit.TabIndex"), Integer)
        Me.cboLeadingDigit.Text = resources.GetString("cboLeadingDigit.Text")
        Me.cboLeadingDigit.Visible = CType(resources.GetObject("cboLeadingDigit.Visible"), Boolean)
        '
        'cboNegativeNumbers
        '
        Me.cboNegativeNumbers.AccessibleDescription = resources.GetString("cboNegativeNumbers.AccessibleDescription")
        Me.cboNegativeNumbers.AccessibleName = resources.GetString("cboNegativeNumbers.AccessibleName")
        Me.cboNegativeNumbers.Anchor = CType(resources.GetObject("cboNegativeNumbers.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboNegativeNumbers.BackgroundImage = CType(resources.GetObject("cboNegativeNumbers.BackgroundImage"), System.Drawing.Image)
        Me.cboNegativeNumbers.Dock = CType(resources.GetObject("cboNegativeNumbers.Dock"), System.Windows.Forms.DockStyle)
        Me.cboNegativeNumbers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNegativeNumbers.Enabled = CType(resources.GetObject("cboNegativeNumbers.Enabled"), Boolean)
        Me.cboNegativeNumbers.Font = CType(resources.GetObject("cboNegativeNumbers.Font"), System.Drawing.Font)
        Me.cboNegativeNumbers.ImeMode = CType(resources.GetObject("cboNegativeNumbers.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboNegativeNumbers.IntegralHeight = CType(resources.GetObject("cboNegativeNumbers.IntegralHeight"), Boolean)
        Me.cboNegativeNumbers.ItemHeight = CType(resources.GetObject("cboNegativeNumbers.ItemHeight"), Integer)
        Me.cboNegativeNumbers.Location = CType(resources.GetObject("cboNegativeNumbers.Location"), System.Drawing.Point)
        Me.cboNegativeNumbers.MaxDropDownItems = CType(resources.GetObject("cboNegativeNumbers.MaxDropDownItems"), Integer)
        Me.cboNegativeNumbers.MaxLength = CType(resources.GetObject("cboNegativeNumbers.MaxLength"), Integer)
        Me.cboNegativeNumbers.Name = "cboNegativeNumbers"
        Me.cboNegativeNumbers.RightToLeft = CType(resources.GetObject("cboNegativeNumbers.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboNegativeNumbers.Size = CType(resources.GetObject("cboNegativeNumbers.Size"), System.Drawing.Size)
        Me.cboNegativeNumbers.TabIndex = CType(resources.GetObject("cboNegativeNumbers.TabIndex"), Integer)
        Me.cboNegativeNumbers.Text = resources.GetString("cboNegativeNumbers.Text")
        Me.cboNegativeNumbers.Visible = CType(resources.GetObject("cboNegativeNumbers.Visible"), Boolean)
        '
        'cboDigitsAfterDecimal
        '
        Me.cboDigitsAfterDecimal.AccessibleDescription = resources.GetString("cboDigitsAfterDecimal.AccessibleDescription")
        Me.cboDigitsAfterDecimal.AccessibleName = resources.GetString("cboDigitsAfterDecimal.AccessibleName")
        Me.cboDigitsAfterDecimal.Anchor = CType(resources.GetObject("cboDigitsAfterDecimal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboDigitsAfterDecimal.BackgroundImage = CType(resources.GetObject("cboDigitsAfterDecimal.BackgroundImage"), System.Drawing.Image)
        Me.cboDigitsAfterDecimal.Dock = CType(resources.GetObject("cboDigitsAfterDecimal.Dock"), System.Windows.Forms.DockStyle)
        Me.cboDigitsAfterDecimal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDigitsAfterDecimal.Enabled = CType(resources.GetObject("cboDigitsAfterDecimal.Enabled"), Boolean)
        Me.cboDigitsAfterDecimal.Font = CType(resources.GetObject("cboDigitsAfterDecimal.Font"), System.Drawing.Font)
        Me.cboDigitsAfterDecimal.ImeMode = CType(resources.GetObject("cboDigitsAfterDecimal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboDigitsAfterDecimal.IntegralHeight = CType(resources.GetObject("cboDigitsAfterDecimal.IntegralHeight"), Boolean)
        Me.cboDigitsAfterDecimal.ItemHeight = CType(resources.GetObject("cboDigitsAfterDecimal.ItemHeight"), Integer)
        Me.cboDigitsAfterDecimal.Location = CType(resources.GetObject("cboDigitsAfterDecimal.Location"), System.Drawing.Point)
        Me.cboDigitsAfterDecimal.MaxDropDownItems = CType(resources.GetObject("cboDigitsAfterDecimal.MaxDropDownItems"), Integer)
        Me.cboDigitsAfterDecimal.MaxLength = CType(resources.GetObject("cboDigitsAfterDecimal.MaxLength"), Integer)
        Me.cboDigitsAfterDecimal.Name = "cboDigitsAfterDecimal"
        Me.cboDigitsAfterDecimal.RightToLeft = CType(resources.GetObject("cboDigitsAfterDecimal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboDigitsAfterDecimal.Size = CType(resources.GetObject("cboDigitsAfterDecimal.Size"), System.Drawing.Size)
        Me.cboDigitsAfterDecimal.TabIndex = CType(resources.GetObject("cboDigitsAfterDecimal.TabIndex"), Integer)
        Me.cboDigitsAfterDecimal.Text = resources.GetString("cboDigitsAfterDecimal.Text")
        Me.cboDigitsAfterDecimal.Visible = CType(resources.GetObject("cboDigitsAfterDecimal.Visible"), Boolean)
        '
        'lblLeadingDigit
        '
        Me.lblLeadingDigit.AccessibleDescription = resources.GetString("lblLeadingDigit.AccessibleDescription")
        Me.lblLeadingDigit.AccessibleName = resources.GetString("lblLeadingDigit.AccessibleName")
        Me.lblLeadingDigit.Anchor = CType(resources.GetObject("lblLeadingDigit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLeadingDigit.AutoSize = CType(resources.GetObject("lblLeadingDigit.AutoSize"), Boolean)
        Me.lblLeadingDigit.Dock = CType(resources.GetObject("lblLeadingDigit.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLeadingDigit.Enabled = CType(resources.GetObject("lblLeadingDigit.Enabled"), Boolean)
        Me.lblLeadingDigit.Font = CType(resources.GetObject("lblLeadingDigit.Font"), System.Drawing.Font)
        Me.lblLeadingDigit.Image = CType(resources.GetObject("lblLeadingDigit.Image"), System.Drawing.Image)
        Me.lblLeadingDigit.ImageAlign = CType(resources.GetObject("lblLeadingDigit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLeadingDigit.ImageIndex = CType(resources.GetObject("lblLeadingDigit.ImageIndex"), Integer)
        Me.lblLeadingDigit.ImeMode = CType(resources.GetObject("lblLeadingDigit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLeadingDigit.Location = CType(resources.GetObject("lblLeadingDigit.Location"), System.Drawing.Point)
        Me.lblLeadingDigit.Name = "lblLeadingDigit"
        Me.lblLeadingDigit.RightToLeft = CType(resources.GetObject("lblLeadingDigit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLeadingDigit.Size = CType(resources.GetObject("lblLeadingDigit.Size"), System.Drawing.Size)
        Me.lblLeadingDigit.TabIndex = CType(resources.GetObject("lblLeadingDigit.TabIndex"), Integer)
        Me.lblLeadingDigit.Text = resources.GetString("lblLeadingDigit.Text")
        Me.lblLeadingDigit.TextAlign = CType(resources.GetObject("lblLeadingDigit.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLeadingDigit.Visible = CType(resources.GetObject("lblLeadingDigit.Visible"), Boolean)
        '
        'lblDigitsAfterDecimal
        '
        Me.lblDigitsAfterDecimal.AccessibleDescription = resources.GetString("lblDigitsAfterDecimal.AccessibleDescription")
        Me.lblDigitsAfterDecimal.AccessibleName = resources.GetString("lblDigitsAfterDecimal.AccessibleName")
        Me.lblDigitsAfterDecimal.Anchor = CType(resources.GetObject("lblDigitsAfterDecimal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDigitsAfterDecimal.AutoSize = CType(resources.GetObject("lblDigitsAfterDecimal.AutoSize"), Boolean)
        Me.lblDigitsAfterDecimal.Dock = CType(resources.GetObject("lblDigitsAfterDecimal.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDigitsAfterDecimal.Enabled = CType(resources.GetObject("lblDigitsAfterDecimal.Enabled"), Boolean)
        Me.lblDigitsAfterDecimal.Font = CType(resources.GetObject("lblDigitsAfterDecimal.Font"), System.Drawing.Font)
        Me.lblDigitsAfterDecimal.Image = CType(resources.GetObject("lblDigitsAfterDecimal.Image"), System.Drawing.Image)
        Me.lblDigitsAfterDecimal.ImageAlign = CType(resources.GetObject("lblDigitsAfterDecimal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDigitsAfterDecimal.ImageIndex = CType(resources.GetObject("lblDigitsAfterDecimal.ImageIndex"), Integer)
        Me.lblDigitsAfterDecimal.ImeMode = CType(resources.GetObject("lblDigitsAfterDecimal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDigitsAfterDecimal.Location = CType(resources.GetObject("lblDigitsAfterDecimal.Location"), System.Drawing.Point)
        Me.lblDigitsAfterDecimal.Name = "lblDigitsAfterDecimal"
        Me.lblDigitsAfterDecimal.RightToLeft = CType(resources.GetObject("lblDigitsAfterDecimal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDigitsAfterDecimal.Size = CType(resources.GetObject("lblDigitsAfterDecimal.Size"), System.Drawing.Size)
        Me.lblDigitsAfterDecimal.TabIndex = CType(resources.GetObject("lblDigitsAfterDecimal.TabIndex"), Integer)
        Me.lblDigitsAfterDecimal.Text = resources.GetString("lblDigitsAfterDecimal.Text")
        Me.lblDigitsAfterDecimal.TextAlign = CType(resources.GetObject("lblDigitsAfterDecimal.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDigitsAfterDecimal.Visible = CType(resources.GetObject("lblDigitsAfterDecimal.Visible"), Boolean)
        '
        'cboGroupDigits
        '
        Me.cboGroupDigits.AccessibleDescription = resources.GetString("cboGroupDigits.AccessibleDescription")
        Me.cboGroupDigits.AccessibleName = resources.GetString("cboGroupDigits.AccessibleName")
        Me.cboGroupDigits.Anchor = CType(resources.GetObject("cboGroupDigits.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboGroupDigits.BackgroundImage = CType(resources.GetObject("cboGroupDigits.BackgroundImage"), System.Drawing.Image)
        Me.cboGroupDigits.Dock = CType(resources.GetObject("cboGroupDigits.Dock"), System.Windows.Forms.DockStyle)
        Me.cboGroupDigits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupDigits.Enabled = CType(resources.GetObject("cboGroupDigits.Enabled"), Boolean)
        Me.cboGroupDigits.Font = CType(resources.GetObject("cboGroupDigits.Font"), System.Drawing.Font)
        Me.cboGroupDigits.ImeMode = CType(resources.GetObject("cboGroupDigits.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboGroupDigits.IntegralHeight = CType(resources.GetObject("cboGroupDigits.IntegralHeight"), Boolean)
        Me.cboGroupDigits.ItemHeight = CType(resources.GetObject("cboGroupDigits.ItemHeight"), Integer)
        Me.cboGroupDigits.Location = CType(resources.GetObject("cboGroupDigits.Location"), System.Drawing.Point)
        Me.cboGroupDigits.MaxDropDownItems = CType(resources.GetObject("cboGroupDigits.MaxDropDownItems"), Integer)
        Me.cboGroupDigits.MaxLength = CType(resources.GetObject("cboGroupDigits.MaxLength"), Integer)
        Me.cboGroupDigits.Name = "cboGroupDigits"
        Me.cboGroupDigits.RightToLeft = CType(resources.GetObject("cboGroupDigits.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboGroupDigits.Size = CType(resources.GetObject("cboGroupDigits.Size"), System.Drawing.Size)
        Me.cboGroupDigits.TabIndex = CType(resources.GetObject("cboGroupDigits.TabIndex"), Integer)
        Me.cboGroupDigits.Text = resources.GetString("cboGroupDigits.Text")
        Me.cboGroupDigits.Visible = CType(resources.GetObject("cboGroupDigits.Visible"), Boolean)
        '
        'lblNegativeNumbers
        '
        Me.lblNegativeNumbers.AccessibleDescription = resources.GetString("lblNegativeNumbers.AccessibleDescription")
        Me.lblNegativeNumbers.AccessibleName = resources.GetString("lblNegativeNumbers.AccessibleName")
        Me.lblNegativeNumbers.Anchor = CType(resources.GetObject("lblNegativeNumbers.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNegativeNumbers.AutoSize = CType(resources.GetObject("lblNegativeNumbers.AutoSize"), Boolean)
        Me.lblNegativeNumbers.Dock = CType(resources.GetObject("lblNegativeNumbers.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNegativeNumbers.Enabled = CType(resources.GetObject("lblNegativeNumbers.Enabled"), Boolean)
        Me.lblNegativeNumbers.Font = CType(resources.GetObject("lblNegativeNumbers.Font"), System.Drawing.Font)
        Me.lblNegativeNumbers.Image = CType(resources.GetObject("lblNegativeNumbers.Image"), System.Drawing.Image)
        Me.lblNegativeNumbers.ImageAlign = CType(resources.GetObject("lblNegativeNumbers.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNegativeNumbers.ImageIndex = CType(resources.GetObject("lblNegativeNumbers.ImageIndex"), Integer)
        Me.lblNegativeNumbers.ImeMode = CType(resources.GetObject("lblNegativeNumbers.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNegativeNumbers.Location = CType(resources.GetObject("lblNegativeNumbers.Location"), System.Drawing.Point)
        Me.lblNegativeNumbers.Name = "lblNegativeNumbers"
        Me.lblNegativeNumbers.RightToLeft = CType(resources.GetObject("lblNegativeNumbers.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNegativeNumbers.Size = CType(resources.GetObject("lblNegativeNumbers.Size"), System.Drawing.Size)
        Me.lblNegativeNumbers.TabIndex = CType(resources.GetObject("lblNegativeNumbers.TabIndex"), Integer)
        Me.lblNegativeNumbers.Text = resources.GetString("lblNegativeNumbers.Text")
        Me.lblNegativeNumbers.TextAlign = CType(resources.GetObject("lblNegativeNumbers.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNegativeNumbers.Visible = CType(resources.GetObject("lblNegativeNumbers.Visible"), Boolean)
        '
        'lblGroupDigits
        '
        Me.lblGroupDigits.AccessibleDescription = resources.GetString("lblGroupDigits.AccessibleDescription")
        Me.lblGroupDigits.AccessibleName = resources.GetString("lblGroupDigits.AccessibleName")
        Me.lblGroupDigits.Anchor = CType(resources.GetObject("lblGroupDigits.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGroupDigits.AutoSize = CType(resources.GetObject("lblGroupDigits.AutoSize"), Boolean)
        Me.lblGroupDigits.Dock = CType(resources.GetObject("lblGroupDigits.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGroupDigits.Enabled = CType(resources.GetObject("lblGroupDigits.Enabled"), Boolean)
        Me.lblGroupDigits.Font = CType(resources.GetObject("lblGroupDigits.Font"), System.Drawing.Font)
        Me.lblGroupDigits.Image = CType(resources.GetObject("lblGroupDigits.Image"), System.Drawing.Image)
        Me.lblGroupDigits.ImageAlign = CType(resources.GetObject("lblGroupDigits.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupDigits.ImageIndex = CType(resources.GetObject("lblGroupDigits.ImageIndex"), Integer)
        Me.lblGroupDigits.ImeMode = CType(resources.GetObject("lblGroupDigits.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGroupDigits.Location = CType(resources.GetObject("lblGroupDigits.Location"), System.Drawing.Point)
        Me.lblGroupDigits.Name = "lblGroupDigits"
        Me.lblGroupDigits.RightToLeft = CType(resources.GetObject("lblGroupDigits.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGroupDigits.Size = CType(resources.GetObject("lblGroupDigits.Size"), System.Drawing.Size)
        Me.lblGroupDigits.TabIndex = CType(resources.GetObject("lblGroupDigits.TabIndex"), Integer)
        Me.lblGroupDigits.Text = resources.GetString("lblGroupDigits.Text")
        Me.lblGroupDigits.TextAlign = CType(resources.GetObject("lblGroupDigits.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblGroupDigits.Visible = CType(resources.GetObject("lblGroupDigits.Visible"), Boolean)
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
        Me.tabOptions.Controls.Add(Me.tbpData)
        Me.tabOptions.Controls.Add(Me.tbpHypothesis)
        Me.tabOptions.Controls.Add(Me.tbpStatistics)
        Me.tabOptions.Controls.Add(Me.tbpOptions)
        Me.tabOptions.Controls.Add(Me.tbpPlot)
        Me.tabOptions.Controls.Add(Me.tbpReport)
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
        'tbpData
        '
        Me.tbpData.AccessibleDescription = resources.GetString("tbpData.AccessibleDescription")
        Me.tbpData.AccessibleName = resources.GetString("tbpData.AccessibleName")
        Me.tbpData.Anchor = CType(resources.GetObject("tbpData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpData.AutoScroll = CType(resources.GetObject("tbpData.AutoScroll"), Boolean)
        Me.tbpData.AutoScrollMargin = CType(resources.GetObject("tbpData.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpData.AutoScrollMinSize = CType(resources.GetObject("tbpData.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpData.BackgroundImage = CType(resources.GetObject("tbpData.BackgroundImage"), System.Drawing.Image)
        Me.tbpData.Controls.Add(Me.exbData)
        Me.tbpData.Dock = CType(resources.GetObject("tbpData.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpData.Enabled = CType(resources.GetObject("tbpData.Enabled"), Boolean)
        Me.tbpData.Font = CType(resources.GetObject("tbpData.Font"), System.Drawing.Font)
        Me.tbpData.ImageIndex = CType(resources.GetObject("tbpData.ImageIndex"), Integer)
        Me.tbpData.ImeMode = CType(resources.GetObject("tbpData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpData.Location = CType(resources.GetObject("tbpData.Location"), System.Drawing.Point)
        Me.tbpData.Name = "tbpData"
        Me.tbpData.RightToLeft = CType(resources.GetObject("tbpData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpData.Size = CType(resources.GetObject("tbpData.Size"), System.Drawing.Size)
        Me.tbpData.TabIndex = CType(resources.GetObject("tbpData.TabIndex"), Integer)
        Me.tbpData.Text = resources.GetString("tbpData.Text")
        Me.tbpData.ToolTipText = resources.GetString("tbpData.ToolTipText")
        Me.tbpData.Visible = CType(resources.GetObject("tbpData.Visible"), Boolean)
        '
        'exbData
        '
        Me.exbData.AccessibleDescription = resources.GetString("exbData.AccessibleDescription")
        Me.exbData.AccessibleName = resources.GetString("exbData.AccessibleName")
        Me.exbData.AllowDrop = True
        Me.exbData.Anchor = CType(resources.GetObject("exbData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbData.Controls.Add(Me.exbDataInd1)
        Me.exbData.Controls.Add(Me.exbDataInd2)
        Me.exbData.Controls.Add(Me.exbDataDependent)
        Me.exbData.Dock = CType(resources.GetObject("exbData.Dock"), System.Windows.Forms.DockStyle)
        Me.exbData.Enabled = CType(resources.GetObject("exbData.Enabled"), Boolean)
        Me.exbData.Font = CType(resources.GetObject("exbData.Font"), System.Drawing.Font)
        UltraExplorerBarGroup1.Container = Me.exbDataDependent
        UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup2.Container = Me.exbDataInd1
        UltraExplorerBarGroup2.Key = "Layer1"
        UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        UltraExplorerBarGroup3.Container = Me.exbDataInd2
        UltraExplorerBarGroup3.Key = "Layer2"
        UltraExplorerBarGroup3.Text = resources.GetString("UltraExplorerBarGroup3.Text")
        UltraExplorerBarGroup3.ToolTipText = resources.GetString("UltraExplorerBarGroup3.ToolTipText")
        Me.exbData.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Me.exbData.GroupSettings.AppearancesSmall.Appearance = Appearance1
        Me.exbData.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.exbData.ImeMode = CType(resources.GetObject("exbData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbData.Location = CType(resources.GetObject("exbData.Location"), System.Drawing.Point)
        Me.exbData.Name = "exbData"
        Me.exbData.RightToLeft = CType(resources.GetObject("exbData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbData.ShowDefaultContextMenu = False
        Me.exbData.Size = CType(resources.GetObject("exbData.Size"), System.Drawing.Size)
        Me.exbData.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.exbData.TabIndex = CType(resources.GetObject("exbData.TabIndex"), Integer)
        Me.exbData.Visible = CType(resources.GetObject("exbData.Visible"), Boolean)
        '
        'tbpHypothesis
        '
        Me.tbpHypothesis.AccessibleDescription = resources.GetString("tbpHypothesis.AccessibleDescription")
        Me.tbpHypothesis.AccessibleName = resources.GetString("tbpHypothesis.AccessibleName")
        Me.tbpHypothesis.Anchor = CType(resources.GetObject("tbpHypothesis.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpHypothesis.AutoScroll = CType(resources.GetObject("tbpHypothesis.AutoScroll"), Boolean)
        Me.tbpHypothesis.AutoScrollMargin = CType(resources.GetObject("tbpHypothesis.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpHypothesis.AutoScrollMinSize = CType(resources.GetObject("tbpHypothesis.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpHypothesis.BackgroundImage = CType(resources.GetObject("tbpHypothesis.BackgroundImage"), System.Drawing.Image)
        Me.tbpHypothesis.Controls.Add(Me.grpLevel)
        Me.tbpHypothesis.Controls.Add(Me.grpHypothesis)
        Me.tbpHypothesis.Dock = CType(resources.GetObject("tbpHypothesis.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpHypothesis.Enabled = CType(resources.GetObject("tbpHypothesis.Enabled"), Boolean)
        Me.tbpHypothesis.Font = CType(resources.GetObject("tbpHypothesis.Font"), System.Drawing.Font)
        Me.tbpHypothesis.ImageIndex = CType(resources.GetObject("tbpHypothesis.ImageIndex"), Integer)
        Me.tbpHypothesis.ImeMode = CType(resources.GetObject("tbpHypothesis.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpHypothesis.Location = CType(resources.GetObject("tbpHypothesis.Location"), System.Drawing.Point)
        Me.tbpHypothesis.Name = "tbpHypothesis"
        Me.tbpHypothesis.RightToLeft = CType(resources.GetObject("tbpHypothesis.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpHypothesis.Size = CType(resources.GetObject("tbpHypothesis.Size"), System.Drawing.Size)
        Me.tbpHypothesis.TabIndex = CType(resources.GetObject("tbpHypothesis.TabIndex"), Integer)
        Me.tbpHypothesis.Text = resources.GetString("tbpHypothesis.Text")
        Me.tbpHypothesis.ToolTipText = resources.GetString("tbpHypothesis.ToolTipText")
        Me.tbpHypothesis.Visible = CType(resources.GetObject("tbpHypothesis.Visible"), Boolean)
        '
        'grpLevel
        '
        Me.grpLevel.AccessibleDescription = resources.GetString("grpLevel.AccessibleDescription")
        Me.grpLevel.AccessibleName = resources.GetString("grpLevel.AccessibleName")
        Me.grpLevel.Anchor = CType(resources.GetObject("grpLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpLevel.BackgroundImage = CType(resources.GetObject("grpLevel.BackgroundImage"), System.Drawing.Image)
        Me.grpLevel.Controls.Add(Me.lblAlpha)
        Me.grpLevel.Controls.Add(Me.txtLevel)
        Me.grpLevel.Dock = CType(resources.GetObject("grpLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.grpLevel.Enabled = CType(resources.GetObject("grpLevel.Enabled"), Boolean)
        Me.grpLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLevel.Font = CType(resources.GetObject("grpLevel.Font"), System.Drawing.Font)
    End Sub

End Class
