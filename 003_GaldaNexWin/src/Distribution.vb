' Describes a probability distribution for display: a localized name and up to three labelled
' parameters, some with default values. The constructor and the Name setter both call
' UpdateSettings. It rebuilds the parameter arrays, looks up text in this type's resources, and
' fills the count, labels and defaults for the chosen distribution. Changing Name therefore
' discards any ParamValue entries set before. Callers read ParamCount to know how many of the
' three slots apply.
Imports GaldaNex.STAT
Imports System
Imports System.Resources

Public Class Distribution

    ''' <summary>
    ''' Display text uses the enum member's name as its resource key, and parameter labels use keys
    ''' that begin with an underscore.
    ''' </summary>
    Private localres As New ResourceManager(GetType(Distribution))

    Private m_Name As DistributionFunction
    ''' <summary>
    ''' Always three slots after UpdateSettings; only the first ParamCount are meaningful, and slots
    ''' given no default stay Nothing.
    ''' </summary>
    Private m_ParamValue As Object()
    Private m_ParamText As String()
    Private m_ParamCount As Integer
    Private m_Text As String

    Public ReadOnly Property Text() As String
        Get
            Return m_Text
        End Get
    End Property

    Public ReadOnly Property ParamCount() As Integer
        Get
            Return m_ParamCount
        End Get
    End Property

    ''' <summary>
    ''' A slot holding Nothing is returned as an empty string, so a parameter with no default shows
    ''' blank. Index must be 0 to 2 or the array access throws, and the setter does not check it
    ''' against ParamCount.
    ''' </summary>
    Default Public Property ParamValue(ByVal Index As Integer) As Object
        Get
            If m_ParamValue(Index) Is Nothing Then
                Return ""
            Else
                Return m_ParamValue(Index)
            End If
        End Get
        Set(ByVal Value As Object)
            m_ParamValue(Index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Unused slots, at or beyond ParamCount, return Nothing.
    ''' </summary>
    Public ReadOnly Property ParamText(ByVal Index As Integer) As String
        Get
            Return m_ParamText(Index)
        End Get
    End Property

    Public Property Name() As DistributionFunction
        Get
            Return m_Name
        End Get
        Set(ByVal Value As DistributionFunction)
            ' Setting Name resets all parameter values to the distribution's defaults, even when
            ' the same value is assigned again.
            m_Name = Value
            UpdateSettings()
        End Set
    End Property

    Public Sub New(ByVal vName As DistributionFunction)
        m_Name = vName
        UpdateSettings()
        Exit Sub
    End Sub

    Private Function UpdateSettings() As Boolean
        ' New String(2) gives three slots, indices 0 to 2, which is enough for HyperGeometric, the
        ' largest case.
        m_ParamText = New String(2) {}
        m_ParamValue = New Object(2) {}
        Try
            'Set text
            m_Text = localres.GetString(m_Name.ToString)
            ' Only Exponential, LogNormal, NegativeBinomial and Normal get default values. The
            ' other distributions leave their values Nothing, which ParamValue shows as empty.
            Select Case m_Name
                Case DistributionFunction.Beta
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_alpha")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_beta")
                Case DistributionFunction.Binomial
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_trial")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_success.prob")
                Case DistributionFunction.ChiSquare
                    'Set Parameter_1
                    m_ParamCount = 1
                    m_ParamText(0) = localres.GetString("_df")
                Case DistributionFunction.Exponential
                    'Set Parameter_1
                    m_ParamCount = 1
                    m_ParamText(0) = localres.GetString("_lamda")
                    ' The single parameter defaults to 1.
                    m_ParamValue(0) = 1
                Case DistributionFunction.Gamma
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_alpha")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_beta")
                Case DistributionFunction.Geometric
                    'Set Parameter_1
                    m_ParamCount = 1
                    m_ParamText(0) = localres.GetString("_success.prob")
                Case DistributionFunction.HyperGeometric
                    'Set Parameter_1
                    m_ParamCount = 3
                    m_ParamText(0) = localres.GetString("_size.sample")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_success.pop")
                    'Set Parameter_3
                    m_ParamText(2) = localres.GetString("_size.pop")
                Case DistributionFunction.LogNormal
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_mean")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_stddev")
                    ' Mean defaults to 0 and standard deviation to 1, the same defaults as Normal
                    ' below.
                    m_ParamValue(0) = 0
                    m_ParamValue(1) = 1
                Case DistributionFunction.NegativeBinomial
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_trial")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_success.prob")
                    ' Defaults are 20 for the trial count and 0.2 for the success probability.
                    m_ParamValue(0) = 20
                    m_ParamValue(1) = 0.2
                Case DistributionFunction.Normal
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_mean")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_stddev")
                    m_ParamValue(0) = 0
                    m_ParamValue(1) = 1
                Case DistributionFunction.Poisson
                    'Set Parameter_1
                    m_ParamCount = 1
                    m_ParamText(0) = localres.GetString("_mean")
                Case DistributionFunction.t
                    'Set Parameter_1
                    m_ParamCount = 2
                    ' The second slot carries a tails label next to the degrees of freedom.
                    m_ParamText(0) = localres.GetString("_df")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_tails")
                Case DistributionFunction.Weibull
                    'Set Parameter_1
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_alpha")
                    'Set Parameter_2
                    m_ParamText(1) = localres.GetString("_beta")
                Case DistributionFunction.F
                    ' Two degree-of-freedom parameters with no defaults.
                    m_ParamCount = 2
                    m_ParamText(0) = localres.GetString("_df1")
                    m_ParamText(1) = localres.GetString("_df2")

            End Select
        Catch Ex As Exception

        End Try
        ' Returns Nothing, which as Boolean is False; the constructor and the Name setter ignore
        ' the result.
        Return Nothing
    End Function
End Class
