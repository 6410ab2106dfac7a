Option Strict Off
Option Explicit On

Partial Public Class frmSummaryCrossTabulation
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
	Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents chkChi2Count As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayCount As System.Windows.Forms.CheckBox
    Friend WithEvents chkChi2ExpectedCount As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayRowPercent As System.Windows.Forms.CheckBox
    Friend WithEvents chkChi2StandardizedResidual As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayColumnPercent As System.Windows.Forms.CheckBox
    Friend WithEvents tpbPlot As System.Windows.Forms.TabPage
    Friend WithEvents grpTest As System.Windows.Forms.GroupBox
    Friend WithEvents chkTestPearson As System.Windows.Forms.CheckBox
    Friend WithEvents chkTestLikelihoodRatio As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayTotalPercent As System.Windows.Forms.CheckBox
    Friend WithEvents rdbDataCount As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotNone As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotBar As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPlotLine As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDataRowPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDataColumnPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDataTotalPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDataExpectedCount As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDataStandarizedResidual As System.Windows.Forms.RadioButton
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpMisplacedData As System.Windows.Forms.GroupBox
    Friend WithEvents grpChartType As System.Windows.Forms.GroupBox
    Friend WithEvents chkIncludeMissingValue As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeErrorValue As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeEmptyGroup As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveCellContent As System.Windows.Forms.CheckBox
    Friend WithEvents grpChartData As System.Windows.Forms.GroupBox
#End Region
End Class
