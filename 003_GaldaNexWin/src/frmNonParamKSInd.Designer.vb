Option Strict Off
Option Explicit On

Partial Public Class frmNonParamKSInd
	Inherits System.Windows.Forms.Form
	Friend WithEvents lstFactor As System.Windows.Forms.ListBox
	Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
	Friend WithEvents cboSample1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSample2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSample1 As System.Windows.Forms.Label
    Friend WithEvents lblSample2 As System.Windows.Forms.Label
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
	Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
End Class
