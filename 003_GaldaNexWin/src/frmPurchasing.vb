' A form with no behaviour beyond its designer setup except answering Help requests with the
' purchasing help topic.
#Region " Imports "
Imports System.Resources
#End Region

Public Class frmPurchasing
    Inherits System.Windows.Forms.Form

#Region " Declares "
    Private localres As New ResourceManager(GetType(frmPurchasing))
    Private m_HelpTopic As String = "purchasing.html"
#End Region

#Region " New "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region " Private Method "
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops it from bubbling up to a parent, so only this topic
        ' opens.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
#End Region

End Class
