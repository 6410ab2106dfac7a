Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinExplorerBar
Imports GaldaNex.Previewer
Imports GaldaNex.GraphEngine
Imports GaldaNex.ExcelParserEngine
Imports GaldaNex.ExcelParserEngine.CValue
Imports GaldaNex.ExcelParserEngine.CValue.EnumData
Imports Infragistics.Win
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing

Partial Public Class frmSummaryDesc
    Inherits Form
#Region "Windows Form Designer generated code "

#End Region
End Class
