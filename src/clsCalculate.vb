' Fee arithmetic reached through DllReflection("pelnodexCalculate.dll", "clsCalculate").
Public Class clsCalculate
    ''' <summary>Amount of a relative-value score at a point price: score x price, rounded to the won.</summary>
    Public Function JumsuDangGaesan(ymd As String, a As Double, b As Double) As Double
        Return Math.Round(a * b, 0, MidpointRounding.AwayFromZero)
    End Function
End Class
