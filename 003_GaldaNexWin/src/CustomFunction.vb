Imports FarPoint.CalcEngine

Public Class CustomFunction

    ''' <summary>
    ''' Spreadsheet formula named CV. MinArgs and MaxArgs are both 1, so the calc engine passes
    ''' exactly one argument.
    ''' </summary>
    Public Class CV
        Inherits FunctionInfo

        Public Overrides Function Evaluate(ByVal args() As Object) As Object
            Dim value As Double = CalcConvert.ToDouble(args(0))
        End Function

        ''' <summary>
        ''' Together with MinArgs, this lets Evaluate read args(0) without checking the array
        ''' length.
        ''' </summary>
        Public Overrides ReadOnly Property MaxArgs() As Integer
            Get
                Return 1
            End Get
        End Property

        Public Overrides ReadOnly Property MinArgs() As Integer
            Get
                Return 1
            End Get
        End Property

        Public Overrides ReadOnly Property Name() As String
            Get
                Return "CV"
            End Get
        End Property
    End Class

End Class
