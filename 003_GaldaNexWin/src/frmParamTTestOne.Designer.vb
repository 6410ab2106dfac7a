Partial Class frmParamTTestOne
	Inherits System.Windows.Forms.Form

	Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpPlotOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkErrorBar As System.Windows.Forms.CheckBox
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents grpSelection As System.Windows.Forms.GroupBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl

End Class
