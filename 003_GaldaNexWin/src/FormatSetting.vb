' Pairs a text with a TriState value, both set in the constructor and changeable afterwards.
' Nothing in the class relates the two or checks either.
Imports Microsoft.VisualBasic.CompareMethod

Public Class FormatSetting

    Private m_Text As String
    Private m_Constant As TriState
    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property
    Public Property Constant() As TriState
        Get
            Return m_Constant
        End Get
        Set(ByVal Value As TriState)
            m_Constant = Value
        End Set
    End Property

    Public Sub New(ByVal vText As String, ByVal vConstant As TriState)
        m_Text = vText
        m_Constant = vConstant
    End Sub
End Class
