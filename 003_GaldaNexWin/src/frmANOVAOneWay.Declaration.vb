Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports GaldaNex.DB
Imports GaldaNex.Test
Imports GaldaNex.DataAdapters
Imports GaldaNex.IO
Imports GaldaNex.Utils
Imports GaldaNex.UI
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports GaldaNex
Imports Microsoft.Win32


Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region
End Class
