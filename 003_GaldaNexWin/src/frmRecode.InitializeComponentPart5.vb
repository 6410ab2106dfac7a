Partial Public Class frmRecode
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRecode))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cmdCancel
        '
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
        'lstVariable
        '
        Me.lstVariable.AccessibleDescription = resources.GetString("lstVariable.AccessibleDescription")
        Me.lstVariable.AccessibleName = resources.GetString("lstVariable.AccessibleName")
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
        Me.lstVariable.Location = CType(resources.GetObject("lstVariable.Location"), System.Drawing.Point)
        Me.lstVariable.Name = "lstVariable"
        Me.lstVariable.RightToLeft = CType(resources.GetObject("lstVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable.ScrollAlwaysVisible = CType(resources.GetObject("lstVariable.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable.Size = CType(resources.GetObject("lstVariable.Size"), System.Drawing.Size)
        Me.lstVariable.TabIndex = CType(resources.GetObject("lstVariable.TabIndex"), Integer)
        Me.lstVariable.Visible = CType(resources.GetObject("lstVariable.Visible"), Boolean)
        '
        'exbRecode
        '
        Me.exbRecode.AccessibleDescription = resources.GetString("exbRecode.AccessibleDescription")
        Me.exbRecode.AccessibleName = resources.GetString("exbRecode.AccessibleName")
        Me.exbRecode.Anchor = CType(resources.GetObject("exbRecode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.exbRecode.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.exbRecode.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.exbRecode.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.exbRecode.Controls.Add(Me.UltraExplorerBarContainerControl5)
        Me.exbRecode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.exbRecode.Dock = CType(resources.GetObject("exbRecode.Dock"), System.Windows.Forms.DockStyle)
        Me.exbRecode.Enabled = CType(resources.GetObject("exbRecode.Enabled"), Boolean)
        Me.exbRecode.Font = CType(resources.GetObject("exbRecode.Font"), System.Drawing.Font)
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "Cat2Num"
        UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Key = "Num2Cat"
        UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl5
        UltraExplorerBarGroup3.Key = "Old2New"
        UltraExplorerBarGroup3.Text = resources.GetString("UltraExplorerBarGroup3.Text")
        UltraExplorerBarGroup3.ToolTipText = resources.GetString("UltraExplorerBarGroup3.ToolTipText")
        Me.exbRecode.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Me.exbRecode.GroupSettings.AppearancesSmall.Appearance = Appearance1
        Me.exbRecode.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.exbRecode.ImeMode = CType(resources.GetObject("exbRecode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbRecode.Location = CType(resources.GetObject("exbRecode.Location"), System.Drawing.Point)
        Me.exbRecode.Name = "exbRecode"
        Me.exbRecode.RightToLeft = CType(resources.GetObject("exbRecode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbRecode.ShowDefaultContextMenu = False
        Me.exbRecode.Size = CType(resources.GetObject("exbRecode.Size"), System.Drawing.Size)
        Me.exbRecode.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.exbRecode.TabIndex = CType(resources.GetObject("exbRecode.TabIndex"), Integer)
        Me.exbRecode.Visible = CType(resources.GetObject("exbRecode.Visible"), Boolean)
        '
        'frmRecode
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
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.exbRecode)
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
        Me.Name = "frmRecode"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.tabCat2Num.ResumeLayout(False)
        Me.tbpCat2NumBoole.ResumeLayout(False)
        Me.tbpCat2NumFuzzy.ResumeLayout(False)
        Me.tbpCat2NumIndex.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        Me.tabNum2Cat.ResumeLayout(False)
        Me.tbpNum2CatCutPoint.ResumeLayout(False)
        Me.tbpNum2CatBinning.ResumeLayout(False)
        Me.tbpNum2CatUniqueValues.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl5.ResumeLayout(False)
        Me.tabOld2New.ResumeLayout(False)
        Me.tbpOld2NewValue.ResumeLayout(False)
        CType(Me.exbRecode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbRecode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
