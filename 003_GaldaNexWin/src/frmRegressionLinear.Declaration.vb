#Region "Imports statements"

Imports Microsoft.Win32
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

#End Region

Partial Public Class frmRegressionLinear
    Inherits System.Windows.Forms.Form

#Region "Component Designer generated code"

#End Region

End Class
