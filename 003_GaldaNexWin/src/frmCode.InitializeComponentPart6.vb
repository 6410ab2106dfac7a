Partial Public Class frmCode
    Inherits System.Windows.Forms.Form

#Region "Initialize Component"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCode))
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim exbViewApp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'lblTarget
        '
        Me.lblTarget.Enabled = CType(resources.GetObject("lblTarget.Enabled"), Boolean)
        Me.lblTarget.Font = CType(resources.GetObject("lblTarget.Font"), System.Drawing.Font)
        Me.lblTarget.Image = CType(resources.GetObject("lblTarget.Image"), System.Drawing.Image)
        Me.lblTarget.ImageAlign = CType(resources.GetObject("lblTarget.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTarget.ImageIndex = CType(resources.GetObject("lblTarget.ImageIndex"), Integer)
        Me.lblTarget.ImeMode = CType(resources.GetObject("lblTarget.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTarget.Location = CType(resources.GetObject("lblTarget.Location"), System.Drawing.Point)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.RightToLeft = CType(resources.GetObject("lblTarget.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTarget.Size = CType(resources.GetObject("lblTarget.Size"), System.Drawing.Size)
        Me.lblTarget.TabIndex = CType(resources.GetObject("lblTarget.TabIndex"), Integer)
        Me.lblTarget.Text = resources.GetString("lblTarget.Text")
        Me.lblTarget.TextAlign = CType(resources.GetObject("lblTarget.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTarget.Visible = CType(resources.GetObject("lblTarget.Visible"), Boolean)
        '
        'cboTargetName
        '
        Me.cboTargetName.AccessibleDescription = resources.GetString("cboTargetName.AccessibleDescription")
        Me.cboTargetName.AccessibleName = resources.GetString("cboTargetName.AccessibleName")
        Me.cboTargetName.Anchor = CType(resources.GetObject("cboTargetName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboTargetName.BackgroundImage = CType(resources.GetObject("cboTargetName.BackgroundImage"), System.Drawing.Image)
        Me.cboTargetName.Dock = CType(resources.GetObject("cboTargetName.Dock"), System.Windows.Forms.DockStyle)
        Me.cboTargetName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboTargetName.Enabled = CType(resources.GetObject("cboTargetName.Enabled"), Boolean)
        Me.cboTargetName.Font = CType(resources.GetObject("cboTargetName.Font"), System.Drawing.Font)
        Me.cboTargetName.ImeMode = CType(resources.GetObject("cboTargetName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboTargetName.IntegralHeight = CType(resources.GetObject("cboTargetName.IntegralHeight"), Boolean)
        Me.cboTargetName.ItemHeight = CType(resources.GetObject("cboTargetName.ItemHeight"), Integer)
        Me.cboTargetName.Location = CType(resources.GetObject("cboTargetName.Location"), System.Drawing.Point)
        Me.cboTargetName.MaxDropDownItems = CType(resources.GetObject("cboTargetName.MaxDropDownItems"), Integer)
        Me.cboTargetName.MaxLength = CType(resources.GetObject("cboTargetName.MaxLength"), Integer)
        Me.cboTargetName.Name = "cboTargetName"
        Me.cboTargetName.RightToLeft = CType(resources.GetObject("cboTargetName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboTargetName.Size = CType(resources.GetObject("cboTargetName.Size"), System.Drawing.Size)
        Me.cboTargetName.TabIndex = CType(resources.GetObject("cboTargetName.TabIndex"), Integer)
        Me.cboTargetName.Text = resources.GetString("cboTargetName.Text")
        Me.cboTargetName.Visible = CType(resources.GetObject("cboTargetName.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'txtColWidth
        '
        Me.txtColWidth.AccessibleDescription = resources.GetString("txtColWidth.AccessibleDescription")
        Me.txtColWidth.AccessibleName = resources.GetString("txtColWidth.AccessibleName")
        Me.txtColWidth.Anchor = CType(resources.GetObject("txtColWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtColWidth.AutoSize = CType(resources.GetObject("txtColWidth.AutoSize"), Boolean)
        Me.txtColWidth.BackgroundImage = CType(resources.GetObject("txtColWidth.BackgroundImage"), System.Drawing.Image)
        Me.txtColWidth.Dock = CType(resources.GetObject("txtColWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.txtColWidth.Enabled = CType(resources.GetObject("txtColWidth.Enabled"), Boolean)
        Me.txtColWidth.Font = CType(resources.GetObject("txtColWidth.Font"), System.Drawing.Font)
        Me.txtColWidth.ImeMode = CType(resources.GetObject("txtColWidth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtColWidth.Location = CType(resources.GetObject("txtColWidth.Location"), System.Drawing.Point)
        Me.txtColWidth.MaxLength = CType(resources.GetObject("txtColWidth.MaxLength"), Integer)
        Me.txtColWidth.Multiline = CType(resources.GetObject("txtColWidth.Multiline"), Boolean)
        Me.txtColWidth.Name = "txtColWidth"
        Me.txtColWidth.PasswordChar = CType(resources.GetObject("txtColWidth.PasswordChar"), Char)
        Me.txtColWidth.RightToLeft = CType(resources.GetObject("txtColWidth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtColWidth.ScrollBars = CType(resources.GetObject("txtColWidth.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtColWidth.Size = CType(resources.GetObject("txtColWidth.Size"), System.Drawing.Size)
        Me.txtColWidth.TabIndex = CType(resources.GetObject("txtColWidth.TabIndex"), Integer)
        Me.txtColWidth.Text = resources.GetString("txtColWidth.Text")
        Me.txtColWidth.TextAlign = CType(resources.GetObject("txtColWidth.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtColWidth.Visible = CType(resources.GetObject("txtColWidth.Visible"), Boolean)
        Me.txtColWidth.WordWrap = CType(resources.GetObject("txtColWidth.WordWrap"), Boolean)
        '
        'grpView
        '
        Me.grpView.AccessibleDescription = resources.GetString("grpView.AccessibleDescription")
        Me.grpView.AccessibleName = resources.GetString("grpView.AccessibleName")
        Me.grpView.Anchor = CType(resources.GetObject("grpView.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpView.BackgroundImage = CType(resources.GetObject("grpView.BackgroundImage"), System.Drawing.Image)
        Me.grpView.Controls.Add(Me.chkHidden)
        Me.grpView.Controls.Add(Me.chkPageBreak)
        Me.grpView.Dock = CType(resources.GetObject("grpView.Dock"), System.Windows.Forms.DockStyle)
        Me.grpView.Enabled = CType(resources.GetObject("grpView.Enabled"), Boolean)
        Me.grpView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpView.Font = CType(resources.GetObject("grpView.Font"), System.Drawing.Font)
        Me.grpView.ImeMode = CType(resources.GetObject("grpView.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpView.Location = CType(resources.GetObject("grpView.Location"), System.Drawing.Point)
        Me.grpView.Name = "grpView"
        Me.grpView.RightToLeft = CType(resources.GetObject("grpView.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpView.Size = CType(resources.GetObject("grpView.Size"), System.Drawing.Size)
        Me.grpView.TabIndex = CType(resources.GetObject("grpView.TabIndex"), Integer)
        Me.grpView.TabStop = False
        Me.grpView.Text = resources.GetString("grpView.Text")
        Me.grpView.Visible = CType(resources.GetObject("grpView.Visible"), Boolean)
        '
        'chkHidden
        '
        Me.chkHidden.AccessibleDescription = resources.GetString("chkHidden.AccessibleDescription")
        Me.chkHidden.AccessibleName = resources.GetString("chkHidden.AccessibleName")
        Me.chkHidden.Anchor = CType(resources.GetObject("chkHidden.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHidden.Appearance = CType(resources.GetObject("chkHidden.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHidden.BackgroundImage = CType(resources.GetObject("chkHidden.BackgroundImage"), System.Drawing.Image)
        Me.chkHidden.CheckAlign = CType(resources.GetObject("chkHidden.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Dock = CType(resources.GetObject("chkHidden.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHidden.Enabled = CType(resources.GetObject("chkHidden.Enabled"), Boolean)
        Me.chkHidden.FlatStyle = CType(resources.GetObject("chkHidden.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHidden.Font = CType(resources.GetObject("chkHidden.Font"), System.Drawing.Font)
        Me.chkHidden.Image = CType(resources.GetObject("chkHidden.Image"), System.Drawing.Image)
        Me.chkHidden.ImageAlign = CType(resources.GetObject("chkHidden.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.ImageIndex = CType(resources.GetObject("chkHidden.ImageIndex"), Integer)
        Me.chkHidden.ImeMode = CType(resources.GetObject("chkHidden.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHidden.Location = CType(resources.GetObject("chkHidden.Location"), System.Drawing.Point)
        Me.chkHidden.Name = "chkHidden"
        Me.chkHidden.RightToLeft = CType(resources.GetObject("chkHidden.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHidden.Size = CType(resources.GetObject("chkHidden.Size"), System.Drawing.Size)
        Me.chkHidden.TabIndex = CType(resources.GetObject("chkHidden.TabIndex"), Integer)
        Me.chkHidden.Text = resources.GetString("chkHidden.Text")
        Me.chkHidden.TextAlign = CType(resources.GetObject("chkHidden.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Visible = CType(resources.GetObject("chkHidden.Visible"), Boolean)
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AccessibleDescription = resources.GetString("chkPageBreak.AccessibleDescription")
        Me.chkPageBreak.AccessibleName = resources.GetString("chkPageBreak.AccessibleName")
        Me.chkPageBreak.Anchor = CType(resources.GetObject("chkPageBreak.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkPageBreak.Appearance = CType(resources.GetObject("chkPageBreak.Appearance"), System.Windows.Forms.Appearance)
        Me.chkPageBreak.BackgroundImage = CType(resources.GetObject("chkPageBreak.BackgroundImage"), System.Drawing.Image)
        Me.chkPageBreak.CheckAlign = CType(resources.GetObject("chkPageBreak.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkPageBreak.Dock = CType(resources.GetObject("chkPageBreak.Dock"), System.Windows.Forms.DockStyle)
        Me.chkPageBreak.Enabled = CType(resources.GetObject("chkPageBreak.Enabled"), Boolean)
        Me.chkPageBreak.FlatStyle = CType(resources.GetObject("chkPageBreak.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkPageBreak.Font = CType(resources.GetObject("chkPageBreak.Font"), System.Drawing.Font)
        Me.chkPageBreak.Image = CType(resources.GetObject("chkPageBreak.Image"), System.Drawing.Image)
        Me.chkPageBreak.ImageAlign = CType(resources.GetObject("chkPageBreak.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkPageBreak.ImageIndex = CType(resources.GetObject("chkPageBreak.ImageIndex"), Integer)
        Me.chkPageBreak.ImeMode = CType(resources.GetObject("chkPageBreak.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkPageBreak.Location = CType(resources.GetObject("chkPageBreak.Location"), System.Drawing.Point)
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.chkPageBreak.RightToLeft = CType(resources.GetObject("chkPageBreak.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkPageBreak.Size = CType(resources.GetObject("chkPageBreak.Size"), System.Drawing.Size)
        Me.chkPageBreak.TabIndex = CType(resources.GetObject("chkPageBreak.TabIndex"), Integer)
        Me.chkPageBreak.Text = resources.GetString("chkPageBreak.Text")
        Me.chkPageBreak.TextAlign = CType(resources.GetObject("chkPageBreak.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkPageBreak.Visible = CType(resources.GetObject("chkPageBreak.Visible"), Boolean)
        '
        'tbpReport
        '
        Me.tbpReport.AccessibleDescription = resources.GetString("tbpReport.AccessibleDescription")
        Me.tbpReport.AccessibleName = resources.GetString("tbpReport.AccessibleName")
        Me.tbpReport.Anchor = CType(resources.GetObject("tbpReport.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpReport.AutoScroll = CType(resources.GetObject("tbpReport.AutoScroll"), Boolean)
        Me.tbpReport.AutoScrollMargin = CType(resources.GetObject("tbpReport.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpReport.AutoScrollMinSize = CType(resources.GetObject("tbpReport.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpReport.BackgroundImage = CType(resources.GetObject("tbpReport.BackgroundImage"), System.Drawing.Image)
        Me.tbpReport.Controls.Add(Me.exbReport)
        Me.tbpReport.Dock = CType(resources.GetObject("tbpReport.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpReport.Enabled = CType(resources.GetObject("tbpReport.Enabled"), Boolean)
        Me.tbpReport.Font = CType(resources.GetObject("tbpReport.Font"), System.Drawing.Font)
        Me.tbpReport.ImageIndex = CType(resources.GetObject("tbpReport.ImageIndex"), Integer)
        Me.tbpReport.ImeMode = CType(resources.GetObject("tbpReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpReport.Location = CType(resources.GetObject("tbpReport.Location"), System.Drawing.Point)
        Me.tbpReport.Name = "tbpReport"
        Me.tbpReport.RightToLeft = CType(resources.GetObject("tbpReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpReport.Size = CType(resources.GetObject("tbpReport.Size"), System.Drawing.Size)
        Me.tbpReport.TabIndex = CType(resources.GetObject("tbpReport.TabIndex"), Integer)
        Me.tbpReport.Text = resources.GetString("tbpReport.Text")
        Me.tbpReport.ToolTipText = resources.GetString("tbpReport.ToolTipText")
        Me.tbpReport.Visible = CType(resources.GetObject("tbpReport.Visible"), Boolean)
        '
        'exbReport
        '
        Me.exbReport.AccessibleDescription = resources.GetString("exbReport.AccessibleDescription")
        Me.exbReport.AccessibleName = resources.GetString("exbReport.AccessibleName")
        Me.exbReport.Anchor = CType(resources.GetObject("exbReport.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbReport.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.exbReport.Controls.Add(Me.UltraExplorerBarContainerControl4)
        Me.exbReport.Dock = CType(resources.GetObject("exbReport.Dock"), System.Windows.Forms.DockStyle)
        Me.exbReport.Enabled = CType(resources.GetObject("exbReport.Enabled"), Boolean)
        Me.exbReport.Font = CType(resources.GetObject("exbReport.Font"), System.Drawing.Font)
        UltraExplorerBarGroup4.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup4.Key = "grpWindow"
        UltraExplorerBarGroup4.Text = resources.GetString("UltraExplorerBarGroup4.Text")
        UltraExplorerBarGroup4.ToolTipText = resources.GetString("UltraExplorerBarGroup4.ToolTipText")
        UltraExplorerBarGroup5.Container = Me.UltraExplorerBarContainerControl4
        UltraExplorerBarGroup5.Key = "grpRegionalOption"
        UltraExplorerBarGroup5.Text = resources.GetString("UltraExplorerBarGroup5.Text")
        UltraExplorerBarGroup5.ToolTipText = resources.GetString("UltraExplorerBarGroup5.ToolTipText")
        Me.exbReport.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup4, UltraExplorerBarGroup5})
        exbViewApp.BackColor = System.Drawing.SystemColors.Control
        Me.exbReport.GroupSettings.AppearancesSmall.Appearance = exbViewApp
        Me.exbReport.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.exbReport.ImeMode = CType(resources.GetObject("exbReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReport.Location = CType(resources.GetObject("exbReport.Location"), System.Drawing.Point)
        Me.exbReport.Name = "exbReport"
        Me.exbReport.RightToLeft = CType(resources.GetObject("exbReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReport.ShowDefaultContextMenu = False
        Me.exbReport.Size = CType(resources.GetObject("exbReport.Size"), System.Drawing.Size)
        Me.exbReport.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.exbReport.TabIndex = CType(resources.GetObject("exbReport.TabIndex"), Integer)
        Me.exbReport.Visible = CType(resources.GetObject("exbReport.Visible"), Boolean)
        '
        'frmCode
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
        Me.Controls.Add(Me.lstVariable)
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
        Me.Name = "frmCode"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpFormatTab.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        Me.grpFormatNum.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.tabCat2Num.ResumeLayout(False)
        Me.tbpCat2NumBoole.ResumeLayout(False)
        Me.tbpCat2NumFuzzy.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        Me.tabNum2Cat.ResumeLayout(False)
        Me.tbpNum2CatCutPoint.ResumeLayout(False)
        Me.tbpNum2CatEqualCount.ResumeLayout(False)
        Me.tbpNum2CatEqualRange.ResumeLayout(False)
        Me.tbpNum2CatSingleValue.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl5.ResumeLayout(False)
        Me.tabOld2New.ResumeLayout(False)
        Me.tbpOld2NewValue.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpTransform.ResumeLayout(False)
        CType(Me.exbRecode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbRecode.ResumeLayout(False)
        Me.tbpTargetCol.ResumeLayout(False)
        Me.grpAlign.ResumeLayout(False)
        Me.grpView.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
