''' <summary>
''' Pairs a code with a name; ToString joins them with a space and trims the outer spaces.
''' </summary>
Public Class CodeNameBase
    Public Property Code As String
    Public Property Name As String

    Public Overrides Function ToString() As String
        Return $"{Code} {Name}".Trim()
    End Function
End Class
