' Reads, saves and deletes medinfo rows keyed by m_code, logging saves and deletes through
' CsLog.Save. A save checks for an existing row before the REPLACE so it can pick Update or Add
' for the log. A delete logs before removing the row.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class MedInfoRepository
    Public Shared Function GetMedData(code As String) As MedInfoModel
        Dim strSql As String =
            $"SELECT * FROM medinfo
    WHERE m_code = '{MySqlHelper.EscapeString(code & "")}'"

        Dim model As MedInfoModel = MyQueryOne(Of MedInfoModel)(myCon, strSql, WSREC.DBDir)
        ' A missing row yields a new empty MedInfoModel instead of Nothing.
        Return If(model, New MedInfoModel)
    End Function
    Public Shared Function Exists(code As String) As Boolean
        Dim strSql As String =
            $"SELECT 1 FROM medinfo
    WHERE m_code = '{MySqlHelper.EscapeString(code & "")}'
    "
        Dim model As MedInfoModel = MyQueryOne(Of MedInfoModel)(myCon, strSql, WSREC.DBDir)
        Return model IsNot Nothing
    End Function

    ''' <summary>
    ''' True only when the row exists and both m_annae and m_simsagijun are non-empty.
    ''' </summary>
    Public Shared Function ChkExists(code As String) As Boolean
        Dim strSql As String =
            $"SELECT m_annae, m_simsagijun FROM medinfo
    WHERE m_code = '{MySqlHelper.EscapeString(code & "")}'
    AND m_annae <> ''
    AND m_simsagijun <> ''
    "
        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            If rd.Read Then
                Return True
            Else
                Return False
            End If

        End Using

    End Function
    Public Shared Sub SaveData(med As MedInfoModel, code As String, userId As String)
        Try
            ' isAdd is true when the row already exists, and that case logs Update. It must be
            ' read before the REPLACE, after which the row exists either way.
            Dim isAdd As Boolean = Exists(code)

            Dim strSql As String =
                $"REPLACE INTO medinfo (
  m_code, m_labelgubun, m_hyoneung, 
  m_annae, m_bogwan, m_simsagijun, m_userid, 
  m_etc1, m_etc2, m_etc3 
) 
VALUES (  '{MySqlHelper.EscapeString(code & "")}', '{MySqlHelper.EscapeString(med.Labelgubun & "")}', '{MySqlHelper.EscapeString(med.Hyoneung & "")}', 
          '{MySqlHelper.EscapeString(med.Annae & "")}', '{MySqlHelper.EscapeString(med.Bogwan & "")}', '{MySqlHelper.EscapeString(med.Simsagijun & "")}', '{MySqlHelper.EscapeString(userId & "")}',
          '{MySqlHelper.EscapeString(med.Etc1 & "")}', '{MySqlHelper.EscapeString(med.Etc2 & "")}', '{MySqlHelper.EscapeString(med.Etc3 & "")}' 
) "
            My_EXECUTE(myCon, strSql, WSREC.DBDir)
            SaveLog(If(isAdd, SaveLogKind.Update, SaveLogKind.Add), code, userId)
        Catch ex As Exception
            Msg(ex.ToString)

        End Try

    End Sub
    Public Shared Sub DeleteMedic(code As String, userId As String)
        ' Logged first, while the row still exists.
        SaveLog(SaveLogKind.Delete, code, userId)
        Dim strSql As String =
            $"DELETE FROM medinfo WHERE m_code = '{MySqlHelper.EscapeString(code & "")}'"

        My_EXECUTE(myCon, strSql, WSREC.DBDir)
    End Sub

    Public Shared Sub SaveLog(kind As SaveLogKind, code As String, userId As String)
        CsLog.Save(WSREC.DBDir, "medinfo", kind, userId, $"AND m_code = '{MySqlHelper.EscapeString(code & "")}'")
    End Sub
End Class
