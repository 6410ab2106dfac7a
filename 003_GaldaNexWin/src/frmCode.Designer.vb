Partial Public Class frmCode
    Inherits System.Windows.Forms.Form


    Friend WithEvents cboVerticalAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents txtCat2NumBoolean As System.Windows.Forms.TextBox
    Friend WithEvents lstCat2NumBoolean As System.Windows.Forms.ListBox
    Friend WithEvents cmdCat2NumChangeBoolean As System.Windows.Forms.Button
    Friend WithEvents lstCat2NumFuzzy As System.Windows.Forms.ListBox
    Friend WithEvents txtCat2NumFuzzy As System.Windows.Forms.TextBox
    Friend WithEvents cmdCat2NumChangeFuzzy As System.Windows.Forms.Button
    Friend WithEvents cmdNum2CatChangeCutPoint As System.Windows.Forms.Button
    Friend WithEvents lstNum2CatCutPoint As System.Windows.Forms.ListBox
    Friend WithEvents cmdNum2CatAddCutPoint As System.Windows.Forms.Button
    Friend WithEvents txtNum2CatEqualCount As System.Windows.Forms.TextBox
    Friend WithEvents txtNum2CatEqualRange As System.Windows.Forms.TextBox
    Friend WithEvents tbpOld2NewValue As System.Windows.Forms.TabPage
    Friend WithEvents cboTargetName As System.Windows.Forms.ComboBox
    Friend WithEvents txtNum2CatCutPoint As System.Windows.Forms.TextBox
    Friend WithEvents cmdNum2CatRemoveCutPoint As System.Windows.Forms.Button
    Friend WithEvents cmdOld2NewChangeValue As System.Windows.Forms.Button
    Friend WithEvents cmdOld2NewRemoveValue As System.Windows.Forms.Button
    Friend WithEvents cmdOld2NewAddValue As System.Windows.Forms.Button
    Friend WithEvents lstOld2New As System.Windows.Forms.ListBox
    Friend WithEvents txtOld2NewNewValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOld2NewOldValueLower As System.Windows.Forms.TextBox
    Friend WithEvents txtOld2NewOldValueUpper As System.Windows.Forms.TextBox
    Friend WithEvents tbpNum2CatSingleValue As System.Windows.Forms.TabPage
    Friend WithEvents lblNum2CatSingleValue As System.Windows.Forms.Label
    Friend WithEvents cmdNum2CatRemoveSingleValue As System.Windows.Forms.Button
    Friend WithEvents cmdNum2CatChangeSingleValue As System.Windows.Forms.Button
    Friend WithEvents txtNum2CatSingleValue As System.Windows.Forms.TextBox
    Friend WithEvents lstNum2CatSingleValue As System.Windows.Forms.ListBox
    Friend WithEvents cmdNum2CatAddSingleValue As System.Windows.Forms.Button
    Friend WithEvents vsbNum2CatSingleValue As System.Windows.Forms.VScrollBar
    Friend WithEvents vsbOld2New As System.Windows.Forms.VScrollBar
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
End Class
