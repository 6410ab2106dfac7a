Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Partial Public Class frmNonParamWPair
    Inherits System.Windows.Forms.Form
#Region "Window Control Variables"
#End Region

End Class
