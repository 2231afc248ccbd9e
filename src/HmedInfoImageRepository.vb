' Reads, saves and deletes hmedinfoimage rows by mi_code. Saving binds the image bytes as a
' separate parameter while the other columns are escaped literals.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class HmedInfoImageRepository
    Public Shared Function GetMedinfoimageData(code As String) As HmedinfoImageModel
        Dim mdmodel As HmedinfoImageModel

        Dim strSql As String =
            $"SELECT * FROM hmedinfoimage
    WHERE mi_code = '{MySqlHelper.EscapeString(code & "")}'"

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            ' Returned when no row matches, so callers always get a model; only the first matching
            ' row is read.
            Dim emptyModel As New HmedinfoImageModel
            If rd.Read Then
                mdmodel = New HmedinfoImageModel(rd)
            Else
                Return emptyModel
            End If
        End Using

        Return mdmodel

    End Function


    Public Shared Sub Saveimage(hmedimage As HmedinfoImageModel, code As String, Userid As String)

        Dim strSql As String =
            $"REPLACE INTO hmedinfoimage (
  mi_code, mi_image, mi_userid,
  mi_etc1, mi_etc2, mi_etc3
) 
VALUES (  '{MySqlHelper.EscapeString(code & "")}', ?1, '{MySqlHelper.EscapeString(Userid & "")}',
          '{MySqlHelper.EscapeString(hmedimage.Etc1 & "")}', '{MySqlHelper.EscapeString(hmedimage.Etc2 & "")}', '{MySqlHelper.EscapeString(hmedimage.Etc3 & "")}'
) "

        ' The ?1 placeholder takes the single byte array passed here, which keeps the image bytes
        ' out of the SQL text.
        BlobExecute(myCon, strSql, WSREC.DBDir, New Byte()() {hmedimage.Image})

    End Sub


    Public Shared Sub DeleteMedicImage(Code As String)
        Dim strSql As String =
            $"DELETE FROM hmedinfoimage WHERE mi_code = '{MySqlHelper.EscapeString(Code & "")}'"

        My_EXECUTE(myCon, strSql, WSREC.DBDir)
    End Sub
End Class
