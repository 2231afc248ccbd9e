' Returns every sk row dated on or before ymd, sorted by sk_code and then newest sk_ymd first.
' Each code's latest qualifying version leads its group, and older versions are kept.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class SkRepository
    Public Shared Function GetskData(skTbl As String, ymd As String) As List(Of SkModel)

        Dim strSql As String =
            $"SELECT * FROM sk
    WHERE sk_ymd <= '{MySqlHelper.EscapeString(ymd & "")}' 
    ORDER BY sk_code ASC, sk_ymd DESC"
        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            Dim result As New List(Of SkModel)

            While rd.Read
                Dim sk As New SkModel
                ' Only code, kormyung and engmyung are copied; '& ""' turns each field into text.
                sk.code = rd("sk_code") & ""
                sk.kormyung = rd("sk_kormyung") & ""

                sk.engmyung = rd("sk_engmyung") & ""
                result.Add(sk)
            End While

            Return result

        End Using
    End Function

End Class
