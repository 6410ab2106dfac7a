#Region "Imports"

Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Net.Mail
Imports C1.C1Excel
Imports C1.Win.C1Chart
Imports GaldaNex.Win.frmMDIParent
Imports GaldaNex.Win.clsMain
Imports GaldaNex.Win.clsMain.RepsType

#End Region


Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim oResources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmANOVAOneWay))
        Me.cmdOK.AccessibleDescription = oResources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = oResources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(oResources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(oResources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.Dock = CType(oResources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOK.Enabled = CType(oResources.GetObject("cmdOK.Enabled"), Boolean)
        Me.cmdOK.FlatStyle = CType(oResources.GetObject("cmdOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOK.Font = CType(oResources.GetObject("cmdOK.Font"), System.Drawing.Font)
        Me.cmdOK.Image = CType(oResources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = CType(oResources.GetObject("cmdOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.ImageIndex = CType(oResources.GetObject("cmdOK.ImageIndex"), Integer)
        Me.cmdOK.ImeMode = CType(oResources.GetObject("cmdOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOK.Location = CType(oResources.GetObject("cmdOK.Location"), System.Drawing.Point)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = CType(oResources.GetObject("cmdOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOK.Size = CType(oResources.GetObject("cmdOK.Size"), System.Drawing.Size)
        Me.cmdOK.TabIndex = CType(oResources.GetObject("cmdOK.TabIndex"), Integer)
        Me.cmdOK.Text = oResources.GetString("cmdOK.Text")
        Me.cmdOK.TextAlign = CType(oResources.GetObject("cmdOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.Visible = CType(oResources.GetObject("cmdOK.Visible"), Boolean)
        Me.cmdCancel.AccessibleDescription = oResources.GetString("cmdCancel.AccessibleDescription")
        Me.cmdCancel.AccessibleName = oResources.GetString("cmdCancel.AccessibleName")
        Me.cmdCancel.Anchor = CType(oResources.GetObject("cmdCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackgroundImage = CType(oResources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Dock = CType(oResources.GetObject("cmdCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCancel.Enabled = CType(oResources.GetObject("cmdCancel.Enabled"), Boolean)
        Me.cmdCancel.FlatStyle = CType(oResources.GetObject("cmdCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCancel.Font = CType(oResources.GetObject("cmdCancel.Font"), System.Drawing.Font)
        Me.cmdCancel.Image = CType(oResources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = CType(oResources.GetObject("cmdCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.ImageIndex = CType(oResources.GetObject("cmdCancel.ImageIndex"), Integer)
        Me.cmdCancel.ImeMode = CType(oResources.GetObject("cmdCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCancel.Location = CType(oResources.GetObject("cmdCancel.Location"), System.Drawing.Point)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = CType(oResources.GetObject("cmdCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCancel.Size = CType(oResources.GetObject("cmdCancel.Size"), System.Drawing.Size)
        Me.cmdCancel.TabIndex = CType(oResources.GetObject("cmdCancel.TabIndex"), Integer)
        Me.cmdCancel.Text = oResources.GetString("cmdCancel.Text")
        Me.cmdCancel.TextAlign = CType(oResources.GetObject("cmdCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.Visible = CType(oResources.GetObject("cmdCancel.Visible"), Boolean)
        Me.lstVariable.AccessibleDescription = oResources.GetString("lstVariable.AccessibleDescription")
        Me.lstVariable.AccessibleName = oResources.GetString("lstVariable.AccessibleName")
        Me.lstVariable.AllowDrop = True
        Me.lstVariable.Anchor = CType(oResources.GetObject("lstVariable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstVariable.BackgroundImage = CType(oResources.GetObject("lstVariable.BackgroundImage"), System.Drawing.Image)
        Me.lstVariable.ColumnWidth = CType(oResources.GetObject("lstVariable.ColumnWidth"), Integer)
        Me.lstVariable.Dock = CType(oResources.GetObject("lstVariable.Dock"), System.Windows.Forms.DockStyle)
        Me.lstVariable.Enabled = CType(oResources.GetObject("lstVariable.Enabled"), Boolean)
        Me.lstVariable.Font = CType(oResources.GetObject("lstVariable.Font"), System.Drawing.Font)
        Me.lstVariable.HorizontalExtent = CType(oResources.GetObject("lstVariable.HorizontalExtent"), Integer)
        Me.lstVariable.HorizontalScrollbar = CType(oResources.GetObject("lstVariable.HorizontalScrollbar"), Boolean)
        Me.lstVariable.ImeMode = CType(oResources.GetObject("lstVariable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstVariable.IntegralHeight = CType(oResources.GetObject("lstVariable.IntegralHeight"), Boolean)
        Me.lstVariable.ItemHeight = CType(oResources.GetObject("lstVariable.ItemHeight"), Integer)
        Me.lstVariable.Location = CType(oResources.GetObject("lstVariable.Location"), System.Drawing.Point)
        Me.lstVariable.Name = "lstVariable"
        Me.lstVariable.RightToLeft = CType(oResources.GetObject("lstVariable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstVariable.ScrollAlwaysVisible = CType(oResources.GetObject("lstVariable.ScrollAlwaysVisible"), Boolean)
        Me.lstVariable.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstVariable.Size = CType(oResources.GetObject("lstVariable.Size"), System.Drawing.Size)
        Me.lstVariable.TabIndex = CType(oResources.GetObject("lstVariable.TabIndex"), Integer)
        Me.lstVariable.Visible = CType(oResources.GetObject("lstVariable.Visible"), Boolean)
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = oResources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = oResources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(oResources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(oResources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(oResources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(oResources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(oResources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = CType(oResources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lstVariable)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tabOptions)
        Me.Enabled = CType(oResources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(oResources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(oResources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(oResources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(oResources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(oResources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(oResources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmANOVAOneWay"
        Me.RightToLeft = CType(oResources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(oResources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = oResources.GetString("$this.Text")
        Me.exbDataFactor.ResumeLayout(False)
        Me.grplResponse.ResumeLayout(False)
        Me.grpFactor.ResumeLayout(False)
        Me.exbDataColumn.ResumeLayout(False)
        Me.grpData.ResumeLayout(False)
        Me.exbReportWindow.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpFormatTab.ResumeLayout(False)
        Me.exbReportRegional.ResumeLayout(False)
        Me.grpFormatNum.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        CType(Me.exbData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbData.ResumeLayout(False)
        Me.tbpHypothesis.ResumeLayout(False)
        Me.grpLevel.ResumeLayout(False)
        Me.grpHypothesis.ResumeLayout(False)
        Me.tbpStatistic.ResumeLayout(False)
        Me.grpAdditionalStat.ResumeLayout(False)
        Me.grpPostHoc.ResumeLayout(False)
        Me.tbpPlot.ResumeLayout(False)
        Me.grpPlot.ResumeLayout(False)
        Me.grpPlotOptions.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
