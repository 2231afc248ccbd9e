Imports pelnodexModCommon.modCommon

''' <summary>Table upkeep run once by modMainUpdate.mainUpdate after a program update.</summary>
Public Class TableInsert
    ''' <summary>Creates each table from its schema file; a table made by an older version gets the columns it lacks.</summary>
    Private Shared Sub Make(ParamArray tables() As String)
        Const tmp = "tableinsert_tmp"
        Dim db = WSREC.DBDir
        For Each t In tables
            If Not TableExist(myCon, "", db, t) Then
                TableCreate(myCon, "", db, t)
            ElseIf TableCreate(myCon, "", tmp, t) Then
                Dim have = DpQuery(Of String)(myCon, "SELECT column_name FROM information_schema.columns WHERE table_schema = @db AND table_name = @t", New With {db, t}, "")
                For Each line In My_SELECT(myCon, $"SHOW CREATE TABLE `{tmp}`.`{t}`", "").Rows(0)(1).ToString().Split(ChrW(10))
                    Dim m = Text.RegularExpressions.Regex.Match(line.Trim().TrimEnd(","c), "^`(\w+)` .*")
                    If m.Success AndAlso Not have.Contains(m.Groups(1).Value, StringComparer.OrdinalIgnoreCase) Then My_EXECUTE(myCon, $"ALTER TABLE `{db}`.`{t}` ADD COLUMN {m.Value}", "")
                Next
                My_EXECUTE(myCon, $"DROP DATABASE `{tmp}`", "")
            End If
        Next
    End Sub

    ''' <summary>The general table, and its h-table when the clinic keeps traditional medicine.</summary>
    Private Shared Sub MakeH(ParamArray tables() As String)
        Make(tables)
        If WSREC.HanbangYn Then Make(tables.Select(Function(t) "h" & t).ToArray())
    End Sub

    ' The holiday rows come from the holiday service (frmJinryoClose's import); here only the table.
    Sub GongHyuInserts()
        Make("kholidays")
    End Sub

    ' The kt rows are written by mainUpdate's ktTableInsert calls; here only the tables.
    Sub KtReplace()
        MakeH("kt")
    End Sub

    Sub BaseJk()
        MakeH("ys", "jk", "yj")
    End Sub

    Sub VCodeInSkReplace()
        MakeH("sk")
    End Sub

    Sub BrInsert()
        MakeH("br")
    End Sub

    Sub LabSiteInsert()
        Make("dp", "labsite")
    End Sub

    ''' <summary>Adds a setup row (saup 00) for each field of the setup record that has none, with the field's default.</summary>
    Sub SetupUpdate()
        Make("setup")
        Dim d As New SuRec
        For Each f In GetType(SuRec).GetFields()
            If f.Name <> "DBDir" Then PX("INSERT IGNORE INTO setup (st_saup, st_code, st_value) VALUES ('00', @p0, @p1)", f.Name, f.GetValue(d) & "")
        Next
    End Sub

    ' No table of this library belongs to these steps (no suclient, IR or program table is used by the code).
    Sub SuclientUpdate()
    End Sub

    Sub IRChuga()
    End Sub

    Sub ProNewInsert()
    End Sub

    ''' <summary>Adds or replaces one medical-item row (kind, code, start date, name, ..., end date) in medilist.</summary>
    Sub MedilistTableInsert(gubun As String, code As String, symd As String, myung As String, kind As String, etc1 As String, etc2 As String, etc3 As String,
                            eymd As String, etc4 As String, etc5 As String, etc6 As String, etc7 As String, etc8 As String)
        Make("medilist")
        PX("REPLACE INTO medilist (ml_gubun, ml_code, ml_symd, ml_myung, ml_kind, ml_etc1, ml_etc2, ml_etc3, ml_eymd, ml_etc4, ml_etc5, ml_etc6, ml_etc7, ml_etc8)
VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)", gubun, code, symd, myung, kind, etc1, etc2, etc3, eymd, etc4, etc5, etc6, etc7, etc8)
    End Sub
End Class
