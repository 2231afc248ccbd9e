' Maker's common library: setup records, base-list settings, log kinds, colours and the order link.
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon
    ''' <summary>The clinic setup record (setup rows of saup "00", one per field name).</summary>
    Public Class SuRec
        ''' <summary>
        ''' Database names, preset here and public fields, so they can be changed after
        ''' construction.
        ''' </summary>
        Public DBDir As String = "cs2002"
        Public JinryoDir As String = "jinryo"
        Public MisDir As String = "hjinryo"
        Public Local, JaboPer, IlbanPer As String
        Public Setup4, Setup60, Setup72, Setup84, Setup87, Setup120, Setup191, Setup238, Setup239 As String
        Public HanbangYn, HanLocalYn, PassYn, Kiosk, Jaboyn, Jinmc, CityYn As Boolean
    End Class

    ''' <summary>The setup record of one site (setup rows of saup n).</summary>
    Public Structure KwaSuRec
        Public Yoyangno, SangHo, kSetup4, kSetup10, kSetup28 As String
    End Structure

    ''' <summary>
    ''' CsLog writes kind.ToString() into log_kind, so each member's name is what the log rows show;
    ''' renaming a member changes what new rows record.
    ''' </summary>
    Public Enum SaveLogKind
        Add
        Insert
        Update
        Edit
        Delete
        NewData
        UpdateData
        DeleteData
    End Enum

    Public Class ClickColor
        ''' <summary>Back colour of dialysis order cells.</summary>
        Public Shared ReadOnly ToosukOrder As Color = Color.FromArgb(255, 204, 255)
    End Class

    ''' <summary>Program settings kept in the baselist table (bl_section, bl_key, bl_value).</summary>
    Public Class clsBaseList
        Public Shared Function Exists(section As String, key As String) As Boolean
            ' Only the presence of the row counts (COUNT > 0); bl_value is not looked at, so a row
            ' with an empty value still reads as True.
            Return modCommon.DpQueryFirst(Of Long)(modCommon.myCon, "SELECT COUNT(*) FROM baselist WHERE bl_section = @section AND bl_key = @key", New With {section, .key = key}, modCommon.WSREC.DBDir) > 0
        End Function

        Public Shared Function Read(section As String, key As String) As String
            ' & "" turns the Nothing of a missing row into "", so "absent" and "empty" read the
            ' same.
            Return modCommon.DpQueryFirst(Of String)(modCommon.myCon, "SELECT bl_value FROM baselist WHERE bl_section = @section AND bl_key = @key", New With {section, .key = key}, modCommon.WSREC.DBDir) & ""
        End Function

        Public Shared Sub Delete(section As String, key As String)
            modCommon.DpExecute(modCommon.myCon, "DELETE FROM baselist WHERE bl_section = @section AND bl_key = @key", New With {section, .key = key}, modCommon.WSREC.DBDir)
        End Sub

        Public Shared Sub Replace(section As String, key As String, value As String)
            ' REPLACE INTO overwrites any existing row that shares a unique key with the new one,
            ' so this both adds and updates.
            modCommon.DpExecute(modCommon.myCon, "REPLACE INTO baselist (bl_section, bl_key, bl_value) VALUES (@section, @key, @value)", New With {section, .key = key, value}, modCommon.WSREC.DBDir)
        End Sub
    End Class

    Partial Public Module modCommon
        ''' <summary>
        ''' BaseListR and BaseListData are two separate instances. Neither caches anything, since
        ''' every flag is read live, so both give the same answers.
        ''' </summary>
        Public ReadOnly Property BaseListR As New BaseListRecord
        Public ReadOnly Property BaseListData As New BaseListRecord
    End Module

    ''' <summary>The base-list settings by section; each flag is set when its (section, name) row exists.</summary>
    Public Class BaseListRecord
        ''' <summary>
        ''' Each property binds one section name, which must match bl_section exactly.
        ''' </summary>
        Public ReadOnly Property 검진실 As New BaseListSection("검진실")
        Public ReadOnly Property 실손보험청구 As New BaseListSection("실손보험청구")
        Public ReadOnly Property 병동 As New BaseListSection("병동")
        Public ReadOnly Property 투석실 As New BaseListSection("투석실")
        Public ReadOnly Property 약수가등록 As New BaseListSection("약수가등록")
    End Class

    Public Class BaseListSection
        Private ReadOnly _s As String
        Friend Sub New(section As String)
            _s = section
        End Sub
        Public ReadOnly Property 검진사용 As Boolean
            Get
                ' Every read of a flag sends a query, so a change in baselist shows at once, at
                ' the cost of one round trip per access.
                Return clsBaseList.Exists(_s, "검진사용")
            End Get
        End Property
        Public ReadOnly Property 간호묶음세트사용 As Boolean
            Get
                Return clsBaseList.Exists(_s, "간호묶음세트사용")
            End Get
        End Property
        Public ReadOnly Property 투석오더사용여부 As Boolean
            Get
                Return clsBaseList.Exists(_s, "투석오더사용여부")
            End Get
        End Property
        Public ReadOnly Property 보험100 As Boolean
            Get
                Return clsBaseList.Exists(_s, "보험100")
            End Get
        End Property
        Public ReadOnly Property CIcorpName As String
            Get
                ' Gives "" when the key is absent.
                Return clsBaseList.Read(_s, "CIcorpName")
            End Get
        End Property
    End Class

    ''' <summary>Writes a copy of the rows of db.table matching where (" AND ...") into cs2002log.&lt;table&gt;log with the
    ''' kind, user and time in log_kind, log_user, log_time.</summary>
    Public Class CsLog
        Public Shared Sub Save(db As String, table As String, kind As SaveLogKind, userId As String, where As String)
            Dim logTable = table & "log"
            ' The log table is created in cs2002log on first use when it does not exist yet.
            If Not modCommon.TableExist(modCommon.myCon, "", "cs2002log", logTable) Then modCommon.TableCreate(modCommon.myCon, "", "cs2002log", logTable)
            ' Takes only the columns that exist both in db.table and in the log table, in the
            ' source's column order, so a source column missing from the log is skipped rather
            ' than breaking the insert.
            Dim cols = modCommon.DpQuery(Of String)(modCommon.myCon, "SELECT a.column_name FROM information_schema.columns a JOIN information_schema.columns b ON b.table_schema = 'cs2002log' AND b.table_name = @logTable AND b.column_name = a.column_name WHERE a.table_schema = @db AND a.table_name = @table ORDER BY a.ordinal_position", New With {db, table, logTable}, "")
            ' With no shared column (for example, an unknown table), nothing is logged.
            If cols.Count = 0 Then Return
            Dim c = String.Join(", ", cols)
            ' Copies every source row that matches where, in one statement; an empty where copies
            ' the whole table.
            modCommon.DpExecute(modCommon.myCon, $"INSERT INTO cs2002log.{logTable} ({c}, log_kind, log_user, log_time) SELECT {c}, @kind, @userId, NOW() FROM {db}.{table} WHERE 1 = 1 {where}", New With {.kind = kind.ToString(), userId}, db)
        End Sub
    End Class

    Namespace OrderLink
        ''' <summary>A screen that takes orders (bundles, drugs) sent from another screen.</summary>
        Public Interface IOrderLink
            Sub OrderLink(jy As pelnodexCalculateStructure.clsCalculateStructure.jyRecord, hanbang As Boolean)
            Function Ohno(Code As String, Optional Jin As String = "") As Boolean
        End Interface

        ''' <summary>The open order screens; Send hands an order to each of them.</summary>
        Public Class OrderLinkLib
            ''' <summary>
            ''' One shared instance; screens join it with AddListener and leave with RemoveListener.
            ''' </summary>
            Public Shared ReadOnly Property Instance As New OrderLinkLib
            Private ReadOnly _listeners As New List(Of IOrderLink)

            Public Sub AddListener(l As IOrderLink)
                ' A screen that is already listed is not added again, so each Send reaches it
                ' once.
                If Not _listeners.Contains(l) Then _listeners.Add(l)
            End Sub

            Public Sub RemoveListener(l As IOrderLink)
                ' Removing a screen that is not listed does nothing.
                _listeners.Remove(l)
            End Sub

            Public Sub Send(jy As pelnodexCalculateStructure.clsCalculateStructure.jyRecord, hanbang As Boolean)
                ' The loop runs over a ToList copy, so a listener may add or remove screens during
                ' its OrderLink call without breaking the loop. Calls go in the order of
                ' registration.
                For Each l In _listeners.ToList()
                    l.OrderLink(jy, hanbang)
                Next
            End Sub
        End Class
    End Namespace
End Namespace
