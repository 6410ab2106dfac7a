#If Not CYBERLANG Then

Imports GaldaNex.IO
Imports GaldaNex.Common
Imports GaldaNex.Backend
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports GaldaNex.TextBackend.Local
Imports GaldaNex.DBLayer
Imports GaldaNex.Localization
Imports GaldaNex.CodeInterpretation
Imports GaldaNex.SpreadFormat

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' WithEvents lets methods attach to these controls with a Handles clause. Assigning a new
    ''' control to a field moves those handlers to it and detaches them from the old one.
    ''' </summary>
    Friend WithEvents lblMaxMRUItems As System.Windows.Forms.Label
    Friend WithEvents lblVSTStart As System.Windows.Forms.Label
    Friend WithEvents lblToolbarViewStyle As System.Windows.Forms.Label
    Friend WithEvents lblShow2 As System.Windows.Forms.Label
    Friend WithEvents tbpChart As System.Windows.Forms.TabPage
    Friend WithEvents grpChartTip As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The tooltip name and value options are separate check boxes, so either, both or neither
    ''' can be set.
    ''' </summary>
    Friend WithEvents chkChartTipName As System.Windows.Forms.CheckBox
    Friend WithEvents chkChartTipValue As System.Windows.Forms.CheckBox
    Friend WithEvents chkChartMousePointerCross As System.Windows.Forms.CheckBox
#End Region

End Class

#End If
