Imports GaldaNex.RichText
Imports GaldaNex.Utility

Partial Public Class frmParamTTestPaired
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents cmdInsertVariable1 As System.Windows.Forms.Button
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents chkErrorBar As System.Windows.Forms.CheckBox
    Friend WithEvents grpPlotOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbData As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstVariable1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInsertVariable2 As System.Windows.Forms.Button
    Friend WithEvents lstVariable2 As System.Windows.Forms.ListBox
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
    Friend WithEvents lstFactor As System.Windows.Forms.ListBox
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cboSample1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSample2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
#End Region

End Class
