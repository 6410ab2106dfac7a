Partial Public Class frmEmailMAPI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hosts the two MAPI ActiveX controls. Message creates one per call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
