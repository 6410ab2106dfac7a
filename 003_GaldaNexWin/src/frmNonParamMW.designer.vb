Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinExplorerBar
Partial Public Class frmNonParamMW
	Inherits System.Windows.Forms.Form
	Friend WithEvents lstVariable1 As System.Windows.Forms.ListBox
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents cmdInsertVariable2 As System.Windows.Forms.Button
	Friend WithEvents lstVariable2 As System.Windows.Forms.ListBox
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
    Friend WithEvents lstFactor As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
    Friend WithEvents cboSample1 As System.Windows.Forms.ComboBox
	Friend WithEvents cboSample2 As System.Windows.Forms.ComboBox
	Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents exbDataColumn As UltraExplorerBarContainerControl
    Friend WithEvents exbDataFactor As UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As UltraExplorerBarContainerControl
End Class
