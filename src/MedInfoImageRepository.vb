' Reads, saves and deletes medinfoimage rows by mi_code. Saving binds the image bytes separately
' from the escaped text columns.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class MedInfoImageRepository
    Public Shared Function GetMedinfoimageData(code As String) As MedinfoImageModel
        Dim mdmodel As MedinfoImageModel

        Dim strSql As String =
            $"SELECT * FROM medinfoimage
    WHERE mi_code = '{MySqlHelper.EscapeString(code & "")}'"

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            ' Returned when no row matches, so callers always get a model; only the first row is
            ' read.
            Dim emptyModel As New MedinfoImageModel
            If rd.Read Then
                mdmodel = New MedinfoImageModel(rd)
            Else
                Return emptyModel
            End If
        End Using

        Return mdmodel

    End Function


    Public Shared Sub Saveimage(medimage As MedinfoImageModel, code As String, Userid As String)

        Dim strSql As String =
            $"REPLACE INTO medinfoimage (
  mi_code, mi_image, mi_userid,
  mi_etc1, mi_etc2, mi_etc3
) 
VALUES (  '{MySqlHelper.EscapeString(code & "")}', ?1, '{MySqlHelper.EscapeString(Userid & "")}',
          '{MySqlHelper.EscapeString(medimage.Etc1 & "")}', '{MySqlHelper.EscapeString(medimage.Etc2 & "")}', '{MySqlHelper.EscapeString(medimage.Etc3 & "")}'
) "

        ' The ?1 placeholder takes the single byte array passed here, keeping the image bytes out
        ' of the SQL text.
        BlobExecute(myCon, strSql, WSREC.DBDir, New Byte()() {medimage.Image})

    End Sub


    Public Shared Sub DeleteMedicImage(Code As String)
        Dim strSql As String =
            $"DELETE FROM medinfoimage WHERE mi_code = '{MySqlHelper.EscapeString(Code & "")}'"

        My_EXECUTE(myCon, strSql, WSREC.DBDir)
    End Sub
End Class
