' Lists every ysrep row with the ys_jungji of both yr_code and yr_rcode. The values come from two
' LEFT JOINs to ys, so unmatched codes still appear. Rows are ordered by yr_code, then newest
' yr_ymd first.
Imports pelnodexModCommon
Public Class YsYsrepRepository

    Public Shared Function GetList() As List(Of YsRepYsModel)
        Dim sql As String =
            "
SELECT yr_code, yr_ymd, yr_rcode, yr_name, yr_rname, y.ys_jungji, y2.ys_jungji ys_rjungji
FROM ysrep yr
LEFT JOIN ys y
ON yr.yr_code = y.ys_code 
LEFT JOIN ys y2
ON yr.yr_rcode = y2.ys_code 
ORDER BY yr_code, yr_ymd DESC
"
        Using rd = My_Reader(myCon, sql, WSREC.DBDir)
            Dim result As New List(Of YsRepYsModel)

            While rd.Read
                result.Add(New YsRepYsModel(rd))
            End While

            Return result
        End Using

    End Function

End Class
