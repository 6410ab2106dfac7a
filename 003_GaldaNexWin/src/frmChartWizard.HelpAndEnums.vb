' Answers the form's help request with its own topic and declares private enumerations listing
' Y-value statistics and chart groups.
Imports GaldaNex.Data
Imports GaldaNex.Math
Imports GaldaNex.UI
Imports GaldaNex.Utility
Imports System.ComponentModel.Design
Imports FarPoint.Win.Spread
Imports C1.Win.C1Chart3D
Imports C1.Common.Enum
Imports C1.Win.C1Chart

Partial Public Class frmChartWizard
    Inherits System.Windows.Forms.Form

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Setting Handled keeps Windows Forms from running its default help handling as well as
        ' showing this topic.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Enum FunctionOfY
        count
        percent
        mean
        sum
        median
        minimum
        maximum
        stdev
        ssq
    End Enum
    Private Enum ChartGroup
        chtBar
        chtXY
        chtHILO
    End Enum
End Class
