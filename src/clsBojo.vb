' Stand-in for the public health-insurance service lookups (outside server, not reachable here).
Public Class clsBojo
    ''' <summary>Matching report code from the service: no answer here, so the ByRef fields stay blank.</summary>
    Public Sub nhicMatchCode(ByRef code As String, ByRef name As String, ByRef subject As String, ByRef gubun As String, user As Object, yangbang As Boolean)
        code = "" : name = "" : subject = "" : gubun = ""
    End Sub
End Class
