Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Public Class frmSummaryMean
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region

End Class
