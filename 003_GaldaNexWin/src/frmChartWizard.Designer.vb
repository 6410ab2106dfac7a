Partial Public Class frmChartWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmChartWizard))
            Dim egpData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim egpDataXY As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim egpDataHILO As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim egpOption As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
            Me.exbChartPlot = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
            Me.grpYAxis = New System.Windows.Forms.GroupBox
            Me.cboYAxis = New System.Windows.Forms.ComboBox
            Me.cboFunction = New System.Windows.Forms.ComboBox
            Me.rdbYAxisCount = New System.Windows.Forms.RadioButton
            Me.rdbYAxisPercent = New System.Windows.Forms.RadioButton
            Me.rdbYAxisFunction = New System.Windows.Forms.RadioButton
            Me.cboXAxis = New System.Windows.Forms.ComboBox
            Me.cboGroup = New System.Windows.Forms.ComboBox
            Me.lblXAxis = New System.Windows.Forms.Label
            Me.lblGroup = New System.Windows.Forms.Label
            Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
            Me.grpBubble = New System.Windows.Forms.GroupBox
            Me.cboY1Axis = New System.Windows.Forms.ComboBox
            Me.grpXAxis = New System.Windows.Forms.GroupBox
            Me.cboXAxisXY = New System.Windows.Forms.ComboBox
            Me.grpYAxis2 = New System.Windows.Forms.GroupBox
            Me.cboYAxisXY = New System.Windows.Forms.ComboBox
            Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
            Me.grpXAxisCategory = New System.Windows.Forms.GroupBox
            Me.cboXAxisHILO = New System.Windows.Forms.ComboBox
            Me.grpYAxisMeasure = New System.Windows.Forms.GroupBox
            Me.cboYAxisHILO = New System.Windows.Forms.ComboBox
            Me.exbChartOptions = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
            Me.grpHILOOptions = New System.Windows.Forms.GroupBox
            Me.cboOrientation = New System.Windows.Forms.ComboBox
            Me.Label2 = New System.Windows.Forms.Label
            Me.cboMeanOption = New System.Windows.Forms.ComboBox
            Me.lblAutoError = New System.Windows.Forms.Label
            Me.txtMultiplier = New System.Windows.Forms.TextBox
            Me.lblMultiplier = New System.Windows.Forms.Label
            Me.grpMisplacedData = New System.Windows.Forms.GroupBox
            Me.chkExcludeEmptyGroup = New System.Windows.Forms.CheckBox
            Me.chkIncludeMissingValue = New System.Windows.Forms.CheckBox
            Me.chkIncludeErrorValue = New System.Windows.Forms.CheckBox
            Me.chtChart = New C1.Win.C1Chart.C1Chart
            Me.cboChartProperty = New System.Windows.Forms.ComboBox
            Me.PropertyGrid = New System.Windows.Forms.PropertyGrid
            Me.tbpGallery = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.lblChartSubTypeLabel = New System.Windows.Forms.Label
            Me.GroupBox1 = New System.Windows.Forms.GroupBox
            Me.lvwChartSubType = New System.Windows.Forms.ListView
            Me.lblChartSubType = New System.Windows.Forms.Label
            Me.lvwChartType = New System.Windows.Forms.ListView
            Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
            Me.ilsChartType = New System.Windows.Forms.ImageList(Me.components)
            Me.lblChartType = New System.Windows.Forms.Label
            Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.exbChart = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            Me.GroupBox2 = New System.Windows.Forms.GroupBox
            Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
            Me.cmdBack = New System.Windows.Forms.Button
            Me.cmdCancel = New System.Windows.Forms.Button
            Me.cmdFinish = New System.Windows.Forms.Button
            Me.cmdNext = New System.Windows.Forms.Button
            Me.tabWizard = New Infragistics.Win.UltraWinTabControl.UltraTabControl
            Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
            Me.Panel1 = New System.Windows.Forms.Panel
            Me.ilsChartSubType = New System.Windows.Forms.ImageList(Me.components)
            Me.exbChartPlot.SuspendLayout()
            Me.grpYAxis.SuspendLayout()
            Me.UltraExplorerBarContainerControl1.SuspendLayout()
            Me.grpBubble.SuspendLayout()
            Me.grpXAxis.SuspendLayout()
            Me.grpYAxis2.SuspendLayout()
            Me.UltraExplorerBarContainerControl2.SuspendLayout()
            Me.grpXAxisCategory.SuspendLayout()
            Me.grpYAxisMeasure.SuspendLayout()
            Me.exbChartOptions.SuspendLayout()
            Me.grpHILOOptions.SuspendLayout()
            Me.grpMisplacedData.SuspendLayout()
            CType(Me.chtChart, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.tbpGallery.SuspendLayout()
            Me.UltraTabPageControl2.SuspendLayout()
            CType(Me.exbChart, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.exbChart.SuspendLayout()
            CType(Me.tabWizard, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.tabWizard.SuspendLayout()
            Me.UltraTabSharedControlsPage1.SuspendLayout()
            Me.SuspendLayout()
            '
            'exbChartPlot
            '
            Me.exbChartPlot.AccessibleDescription = resources.GetString("exbChartPlot.AccessibleDescription")
            Me.exbChartPlot.AccessibleName = resources.GetString("exbChartPlot.AccessibleName")
            Me.exbChartPlot.Anchor = CType(resources.GetObject("exbChartPlot.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.exbChartPlot.AutoScroll = CType(resources.GetObject("exbChartPlot.AutoScroll"), Boolean)
            Me.exbChartPlot.AutoScrollMargin = CType(resources.GetObject("exbChartPlot.AutoScrollMargin"), System.Drawing.Size)
            Me.exbChartPlot.AutoScrollMinSize = CType(resources.GetObject("exbChartPlot.AutoScrollMinSize"), System.Drawing.Size)
            Me.exbChartPlot.BackgroundImage = CType(resources.GetObject("exbChartPlot.BackgroundImage"), System.Drawing.Image)
            Me.exbChartPlot.Controls.Add(Me.grpYAxis)
            Me.exbChartPlot.Controls.Add(Me.cboXAxis)
            Me.exbChartPlot.Controls.Add(Me.cboGroup)
            Me.exbChartPlot.Controls.Add(Me.lblXAxis)
            Me.exbChartPlot.Controls.Add(Me.lblGroup)
            Me.exbChartPlot.Dock = CType(resources.GetObject("exbChartPlot.Dock"), System.Windows.Forms.DockStyle)
            Me.exbChartPlot.Enabled = CType(resources.GetObject("exbChartPlot.Enabled"), Boolean)
            Me.exbChartPlot.Font = CType(resources.GetObject("exbChartPlot.Font"), System.Drawing.Font)
            Me.exbChartPlot.ImeMode = CType(resources.GetObject("exbChartPlot.ImeMode"), System.Windows.Forms.ImeMode)
            Me.exbChartPlot.Location = CType(resources.GetObject("exbChartPlot.Location"), System.Drawing.Point)
            Me.exbChartPlot.Name = "exbChartPlot"
            Me.exbChartPlot.RightToLeft = CType(resources.GetObject("exbChartPlot.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.exbChartPlot.Size = CType(resources.GetObject("exbChartPlot.Size"), System.Drawing.Size)
            Me.exbChartPlot.TabIndex = CType(resources.GetObject("exbChartPlot.TabIndex"), Integer)
            Me.exbChartPlot.Text = resources.GetString("exbChartPlot.Text")
            Me.exbChartPlot.Visible = CType(resources.GetObject("exbChartPlot.Visible"), Boolean)
            '
            'grpYAxis
            '
            Me.grpYAxis.AccessibleDescription = resources.GetString("grpYAxis.AccessibleDescription")
            Me.grpYAxis.AccessibleName = resources.GetString("grpYAxis.AccessibleName")
            Me.grpYAxis.Anchor = CType(resources.GetObject("grpYAxis.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpYAxis.BackgroundImage = CType(resources.GetObject("grpYAxis.BackgroundImage"), System.Drawing.Image)
            Me.grpYAxis.Controls.Add(Me.cboYAxis)
            Me.grpYAxis.Controls.Add(Me.cboFunction)
            Me.grpYAxis.Controls.Add(Me.rdbYAxisCount)
            Me.grpYAxis.Controls.Add(Me.rdbYAxisPercent)
            Me.grpYAxis.Controls.Add(Me.rdbYAxisFunction)
            Me.grpYAxis.Dock = CType(resources.GetObject("grpYAxis.Dock"), System.Windows.Forms.DockStyle)
            Me.grpYAxis.Enabled = CType(resources.GetObject("grpYAxis.Enabled"), Boolean)
            Me.grpYAxis.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpYAxis.Font = CType(resources.GetObject("grpYAxis.Font"), System.Drawing.Font)
            Me.grpYAxis.ImeMode = CType(resources.GetObject("grpYAxis.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpYAxis.Location = CType(resources.GetObject("grpYAxis.Location"), System.Drawing.Point)
            Me.grpYAxis.Name = "grpYAxis"
            Me.grpYAxis.RightToLeft = CType(resources.GetObject("grpYAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpYAxis.Size = CType(resources.GetObject("grpYAxis.Size"), System.Drawing.Size)
            Me.grpYAxis.TabIndex = CType(resources.GetObject("grpYAxis.TabIndex"), Integer)
            Me.grpYAxis.TabStop = False
            Me.grpYAxis.Text = resources.GetString("grpYAxis.Text")
            Me.grpYAxis.Visible = CType(resources.GetObject("grpYAxis.Visible"), Boolean)
            '
            'cboYAxis
            '
            Me.cboYAxis.AccessibleDescription = resources.GetString("cboYAxis.AccessibleDescription")
            Me.cboYAxis.AccessibleName = resources.GetString("cboYAxis.AccessibleName")
            Me.cboYAxis.Anchor = CType(resources.GetObject("cboYAxis.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboYAxis.BackgroundImage = CType(resources.GetObject("cboYAxis.BackgroundImage"), System.Drawing.Image)
            Me.cboYAxis.Dock = CType(resources.GetObject("cboYAxis.Dock"), System.Windows.Forms.DockStyle)
            Me.cboYAxis.Enabled = CType(resources.GetObject("cboYAxis.Enabled"), Boolean)
            Me.cboYAxis.Font = CType(resources.GetObject("cboYAxis.Font"), System.Drawing.Font)
            Me.cboYAxis.ImeMode = CType(resources.GetObject("cboYAxis.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboYAxis.IntegralHeight = CType(resources.GetObject("cboYAxis.IntegralHeight"), Boolean)
            Me.cboYAxis.ItemHeight = CType(resources.GetObject("cboYAxis.ItemHeight"), Integer)
            Me.cboYAxis.Location = CType(resources.GetObject("cboYAxis.Location"), System.Drawing.Point)
            Me.cboYAxis.MaxDropDownItems = CType(resources.GetObject("cboYAxis.MaxDropDownItems"), Integer)
            Me.cboYAxis.MaxLength = CType(resources.GetObject("cboYAxis.MaxLength"), Integer)
            Me.cboYAxis.Name = "cboYAxis"
            Me.cboYAxis.RightToLeft = CType(resources.GetObject("cboYAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboYAxis.Size = CType(resources.GetObject("cboYAxis.Size"), System.Drawing.Size)
            Me.cboYAxis.TabIndex = CType(resources.GetObject("cboYAxis.TabIndex"), Integer)
            Me.cboYAxis.Text = resources.GetString("cboYAxis.Text")
            Me.cboYAxis.Visible = CType(resources.GetObject("cboYAxis.Visible"), Boolean)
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
            Me.cboFunction.Visible = CType(resources.GetObject("cboFunction.Visible"), Boolean)
            '
            'rdbYAxisCount
            '
            Me.rdbYAxisCount.AccessibleDescription = resources.GetString("rdbYAxisCount.AccessibleDescription")
            Me.rdbYAxisCount.AccessibleName = resources.GetString("rdbYAxisCount.AccessibleName")
            Me.rdbYAxisCount.Anchor = CType(resources.GetObject("rdbYAxisCount.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.rdbYAxisCount.Appearance = CType(resources.GetObject("rdbYAxisCount.Appearance"), System.Windows.Forms.Appearance)
            Me.rdbYAxisCount.BackgroundImage = CType(resources.GetObject("rdbYAxisCount.BackgroundImage"), System.Drawing.Image)
            Me.rdbYAxisCount.CheckAlign = CType(resources.GetObject("rdbYAxisCount.CheckAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisCount.Checked = True
            Me.rdbYAxisCount.Dock = CType(resources.GetObject("rdbYAxisCount.Dock"), System.Windows.Forms.DockStyle)
            Me.rdbYAxisCount.Enabled = CType(resources.GetObject("rdbYAxisCount.Enabled"), Boolean)
            Me.rdbYAxisCount.FlatStyle = CType(resources.GetObject("rdbYAxisCount.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.rdbYAxisCount.Font = CType(resources.GetObject("rdbYAxisCount.Font"), System.Drawing.Font)
            Me.rdbYAxisCount.Image = CType(resources.GetObject("rdbYAxisCount.Image"), System.Drawing.Image)
            Me.rdbYAxisCount.ImageAlign = CType(resources.GetObject("rdbYAxisCount.ImageAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisCount.ImageIndex = CType(resources.GetObject("rdbYAxisCount.ImageIndex"), Integer)
            Me.rdbYAxisCount.ImeMode = CType(resources.GetObject("rdbYAxisCount.ImeMode"), System.Windows.Forms.ImeMode)
            Me.rdbYAxisCount.Location = CType(resources.GetObject("rdbYAxisCount.Location"), System.Drawing.Point)
            Me.rdbYAxisCount.Name = "rdbYAxisCount"
            Me.rdbYAxisCount.RightToLeft = CType(resources.GetObject("rdbYAxisCount.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.rdbYAxisCount.Size = CType(resources.GetObject("rdbYAxisCount.Size"), System.Drawing.Size)
            Me.rdbYAxisCount.TabIndex = CType(resources.GetObject("rdbYAxisCount.TabIndex"), Integer)
            Me.rdbYAxisCount.TabStop = True
            Me.rdbYAxisCount.Text = resources.GetString("rdbYAxisCount.Text")
            Me.rdbYAxisCount.TextAlign = CType(resources.GetObject("rdbYAxisCount.TextAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisCount.Visible = CType(resources.GetObject("rdbYAxisCount.Visible"), Boolean)
            '
            'rdbYAxisPercent
            '
            Me.rdbYAxisPercent.AccessibleDescription = resources.GetString("rdbYAxisPercent.AccessibleDescription")
            Me.rdbYAxisPercent.AccessibleName = resources.GetString("rdbYAxisPercent.AccessibleName")
            Me.rdbYAxisPercent.Anchor = CType(resources.GetObject("rdbYAxisPercent.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.rdbYAxisPercent.Appearance = CType(resources.GetObject("rdbYAxisPercent.Appearance"), System.Windows.Forms.Appearance)
            Me.rdbYAxisPercent.BackgroundImage = CType(resources.GetObject("rdbYAxisPercent.BackgroundImage"), System.Drawing.Image)
            Me.rdbYAxisPercent.CheckAlign = CType(resources.GetObject("rdbYAxisPercent.CheckAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisPercent.Dock = CType(resources.GetObject("rdbYAxisPercent.Dock"), System.Windows.Forms.DockStyle)
            Me.rdbYAxisPercent.Enabled = CType(resources.GetObject("rdbYAxisPercent.Enabled"), Boolean)
            Me.rdbYAxisPercent.FlatStyle = CType(resources.GetObject("rdbYAxisPercent.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.rdbYAxisPercent.Font = CType(resources.GetObject("rdbYAxisPercent.Font"), System.Drawing.Font)
            Me.rdbYAxisPercent.Image = CType(resources.GetObject("rdbYAxisPercent.Image"), System.Drawing.Image)
            Me.rdbYAxisPercent.ImageAlign = CType(resources.GetObject("rdbYAxisPercent.ImageAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisPercent.ImageIndex = CType(resources.GetObject("rdbYAxisPercent.ImageIndex"), Integer)
            Me.rdbYAxisPercent.ImeMode = CType(resources.GetObject("rdbYAxisPercent.ImeMode"), System.Windows.Forms.ImeMode)
            Me.rdbYAxisPercent.Location = CType(resources.GetObject("rdbYAxisPercent.Location"), System.Drawing.Point)
            Me.rdbYAxisPercent.Name = "rdbYAxisPercent"
            Me.rdbYAxisPercent.RightToLeft = CType(resources.GetObject("rdbYAxisPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.rdbYAxisPercent.Size = CType(resources.GetObject("rdbYAxisPercent.Size"), System.Drawing.Size)
            Me.rdbYAxisPercent.TabIndex = CType(resources.GetObject("rdbYAxisPercent.TabIndex"), Integer)
            Me.rdbYAxisPercent.Text = resources.GetString("rdbYAxisPercent.Text")
            Me.rdbYAxisPercent.TextAlign = CType(resources.GetObject("rdbYAxisPercent.TextAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisPercent.Visible = CType(resources.GetObject("rdbYAxisPercent.Visible"), Boolean)
            '
            'rdbYAxisFunction
            '
            Me.rdbYAxisFunction.AccessibleDescription = resources.GetString("rdbYAxisFunction.AccessibleDescription")
            Me.rdbYAxisFunction.AccessibleName = resources.GetString("rdbYAxisFunction.AccessibleName")
            Me.rdbYAxisFunction.Anchor = CType(resources.GetObject("rdbYAxisFunction.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.rdbYAxisFunction.Appearance = CType(resources.GetObject("rdbYAxisFunction.Appearance"), System.Windows.Forms.Appearance)
            Me.rdbYAxisFunction.BackgroundImage = CType(resources.GetObject("rdbYAxisFunction.BackgroundImage"), System.Drawing.Image)
            Me.rdbYAxisFunction.CheckAlign = CType(resources.GetObject("rdbYAxisFunction.CheckAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisFunction.Dock = CType(resources.GetObject("rdbYAxisFunction.Dock"), System.Windows.Forms.DockStyle)
            Me.rdbYAxisFunction.Enabled = CType(resources.GetObject("rdbYAxisFunction.Enabled"), Boolean)
            Me.rdbYAxisFunction.FlatStyle = CType(resources.GetObject("rdbYAxisFunction.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.rdbYAxisFunction.Font = CType(resources.GetObject("rdbYAxisFunction.Font"), System.Drawing.Font)
            Me.rdbYAxisFunction.Image = CType(resources.GetObject("rdbYAxisFunction.Image"), System.Drawing.Image)
            Me.rdbYAxisFunction.ImageAlign = CType(resources.GetObject("rdbYAxisFunction.ImageAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisFunction.ImageIndex = CType(resources.GetObject("rdbYAxisFunction.ImageIndex"), Integer)
            Me.rdbYAxisFunction.ImeMode = CType(resources.GetObject("rdbYAxisFunction.ImeMode"), System.Windows.Forms.ImeMode)
            Me.rdbYAxisFunction.Location = CType(resources.GetObject("rdbYAxisFunction.Location"), System.Drawing.Point)
            Me.rdbYAxisFunction.Name = "rdbYAxisFunction"
            Me.rdbYAxisFunction.RightToLeft = CType(resources.GetObject("rdbYAxisFunction.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.rdbYAxisFunction.Size = CType(resources.GetObject("rdbYAxisFunction.Size"), System.Drawing.Size)
            Me.rdbYAxisFunction.TabIndex = CType(resources.GetObject("rdbYAxisFunction.TabIndex"), Integer)
            Me.rdbYAxisFunction.Text = resources.GetString("rdbYAxisFunction.Text")
            Me.rdbYAxisFunction.TextAlign = CType(resources.GetObject("rdbYAxisFunction.TextAlign"), System.Drawing.ContentAlignment)
            Me.rdbYAxisFunction.Visible = CType(resources.GetObject("rdbYAxisFunction.Visible"), Boolean)
            '
            'cboXAxis
            '
            Me.cboXAxis.AccessibleDescription = resources.GetString("cboXAxis.AccessibleDescription")
            Me.cboXAxis.AccessibleName = resources.GetString("cboXAxis.AccessibleName")
            Me.cboXAxis.Anchor = CType(resources.GetObject("cboXAxis.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboXAxis.BackgroundImage = CType(resources.GetObject("cboXAxis.BackgroundImage"), System.Drawing.Image)
            Me.cboXAxis.Dock = CType(resources.GetObject("cboXAxis.Dock"), System.Windows.Forms.DockStyle)
            Me.cboXAxis.Enabled = CType(resources.GetObject("cboXAxis.Enabled"), Boolean)
            Me.cboXAxis.Font = CType(resources.GetObject("cboXAxis.Font"), System.Drawing.Font)
            Me.cboXAxis.ImeMode = CType(resources.GetObject("cboXAxis.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboXAxis.IntegralHeight = CType(resources.GetObject("cboXAxis.IntegralHeight"), Boolean)
            Me.cboXAxis.ItemHeight = CType(resources.GetObject("cboXAxis.ItemHeight"), Integer)
            Me.cboXAxis.Location = CType(resources.GetObject("cboXAxis.Location"), System.Drawing.Point)
            Me.cboXAxis.MaxDropDownItems = CType(resources.GetObject("cboXAxis.MaxDropDownItems"), Integer)
            Me.cboXAxis.MaxLength = CType(resources.GetObject("cboXAxis.MaxLength"), Integer)
            Me.cboXAxis.Name = "cboXAxis"
            Me.cboXAxis.RightToLeft = CType(resources.GetObject("cboXAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboXAxis.Size = CType(resources.GetObject("cboXAxis.Size"), System.Drawing.Size)
            Me.cboXAxis.TabIndex = CType(resources.GetObject("cboXAxis.TabIndex"), Integer)
            Me.cboXAxis.Text = resources.GetString("cboXAxis.Text")
            Me.cboXAxis.Visible = CType(resources.GetObject("cboXAxis.Visible"), Boolean)
            '
            'cboGroup
            '
            Me.cboGroup.AccessibleDescription = resources.GetString("cboGroup.AccessibleDescription")
            Me.cboGroup.AccessibleName = resources.GetString("cboGroup.AccessibleName")
            Me.cboGroup.Anchor = CType(resources.GetObject("cboGroup.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboGroup.BackgroundImage = CType(resources.GetObject("cboGroup.BackgroundImage"), System.Drawing.Image)
            Me.cboGroup.Dock = CType(resources.GetObject("cboGroup.Dock"), System.Windows.Forms.DockStyle)
            Me.cboGroup.Enabled = CType(resources.GetObject("cboGroup.Enabled"), Boolean)
            Me.cboGroup.Font = CType(resources.GetObject("cboGroup.Font"), System.Drawing.Font)
            Me.cboGroup.ImeMode = CType(resources.GetObject("cboGroup.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboGroup.IntegralHeight = CType(resources.GetObject("cboGroup.IntegralHeight"), Boolean)
            Me.cboGroup.ItemHeight = CType(resources.GetObject("cboGroup.ItemHeight"), Integer)
            Me.cboGroup.Location = CType(resources.GetObject("cboGroup.Location"), System.Drawing.Point)
            Me.cboGroup.MaxDropDownItems = CType(resources.GetObject("cboGroup.MaxDropDownItems"), Integer)
            Me.cboGroup.MaxLength = CType(resources.GetObject("cboGroup.MaxLength"), Integer)
            Me.cboGroup.Name = "cboGroup"
            Me.cboGroup.RightToLeft = CType(resources.GetObject("cboGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboGroup.Size = CType(resources.GetObject("cboGroup.Size"), System.Drawing.Size)
            Me.cboGroup.TabIndex = CType(resources.GetObject("cboGroup.TabIndex"), Integer)
            Me.cboGroup.Text = resources.GetString("cboGroup.Text")
            Me.cboGroup.Visible = CType(resources.GetObject("cboGroup.Visible"), Boolean)
            '
            'lblXAxis
            '
            Me.lblXAxis.AccessibleDescription = resources.GetString("lblXAxis.AccessibleDescription")
            Me.lblXAxis.AccessibleName = resources.GetString("lblXAxis.AccessibleName")
            Me.lblXAxis.Anchor = CType(resources.GetObject("lblXAxis.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblXAxis.AutoSize = CType(resources.GetObject("lblXAxis.AutoSize"), Boolean)
            Me.lblXAxis.Dock = CType(resources.GetObject("lblXAxis.Dock"), System.Windows.Forms.DockStyle)
            Me.lblXAxis.Enabled = CType(resources.GetObject("lblXAxis.Enabled"), Boolean)
            Me.lblXAxis.Font = CType(resources.GetObject("lblXAxis.Font"), System.Drawing.Font)
            Me.lblXAxis.Image = CType(resources.GetObject("lblXAxis.Image"), System.Drawing.Image)
            Me.lblXAxis.ImageAlign = CType(resources.GetObject("lblXAxis.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblXAxis.ImageIndex = CType(resources.GetObject("lblXAxis.ImageIndex"), Integer)
            Me.lblXAxis.ImeMode = CType(resources.GetObject("lblXAxis.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblXAxis.Location = CType(resources.GetObject("lblXAxis.Location"), System.Drawing.Point)
            Me.lblXAxis.Name = "lblXAxis"
            Me.lblXAxis.RightToLeft = CType(resources.GetObject("lblXAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblXAxis.Size = CType(resources.GetObject("lblXAxis.Size"), System.Drawing.Size)
            Me.lblXAxis.TabIndex = CType(resources.GetObject("lblXAxis.TabIndex"), Integer)
            Me.lblXAxis.Text = resources.GetString("lblXAxis.Text")
            Me.lblXAxis.TextAlign = CType(resources.GetObject("lblXAxis.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblXAxis.Visible = CType(resources.GetObject("lblXAxis.Visible"), Boolean)
            '
            'lblGroup
            '
            Me.lblGroup.AccessibleDescription = resources.GetString("lblGroup.AccessibleDescription")
            Me.lblGroup.AccessibleName = resources.GetString("lblGroup.AccessibleName")
            Me.lblGroup.Anchor = CType(resources.GetObject("lblGroup.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblGroup.AutoSize = CType(resources.GetObject("lblGroup.AutoSize"), Boolean)
            Me.lblGroup.Dock = CType(resources.GetObject("lblGroup.Dock"), System.Windows.Forms.DockStyle)
            Me.lblGroup.Enabled = CType(resources.GetObject("lblGroup.Enabled"), Boolean)
            Me.lblGroup.Font = CType(resources.GetObject("lblGroup.Font"), System.Drawing.Font)
            Me.lblGroup.Image = CType(resources.GetObject("lblGroup.Image"), System.Drawing.Image)
            Me.lblGroup.ImageAlign = CType(resources.GetObject("lblGroup.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblGroup.ImageIndex = CType(resources.GetObject("lblGroup.ImageIndex"), Integer)
            Me.lblGroup.ImeMode = CType(resources.GetObject("lblGroup.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.Point)
            Me.lblGroup.Name = "lblGroup"
            Me.lblGroup.RightToLeft = CType(resources.GetObject("lblGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblGroup.Size = CType(resources.GetObject("lblGroup.Size"), System.Drawing.Size)
            Me.lblGroup.TabIndex = CType(resources.GetObject("lblGroup.TabIndex"), Integer)
            Me.lblGroup.Text = resources.GetString("lblGroup.Text")
            Me.lblGroup.TextAlign = CType(resources.GetObject("lblGroup.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblGroup.Visible = CType(resources.GetObject("lblGroup.Visible"), Boolean)
            '
            'UltraExplorerBarContainerControl1
            '
            Me.UltraExplorerBarContainerControl1.AccessibleDescription = resources.GetString("UltraExplorerBarContainerControl1.AccessibleDescription")
            Me.UltraExplorerBarContainerControl1.AccessibleName = resources.GetString("UltraExplorerBarContainerControl1.AccessibleName")
            Me.UltraExplorerBarContainerControl1.Anchor = CType(resources.GetObject("UltraExplorerBarContainerControl1.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.UltraExplorerBarContainerControl1.AutoScroll = CType(resources.GetObject("UltraExplorerBarContainerControl1.AutoScroll"), Boolean)
            Me.UltraExplorerBarContainerControl1.AutoScrollMargin = CType(resources.GetObject("UltraExplorerBarContainerControl1.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraExplorerBarContainerControl1.AutoScrollMinSize = CType(resources.GetObject("UltraExplorerBarContainerControl1.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraExplorerBarContainerControl1.BackgroundImage = CType(resources.GetObject("UltraExplorerBarContainerControl1.BackgroundImage"), System.Drawing.Image)
            Me.UltraExplorerBarContainerControl1.Controls.Add(Me.grpBubble)
            Me.UltraExplorerBarContainerControl1.Controls.Add(Me.grpXAxis)
            Me.UltraExplorerBarContainerControl1.Controls.Add(Me.grpYAxis2)
            Me.UltraExplorerBarContainerControl1.Dock = CType(resources.GetObject("UltraExplorerBarContainerControl1.Dock"), System.Windows.Forms.DockStyle)
            Me.UltraExplorerBarContainerControl1.Enabled = CType(resources.GetObject("UltraExplorerBarContainerControl1.Enabled"), Boolean)
            Me.UltraExplorerBarContainerControl1.Font = CType(resources.GetObject("UltraExplorerBarContainerControl1.Font"), System.Drawing.Font)
            Me.UltraExplorerBarContainerControl1.ImeMode = CType(resources.GetObject("UltraExplorerBarContainerControl1.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraExplorerBarContainerControl1.Location = CType(resources.GetObject("UltraExplorerBarContainerControl1.Location"), System.Drawing.Point)
            Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
            Me.UltraExplorerBarContainerControl1.RightToLeft = CType(resources.GetObject("UltraExplorerBarContainerControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraExplorerBarContainerControl1.Size = CType(resources.GetObject("UltraExplorerBarContainerControl1.Size"), System.Drawing.Size)
            Me.UltraExplorerBarContainerControl1.TabIndex = CType(resources.GetObject("UltraExplorerBarContainerControl1.TabIndex"), Integer)
            Me.UltraExplorerBarContainerControl1.Text = resources.GetString("UltraExplorerBarContainerControl1.Text")
            Me.UltraExplorerBarContainerControl1.Visible = CType(resources.GetObject("UltraExplorerBarContainerControl1.Visible"), Boolean)
            '
            'grpBubble
            '
            Me.grpBubble.AccessibleDescription = resources.GetString("grpBubble.AccessibleDescription")
            Me.grpBubble.AccessibleName = resources.GetString("grpBubble.AccessibleName")
            Me.grpBubble.Anchor = CType(resources.GetObject("grpBubble.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpBubble.BackgroundImage = CType(resources.GetObject("grpBubble.BackgroundImage"), System.Drawing.Image)
            Me.grpBubble.Controls.Add(Me.cboY1Axis)
            Me.grpBubble.Dock = CType(resources.GetObject("grpBubble.Dock"), System.Windows.Forms.DockStyle)
            Me.grpBubble.Enabled = CType(resources.GetObject("grpBubble.Enabled"), Boolean)
            Me.grpBubble.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpBubble.Font = CType(resources.GetObject("grpBubble.Font"), System.Drawing.Font)
            Me.grpBubble.ImeMode = CType(resources.GetObject("grpBubble.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpBubble.Location = CType(resources.GetObject("grpBubble.Location"), System.Drawing.Point)
            Me.grpBubble.Name = "grpBubble"
            Me.grpBubble.RightToLeft = CType(resources.GetObject("grpBubble.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpBubble.Size = CType(resources.GetObject("grpBubble.Size"), System.Drawing.Size)
            Me.grpBubble.TabIndex = CType(resources.GetObject("grpBubble.TabIndex"), Integer)
            Me.grpBubble.TabStop = False
            Me.grpBubble.Text = resources.GetString("grpBubble.Text")
            Me.grpBubble.Visible = CType(resources.GetObject("grpBubble.Visible"), Boolean)
            '
            'cboY1Axis
            '
            Me.cboY1Axis.AccessibleDescription = resources.GetString("cboY1Axis.AccessibleDescription")
            Me.cboY1Axis.AccessibleName = resources.GetString("cboY1Axis.AccessibleName")
            Me.cboY1Axis.Anchor = CType(resources.GetObject("cboY1Axis.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboY1Axis.BackgroundImage = CType(resources.GetObject("cboY1Axis.BackgroundImage"), System.Drawing.Image)
            Me.cboY1Axis.Dock = CType(resources.GetObject("cboY1Axis.Dock"), System.Windows.Forms.DockStyle)
            Me.cboY1Axis.Enabled = CType(resources.GetObject("cboY1Axis.Enabled"), Boolean)
            Me.cboY1Axis.Font = CType(resources.GetObject("cboY1Axis.Font"), System.Drawing.Font)
            Me.cboY1Axis.ImeMode = CType(resources.GetObject("cboY1Axis.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboY1Axis.IntegralHeight = CType(resources.GetObject("cboY1Axis.IntegralHeight"), Boolean)
            Me.cboY1Axis.ItemHeight = CType(resources.GetObject("cboY1Axis.ItemHeight"), Integer)
            Me.cboY1Axis.Location = CType(resources.GetObject("cboY1Axis.Location"), System.Drawing.Point)
            Me.cboY1Axis.MaxDropDownItems = CType(resources.GetObject("cboY1Axis.MaxDropDownItems"), Integer)
            Me.cboY1Axis.MaxLength = CType(resources.GetObject("cboY1Axis.MaxLength"), Integer)
            Me.cboY1Axis.Name = "cboY1Axis"
            Me.cboY1Axis.RightToLeft = CType(resources.GetObject("cboY1Axis.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboY1Axis.Size = CType(resources.GetObject("cboY1Axis.Size"), System.Drawing.Size)
            Me.cboY1Axis.TabIndex = CType(resources.GetObject("cboY1Axis.TabIndex"), Integer)
            Me.cboY1Axis.Text = resources.GetString("cboY1Axis.Text")
            Me.cboY1Axis.Visible = CType(resources.GetObject("cboY1Axis.Visible"), Boolean)
            '
            'grpXAxis
            '
            Me.grpXAxis.AccessibleDescription = resources.GetString("grpXAxis.AccessibleDescription")
            Me.grpXAxis.AccessibleName = resources.GetString("grpXAxis.AccessibleName")
            Me.grpXAxis.Anchor = CType(resources.GetObject("grpXAxis.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpXAxis.BackgroundImage = CType(resources.GetObject("grpXAxis.BackgroundImage"), System.Drawing.Image)
            Me.grpXAxis.Controls.Add(Me.cboXAxisXY)
            Me.grpXAxis.Dock = CType(resources.GetObject("grpXAxis.Dock"), System.Windows.Forms.DockStyle)
            Me.grpXAxis.Enabled = CType(resources.GetObject("grpXAxis.Enabled"), Boolean)
            Me.grpXAxis.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpXAxis.Font = CType(resources.GetObject("grpXAxis.Font"), System.Drawing.Font)
            Me.grpXAxis.ImeMode = CType(resources.GetObject("grpXAxis.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpXAxis.Location = CType(resources.GetObject("grpXAxis.Location"), System.Drawing.Point)
            Me.grpXAxis.Name = "grpXAxis"
            Me.grpXAxis.RightToLeft = CType(resources.GetObject("grpXAxis.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpXAxis.Size = CType(resources.GetObject("grpXAxis.Size"), System.Drawing.Size)
            Me.grpXAxis.TabIndex = CType(resources.GetObject("grpXAxis.TabIndex"), Integer)
            Me.grpXAxis.TabStop = False
            Me.grpXAxis.Text = resources.GetString("grpXAxis.Text")
            Me.grpXAxis.Visible = CType(resources.GetObject("grpXAxis.Visible"), Boolean)
            '
            'cboXAxisXY
            '
            Me.cboXAxisXY.AccessibleDescription = resources.GetString("cboXAxisXY.AccessibleDescription")
            Me.cboXAxisXY.AccessibleName = resources.GetString("cboXAxisXY.AccessibleName")
            Me.cboXAxisXY.Anchor = CType(resources.GetObject("cboXAxisXY.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboXAxisXY.BackgroundImage = CType(resources.GetObject("cboXAxisXY.BackgroundImage"), System.Drawing.Image)
            Me.cboXAxisXY.Dock = CType(resources.GetObject("cboXAxisXY.Dock"), System.Windows.Forms.DockStyle)
            Me.cboXAxisXY.Enabled = CType(resources.GetObject("cboXAxisXY.Enabled"), Boolean)
            Me.cboXAxisXY.Font = CType(resources.GetObject("cboXAxisXY.Font"), System.Drawing.Font)
            Me.cboXAxisXY.ImeMode = CType(resources.GetObject("cboXAxisXY.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboXAxisXY.IntegralHeight = CType(resources.GetObject("cboXAxisXY.IntegralHeight"), Boolean)
            Me.cboXAxisXY.ItemHeight = CType(resources.GetObject("cboXAxisXY.ItemHeight"), Integer)
            Me.cboXAxisXY.Location = CType(resources.GetObject("cboXAxisXY.Location"), System.Drawing.Point)
            Me.cboXAxisXY.MaxDropDownItems = CType(resources.GetObject("cboXAxisXY.MaxDropDownItems"), Integer)
            Me.cboXAxisXY.MaxLength = CType(resources.GetObject("cboXAxisXY.MaxLength"), Integer)
            Me.cboXAxisXY.Name = "cboXAxisXY"
            Me.cboXAxisXY.RightToLeft = CType(resources.GetObject("cboXAxisXY.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboXAxisXY.Size = CType(resources.GetObject("cboXAxisXY.Size"), System.Drawing.Size)
            Me.cboXAxisXY.TabIndex = CType(resources.GetObject("cboXAxisXY.TabIndex"), Integer)
            Me.cboXAxisXY.Text = resources.GetString("cboXAxisXY.Text")
            Me.cboXAxisXY.Visible = CType(resources.GetObject("cboXAxisXY.Visible"), Boolean)
            '
            'grpYAxis2
            '
            Me.grpYAxis2.AccessibleDescription = resources.GetString("grpYAxis2.AccessibleDescription")
            Me.grpYAxis2.AccessibleName = resources.GetString("grpYAxis2.AccessibleName")
            Me.grpYAxis2.Anchor = CType(resources.GetObject("grpYAxis2.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpYAxis2.BackgroundImage = CType(resources.GetObject("grpYAxis2.BackgroundImage"), System.Drawing.Image)
            Me.grpYAxis2.Controls.Add(Me.cboYAxisXY)
            Me.grpYAxis2.Dock = CType(resources.GetObject("grpYAxis2.Dock"), System.Windows.Forms.DockStyle)
            Me.grpYAxis2.Enabled = CType(resources.GetObject("grpYAxis2.Enabled"), Boolean)
            Me.grpYAxis2.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpYAxis2.Font = CType(resources.GetObject("grpYAxis2.Font"), System.Drawing.Font)
            Me.grpYAxis2.ImeMode = CType(resources.GetObject("grpYAxis2.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpYAxis2.Location = CType(resources.GetObject("grpYAxis2.Location"), System.Drawing.Point)
            Me.grpYAxis2.Name = "grpYAxis2"
            Me.grpYAxis2.RightToLeft = CType(resources.GetObject("grpYAxis2.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpYAxis2.Size = CType(resources.GetObject("grpYAxis2.Size"), System.Drawing.Size)
            Me.grpYAxis2.TabIndex = CType(resources.GetObject("grpYAxis2.TabIndex"), Integer)
            Me.grpYAxis2.TabStop = False
            Me.grpYAxis2.Text = resources.GetString("grpYAxis2.Text")
            Me.grpYAxis2.Visible = CType(resources.GetObject("grpYAxis2.Visible"), Boolean)
            '
            'cboYAxisXY
            '
            Me.cboYAxisXY.AccessibleDescription = resources.GetString("cboYAxisXY.AccessibleDescription")
            Me.cboYAxisXY.AccessibleName = resources.GetString("cboYAxisXY.AccessibleName")
            Me.cboYAxisXY.Anchor = CType(resources.GetObject("cboYAxisXY.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboYAxisXY.BackgroundImage = CType(resources.GetObject("cboYAxisXY.BackgroundImage"), System.Drawing.Image)
            Me.cboYAxisXY.Dock = CType(resources.GetObject("cboYAxisXY.Dock"), System.Windows.Forms.DockStyle)
            Me.cboYAxisXY.Enabled = CType(resources.GetObject("cboYAxisXY.Enabled"), Boolean)
            Me.cboYAxisXY.Font = CType(resources.GetObject("cboYAxisXY.Font"), System.Drawing.Font)
            Me.cboYAxisXY.ImeMode = CType(resources.GetObject("cboYAxisXY.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboYAxisXY.IntegralHeight = CType(resources.GetObject("cboYAxisXY.IntegralHeight"), Boolean)
            Me.cboYAxisXY.ItemHeight = CType(resources.GetObject("cboYAxisXY.ItemHeight"), Integer)
            Me.cboYAxisXY.Location = CType(resources.GetObject("cboYAxisXY.Location"), System.Drawing.Point)
            Me.cboYAxisXY.MaxDropDownItems = CType(resources.GetObject("cboYAxisXY.MaxDropDownItems"), Integer)
            Me.cboYAxisXY.MaxLength = CType(resources.GetObject("cboYAxisXY.MaxLength"), Integer)
            Me.cboYAxisXY.Name = "cboYAxisXY"
            Me.cboYAxisXY.RightToLeft = CType(resources.GetObject("cboYAxisXY.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboYAxisXY.Size = CType(resources.GetObject("cboYAxisXY.Size"), System.Drawing.Size)
            Me.cboYAxisXY.TabIndex = CType(resources.GetObject("cboYAxisXY.TabIndex"), Integer)
            Me.cboYAxisXY.Text = resources.GetString("cboYAxisXY.Text")
            Me.cboYAxisXY.Visible = CType(resources.GetObject("cboYAxisXY.Visible"), Boolean)
            '
            'UltraExplorerBarContainerControl2
            '
            Me.UltraExplorerBarContainerControl2.AccessibleDescription = resources.GetString("UltraExplorerBarContainerControl2.AccessibleDescription")
            Me.UltraExplorerBarContainerControl2.AccessibleName = resources.GetString("UltraExplorerBarContainerControl2.AccessibleName")
            Me.UltraExplorerBarContainerControl2.Anchor = CType(resources.GetObject("UltraExplorerBarContainerControl2.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.UltraExplorerBarContainerControl2.AutoScroll = CType(resources.GetObject("UltraExplorerBarContainerControl2.AutoScroll"), Boolean)
            Me.UltraExplorerBarContainerControl2.AutoScrollMargin = CType(resources.GetObject("UltraExplorerBarContainerControl2.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraExplorerBarContainerControl2.AutoScrollMinSize = CType(resources.GetObject("UltraExplorerBarContainerControl2.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraExplorerBarContainerControl2.BackgroundImage = CType(resources.GetObject("UltraExplorerBarContainerControl2.BackgroundImage"), System.Drawing.Image)
            Me.UltraExplorerBarContainerControl2.Controls.Add(Me.grpXAxisCategory)
            Me.UltraExplorerBarContainerControl2.Controls.Add(Me.grpYAxisMeasure)
            Me.UltraExplorerBarContainerControl2.Dock = CType(resources.GetObject("UltraExplorerBarContainerControl2.Dock"), System.Windows.Forms.DockStyle)
            Me.UltraExplorerBarContainerControl2.Enabled = CType(resources.GetObject("UltraExplorerBarContainerControl2.Enabled"), Boolean)
            Me.UltraExplorerBarContainerControl2.Font = CType(resources.GetObject("UltraExplorerBarContainerControl2.Font"), System.Drawing.Font)
            Me.UltraExplorerBarContainerControl2.ImeMode = CType(resources.GetObject("UltraExplorerBarContainerControl2.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraExplorerBarContainerControl2.Location = CType(resources.GetObject("UltraExplorerBarContainerControl2.Location"), System.Drawing.Point)
            Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
            Me.UltraExplorerBarContainerControl2.RightToLeft = CType(resources.GetObject("UltraExplorerBarContainerControl2.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraExplorerBarContainerControl2.Size = CType(resources.GetObject("UltraExplorerBarContainerControl2.Size"), System.Drawing.Size)
            Me.UltraExplorerBarContainerControl2.TabIndex = CType(resources.GetObject("UltraExplorerBarContainerControl2.TabIndex"), Integer)
            Me.UltraExplorerBarContainerControl2.Text = resources.GetString("UltraExplorerBarContainerControl2.Text")
            Me.UltraExplorerBarContainerControl2.Visible = CType(resources.GetObject("UltraExplorerBarContainerControl2.Visible"), Boolean)
            '
            'grpXAxisCategory
            '
            Me.grpXAxisCategory.AccessibleDescription = resources.GetString("grpXAxisCategory.AccessibleDescription")
            Me.grpXAxisCategory.AccessibleName = resources.GetString("grpXAxisCategory.AccessibleName")
            Me.grpXAxisCategory.Anchor = CType(resources.GetObject("grpXAxisCategory.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpXAxisCategory.BackgroundImage = CType(resources.GetObject("grpXAxisCategory.BackgroundImage"), System.Drawing.Image)
            Me.grpXAxisCategory.Controls.Add(Me.cboXAxisHILO)
            Me.grpXAxisCategory.Dock = CType(resources.GetObject("grpXAxisCategory.Dock"), System.Windows.Forms.DockStyle)
            Me.grpXAxisCategory.Enabled = CType(resources.GetObject("grpXAxisCategory.Enabled"), Boolean)
            Me.grpXAxisCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpXAxisCategory.Font = CType(resources.GetObject("grpXAxisCategory.Font"), System.Drawing.Font)
            Me.grpXAxisCategory.ImeMode = CType(resources.GetObject("grpXAxisCategory.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpXAxisCategory.Location = CType(resources.GetObject("grpXAxisCategory.Location"), System.Drawing.Point)
            Me.grpXAxisCategory.Name = "grpXAxisCategory"
            Me.grpXAxisCategory.RightToLeft = CType(resources.GetObject("grpXAxisCategory.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpXAxisCategory.Size = CType(resources.GetObject("grpXAxisCategory.Size"), System.Drawing.Size)
            Me.grpXAxisCategory.TabIndex = CType(resources.GetObject("grpXAxisCategory.TabIndex"), Integer)
            Me.grpXAxisCategory.TabStop = False
            Me.grpXAxisCategory.Text = resources.GetString("grpXAxisCategory.Text")
            Me.grpXAxisCategory.Visible = CType(resources.GetObject("grpXAxisCategory.Visible"), Boolean)
            '
            'cboXAxisHILO
            '
            Me.cboXAxisHILO.AccessibleDescription = resources.GetString("cboXAxisHILO.AccessibleDescription")
            Me.cboXAxisHILO.AccessibleName = resources.GetString("cboXAxisHILO.AccessibleName")
            Me.cboXAxisHILO.Anchor = CType(resources.GetObject("cboXAxisHILO.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboXAxisHILO.BackgroundImage = CType(resources.GetObject("cboXAxisHILO.BackgroundImage"), System.Drawing.Image)
            Me.cboXAxisHILO.Dock = CType(resources.GetObject("cboXAxisHILO.Dock"), System.Windows.Forms.DockStyle)
            Me.cboXAxisHILO.Enabled = CType(resources.GetObject("cboXAxisHILO.Enabled"), Boolean)
            Me.cboXAxisHILO.Font = CType(resources.GetObject("cboXAxisHILO.Font"), System.Drawing.Font)
            Me.cboXAxisHILO.ImeMode = CType(resources.GetObject("cboXAxisHILO.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboXAxisHILO.IntegralHeight = CType(resources.GetObject("cboXAxisHILO.IntegralHeight"), Boolean)
            Me.cboXAxisHILO.ItemHeight = CType(resources.GetObject("cboXAxisHILO.ItemHeight"), Integer)
            Me.cboXAxisHILO.Location = CType(resources.GetObject("cboXAxisHILO.Location"), System.Drawing.Point)
            Me.cboXAxisHILO.MaxDropDownItems = CType(resources.GetObject("cboXAxisHILO.MaxDropDownItems"), Integer)
            Me.cboXAxisHILO.MaxLength = CType(resources.GetObject("cboXAxisHILO.MaxLength"), Integer)
            Me.cboXAxisHILO.Name = "cboXAxisHILO"
            Me.cboXAxisHILO.RightToLeft = CType(resources.GetObject("cboXAxisHILO.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboXAxisHILO.Size = CType(resources.GetObject("cboXAxisHILO.Size"), System.Drawing.Size)
            Me.cboXAxisHILO.TabIndex = CType(resources.GetObject("cboXAxisHILO.TabIndex"), Integer)
            Me.cboXAxisHILO.Text = resources.GetString("cboXAxisHILO.Text")
            Me.cboXAxisHILO.Visible = CType(resources.GetObject("cboXAxisHILO.Visible"), Boolean)
            '
            'grpYAxisMeasure
            '
            Me.grpYAxisMeasure.AccessibleDescription = resources.GetString("grpYAxisMeasure.AccessibleDescription")
            Me.grpYAxisMeasure.AccessibleName = resources.GetString("grpYAxisMeasure.AccessibleName")
            Me.grpYAxisMeasure.Anchor = CType(resources.GetObject("grpYAxisMeasure.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpYAxisMeasure.BackgroundImage = CType(resources.GetObject("grpYAxisMeasure.BackgroundImage"), System.Drawing.Image)
            Me.grpYAxisMeasure.Controls.Add(Me.cboYAxisHILO)
            Me.grpYAxisMeasure.Dock = CType(resources.GetObject("grpYAxisMeasure.Dock"), System.Windows.Forms.DockStyle)
            Me.grpYAxisMeasure.Enabled = CType(resources.GetObject("grpYAxisMeasure.Enabled"), Boolean)
            Me.grpYAxisMeasure.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpYAxisMeasure.Font = CType(resources.GetObject("grpYAxisMeasure.Font"), System.Drawing.Font)
            Me.grpYAxisMeasure.ImeMode = CType(resources.GetObject("grpYAxisMeasure.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpYAxisMeasure.Location = CType(resources.GetObject("grpYAxisMeasure.Location"), System.Drawing.Point)
            Me.grpYAxisMeasure.Name = "grpYAxisMeasure"
            Me.grpYAxisMeasure.RightToLeft = CType(resources.GetObject("grpYAxisMeasure.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpYAxisMeasure.Size = CType(resources.GetObject("grpYAxisMeasure.Size"), System.Drawing.Size)
            Me.grpYAxisMeasure.TabIndex = CType(resources.GetObject("grpYAxisMeasure.TabIndex"), Integer)
            Me.grpYAxisMeasure.TabStop = False
            Me.grpYAxisMeasure.Text = resources.GetString("grpYAxisMeasure.Text")
            Me.grpYAxisMeasure.Visible = CType(resources.GetObject("grpYAxisMeasure.Visible"), Boolean)
            '
            'cboYAxisHILO
            '
            Me.cboYAxisHILO.AccessibleDescription = resources.GetString("cboYAxisHILO.AccessibleDescription")
            Me.cboYAxisHILO.AccessibleName = resources.GetString("cboYAxisHILO.AccessibleName")
            Me.cboYAxisHILO.Anchor = CType(resources.GetObject("cboYAxisHILO.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboYAxisHILO.BackgroundImage = CType(resources.GetObject("cboYAxisHILO.BackgroundImage"), System.Drawing.Image)
            Me.cboYAxisHILO.Dock = CType(resources.GetObject("cboYAxisHILO.Dock"), System.Windows.Forms.DockStyle)
            Me.cboYAxisHILO.Enabled = CType(resources.GetObject("cboYAxisHILO.Enabled"), Boolean)
            Me.cboYAxisHILO.Font = CType(resources.GetObject("cboYAxisHILO.Font"), System.Drawing.Font)
            Me.cboYAxisHILO.ImeMode = CType(resources.GetObject("cboYAxisHILO.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboYAxisHILO.IntegralHeight = CType(resources.GetObject("cboYAxisHILO.IntegralHeight"), Boolean)
            Me.cboYAxisHILO.ItemHeight = CType(resources.GetObject("cboYAxisHILO.ItemHeight"), Integer)
            Me.cboYAxisHILO.Location = CType(resources.GetObject("cboYAxisHILO.Location"), System.Drawing.Point)
            Me.cboYAxisHILO.MaxDropDownItems = CType(resources.GetObject("cboYAxisHILO.MaxDropDownItems"), Integer)
            Me.cboYAxisHILO.MaxLength = CType(resources.GetObject("cboYAxisHILO.MaxLength"), Integer)
            Me.cboYAxisHILO.Name = "cboYAxisHILO"
            Me.cboYAxisHILO.RightToLeft = CType(resources.GetObject("cboYAxisHILO.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboYAxisHILO.Size = CType(resources.GetObject("cboYAxisHILO.Size"), System.Drawing.Size)
            Me.cboYAxisHILO.TabIndex = CType(resources.GetObject("cboYAxisHILO.TabIndex"), Integer)
            Me.cboYAxisHILO.Text = resources.GetString("cboYAxisHILO.Text")
            Me.cboYAxisHILO.Visible = CType(resources.GetObject("cboYAxisHILO.Visible"), Boolean)
            '
            'exbChartOptions
            '
            Me.exbChartOptions.AccessibleDescription = resources.GetString("exbChartOptions.AccessibleDescription")
            Me.exbChartOptions.AccessibleName = resources.GetString("exbChartOptions.AccessibleName")
            Me.exbChartOptions.Anchor = CType(resources.GetObject("exbChartOptions.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.exbChartOptions.AutoScroll = CType(resources.GetObject("exbChartOptions.AutoScroll"), Boolean)
            Me.exbChartOptions.AutoScrollMargin = CType(resources.GetObject("exbChartOptions.AutoScrollMargin"), System.Drawing.Size)
            Me.exbChartOptions.AutoScrollMinSize = CType(resources.GetObject("exbChartOptions.AutoScrollMinSize"), System.Drawing.Size)
            Me.exbChartOptions.BackgroundImage = CType(resources.GetObject("exbChartOptions.BackgroundImage"), System.Drawing.Image)
            Me.exbChartOptions.Controls.Add(Me.grpHILOOptions)
            Me.exbChartOptions.Controls.Add(Me.grpMisplacedData)
            Me.exbChartOptions.Dock = CType(resources.GetObject("exbChartOptions.Dock"), System.Windows.Forms.DockStyle)
            Me.exbChartOptions.Enabled = CType(resources.GetObject("exbChartOptions.Enabled"), Boolean)
            Me.exbChartOptions.Font = CType(resources.GetObject("exbChartOptions.Font"), System.Drawing.Font)
            Me.exbChartOptions.ImeMode = CType(resources.GetObject("exbChartOptions.ImeMode"), System.Windows.Forms.ImeMode)
            Me.exbChartOptions.Location = CType(resources.GetObject("exbChartOptions.Location"), System.Drawing.Point)
            Me.exbChartOptions.Name = "exbChartOptions"
            Me.exbChartOptions.RightToLeft = CType(resources.GetObject("exbChartOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.exbChartOptions.Size = CType(resources.GetObject("exbChartOptions.Size"), System.Drawing.Size)
            Me.exbChartOptions.TabIndex = CType(resources.GetObject("exbChartOptions.TabIndex"), Integer)
            Me.exbChartOptions.Text = resources.GetString("exbChartOptions.Text")
            Me.exbChartOptions.Visible = CType(resources.GetObject("exbChartOptions.Visible"), Boolean)
            '
            'grpHILOOptions
            '
            Me.grpHILOOptions.AccessibleDescription = resources.GetString("grpHILOOptions.AccessibleDescription")
            Me.grpHILOOptions.AccessibleName = resources.GetString("grpHILOOptions.AccessibleName")
            Me.grpHILOOptions.Anchor = CType(resources.GetObject("grpHILOOptions.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpHILOOptions.BackgroundImage = CType(resources.GetObject("grpHILOOptions.BackgroundImage"), System.Drawing.Image)
            Me.grpHILOOptions.Controls.Add(Me.cboOrientation)
            Me.grpHILOOptions.Controls.Add(Me.Label2)
            Me.grpHILOOptions.Controls.Add(Me.cboMeanOption)
            Me.grpHILOOptions.Controls.Add(Me.lblAutoError)
            Me.grpHILOOptions.Controls.Add(Me.txtMultiplier)
            Me.grpHILOOptions.Controls.Add(Me.lblMultiplier)
            Me.grpHILOOptions.Dock = CType(resources.GetObject("grpHILOOptions.Dock"), System.Windows.Forms.DockStyle)
            Me.grpHILOOptions.Enabled = CType(resources.GetObject("grpHILOOptions.Enabled"), Boolean)
            Me.grpHILOOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpHILOOptions.Font = CType(resources.GetObject("grpHILOOptions.Font"), System.Drawing.Font)
            Me.grpHILOOptions.ImeMode = CType(resources.GetObject("grpHILOOptions.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpHILOOptions.Location = CType(resources.GetObject("grpHILOOptions.Location"), System.Drawing.Point)
            Me.grpHILOOptions.Name = "grpHILOOptions"
            Me.grpHILOOptions.RightToLeft = CType(resources.GetObject("grpHILOOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpHILOOptions.Size = CType(resources.GetObject("grpHILOOptions.Size"), System.Drawing.Size)
            Me.grpHILOOptions.TabIndex = CType(resources.GetObject("grpHILOOptions.TabIndex"), Integer)
            Me.grpHILOOptions.TabStop = False
            Me.grpHILOOptions.Text = resources.GetString("grpHILOOptions.Text")
            Me.grpHILOOptions.Visible = CType(resources.GetObject("grpHILOOptions.Visible"), Boolean)
            '
            'cboOrientation
            '
            Me.cboOrientation.AccessibleDescription = resources.GetString("cboOrientation.AccessibleDescription")
            Me.cboOrientation.AccessibleName = resources.GetString("cboOrientation.AccessibleName")
            Me.cboOrientation.Anchor = CType(resources.GetObject("cboOrientation.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboOrientation.BackgroundImage = CType(resources.GetObject("cboOrientation.BackgroundImage"), System.Drawing.Image)
            Me.cboOrientation.Dock = CType(resources.GetObject("cboOrientation.Dock"), System.Windows.Forms.DockStyle)
            Me.cboOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboOrientation.Enabled = CType(resources.GetObject("cboOrientation.Enabled"), Boolean)
            Me.cboOrientation.Font = CType(resources.GetObject("cboOrientation.Font"), System.Drawing.Font)
            Me.cboOrientation.ImeMode = CType(resources.GetObject("cboOrientation.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboOrientation.IntegralHeight = CType(resources.GetObject("cboOrientation.IntegralHeight"), Boolean)
            Me.cboOrientation.ItemHeight = CType(resources.GetObject("cboOrientation.ItemHeight"), Integer)
            Me.cboOrientation.Location = CType(resources.GetObject("cboOrientation.Location"), System.Drawing.Point)
            Me.cboOrientation.MaxDropDownItems = CType(resources.GetObject("cboOrientation.MaxDropDownItems"), Integer)
            Me.cboOrientation.MaxLength = CType(resources.GetObject("cboOrientation.MaxLength"), Integer)
            Me.cboOrientation.Name = "cboOrientation"
            Me.cboOrientation.RightToLeft = CType(resources.GetObject("cboOrientation.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboOrientation.Size = CType(resources.GetObject("cboOrientation.Size"), System.Drawing.Size)
            Me.cboOrientation.TabIndex = CType(resources.GetObject("cboOrientation.TabIndex"), Integer)
            Me.cboOrientation.Text = resources.GetString("cboOrientation.Text")
            Me.cboOrientation.Visible = CType(resources.GetObject("cboOrientation.Visible"), Boolean)
            '
            'Label2
            '
            Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
            Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
            Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
            Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
            Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
            Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
            Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
            Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
            Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
            Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
            Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
            Me.Label2.Name = "Label2"
            Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
            Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
            Me.Label2.Text = resources.GetString("Label2.Text")
            Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
            Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
            '
            'cboMeanOption
            '
            Me.cboMeanOption.AccessibleDescription = resources.GetString("cboMeanOption.AccessibleDescription")
            Me.cboMeanOption.AccessibleName = resources.GetString("cboMeanOption.AccessibleName")
            Me.cboMeanOption.Anchor = CType(resources.GetObject("cboMeanOption.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboMeanOption.BackgroundImage = CType(resources.GetObject("cboMeanOption.BackgroundImage"), System.Drawing.Image)
            Me.cboMeanOption.Dock = CType(resources.GetObject("cboMeanOption.Dock"), System.Windows.Forms.DockStyle)
            Me.cboMeanOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboMeanOption.Enabled = CType(resources.GetObject("cboMeanOption.Enabled"), Boolean)
            Me.cboMeanOption.Font = CType(resources.GetObject("cboMeanOption.Font"), System.Drawing.Font)
            Me.cboMeanOption.ImeMode = CType(resources.GetObject("cboMeanOption.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboMeanOption.IntegralHeight = CType(resources.GetObject("cboMeanOption.IntegralHeight"), Boolean)
            Me.cboMeanOption.ItemHeight = CType(resources.GetObject("cboMeanOption.ItemHeight"), Integer)
            Me.cboMeanOption.Location = CType(resources.GetObject("cboMeanOption.Location"), System.Drawing.Point)
            Me.cboMeanOption.MaxDropDownItems = CType(resources.GetObject("cboMeanOption.MaxDropDownItems"), Integer)
            Me.cboMeanOption.MaxLength = CType(resources.GetObject("cboMeanOption.MaxLength"), Integer)
            Me.cboMeanOption.Name = "cboMeanOption"
            Me.cboMeanOption.RightToLeft = CType(resources.GetObject("cboMeanOption.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboMeanOption.Size = CType(resources.GetObject("cboMeanOption.Size"), System.Drawing.Size)
            Me.cboMeanOption.TabIndex = CType(resources.GetObject("cboMeanOption.TabIndex"), Integer)
            Me.cboMeanOption.Text = resources.GetString("cboMeanOption.Text")
            Me.cboMeanOption.Visible = CType(resources.GetObject("cboMeanOption.Visible"), Boolean)
            '
            'lblAutoError
            '
            Me.lblAutoError.AccessibleDescription = resources.GetString("lblAutoError.AccessibleDescription")
            Me.lblAutoError.AccessibleName = resources.GetString("lblAutoError.AccessibleName")
            Me.lblAutoError.Anchor = CType(resources.GetObject("lblAutoError.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblAutoError.AutoSize = CType(resources.GetObject("lblAutoError.AutoSize"), Boolean)
            Me.lblAutoError.Dock = CType(resources.GetObject("lblAutoError.Dock"), System.Windows.Forms.DockStyle)
            Me.lblAutoError.Enabled = CType(resources.GetObject("lblAutoError.Enabled"), Boolean)
            Me.lblAutoError.Font = CType(resources.GetObject("lblAutoError.Font"), System.Drawing.Font)
            Me.lblAutoError.Image = CType(resources.GetObject("lblAutoError.Image"), System.Drawing.Image)
            Me.lblAutoError.ImageAlign = CType(resources.GetObject("lblAutoError.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblAutoError.ImageIndex = CType(resources.GetObject("lblAutoError.ImageIndex"), Integer)
            Me.lblAutoError.ImeMode = CType(resources.GetObject("lblAutoError.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblAutoError.Location = CType(resources.GetObject("lblAutoError.Location"), System.Drawing.Point)
            Me.lblAutoError.Name = "lblAutoError"
            Me.lblAutoError.RightToLeft = CType(resources.GetObject("lblAutoError.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblAutoError.Size = CType(resources.GetObject("lblAutoError.Size"), System.Drawing.Size)
            Me.lblAutoError.TabIndex = CType(resources.GetObject("lblAutoError.TabIndex"), Integer)
            Me.lblAutoError.Text = resources.GetString("lblAutoError.Text")
            Me.lblAutoError.TextAlign = CType(resources.GetObject("lblAutoError.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblAutoError.Visible = CType(resources.GetObject("lblAutoError.Visible"), Boolean)
            '
            'txtMultiplier
            '
            Me.txtMultiplier.AccessibleDescription = resources.GetString("txtMultiplier.AccessibleDescription")
            Me.txtMultiplier.AccessibleName = resources.GetString("txtMultiplier.AccessibleName")
            Me.txtMultiplier.Anchor = CType(resources.GetObject("txtMultiplier.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.txtMultiplier.AutoSize = CType(resources.GetObject("txtMultiplier.AutoSize"), Boolean)
            Me.txtMultiplier.BackgroundImage = CType(resources.GetObject("txtMultiplier.BackgroundImage"), System.Drawing.Image)
            Me.txtMultiplier.Dock = CType(resources.GetObject("txtMultiplier.Dock"), System.Windows.Forms.DockStyle)
            Me.txtMultiplier.Enabled = CType(resources.GetObject("txtMultiplier.Enabled"), Boolean)
            Me.txtMultiplier.Font = CType(resources.GetObject("txtMultiplier.Font"), System.Drawing.Font)
            Me.txtMultiplier.ImeMode = CType(resources.GetObject("txtMultiplier.ImeMode"), System.Windows.Forms.ImeMode)
            Me.txtMultiplier.Location = CType(resources.GetObject("txtMultiplier.Location"), System.Drawing.Point)
            Me.txtMultiplier.MaxLength = CType(resources.GetObject("txtMultiplier.MaxLength"), Integer)
            Me.txtMultiplier.Multiline = CType(resources.GetObject("txtMultiplier.Multiline"), Boolean)
            Me.txtMultiplier.Name = "txtMultiplier"
            Me.txtMultiplier.PasswordChar = CType(resources.GetObject("txtMultiplier.PasswordChar"), Char)
            Me.txtMultiplier.RightToLeft = CType(resources.GetObject("txtMultiplier.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.txtMultiplier.ScrollBars = CType(resources.GetObject("txtMultiplier.ScrollBars"), System.Windows.Forms.ScrollBars)
            Me.txtMultiplier.Size = CType(resources.GetObject("txtMultiplier.Size"), System.Drawing.Size)
            Me.txtMultiplier.TabIndex = CType(resources.GetObject("txtMultiplier.TabIndex"), Integer)
            Me.txtMultiplier.Text = resources.GetString("txtMultiplier.Text")
            Me.txtMultiplier.TextAlign = CType(resources.GetObject("txtMultiplier.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.txtMultiplier.Visible = CType(resources.GetObject("txtMultiplier.Visible"), Boolean)
            Me.txtMultiplier.WordWrap = CType(resources.GetObject("txtMultiplier.WordWrap"), Boolean)
            '
            'lblMultiplier
            '
            Me.lblMultiplier.AccessibleDescription = resources.GetString("lblMultiplier.AccessibleDescription")
            Me.lblMultiplier.AccessibleName = resources.GetString("lblMultiplier.AccessibleName")
            Me.lblMultiplier.Anchor = CType(resources.GetObject("lblMultiplier.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblMultiplier.AutoSize = CType(resources.GetObject("lblMultiplier.AutoSize"), Boolean)
            Me.lblMultiplier.Dock = CType(resources.GetObject("lblMultiplier.Dock"), System.Windows.Forms.DockStyle)
            Me.lblMultiplier.Enabled = CType(resources.GetObject("lblMultiplier.Enabled"), Boolean)
            Me.lblMultiplier.Font = CType(resources.GetObject("lblMultiplier.Font"), System.Drawing.Font)
            Me.lblMultiplier.Image = CType(resources.GetObject("lblMultiplier.Image"), System.Drawing.Image)
            Me.lblMultiplier.ImageAlign = CType(resources.GetObject("lblMultiplier.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblMultiplier.ImageIndex = CType(resources.GetObject("lblMultiplier.ImageIndex"), Integer)
            Me.lblMultiplier.ImeMode = CType(resources.GetObject("lblMultiplier.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblMultiplier.Location = CType(resources.GetObject("lblMultiplier.Location"), System.Drawing.Point)
            Me.lblMultiplier.Name = "lblMultiplier"
            Me.lblMultiplier.RightToLeft = CType(resources.GetObject("lblMultiplier.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblMultiplier.Size = CType(resources.GetObject("lblMultiplier.Size"), System.Drawing.Size)
            Me.lblMultiplier.TabIndex = CType(resources.GetObject("lblMultiplier.TabIndex"), Integer)
            Me.lblMultiplier.Text = resources.GetString("lblMultiplier.Text")
            Me.lblMultiplier.TextAlign = CType(resources.GetObject("lblMultiplier.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblMultiplier.Visible = CType(resources.GetObject("lblMultiplier.Visible"), Boolean)
            '
            'grpMisplacedData
            '
            Me.grpMisplacedData.AccessibleDescription = resources.GetString("grpMisplacedData.AccessibleDescription")
            Me.grpMisplacedData.AccessibleName = resources.GetString("grpMisplacedData.AccessibleName")
            Me.grpMisplacedData.Anchor = CType(resources.GetObject("grpMisplacedData.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.grpMisplacedData.BackgroundImage = CType(resources.GetObject("grpMisplacedData.BackgroundImage"), System.Drawing.Image)
            Me.grpMisplacedData.Controls.Add(Me.chkExcludeEmptyGroup)
            Me.grpMisplacedData.Controls.Add(Me.chkIncludeMissingValue)
            Me.grpMisplacedData.Controls.Add(Me.chkIncludeErrorValue)
            Me.grpMisplacedData.Dock = CType(resources.GetObject("grpMisplacedData.Dock"), System.Windows.Forms.DockStyle)
            Me.grpMisplacedData.Enabled = CType(resources.GetObject("grpMisplacedData.Enabled"), Boolean)
            Me.grpMisplacedData.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.grpMisplacedData.Font = CType(resources.GetObject("grpMisplacedData.Font"), System.Drawing.Font)
            Me.grpMisplacedData.ImeMode = CType(resources.GetObject("grpMisplacedData.ImeMode"), System.Windows.Forms.ImeMode)
            Me.grpMisplacedData.Location = CType(resources.GetObject("grpMisplacedData.Location"), System.Drawing.Point)
            Me.grpMisplacedData.Name = "grpMisplacedData"
            Me.grpMisplacedData.RightToLeft = CType(resources.GetObject("grpMisplacedData.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.grpMisplacedData.Size = CType(resources.GetObject("grpMisplacedData.Size"), System.Drawing.Size)
            Me.grpMisplacedData.TabIndex = CType(resources.GetObject("grpMisplacedData.TabIndex"), Integer)
            Me.grpMisplacedData.TabStop = False
            Me.grpMisplacedData.Text = resources.GetString("grpMisplacedData.Text")
            Me.grpMisplacedData.Visible = CType(resources.GetObject("grpMisplacedData.Visible"), Boolean)
            '
            'chkExcludeEmptyGroup
            '
            Me.chkExcludeEmptyGroup.AccessibleDescription = resources.GetString("chkExcludeEmptyGroup.AccessibleDescription")
            Me.chkExcludeEmptyGroup.AccessibleName = resources.GetString("chkExcludeEmptyGroup.AccessibleName")
            Me.chkExcludeEmptyGroup.Anchor = CType(resources.GetObject("chkExcludeEmptyGroup.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.chkExcludeEmptyGroup.Appearance = CType(resources.GetObject("chkExcludeEmptyGroup.Appearance"), System.Windows.Forms.Appearance)
            Me.chkExcludeEmptyGroup.BackgroundImage = CType(resources.GetObject("chkExcludeEmptyGroup.BackgroundImage"), System.Drawing.Image)
            Me.chkExcludeEmptyGroup.CheckAlign = CType(resources.GetObject("chkExcludeEmptyGroup.CheckAlign"), System.Drawing.ContentAlignment)
            Me.chkExcludeEmptyGroup.Dock = CType(resources.GetObject("chkExcludeEmptyGroup.Dock"), System.Windows.Forms.DockStyle)
            Me.chkExcludeEmptyGroup.Enabled = CType(resources.GetObject("chkExcludeEmptyGroup.Enabled"), Boolean)
            Me.chkExcludeEmptyGroup.FlatStyle = CType(resources.GetObject("chkExcludeEmptyGroup.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.chkExcludeEmptyGroup.Font = CType(resources.GetObject("chkExcludeEmptyGroup.Font"), System.Drawing.Font)
            Me.chkExcludeEmptyGroup.Image = CType(resources.GetObject("chkExcludeEmptyGroup.Image"), System.Drawing.Image)
            Me.chkExcludeEmptyGroup.ImageAlign = CType(resources.GetObject("chkExcludeEmptyGroup.ImageAlign"), System.Drawing.ContentAlignment)
            Me.chkExcludeEmptyGroup.ImageIndex = CType(resources.GetObject("chkExcludeEmptyGroup.ImageIndex"), Integer)
            Me.chkExcludeEmptyGroup.ImeMode = CType(resources.GetObject("chkExcludeEmptyGroup.ImeMode"), System.Windows.Forms.ImeMode)
            Me.chkExcludeEmptyGroup.Location = CType(resources.GetObject("chkExcludeEmptyGroup.Location"), System.Drawing.Point)
            Me.chkExcludeEmptyGroup.Name = "chkExcludeEmptyGroup"
            Me.chkExcludeEmptyGroup.RightToLeft = CType(resources.GetObject("chkExcludeEmptyGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.chkExcludeEmptyGroup.Size = CType(resources.GetObject("chkExcludeEmptyGroup.Size"), System.Drawing.Size)
            Me.chkExcludeEmptyGroup.TabIndex = CType(resources.GetObject("chkExcludeEmptyGroup.TabIndex"), Integer)
            Me.chkExcludeEmptyGroup.Text = resources.GetString("chkExcludeEmptyGroup.Text")
            Me.chkExcludeEmptyGroup.TextAlign = CType(resources.GetObject("chkExcludeEmptyGroup.TextAlign"), System.Drawing.ContentAlignment)
            Me.chkExcludeEmptyGroup.Visible = CType(resources.GetObject("chkExcludeEmptyGroup.Visible"), Boolean)
            '
            'chkIncludeMissingValue
            '
            Me.chkIncludeMissingValue.AccessibleDescription = resources.GetString("chkIncludeMissingValue.AccessibleDescription")
            Me.chkIncludeMissingValue.AccessibleName = resources.GetString("chkIncludeMissingValue.AccessibleName")
            Me.chkIncludeMissingValue.Anchor = CType(resources.GetObject("chkIncludeMissingValue.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.chkIncludeMissingValue.Appearance = CType(resources.GetObject("chkIncludeMissingValue.Appearance"), System.Windows.Forms.Appearance)
            Me.chkIncludeMissingValue.BackgroundImage = CType(resources.GetObject("chkIncludeMissingValue.BackgroundImage"), System.Drawing.Image)
            Me.chkIncludeMissingValue.CheckAlign = CType(resources.GetObject("chkIncludeMissingValue.CheckAlign"), System.Drawing.ContentAlignment)
            Me.chkIncludeMissingValue.Dock = CType(resources.GetObject("chkIncludeMissingValue.Dock"), System.Windows.Forms.DockStyle)
            Me.chkIncludeMissingValue.Enabled = CType(resources.GetObject("chkIncludeMissingValue.Enabled"), Boolean)
            Me.chkIncludeMissingValue.FlatStyle = CType(resources.GetObject("chkIncludeMissingValue.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.chkIncludeMissingValue.Font = CType(resources.GetObject("chkIncludeMissingValue.Font"), System.Drawing.Font)
            Me.chkIncludeMissingValue.Image = CType(resources.GetObject("chkIncludeMissingValue.Image"), System.Drawing.Image)
            Me.chkIncludeMissingValue.ImageAlign = CType(resources.GetObject("chkIncludeMissingValue.ImageAlign"), System.Drawing.ContentAlignment)
            Me.chkIncludeMissingValue.ImageIndex = CType(resources.GetObject("chkIncludeMissingValue.ImageIndex"), Integer)
            Me.chkIncludeMissingValue.ImeMode = CType(resources.GetObject("chkIncludeMissingValue.ImeMode"), System.Windows.Forms.ImeMode)
            Me.chkIncludeMissingValue.Location = CType(resources.GetObject("chkIncludeMissingValue.Location"), System.Drawing.Point)
            Me.chkIncludeMissingValue.Name = "chkIncludeMissingValue"
            Me.chkIncludeMissingValue.RightToLeft = CType(resources.GetObject("chkIncludeMissingValue.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.chkIncludeMissingValue.Size = CType(resources.GetObject("chkIncludeMissingValue.Size"), System.Drawing.Size)
            Me.chkIncludeMissingValue.TabIndex = CType(resources.GetObject("chkIncludeMissingValue.TabIndex"), Integer)
            Me.chkIncludeMissingValue.Text = resources.GetString("chkIncludeMissingValue.Text")
            Me.chkIncludeMissingValue.TextAlign = CType(resources.GetObject("chkIncludeMissingValue.TextAlign"), System.Drawing.ContentAlignment)
            Me.chkIncludeMissingValue.Visible = CType(resources.GetObject("chkIncludeMissingValue.Visible"), Boolean)
            '
            'chkIncludeErrorValue
            '
            Me.chkIncludeErrorValue.AccessibleDescription = resources.GetString("chkIncludeErrorValue.AccessibleDescription")
            Me.chkIncludeErrorValue.AccessibleName = resources.GetString("chkIncludeErrorValue.AccessibleName")
            Me.chkIncludeErrorValue.Anchor = CType(resources.GetObject("chkIncludeErrorValue.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.chkIncludeErrorValue.Appearance = CType(resources.GetObject("chkIncludeErrorValue.Appearance"), System.Windows.Forms.Appearance)
            Me.chkIncludeErrorValue.BackgroundImage = CType(resources.GetObject("chkIncludeErrorValue.BackgroundImage"), System.Drawing.Image)
            Me.chkIncludeErrorValue.CheckAlign = CType(resources.GetObject("chkIncludeErrorValue.CheckAlign"), System.Drawing.ContentAlignment)
            Me.chkIncludeErrorValue.Dock = CType(resources.GetObject("chkIncludeErrorValue.Dock"), System.Windows.Forms.DockStyle)
            Me.chkIncludeErrorValue.Enabled = CType(resources.GetObject("chkIncludeErrorValue.Enabled"), Boolean)
            Me.chkIncludeErrorValue.FlatStyle = CType(resources.GetObject("chkIncludeErrorValue.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.chkIncludeErrorValue.Font = CType(resources.GetObject("chkIncludeErrorValue.Font"), System.Drawing.Font)
            Me.chkIncludeErrorValue.Image = CType(resources.GetObject("chkIncludeErrorValue.Image"), System.Drawing.Image)
            Me.chkIncludeErrorValue.ImageAlign = CType(resources.GetObject("chkIncludeErrorValue.ImageAlign"), System.Drawing.ContentAlignment)
            Me.chkIncludeErrorValue.ImageIndex = CType(resources.GetObject("chkIncludeErrorValue.ImageIndex"), Integer)
            Me.chkIncludeErrorValue.ImeMode = CType(resources.GetObject("chkIncludeErrorValue.ImeMode"), System.Windows.Forms.ImeMode)
            Me.chkIncludeErrorValue.Location = CType(resources.GetObject("chkIncludeErrorValue.Location"), System.Drawing.Point)
            Me.chkIncludeErrorValue.Name = "chkIncludeErrorValue"
            Me.chkIncludeErrorValue.RightToLeft = CType(resources.GetObject("chkIncludeErrorValue.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.chkIncludeErrorValue.Size = CType(resources.GetObject("chkIncludeErrorValue.Size"), System.Drawing.Size)
            Me.chkIncludeErrorValue.TabIndex = CType(resources.GetObject("chkIncludeErrorValue.TabIndex"), Integer)
            Me.chkIncludeErrorValue.Text = resources.GetString("chkIncludeErrorValue.Text")
            Me.chkIncludeErrorValue.TextAlign = CType(resources.GetObject("chkIncludeErrorValue.TextAlign"), System.Drawing.ContentAlignment)
            Me.chkIncludeErrorValue.Visible = CType(resources.GetObject("chkIncludeErrorValue.Visible"), Boolean)
            '
            'chtChart
            '
            Me.chtChart.AccessibleDescription = resources.GetString("chtChart.AccessibleDescription")
            Me.chtChart.AccessibleName = resources.GetString("chtChart.AccessibleName")
            Me.chtChart.Anchor = CType(resources.GetObject("chtChart.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.chtChart.AutoScroll = CType(resources.GetObject("chtChart.AutoScroll"), Boolean)
            Me.chtChart.AutoScrollMargin = CType(resources.GetObject("chtChart.AutoScrollMargin"), System.Drawing.Size)
            Me.chtChart.AutoScrollMinSize = CType(resources.GetObject("chtChart.AutoScrollMinSize"), System.Drawing.Size)
            Me.chtChart.BackColor = System.Drawing.SystemColors.Window
            Me.chtChart.BackgroundImage = CType(resources.GetObject("chtChart.BackgroundImage"), System.Drawing.Image)
            Me.chtChart.DataSource = Nothing
            Me.chtChart.Dock = CType(resources.GetObject("chtChart.Dock"), System.Windows.Forms.DockStyle)
            Me.chtChart.Enabled = CType(resources.GetObject("chtChart.Enabled"), Boolean)
            Me.chtChart.Font = CType(resources.GetObject("chtChart.Font"), System.Drawing.Font)
            Me.chtChart.ImeMode = CType(resources.GetObject("chtChart.ImeMode"), System.Windows.Forms.ImeMode)
            Me.chtChart.Location = CType(resources.GetObject("chtChart.Location"), System.Drawing.Point)
            Me.chtChart.Name = "chtChart"
            Me.chtChart.PropBag = resources.GetString("chtChart.PropBag")
            Me.chtChart.RightToLeft = CType(resources.GetObject("chtChart.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.chtChart.Size = CType(resources.GetObject("chtChart.Size"), System.Drawing.Size)
            Me.chtChart.TabIndex = CType(resources.GetObject("chtChart.TabIndex"), Integer)
            Me.chtChart.Visible = CType(resources.GetObject("chtChart.Visible"), Boolean)
            '
            'cboChartProperty
            '
            Me.cboChartProperty.AccessibleDescription = resources.GetString("cboChartProperty.AccessibleDescription")
            Me.cboChartProperty.AccessibleName = resources.GetString("cboChartProperty.AccessibleName")
            Me.cboChartProperty.Anchor = CType(resources.GetObject("cboChartProperty.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cboChartProperty.BackgroundImage = CType(resources.GetObject("cboChartProperty.BackgroundImage"), System.Drawing.Image)
            Me.cboChartProperty.Dock = CType(resources.GetObject("cboChartProperty.Dock"), System.Windows.Forms.DockStyle)
            Me.cboChartProperty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboChartProperty.Enabled = CType(resources.GetObject("cboChartProperty.Enabled"), Boolean)
            Me.cboChartProperty.Font = CType(resources.GetObject("cboChartProperty.Font"), System.Drawing.Font)
            Me.cboChartProperty.ImeMode = CType(resources.GetObject("cboChartProperty.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cboChartProperty.IntegralHeight = CType(resources.GetObject("cboChartProperty.IntegralHeight"), Boolean)
            Me.cboChartProperty.ItemHeight = CType(resources.GetObject("cboChartProperty.ItemHeight"), Integer)
            Me.cboChartProperty.Location = CType(resources.GetObject("cboChartProperty.Location"), System.Drawing.Point)
            Me.cboChartProperty.MaxDropDownItems = CType(resources.GetObject("cboChartProperty.MaxDropDownItems"), Integer)
            Me.cboChartProperty.MaxLength = CType(resources.GetObject("cboChartProperty.MaxLength"), Integer)
            Me.cboChartProperty.Name = "cboChartProperty"
            Me.cboChartProperty.RightToLeft = CType(resources.GetObject("cboChartProperty.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cboChartProperty.Size = CType(resources.GetObject("cboChartProperty.Size"), System.Drawing.Size)
            Me.cboChartProperty.TabIndex = CType(resources.GetObject("cboChartProperty.TabIndex"), Integer)
            Me.cboChartProperty.Text = resources.GetString("cboChartProperty.Text")
            Me.cboChartProperty.Visible = CType(resources.GetObject("cboChartProperty.Visible"), Boolean)
            '
            'PropertyGrid
            '
            Me.PropertyGrid.AccessibleDescription = resources.GetString("PropertyGrid.AccessibleDescription")
            Me.PropertyGrid.AccessibleName = resources.GetString("PropertyGrid.AccessibleName")
            Me.PropertyGrid.Anchor = CType(resources.GetObject("PropertyGrid.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.PropertyGrid.BackgroundImage = CType(resources.GetObject("PropertyGrid.BackgroundImage"), System.Drawing.Image)
            Me.PropertyGrid.CommandsVisibleIfAvailable = True
            Me.PropertyGrid.Dock = CType(resources.GetObject("PropertyGrid.Dock"), System.Windows.Forms.DockStyle)
            Me.PropertyGrid.Enabled = CType(resources.GetObject("PropertyGrid.Enabled"), Boolean)
            Me.PropertyGrid.Font = CType(resources.GetObject("PropertyGrid.Font"), System.Drawing.Font)
            Me.PropertyGrid.HelpVisible = CType(resources.GetObject("PropertyGrid.HelpVisible"), Boolean)
            Me.PropertyGrid.ImeMode = CType(resources.GetObject("PropertyGrid.ImeMode"), System.Windows.Forms.ImeMode)
            Me.PropertyGrid.LargeButtons = False
            Me.PropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
            Me.PropertyGrid.Location = CType(resources.GetObject("PropertyGrid.Location"), System.Drawing.Point)
            Me.PropertyGrid.Name = "PropertyGrid"
            Me.PropertyGrid.RightToLeft = CType(resources.GetObject("PropertyGrid.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.PropertyGrid.Size = CType(resources.GetObject("PropertyGrid.Size"), System.Drawing.Size)
            Me.PropertyGrid.TabIndex = CType(resources.GetObject("PropertyGrid.TabIndex"), Integer)
            Me.PropertyGrid.Text = resources.GetString("PropertyGrid.Text")
            Me.PropertyGrid.ViewBackColor = System.Drawing.SystemColors.Window
            Me.PropertyGrid.ViewForeColor = System.Drawing.SystemColors.WindowText
            Me.PropertyGrid.Visible = CType(resources.GetObject("PropertyGrid.Visible"), Boolean)
            '
            'tbpGallery
            '
            Me.tbpGallery.AccessibleDescription = resources.GetString("tbpGallery.AccessibleDescription")
            Me.tbpGallery.AccessibleName = resources.GetString("tbpGallery.AccessibleName")
            Me.tbpGallery.AutoScroll = CType(resources.GetObject("tbpGallery.AutoScroll"), Boolean)
            Me.tbpGallery.AutoScrollMargin = CType(resources.GetObject("tbpGallery.AutoScrollMargin"), System.Drawing.Size)
            Me.tbpGallery.AutoScrollMinSize = CType(resources.GetObject("tbpGallery.AutoScrollMinSize"), System.Drawing.Size)
            Me.tbpGallery.Controls.Add(Me.lblChartSubTypeLabel)
            Me.tbpGallery.Controls.Add(Me.GroupBox1)
            Me.tbpGallery.Controls.Add(Me.lvwChartSubType)
            Me.tbpGallery.Controls.Add(Me.lblChartSubType)
            Me.tbpGallery.Controls.Add(Me.lvwChartType)
            Me.tbpGallery.Controls.Add(Me.lblChartType)
            Me.tbpGallery.Enabled = CType(resources.GetObject("tbpGallery.Enabled"), Boolean)
            Me.tbpGallery.Font = CType(resources.GetObject("tbpGallery.Font"), System.Drawing.Font)
            Me.tbpGallery.ImeMode = CType(resources.GetObject("tbpGallery.ImeMode"), System.Windows.Forms.ImeMode)
            Me.tbpGallery.Location = CType(resources.GetObject("tbpGallery.Location"), System.Drawing.Point)
            Me.tbpGallery.Name = "tbpGallery"
            Me.tbpGallery.RightToLeft = CType(resources.GetObject("tbpGallery.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.tbpGallery.Size = CType(resources.GetObject("tbpGallery.Size"), System.Drawing.Size)
            '
            'lblChartSubTypeLabel
            '
            Me.lblChartSubTypeLabel.AccessibleDescription = resources.GetString("lblChartSubTypeLabel.AccessibleDescription")
            Me.lblChartSubTypeLabel.AccessibleName = resources.GetString("lblChartSubTypeLabel.AccessibleName")
            Me.lblChartSubTypeLabel.Anchor = CType(resources.GetObject("lblChartSubTypeLabel.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblChartSubTypeLabel.AutoSize = CType(resources.GetObject("lblChartSubTypeLabel.AutoSize"), Boolean)
            Me.lblChartSubTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.lblChartSubTypeLabel.Dock = CType(resources.GetObject("lblChartSubTypeLabel.Dock"), System.Windows.Forms.DockStyle)
            Me.lblChartSubTypeLabel.Enabled = CType(resources.GetObject("lblChartSubTypeLabel.Enabled"), Boolean)
            Me.lblChartSubTypeLabel.Font = CType(resources.GetObject("lblChartSubTypeLabel.Font"), System.Drawing.Font)
            Me.lblChartSubTypeLabel.Image = CType(resources.GetObject("lblChartSubTypeLabel.Image"), System.Drawing.Image)
            Me.lblChartSubTypeLabel.ImageAlign = CType(resources.GetObject("lblChartSubTypeLabel.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblChartSubTypeLabel.ImageIndex = CType(resources.GetObject("lblChartSubTypeLabel.ImageIndex"), Integer)
            Me.lblChartSubTypeLabel.ImeMode = CType(resources.GetObject("lblChartSubTypeLabel.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblChartSubTypeLabel.Location = CType(resources.GetObject("lblChartSubTypeLabel.Location"), System.Drawing.Point)
            Me.lblChartSubTypeLabel.Name = "lblChartSubTypeLabel"
            Me.lblChartSubTypeLabel.RightToLeft = CType(resources.GetObject("lblChartSubTypeLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblChartSubTypeLabel.Size = CType(resources.GetObject("lblChartSubTypeLabel.Size"), System.Drawing.Size)
            Me.lblChartSubTypeLabel.TabIndex = CType(resources.GetObject("lblChartSubTypeLabel.TabIndex"), Integer)
            Me.lblChartSubTypeLabel.Text = resources.GetString("lblChartSubTypeLabel.Text")
            Me.lblChartSubTypeLabel.TextAlign = CType(resources.GetObject("lblChartSubTypeLabel.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblChartSubTypeLabel.Visible = CType(resources.GetObject("lblChartSubTypeLabel.Visible"), Boolean)
            '
            'GroupBox1
            '
            Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
            Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
            Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
            Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
            Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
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
            'lvwChartSubType
            '
            Me.lvwChartSubType.AccessibleDescription = resources.GetString("lvwChartSubType.AccessibleDescription")
            Me.lvwChartSubType.AccessibleName = resources.GetString("lvwChartSubType.AccessibleName")
            Me.lvwChartSubType.Alignment = CType(resources.GetObject("lvwChartSubType.Alignment"), System.Windows.Forms.ListViewAlignment)
            Me.lvwChartSubType.Anchor = CType(resources.GetObject("lvwChartSubType.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lvwChartSubType.BackgroundImage = CType(resources.GetObject("lvwChartSubType.BackgroundImage"), System.Drawing.Image)
            Me.lvwChartSubType.Dock = CType(resources.GetObject("lvwChartSubType.Dock"), System.Windows.Forms.DockStyle)
            Me.lvwChartSubType.Enabled = CType(resources.GetObject("lvwChartSubType.Enabled"), Boolean)
            Me.lvwChartSubType.Font = CType(resources.GetObject("lvwChartSubType.Font"), System.Drawing.Font)
            Me.lvwChartSubType.HideSelection = False
            Me.lvwChartSubType.ImeMode = CType(resources.GetObject("lvwChartSubType.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lvwChartSubType.LabelWrap = CType(resources.GetObject("lvwChartSubType.LabelWrap"), Boolean)
            Me.lvwChartSubType.Location = CType(resources.GetObject("lvwChartSubType.Location"), System.Drawing.Point)
            Me.lvwChartSubType.MultiSelect = False
            Me.lvwChartSubType.Name = "lvwChartSubType"
            Me.lvwChartSubType.RightToLeft = CType(resources.GetObject("lvwChartSubType.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lvwChartSubType.Size = CType(resources.GetObject("lvwChartSubType.Size"), System.Drawing.Size)
            Me.lvwChartSubType.TabIndex = CType(resources.GetObject("lvwChartSubType.TabIndex"), Integer)
            Me.lvwChartSubType.Text = resources.GetString("lvwChartSubType.Text")
            Me.lvwChartSubType.Visible = CType(resources.GetObject("lvwChartSubType.Visible"), Boolean)
            '
            'lblChartSubType
            '
            Me.lblChartSubType.AccessibleDescription = resources.GetString("lblChartSubType.AccessibleDescription")
            Me.lblChartSubType.AccessibleName = resources.GetString("lblChartSubType.AccessibleName")
            Me.lblChartSubType.Anchor = CType(resources.GetObject("lblChartSubType.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblChartSubType.AutoSize = CType(resources.GetObject("lblChartSubType.AutoSize"), Boolean)
            Me.lblChartSubType.Dock = CType(resources.GetObject("lblChartSubType.Dock"), System.Windows.Forms.DockStyle)
            Me.lblChartSubType.Enabled = CType(resources.GetObject("lblChartSubType.Enabled"), Boolean)
            Me.lblChartSubType.Font = CType(resources.GetObject("lblChartSubType.Font"), System.Drawing.Font)
            Me.lblChartSubType.Image = CType(resources.GetObject("lblChartSubType.Image"), System.Drawing.Image)
            Me.lblChartSubType.ImageAlign = CType(resources.GetObject("lblChartSubType.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblChartSubType.ImageIndex = CType(resources.GetObject("lblChartSubType.ImageIndex"), Integer)
            Me.lblChartSubType.ImeMode = CType(resources.GetObject("lblChartSubType.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblChartSubType.Location = CType(resources.GetObject("lblChartSubType.Location"), System.Drawing.Point)
            Me.lblChartSubType.Name = "lblChartSubType"
            Me.lblChartSubType.RightToLeft = CType(resources.GetObject("lblChartSubType.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblChartSubType.Size = CType(resources.GetObject("lblChartSubType.Size"), System.Drawing.Size)
            Me.lblChartSubType.TabIndex = CType(resources.GetObject("lblChartSubType.TabIndex"), Integer)
            Me.lblChartSubType.Text = resources.GetString("lblChartSubType.Text")
            Me.lblChartSubType.TextAlign = CType(resources.GetObject("lblChartSubType.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblChartSubType.Visible = CType(resources.GetObject("lblChartSubType.Visible"), Boolean)
            '
            'lvwChartType
            '
            Me.lvwChartType.AccessibleDescription = resources.GetString("lvwChartType.AccessibleDescription")
            Me.lvwChartType.AccessibleName = resources.GetString("lvwChartType.AccessibleName")
            Me.lvwChartType.Alignment = CType(resources.GetObject("lvwChartType.Alignment"), System.Windows.Forms.ListViewAlignment)
            Me.lvwChartType.Anchor = CType(resources.GetObject("lvwChartType.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lvwChartType.BackgroundImage = CType(resources.GetObject("lvwChartType.BackgroundImage"), System.Drawing.Image)
            Me.lvwChartType.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
            Me.lvwChartType.Dock = CType(resources.GetObject("lvwChartType.Dock"), System.Windows.Forms.DockStyle)
            Me.lvwChartType.Enabled = CType(resources.GetObject("lvwChartType.Enabled"), Boolean)
            Me.lvwChartType.Font = CType(resources.GetObject("lvwChartType.Font"), System.Drawing.Font)
            Me.lvwChartType.FullRowSelect = True
            Me.lvwChartType.GridLines = True
            Me.lvwChartType.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
            Me.lvwChartType.HideSelection = False
            Me.lvwChartType.ImeMode = CType(resources.GetObject("lvwChartType.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lvwChartType.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lvwChartType.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvwChartType.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvwChartType.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvwChartType.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvwChartType.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvwChartType.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvwChartType.Items6"), System.Windows.Forms.ListViewItem)})
            Me.lvwChartType.LabelWrap = CType(resources.GetObject("lvwChartType.LabelWrap"), Boolean)
            Me.lvwChartType.Location = CType(resources.GetObject("lvwChartType.Location"), System.Drawing.Point)
            Me.lvwChartType.MultiSelect = False
            Me.lvwChartType.Name = "lvwChartType"
            Me.lvwChartType.RightToLeft = CType(resources.GetObject("lvwChartType.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lvwChartType.Size = CType(resources.GetObject("lvwChartType.Size"), System.Drawing.Size)
            Me.lvwChartType.SmallImageList = Me.ilsChartType
            Me.lvwChartType.TabIndex = CType(resources.GetObject("lvwChartType.TabIndex"), Integer)
            Me.lvwChartType.Text = resources.GetString("lvwChartType.Text")
            Me.lvwChartType.View = System.Windows.Forms.View.Details
            Me.lvwChartType.Visible = CType(resources.GetObject("lvwChartType.Visible"), Boolean)
            '
            'ColumnHeader1
            '
            Me.ColumnHeader1.Text = resources.GetString("ColumnHeader1.Text")
            Me.ColumnHeader1.TextAlign = CType(resources.GetObject("ColumnHeader1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader1.Width = CType(resources.GetObject("ColumnHeader1.Width"), Integer)
            '
            'ilsChartType
            '
            Me.ilsChartType.ImageSize = CType(resources.GetObject("ilsChartType.ImageSize"), System.Drawing.Size)
            Me.ilsChartType.ImageStream = CType(resources.GetObject("ilsChartType.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ilsChartType.TransparentColor = System.Drawing.Color.Transparent
            '
            'lblChartType
            '
            Me.lblChartType.AccessibleDescription = resources.GetString("lblChartType.AccessibleDescription")
            Me.lblChartType.AccessibleName = resources.GetString("lblChartType.AccessibleName")
            Me.lblChartType.Anchor = CType(resources.GetObject("lblChartType.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.lblChartType.AutoSize = CType(resources.GetObject("lblChartType.AutoSize"), Boolean)
            Me.lblChartType.Dock = CType(resources.GetObject("lblChartType.Dock"), System.Windows.Forms.DockStyle)
            Me.lblChartType.Enabled = CType(resources.GetObject("lblChartType.Enabled"), Boolean)
            Me.lblChartType.Font = CType(resources.GetObject("lblChartType.Font"), System.Drawing.Font)
            Me.lblChartType.Image = CType(resources.GetObject("lblChartType.Image"), System.Drawing.Image)
            Me.lblChartType.ImageAlign = CType(resources.GetObject("lblChartType.ImageAlign"), System.Drawing.ContentAlignment)
            Me.lblChartType.ImageIndex = CType(resources.GetObject("lblChartType.ImageIndex"), Integer)
            Me.lblChartType.ImeMode = CType(resources.GetObject("lblChartType.ImeMode"), System.Windows.Forms.ImeMode)
            Me.lblChartType.Location = CType(resources.GetObject("lblChartType.Location"), System.Drawing.Point)
            Me.lblChartType.Name = "lblChartType"
            Me.lblChartType.RightToLeft = CType(resources.GetObject("lblChartType.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.lblChartType.Size = CType(resources.GetObject("lblChartType.Size"), System.Drawing.Size)
            Me.lblChartType.TabIndex = CType(resources.GetObject("lblChartType.TabIndex"), Integer)
            Me.lblChartType.Text = resources.GetString("lblChartType.Text")
            Me.lblChartType.TextAlign = CType(resources.GetObject("lblChartType.TextAlign"), System.Drawing.ContentAlignment)
            Me.lblChartType.Visible = CType(resources.GetObject("lblChartType.Visible"), Boolean)
            '
            'UltraTabPageControl2
            '
            Me.UltraTabPageControl2.AccessibleDescription = resources.GetString("UltraTabPageControl2.AccessibleDescription")
            Me.UltraTabPageControl2.AccessibleName = resources.GetString("UltraTabPageControl2.AccessibleName")
            Me.UltraTabPageControl2.AutoScroll = CType(resources.GetObject("UltraTabPageControl2.AutoScroll"), Boolean)
            Me.UltraTabPageControl2.AutoScrollMargin = CType(resources.GetObject("UltraTabPageControl2.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabPageControl2.AutoScrollMinSize = CType(resources.GetObject("UltraTabPageControl2.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabPageControl2.Controls.Add(Me.exbChart)
            Me.UltraTabPageControl2.Controls.Add(Me.GroupBox2)
            Me.UltraTabPageControl2.Enabled = CType(resources.GetObject("UltraTabPageControl2.Enabled"), Boolean)
            Me.UltraTabPageControl2.Font = CType(resources.GetObject("UltraTabPageControl2.Font"), System.Drawing.Font)
            Me.UltraTabPageControl2.ImeMode = CType(resources.GetObject("UltraTabPageControl2.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabPageControl2.Location = CType(resources.GetObject("UltraTabPageControl2.Location"), System.Drawing.Point)
            Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
            Me.UltraTabPageControl2.RightToLeft = CType(resources.GetObject("UltraTabPageControl2.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabPageControl2.Size = CType(resources.GetObject("UltraTabPageControl2.Size"), System.Drawing.Size)
            '
            'exbChart
            '
            Me.exbChart.AccessibleDescription = resources.GetString("exbChart.AccessibleDescription")
            Me.exbChart.AccessibleName = resources.GetString("exbChart.AccessibleName")
            Me.exbChart.Anchor = CType(resources.GetObject("exbChart.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.exbChart.Controls.Add(Me.exbChartOptions)
            Me.exbChart.Controls.Add(Me.exbChartPlot)
            Me.exbChart.Controls.Add(Me.UltraExplorerBarContainerControl1)
            Me.exbChart.Controls.Add(Me.UltraExplorerBarContainerControl2)
            Me.exbChart.Dock = CType(resources.GetObject("exbChart.Dock"), System.Windows.Forms.DockStyle)
            Me.exbChart.Enabled = CType(resources.GetObject("exbChart.Enabled"), Boolean)
            Me.exbChart.Font = CType(resources.GetObject("exbChart.Font"), System.Drawing.Font)
            egpData.Container = Me.exbChartPlot
            egpData.Key = "egpData"
            egpData.Text = resources.GetString("UltraExplorerBarGroup1.Text")
            egpData.ToolTipText = resources.GetString("UltraExplorerBarGroup1.ToolTipText")
            egpDataXY.Container = Me.UltraExplorerBarContainerControl1
            egpDataXY.Key = "egpDataXY"
            egpDataXY.Text = resources.GetString("UltraExplorerBarGroup2.Text")
            egpDataXY.ToolTipText = resources.GetString("UltraExplorerBarGroup2.ToolTipText")
            egpDataHILO.Container = Me.UltraExplorerBarContainerControl2
            egpDataHILO.Key = "egpDataHILO"
            egpDataHILO.Text = resources.GetString("UltraExplorerBarGroup3.Text")
            egpDataHILO.ToolTipText = resources.GetString("UltraExplorerBarGroup3.ToolTipText")
            egpOption.Container = Me.exbChartOptions
            egpOption.Key = "egpOption"
            egpOption.Text = resources.GetString("UltraExplorerBarGroup4.Text")
            egpOption.ToolTipText = resources.GetString("UltraExplorerBarGroup4.ToolTipText")
            Me.exbChart.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {egpData, egpDataXY, egpDataHILO, egpOption})
            Appearance1.BackColor = System.Drawing.SystemColors.Control
            Me.exbChart.GroupSettings.AppearancesSmall.Appearance = Appearance1
            Me.exbChart.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
            Me.exbChart.ImeMode = CType(resources.GetObject("exbChart.ImeMode"), System.Windows.Forms.ImeMode)
            Me.exbChart.Location = CType(resources.GetObject("exbChart.Location"), System.Drawing.Point)
            Me.exbChart.Name = "exbChart"
            Me.exbChart.RightToLeft = CType(resources.GetObject("exbChart.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.exbChart.ShowDefaultContextMenu = False
            Me.exbChart.Size = CType(resources.GetObject("exbChart.Size"), System.Drawing.Size)
            Me.exbChart.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
            Me.exbChart.TabIndex = CType(resources.GetObject("exbChart.TabIndex"), Integer)
            Me.exbChart.Visible = CType(resources.GetObject("exbChart.Visible"), Boolean)
            '
            'GroupBox2
            '
            Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
            Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
            Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
            Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
            Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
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
            'UltraTabPageControl3
            '
            Me.UltraTabPageControl3.AccessibleDescription = resources.GetString("UltraTabPageControl3.AccessibleDescription")
            Me.UltraTabPageControl3.AccessibleName = resources.GetString("UltraTabPageControl3.AccessibleName")
            Me.UltraTabPageControl3.AutoScroll = CType(resources.GetObject("UltraTabPageControl3.AutoScroll"), Boolean)
            Me.UltraTabPageControl3.AutoScrollMargin = CType(resources.GetObject("UltraTabPageControl3.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabPageControl3.AutoScrollMinSize = CType(resources.GetObject("UltraTabPageControl3.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabPageControl3.Enabled = CType(resources.GetObject("UltraTabPageControl3.Enabled"), Boolean)
            Me.UltraTabPageControl3.Font = CType(resources.GetObject("UltraTabPageControl3.Font"), System.Drawing.Font)
            Me.UltraTabPageControl3.ImeMode = CType(resources.GetObject("UltraTabPageControl3.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabPageControl3.Location = CType(resources.GetObject("UltraTabPageControl3.Location"), System.Drawing.Point)
            Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
            Me.UltraTabPageControl3.RightToLeft = CType(resources.GetObject("UltraTabPageControl3.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabPageControl3.Size = CType(resources.GetObject("UltraTabPageControl3.Size"), System.Drawing.Size)
            '
            'UltraTabPageControl4
            '
            Me.UltraTabPageControl4.AccessibleDescription = resources.GetString("UltraTabPageControl4.AccessibleDescription")
            Me.UltraTabPageControl4.AccessibleName = resources.GetString("UltraTabPageControl4.AccessibleName")
            Me.UltraTabPageControl4.AutoScroll = CType(resources.GetObject("UltraTabPageControl4.AutoScroll"), Boolean)
            Me.UltraTabPageControl4.AutoScrollMargin = CType(resources.GetObject("UltraTabPageControl4.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabPageControl4.AutoScrollMinSize = CType(resources.GetObject("UltraTabPageControl4.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabPageControl4.Enabled = CType(resources.GetObject("UltraTabPageControl4.Enabled"), Boolean)
            Me.UltraTabPageControl4.Font = CType(resources.GetObject("UltraTabPageControl4.Font"), System.Drawing.Font)
            Me.UltraTabPageControl4.ImeMode = CType(resources.GetObject("UltraTabPageControl4.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabPageControl4.Location = CType(resources.GetObject("UltraTabPageControl4.Location"), System.Drawing.Point)
            Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
            Me.UltraTabPageControl4.RightToLeft = CType(resources.GetObject("UltraTabPageControl4.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabPageControl4.Size = CType(resources.GetObject("UltraTabPageControl4.Size"), System.Drawing.Size)
            '
            'UltraTabPageControl5
            '
            Me.UltraTabPageControl5.AccessibleDescription = resources.GetString("UltraTabPageControl5.AccessibleDescription")
            Me.UltraTabPageControl5.AccessibleName = resources.GetString("UltraTabPageControl5.AccessibleName")
            Me.UltraTabPageControl5.AutoScroll = CType(resources.GetObject("UltraTabPageControl5.AutoScroll"), Boolean)
            Me.UltraTabPageControl5.AutoScrollMargin = CType(resources.GetObject("UltraTabPageControl5.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabPageControl5.AutoScrollMinSize = CType(resources.GetObject("UltraTabPageControl5.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabPageControl5.Enabled = CType(resources.GetObject("UltraTabPageControl5.Enabled"), Boolean)
            Me.UltraTabPageControl5.Font = CType(resources.GetObject("UltraTabPageControl5.Font"), System.Drawing.Font)
            Me.UltraTabPageControl5.ImeMode = CType(resources.GetObject("UltraTabPageControl5.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabPageControl5.Location = CType(resources.GetObject("UltraTabPageControl5.Location"), System.Drawing.Point)
            Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
            Me.UltraTabPageControl5.RightToLeft = CType(resources.GetObject("UltraTabPageControl5.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabPageControl5.Size = CType(resources.GetObject("UltraTabPageControl5.Size"), System.Drawing.Size)
            '
            'UltraTabPageControl6
            '
            Me.UltraTabPageControl6.AccessibleDescription = resources.GetString("UltraTabPageControl6.AccessibleDescription")
            Me.UltraTabPageControl6.AccessibleName = resources.GetString("UltraTabPageControl6.AccessibleName")
            Me.UltraTabPageControl6.AutoScroll = CType(resources.GetObject("UltraTabPageControl6.AutoScroll"), Boolean)
            Me.UltraTabPageControl6.AutoScrollMargin = CType(resources.GetObject("UltraTabPageControl6.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabPageControl6.AutoScrollMinSize = CType(resources.GetObject("UltraTabPageControl6.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabPageControl6.Enabled = CType(resources.GetObject("UltraTabPageControl6.Enabled"), Boolean)
            Me.UltraTabPageControl6.Font = CType(resources.GetObject("UltraTabPageControl6.Font"), System.Drawing.Font)
            Me.UltraTabPageControl6.ImeMode = CType(resources.GetObject("UltraTabPageControl6.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabPageControl6.Location = CType(resources.GetObject("UltraTabPageControl6.Location"), System.Drawing.Point)
            Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
            Me.UltraTabPageControl6.RightToLeft = CType(resources.GetObject("UltraTabPageControl6.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabPageControl6.Size = CType(resources.GetObject("UltraTabPageControl6.Size"), System.Drawing.Size)
            '
            'UltraTabPageControl7
            '
            Me.UltraTabPageControl7.AccessibleDescription = resources.GetString("UltraTabPageControl7.AccessibleDescription")
            Me.UltraTabPageControl7.AccessibleName = resources.GetString("UltraTabPageControl7.AccessibleName")
            Me.UltraTabPageControl7.AutoScroll = CType(resources.GetObject("UltraTabPageControl7.AutoScroll"), Boolean)
            Me.UltraTabPageControl7.AutoScrollMargin = CType(resources.GetObject("UltraTabPageControl7.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabPageControl7.AutoScrollMinSize = CType(resources.GetObject("UltraTabPageControl7.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabPageControl7.Enabled = CType(resources.GetObject("UltraTabPageControl7.Enabled"), Boolean)
            Me.UltraTabPageControl7.Font = CType(resources.GetObject("UltraTabPageControl7.Font"), System.Drawing.Font)
            Me.UltraTabPageControl7.ImeMode = CType(resources.GetObject("UltraTabPageControl7.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabPageControl7.Location = CType(resources.GetObject("UltraTabPageControl7.Location"), System.Drawing.Point)
            Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
            Me.UltraTabPageControl7.RightToLeft = CType(resources.GetObject("UltraTabPageControl7.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabPageControl7.Size = CType(resources.GetObject("UltraTabPageControl7.Size"), System.Drawing.Size)
            '
            'cmdBack
            '
            Me.cmdBack.AccessibleDescription = resources.GetString("cmdBack.AccessibleDescription")
            Me.cmdBack.AccessibleName = resources.GetString("cmdBack.AccessibleName")
            Me.cmdBack.Anchor = CType(resources.GetObject("cmdBack.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cmdBack.BackgroundImage = CType(resources.GetObject("cmdBack.BackgroundImage"), System.Drawing.Image)
            Me.cmdBack.Dock = CType(resources.GetObject("cmdBack.Dock"), System.Windows.Forms.DockStyle)
            Me.cmdBack.Enabled = CType(resources.GetObject("cmdBack.Enabled"), Boolean)
            Me.cmdBack.FlatStyle = CType(resources.GetObject("cmdBack.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.cmdBack.Font = CType(resources.GetObject("cmdBack.Font"), System.Drawing.Font)
            Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
            Me.cmdBack.ImageAlign = CType(resources.GetObject("cmdBack.ImageAlign"), System.Drawing.ContentAlignment)
            Me.cmdBack.ImageIndex = CType(resources.GetObject("cmdBack.ImageIndex"), Integer)
            Me.cmdBack.ImeMode = CType(resources.GetObject("cmdBack.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cmdBack.Location = CType(resources.GetObject("cmdBack.Location"), System.Drawing.Point)
            Me.cmdBack.Name = "cmdBack"
            Me.cmdBack.RightToLeft = CType(resources.GetObject("cmdBack.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cmdBack.Size = CType(resources.GetObject("cmdBack.Size"), System.Drawing.Size)
            Me.cmdBack.TabIndex = CType(resources.GetObject("cmdBack.TabIndex"), Integer)
            Me.cmdBack.Text = resources.GetString("cmdBack.Text")
            Me.cmdBack.TextAlign = CType(resources.GetObject("cmdBack.TextAlign"), System.Drawing.ContentAlignment)
            Me.cmdBack.Visible = CType(resources.GetObject("cmdBack.Visible"), Boolean)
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
            'cmdFinish
            '
            Me.cmdFinish.AccessibleDescription = resources.GetString("cmdFinish.AccessibleDescription")
            Me.cmdFinish.AccessibleName = resources.GetString("cmdFinish.AccessibleName")
            Me.cmdFinish.Anchor = CType(resources.GetObject("cmdFinish.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cmdFinish.BackgroundImage = CType(resources.GetObject("cmdFinish.BackgroundImage"), System.Drawing.Image)
            Me.cmdFinish.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.cmdFinish.Dock = CType(resources.GetObject("cmdFinish.Dock"), System.Windows.Forms.DockStyle)
            Me.cmdFinish.Enabled = CType(resources.GetObject("cmdFinish.Enabled"), Boolean)
            Me.cmdFinish.FlatStyle = CType(resources.GetObject("cmdFinish.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.cmdFinish.Font = CType(resources.GetObject("cmdFinish.Font"), System.Drawing.Font)
            Me.cmdFinish.Image = CType(resources.GetObject("cmdFinish.Image"), System.Drawing.Image)
            Me.cmdFinish.ImageAlign = CType(resources.GetObject("cmdFinish.ImageAlign"), System.Drawing.ContentAlignment)
            Me.cmdFinish.ImageIndex = CType(resources.GetObject("cmdFinish.ImageIndex"), Integer)
            Me.cmdFinish.ImeMode = CType(resources.GetObject("cmdFinish.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cmdFinish.Location = CType(resources.GetObject("cmdFinish.Location"), System.Drawing.Point)
            Me.cmdFinish.Name = "cmdFinish"
            Me.cmdFinish.RightToLeft = CType(resources.GetObject("cmdFinish.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cmdFinish.Size = CType(resources.GetObject("cmdFinish.Size"), System.Drawing.Size)
            Me.cmdFinish.TabIndex = CType(resources.GetObject("cmdFinish.TabIndex"), Integer)
            Me.cmdFinish.Text = resources.GetString("cmdFinish.Text")
            Me.cmdFinish.TextAlign = CType(resources.GetObject("cmdFinish.TextAlign"), System.Drawing.ContentAlignment)
            Me.cmdFinish.Visible = CType(resources.GetObject("cmdFinish.Visible"), Boolean)
            '
            'cmdNext
            '
            Me.cmdNext.AccessibleDescription = resources.GetString("cmdNext.AccessibleDescription")
            Me.cmdNext.AccessibleName = resources.GetString("cmdNext.AccessibleName")
            Me.cmdNext.Anchor = CType(resources.GetObject("cmdNext.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.cmdNext.BackgroundImage = CType(resources.GetObject("cmdNext.BackgroundImage"), System.Drawing.Image)
            Me.cmdNext.Dock = CType(resources.GetObject("cmdNext.Dock"), System.Windows.Forms.DockStyle)
            Me.cmdNext.Enabled = CType(resources.GetObject("cmdNext.Enabled"), Boolean)
            Me.cmdNext.FlatStyle = CType(resources.GetObject("cmdNext.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.cmdNext.Font = CType(resources.GetObject("cmdNext.Font"), System.Drawing.Font)
            Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
            Me.cmdNext.ImageAlign = CType(resources.GetObject("cmdNext.ImageAlign"), System.Drawing.ContentAlignment)
            Me.cmdNext.ImageIndex = CType(resources.GetObject("cmdNext.ImageIndex"), Integer)
            Me.cmdNext.ImeMode = CType(resources.GetObject("cmdNext.ImeMode"), System.Windows.Forms.ImeMode)
            Me.cmdNext.Location = CType(resources.GetObject("cmdNext.Location"), System.Drawing.Point)
            Me.cmdNext.Name = "cmdNext"
            Me.cmdNext.RightToLeft = CType(resources.GetObject("cmdNext.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.cmdNext.Size = CType(resources.GetObject("cmdNext.Size"), System.Drawing.Size)
            Me.cmdNext.TabIndex = CType(resources.GetObject("cmdNext.TabIndex"), Integer)
            Me.cmdNext.Text = resources.GetString("cmdNext.Text")
            Me.cmdNext.TextAlign = CType(resources.GetObject("cmdNext.TextAlign"), System.Drawing.ContentAlignment)
            Me.cmdNext.Visible = CType(resources.GetObject("cmdNext.Visible"), Boolean)
            '
            'tabWizard
            '
            Me.tabWizard.AccessibleDescription = resources.GetString("tabWizard.AccessibleDescription")
            Me.tabWizard.AccessibleName = resources.GetString("tabWizard.AccessibleName")
            Me.tabWizard.Anchor = CType(resources.GetObject("tabWizard.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.tabWizard.BackgroundImage = CType(resources.GetObject("tabWizard.BackgroundImage"), System.Drawing.Image)
            Me.tabWizard.Controls.Add(Me.UltraTabSharedControlsPage1)
            Me.tabWizard.Controls.Add(Me.tbpGallery)
            Me.tabWizard.Controls.Add(Me.UltraTabPageControl2)
            Me.tabWizard.Controls.Add(Me.UltraTabPageControl3)
            Me.tabWizard.Controls.Add(Me.UltraTabPageControl4)
            Me.tabWizard.Controls.Add(Me.UltraTabPageControl5)
            Me.tabWizard.Controls.Add(Me.UltraTabPageControl6)
            Me.tabWizard.Controls.Add(Me.UltraTabPageControl7)
            Me.tabWizard.Dock = CType(resources.GetObject("tabWizard.Dock"), System.Windows.Forms.DockStyle)
            Me.tabWizard.Enabled = CType(resources.GetObject("tabWizard.Enabled"), Boolean)
            Me.tabWizard.Font = CType(resources.GetObject("tabWizard.Font"), System.Drawing.Font)
            Me.tabWizard.ImeMode = CType(resources.GetObject("tabWizard.ImeMode"), System.Windows.Forms.ImeMode)
            Me.tabWizard.Location = CType(resources.GetObject("tabWizard.Location"), System.Drawing.Point)
            Me.tabWizard.Name = "tabWizard"
            Me.tabWizard.RightToLeft = CType(resources.GetObject("tabWizard.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.tabWizard.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.chtChart, Me.cboChartProperty, Me.PropertyGrid})
            Me.tabWizard.SharedControlsPage = Me.UltraTabSharedControlsPage1
            Me.tabWizard.Size = CType(resources.GetObject("tabWizard.Size"), System.Drawing.Size)
            Me.tabWizard.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
            Me.tabWizard.TabIndex = CType(resources.GetObject("tabWizard.TabIndex"), Integer)
            UltraTab1.ExcludedSharedControls.AddRange(New System.Windows.Forms.Control() {Me.chtChart, Me.cboChartProperty, Me.PropertyGrid})
            UltraTab1.Key = "tbpType"
            UltraTab1.TabPage = Me.tbpGallery
            UltraTab1.Text = resources.GetString("UltraTab1.Text")
            UltraTab1.ToolTipText = resources.GetString("UltraTab1.ToolTipText")
            UltraTab2.ExcludedSharedControls.AddRange(New System.Windows.Forms.Control() {Me.cboChartProperty, Me.PropertyGrid})
            UltraTab2.Key = "tbpSourceData"
            UltraTab2.TabPage = Me.UltraTabPageControl2
            UltraTab2.Text = resources.GetString("UltraTab2.Text")
            UltraTab2.ToolTipText = resources.GetString("UltraTab2.ToolTipText")
            UltraTab3.Key = "tbpArea"
            UltraTab3.TabPage = Me.UltraTabPageControl3
            UltraTab3.Text = resources.GetString("UltraTab3.Text")
            UltraTab3.ToolTipText = resources.GetString("UltraTab3.ToolTipText")
            UltraTab4.Key = "tbpDataSeries"
            UltraTab4.TabPage = Me.UltraTabPageControl4
            UltraTab4.Text = resources.GetString("UltraTab4.Text")
            UltraTab4.ToolTipText = resources.GetString("UltraTab4.ToolTipText")
            UltraTab5.Key = "tbpHeader"
            UltraTab5.TabPage = Me.UltraTabPageControl5
            UltraTab5.Text = resources.GetString("UltraTab5.Text")
            UltraTab5.ToolTipText = resources.GetString("UltraTab5.ToolTipText")
            UltraTab6.Key = "tbpFooter"
            UltraTab6.TabPage = Me.UltraTabPageControl6
            UltraTab6.Text = resources.GetString("UltraTab6.Text")
            UltraTab6.ToolTipText = resources.GetString("UltraTab6.ToolTipText")
            UltraTab7.Key = "tbpLegend"
            UltraTab7.TabPage = Me.UltraTabPageControl7
            UltraTab7.Text = resources.GetString("UltraTab7.Text")
            UltraTab7.ToolTipText = resources.GetString("UltraTab7.ToolTipText")
            Me.tabWizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
            Me.tabWizard.Visible = CType(resources.GetObject("tabWizard.Visible"), Boolean)
            '
            'UltraTabSharedControlsPage1
            '
            Me.UltraTabSharedControlsPage1.AccessibleDescription = resources.GetString("UltraTabSharedControlsPage1.AccessibleDescription")
            Me.UltraTabSharedControlsPage1.AccessibleName = resources.GetString("UltraTabSharedControlsPage1.AccessibleName")
            Me.UltraTabSharedControlsPage1.AutoScroll = CType(resources.GetObject("UltraTabSharedControlsPage1.AutoScroll"), Boolean)
            Me.UltraTabSharedControlsPage1.AutoScrollMargin = CType(resources.GetObject("UltraTabSharedControlsPage1.AutoScrollMargin"), System.Drawing.Size)
            Me.UltraTabSharedControlsPage1.AutoScrollMinSize = CType(resources.GetObject("UltraTabSharedControlsPage1.AutoScrollMinSize"), System.Drawing.Size)
            Me.UltraTabSharedControlsPage1.Controls.Add(Me.chtChart)
            Me.UltraTabSharedControlsPage1.Controls.Add(Me.cboChartProperty)
            Me.UltraTabSharedControlsPage1.Controls.Add(Me.PropertyGrid)
            Me.UltraTabSharedControlsPage1.Font = CType(resources.GetObject("UltraTabSharedControlsPage1.Font"), System.Drawing.Font)
            Me.UltraTabSharedControlsPage1.ImeMode = CType(resources.GetObject("UltraTabSharedControlsPage1.ImeMode"), System.Windows.Forms.ImeMode)
            Me.UltraTabSharedControlsPage1.Location = CType(resources.GetObject("UltraTabSharedControlsPage1.Location"), System.Drawing.Point)
            Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
            Me.UltraTabSharedControlsPage1.RightToLeft = CType(resources.GetObject("UltraTabSharedControlsPage1.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.UltraTabSharedControlsPage1.Size = CType(resources.GetObject("UltraTabSharedControlsPage1.Size"), System.Drawing.Size)
            '
            'Panel1
            '
            Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
            Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
            Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
            Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
            Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
            Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
            Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
            Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
            Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
            Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
            Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
            Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
            Me.Panel1.Text = resources.GetString("Panel1.Text")
            Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
            '
            'ilsChartSubType
            '
            Me.ilsChartSubType.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
            Me.ilsChartSubType.ImageSize = CType(resources.GetObject("ilsChartSubType.ImageSize"), System.Drawing.Size)
            Me.ilsChartSubType.ImageStream = CType(resources.GetObject("ilsChartSubType.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ilsChartSubType.TransparentColor = System.Drawing.Color.Transparent
            '
            'frmChartWizard
            '
            Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
            Me.AccessibleName = resources.GetString("$this.AccessibleName")
            Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
            Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
            Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
            Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
            Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
            Me.CancelButton = Me.cmdCancel
            Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.tabWizard)
            Me.Controls.Add(Me.cmdFinish)
            Me.Controls.Add(Me.cmdNext)
            Me.Controls.Add(Me.cmdBack)
            Me.Controls.Add(Me.cmdCancel)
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
            Me.Name = "frmChartWizard"
            Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ShowInTaskbar = False
            Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
            Me.Text = resources.GetString("$this.Text")
            Me.exbChartPlot.ResumeLayout(False)
            Me.grpYAxis.ResumeLayout(False)
            Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
            Me.grpBubble.ResumeLayout(False)
            Me.grpXAxis.ResumeLayout(False)
            Me.grpYAxis2.ResumeLayout(False)
            Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
            Me.grpXAxisCategory.ResumeLayout(False)
            Me.grpYAxisMeasure.ResumeLayout(False)
            Me.exbChartOptions.ResumeLayout(False)
            Me.grpHILOOptions.ResumeLayout(False)
            Me.grpMisplacedData.ResumeLayout(False)
            CType(Me.chtChart, System.ComponentModel.ISupportInitialize).EndInit()
            Me.tbpGallery.ResumeLayout(False)
            Me.UltraTabPageControl2.ResumeLayout(False)
            CType(Me.exbChart, System.ComponentModel.ISupportInitialize).EndInit()
            Me.exbChart.ResumeLayout(False)
            CType(Me.tabWizard, System.ComponentModel.ISupportInitialize).EndInit()
            Me.tabWizard.ResumeLayout(False)
            Me.UltraTabSharedControlsPage1.ResumeLayout(False)
            Me.ResumeLayout(False)

    End Sub

End Class
