Partial Public Class frmMultivariateMCA

  Inherits System.Windows.Forms.Form

#Region "variable Declarations"

#Region " Windows Form Designer generated code "

#End Region

#End Region

End Class
