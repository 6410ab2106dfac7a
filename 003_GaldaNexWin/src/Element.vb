' A plain record for one item: a name, a number starting at 0, a category and a nature, with the
' enum types from GaldaNex.STAT. Elements builds and stores these through its Add overloads. No
' property checks its value, and Number stays 0 unless set.
Imports GaldaNex.STAT


Public Class Element

    Private m_Name As String
    Private m_Number As Integer = 0
    Private m_Category As ElementCategory
    Private m_Nature As ElementNature

    Public Property Nature() As ElementNature
        Get
            Return m_Nature
        End Get
        Set(ByVal Value As ElementNature)
            m_Nature = Value
        End Set
    End Property

    Public Property Category() As ElementCategory
        Get
            Return m_Category
        End Get
        Set(ByVal Value As ElementCategory)
            m_Category = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
    Public Property Number() As Integer
        Get
            Return m_Number
        End Get
        Set(ByVal Value As Integer)
            m_Number = Value
        End Set
    End Property
End Class
