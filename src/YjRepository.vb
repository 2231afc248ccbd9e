Imports pelnodexModCommon.modCommon

Public Class YjRepository

    ''' <summary>
    ''' Key-Value형태로 리턴
    ''' Key= YsCode, Text= YsCode ykmyung
    ''' 항상 첫번째 "" : "새로 등록"
    ''' </summary>
    Public Shared Function GetDictForMessageDialog(yCode As String, hanbang As Boolean) As Dictionary(Of String, String)
        ' hanbang selects the hyj table; otherwise yj is used.
        Dim table = If(hanbang, "hyj", "yj")
        Dim res As New Dictionary(Of String, String) From {{"", "새로 등록"}}

        Dim strSQL = $"
SELECT ys_code, jk_kormyung FROM {table} 
WHERE jk_ycode = '{Esc(yCode)}'
GROUP BY ys_code
ORDER BY ys_code"

        Using rs = MyReader(myCon, strSQL, WSREC.DBDir)
            Do While rs.Read()
                ' Codes are trimmed, so a blank code becomes "" and is skipped by the Contains
                ' check, because "" already holds the fixed first entry; codes that repeat after
                ' trimming are skipped the same way.
                Dim ysCode As String = Trim(rs("ys_code") & "")
                Dim jkKormyung As String = Trim(rs("jk_kormyung") & "")

                If Not res.Keys.Contains(ysCode) Then
                    res.Add(ysCode, $"{ysCode} {jkKormyung}")
                End If
            Loop
        End Using

        Return res
    End Function

End Class
