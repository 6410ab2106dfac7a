Partial Public Class frmRegressionLinear
	Inherits System.Windows.Forms.Form

	#Region " Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegressionLinear))
		'
		'lblDigitsAfterDecimal
		'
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
		'grpDiagnostic
		'
		Me.grpDiagnostic.AccessibleDescription = resources.GetString("grpDiagnostic.AccessibleDescription")
		Me.grpDiagnostic.AccessibleName = resources.GetString("grpDiagnostic.AccessibleName")
		Me.grpDiagnostic.Anchor = CType(resources.GetObject("grpDiagnostic.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.grpDiagnostic.BackgroundImage = CType(resources.GetObject("grpDiagnostic.BackgroundImage"), System.Drawing.Image)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveResJack)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveCook)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveRes)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveLeverage)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveResStudent)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveFitSE)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveFitCI)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveFit)
		Me.grpDiagnostic.Controls.Add(Me.chkSaveDFFITS)
		Me.grpDiagnostic.Dock = CType(resources.GetObject("grpDiagnostic.Dock"), System.Windows.Forms.DockStyle)
		Me.grpDiagnostic.Enabled = CType(resources.GetObject("grpDiagnostic.Enabled"), Boolean)
		Me.grpDiagnostic.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpDiagnostic.Font = CType(resources.GetObject("grpDiagnostic.Font"), System.Drawing.Font)
		Me.grpDiagnostic.ImeMode = CType(resources.GetObject("grpDiagnostic.ImeMode"), System.Windows.Forms.ImeMode)
		Me.grpDiagnostic.Location = CType(resources.GetObject("grpDiagnostic.Location"), System.Drawing.Point)
		Me.grpDiagnostic.Name = "grpDiagnostic"
		Me.grpDiagnostic.RightToLeft = CType(resources.GetObject("grpDiagnostic.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.grpDiagnostic.Size = CType(resources.GetObject("grpDiagnostic.Size"), System.Drawing.Size)
		Me.grpDiagnostic.TabIndex = CType(resources.GetObject("grpDiagnostic.TabIndex"), Integer)
		Me.grpDiagnostic.TabStop = False
		Me.grpDiagnostic.Text = resources.GetString("grpDiagnostic.Text")
		Me.grpDiagnostic.Visible = CType(resources.GetObject("grpDiagnostic.Visible"), Boolean)
		'
		'chkSaveResJack
		'
		Me.chkSaveResJack.AccessibleDescription = resources.GetString("chkSaveResJack.AccessibleDescription")
		Me.chkSaveResJack.AccessibleName = resources.GetString("chkSaveResJack.AccessibleName")
		Me.chkSaveResJack.Anchor = CType(resources.GetObject("chkSaveResJack.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveResJack.Appearance = CType(resources.GetObject("chkSaveResJack.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveResJack.BackgroundImage = CType(resources.GetObject("chkSaveResJack.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveResJack.CheckAlign = CType(resources.GetObject("chkSaveResJack.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveResJack.Dock = CType(resources.GetObject("chkSaveResJack.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveResJack.Enabled = CType(resources.GetObject("chkSaveResJack.Enabled"), Boolean)
		Me.chkSaveResJack.FlatStyle = CType(resources.GetObject("chkSaveResJack.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveResJack.Font = CType(resources.GetObject("chkSaveResJack.Font"), System.Drawing.Font)
		Me.chkSaveResJack.Image = CType(resources.GetObject("chkSaveResJack.Image"), System.Drawing.Image)
		Me.chkSaveResJack.ImageAlign = CType(resources.GetObject("chkSaveResJack.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveResJack.ImageIndex = CType(resources.GetObject("chkSaveResJack.ImageIndex"), Integer)
		Me.chkSaveResJack.ImeMode = CType(resources.GetObject("chkSaveResJack.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveResJack.Location = CType(resources.GetObject("chkSaveResJack.Location"), System.Drawing.Point)
		Me.chkSaveResJack.Name = "chkSaveResJack"
		Me.chkSaveResJack.RightToLeft = CType(resources.GetObject("chkSaveResJack.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveResJack.Size = CType(resources.GetObject("chkSaveResJack.Size"), System.Drawing.Size)
		Me.chkSaveResJack.TabIndex = CType(resources.GetObject("chkSaveResJack.TabIndex"), Integer)
		Me.chkSaveResJack.Text = resources.GetString("chkSaveResJack.Text")
		Me.chkSaveResJack.TextAlign = CType(resources.GetObject("chkSaveResJack.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveResJack.Visible = CType(resources.GetObject("chkSaveResJack.Visible"), Boolean)
		'
		'chkSaveCook
		'
		Me.chkSaveCook.AccessibleDescription = resources.GetString("chkSaveCook.AccessibleDescription")
		Me.chkSaveCook.AccessibleName = resources.GetString("chkSaveCook.AccessibleName")
		Me.chkSaveCook.Anchor = CType(resources.GetObject("chkSaveCook.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveCook.Appearance = CType(resources.GetObject("chkSaveCook.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveCook.BackgroundImage = CType(resources.GetObject("chkSaveCook.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveCook.CheckAlign = CType(resources.GetObject("chkSaveCook.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveCook.Dock = CType(resources.GetObject("chkSaveCook.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveCook.Enabled = CType(resources.GetObject("chkSaveCook.Enabled"), Boolean)
		Me.chkSaveCook.FlatStyle = CType(resources.GetObject("chkSaveCook.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveCook.Font = CType(resources.GetObject("chkSaveCook.Font"), System.Drawing.Font)
		Me.chkSaveCook.Image = CType(resources.GetObject("chkSaveCook.Image"), System.Drawing.Image)
		Me.chkSaveCook.ImageAlign = CType(resources.GetObject("chkSaveCook.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveCook.ImageIndex = CType(resources.GetObject("chkSaveCook.ImageIndex"), Integer)
		Me.chkSaveCook.ImeMode = CType(resources.GetObject("chkSaveCook.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveCook.Location = CType(resources.GetObject("chkSaveCook.Location"), System.Drawing.Point)
		Me.chkSaveCook.Name = "chkSaveCook"
		Me.chkSaveCook.RightToLeft = CType(resources.GetObject("chkSaveCook.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveCook.Size = CType(resources.GetObject("chkSaveCook.Size"), System.Drawing.Size)
		Me.chkSaveCook.TabIndex = CType(resources.GetObject("chkSaveCook.TabIndex"), Integer)
		Me.chkSaveCook.Text = resources.GetString("chkSaveCook.Text")
		Me.chkSaveCook.TextAlign = CType(resources.GetObject("chkSaveCook.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveCook.Visible = CType(resources.GetObject("chkSaveCook.Visible"), Boolean)
		'
		'chkSaveRes
		'
		Me.chkSaveRes.AccessibleDescription = resources.GetString("chkSaveRes.AccessibleDescription")
		Me.chkSaveRes.AccessibleName = resources.GetString("chkSaveRes.AccessibleName")
		Me.chkSaveRes.Anchor = CType(resources.GetObject("chkSaveRes.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveRes.Appearance = CType(resources.GetObject("chkSaveRes.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveRes.BackgroundImage = CType(resources.GetObject("chkSaveRes.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveRes.CheckAlign = CType(resources.GetObject("chkSaveRes.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveRes.Dock = CType(resources.GetObject("chkSaveRes.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveRes.Enabled = CType(resources.GetObject("chkSaveRes.Enabled"), Boolean)
		Me.chkSaveRes.FlatStyle = CType(resources.GetObject("chkSaveRes.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveRes.Font = CType(resources.GetObject("chkSaveRes.Font"), System.Drawing.Font)
		Me.chkSaveRes.Image = CType(resources.GetObject("chkSaveRes.Image"), System.Drawing.Image)
		Me.chkSaveRes.ImageAlign = CType(resources.GetObject("chkSaveRes.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveRes.ImageIndex = CType(resources.GetObject("chkSaveRes.ImageIndex"), Integer)
		Me.chkSaveRes.ImeMode = CType(resources.GetObject("chkSaveRes.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveRes.Location = CType(resources.GetObject("chkSaveRes.Location"), System.Drawing.Point)
		Me.chkSaveRes.Name = "chkSaveRes"
		Me.chkSaveRes.RightToLeft = CType(resources.GetObject("chkSaveRes.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveRes.Size = CType(resources.GetObject("chkSaveRes.Size"), System.Drawing.Size)
		Me.chkSaveRes.TabIndex = CType(resources.GetObject("chkSaveRes.TabIndex"), Integer)
		Me.chkSaveRes.Text = resources.GetString("chkSaveRes.Text")
		Me.chkSaveRes.TextAlign = CType(resources.GetObject("chkSaveRes.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveRes.Visible = CType(resources.GetObject("chkSaveRes.Visible"), Boolean)
		'
		'chkSaveLeverage
		'
		Me.chkSaveLeverage.AccessibleDescription = resources.GetString("chkSaveLeverage.AccessibleDescription")
		Me.chkSaveLeverage.AccessibleName = resources.GetString("chkSaveLeverage.AccessibleName")
		Me.chkSaveLeverage.Anchor = CType(resources.GetObject("chkSaveLeverage.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveLeverage.Appearance = CType(resources.GetObject("chkSaveLeverage.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveLeverage.BackgroundImage = CType(resources.GetObject("chkSaveLeverage.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveLeverage.CheckAlign = CType(resources.GetObject("chkSaveLeverage.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveLeverage.Dock = CType(resources.GetObject("chkSaveLeverage.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveLeverage.Enabled = CType(resources.GetObject("chkSaveLeverage.Enabled"), Boolean)
		Me.chkSaveLeverage.FlatStyle = CType(resources.GetObject("chkSaveLeverage.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveLeverage.Font = CType(resources.GetObject("chkSaveLeverage.Font"), System.Drawing.Font)
		Me.chkSaveLeverage.Image = CType(resources.GetObject("chkSaveLeverage.Image"), System.Drawing.Image)
		Me.chkSaveLeverage.ImageAlign = CType(resources.GetObject("chkSaveLeverage.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveLeverage.ImageIndex = CType(resources.GetObject("chkSaveLeverage.ImageIndex"), Integer)
		Me.chkSaveLeverage.ImeMode = CType(resources.GetObject("chkSaveLeverage.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveLeverage.Location = CType(resources.GetObject("chkSaveLeverage.Location"), System.Drawing.Point)
		Me.chkSaveLeverage.Name = "chkSaveLeverage"
		Me.chkSaveLeverage.RightToLeft = CType(resources.GetObject("chkSaveLeverage.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveLeverage.Size = CType(resources.GetObject("chkSaveLeverage.Size"), System.Drawing.Size)
		Me.chkSaveLeverage.TabIndex = CType(resources.GetObject("chkSaveLeverage.TabIndex"), Integer)
		Me.chkSaveLeverage.Text = resources.GetString("chkSaveLeverage.Text")
		Me.chkSaveLeverage.TextAlign = CType(resources.GetObject("chkSaveLeverage.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveLeverage.Visible = CType(resources.GetObject("chkSaveLeverage.Visible"), Boolean)
		'
		'chkSaveResStudent
		'
		Me.chkSaveResStudent.AccessibleDescription = resources.GetString("chkSaveResStudent.AccessibleDescription")
		Me.chkSaveResStudent.AccessibleName = resources.GetString("chkSaveResStudent.AccessibleName")
		Me.chkSaveResStudent.Anchor = CType(resources.GetObject("chkSaveResStudent.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveResStudent.Appearance = CType(resources.GetObject("chkSaveResStudent.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveResStudent.BackgroundImage = CType(resources.GetObject("chkSaveResStudent.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveResStudent.CheckAlign = CType(resources.GetObject("chkSaveResStudent.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveResStudent.Dock = CType(resources.GetObject("chkSaveResStudent.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveResStudent.Enabled = CType(resources.GetObject("chkSaveResStudent.Enabled"), Boolean)
		Me.chkSaveResStudent.FlatStyle = CType(resources.GetObject("chkSaveResStudent.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveResStudent.Font = CType(resources.GetObject("chkSaveResStudent.Font"), System.Drawing.Font)
		Me.chkSaveResStudent.Image = CType(resources.GetObject("chkSaveResStudent.Image"), System.Drawing.Image)
		Me.chkSaveResStudent.ImageAlign = CType(resources.GetObject("chkSaveResStudent.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveResStudent.ImageIndex = CType(resources.GetObject("chkSaveResStudent.ImageIndex"), Integer)
		Me.chkSaveResStudent.ImeMode = CType(resources.GetObject("chkSaveResStudent.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveResStudent.Location = CType(resources.GetObject("chkSaveResStudent.Location"), System.Drawing.Point)
		Me.chkSaveResStudent.Name = "chkSaveResStudent"
		Me.chkSaveResStudent.RightToLeft = CType(resources.GetObject("chkSaveResStudent.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveResStudent.Size = CType(resources.GetObject("chkSaveResStudent.Size"), System.Drawing.Size)
		Me.chkSaveResStudent.TabIndex = CType(resources.GetObject("chkSaveResStudent.TabIndex"), Integer)
		Me.chkSaveResStudent.Text = resources.GetString("chkSaveResStudent.Text")
		Me.chkSaveResStudent.TextAlign = CType(resources.GetObject("chkSaveResStudent.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveResStudent.Visible = CType(resources.GetObject("chkSaveResStudent.Visible"), Boolean)
		'
		'chkSaveFitSE
		'
		Me.chkSaveFitSE.AccessibleDescription = resources.GetString("chkSaveFitSE.AccessibleDescription")
		Me.chkSaveFitSE.AccessibleName = resources.GetString("chkSaveFitSE.AccessibleName")
		Me.chkSaveFitSE.Anchor = CType(resources.GetObject("chkSaveFitSE.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveFitSE.Appearance = CType(resources.GetObject("chkSaveFitSE.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveFitSE.BackgroundImage = CType(resources.GetObject("chkSaveFitSE.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveFitSE.CheckAlign = CType(resources.GetObject("chkSaveFitSE.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFitSE.Dock = CType(resources.GetObject("chkSaveFitSE.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveFitSE.Enabled = CType(resources.GetObject("chkSaveFitSE.Enabled"), Boolean)
		Me.chkSaveFitSE.FlatStyle = CType(resources.GetObject("chkSaveFitSE.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveFitSE.Font = CType(resources.GetObject("chkSaveFitSE.Font"), System.Drawing.Font)
		Me.chkSaveFitSE.Image = CType(resources.GetObject("chkSaveFitSE.Image"), System.Drawing.Image)
		Me.chkSaveFitSE.ImageAlign = CType(resources.GetObject("chkSaveFitSE.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFitSE.ImageIndex = CType(resources.GetObject("chkSaveFitSE.ImageIndex"), Integer)
		Me.chkSaveFitSE.ImeMode = CType(resources.GetObject("chkSaveFitSE.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveFitSE.Location = CType(resources.GetObject("chkSaveFitSE.Location"), System.Drawing.Point)
		Me.chkSaveFitSE.Name = "chkSaveFitSE"
		Me.chkSaveFitSE.RightToLeft = CType(resources.GetObject("chkSaveFitSE.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveFitSE.Size = CType(resources.GetObject("chkSaveFitSE.Size"), System.Drawing.Size)
		Me.chkSaveFitSE.TabIndex = CType(resources.GetObject("chkSaveFitSE.TabIndex"), Integer)
		Me.chkSaveFitSE.Text = resources.GetString("chkSaveFitSE.Text")
		Me.chkSaveFitSE.TextAlign = CType(resources.GetObject("chkSaveFitSE.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFitSE.Visible = CType(resources.GetObject("chkSaveFitSE.Visible"), Boolean)
		'
		'chkSaveFitCI
		'
		Me.chkSaveFitCI.AccessibleDescription = resources.GetString("chkSaveFitCI.AccessibleDescription")
		Me.chkSaveFitCI.AccessibleName = resources.GetString("chkSaveFitCI.AccessibleName")
		Me.chkSaveFitCI.Anchor = CType(resources.GetObject("chkSaveFitCI.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveFitCI.Appearance = CType(resources.GetObject("chkSaveFitCI.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveFitCI.BackgroundImage = CType(resources.GetObject("chkSaveFitCI.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveFitCI.CheckAlign = CType(resources.GetObject("chkSaveFitCI.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFitCI.Dock = CType(resources.GetObject("chkSaveFitCI.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveFitCI.Enabled = CType(resources.GetObject("chkSaveFitCI.Enabled"), Boolean)
		Me.chkSaveFitCI.FlatStyle = CType(resources.GetObject("chkSaveFitCI.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveFitCI.Font = CType(resources.GetObject("chkSaveFitCI.Font"), System.Drawing.Font)
		Me.chkSaveFitCI.Image = CType(resources.GetObject("chkSaveFitCI.Image"), System.Drawing.Image)
		Me.chkSaveFitCI.ImageAlign = CType(resources.GetObject("chkSaveFitCI.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFitCI.ImageIndex = CType(resources.GetObject("chkSaveFitCI.ImageIndex"), Integer)
		Me.chkSaveFitCI.ImeMode = CType(resources.GetObject("chkSaveFitCI.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveFitCI.Location = CType(resources.GetObject("chkSaveFitCI.Location"), System.Drawing.Point)
		Me.chkSaveFitCI.Name = "chkSaveFitCI"
		Me.chkSaveFitCI.RightToLeft = CType(resources.GetObject("chkSaveFitCI.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveFitCI.Size = CType(resources.GetObject("chkSaveFitCI.Size"), System.Drawing.Size)
		Me.chkSaveFitCI.TabIndex = CType(resources.GetObject("chkSaveFitCI.TabIndex"), Integer)
		Me.chkSaveFitCI.Text = resources.GetString("chkSaveFitCI.Text")
		Me.chkSaveFitCI.TextAlign = CType(resources.GetObject("chkSaveFitCI.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFitCI.Visible = CType(resources.GetObject("chkSaveFitCI.Visible"), Boolean)
		'
		'chkSaveFit
		'
		Me.chkSaveFit.AccessibleDescription = resources.GetString("chkSaveFit.AccessibleDescription")
		Me.chkSaveFit.AccessibleName = resources.GetString("chkSaveFit.AccessibleName")
		Me.chkSaveFit.Anchor = CType(resources.GetObject("chkSaveFit.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveFit.Appearance = CType(resources.GetObject("chkSaveFit.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveFit.BackgroundImage = CType(resources.GetObject("chkSaveFit.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveFit.CheckAlign = CType(resources.GetObject("chkSaveFit.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFit.Dock = CType(resources.GetObject("chkSaveFit.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveFit.Enabled = CType(resources.GetObject("chkSaveFit.Enabled"), Boolean)
		Me.chkSaveFit.FlatStyle = CType(resources.GetObject("chkSaveFit.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveFit.Font = CType(resources.GetObject("chkSaveFit.Font"), System.Drawing.Font)
		Me.chkSaveFit.Image = CType(resources.GetObject("chkSaveFit.Image"), System.Drawing.Image)
		Me.chkSaveFit.ImageAlign = CType(resources.GetObject("chkSaveFit.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFit.ImageIndex = CType(resources.GetObject("chkSaveFit.ImageIndex"), Integer)
		Me.chkSaveFit.ImeMode = CType(resources.GetObject("chkSaveFit.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveFit.Location = CType(resources.GetObject("chkSaveFit.Location"), System.Drawing.Point)
		Me.chkSaveFit.Name = "chkSaveFit"
		Me.chkSaveFit.RightToLeft = CType(resources.GetObject("chkSaveFit.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveFit.Size = CType(resources.GetObject("chkSaveFit.Size"), System.Drawing.Size)
		Me.chkSaveFit.TabIndex = CType(resources.GetObject("chkSaveFit.TabIndex"), Integer)
		Me.chkSaveFit.Text = resources.GetString("chkSaveFit.Text")
		Me.chkSaveFit.TextAlign = CType(resources.GetObject("chkSaveFit.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveFit.Visible = CType(resources.GetObject("chkSaveFit.Visible"), Boolean)
		'
		'chkSaveDFFITS
		'
		Me.chkSaveDFFITS.AccessibleDescription = resources.GetString("chkSaveDFFITS.AccessibleDescription")
		Me.chkSaveDFFITS.AccessibleName = resources.GetString("chkSaveDFFITS.AccessibleName")
		Me.chkSaveDFFITS.Anchor = CType(resources.GetObject("chkSaveDFFITS.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkSaveDFFITS.Appearance = CType(resources.GetObject("chkSaveDFFITS.Appearance"), System.Windows.Forms.Appearance)
		Me.chkSaveDFFITS.BackgroundImage = CType(resources.GetObject("chkSaveDFFITS.BackgroundImage"), System.Drawing.Image)
		Me.chkSaveDFFITS.CheckAlign = CType(resources.GetObject("chkSaveDFFITS.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveDFFITS.Dock = CType(resources.GetObject("chkSaveDFFITS.Dock"), System.Windows.Forms.DockStyle)
		Me.chkSaveDFFITS.Enabled = CType(resources.GetObject("chkSaveDFFITS.Enabled"), Boolean)
		Me.chkSaveDFFITS.FlatStyle = CType(resources.GetObject("chkSaveDFFITS.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkSaveDFFITS.Font = CType(resources.GetObject("chkSaveDFFITS.Font"), System.Drawing.Font)
		Me.chkSaveDFFITS.Image = CType(resources.GetObject("chkSaveDFFITS.Image"), System.Drawing.Image)
		Me.chkSaveDFFITS.ImageAlign = CType(resources.GetObject("chkSaveDFFITS.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveDFFITS.ImageIndex = CType(resources.GetObject("chkSaveDFFITS.ImageIndex"), Integer)
		Me.chkSaveDFFITS.ImeMode = CType(resources.GetObject("chkSaveDFFITS.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkSaveDFFITS.Location = CType(resources.GetObject("chkSaveDFFITS.Location"), System.Drawing.Point)
		Me.chkSaveDFFITS.Name = "chkSaveDFFITS"
		Me.chkSaveDFFITS.RightToLeft = CType(resources.GetObject("chkSaveDFFITS.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkSaveDFFITS.Size = CType(resources.GetObject("chkSaveDFFITS.Size"), System.Drawing.Size)
		Me.chkSaveDFFITS.TabIndex = CType(resources.GetObject("chkSaveDFFITS.TabIndex"), Integer)
		Me.chkSaveDFFITS.Text = resources.GetString("chkSaveDFFITS.Text")
		Me.chkSaveDFFITS.TextAlign = CType(resources.GetObject("chkSaveDFFITS.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkSaveDFFITS.Visible = CType(resources.GetObject("chkSaveDFFITS.Visible"), Boolean)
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
		Me.tabOptions.Controls.Add(Me.tbpStatistics)
		Me.tabOptions.Controls.Add(Me.tbpOptions)
		Me.tabOptions.Controls.Add(Me.tbpOptimization)
		Me.tabOptions.Controls.Add(Me.tbpStorage)
		Me.tabOptions.Controls.Add(Me.tpbPlot)
		Me.tabOptions.Controls.Add(Me.tbpHypothesis)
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
		Me.tbpData.Controls.Add(Me.grpResponse)
		Me.tbpData.Controls.Add(Me.grpPredictor)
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
		'grpResponse
		'
		Me.grpResponse.AccessibleDescription = resources.GetString("grpResponse.AccessibleDescription")
		Me.grpResponse.AccessibleName = resources.GetString("grpResponse.AccessibleName")
		Me.grpResponse.Anchor = CType(resources.GetObject("grpResponse.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.grpResponse.BackgroundImage = CType(resources.GetObject("grpResponse.BackgroundImage"), System.Drawing.Image)
		Me.grpResponse.Controls.Add(Me.lstDependent)
		Me.grpResponse.Controls.Add(Me.cmdInsertDependent)
		Me.grpResponse.Dock = CType(resources.GetObject("grpResponse.Dock"), System.Windows.Forms.DockStyle)
		Me.grpResponse.Enabled = CType(resources.GetObject("grpResponse.Enabled"), Boolean)
		Me.grpResponse.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpResponse.Font = CType(resources.GetObject("grpResponse.Font"), System.Drawing.Font)
		Me.grpResponse.ImeMode = CType(resources.GetObject("grpResponse.ImeMode"), System.Windows.Forms.ImeMode)
		Me.grpResponse.Location = CType(resources.GetObject("grpResponse.Location"), System.Drawing.Point)
		Me.grpResponse.Name = "grpResponse"
		Me.grpResponse.RightToLeft = CType(resources.GetObject("grpResponse.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.grpResponse.Size = CType(resources.GetObject("grpResponse.Size"), System.Drawing.Size)
		Me.grpResponse.TabIndex = CType(resources.GetObject("grpResponse.TabIndex"), Integer)
		Me.grpResponse.TabStop = False
		Me.grpResponse.Text = resources.GetString("grpResponse.Text")
		Me.grpResponse.Visible = CType(resources.GetObject("grpResponse.Visible"), Boolean)
		'
		'lstDependent
		'
		Me.lstDependent.AccessibleDescription = resources.GetString("lstDependent.AccessibleDescription")
		Me.lstDependent.AccessibleName = resources.GetString("lstDependent.AccessibleName")
		Me.lstDependent.AllowDrop = True
		Me.lstDependent.Anchor = CType(resources.GetObject("lstDependent.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lstDependent.BackgroundImage = CType(resources.GetObject("lstDependent.BackgroundImage"), System.Drawing.Image)
		Me.lstDependent.ColumnWidth = CType(resources.GetObject("lstDependent.ColumnWidth"), Integer)
	End Sub

	#End Region
End Class
