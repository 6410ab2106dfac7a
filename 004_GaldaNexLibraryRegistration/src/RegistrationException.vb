''' <summary>
''' Raised by License when a licence or a key is refused. Message is written to the program's log,
''' Comment is what the user is told.
''' </summary>
Public Class RegistrationException
    Inherits Exception

    Private ReadOnly m_Comment As String

    Public Sub New(ByVal message As String, ByVal comment As String)
        MyBase.New(message)
        m_Comment = comment
    End Sub

    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

End Class
