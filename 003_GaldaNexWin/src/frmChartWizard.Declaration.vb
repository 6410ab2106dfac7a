#Region " Option Statements "
Option Strict On
Option Explicit On
#End Region

#Region " GaldaNex Class "
'*** Chart Wizard Class ***'
''' <summary>Chart Wizard to create charts in application</summary>
Partial Public Class frmChartWizard
    Inherits System.Windows.Forms.Form

#Region " Controls Declaration "
#Region " Chart Section Variables "
#End Region

#Region " New Section Variables "
#End Region
#End Region

End Class
#End Region
