Partial Class frmNonParamRhoS
	Inherits System.Windows.Forms.Form
	
End Class
