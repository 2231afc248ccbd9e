' Loads the br rows whose br_code starts with the given two-character prefix, using a
' parameterized query on the cs2002 database.
Imports pelnodexModels.Cs2002
Imports pelnodexModCommon.modCommon

Public Class BrRepository
  Public Shared Function FindList(gubun As String) As List(Of Br)
    Dim sQry As String =
"SELECT * FROM br WHERE left(br_code,2) = @Gubun"

    Return DpQuery(Of Br)(myCon, sQry, New With {.Gubun = gubun}, "cs2002")
  End Function
End Class
