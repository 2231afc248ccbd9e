' Maker's common library: the shared connection, setup records and query helpers.
Imports System.IO
Imports System.Reflection
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon
    Partial Public Module modCommon
        ''' <summary>
        ''' Shared connection used by MyQuery, the connection-less MyQueryOne and ServerSetupRead;
        ''' SetupLoad assigns it, so those helpers need SetupLoad to have run first.
        ''' </summary>
        Public myCon As MySqlConnection
        ''' <summary>
        ''' Site-wide setup record that SetupLoad fills from the setup rows whose st_saup reads as
        ''' 0; its DBDir names the database that ServerSetupRead queries.
        ''' </summary>
        Public WSREC As New SuRec
        ''' <summary>
        ''' Per-site setup records indexed by st_saup from 0 to 99; SetupLoad writes entries 1 to 99
        ''' and leaves index 0 alone.
        ''' </summary>
        Public WKSREC(99) As KwaSuRec

        ''' <summary>Opens con if needed and makes db its current database.</summary>
        Friend Sub UseDb(con As Object, db As String)
            ' con is late-bound (Object), so the same routine serves MySqlConnection and
            ' OdbcConnection; a closed connection is opened before the database is compared.
            If con.State <> ConnectionState.Open Then con.Open()
            ' A blank db, or one that is already current (compared without case), leaves the
            ' connection as it is, so callers can pass "" to mean the current database.
            If Trim(db & "") = "" OrElse String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then Return
            If TypeOf con Is OdbcConnection Then
                ' MariaDB's ODBC driver fails now and then on a catalog change; a USE statement does the same.
                Using cmd As New OdbcCommand($"USE `{db}`", con)
                    cmd.ExecuteNonQuery()
                End Using
            Else
                con.ChangeDatabase(db)
            End If
        End Sub

        Public Function My_SELECT(con As MySqlConnection, sql As String, db As String) As DataTable
            UseDb(con, db)
            Dim dt As New DataTable
            Using da As New MySqlDataAdapter(sql, con)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Runs on con itself and returns the affected row count, unlike MyReader, which works on a
        ''' clone.
        ''' </summary>
        Public Function My_EXECUTE(con As MySqlConnection, sql As String, db As String) As Integer
            UseDb(con, db)
            Using cmd As New MySqlCommand(sql, con)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>A reader on its own connection (closed with the reader), so the shared one stays free.</summary>
        Public Function MyReader(con As MySqlConnection, sql As String, db As String, Optional param As Object = Nothing) As MySqlDataReader
            ' Clone gives a new, closed connection with the same settings; MySQL allows one open
            ' reader per connection, so reading on the clone keeps con free for other commands
            ' while the reader is open.
            Dim c As MySqlConnection = con.Clone()
            Try
                ' A blank db falls back to con's current database, because the clone starts at the
                ' database in the connection string, which may differ after a USE or
                ' ChangeDatabase on con.
                UseDb(c, If(Trim(db & "") = "", con.Database, db))
                Dim cmd As New MySqlCommand(sql, c)
                AddParams(cmd, param)
                ' CloseConnection ties the clone to the reader: disposing the reader, as DpQuery
                ' and DpQueryFirst do with Using, closes the clone; callers of MyReader and
                ' My_Reader must close the reader themselves.
                Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Catch
                ' If anything fails before the reader exists, nothing else holds the clone, so it
                ' is disposed here and the exception is rethrown unchanged.
                c.Dispose()
                Throw
            End Try
        End Function

        Public Function My_Reader(con As MySqlConnection, sql As String, db As String) As MySqlDataReader
            Return MyReader(con, sql, db)
        End Function

        Public Function MyQuery(Of T)(sql As String, db As String) As List(Of T)
            Return DpQuery(Of T)(myCon, sql, Nothing, db)
        End Function

        Public Function MyQueryOne(Of T)(sql As String, db As String) As T
            Return DpQueryFirst(Of T)(myCon, sql, Nothing, db)
        End Function

        Public Function MyQueryOne(Of T)(con As MySqlConnection, sql As String, db As String) As T
            Return DpQueryFirst(Of T)(con, sql, Nothing, db)
        End Function

        ''' <summary>Runs sql with @name parameters taken from param's properties and maps each row to T.</summary>
        Public Function DpQuery(Of T)(con As MySqlConnection, sql As String, param As Object, db As String) As List(Of T)
            ' Rows are mapped one at a time while the reader is open; an empty result gives an
            ' empty list, never Nothing.
            Dim list As New List(Of T)
            Using rd = MyReader(con, sql, db, param)
                While rd.Read()
                    list.Add(MapRecord(Of T)(rd))
                End While
            End Using
            Return list
        End Function

        Public Function DpQueryFirst(Of T)(con As MySqlConnection, sql As String, param As Object, db As String) As T
            Using rd = MyReader(con, sql, db, param)
                ' Only the first row is read; the Using still disposes the reader and its cloned
                ' connection on this early return.
                If rd.Read() Then Return MapRecord(Of T)(rd)
            End Using
            ' With no row, the result is T's default: Nothing for reference types and 0 for
            ' numbers.
            Return Nothing
        End Function

        ''' <summary>Executes sql once, or once per item when param is a list.</summary>
        Public Function DpExecute(con As MySqlConnection, sql As String, param As Object, db As String) As Integer
            UseDb(con, db)
            ' A String is an IEnumerable of Char, so it is excluded and treated as one parameter
            ' object; Nothing also becomes a one-item array, giving a single run with no
            ' parameters. A list of three objects runs the statement three times.
            Dim items As IEnumerable = If(TypeOf param Is IEnumerable AndAlso Not TypeOf param Is String, CType(param, IEnumerable), {param})
            Dim n As Integer = 0
            For Each p In items
                ' A new command for each item keeps one item's parameters out of the next; the
                ' result is the sum of affected rows over all runs.
                Using cmd As New MySqlCommand(sql, con)
                    AddParams(cmd, p)
                    n += cmd.ExecuteNonQuery()
                End Using
            Next
            Return n
        End Function

        ''' <summary>Runs sql whose ?1, ?2 ... placeholders take the given byte arrays.</summary>
        Public Function BlobExecute(con As MySqlConnection, sql As String, db As String, blobs As Byte()()) As Integer
            UseDb(con, db)
            Using cmd As New MySqlCommand(sql, con)
                ' Placeholder ?i takes blobs(i - 1), and an entry that is Nothing is sent as NULL;
                ' for two blobs, "VALUES (?1, ?2)" becomes "VALUES (@blob1, @blob2)".
                For i = blobs.Length To 1 Step -1
                    cmd.CommandText = cmd.CommandText.Replace("?" & i, "@blob" & i)
                    cmd.Parameters.AddWithValue("@blob" & i, If(blobs(i - 1), CObj(DBNull.Value)))
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Private Sub AddParams(cmd As MySqlCommand, param As Object)
            If param Is Nothing Then Return
            For Each m As MemberInfo In param.GetType().GetMembers(BindingFlags.Public Or BindingFlags.Instance)
                Dim v As Object
                If TypeOf m Is PropertyInfo AndAlso CType(m, PropertyInfo).GetIndexParameters().Length = 0 Then
                    v = CType(m, PropertyInfo).GetValue(param)
                ElseIf TypeOf m Is FieldInfo Then
                    v = CType(m, FieldInfo).GetValue(param)
                Else
                    Continue For
                End If
                ' A member becomes a parameter only when "@name" occurs in the SQL text (ignoring
                ' case) and has not already been added; Nothing values are sent as DBNull.
                If cmd.CommandText.IndexOf("@" & m.Name, StringComparison.OrdinalIgnoreCase) >= 0 AndAlso Not cmd.Parameters.Contains("@" & m.Name) Then
                    cmd.Parameters.AddWithValue("@" & m.Name, If(v, DBNull.Value))
                End If
            Next
        End Sub

        ''' <summary>Builds T from a record: a scalar from the first column, a type with a (IDataReader) constructor through it,
        ''' else members by column name, by the name without underscores, or by the part after the first underscore.</summary>
        Friend Function MapRecord(Of T)(rd As IDataRecord) As T
            Dim ty = GetType(T)
            Dim nt = If(Nullable.GetUnderlyingType(ty), ty)
            ' Simple types read only column 0, so a one-column SELECT such as COUNT(*) or
            ' column_name maps straight to Long or String; DBNull gives T's default.
            If nt.IsPrimitive OrElse nt Is GetType(String) OrElse nt Is GetType(Decimal) OrElse nt Is GetType(Date) OrElse nt Is GetType(Object) Then
                Return If(IsDBNull(rd(0)), Nothing, CType(ConvertTo(rd(0), nt), T))
            End If
            ' The current row is handed to T's own constructor, which reads whatever columns it
            ' needs.
            If TypeOf rd Is IDataReader AndAlso ty.GetConstructor({GetType(IDataReader)}) IsNot Nothing Then
                Return CType(Activator.CreateInstance(ty, rd), T)
            End If
            ' Otherwise T needs a parameterless constructor or must be a structure; for a
            ' structure, o is a box, so member writes land in it and the final CType unboxes the
            ' filled value.
            Dim o As Object = Activator.CreateInstance(ty)
            For i = 0 To rd.FieldCount - 1
                ' DBNull columns are skipped, which leaves the member at its default; columns that
                ' match no member are ignored.
                If IsDBNull(rd(i)) Then Continue For
                Dim n = rd.GetName(i)
                Dim m = FindMember(ty, n)
                ' For a column named "pt_name", the names tried are pt_name, then ptname, then
                ' name; each lookup ignores case.
                If m Is Nothing AndAlso n.Contains("_") Then m = FindMember(ty, n.Replace("_", ""))
                If m Is Nothing AndAlso n.Contains("_") Then m = FindMember(ty, n.Substring(n.IndexOf("_"c) + 1))
                If TypeOf m Is PropertyInfo AndAlso CType(m, PropertyInfo).CanWrite Then
                    Dim p = CType(m, PropertyInfo)
                    p.SetValue(o, ConvertTo(rd(i), p.PropertyType))
                ElseIf TypeOf m Is FieldInfo Then
                    Dim f = CType(m, FieldInfo)
                    f.SetValue(o, ConvertTo(rd(i), f.FieldType))
                End If
            Next
            Return CType(o, T)
        End Function

        Private Function FindMember(ty As Type, name As String) As MemberInfo
            ' Non-public members count too; the first property or field whose name matches without
            ' regard to case is taken.
            Return ty.GetMembers(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase) _
                .FirstOrDefault(Function(m) (TypeOf m Is PropertyInfo OrElse TypeOf m Is FieldInfo) AndAlso String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Private Function ConvertTo(v As Object, ty As Type) As Object
            Dim nt = If(Nullable.GetUnderlyingType(ty), ty)
            ' Values already of the target type pass through untouched; a Nullable target is
            ' converted to its underlying type, which the Nullable member then accepts.
            If nt Is GetType(Object) OrElse nt.IsInstanceOfType(v) Then Return v
            ' Byte arrays, such as binary or blob columns, become text by UTF-8 decoding; any
            ' other value uses ToString.
            If nt Is GetType(String) Then Return If(TypeOf v Is Byte(), System.Text.Encoding.UTF8.GetString(CType(v, Byte())), v.ToString())
            ' For Boolean targets, the texts "1", "Y" and "True" (any case) give True and every
            ' other text gives False.
            If nt Is GetType(Boolean) AndAlso TypeOf v Is String Then Return CStr(v) = "1" OrElse String.Equals(CStr(v), "Y", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(CStr(v), "True", StringComparison.OrdinalIgnoreCase)
            If nt.IsEnum Then Return [Enum].ToObject(nt, v)
            ' Blank text into a value type gives its default, for example "" into Integer gives 0
            ' where ChangeType would throw; other mismatches go to ChangeType and throw when it
            ' cannot convert.
            If TypeOf v Is String AndAlso Trim(CStr(v)) = "" AndAlso nt.IsValueType Then Return Activator.CreateInstance(nt)
            Return Convert.ChangeType(v, nt)
        End Function

        ''' <summary>
        ''' This is the ODBC counterpart of My_SELECT; for an OdbcConnection, UseDb changes the
        ''' database with a USE statement.
        ''' </summary>
        Public Function ODBC_SELECT(con As OdbcConnection, sql As String, db As String) As DataTable
            UseDb(con, db)
            Dim dt As New DataTable
            Using da As New OdbcDataAdapter(sql, con)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Public Function ODBC_EXECUTE(con As OdbcConnection, sql As String, db As String) As Integer
            UseDb(con, db)
            Using cmd As New OdbcCommand(sql, con)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Connects con (an OdbcConnection, or a MySqlConnection when Nothing) to the price server named in
        ''' briroLix.ini [PriceServer]; dbOrPort is a database name or, when numeric, a port. Returns "Y" on success.</summary>
        Public Function ServerConnect(ByRef con As Object, dbOrPort As String, host As String) As String
            ' ServerConnect(con, "3307", "") takes the host and database from the setting file and
            ' uses port 3307; ServerConnect(con, "mydb", "") uses database mydb on the configured
            ' port.
            Dim h = If(Trim(host) <> "", host, SetupValue("PriceServer", "Host", "127.0.0.1"))
            Dim port = If(IsNumeric(dbOrPort), dbOrPort, SetupValue("PriceServer", "Port", "3306"))
            Dim db = If(IsNumeric(dbOrPort) OrElse Trim(dbOrPort) = "", SetupValue("PriceServer", "Database", "suga"), dbOrPort)
            Dim user = SetupValue("PriceServer", "User", "root")
            Dim pw = SetupValue("PriceServer", "Password", "")
            Try
                ' An open connection is closed first so that its connection string can be
                ' replaced.
                If con IsNot Nothing AndAlso con.State = ConnectionState.Open Then con.Close()
                ' An OdbcConnection keeps its object and only changes its connection string;
                ' anything else, including Nothing, is replaced through ByRef by a new
                ' MySqlConnection, so the caller's variable then holds the new object.
                If TypeOf con Is OdbcConnection Then
                    con.ConnectionString = $"Driver={{{SetupValue("PriceServer", "OdbcDriver", "MariaDB Unicode")}}};Server={h};Port={port};Database={db};Uid={user};Pwd={pw};"
                Else
                    con = New MySqlConnection($"Server={h};Port={port};Database={db};Uid={user};Pwd={pw};CharSet=utf8mb4;Persist Security Info=true;")
                End If
                con.Open()
                Return "Y"
            Catch ex As Exception
                ErrLog2("ServerConnect - " & ex.Message, True)
                Msg("서버에 연결할 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
                Return "N"
            End Try
        End Function

        ''' <summary>A setup value of a site: setup row (saup, code).</summary>
        Public Function ServerSetupRead(saup As String, code As String) As String
            ' This needs SetupLoad to have set myCon and WSREC.DBDir; the anonymous object's
            ' properties saup and code fill @saup and @code, and a missing row or null value gives
            ' "".
            Dim dt = DpQuery(Of String)(myCon, "SELECT st_value FROM setup WHERE st_saup = @saup AND st_code = @code", New With {saup, code}, WSREC.DBDir)
            Return If(dt.Count > 0, Trim(dt(0) & ""), "")
        End Function

        ''' <summary>Loads WSREC (saup "00") and WKSREC(n) (saup n) from the setup table: one row per field name.</summary>
        Public Sub SetupLoad(con As MySqlConnection, db As String)
            ' The shared connection is replaced and WSREC is rebuilt, so values from an earlier
            ' load do not survive in it; WKSREC entries are not reset and keep any fields absent
            ' from this load.
            myCon = con
            WSREC = New SuRec With {.DBDir = db}
            Dim dt = My_SELECT(con, "SELECT st_saup, st_code, st_value FROM setup", db)
            For Each r As DataRow In dt.Rows
                ' Val reads leading digits, so "00" and "0" both give 0, and text with no leading
                ' number also gives 0 and lands in WSREC; values above 99 are ignored.
                Dim saup = CInt(Val(r(0) & ""))
                If saup = 0 Then
                    SetRecordField(WSREC, r(1) & "", r(2) & "")
                ElseIf saup <= WKSREC.GetUpperBound(0) Then
                    ' The result is cast back into the array because SetRecordField works on a
                    ' box; for a structure element, the change would otherwise never reach the
                    ' array.
                    WKSREC(saup) = CType(SetRecordField(WKSREC(saup), r(1) & "", r(2) & ""), KwaSuRec)
                End If
            Next
        End Sub

        Private Function SetRecordField(o As Object, name As String, value As String) As Object
            ' Only public fields, not properties, are matched, ignoring case; an st_code with no
            ' such field leaves the record unchanged.
            Dim f = o.GetType().GetField(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If f Is Nothing Then Return o
            If TypeOf o Is ValueType Then
                Dim v As ValueType = CType(o, ValueType)  ' set on this box: an Object argument would hand over a copy
                ' ConvertTo turns the stored text into the field's type, for example "" into 0 for
                ' a numeric field.
                f.SetValue(v, ConvertTo(value, f.FieldType))
                Return v
            End If
            f.SetValue(o, ConvertTo(value, f.FieldType))
            Return o
        End Function

        ''' <summary>Creates db.table from Schema\&lt;table&gt;.sql beside the exe (or Schema\&lt;kind&gt;.&lt;table&gt;.sql, or the file
        ''' of the table name without its trailing digits, e.g. jr202401 -> jr.sql), creating the database first.</summary>
        Public Function TableCreate(con As MySqlConnection, kind As String, db As String, table As String) As Boolean
            Dim dir = Path.Combine(BasePath, "Schema")
            ' For kind "emr" and table "jr202401", the files tried are emr.jr202401.sql,
            ' jr202401.sql, emr.jr.sql and then jr.sql, all lower-cased; the first one that exists
            ' wins.
            Dim baseName = table.TrimEnd("0123456789".ToCharArray())
            Dim file = {kind & "." & table, table, kind & "." & baseName, baseName}.Select(Function(n) Path.Combine(dir, n.ToLower() & ".sql")).FirstOrDefault(Function(f) IO.File.Exists(f))
            If file Is Nothing Then
                ErrLog2("TableCreate - no schema file for " & table, True)
                Return False
            End If
            ' Every CREATE TABLE IF NOT EXISTS header in the file is retargeted to db.table, so
            ' one schema file serves any database and any suffixed table name; a header written
            ' without IF NOT EXISTS is left unchanged.
            Dim sql = System.Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(file),
                "CREATE\s+TABLE\s+IF\s+NOT\s+EXISTS\s+[`\w.]+", $"CREATE TABLE IF NOT EXISTS `{db}`.`{table}`", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If con.State <> ConnectionState.Open Then con.Open()
            ' The database is created before the table statement runs on the same command, so a
            ' new database works on first use; SQL errors propagate, and False means only that no
            ' schema file was found.
            Using cmd As New MySqlCommand($"CREATE DATABASE IF NOT EXISTS `{db}`", con)
                cmd.ExecuteNonQuery()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
            Return True
        End Function

        Public Function TableExist(con As MySqlConnection, kind As String, db As String, table As String, Optional showMsg As Boolean = False) As Boolean
            ' db "" keeps con's current database because information_schema is named in the query;
            ' COUNT(*) arrives as a 64-bit integer, hence Long.
            Dim n = DpQueryFirst(Of Long)(con, "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = @db AND table_name = @table", New With {db, table}, "")
            If n = 0 AndAlso showMsg Then Msg($"{db}.{table} 테이블이 없습니다.", MessageBoxButtons.OK, 1, "")
            Return n > 0
        End Function

        ''' <summary>"col = VALUES(col), ..." for every column of db.table, for ON DUPLICATE KEY UPDATE.</summary>
        Public Function DuplicateStringSeek_ds(con As MySqlConnection, db As String, table As String) As String
            ' Column names come in table order; columns id and name give " id = VALUES(id), name =
            ' VALUES(name) ", with spaces at both ends for splicing into SQL text.
            Dim cols = DpQuery(Of String)(con, "SELECT column_name FROM information_schema.columns WHERE table_schema = @db AND table_name = @table ORDER BY ordinal_position", New With {db, table}, "")
            Return " " & String.Join(", ", cols.Select(Function(c) $"{c} = VALUES({c})")) & " "
        End Function

        ''' <summary>The select expression of an encrypted column; columns are stored plain here.</summary>
        Public Function Decryptsql(col As String, asName As String) As String
            Return $"{col} AS {asName}"
        End Function

        ''' <summary>Text made safe for a quoted SQL literal, cut to len characters when len &gt; 0.</summary>
        Public Function SqlStr(s As Object, Optional len As Integer = 0) As String
            Dim t = s & ""
            ' The cut is made on the raw text before escaping, so the escaped result can be longer
            ' than len.
            If len > 0 AndAlso t.Length > len Then t = t.Substring(0, len)
            Return MySqlHelper.EscapeString(t)
        End Function

        Public Function GetStr(s As Object, Optional len As Integer = 0) As String
            Return SqlStr(s, len)
        End Function

        ''' <summary>Folder of the program and its setting files.</summary>
        Public ReadOnly Property BasePath As String
            Get
                ' This is the folder of the assembly that defines modCommon; the setting file, the
                ' Schema folder and the Log folder are all located from it.
                Return Path.GetDirectoryName(GetType(modCommon).Assembly.Location)
            End Get
        End Property

        ''' <summary>Value of key in [section] of an ini file ("" when absent).</summary>
        Public Function IniFile_Read(file As String, section As String, key As String) As String
            If Not IO.File.Exists(file) Then Return ""
            Dim inSection = False
            ' Section names and keys match without regard to case, and lines starting with ";" are
            ' skipped; the value is everything after the first "=", trimmed, so "a = b=c" gives
            ' "b=c" for key a. The first matching key wins.
            For Each raw In IO.File.ReadAllLines(file)
                Dim line = raw.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                    Dim k = line.Substring(0, line.IndexOf("="c)).Trim()
                    If String.Equals(k, key, StringComparison.OrdinalIgnoreCase) Then Return line.Substring(line.IndexOf("="c) + 1).Trim()
                End If
            Next
            Return ""
        End Function

        ''' <summary>A value of briroLix.ini beside the exe, or def.</summary>
        Public Function SetupValue(section As String, key As String, def As String) As String
            Dim v = IniFile_Read(Path.Combine(BasePath, "briroLix.ini"), section, key)
            ' An empty value counts as absent, so a line "Password=" yields def.
            Return If(v = "", def, v)
        End Function
    End Module
End Namespace
