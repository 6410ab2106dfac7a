#Region "Imports"

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Data.SqlClient
Imports RTEAx2000
Imports C1.Win.C1Chart3D
Imports C1.Win.C1Chart
Imports System

#End Region

Partial Public Class frmNonParamKSOne
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

#Region "Windows Form Controls  "

#End Region

#End Region

End Class
