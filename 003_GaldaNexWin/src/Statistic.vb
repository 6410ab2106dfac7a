' Wraps one CommonStatistic value and derives facts from it. IsInteger is true for N, NERR, NMISS
' and NOBS, MRUStat is true for MEAN, N and STDDEV, and Text fetches display text from the class's
' resources.
Imports System
Imports System.Resources

Public Class Statistic
    Dim localres As New ResourceManager(GetType(Statistic))

    Dim m_Name As CommonStatistic

    Public ReadOnly Property IsInteger() As Boolean
        Get
            Return m_Name = CommonStatistic.N Or _
                   m_Name = CommonStatistic.NERR Or _
                   m_Name = CommonStatistic.NMISS Or _
                   m_Name = CommonStatistic.NOBS
        End Get
    End Property

    Public ReadOnly Property MRUStat() As Boolean
        Get
            Return m_Name = CommonStatistic.MEAN Or _
                   m_Name = CommonStatistic.N Or _
                   m_Name = CommonStatistic.STDDEV
        End Get
    End Property

    Public ReadOnly Property Text() As String
        Get
            ' The resource key is the enum member's name, so STDDEV looks up the string stored
            ' under "STDDEV"; renaming an enum member changes which resource is read.
            Return localres.GetString(m_Name.ToString)
        End Get
    End Property

    Public Property Name() As CommonStatistic
        Get
            Return m_Name
        End Get
        Set(ByVal Value As CommonStatistic)
            m_Name = Value
        End Set
    End Property

    Public Sub New(ByVal vName As CommonStatistic)
        m_Name = vName
    End Sub
End Class
