' Modal dialog that ends with an OK result either when the user confirms it directly or when a
' registration dialog it opens also returns OK. It can also open a purchasing web page and answers
' help requests with a fixed topic.
Imports System.Resources

Public Class frmEvaluate
    Inherits System.Windows.Forms.Form
    Private localres As New ResourceManager(GetType(frmEvaluate))
    ''' <summary>
    ''' Topic name handed to STAT.ShowHelpTopic whenever help is requested on this form.
    ''' </summary>
    Private m_HelpTopic As String = "purchasing.html"

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Confirming here gives the caller the same OK result as a successful registration.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim frmNew As New frmRegister
        ' Only an OK from frmRegister closes this form. Any other result disposes the registration
        ' dialog and leaves this form open.
        If frmNew.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            frmNew.Dispose()
        End If
    End Sub

    Private Sub frmEvaluate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    End Sub

    Private Sub cmdPurchasing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurchasing.Click
        OpenAddress("http://www.vendor.example/purchasing.htm")
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled keeps it from passing on to other handlers.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
