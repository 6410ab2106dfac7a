Partial Class frmNonParamKW
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents cmdInsertResponse As System.Windows.Forms.Button
    Friend WithEvents grpFactor As System.Windows.Forms.GroupBox
    Friend WithEvents lstFactor As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertFactor As System.Windows.Forms.Button
    Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
    Friend WithEvents exbDataFactor As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbDataColumn As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl

#End Region

End Class
