Option Strict Off
Option Explicit On

Partial Public Class frmMultivariateAFC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents hpWindow As System.Windows.Forms.HelpProvider
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpCount As System.Windows.Forms.GroupBox
    Friend WithEvents lblFactor As System.Windows.Forms.Label
    Friend WithEvents cboFactor As System.Windows.Forms.ComboBox
    Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
    Friend WithEvents chkJSup As System.Windows.Forms.CheckBox
    Friend WithEvents chkJPal As System.Windows.Forms.CheckBox
    Friend WithEvents chkISup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIPal As System.Windows.Forms.CheckBox
    Friend WithEvents chkVector As System.Windows.Forms.CheckBox
    Friend WithEvents rdbJSUP As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJALL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJPAL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbISUP As System.Windows.Forms.RadioButton
    Friend WithEvents rdbIPAL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbIALL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbINONE As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJNONE As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents vsbIPal As System.Windows.Forms.VScrollBar
    Friend WithEvents txtIPal As System.Windows.Forms.TextBox
    Friend WithEvents lblIndPal As System.Windows.Forms.Label
    Friend WithEvents lblVarPal As System.Windows.Forms.Label
    Friend WithEvents vsbJPal As System.Windows.Forms.VScrollBar
    Friend WithEvents txtJPal As System.Windows.Forms.TextBox
    Friend WithEvents grpOutVar As System.Windows.Forms.GroupBox
    Friend WithEvents grpOutObs As System.Windows.Forms.GroupBox
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpChart As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vsbHeaderPaddingValue As System.Windows.Forms.VScrollBar
    Friend WithEvents txtHeaderPaddingValue As System.Windows.Forms.TextBox
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.hpWindow = New System.Windows.Forms.HelpProvider
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tbpGeneral = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vsbHeaderPaddingValue = New System.Windows.Forms.VScrollBar
        Me.txtHeaderPaddingValue = New System.Windows.Forms.TextBox
        Me.grpCount = New System.Windows.Forms.GroupBox
        Me.vsbIPal = New System.Windows.Forms.VScrollBar
        Me.txtIPal = New System.Windows.Forms.TextBox
        Me.lblIndPal = New System.Windows.Forms.Label
        Me.lblVarPal = New System.Windows.Forms.Label
        Me.vsbJPal = New System.Windows.Forms.VScrollBar
        Me.txtJPal = New System.Windows.Forms.TextBox
        Me.lblFactor = New System.Windows.Forms.Label
        Me.cboFactor = New System.Windows.Forms.ComboBox
        Me.tbpChart = New System.Windows.Forms.TabPage
        Me.grpOutObs = New System.Windows.Forms.GroupBox
        Me.rdbINONE = New System.Windows.Forms.RadioButton
        Me.rdbISUP = New System.Windows.Forms.RadioButton
        Me.rdbIPAL = New System.Windows.Forms.RadioButton
        Me.rdbIALL = New System.Windows.Forms.RadioButton
        Me.grpOutVar = New System.Windows.Forms.GroupBox
        Me.rdbJALL = New System.Windows.Forms.RadioButton
        Me.rdbJSUP = New System.Windows.Forms.RadioButton
        Me.rdbJPAL = New System.Windows.Forms.RadioButton
        Me.rdbJNONE = New System.Windows.Forms.RadioButton
        Me.tbpReport = New System.Windows.Forms.TabPage
        Me.grpTitle = New System.Windows.Forms.GroupBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWindow = New System.Windows.Forms.Label
        Me.cboWindow = New System.Windows.Forms.ComboBox
        Me.grpPrint = New System.Windows.Forms.GroupBox
        Me.chkJSup = New System.Windows.Forms.CheckBox
        Me.chkJPal = New System.Windows.Forms.CheckBox
        Me.chkISup = New System.Windows.Forms.CheckBox
        Me.chkIPal = New System.Windows.Forms.CheckBox
        Me.chkVector = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tabOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpCount.SuspendLayout()
        Me.tbpChart.SuspendLayout()
        Me.grpOutObs.SuspendLayout()
        Me.grpOutVar.SuspendLayout()
        Me.tbpReport.SuspendLayout()
        Me.grpTitle.SuspendLayout()
        Me.grpPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'hpWindow
        '
        Me.hpWindow.HelpNamespace = "..\Help\vstus.chm"
        '
        'tabOptions
        '
        Me.tabOptions.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbpGeneral, Me.tbpChart, Me.tbpReport})
        Me.tabOptions.ItemSize = New System.Drawing.Size(49, 18)
        Me.tabOptions.Location = New System.Drawing.Point(12, 12)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.hpWindow.SetShowHelp(Me.tabOptions, False)
        Me.tabOptions.Size = New System.Drawing.Size(336, 276)
        Me.tabOptions.TabIndex = 1
        '
        'tbpGeneral
        '
        Me.tbpGeneral.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.grpCount, Me.lblFactor, Me.cboFactor})
        Me.tbpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpGeneral.Name = "tbpGeneral"
        Me.hpWindow.SetShowHelp(Me.tbpGeneral, False)
        Me.tbpGeneral.Size = New System.Drawing.Size(328, 250)
        Me.tbpGeneral.TabIndex = 0
        Me.tbpGeneral.Text = "General"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.vsbHeaderPaddingValue, Me.txtHeaderPaddingValue})
        Me.GroupBox1.Location = New System.Drawing.Point(16, 172)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 64)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Header padding value:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'vsbHeaderPaddingValue
        '
        Me.vsbHeaderPaddingValue.LargeChange = 1
        Me.vsbHeaderPaddingValue.Location = New System.Drawing.Point(236, 20)
        Me.vsbHeaderPaddingValue.Name = "vsbHeaderPaddingValue"
        Me.vsbHeaderPaddingValue.Size = New System.Drawing.Size(17, 20)
        Me.vsbHeaderPaddingValue.TabIndex = 11
        '
        'txtHeaderPaddingValue
        '
        Me.txtHeaderPaddingValue.Location = New System.Drawing.Point(172, 20)
        Me.txtHeaderPaddingValue.MaxLength = 6
        Me.txtHeaderPaddingValue.Name = "txtHeaderPaddingValue"
        Me.txtHeaderPaddingValue.Size = New System.Drawing.Size(68, 20)
        Me.txtHeaderPaddingValue.TabIndex = 12
        Me.txtHeaderPaddingValue.Text = "8"
        Me.txtHeaderPaddingValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpCount
        '
        Me.grpCount.Controls.AddRange(New System.Windows.Forms.Control() {Me.vsbIPal, Me.txtIPal, Me.lblIndPal, Me.lblVarPal, Me.vsbJPal, Me.txtJPal})
        Me.grpCount.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCount.Location = New System.Drawing.Point(16, 68)
        Me.grpCount.Name = "grpCount"
        Me.hpWindow.SetShowHelp(Me.grpCount, False)
        Me.grpCount.Size = New System.Drawing.Size(300, 84)
        Me.grpCount.TabIndex = 8
        Me.grpCount.TabStop = False
        Me.grpCount.Text = "&Count"
        '
        'vsbIPal
        '
        Me.vsbIPal.LargeChange = 1
        Me.vsbIPal.Location = New System.Drawing.Point(236, 20)
        Me.vsbIPal.Name = "vsbIPal"
        Me.vsbIPal.Size = New System.Drawing.Size(17, 20)
        Me.vsbIPal.TabIndex = 11
        '
        'txtIPal
        '
        Me.txtIPal.Location = New System.Drawing.Point(172, 20)
        Me.txtIPal.MaxLength = 6
        Me.txtIPal.Name = "txtIPal"
        Me.txtIPal.Size = New System.Drawing.Size(68, 20)
        Me.txtIPal.TabIndex = 10
        Me.txtIPal.Text = "0"
        Me.txtIPal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIndPal
        '
        Me.lblIndPal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIndPal.Location = New System.Drawing.Point(16, 20)
        Me.lblIndPal.Name = "lblIndPal"
        Me.hpWindow.SetShowHelp(Me.lblIndPal, False)
        Me.lblIndPal.Size = New System.Drawing.Size(156, 20)
        Me.lblIndPal.TabIndex = 6
        Me.lblIndPal.Text = "Main &Observations :"
        Me.lblIndPal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVarPal
        '
        Me.lblVarPal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVarPal.Location = New System.Drawing.Point(16, 48)
        Me.lblVarPal.Name = "lblVarPal"
        Me.hpWindow.SetShowHelp(Me.lblVarPal, False)
        Me.lblVarPal.Size = New System.Drawing.Size(156, 20)
        Me.lblVarPal.TabIndex = 7
        Me.lblVarPal.Text = "Main &Variables :"
        Me.lblVarPal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'vsbJPal
        '
        Me.vsbJPal.LargeChange = 1
        Me.vsbJPal.Location = New System.Drawing.Point(236, 48)
        Me.vsbJPal.Name = "vsbJPal"
        Me.vsbJPal.Size = New System.Drawing.Size(17, 20)
        Me.vsbJPal.TabIndex = 11
        '
        'txtJPal
        '
        Me.txtJPal.Location = New System.Drawing.Point(172, 48)
        Me.txtJPal.MaxLength = 6
        Me.txtJPal.Name = "txtJPal"
        Me.txtJPal.Size = New System.Drawing.Size(68, 20)
        Me.txtJPal.TabIndex = 12
        Me.txtJPal.Text = "0"
        Me.txtJPal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFactor
        '
        Me.lblFactor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblFactor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFactor.Location = New System.Drawing.Point(20, 32)
        Me.lblFactor.Name = "lblFactor"
        Me.hpWindow.SetShowHelp(Me.lblFactor, False)
        Me.lblFactor.Size = New System.Drawing.Size(100, 20)
        Me.lblFactor.TabIndex = 5
        Me.lblFactor.Text = "Number of &Factors :"
        Me.lblFactor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFactor
        '
        Me.cboFactor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFactor.ItemHeight = 13
        Me.cboFactor.Location = New System.Drawing.Point(124, 28)
        Me.cboFactor.Name = "cboFactor"
        Me.hpWindow.SetShowHelp(Me.cboFactor, False)
        Me.cboFactor.Size = New System.Drawing.Size(64, 21)
        Me.cboFactor.TabIndex = 2
        '
        'tbpChart
        '
        Me.tbpChart.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpOutObs, Me.grpOutVar})
        Me.tbpChart.Location = New System.Drawing.Point(4, 22)
        Me.tbpChart.Name = "tbpChart"
        Me.hpWindow.SetShowHelp(Me.tbpChart, False)
        Me.tbpChart.Size = New System.Drawing.Size(328, 250)
        Me.tbpChart.TabIndex = 2
        Me.tbpChart.Text = "XY Plot"
        Me.tbpChart.Visible = False
        '
        'grpOutObs
        '
        Me.grpOutObs.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdbINONE, Me.rdbISUP, Me.rdbIPAL, Me.rdbIALL})
        Me.grpOutObs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOutObs.Location = New System.Drawing.Point(16, 12)
        Me.grpOutObs.Name = "grpOutObs"
        Me.grpOutObs.Size = New System.Drawing.Size(300, 92)
        Me.grpOutObs.TabIndex = 8
        Me.grpOutObs.TabStop = False
        Me.grpOutObs.Text = "&Observations to Plot"
        '
        'rdbINONE
        '
        Me.rdbINONE.Checked = True
        Me.rdbINONE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbINONE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbINONE.Location = New System.Drawing.Point(8, 32)
        Me.rdbINONE.Name = "rdbINONE"
        Me.hpWindow.SetShowHelp(Me.rdbINONE, False)
        Me.rdbINONE.Size = New System.Drawing.Size(68, 24)
        Me.rdbINONE.TabIndex = 7
        Me.rdbINONE.TabStop = True
        Me.rdbINONE.Text = "Nothing"
        '
        'rdbISUP
        '
        Me.rdbISUP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbISUP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbISUP.Location = New System.Drawing.Point(92, 40)
        Me.rdbISUP.Name = "rdbISUP"
        Me.hpWindow.SetShowHelp(Me.rdbISUP, False)
        Me.rdbISUP.Size = New System.Drawing.Size(196, 24)
        Me.rdbISUP.TabIndex = 2
        Me.rdbISUP.Text = "Extra Observations"
        '
        'rdbIPAL
        '
        Me.rdbIPAL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbIPAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbIPAL.Location = New System.Drawing.Point(92, 20)
        Me.rdbIPAL.Name = "rdbIPAL"
        Me.hpWindow.SetShowHelp(Me.rdbIPAL, False)
        Me.rdbIPAL.Size = New System.Drawing.Size(196, 24)
        Me.rdbIPAL.TabIndex = 1
        Me.rdbIPAL.Text = "Main Observations"
        '
        'rdbIALL
        '
        Me.rdbIALL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbIALL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbIALL.Location = New System.Drawing.Point(92, 60)
        Me.rdbIALL.Name = "rdbIALL"
        Me.hpWindow.SetShowHelp(Me.rdbIALL, False)
        Me.rdbIALL.Size = New System.Drawing.Size(196, 24)
        Me.rdbIALL.TabIndex = 3
        Me.rdbIALL.Text = "All Observations"
        '
        'grpOutVar
        '
        Me.grpOutVar.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdbJALL, Me.rdbJSUP, Me.rdbJPAL, Me.rdbJNONE})
        Me.grpOutVar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOutVar.Location = New System.Drawing.Point(16, 128)
        Me.grpOutVar.Name = "grpOutVar"
        Me.grpOutVar.Size = New System.Drawing.Size(300, 92)
        Me.grpOutVar.TabIndex = 9
        Me.grpOutVar.TabStop = False
        Me.grpOutVar.Text = "&Variables to Plot"
        '
        'rdbJALL
        '
        Me.rdbJALL.Checked = True
        Me.rdbJALL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbJALL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbJALL.Location = New System.Drawing.Point(92, 60)
        Me.rdbJALL.Name = "rdbJALL"
        Me.hpWindow.SetShowHelp(Me.rdbJALL, False)
        Me.rdbJALL.Size = New System.Drawing.Size(200, 24)
        Me.rdbJALL.TabIndex = 6
        Me.rdbJALL.TabStop = True
        Me.rdbJALL.Text = "All Variables"
        '
        'rdbJSUP
        '
        Me.rdbJSUP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbJSUP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbJSUP.Location = New System.Drawing.Point(92, 40)
        Me.rdbJSUP.Name = "rdbJSUP"
        Me.hpWindow.SetShowHelp(Me.rdbJSUP, False)
        Me.rdbJSUP.Size = New System.Drawing.Size(200, 24)
        Me.rdbJSUP.TabIndex = 5
        Me.rdbJSUP.Text = "Extra Variables"
        '
        'rdbJPAL
        '
        Me.rdbJPAL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbJPAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbJPAL.Location = New System.Drawing.Point(92, 20)
        Me.rdbJPAL.Name = "rdbJPAL"
        Me.hpWindow.SetShowHelp(Me.rdbJPAL, False)
        Me.rdbJPAL.Size = New System.Drawing.Size(200, 24)
        Me.rdbJPAL.TabIndex = 4
        Me.rdbJPAL.Text = "Main Variables"
        '
        'rdbJNONE
        '
        Me.rdbJNONE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbJNONE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbJNONE.Location = New System.Drawing.Point(8, 40)
        Me.rdbJNONE.Name = "rdbJNONE"
        Me.hpWindow.SetShowHelp(Me.rdbJNONE, False)
        Me.rdbJNONE.Size = New System.Drawing.Size(60, 24)
        Me.rdbJNONE.TabIndex = 7
        Me.rdbJNONE.Text = "Nothing"
        '
        'tbpReport
        '
        Me.tbpReport.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpTitle, Me.grpPrint})
        Me.tbpReport.Location = New System.Drawing.Point(4, 22)
        Me.tbpReport.Name = "tbpReport"
        Me.hpWindow.SetShowHelp(Me.tbpReport, False)
        Me.tbpReport.Size = New System.Drawing.Size(328, 250)
        Me.tbpReport.TabIndex = 1
        Me.tbpReport.Text = "Results"
        Me.tbpReport.Visible = False
        '
        'grpTitle
        '
        Me.grpTitle.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtTitle, Me.lblTitle, Me.lblWindow, Me.cboWindow})
        Me.grpTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTitle.Location = New System.Drawing.Point(16, 12)
        Me.grpTitle.Name = "grpTitle"
        Me.hpWindow.SetShowHelp(Me.grpTitle, False)
        Me.grpTitle.Size = New System.Drawing.Size(300, 76)
        Me.grpTitle.TabIndex = 35
        Me.grpTitle.TabStop = False
        Me.grpTitle.Text = "&Output"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(76, 20)
        Me.txtTitle.Name = "txtTitle"
        Me.hpWindow.SetShowHelp(Me.txtTitle, False)
        Me.txtTitle.Size = New System.Drawing.Size(212, 20)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle.Location = New System.Drawing.Point(12, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.hpWindow.SetShowHelp(Me.lblTitle, False)
        Me.lblTitle.Size = New System.Drawing.Size(48, 20)
        Me.lblTitle.TabIndex = 13
        Me.lblTitle.Text = "Title:"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWindow
        '
        Me.lblWindow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWindow.Location = New System.Drawing.Point(12, 44)
        Me.lblWindow.Name = "lblWindow"
        Me.hpWindow.SetShowHelp(Me.lblWindow, False)
        Me.lblWindow.Size = New System.Drawing.Size(64, 20)
        Me.lblWindow.TabIndex = 13
        Me.lblWindow.Text = "Window:"
        Me.lblWindow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboWindow
        '
        Me.cboWindow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindow.ItemHeight = 13
        Me.cboWindow.Location = New System.Drawing.Point(76, 44)
        Me.cboWindow.Name = "cboWindow"
        Me.hpWindow.SetShowHelp(Me.cboWindow, False)
        Me.cboWindow.Size = New System.Drawing.Size(216, 21)
        Me.cboWindow.TabIndex = 13
        '
        'grpPrint
        '
        Me.grpPrint.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkJSup, Me.chkJPal, Me.chkISup, Me.chkIPal, Me.chkVector})
        Me.grpPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPrint.Location = New System.Drawing.Point(16, 104)
        Me.grpPrint.Name = "grpPrint"
        Me.hpWindow.SetShowHelp(Me.grpPrint, False)
        Me.grpPrint.Size = New System.Drawing.Size(300, 132)
        Me.grpPrint.TabIndex = 1
        Me.grpPrint.TabStop = False
        Me.grpPrint.Text = "&Printing"
        '
        'chkJSup
        '
        Me.chkJSup.Checked = True
        Me.chkJSup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJSup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkJSup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJSup.Location = New System.Drawing.Point(16, 100)
        Me.chkJSup.Name = "chkJSup"
        Me.hpWindow.SetShowHelp(Me.chkJSup, False)
        Me.chkJSup.Size = New System.Drawing.Size(220, 20)
        Me.chkJSup.TabIndex = 5
        Me.chkJSup.Text = "Extra Variables"
        '
        'chkJPal
        '
        Me.chkJPal.Checked = True
        Me.chkJPal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJPal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkJPal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJPal.Location = New System.Drawing.Point(16, 80)
        Me.chkJPal.Name = "chkJPal"
        Me.hpWindow.SetShowHelp(Me.chkJPal, False)
        Me.chkJPal.Size = New System.Drawing.Size(220, 20)
        Me.chkJPal.TabIndex = 4
        Me.chkJPal.Text = "Main Variables"
        '
        'chkISup
        '
        Me.chkISup.Checked = True
        Me.chkISup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkISup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkISup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkISup.Location = New System.Drawing.Point(16, 60)
        Me.chkISup.Name = "chkISup"
        Me.hpWindow.SetShowHelp(Me.chkISup, False)
        Me.chkISup.Size = New System.Drawing.Size(220, 20)
        Me.chkISup.TabIndex = 3
        Me.chkISup.Text = "Extra Observations"
        '
        'chkIPal
        '
        Me.chkIPal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIPal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkIPal.Location = New System.Drawing.Point(16, 40)
        Me.chkIPal.Name = "chkIPal"
        Me.hpWindow.SetShowHelp(Me.chkIPal, False)
        Me.chkIPal.Size = New System.Drawing.Size(220, 20)
        Me.chkIPal.TabIndex = 2
        Me.chkIPal.Text = "Main Observations"
        '
        'chkVector
        '
        Me.chkVector.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVector.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkVector.Location = New System.Drawing.Point(16, 20)
        Me.chkVector.Name = "chkVector"
        Me.hpWindow.SetShowHelp(Me.chkVector, False)
        Me.chkVector.Size = New System.Drawing.Size(220, 20)
        Me.chkVector.TabIndex = 0
        Me.chkVector.Text = "Eigenvectors"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancel.Location = New System.Drawing.Point(272, 296)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Location = New System.Drawing.Point(188, 296)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'frmMultivariateAFC
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(358, 324)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdOK, Me.cmdCancel, Me.tabOptions})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.hpWindow.SetHelpKeyword(Me, "afc.htm")
        Me.hpWindow.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAFC"
        Me.hpWindow.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Correspondence Factorial Analysis"
        Me.tabOptions.ResumeLayout(False)
        Me.tbpGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpCount.ResumeLayout(False)
        Me.tbpChart.ResumeLayout(False)
        Me.grpOutObs.ResumeLayout(False)
        Me.grpOutVar.ResumeLayout(False)
        Me.tbpReport.ResumeLayout(False)
        Me.grpTitle.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
