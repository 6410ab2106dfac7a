' Stands in for EntisoftTools2_0.MathProbabilityClass (Entisoft Tools 2.0, a COM library of
' probability functions). The distributions are computed by MathNet.Numerics 5.0.0.
' Conventions, as the program's callers use them:
' - xxxCDF(x, ...) = P(X <= x); xxxInverse(p, ...) = the x with P(X <= x) = p;
' - except tCDF(t, df, tails) = the tail area beyond |t| (tails 1: one tail, 2: both tails), and
'   tInverse(alpha, df, tails) = the positive t whose tail area is alpha (alpha split over 2 tails);
' - NormalCDF/NormalInverse(x, mean, sd); LogNormalCDF(x, mean, sd) of ln X; GammaCDF(x, alpha,
'   beta) and WeibullCDF(x, alpha, beta) with alpha the shape and beta the scale; GumbelCDF(x,
'   location, scale) (largest extreme value); ExponentialCDF(x, lambda) with lambda the rate;
'   BinomialCDF(k, n, p) = P(X <= k); BetaInverse(p, alpha, beta) the quantile of Beta(alpha, beta).
Imports MathNet.Numerics.Distributions

Namespace EntisoftTools2_0

    Public Class MathProbabilityClass

        Public Function NormalCDF(ByVal x As Double, ByVal Mean As Double, ByVal StandardDeviation As Double) As Double
            Return Normal.CDF(Mean, StandardDeviation, x)
        End Function

        Public Function NormalInverse(ByVal Probability As Double, ByVal Mean As Double, ByVal StandardDeviation As Double) As Double
            Return Normal.InvCDF(Mean, StandardDeviation, Probability)
        End Function

        Public Function tCDF(ByVal t As Double, ByVal DegreesOfFreedom As Double, ByVal Tails As Object) As Double
            Return TailCount(Tails) * StudentT.CDF(0, 1, DegreesOfFreedom, -Math.Abs(t))
        End Function

        Public Function tInverse(ByVal Alpha As Double, ByVal DegreesOfFreedom As Double, ByVal Tails As Object) As Double
            Return -StudentT.InvCDF(0, 1, DegreesOfFreedom, Alpha / TailCount(Tails))
        End Function

        Private Shared Function TailCount(ByVal Tails As Integer) As Integer
            If Tails <> 1 AndAlso Tails <> 2 Then Throw New ArgumentOutOfRangeException("Tails", Tails, "Tails must be 1 or 2.")
            Return Tails
        End Function

        Public Function FCDF(ByVal x As Double, ByVal DegreesOfFreedom1 As Double, ByVal DegreesOfFreedom2 As Double) As Double
            Return FisherSnedecor.CDF(DegreesOfFreedom1, DegreesOfFreedom2, x)
        End Function

        Public Function FInverse(ByVal Probability As Double, ByVal DegreesOfFreedom1 As Double, ByVal DegreesOfFreedom2 As Double) As Double
            Return FisherSnedecor.InvCDF(DegreesOfFreedom1, DegreesOfFreedom2, Probability)
        End Function

        Public Function ChiSquareCDF(ByVal x As Double, ByVal DegreesOfFreedom As Double) As Double
            Return ChiSquared.CDF(DegreesOfFreedom, x)
        End Function

        Public Function ChiSquareInverse(ByVal Probability As Double, ByVal DegreesOfFreedom As Double) As Double
            Return ChiSquared.InvCDF(DegreesOfFreedom, Probability)
        End Function

        Public Function BinomialCDF(ByVal Successes As Double, ByVal Trials As Integer, ByVal Probability As Double) As Double
            Return Binomial.CDF(Probability, Trials, Successes)
        End Function

        Public Function BetaInverse(ByVal Probability As Double, ByVal Alpha As Double, ByVal Beta As Double) As Double
            Return MathNet.Numerics.Distributions.Beta.InvCDF(Alpha, Beta, Probability)
        End Function

        Public Function GumbelCDF(ByVal x As Double, ByVal Location As Double, ByVal Scale As Double) As Double
            If Scale <= 0 Then Throw New ArgumentOutOfRangeException("Scale")
            Return Math.Exp(-Math.Exp(-(x - Location) / Scale))
        End Function

        Public Function GammaCDF(ByVal x As Double, ByVal Alpha As Double, ByVal Beta As Double) As Double
            Return Gamma.CDF(Alpha, 1 / Beta, x)
        End Function

        Public Function WeibullCDF(ByVal x As Double, ByVal Alpha As Double, ByVal Beta As Double) As Double
            Return Weibull.CDF(Alpha, Beta, x)
        End Function

        Public Function LogNormalCDF(ByVal x As Double, ByVal Mean As Double, ByVal StandardDeviation As Double) As Double
            Return LogNormal.CDF(Mean, StandardDeviation, x)
        End Function

        Public Function ExponentialCDF(ByVal x As Double, ByVal Lambda As Double) As Double
            Return Exponential.CDF(Lambda, x)
        End Function

    End Class

End Namespace
