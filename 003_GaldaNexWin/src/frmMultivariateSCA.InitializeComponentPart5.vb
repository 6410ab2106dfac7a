Partial Public Class frmMultivariateSCA
     Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateSCA))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'ddbSavePrincipalCoord
        '
        Me.ddbSavePrincipalCoord.Anchor = CType(resources.GetObject("ddbSavePrincipalCoord.Anchor"), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = 0
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ddbSavePrincipalCoord.Appearance = Appearance1
        Me.ddbSavePrincipalCoord.BackgroundImage = CType(resources.GetObject("ddbSavePrincipalCoord.BackgroundImage"), System.Drawing.Image)
        Me.ddbSavePrincipalCoord.Dock = CType(resources.GetObject("ddbSavePrincipalCoord.Dock"), System.Windows.Forms.DockStyle)
        Me.ddbSavePrincipalCoord.Enabled = CType(resources.GetObject("ddbSavePrincipalCoord.Enabled"), Boolean)
        Me.ddbSavePrincipalCoord.Font = CType(resources.GetObject("ddbSavePrincipalCoord.Font"), System.Drawing.Font)
        Me.ddbSavePrincipalCoord.ImageList = Me.ilsSTAT
        Me.ddbSavePrincipalCoord.ImeMode = CType(resources.GetObject("ddbSavePrincipalCoord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ddbSavePrincipalCoord.Location = CType(resources.GetObject("ddbSavePrincipalCoord.Location"), System.Drawing.Point)
        Me.ddbSavePrincipalCoord.Name = "ddbSavePrincipalCoord"
        Me.ddbSavePrincipalCoord.RightToLeft = CType(resources.GetObject("ddbSavePrincipalCoord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ddbSavePrincipalCoord.Size = CType(resources.GetObject("ddbSavePrincipalCoord.Size"), System.Drawing.Size)
        Me.ddbSavePrincipalCoord.TabIndex = CType(resources.GetObject("ddbSavePrincipalCoord.TabIndex"), Integer)
        Me.ddbSavePrincipalCoord.Text = resources.GetString("ddbSavePrincipalCoord.Text")
        Me.tltSTAT.SetToolTip(Me.ddbSavePrincipalCoord, resources.GetString("ddbSavePrincipalCoord.ToolTip"))
        Me.ddbSavePrincipalCoord.Visible = CType(resources.GetObject("ddbSavePrincipalCoord.Visible"), Boolean)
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
        Me.tltSTAT.SetToolTip(Me.cmdCancel, resources.GetString("cmdCancel.ToolTip"))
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
        Me.tltSTAT.SetToolTip(Me.cmdOK, resources.GetString("cmdOK.ToolTip"))
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'frmMultivariateSCA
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
        Me.Controls.Add(Me.pnlSuppData)
        Me.Controls.Add(Me.lstVariable)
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
        Me.Name = "frmMultivariateSCA"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tltSTAT.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.exbDataFactor.ResumeLayout(False)
        Me.grpRow.ResumeLayout(False)
        Me.grpColumn.ResumeLayout(False)
        Me.exbDataColumn.ResumeLayout(False)
        Me.grpVariable.ResumeLayout(False)
        Me.grpVariableSupp.ResumeLayout(False)
        Me.grpRowType.ResumeLayout(False)
        Me.pnlSuppData.ResumeLayout(False)
        Me.grpRowSupp.ResumeLayout(False)
        Me.grpColumnSupp.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        CType(Me.exbData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbData.ResumeLayout(False)
        Me.tbpStatistic.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tbpOutput.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.tbpPlot.ResumeLayout(False)
        Me.grpBiplot.ResumeLayout(False)
        Me.grpPlot.ResumeLayout(False)
        Me.tbpStorage.ResumeLayout(False)
        Me.grpSave.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
