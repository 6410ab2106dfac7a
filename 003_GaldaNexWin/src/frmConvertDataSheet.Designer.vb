Option Strict Off
Option Explicit On

Partial Class frmConvertDataSheet
	Inherits System.Windows.Forms.Form

	Private components As System.ComponentModel.IContainer
	Friend WithEvents vspOld As AxFPSpreadADO.AxfpSpread
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmConvertDataSheet))
		Me.vspOld = New AxFPSpreadADO.AxfpSpread
		CType(Me.vspOld, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' 
		'vspOld
		' 
		Me.vspOld.AccessibleDescription = resources.GetString("vspOld.AccessibleDescription")
		Me.vspOld.AccessibleName = resources.GetString("vspOld.AccessibleName")
		Me.vspOld.Anchor = CType(resources.GetObject("vspOld.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.vspOld.BackgroundImage = CType(resources.GetObject("vspOld.BackgroundImage"), System.Drawing.Image)
		Me.vspOld.DataSource = Nothing
		Me.vspOld.Dock = CType(resources.GetObject("vspOld.Dock"), System.Windows.Forms.DockStyle)
		Me.vspOld.ImeMode = CType(resources.GetObject("vspOld.ImeMode"), System.Windows.Forms.ImeMode)
		Me.vspOld.Location = CType(resources.GetObject("vspOld.Location"), System.Drawing.Point)
		Me.vspOld.Name = "vspOld"
		Me.vspOld.OcxState = CType(resources.GetObject("vspOld.OcxState"), System.Windows.Forms.AxHost.State)
		Me.vspOld.RightToLeft = CType(resources.GetObject("vspOld.RightToLeft"), Boolean)
		Me.vspOld.Size = CType(resources.GetObject("vspOld.Size"), System.Drawing.Size)
		Me.vspOld.TabIndex = CType(resources.GetObject("vspOld.TabIndex"), Integer)
		Me.vspOld.Visible = CType(resources.GetObject("vspOld.Visible"), Boolean)
		' 
		'frmConvertDataSheet
		' 
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.vspOld)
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
		Me.Name = "frmConvertDataSheet"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ShowInTaskbar = False
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		CType(Me.vspOld, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
