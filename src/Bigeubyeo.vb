''' <summary>
''' Holds five string fields for one record, and clear resets each to an empty string for reuse.
''' </summary>
Public Class Bigeubyeo
    Public Property exGubun As String
    Public Property nhicCode As String
    Public Property nhicName As String
    Public Property nhicSubject As String
    Public Property nhicGubun As String

    Public Sub clear()
        exGubun = ""
        nhicCode = ""
        nhicName = ""
        nhicSubject = ""
        nhicGubun = ""
    End Sub
End Class
