' Builds, from hjk or jk, a dictionary holding for each requested jk_code the row with the
' greatest jk_ymd.
Imports ConvenientLib.Common.Sqls
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class JkRepository

    Shared Function GetJkDict(ysCodes As IEnumerable(Of String), hanbang As Boolean) As Dictionary(Of String, JkModel)

        Dim tableName As String = If(hanbang, "hjk", "jk")
        ' Codes are escaped and joined into one quoted IN list, e.g. A and B become ('A','B').
        Dim sql As String = $"
SELECT jk_code, jk_ymd, jk_bodanga, jk_jbdanga, jk_ildanga FROM {tableName}
WHERE jk_code IN ('{String.Join("','", ysCodes.Select(Function(c) MySqlHelper.EscapeString(c & "")))}') "

        Using rd = MyReader(myCon, sql, WSREC.DBDir)
            Dim dict As New Dictionary(Of String, JkModel)
            While rd.Read
                Dim jk As JkModel = Nothing
                Dim prevJk As JkModel = Nothing
                SetFieldsFromStruct(jk, rd)
                ' A later row replaces the stored one only when its ymd is strictly greater, so on
                ' a tie the first row read stays.
                If Not dict.TryGetValue(jk.code, prevJk) OrElse (jk.ymd > prevJk.ymd) Then
                    dict(jk.code) = jk
                End If
            End While
            GetJkDict = dict
        End Using

    End Function

End Class
