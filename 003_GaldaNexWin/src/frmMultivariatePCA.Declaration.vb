Option Strict Off
Option Explicit On

Partial Public Class frmMultivariatePCA
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region

End Class
