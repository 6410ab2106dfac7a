Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Partial Public Class frmRecode
	Inherits System.Windows.Forms.Form

    Friend WithEvents lstOld2New As System.Windows.Forms.ListBox
    Friend WithEvents txtOld2NewNewValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOld2NewOldValueLower As System.Windows.Forms.TextBox
    Friend WithEvents txtOld2NewOldValueUpper As System.Windows.Forms.TextBox
    Friend WithEvents lblNum2CatSingleValue As System.Windows.Forms.Label
    Friend WithEvents vsbOld2New As System.Windows.Forms.VScrollBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbRecode As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents lblNumberOfBins As System.Windows.Forms.Label
    Friend WithEvents txtNum2CatNumberOfBins As System.Windows.Forms.TextBox
    Friend WithEvents cmdNum2CatRemoveUniqueValues As System.Windows.Forms.Button
    Friend WithEvents cmdNum2CatChangeUniqueValues As System.Windows.Forms.Button
    Friend WithEvents txtNum2CatUniqueValues As System.Windows.Forms.TextBox
    Friend WithEvents lstNum2CatUniqueValues As System.Windows.Forms.ListBox
    Friend WithEvents cmdNum2CatAddUniqueValues As System.Windows.Forms.Button
    Friend WithEvents vsbNum2CatUniqueValues As System.Windows.Forms.VScrollBar
    Friend WithEvents tbpNum2CatBinning As System.Windows.Forms.TabPage
    Friend WithEvents tbpNum2CatUniqueValues As System.Windows.Forms.TabPage
    Friend WithEvents rdbNum2CatEqualOnCount As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNum2CatEqualOnRange As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNum2CatAutomatic As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNum2CatManual As System.Windows.Forms.RadioButton
    Friend WithEvents lblCat2NumChangeBoolean As System.Windows.Forms.Label
    Friend WithEvents lblCat2NumChangeFuzzy As System.Windows.Forms.Label
    Friend WithEvents lblNum2CatEqualOn As System.Windows.Forms.Label
    Friend WithEvents lblNum2Cat As System.Windows.Forms.Label
    Friend WithEvents lblOld2NewNewValue As System.Windows.Forms.Label
    Friend WithEvents lblOld2NewOldValue As System.Windows.Forms.Label
    Friend WithEvents tbpCat2NumIndex As System.Windows.Forms.TabPage
    Friend WithEvents lblCat2NumChangeIndex As System.Windows.Forms.Label
    Friend WithEvents lstCat2NumIndex As System.Windows.Forms.ListBox
    Friend WithEvents txtCat2NumIndex As System.Windows.Forms.TextBox
    Friend WithEvents cmdCat2NumChangeIndex As System.Windows.Forms.Button
    Friend WithEvents vsbdCat2NumIndex As System.Windows.Forms.VScrollBar
End Class
