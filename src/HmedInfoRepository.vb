' Reads, checks and writes hmedinfo rows keyed by m_code, escaping every value with Esc and
' running the SQL on the shared modCommon connection in the WSREC.DBDir database. SaveData and
' DeleteMedic pair each write with SaveLog, which passes the table, a log kind and an m_code
' filter to Save.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.CsLog
Imports MySql.Data.MySqlClient

Public Class HmedInfoRepository

  ''' <summary>
  ''' Nothing becomes an empty string before escaping, so a missing model field is written as ''.
  ''' </summary>
  Private Shared Function Esc(value As Object) As String
    Return MySqlHelper.EscapeString(If(value, "").ToString())
  End Function

  Public Shared Function GetMedData(code As String) As HmedInfoModel
    Dim sql As String = String.Format("SELECT * FROM hmedinfo
    WHERE m_code = '{0}'", Esc(code))
    ' No match returns an empty model, not Nothing; use Exists to tell the two cases apart.
    Return If(modCommon.MyQueryOne(Of HmedInfoModel)(modCommon.myCon, sql, modCommon.WSREC.DBDir), New HmedInfoModel())
  End Function

  Public Shared Function Exists(code As String) As Boolean
    Dim sql As String = String.Format("SELECT 1 FROM hmedinfo
    WHERE m_code = '{0}'", Esc(code))
    Return modCommon.MyQueryOne(Of HmedInfoModel)(modCommon.myCon, sql, modCommon.WSREC.DBDir) IsNot Nothing
  End Function

  ''' <summary>
  ''' True only if the row exists and both m_annae and m_simsagijun are non-empty; an unknown code
  ''' gives False.
  ''' </summary>
  Public Shared Function ChkExists(code As String) As Boolean
    Dim sql As String = String.Format("SELECT m_annae, m_simsagijun FROM hmedinfo
    WHERE m_code = '{0}'
    AND m_annae <> ''  
    AND m_simsagijun <> ''
    ", Esc(code))
    Using rd As MySqlDataReader = modCommon.MyReader(modCommon.myCon, sql, modCommon.WSREC.DBDir)
      If rd.Read Then Return True
    End Using
    Return False
  End Function

  Public Shared Sub SaveData(hmed As HmedInfoModel, code As String, userId As String)
    Try
      ' Checked before the REPLACE, because afterwards the row always exists and every save would
      ' be logged as an update.
      Dim isExisting As Boolean = Exists(code)
      Dim sql As String = String.Format("REPLACE INTO hmedinfo (
  m_code, m_labelgubun, m_hyoneung, 
  m_annae, m_bogwan, m_simsagijun, m_userid, 
  m_etc1, m_etc2, m_etc3 
) 
VALUES (  '{0}', '{1}', '{2}', 
          '{3}', '{4}', '{5}', '{6}',
          '{7}', '{8}', '{9}' 
) ",
                                      Esc(code), Esc(hmed.Labelgubun), Esc(hmed.Hyoneung),
                                      Esc(hmed.Annae), Esc(hmed.Bogwan), Esc(hmed.Simsagijun), Esc(userId),
                                      Esc(hmed.Etc1), Esc(hmed.Etc2), Esc(hmed.Etc3))
      modCommon.My_EXECUTE(modCommon.myCon, sql, modCommon.WSREC.DBDir)
      SaveLog(If(isExisting, SaveLogKind.UpdateData, SaveLogKind.NewData), code, userId)
    Catch ex As Exception
      ' Errors are shown to the user and not rethrown, so callers cannot tell that a save failed.
      modCommon.Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
    End Try
  End Sub

  Public Shared Sub DeleteMedic(code As String, userId As String)
    ' Logged before the DELETE, while the row that the m_code filter names still exists.
    SaveLog(SaveLogKind.DeleteData, code, userId)
    Dim sql As String = String.Format("DELETE FROM hmedinfo WHERE m_code = '{0}'", Esc(code))
    modCommon.My_EXECUTE(modCommon.myCon, sql, modCommon.WSREC.DBDir)
  End Sub

  Public Shared Sub SaveLog(kind As SaveLogKind, code As String, userId As String)
    Save(modCommon.WSREC.DBDir, "hmedinfo", kind, userId, String.Format("AND m_code = '{0}'", Esc(code)))
  End Sub
End Class
