Partial Public Class frmContingencyPearson
	Inherits System.Windows.Forms.Form
	Friend WithEvents grpSelection As System.Windows.Forms.GroupBox
	Friend WithEvents lstData As System.Windows.Forms.ListBox
	Friend WithEvents cmdInsertData As System.Windows.Forms.Button
	Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
	Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl

End Class
