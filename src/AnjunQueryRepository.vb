' Returns the tbjbd48 rows joined to yj where medc_cd matches jk_ycode, limited to adpt_type '0',
' as Tbjbd48YjModel objects ordered by medc_inf_type then ys_code.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class AnjunQueryRepository
    Public Shared Function GetAnjunQuery(kYmd As String) As List(Of Tbjbd48YjModel)

        ' BETWEEN is inclusive, so a kYmd equal to adpt_fr_dt or adpt_to_dt still matches.
        Dim sql As String =
            $" 
    SELECT medc_inf_type, medc_cd, adpt_fr_dt, ys_code, ys_Jungji, jk_kormyung  FROM tbjbd48, yj 
    WHERE medc_cd = jk_ycode 
    AND adpt_type = '0' 
    AND '{MySqlHelper.EscapeString(kYmd & "")}' BETWEEN  adpt_fr_dt  AND  adpt_to_dt 
    ORDER BY medc_inf_type ASC, ys_code ASC"

        Using rd = My_Reader(myCon, sql, WSREC.DBDir)
            Dim result As New List(Of Tbjbd48YjModel)

            While rd.Read
                result.Add(New Tbjbd48YjModel(rd))
            End While

            Return result
        End Using

    End Function

End Class
