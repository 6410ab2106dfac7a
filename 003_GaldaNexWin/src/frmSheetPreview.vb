Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Public Class frmSheetPreview

#Region " Help "
    Private localres As New Resources.ResourceManager(GetType(frmSheetPreview))
    ''' <summary>
    ''' Page passed on every help request from this form; nothing here changes it, so every request
    ''' opens this same page.
    ''' </summary>
    Private m_HelpTopic As String = "index.html"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Mark the event as handled, so the default Help popup window won't be shown
        hlpevent.Handled = True

        ' Invoke the help window
        Call STAT.ShowHelpTopic(Me, m_HelpTopic)

    End Sub
#End Region

End Class
