#Region " Imports "
Imports GaldaNex.IniFile
Imports GaldaNex.DBUtil
Imports GaldaNex.Utils
Imports GaldaNex.Win.ApplicationUtil
Imports GaldaNex.Win.ProgressForm
#End Region

Partial Public Class frmSummaryCrossTabulation
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSummaryCrossTabulation))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.grpChartType.Font = CType(resources.GetObject("grpChartType.Font"), System.Drawing.Font)
        Me.grpChartType.ImeMode = CType(resources.GetObject("grpChartType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpChartType.Location = CType(resources.GetObject("grpChartType.Location"), System.Drawing.Point)
        Me.grpChartType.Name = "grpChartType"
        Me.grpChartType.RightToLeft = CType(resources.GetObject("grpChartType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpChartType.Size = CType(resources.GetObject("grpChartType.Size"), System.Drawing.Size)
        Me.grpChartType.TabIndex = CType(resources.GetObject("grpChartType.TabIndex"), Integer)
        Me.grpChartType.TabStop = False
        Me.grpChartType.Text = resources.GetString("grpChartType.Text")
        Me.grpChartType.Visible = CType(resources.GetObject("grpChartType.Visible"), Boolean)
        '
        'rdbPlotNone
        '
        Me.rdbPlotNone.AccessibleDescription = resources.GetString("rdbPlotNone.AccessibleDescription")
        Me.rdbPlotNone.AccessibleName = resources.GetString("rdbPlotNone.AccessibleName")
        Me.rdbPlotNone.Anchor = CType(resources.GetObject("rdbPlotNone.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotNone.Appearance = CType(resources.GetObject("rdbPlotNone.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotNone.BackgroundImage = CType(resources.GetObject("rdbPlotNone.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotNone.CheckAlign = CType(resources.GetObject("rdbPlotNone.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotNone.Checked = True
        Me.rdbPlotNone.Dock = CType(resources.GetObject("rdbPlotNone.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotNone.Enabled = CType(resources.GetObject("rdbPlotNone.Enabled"), Boolean)
        Me.rdbPlotNone.FlatStyle = CType(resources.GetObject("rdbPlotNone.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotNone.Font = CType(resources.GetObject("rdbPlotNone.Font"), System.Drawing.Font)
        Me.rdbPlotNone.Image = CType(resources.GetObject("rdbPlotNone.Image"), System.Drawing.Image)
        Me.rdbPlotNone.ImageAlign = CType(resources.GetObject("rdbPlotNone.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotNone.ImageIndex = CType(resources.GetObject("rdbPlotNone.ImageIndex"), Integer)
        Me.rdbPlotNone.ImeMode = CType(resources.GetObject("rdbPlotNone.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotNone.Location = CType(resources.GetObject("rdbPlotNone.Location"), System.Drawing.Point)
        Me.rdbPlotNone.Name = "rdbPlotNone"
        Me.rdbPlotNone.RightToLeft = CType(resources.GetObject("rdbPlotNone.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotNone.Size = CType(resources.GetObject("rdbPlotNone.Size"), System.Drawing.Size)
        Me.rdbPlotNone.TabIndex = CType(resources.GetObject("rdbPlotNone.TabIndex"), Integer)
        Me.rdbPlotNone.TabStop = True
        Me.rdbPlotNone.Text = resources.GetString("rdbPlotNone.Text")
        Me.rdbPlotNone.TextAlign = CType(resources.GetObject("rdbPlotNone.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotNone.Visible = CType(resources.GetObject("rdbPlotNone.Visible"), Boolean)
        '
        'rdbPlotBar
        '
        Me.rdbPlotBar.AccessibleDescription = resources.GetString("rdbPlotBar.AccessibleDescription")
        Me.rdbPlotBar.AccessibleName = resources.GetString("rdbPlotBar.AccessibleName")
        Me.rdbPlotBar.Anchor = CType(resources.GetObject("rdbPlotBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotBar.Appearance = CType(resources.GetObject("rdbPlotBar.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotBar.BackgroundImage = CType(resources.GetObject("rdbPlotBar.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotBar.CheckAlign = CType(resources.GetObject("rdbPlotBar.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotBar.Dock = CType(resources.GetObject("rdbPlotBar.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotBar.Enabled = CType(resources.GetObject("rdbPlotBar.Enabled"), Boolean)
        Me.rdbPlotBar.FlatStyle = CType(resources.GetObject("rdbPlotBar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotBar.Font = CType(resources.GetObject("rdbPlotBar.Font"), System.Drawing.Font)
        Me.rdbPlotBar.Image = CType(resources.GetObject("rdbPlotBar.Image"), System.Drawing.Image)
        Me.rdbPlotBar.ImageAlign = CType(resources.GetObject("rdbPlotBar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotBar.ImageIndex = CType(resources.GetObject("rdbPlotBar.ImageIndex"), Integer)
        Me.rdbPlotBar.ImeMode = CType(resources.GetObject("rdbPlotBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotBar.Location = CType(resources.GetObject("rdbPlotBar.Location"), System.Drawing.Point)
        Me.rdbPlotBar.Name = "rdbPlotBar"
        Me.rdbPlotBar.RightToLeft = CType(resources.GetObject("rdbPlotBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotBar.Size = CType(resources.GetObject("rdbPlotBar.Size"), System.Drawing.Size)
        Me.rdbPlotBar.TabIndex = CType(resources.GetObject("rdbPlotBar.TabIndex"), Integer)
        Me.rdbPlotBar.Text = resources.GetString("rdbPlotBar.Text")
        Me.rdbPlotBar.TextAlign = CType(resources.GetObject("rdbPlotBar.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotBar.Visible = CType(resources.GetObject("rdbPlotBar.Visible"), Boolean)
        '
        'rdbPlotLine
        '
        Me.rdbPlotLine.AccessibleDescription = resources.GetString("rdbPlotLine.AccessibleDescription")
        Me.rdbPlotLine.AccessibleName = resources.GetString("rdbPlotLine.AccessibleName")
        Me.rdbPlotLine.Anchor = CType(resources.GetObject("rdbPlotLine.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbPlotLine.Appearance = CType(resources.GetObject("rdbPlotLine.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbPlotLine.BackgroundImage = CType(resources.GetObject("rdbPlotLine.BackgroundImage"), System.Drawing.Image)
        Me.rdbPlotLine.CheckAlign = CType(resources.GetObject("rdbPlotLine.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotLine.Dock = CType(resources.GetObject("rdbPlotLine.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbPlotLine.Enabled = CType(resources.GetObject("rdbPlotLine.Enabled"), Boolean)
        Me.rdbPlotLine.FlatStyle = CType(resources.GetObject("rdbPlotLine.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbPlotLine.Font = CType(resources.GetObject("rdbPlotLine.Font"), System.Drawing.Font)
        Me.rdbPlotLine.Image = CType(resources.GetObject("rdbPlotLine.Image"), System.Drawing.Image)
        Me.rdbPlotLine.ImageAlign = CType(resources.GetObject("rdbPlotLine.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotLine.ImageIndex = CType(resources.GetObject("rdbPlotLine.ImageIndex"), Integer)
        Me.rdbPlotLine.ImeMode = CType(resources.GetObject("rdbPlotLine.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbPlotLine.Location = CType(resources.GetObject("rdbPlotLine.Location"), System.Drawing.Point)
        Me.rdbPlotLine.Name = "rdbPlotLine"
        Me.rdbPlotLine.RightToLeft = CType(resources.GetObject("rdbPlotLine.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbPlotLine.Size = CType(resources.GetObject("rdbPlotLine.Size"), System.Drawing.Size)
        Me.rdbPlotLine.TabIndex = CType(resources.GetObject("rdbPlotLine.TabIndex"), Integer)
        Me.rdbPlotLine.Text = resources.GetString("rdbPlotLine.Text")
        Me.rdbPlotLine.TextAlign = CType(resources.GetObject("rdbPlotLine.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbPlotLine.Visible = CType(resources.GetObject("rdbPlotLine.Visible"), Boolean)
        '
        'grpChartData
        '
        Me.grpChartData.AccessibleDescription = resources.GetString("grpChartData.AccessibleDescription")
        Me.grpChartData.AccessibleName = resources.GetString("grpChartData.AccessibleName")
        Me.grpChartData.Anchor = CType(resources.GetObject("grpChartData.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpChartData.BackgroundImage = CType(resources.GetObject("grpChartData.BackgroundImage"), System.Drawing.Image)
        Me.grpChartData.Controls.Add(Me.rdbDataCount)
        Me.grpChartData.Controls.Add(Me.rdbDataRowPercent)
        Me.grpChartData.Controls.Add(Me.rdbDataColumnPercent)
        Me.grpChartData.Controls.Add(Me.rdbDataTotalPercent)
        Me.grpChartData.Controls.Add(Me.rdbDataExpectedCount)
        Me.grpChartData.Controls.Add(Me.rdbDataStandarizedResidual)
        Me.grpChartData.Dock = CType(resources.GetObject("grpChartData.Dock"), System.Windows.Forms.DockStyle)
        Me.grpChartData.Enabled = CType(resources.GetObject("grpChartData.Enabled"), Boolean)
        Me.grpChartData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpChartData.Font = CType(resources.GetObject("grpChartData.Font"), System.Drawing.Font)
        Me.grpChartData.ImeMode = CType(resources.GetObject("grpChartData.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpChartData.Location = CType(resources.GetObject("grpChartData.Location"), System.Drawing.Point)
        Me.grpChartData.Name = "grpChartData"
        Me.grpChartData.RightToLeft = CType(resources.GetObject("grpChartData.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpChartData.Size = CType(resources.GetObject("grpChartData.Size"), System.Drawing.Size)
        Me.grpChartData.TabIndex = CType(resources.GetObject("grpChartData.TabIndex"), Integer)
        Me.grpChartData.TabStop = False
        Me.grpChartData.Text = resources.GetString("grpChartData.Text")
        Me.grpChartData.Visible = CType(resources.GetObject("grpChartData.Visible"), Boolean)
        '
        'rdbDataCount
        '
        Me.rdbDataCount.AccessibleDescription = resources.GetString("rdbDataCount.AccessibleDescription")
        Me.rdbDataCount.AccessibleName = resources.GetString("rdbDataCount.AccessibleName")
        Me.rdbDataCount.Anchor = CType(resources.GetObject("rdbDataCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDataCount.Appearance = CType(resources.GetObject("rdbDataCount.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDataCount.BackgroundImage = CType(resources.GetObject("rdbDataCount.BackgroundImage"), System.Drawing.Image)
        Me.rdbDataCount.CheckAlign = CType(resources.GetObject("rdbDataCount.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataCount.Checked = True
        Me.rdbDataCount.Dock = CType(resources.GetObject("rdbDataCount.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDataCount.Enabled = CType(resources.GetObject("rdbDataCount.Enabled"), Boolean)
        Me.rdbDataCount.FlatStyle = CType(resources.GetObject("rdbDataCount.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDataCount.Font = CType(resources.GetObject("rdbDataCount.Font"), System.Drawing.Font)
        Me.rdbDataCount.Image = CType(resources.GetObject("rdbDataCount.Image"), System.Drawing.Image)
        Me.rdbDataCount.ImageAlign = CType(resources.GetObject("rdbDataCount.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataCount.ImageIndex = CType(resources.GetObject("rdbDataCount.ImageIndex"), Integer)
        Me.rdbDataCount.ImeMode = CType(resources.GetObject("rdbDataCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDataCount.Location = CType(resources.GetObject("rdbDataCount.Location"), System.Drawing.Point)
        Me.rdbDataCount.Name = "rdbDataCount"
        Me.rdbDataCount.RightToLeft = CType(resources.GetObject("rdbDataCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDataCount.Size = CType(resources.GetObject("rdbDataCount.Size"), System.Drawing.Size)
        Me.rdbDataCount.TabIndex = CType(resources.GetObject("rdbDataCount.TabIndex"), Integer)
        Me.rdbDataCount.TabStop = True
        Me.rdbDataCount.Text = resources.GetString("rdbDataCount.Text")
        Me.rdbDataCount.TextAlign = CType(resources.GetObject("rdbDataCount.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataCount.Visible = CType(resources.GetObject("rdbDataCount.Visible"), Boolean)
        '
        'rdbDataRowPercent
        '
        Me.rdbDataRowPercent.AccessibleDescription = resources.GetString("rdbDataRowPercent.AccessibleDescription")
        Me.rdbDataRowPercent.AccessibleName = resources.GetString("rdbDataRowPercent.AccessibleName")
        Me.rdbDataRowPercent.Anchor = CType(resources.GetObject("rdbDataRowPercent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDataRowPercent.Appearance = CType(resources.GetObject("rdbDataRowPercent.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDataRowPercent.BackgroundImage = CType(resources.GetObject("rdbDataRowPercent.BackgroundImage"), System.Drawing.Image)
        Me.rdbDataRowPercent.CheckAlign = CType(resources.GetObject("rdbDataRowPercent.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataRowPercent.Dock = CType(resources.GetObject("rdbDataRowPercent.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDataRowPercent.Enabled = CType(resources.GetObject("rdbDataRowPercent.Enabled"), Boolean)
        Me.rdbDataRowPercent.FlatStyle = CType(resources.GetObject("rdbDataRowPercent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDataRowPercent.Font = CType(resources.GetObject("rdbDataRowPercent.Font"), System.Drawing.Font)
        Me.rdbDataRowPercent.Image = CType(resources.GetObject("rdbDataRowPercent.Image"), System.Drawing.Image)
        Me.rdbDataRowPercent.ImageAlign = CType(resources.GetObject("rdbDataRowPercent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataRowPercent.ImageIndex = CType(resources.GetObject("rdbDataRowPercent.ImageIndex"), Integer)
        Me.rdbDataRowPercent.ImeMode = CType(resources.GetObject("rdbDataRowPercent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDataRowPercent.Location = CType(resources.GetObject("rdbDataRowPercent.Location"), System.Drawing.Point)
        Me.rdbDataRowPercent.Name = "rdbDataRowPercent"
        Me.rdbDataRowPercent.RightToLeft = CType(resources.GetObject("rdbDataRowPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDataRowPercent.Size = CType(resources.GetObject("rdbDataRowPercent.Size"), System.Drawing.Size)
        Me.rdbDataRowPercent.TabIndex = CType(resources.GetObject("rdbDataRowPercent.TabIndex"), Integer)
        Me.rdbDataRowPercent.Text = resources.GetString("rdbDataRowPercent.Text")
        Me.rdbDataRowPercent.TextAlign = CType(resources.GetObject("rdbDataRowPercent.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataRowPercent.Visible = CType(resources.GetObject("rdbDataRowPercent.Visible"), Boolean)
        '
        'rdbDataColumnPercent
        '
        Me.rdbDataColumnPercent.AccessibleDescription = resources.GetString("rdbDataColumnPercent.AccessibleDescription")
        Me.rdbDataColumnPercent.AccessibleName = resources.GetString("rdbDataColumnPercent.AccessibleName")
        Me.rdbDataColumnPercent.Anchor = CType(resources.GetObject("rdbDataColumnPercent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDataColumnPercent.Appearance = CType(resources.GetObject("rdbDataColumnPercent.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDataColumnPercent.BackgroundImage = CType(resources.GetObject("rdbDataColumnPercent.BackgroundImage"), System.Drawing.Image)
        Me.rdbDataColumnPercent.CheckAlign = CType(resources.GetObject("rdbDataColumnPercent.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataColumnPercent.Dock = CType(resources.GetObject("rdbDataColumnPercent.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDataColumnPercent.Enabled = CType(resources.GetObject("rdbDataColumnPercent.Enabled"), Boolean)
        Me.rdbDataColumnPercent.FlatStyle = CType(resources.GetObject("rdbDataColumnPercent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDataColumnPercent.Font = CType(resources.GetObject("rdbDataColumnPercent.Font"), System.Drawing.Font)
        Me.rdbDataColumnPercent.Image = CType(resources.GetObject("rdbDataColumnPercent.Image"), System.Drawing.Image)
        Me.rdbDataColumnPercent.ImageAlign = CType(resources.GetObject("rdbDataColumnPercent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataColumnPercent.ImageIndex = CType(resources.GetObject("rdbDataColumnPercent.ImageIndex"), Integer)
        Me.rdbDataColumnPercent.ImeMode = CType(resources.GetObject("rdbDataColumnPercent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDataColumnPercent.Location = CType(resources.GetObject("rdbDataColumnPercent.Location"), System.Drawing.Point)
        Me.rdbDataColumnPercent.Name = "rdbDataColumnPercent"
        Me.rdbDataColumnPercent.RightToLeft = CType(resources.GetObject("rdbDataColumnPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDataColumnPercent.Size = CType(resources.GetObject("rdbDataColumnPercent.Size"), System.Drawing.Size)
        Me.rdbDataColumnPercent.TabIndex = CType(resources.GetObject("rdbDataColumnPercent.TabIndex"), Integer)
        Me.rdbDataColumnPercent.Text = resources.GetString("rdbDataColumnPercent.Text")
        Me.rdbDataColumnPercent.TextAlign = CType(resources.GetObject("rdbDataColumnPercent.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataColumnPercent.Visible = CType(resources.GetObject("rdbDataColumnPercent.Visible"), Boolean)
        '
        'rdbDataTotalPercent
        '
        Me.rdbDataTotalPercent.AccessibleDescription = resources.GetString("rdbDataTotalPercent.AccessibleDescription")
        Me.rdbDataTotalPercent.AccessibleName = resources.GetString("rdbDataTotalPercent.AccessibleName")
        Me.rdbDataTotalPercent.Anchor = CType(resources.GetObject("rdbDataTotalPercent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDataTotalPercent.Appearance = CType(resources.GetObject("rdbDataTotalPercent.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDataTotalPercent.BackgroundImage = CType(resources.GetObject("rdbDataTotalPercent.BackgroundImage"), System.Drawing.Image)
        Me.rdbDataTotalPercent.CheckAlign = CType(resources.GetObject("rdbDataTotalPercent.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataTotalPercent.Dock = CType(resources.GetObject("rdbDataTotalPercent.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDataTotalPercent.Enabled = CType(resources.GetObject("rdbDataTotalPercent.Enabled"), Boolean)
        Me.rdbDataTotalPercent.FlatStyle = CType(resources.GetObject("rdbDataTotalPercent.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDataTotalPercent.Font = CType(resources.GetObject("rdbDataTotalPercent.Font"), System.Drawing.Font)
        Me.rdbDataTotalPercent.Image = CType(resources.GetObject("rdbDataTotalPercent.Image"), System.Drawing.Image)
        Me.rdbDataTotalPercent.ImageAlign = CType(resources.GetObject("rdbDataTotalPercent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataTotalPercent.ImageIndex = CType(resources.GetObject("rdbDataTotalPercent.ImageIndex"), Integer)
        Me.rdbDataTotalPercent.ImeMode = CType(resources.GetObject("rdbDataTotalPercent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDataTotalPercent.Location = CType(resources.GetObject("rdbDataTotalPercent.Location"), System.Drawing.Point)
        Me.rdbDataTotalPercent.Name = "rdbDataTotalPercent"
        Me.rdbDataTotalPercent.RightToLeft = CType(resources.GetObject("rdbDataTotalPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDataTotalPercent.Size = CType(resources.GetObject("rdbDataTotalPercent.Size"), System.Drawing.Size)
        Me.rdbDataTotalPercent.TabIndex = CType(resources.GetObject("rdbDataTotalPercent.TabIndex"), Integer)
        Me.rdbDataTotalPercent.Text = resources.GetString("rdbDataTotalPercent.Text")
        Me.rdbDataTotalPercent.TextAlign = CType(resources.GetObject("rdbDataTotalPercent.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataTotalPercent.Visible = CType(resources.GetObject("rdbDataTotalPercent.Visible"), Boolean)
        '
        'rdbDataExpectedCount
        '
        Me.rdbDataExpectedCount.AccessibleDescription = resources.GetString("rdbDataExpectedCount.AccessibleDescription")
        Me.rdbDataExpectedCount.AccessibleName = resources.GetString("rdbDataExpectedCount.AccessibleName")
        Me.rdbDataExpectedCount.Anchor = CType(resources.GetObject("rdbDataExpectedCount.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDataExpectedCount.Appearance = CType(resources.GetObject("rdbDataExpectedCount.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDataExpectedCount.BackgroundImage = CType(resources.GetObject("rdbDataExpectedCount.BackgroundImage"), System.Drawing.Image)
        Me.rdbDataExpectedCount.CheckAlign = CType(resources.GetObject("rdbDataExpectedCount.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataExpectedCount.Dock = CType(resources.GetObject("rdbDataExpectedCount.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDataExpectedCount.Enabled = CType(resources.GetObject("rdbDataExpectedCount.Enabled"), Boolean)
        Me.rdbDataExpectedCount.FlatStyle = CType(resources.GetObject("rdbDataExpectedCount.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDataExpectedCount.Font = CType(resources.GetObject("rdbDataExpectedCount.Font"), System.Drawing.Font)
        Me.rdbDataExpectedCount.Image = CType(resources.GetObject("rdbDataExpectedCount.Image"), System.Drawing.Image)
        Me.rdbDataExpectedCount.ImageAlign = CType(resources.GetObject("rdbDataExpectedCount.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataExpectedCount.ImageIndex = CType(resources.GetObject("rdbDataExpectedCount.ImageIndex"), Integer)
        Me.rdbDataExpectedCount.ImeMode = CType(resources.GetObject("rdbDataExpectedCount.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDataExpectedCount.Location = CType(resources.GetObject("rdbDataExpectedCount.Location"), System.Drawing.Point)
        Me.rdbDataExpectedCount.Name = "rdbDataExpectedCount"
        Me.rdbDataExpectedCount.RightToLeft = CType(resources.GetObject("rdbDataExpectedCount.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDataExpectedCount.Size = CType(resources.GetObject("rdbDataExpectedCount.Size"), System.Drawing.Size)
        Me.rdbDataExpectedCount.TabIndex = CType(resources.GetObject("rdbDataExpectedCount.TabIndex"), Integer)
        Me.rdbDataExpectedCount.Text = resources.GetString("rdbDataExpectedCount.Text")
        Me.rdbDataExpectedCount.TextAlign = CType(resources.GetObject("rdbDataExpectedCount.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataExpectedCount.Visible = CType(resources.GetObject("rdbDataExpectedCount.Visible"), Boolean)
        '
        'rdbDataStandarizedResidual
        '
        Me.rdbDataStandarizedResidual.AccessibleDescription = resources.GetString("rdbDataStandarizedResidual.AccessibleDescription")
        Me.rdbDataStandarizedResidual.AccessibleName = resources.GetString("rdbDataStandarizedResidual.AccessibleName")
        Me.rdbDataStandarizedResidual.Anchor = CType(resources.GetObject("rdbDataStandarizedResidual.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdbDataStandarizedResidual.Appearance = CType(resources.GetObject("rdbDataStandarizedResidual.Appearance"), System.Windows.Forms.Appearance)
        Me.rdbDataStandarizedResidual.BackgroundImage = CType(resources.GetObject("rdbDataStandarizedResidual.BackgroundImage"), System.Drawing.Image)
        Me.rdbDataStandarizedResidual.CheckAlign = CType(resources.GetObject("rdbDataStandarizedResidual.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataStandarizedResidual.Dock = CType(resources.GetObject("rdbDataStandarizedResidual.Dock"), System.Windows.Forms.DockStyle)
        Me.rdbDataStandarizedResidual.Enabled = CType(resources.GetObject("rdbDataStandarizedResidual.Enabled"), Boolean)
        Me.rdbDataStandarizedResidual.FlatStyle = CType(resources.GetObject("rdbDataStandarizedResidual.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdbDataStandarizedResidual.Font = CType(resources.GetObject("rdbDataStandarizedResidual.Font"), System.Drawing.Font)
        Me.rdbDataStandarizedResidual.Image = CType(resources.GetObject("rdbDataStandarizedResidual.Image"), System.Drawing.Image)
        Me.rdbDataStandarizedResidual.ImageAlign = CType(resources.GetObject("rdbDataStandarizedResidual.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataStandarizedResidual.ImageIndex = CType(resources.GetObject("rdbDataStandarizedResidual.ImageIndex"), Integer)
        Me.rdbDataStandarizedResidual.ImeMode = CType(resources.GetObject("rdbDataStandarizedResidual.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdbDataStandarizedResidual.Location = CType(resources.GetObject("rdbDataStandarizedResidual.Location"), System.Drawing.Point)
        Me.rdbDataStandarizedResidual.Name = "rdbDataStandarizedResidual"
        Me.rdbDataStandarizedResidual.RightToLeft = CType(resources.GetObject("rdbDataStandarizedResidual.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdbDataStandarizedResidual.Size = CType(resources.GetObject("rdbDataStandarizedResidual.Size"), System.Drawing.Size)
        Me.rdbDataStandarizedResidual.TabIndex = CType(resources.GetObject("rdbDataStandarizedResidual.TabIndex"), Integer)
        Me.rdbDataStandarizedResidual.Text = resources.GetString("rdbDataStandarizedResidual.Text")
        Me.rdbDataStandarizedResidual.TextAlign = CType(resources.GetObject("rdbDataStandarizedResidual.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdbDataStandarizedResidual.Visible = CType(resources.GetObject("rdbDataStandarizedResidual.Visible"), Boolean)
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
        Me.exbReport.Controls.Add(Me.exbReportWindow)
        Me.exbReport.Controls.Add(Me.exbReportRegional)
        Me.exbReport.Dock = CType(resources.GetObject("exbReport.Dock"), System.Windows.Forms.DockStyle)
        Me.exbReport.Enabled = CType(resources.GetObject("exbReport.Enabled"), Boolean)
        Me.exbReport.Font = CType(resources.GetObject("exbReport.Font"), System.Drawing.Font)
        UltraExplorerBarGroup1.Container = Me.exbReportWindow
        UltraExplorerBarGroup1.Key = "grpWindow"
        UltraExplorerBarGroup1.Text = resources.GetString("UltraExplorerBarGroup1.Text")
        UltraExplorerBarGroup1.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
        UltraExplorerBarGroup2.Container = Me.exbReportRegional
        UltraExplorerBarGroup2.Key = "grpRegionalOption"
        UltraExplorerBarGroup2.Text = resources.GetString("UltraExplorerBarGroup2.Text")
        UltraExplorerBarGroup2.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
        Me.exbReport.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Me.exbReport.GroupSettings.AppearancesSmall.Appearance = Appearance1
        Me.exbReport.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.exbReport.ImeMode = CType(resources.GetObject("exbReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.exbReport.Location = CType(resources.GetObject("exbReport.Location"), System.Drawing.Point)
        Me.exbReport.Name = "exbReport"
        Me.exbReport.RightToLeft = CType(resources.GetObject("exbReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.exbReport.ShowDefaultContextMenu = False
        Me.exbReport.Size = CType(resources.GetObject("exbReport.Size"), System.Drawing.Size)
        Me.exbReport.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.exbReport.TabIndex = CType(resources.GetObject("exbReport.TabIndex"), Integer)
        Me.exbReport.Visible = CType(resources.GetObject("exbReport.Visible"), Boolean)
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
        'frmSummaryCrossTabulation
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
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lstVariable)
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
        Me.Name = "frmSummaryCrossTabulation"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.exbReportWindow.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpFormatTab.ResumeLayout(False)
        Me.exbReportRegional.ResumeLayout(False)
        Me.grpFormatNum.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tbpData.ResumeLayout(False)
        Me.grpRowList.ResumeLayout(False)
        Me.grpColList.ResumeLayout(False)
        Me.tbpStatistic.ResumeLayout(False)
        Me.grpAnalysis.ResumeLayout(False)
        Me.grpCell.ResumeLayout(False)
        Me.tbpOption.ResumeLayout(False)
        Me.grpTest.ResumeLayout(False)
        Me.grpMisplacedData.ResumeLayout(False)
        Me.tpbPlot.ResumeLayout(False)
        Me.grpChartType.ResumeLayout(False)
        Me.grpChartData.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        CType(Me.exbReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.exbReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
