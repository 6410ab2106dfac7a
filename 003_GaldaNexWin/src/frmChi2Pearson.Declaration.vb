Option Strict Off
Option Explicit On

Partial Public Class frmChi2Pearson
    Inherits System.Windows.Forms.Form
#Region "Designer Code"
#End Region


End Class
