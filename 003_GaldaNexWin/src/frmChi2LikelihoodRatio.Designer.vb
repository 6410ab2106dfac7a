Partial Class frmChi2LikelihoodRatio
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkCountObserved As System.Windows.Forms.CheckBox
    Friend WithEvents chkCountExpected As System.Windows.Forms.CheckBox

    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
End Class
