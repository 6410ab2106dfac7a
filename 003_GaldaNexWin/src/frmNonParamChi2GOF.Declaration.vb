#Region " Imports "

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary

Imports System.Windows.Forms

Imports C1.C1Excel
Imports C1.Win.C1Chart

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.CalcEngine

Imports GaldaNex
Imports GaldaNex.Global
Imports GaldaNex.IOChi2GOF
Imports GaldaNex.DBase.clsRawData
Imports GaldaNex.DBase.clsSummarizedData

Imports Infragistics.Win.UltraWinExplorerBar

#End Region

Partial Public Class frmNonParamChi2GOF : Inherits System.Windows.Forms.Form

End Class
