#Region "Imports"
Imports System.EventArgs
Imports System.ComponentModel
Imports System.Windows.Forms.DockStyle
Imports System.Windows.Forms.FormWindowState
Imports OfficeSoft.MenuToolBar
Imports GaldaNex.OperationCode
Imports GaldaNex.ReportCode
Imports GaldaNex.GraphCode
Imports GaldaNex.Common
#End Region

Partial Public Class frmChi2Bowker
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
