''' <summary>
''' Exposes System.Math and Visual Basic runtime functions as instance methods, mostly taking and
''' returning Double, so each operation can be called by name on one object. Each method forwards
''' directly to a single library call and keeps no state of its own. The only shared state is the
''' Visual Basic random generator, which the two random methods reseed on every call.
''' </summary>
Public NotInheritable Class MathFunctions
    Public Function Sine(ByVal dValue As Double) As Double
        Return Math.Sin(dValue)
    End Function

    Public Function Cosine(ByVal dValue As Double) As Double
        Return Math.Cos(dValue)
    End Function

    Public Function Tangent(ByVal dValue As Double) As Double
        Return Math.Tan(dValue)
    End Function

    Public Function ArcTangent(ByVal dValue As Double) As Double
        Return Math.Atan(dValue)
    End Function

    Public Function HyperbolicCosine(ByVal dValue As Double) As Double
        Return Math.Cosh(dValue)
    End Function

    Public Function EulerNumber() As Double
        Return Math.E
    End Function

    Public Function Exponential(ByVal dValue As Double) As Double
        Return Math.Exp(dValue)
    End Function

    Public Function Floor(ByVal dValue As Double) As Double
        ' Working on the Double directly passes NaN and infinities through and keeps large
        ' magnitudes exact.
        Return Math.Floor(dValue)
    End Function

    ''' <summary>
    ''' The quotient is rounded to the nearest integer, ties to even, before subtracting, so the
    ''' result can be negative: 11 and 3 give 11 - 3*4 = -1, while 10 and 3 give 1.
    ''' </summary>
    Public Function IeeeRemainder(ByVal dValue As Double, ByVal dValue2 As Double) As Double
        Return Math.IEEERemainder(dValue, dValue2)
    End Function

    ''' <summary>
    ''' Zero yields negative infinity and negative input yields NaN rather than an exception.
    ''' </summary>
    Public Function NaturalLogarithm(ByVal dValue As Double) As Double
        Return Math.Log(dValue)
    End Function

    Public Function Maximum(ByVal dValue As Double, ByVal dValue2 As Double) As Double
        Return Math.Max(dValue, dValue2)
    End Function

    Public Function Minimum(ByVal dValue As Double, ByVal dValue2 As Double) As Double
        Return Math.Min(dValue, dValue2)
    End Function

    Public Function Power(ByVal dValue As Double, ByVal dValue2 As Double) As Double
        Return Math.Pow(dValue, dValue2)
    End Function

    Public Function RaiseToPower(ByVal dValue As Double, ByVal dValue2 As Double) As Double
        Return Math.Pow(dValue, dValue2)
    End Function

    Public Function SquareRoot(ByVal dValue As Double) As Double
        Return Math.Sqrt(dValue)
    End Function

    Public Function SquareRootOfDouble(ByVal dValue As Double) As Double
        Return Math.Sqrt(dValue)
    End Function

    Public Function HyperbolicSine(ByVal dValue As Double) As Double
        Return Math.Sinh(dValue)
    End Function

    Public Function HyperbolicTangent(ByVal dValue As Double) As Double
        Return Math.Tanh(dValue)
    End Function

    Public Function Truncate(ByVal dValue As Double) As Double
        Return Math.Truncate(dValue)
    End Function

    ''' <summary>
    ''' Rnd gives a value in [0, 1), and CInt rounds to even, so results span 0 to 100 inclusive
    ''' with the two end values half as likely; 0.995 becomes 99.5 and rounds to 100.
    ''' </summary>
    Public Function RandomPercent() As Integer
        Randomize()
        Dim Wert As Integer
        Wert = CInt(Rnd() * 100)
        Return Wert
    End Function

    Public Function RandomPercentSecond() As Integer
        Randomize()
        Dim Wert As Integer
        Wert = CInt(Rnd() * 100)
        Return Wert
    End Function

    ''' <summary>
    ''' Len returns 0 for Nothing, so a missing string counts as empty.
    ''' </summary>
    Public Function StringLength(ByVal strValue As String) As Double
        Return Len(strValue)
    End Function

    Public Function Iif(ByVal Wahr As Boolean, ByVal Wert1 As Double, ByVal Wert2 As Double) As Double
        If Wahr = True Then Return Wert1 Else Return Wert2
    End Function

    ''' <summary>
    ''' Int rounds toward negative infinity, so -2.5 gives -3 while Truncate gives -2.
    ''' </summary>
    Public Function IntegerPart(ByVal dValue As Double) As Double
        Return Int(dValue)
    End Function

    Public Function RoundTo(ByVal Value As Double, ByVal Digits As Double) As Double
        ' Digits passes through CInt first, so 2.5 becomes 2; Math.Round throws outside 0 to 15
        ' digits. Ties go away from zero: -2.5 with 0 digits gives -3.
        Return Math.Round(Value, CInt(Digits), MidpointRounding.AwayFromZero)
    End Function

    Public Function Pi() As Double
        Return Math.PI
    End Function
End Class
