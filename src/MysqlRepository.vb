' Checks and changes MySQL account privileges by querying the grant tables of the mysql system
' database and running GRANT and REVOKE statements. The two Exist functions look for a row
' matching user, database and host, which defaults to '%', meaning any host. RevokeAllFromPacs
' removes the pacs account's database-wide rights on cs2002. GrantToPacsTables and
' RevokeAllFromPacsTables grant and revoke the same table list, one statement per table, sent as
' one batch. GrantB2nTables creates its work table first and then grants the b2n account rights on
' it.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient

Public Class MysqlRepository
  Private Shared Function Esc(value As Object) As String
    Return MySqlHelper.EscapeString(If(value, "").ToString())
  End Function

  ''' <summary>
  ''' True when a database-level grant row exists for exactly this host value; a grant given for a
  ''' named host does not match the default '%'.
  ''' </summary>
  Public Shared Function ExistGrantInDb(user As String, db As String, Optional host As String = "%") As Boolean
    Dim sql As String = String.Format("
SELECT 1 FROM db 
WHERE host = '{0}' 
AND db = '{1}' 
AND user = '{2}' ", Esc(host), Esc(db), Esc(user))
    Using rd As MySqlDataReader = modCommon.MyReader(modCommon.myCon, sql, "mysql")
      Return rd.Read
    End Using
  End Function

  ''' <summary>
  ''' Same lookup at table level in tables_priv, with table_name added to the match.
  ''' </summary>
  Public Shared Function ExistGrantInTables(user As String, db As String, tableName As String, Optional host As String = "%") As Boolean
    Dim sql As String = String.Format("
SELECT 1 FROM tables_priv 
WHERE host = '{0}' 
AND db = '{1}' 
AND user = '{2}'
AND table_name = '{3}' ", Esc(host), Esc(db), Esc(user), Esc(tableName))
    Using rd As MySqlDataReader = modCommon.MyReader(modCommon.myCon, sql, "mysql")
      Return rd.Read
    End Using
  End Function

  Public Shared Sub RevokeAllFromPacs()
    Try
      ' Runs against the WSREC.DBDir database, not mysql, and any error from the REVOKE is
      ' swallowed.
      Dim sql As String = "REVOKE ALL ON cs2002.* FROM 'pacs'@'%'"
      modCommon.My_EXECUTE(modCommon.myCon, sql, modCommon.WSREC.DBDir)
    Catch
    End Try
  End Sub

  Public Shared Sub RevokeAllFromPacsTables()
    ' Covers all tables granted by GrantToPacsTables.
    Dim sql As String = "
REVOKE ALL ON cs2002.resordertab FROM 'pacs'@'%';
REVOKE ALL ON cs2002.resresulttab FROM 'pacs'@'%';
REVOKE ALL ON cs2002.orderqueue FROM 'pacs'@'%';
REVOKE ALL ON cs2002.reportqueue FROM 'pacs'@'%';
REVOKE ALL ON cs2002.mwl FROM 'pacs'@'%';
REVOKE ALL ON cs2002.reportwl FROM 'pacs'@'%';
REVOKE ALL ON cs2002.queuerecord FROM 'pacs'@'%';
REVOKE ALL ON cs2002.pacs_report FROM 'pacs'@'%';
REVOKE ALL ON cs2002.pacs FROM 'pacs'@'%';
REVOKE ALL ON cs2002.study FROM 'pacs'@'%';
REVOKE ALL ON cs2002.t_hl_exam FROM 'pacs'@'%';
REVOKE ALL ON cs2002.t_hl_report FROM 'pacs'@'%';
REVOKE ALL ON cs2002.rayinterface FROM 'pacs'@'%';
REVOKE ALL ON cs2002.histab FROM 'pacs'@'%';
REVOKE ALL ON cs2002.hisreadingtab FROM 'pacs'@'%';
REVOKE ALL ON cs2002.zettapacs FROM 'pacs'@'%';
REVOKE ALL ON cs2002.zettapacsreport FROM 'pacs'@'%';
REVOKE ALL ON cs2002.emtech FROM 'pacs'@'%';
REVOKE ALL ON cs2002.emtechreport FROM 'pacs'@'%';
REVOKE ALL ON cs2002.report_inviz FROM 'pacs'@'%';
REVOKE ALL ON cs2002.order_table FROM 'pacs'@'%';
REVOKE ALL ON cs2002.hrpersontable2 FROM 'pacs'@'%';
REVOKE ALL ON cs2002.zhrt0010 FROM 'pacs'@'%';
REVOKE ALL ON cs2002.khealth_report FROM 'pacs'@'%';
REVOKE ALL ON cs2002.tb_hie_queue FROM 'pacs'@'%';
REVOKE ALL ON cs2002.tb_hie_up_table FROM 'pacs'@'%';"

    ' All statements go in one call with no Try, so an error from any REVOKE reaches the caller.
    modCommon.My_EXECUTE(modCommon.myCon, sql, "mysql")

  End Sub

  Public Shared Sub GrantToPacsTables()
    ' Must stay in step with the hand-written REVOKE text in RevokeAllFromPacsTables, which names
    ' the same tables.
    Dim tables As List(Of String) = New List(Of String)()
    tables.Add("resordertab")
    tables.Add("resresulttab")
    tables.Add("orderqueue")
    tables.Add("reportqueue")
    tables.Add("mwl")
    tables.Add("reportwl")
    tables.Add("queuerecord")
    tables.Add("pacs_report")
    tables.Add("pacs")
    tables.Add("study")
    tables.Add("t_hl_exam")
    tables.Add("t_hl_report")
    tables.Add("rayinterface")
    tables.Add("histab")
    tables.Add("hisreadingtab")
    tables.Add("zettapacs")
    tables.Add("zettapacsreport")
    tables.Add("emtech")
    tables.Add("emtechreport")
    tables.Add("report_inviz")
    tables.Add("order_table")
    tables.Add("hrpersontable2")
    tables.Add("zhrt0010")
    tables.Add("khealth_report")
    tables.Add("tb_hie_queue")
    tables.Add("tb_hie_up_table")


    Dim statements As List(Of String) = New List(Of String)()
    ' Every table gets the same rights and account, and the IDENTIFIED BY clause also sets the
    ' account's password on each grant.
    tables.ForEach(Sub(table) statements.Add(String.Format("GRANT Select, Insert, Update, Delete, Alter, Create ON cs2002.{0} TO 'pacs'@'%' IDENTIFIED BY '<PACS_PASSWORD>';", table)))
    ' Joined with CRLF into one batch; each statement already ends with a semicolon, which keeps
    ' them separate.
    Dim sqls As String = String.Join(vbCrLf, statements)

    modCommon.My_EXECUTE(modCommon.myCon, sqls, "mysql")
  End Sub

  Friend Shared Sub GrantB2nTables()
    ' Any failure in creating the table or granting is ignored, and nothing tells the caller.
    Try
      ' Created before the grant, because a table-level GRANT needs the named table to exist.
      modCommon.TableCreate(modCommon.myCon, "", "b2n", "database_intrfc_work_tbl")
      Dim sql As String = "
GRANT Select, Insert, Update, Delete ON b2n.database_intrfc_work_tbl TO 'b2n'@'%' IDENTIFIED BY '<B2N_PASSWORD>'; "
      modCommon.My_EXECUTE(modCommon.myCon, sql, "mysql")
    Catch
    End Try
  End Sub
End Class
