''' <summary>
''' Holds one hypothesis for display: its kind, fixed at construction from STAT.Hypothesis, plus a
''' text, a message and an alternative-hypothesis setting that callers may change later. The three
''' constructors set the kind alone, the kind and text, or the kind, text and message. Fields not
''' passed stay Nothing, and Test keeps the enum's default value until it is set.
''' </summary>
Public Class Hypothesis

    Private m_Type As STAT.Hypothesis
    Private m_Text As String
    Private m_Message As String
    Private m_Test As STAT.AlternativeHypothesis

    Public Property Test() As STAT.AlternativeHypothesis
        Get
            Return m_Test
        End Get
        Set(ByVal Value As STAT.AlternativeHypothesis)
            m_Test = Value
        End Set
    End Property

    Public ReadOnly Property Type() As STAT.Hypothesis
        Get
            Return m_Type
        End Get
    End Property

    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return m_Message
        End Get
        Set(ByVal Value As String)
            m_Message = Value
        End Set
    End Property

    Public Sub New(ByVal Type As STAT.Hypothesis)
        m_Type = Type
        Exit Sub
    End Sub

    Public Sub New(ByVal Type As STAT.Hypothesis, ByVal Text As String)
        m_Type = Type
        m_Text = Text
        Exit Sub
    End Sub

    Public Sub New(ByVal Type As STAT.Hypothesis, ByVal Text As String, ByVal Message As String)

        m_Type = Type
        m_Text = Text
        m_Message = Message
        Exit Sub
    End Sub

End Class
