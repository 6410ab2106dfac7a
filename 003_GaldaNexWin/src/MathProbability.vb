' Approximates Student t and standard normal probabilities with closed-form formulas rather than
' numeric integration. tCDF turns a t statistic and degrees of freedom into a tail probability
' rounded to four decimals. tInverse gets a critical t value from the normal quantile that
' ZInverse returns. ZInverse folds the probability into the lower half and calls ZProba, a
' rational approximation of the inverse normal.
Imports System
Imports GaldaNex.STAT

Public Class MathProbability

    ''' <summary>
    ''' Returns P(|T| &gt;t)
    ''' </summary>
    ''' <param name="t"></param>
    ''' <param name="df"></param>
    ''' <param name="Tails"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function tCDF(ByVal t As Double, ByVal df As Double, Optional ByVal Tails As Tails = Tails.TwoTailed) As Double
        Dim a As Double
        Dim b As Double
        Dim s As Double
        Dim n0 As Double
        Dim m0 As Double
        Dim r As Double
        Dim z As Double
        Dim u As Double
        Dim v As Double
        Dim y As Double
        z = 1
        s = 1
        ' Works on t squared, so a negative t gives the same result as its absolute value.
        t = t ^ 2
        If t = 0 Then Return If(Tails = Tails.TwoTailed, 1.0, 0.5)
        ' For t squared below 1 the degrees of freedom move to n0 and the ratio is inverted, which
        ' keeps r at 1 or more for the cube roots below.
        If t < 1 Then
            'To avoid Math Overflow
            n0 = df : m0 = s : r = 1 / t
        Else
            n0 = s : m0 = df : r = t
        End If
        a = (0.2222222222222222 / n0)
        b = (0.2222222222222222 / m0)
        y = Math.Abs((1 - b) * Math.Pow(r, 0.3333333333333333) - 1 + a) / Math.Sqrt(b * Math.Pow(r, 0.6666666666666666) + a)
        If m0 < 4.0 Then y *= 1 + 0.08 * Math.Pow(y, 4) / Math.Pow(m0, 3)
        u = 0.000344 + y * 0.019527
        v = 0.115194 + y * u
        s = 0.196854 + y * v
        z = 0.25 / Math.Pow(1 + y * s, 4)
        ' Rounds to four decimals: 0.123456 becomes Int(1234.56 + 0.5) / 10000 = 0.1235.
        z = Int(z * 10000 + 0.5) / 10000
        ' Only in the inverted case is z replaced by 0.5 - z, before any doubling.
        If t < 1 Then z = 0.5 - z
        If Tails = Tails.TwoTailed Then
            z = 2 * z
        End If
        Return z
    End Function

    Public Function tInverse(ByVal prob As Double, ByVal df As Double, Optional ByVal Tails As Tails = Tails.TwoTailed) As Double
        'Two tailed
        Dim CriticalZ As Double

        If Tails = Tails.TwoTailed Then 'As formula 26.7.5
            prob /= 2
        End If

        CriticalZ = ZInverse(prob)

        Dim c As Double = df
        ' Scales the normal quantile by (8c+3)/(8c+1); with df c = 10 this factor is 83/81, about
        ' 1.0247. The square root that follows makes the result non-negative even when the
        ' quantile is negative.
        Dim a As Double = (CriticalZ * (8 * c + 3)) / (8 * c + 1)

        Return [Math].Sqrt((c * ([Math].Exp(a * a / c) - 1)))

    End Function

    Public Function ZInverse(ByVal prob As Double) As Double
        Dim p As Double
        Dim t As Double

        Dim neg As Boolean

        p = prob

        ' Probabilities above 0.5 are mirrored to 1 - prob, and the Abs below then makes their
        ' quantile positive. Probabilities below 0.5 keep ZProba's negative sign.
        If prob > 0.5 Then
            p = 1 - prob
        End If

        t = ZProba(p, neg)

        If prob > 0.5 Then t = Math.Abs(t) 'To ensure result.

        Return t
    End Function

    Public Function ZProba(ByVal p As Double, ByVal ErrorState As Boolean) As Double
        ErrorState = True
        ' Probabilities below this 1e-19 threshold leave the result at 0.
        Dim s As Double = 0.0000000000000000001

        Dim p0 As Double = -0.322232431088
        Dim p1 As Double = -1
        Dim p2 As Double = -0.342242088547
        Dim p3 As Double = -0.0204231210245
        Dim p4 As Double = -0.0000453642210148
        Dim q0 As Double = 0.099348462606
        Dim q1 As Double = 0.588581570495
        Dim q2 As Double = 0.531103462366
        Dim q3 As Double = 0.10353775285
        Dim q4 As Double = 0.0038560700634

        ZProba = 0
        ' p is folded into the lower half, so p and 1 - p give the same magnitude. Every p left
        ' below 0.5 gets a negative result, and exactly 0.5 returns 0.
        If p > 0.5 Then p = 1 - p

        If p < s Then Exit Function
        ErrorState = False
        If p = 0.5 Then Exit Function
        ' t = sqrt(ln(1/p^2)). For p = 0.025 this is about 2.716, and the rational correction of
        ' about -0.756 brings the result to about 1.960, then negated to -1.960.
        Dim t As Double = Math.Sqrt(Math.Log(1 / (p * p)))
        ZProba = t + ((((t * p4 + p3) * t + p2) * t + p1) * t + p0) / ((((t * q4 + q3) * t + q2) * t + q1) * t + q0)
        If p < 0.5 Then ZProba = -ZProba

    End Function
End Class
