Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win

Partial Public Class frmRegressionCurve
	Inherits System.Windows.Forms.Form
	
End Class
