#Region " Imports "

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
#End Region

Partial Public Class frmBookProperty
    Inherits System.Windows.Forms.Form

End Class
