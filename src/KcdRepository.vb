' Manages kcd rows grouped under one kcd_code. It reads them in kcd_seq order, saves changed
' entries with REPLACE, and checks existence by code and skcode, by stripped skcode, by seq or by
' kcd_auto. It deletes by kcd_auto or by the code and skcode pair. Saves log after the write and
' deletes log before it, through the SaveLog overloads and CsLog.Save. String values pass through
' '& ""' and MySqlHelper.EscapeString before quoting, so Nothing becomes an empty literal.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class KcdRepository
    ''' <summary>
    ''' An unmatched code gives an empty list rather than Nothing.
    ''' </summary>
    Public Shared Function GetKcdData(code As String) As List(Of KcdModel)


        Dim strSql As String =
            $"SELECT * FROM kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'
    ORDER BY kcd_seq"

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            Dim result As New List(Of KcdModel)

            While rd.Read
                Dim kcd As New KcdModel(rd)
                result.Add(kcd)
            End While

            Return result

        End Using
    End Function

    ''' <summary>
    ''' kcd_code always comes from the code argument. REPLACE overwrites a row with a matching key
    ''' or inserts one, so new and changed entries share one statement; Auto and Seq go in unquoted.
    ''' </summary>
    Public Shared Sub SaveData(kcdSvList As List(Of KcdSaveModel), code As String, userID As String)

        For Each Item In kcdSvList
            Dim kcd As KcdModel = Item.Kcd

            Dim state As UpdateState = Item.State

            ' Empty entries produce no statement and no log.
            If state = UpdateState.Empty Then Continue For

            Dim strSql As String =
                $"REPLACE INTO kcd( 
    kcd_auto, kcd_code, kcd_skcode, kcd_kormyung, kcd_engmyung, kcd_seq,
    kcd_etc1, kcd_etc2, kcd_etc3
)
VALUES ({kcd.Auto}, '{MySqlHelper.EscapeString(code & "")}','{MySqlHelper.EscapeString(kcd.SkCode & "")}', '{MySqlHelper.EscapeString(kcd.Kormyung & "")}', '{MySqlHelper.EscapeString(kcd.Engmyung & "")}', {kcd.Seq}, 
        '{MySqlHelper.EscapeString(kcd.Etc1 & "")}', '{MySqlHelper.EscapeString(kcd.Etc2 & "")}', '{MySqlHelper.EscapeString(kcd.Etc3 & "")}'
)"

            My_EXECUTE(myCon, strSql, WSREC.DBDir)
            ' Logged after the write. Update state logs Update, and any other non-Empty state logs
            ' Add.
            SaveLog(If(state = UpdateState.Update, SaveLogKind.Update, SaveLogKind.Add), code, userID, kcd)
        Next

    End Sub

    Private Shared Function Exists(kcd As KcdModel, code As String) As Boolean
        Dim strSql As String =
            $"SELECT 1 FROM kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'
    AND kcd_skcode = '{MySqlHelper.EscapeString(kcd.SkCode & "")}'"

        ' True when MyQueryOne yields any object for the SELECT 1 probe.
        Return MyQueryOne(Of KcdModel)(myCon, strSql, WSREC.DBDir) IsNot Nothing
    End Function

    ''' <summary>
    ''' Strips every dot from the model's SkCode before comparing, so A01.2 is looked up as A012;
    ''' only SkCode is read from the model.
    ''' </summary>
    Public Shared Function CodeExists(kcd As KcdModel, code As String) As Boolean
        Dim strSql As String =
            $"SELECT 1 FROM kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'
    AND kcd_skcode = '{MySqlHelper.EscapeString(Replace(kcd.SkCode, ".", "") & "")}'"

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            If rd.Read Then
                Return True
            Else
                Return False

            End If
        End Using


    End Function
    ''' <summary>
    ''' Probes by kcd_auto alone, across all codes.
    ''' </summary>
    Public Shared Function ChkAutoExists(kcd As KcdModel) As Boolean
        Dim strSql As String =
        $"SELECT 1 FROM kcd
    WHERE kcd_auto = '{kcd.Auto}'
     "

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            If rd.Read Then
                Return True
            Else
                Return False
            End If

        End Using
    End Function

    Public Shared Function ChkExists(code As String, skcode As String) As Boolean
        Dim strSql As String =
            $"SELECT 1 From kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'
    AND kcd_skcode = '{MySqlHelper.EscapeString(skcode & "")}'"

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            If rd.Read Then
                Return True
            Else
                Return False
            End If

        End Using

    End Function

    ''' <summary>
    ''' Adds kcd_seq to the code and skcode match; tseq is compared as a quoted string.
    ''' </summary>
    Public Shared Function ChkSeqExists(code As String, skcode As String, tseq As String) As Boolean
        Dim strSql As String =
            $"SELECT 1 From kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'
    AND kcd_skcode = '{MySqlHelper.EscapeString(skcode & "")}'
    AND kcd_seq = '{MySqlHelper.EscapeString(tseq & "")}'"
        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            If rd.Read Then
                Return True
            Else
                Return False
            End If

        End Using

    End Function

    ''' <summary>
    ''' Returns the row count for the code, e.g. 3 for three stored skcodes, or 0 if the reader
    ''' yields no row.
    ''' </summary>
    Public Shared Function Exists(code As String) As Integer
        Dim cnt As Integer = 0
        Dim strSql As String =
            $"SELECT count(1) From kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'"

        Using rd = MyReader(myCon, strSql, WSREC.DBDir)
            If rd.Read Then
                cnt = Convert.ToInt32(rd(0))
                Return cnt
            Else
                Return cnt
            End If

        End Using
    End Function
    ''' <summary>
    ''' The Delete log is written first, while rows with this kcd_auto still exist.
    ''' </summary>
    Public Shared Sub DeleteSkCodeList(id As Integer, userId As String)
        SaveLog(SaveLogKind.Delete, id, userId)
        Dim strSql As String =
            $"DELETE FROM kcd WHERE kcd_auto = {id}"

        My_EXECUTE(myCon, strSql, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' The log is keyed by the model's Auto, while the delete matches the code and skcode pair, so
    ''' every row with that pair is removed.
    ''' </summary>
    Public Shared Sub DeleteData(kcd As KcdModel, code As String, userID As String)
        SaveLog(SaveLogKind.Delete, kcd.Auto, userID)

        Dim strSql As String =
            $"DELETE From kcd
    WHERE kcd_code = '{MySqlHelper.EscapeString(code & "")}'
    AND  kcd_skcode = '{MySqlHelper.EscapeString(kcd.SkCode & "")}'"
        My_EXECUTE(myCon, strSql, WSREC.DBDir)


    End Sub

    ''' <summary>
    ''' Each overload passes the table name and a WHERE fragment beginning with AND, selecting rows
    ''' by code and skcode or by kcd_auto.
    ''' </summary>
    Public Shared Sub SaveLog(kind As SaveLogKind, code As String, userId As String, kcd As KcdModel)
        CsLog.Save(WSREC.DBDir, "kcd", kind, userId, $"AND kcd_code = '{MySqlHelper.EscapeString(code & "")}' AND kcd_skcode = '{MySqlHelper.EscapeString(kcd.SkCode & "")}'")
    End Sub
    Public Shared Sub SaveLog(kind As SaveLogKind, code As String, userId As String, skcode As String)
        CsLog.Save(WSREC.DBDir, "kcd", kind, userId, $"AND kcd_code = '{MySqlHelper.EscapeString(code & "")}' AND kcd_skcode = '{MySqlHelper.EscapeString(skcode & "")}'")
    End Sub
    Public Shared Sub SaveLog(kind As SaveLogKind, id As Integer, userId As String)
        CsLog.Save(WSREC.DBDir, "kcd", kind, userId, $"AND kcd_auto = {id}")
    End Sub
End Class
