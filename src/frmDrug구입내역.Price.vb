' Saves, deletes and re-prices purchase records kept in drugin headers and druginlist lines, and
' mirrors them into yearly cj tables with matching cp headers. Deleting a purchase soft-cancels
' the header and its lines with dc = '1'. It then recomputes each affected code's average through
' averDangaReset, which can copy that price into dated jk rows through dangaInsert. cjInsert,
' cjUpdate and CjMaxNum tie cj rows back to purchases through cj_etc1 (header auto) and cj_etc2
' (line auto). Every statement is built as text and run on the shared myCon connection.
Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient

Partial Public Class frmDrug구입내역
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes the average for one saup, quarter and code as SUM(dil_kumak) / SUM(dil_amount)
    ''' over non-cancelled lines whose dil_gubun compares as text at or below '2'. It writes the
    ''' result to every non-cancelled line of that group, whatever its gubun. With chkApply checked
    ''' it also pushes the price into jk for the first day of the month after the quarter ends.
    ''' </summary>
    Private Sub averDangaReset(Saup As String, Quarter As String, yCode As String)
        Dim kumak As Double
        Dim amount As Long
        Dim aDanga As Double
        Dim ny_quarter As String = ""
        Dim nYmd As String = ""
        Dim Oraw As DataTable
        Dim sql As String
        Dim sqlc As String
        Dim JkCode As String
        Try

            sql = " SELECT SUM(dil_kumak) AS kumak, SUM(dil_amount) AS amount FROM druginlist "
            sql += String.Format(" WHERE dil_saup = '{0}' ", SqlText(Saup))
            sql += String.Format(" AND dil_quarter = '{0}' ", SqlText(Quarter))
            sql += String.Format(" AND dil_ycode = '{0}' ", SqlText(yCode))
            sql += " AND dil_gubun <= '2' "
            sql += " AND dil_dc <> '1' "
            Oraw = modCommon.My_SELECT(modCommon.myCon, sql, WSREC.DBDir)
            ' An aggregate without GROUP BY yields one row. When no lines match, the sums come
            ' back NULL, and the IsDBNull checks below turn them into 0.
            If Oraw.Rows.Count = 0 Then
                Oraw = Nothing
                Exit Sub
            End If
            kumak = 0
            ' DataTable column lookup ignores case, so "Kumak" finds the alias kumak.
            If IsDBNull(Oraw.Rows(0)("Kumak")) = False Then
                kumak = CDec(Oraw.Rows(0)("Kumak"))
            End If

            amount = 0
            If IsDBNull(Oraw.Rows(0)("aMount")) = False Then
                amount = CDec(Oraw.Rows(0)("aMount"))
            End If

            Oraw = Nothing

            aDanga = 0

            ' Requiring both sums to be non-zero avoids dividing by zero. Otherwise aDanga stays
            ' 0, and 0 is still written to the lines below.
            If kumak <> 0 And amount <> 0 Then
                ' Example: kumak 15000 over amount 4 gives 3750. RoundD rounds to 0 decimals here.
                aDanga = RoundD(kumak / amount, 0, False, "")
            End If

            sqlc = " UPDATE druginlist SET "
            sqlc += String.Format(" dil_adanga = {0} ", aDanga)
            sqlc += String.Format(" WHERE dil_saup = '{0}' ", SqlText(Saup))
            sqlc += String.Format(" AND dil_quarter = '{0}' ", SqlText(Quarter))
            sqlc += String.Format(" AND dil_ycode = '{0}' ", SqlText(yCode))
            sqlc += " AND dil_dc <> '1' "
            My_EXECUTE(modCommon.myCon, sqlc, WSREC.DBDir)

            ' Quarter is a four-digit year followed by the quarter digit. For example, "20243"
            ' maps to "20241101" and "20244" to "20250201". Any other digit leaves nYmd empty.
            If chkApply.Checked = True Then
                ny_quarter = Mid(Quarter, 5, 1)
                Select Case ny_quarter
                    Case "1"
                        nYmd = Strings.Left(Quarter, 4) & "0501"
                    Case "2"
                        nYmd = Strings.Left(Quarter, 4) & "0801"
                    Case "3"
                        nYmd = Strings.Left(Quarter, 4) & "1101"
                    Case "4"
                        nYmd = CStr(CDbl(Strings.Left(Quarter, 4)) + 1) & "0201"
                End Select

                Dim mDanga As Double
                mDanga = maxDangaSeek(yCode, nYmd)
                ' The value from maxDangaSeek serves as a fallback when no average could be
                ' computed. It is also stored separately as BoKDanga in dangaInsert.
                If aDanga = 0 Then aDanga = mDanga

                ' Every distinct jk_code tied to this yCode receives its own dated row at nYmd.
                sql = " SELECT DISTINCT jk_code FROM jk "
                sql += String.Format(" WHERE jk_ycode = '{0}' ", SqlText(yCode))
                sql += " ORDER BY jk_code ASC "
                Oraw = modCommon.My_SELECT(modCommon.myCon, sql, WSREC.DBDir)
                If Oraw.Rows.Count = 0 Then
                    Oraw = Nothing
                    Exit Sub
                End If

                For Each dr As DataRow In Oraw.Rows
                    JkCode = Trim(dr("jk_code") & "")
                    Call dangaInsert(JkCode, yCode, nYmd, aDanga, mDanga)
                Next
                Oraw = Nothing

                Exit Sub
            End If
        Catch ex As Exception
            Oraw = Nothing
            ErrLog2(ex.Message, True)
        End Try

    End Sub


    ''' <summary>
    ''' Takes the newest jk row for YsCode dated on or before Ymd, re-dates it to Ymd and overwrites
    ''' its prices, user and Etc6. It writes the result with REPLACE INTO. The "A" and "U" log
    ''' entries are decided around that write, so their order relative to it matters.
    ''' </summary>
    Private Sub dangaInsert(YsCode As String, yCode As String, Ymd As String, aDanga As Double, mDanga As Double)
        Dim rs As DataTable
        Dim SQL As String
        Dim JKR As JkRecord = New JkRecord()
        Dim jAfter As String
        Dim nSQL As String

        Try
            SQL = " SELECT * FROM jk "
            SQL = SQL & " WHERE jk_code = '" + SqlText(YsCode) + "' "
            SQL = SQL & " AND jk_ymd <= '" + SqlText(Ymd) + "' "
            SQL += " ORDER BY jk_ymd DESC "
            SQL += " LIMIT 1 "

            rs = My_SELECT(modCommon.myCon, SQL, WSREC.DBDir)
            ' With no jk row on or before Ymd there is nothing to copy, so no price is written for
            ' this code.
            If rs.Rows.Count = 0 Then
                rs = Nothing
                Exit Sub
            End If

            Call jkRecordClear(JKR)
            JKR = JkRead(rs.Rows(0))

            rs = Nothing

            ' This snapshot is taken at the source row's own date, before JKR.Ymd is changed. The
            ' comparison after the write therefore sets it against the row at Ymd.
            jAfter = frm약수가등록.JkDataToString(JKR.Code, JKR.Ymd, False)

            JKR.Ymd = Ymd
            JKR.BoDanga = CStr(aDanga)
            JKR.jbDanga = CStr(aDanga)
            JKR.BoKDanga = CStr(mDanga)
            JKR.UserName = _currentUser.ID
            JKR.Etc6 = "1"

            ' Existence is tested before the REPLACE. That way the "A" entry is logged only when
            ' no row existed at Ymd.
            If frm약수가등록.JkExists(JKR.Code, Ymd, False) = False Then
                frm약수가등록.jkLogSave("A", JKR.UserName, JKR.Code, Ymd, False)
            End If

            ' MySQL REPLACE removes any row that collides on a unique key and inserts this one.
            ' jk_bosdanga, jk_jbkdanga and jk_jbsdanga are written as '0' regardless of the source
            ' row.
            nSQL = " REPLACE INTO jk "
            nSQL += " ( jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_engmyung, jk_tejang, jk_bogu, jk_bogasan, jk_jbgu, jk_jbgasan, jk_sjgu, jk_sjgasan, jk_gHcheck, jk_smcheck, jk_naicheck, jk_xraycheck, "
            nSQL += " jk_macheck, jk_ycodecheck, jk_bodanga, jk_bokdanga, jk_bosdanga, jk_jbdanga, jk_jbkdanga, jk_jbsdanga, jk_ildanga, jk_noincheck, jk_extend, jk_daeche, jk_username, jk_addPct, jk_minusPct, "
            nSQL += " jk_dur, jk_age, jk_agedanwi, jk_etc1, jk_etc2, jk_etc3, jk_etc6 ) "
            nSQL += " VALUES ( "
            nSQL += " '" & SqlText(JKR.Code) & "', '" & SqlText(JKR.Ymd) & "', '" & SqlText(JKR.yCode) & "', '" & SqlText(JKR.KorMyung) & "', '" & SqlText(JKR.EngMyung) & "', '" & SqlText(JKR.Tejang) & "', '" & SqlText(JKR.boGu) & "', '" & SqlText(JKR.BoGasan) & "', "
            nSQL += " '" & SqlText(JKR.jbGu) & "', '" & SqlText(JKR.JbGasan) & "', '" & SqlText(JKR.sjGu) & "', '" & SqlText(JKR.SjGasan) & "', '" & SqlText(JKR.GhCheck) & "', '" & SqlText(JKR.Smcheck) & "', '" & SqlText(JKR.NaiCheck) & "', '" & SqlText(JKR.Xraycheck) & "', "
            nSQL += " '" & SqlText(JKR.MaCheck) & "', '" & SqlText(JKR.yCodeCheck) & "', '" & SqlText(JKR.BoDanga) & "', '" & SqlText(JKR.BoKDanga) & "', '0', '" & SqlText(JKR.jbDanga) & "', '0', '0', '" & SqlText(JKR.ilDanga) & "', '" & SqlText(JKR.NoinCheck) & "', "
            nSQL += " '" & SqlText(JKR.Extend) & "', '" & SqlText(JKR.Daeche) & "', '" & SqlText(JKR.UserName) & "', '" & SqlText(JKR.AddPct) & "', '" & SqlText(JKR.MinusPct) & "', '" & SqlText(JKR.Dur) & "', '" & SqlText(JKR.Age) & "', '" & SqlText(JKR.AgeDanwi) & "', "
            nSQL += " '" & SqlText(JKR.Etc1) & "', '" & SqlText(JKR.Etc2) & "', '" & SqlText(JKR.Etc3) & "', '" & SqlText(JKR.Etc6) & "'  ) "

            My_EXECUTE(modCommon.myCon, nSQL, WSREC.DBDir)

            If jAfter <> frm약수가등록.JkDataToString(JKR.Code, JKR.Ymd, False) Then
                frm약수가등록.jkLogSave("U", _currentUser.ID, JKR.Code, JKR.Ymd, False)
            End If


        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the cj row linked to this line by cj_etc1 = header auto, cj_etc2 = line auto and
    ''' cj_smcode = code. If none exists, nothing happens. With DC empty, the row is rewritten,
    ''' keeping its cj_num, cj_gmgubun and cj_dup. Otherwise every cj row with that etc1/etc2 pair
    ''' is deleted, whatever its code.
    ''' </summary>
    Private Sub cjUpdate(Tbl As String, dilR As DrugInListRecord, Optional DC As String = "")
        Dim s As String
        Dim sql As String
        Dim Num As String, Gubun As String, Dup As Integer
        Dim nGubun As String

        Dim raw As DataTable
        Try

            s = " SELECT * FROM " & Tbl & " WHERE cj_etc1 = '" & SqlText(dilR.diAuto) & "' "
            s = s & " AND cj_etc2 = '" & SqlText(dilR.Auto) & "' "
            s = s & " AND cj_smcode = '" & SqlText(dilR.YsCode) & "' "

            raw = My_SELECT(myCon, s, WSREC.DBDir)
            If raw.Rows.Count > 0 Then
                Num = Trim(raw.Rows(0)("cj_num") & "")
                Gubun = Trim(raw.Rows(0)("cj_gmgubun") & "")
                ' cj_dup text converts implicitly to Integer. A non-numeric value throws and ends
                ' in ErrLog2.
                Dup = Trim(raw.Rows(0)("cj_dup") & "")

                nGubun = "0"
                ' Only line gubun "3" maps to cj_gubun "1"; every other value maps to "0".
                If dilR.Gubun = "3" Then nGubun = "1"

                If DC = "" Then
                    ' This rewrite sets cj_yanghan to 'Y' and fills the unit and etc3–etc5 columns
                    ' with single spaces. cjInsert instead leaves cj_yanghan out and writes empty
                    ' strings.
                    s = String.Format(" REPLACE INTO {0}(
cj_yanghan, cj_ymd, cj_num, cj_gmgubun, cj_gmcode, cj_dup,
cj_smcode, cj_gubun, cj_danwigubun, cj_danwi, cj_su,
cj_danga, cj_kumak, cj_user, cj_etc1, cj_etc2,
cj_etc3, cj_etc4, cj_etc5
) VALUES (
'Y', '{1}', '{2}', '{3}', '{4}', {5},
'{6}', '{7}', ' ', ' ', {8},
{9}, {10}, '{11}', '{12}',
'{13}', ' ', ' ', ' ' ) ", Tbl, SqlText(dilR.Ymd), SqlText(Num), SqlText(Gubun), SqlText(dilR.Site), Dup, SqlText(dilR.YsCode), nGubun, dilR.aMount, dilR.Danga, dilR.Kumak, SqlText(_currentUser.ID), SqlText(dilR.diAuto), SqlText(dilR.Auto))

                    My_EXECUTE(myCon, s, WSREC.DBDir)
                Else
                    sql = " DELETE FROM " & Tbl
                    sql = sql & " WHERE cj_etc1 = '" & SqlText(dilR.diAuto) & "' "
                    sql = sql & " AND cj_etc2 =  '" & SqlText(dilR.Auto) & "' "
                    My_EXECUTE(myCon, sql, WSREC.DBDir)
                End If
            End If
            raw = Nothing

        Catch ex As Exception
            raw = Nothing
            ErrLog2(ex.Message, True)
        End Try

    End Sub


    ''' <summary>
    ''' Adds the cj row for one purchase line. It has no Try block, so database errors reach the
    ''' caller.
    ''' </summary>
    Private Sub cjInsert(Tbl As String, dilR As DrugInListRecord, IbNum As String, ChulNum As String, Auto As Double)
        Dim s As String
        Dim Gubun As String
        Dim Num As String
        Dim nGubun As String

        Dim raw As DataTable

        ' Lines with gubun below 4, including an empty gubun since Val("") is 0, are filed under
        ' gmgubun "1" with IbNum. The rest go under "2" with ChulNum.
        If Val(dilR.Gubun) < 4 Then
            Gubun = "1"
            Num = IbNum
        Else
            Gubun = "2"
            Num = ChulNum
        End If

        s = " SELECT * FROM " & Tbl
        s = s & " WHERE cj_etc1 = '" & SqlText(dilR.diAuto) & "' "
        s = s & " AND cj_gmgubun = '" & Gubun & "' "

        raw = My_SELECT(myCon, s, WSREC.DBDir)
        ' An existing cj row for the same header and gmgubun supplies its cj_num. This keeps all
        ' lines of one purchase under one number instead of the freshly issued one.
        If raw.Rows.Count > 0 Then
            Num = Trim(raw.Rows(0)("cj_num") & "")
        End If
        raw = Nothing

        ' The header table takes the cj table's name with "cp" in place of its first two letters.
        ' For example, "cj2024" becomes "cp2024".
        s = " SELECT * FROM " & "cp" & Mid$(Tbl, 3)
        s = s & " WHERE cp_gmgubun = " & Gubun & " "
        ' cp_num uses three digits, so a number such as "00007" is matched as "007".
        s = s & " AND cp_num = '" & Format(Val(Num), "000") & "' "
        s = s & " AND cp_ymd = '" & SqlText(dilR.Ymd) & "' "

        raw = My_SELECT(myCon, s, WSREC.DBDir)

        ' The cp header is rewritten only when a matching one already exists. cp_ibgubun is
        ' gmgubun minus one, giving "0" or "1".
        If raw.Rows.Count > 0 Then
            s = " REPLACE INTO " & "cp" & Mid$(Tbl, 3) & "(cp_ymd, cp_ibgubun, cp_num, cp_gmgubun, cp_gmcode, cp_gmmyung ) VALUES ( "
            s = s & " '" & SqlText(dilR.Ymd) & "', '" & CStr(Val(Gubun) - 1) & "', '" & Format(Val(Num), "000") & "', '" & Gubun & "', "
            s = s & " '" + SqlText(dilR.Site) + "' , '" + SqlText(dilR.siteName) + "' ) "

            My_EXECUTE(myCon, s, WSREC.DBDir)

        End If

        raw = Nothing

        nGubun = "0"
        If dilR.Gubun = "3" Then nGubun = "1"

        s = String.Format(" REPLACE {0} SET 
                   cj_ymd = '{1}',
                   cj_num = '{2}', 
                   cj_gmgubun = '{3}',
                   cj_gmcode = '{4}', 
                   cj_dup = {5}, 
                   cj_smcode = '{6}', 
                   cj_gubun = '{7}', 
                   cj_danwigubun = '', 
                   cj_danwi = '', 
                   cj_su = {8}, 
                   cj_danga = {9}, 
                   cj_kumak = {10},
                   cj_user = '{11}',
                   cj_etc1 = '{12}', 
                   cj_etc2 = '{13}',
                   cj_etc3 = '', 
                   cj_etc4 = '', 
                   cj_etc5 = '' ", Tbl, SqlText(dilR.Ymd), SqlText(Num), SqlText(Gubun), SqlText(dilR.Site), dilR.Dup, SqlText(dilR.YsCode), nGubun, dilR.aMount, dilR.Danga, dilR.Kumak, SqlText(_currentUser.ID), SqlText(dilR.diAuto), Auto)

        My_EXECUTE(myCon, s, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Returns a drugin auto key for a saup, quarter and date, or 0 when no row matches. With
    ''' notFirst False, it selects LAST_INSERT_ID(), the connection's most recent auto-increment
    ''' value. In that case the drugin filter only decides whether any row comes back.
    ''' </summary>
    Private Function diAutoSeek(Saup As String, Quarter As String, Ymd As String, Optional notFirst As Boolean = False) As Double
        Dim rs As DataTable
        Dim Sql As String

        If notFirst = True Then
            Sql = " SELECT di_auto AS diauto FROM drugin "
        Else
            Sql = " SELECT LAST_INSERT_ID() AS diauto FROM drugin "
        End If

        ' When notFirst is True, entries with di_dc = '1' are filtered out. With no ORDER BY, the
        ' first of several matches is returned.
        Sql = Sql & " WHERE di_saup = '" & SqlText(Saup) & "' "
        Sql = Sql & " AND di_quarter = '" & SqlText(Quarter) & "' "
        Sql = Sql & " AND di_ymd = '" & SqlText(Ymd) & "' "
        If notFirst = True Then Sql = Sql & " AND di_dc <> '1' "

        rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            diAutoSeek = 0
        Else
            ' CDbl will throw on a NULL value, and nothing here catches it.
            diAutoSeek = CDbl(rs.Rows(0)("diAuto"))
        End If
        rs = Nothing

    End Function

    ''' <summary>
    ''' Returns, through Ib and Chul, the next five-digit cj_num for gmgubun "1" and "2" on date
    ''' Ymd. Example: a current max of "00041" gives "00042".
    ''' </summary>
    Private Sub CjMaxNum(ByRef Ib As String, ByRef Chul As String, Tbl As String, Ymd As String)
        Dim rs As DataTable
        Dim Sql As String
        Sql = " SELECT cj_gmgubun, max(cj_num) as maxnum FROM " & Tbl
        Sql = Sql & " WHERE cj_ymd = '" & SqlText(Ymd) & "' "
        Sql += " GROUP By cj_ymd, cj_gmgubun "

        rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' With no cj rows for the date, both numbers start at "00001".
        If rs.Rows.Count = 0 Then
            rs = Nothing
            Ib = "00001"
            Chul = "00001"
            Exit Sub
        End If

        For Each dr As DataRow In rs.Rows
            If Trim(dr("cj_gmgubun") & "") = "1" Then
                Ib = Format(Val(Trim(dr("maxnum")) + 1), "00000")
            ElseIf Trim(dr("cj_gmgubun") & "") = "2" Then
                Chul = Format(Val(Trim(dr("maxnum")) + 1), "00000")
            End If
        Next

        rs = Nothing

        ' A gubun absent from the result keeps whatever the caller passed in. Because VB treats
        ' Nothing as equal to "", both Nothing and "" become "00001".
        If Ib = "" Then Ib = "00001"
        If Chul = "" Then Chul = "00001"

    End Sub

    ''' <summary>
    ''' The permission check is keyed on the current di_auto. Clearing and reloading run only when
    ''' DrugInSave reports success.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Dim keyName() As String = {"di_auto"}
        Dim keyValue() As String = {Trim(_currentDrugIn.Auto)}

        If AuthInsertUpdate(_currentUser, "약수가등록", "drugin", keyName, keyValue) = False Then Exit Sub
        If DrugInSave() = False Then Exit Sub
        DrugInClear(False)
        ListLoad()
    End Sub
    ''' <summary>
    ''' Soft-deletes the purchase chosen by saup, quarter and purchase date. It then re-averages
    ''' each affected code and removes the matching cj rows when enabled.
    ''' </summary>
    Private Sub DrugInDelete()
        Dim s As String
        Dim sql As String
        Dim SAUP As String
        Dim us_quarter As String
        Dim nYmd As String
        Dim Auto As Double
        Dim Oraw As DataTable
        Dim yCode As String
        Dim dilAuto As Double

        SAUP = Strings.Left(cmbSaup.GetValue, 2)
        If Trim(SAUP) = "" Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The quarter key is the first four characters plus the sixth, skipping the fifth. For
        ' example, "2024-3" gives "20243", matching the Quarter format used by averDangaReset.
        us_quarter = Strings.Left(cmbQuarter.EditValue, 4) & Mid(cmbQuarter.EditValue, 6, 1)
        If Trim(us_quarter) = "" Then
            Msg("분기를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        nYmd = Format(PurchaseDatePicker.Value, "yyyyMMdd")

        ' Only non-cancelled headers are found. When none matches, the method returns before
        ' asking for confirmation.
        Auto = diAutoSeek(SAUP, us_quarter, nYmd, True)
        If Auto = 0 Then Exit Sub

        If Msg("자료를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Try
            s = " UPDATE drugin SET "
            s += " di_dc = '1', "
            ' The cancel time is the server clock formatted as a 14-digit yyyyMMddHHmmss string.
            s += " di_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            s += " di_dcuser = '" & SqlText(_currentUser.ID) & "', "
            s += " di_dccert = '' "
            s += " WHERE di_auto = " & Auto & " "

            My_EXECUTE(myCon, s, WSREC.DBDir)

            sql = " SELECT * FROM druginlist "
            sql += " WHERE dil_diauto = " & Auto & " "
            Oraw = My_SELECT(myCon, sql, WSREC.DBDir)
            If Oraw.Rows.Count > 0 Then
                For Each dr As DataRow In Oraw.Rows
                    dilAuto = CDbl(dr("dil_auto"))
                    yCode = Trim(dr("dil_ycode") & "")
                    s = " UPDATE druginlist SET "
                    s += " dil_dc = '1', "
                    s += " dil_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    s += " dil_dcuser = '" & SqlText(_currentUser.ID) & "', "
                    s += " dil_dccert = '' "
                    s += " WHERE dil_auto = " & dilAuto & " "
                    My_EXECUTE(myCon, s, WSREC.DBDir)
                    ' The line is marked first so that averDangaReset, which skips dil_dc = '1',
                    ' leaves it out of the new average. The reset runs once per line, even when
                    ' several lines share a code.
                    averDangaReset(SAUP, us_quarter, yCode)
                Next
            End If
            Oraw = Nothing

            ' The cj table is chosen by the purchase date's year, such as cj2024. Every row linked
            ' to the header through cj_etc1 is removed, not only rows for one code.
            If UCase$(WSREC.Setup87) = "Y" Then
                sql = " SELECT * FROM cj" & Strings.Left(nYmd, 4)
                sql = sql & " WHERE cj_etc1 = '" & Auto & "' "
                Oraw = My_SELECT(myCon, sql, WSREC.DBDir)
                If Oraw.Rows.Count > 0 Then
                    s = " DELETE FROM cj" & Strings.Left(nYmd, 4)
                    s = s & " WHERE cj_etc1 = '" & Auto & "' "
                    My_EXECUTE(myCon, s, WSREC.DBDir)
                End If
                Oraw = Nothing
            End If

        Catch ex As Exception
            Oraw = Nothing
            ErrLog2(ex.Message, True)
        End Try


    End Sub
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If AuthChk(_currentUser, "약수가등록", "d", True) = False Then Exit Sub
        ' DrugInDelete has no result. The form is cleared and reloaded even when it stopped early
        ' or the user answered No.
        DrugInDelete()
        DrugInClear(False)
        ListLoad()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub txtSeekCode_GotFocus(sender As Object, e As EventArgs) Handles txtSeekCode.GotFocus
        ' Seek index 0 switches input to Hangul and indices 1 and 2 to alphanumeric. Other indices
        ' leave the IME mode unchanged.
        Select Case cmbSeek.SelectedIndex
            Case 0
                txtSeekCode.ImeMode = ImeMode.Hangul
            Case 1, 2
                txtSeekCode.ImeMode = ImeMode.Alpha
        End Select
    End Sub

    Private Sub txtSeekCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSeekCode.KeyDown
        Dim seek As Integer
        Dim yCode As String
        Dim nYmd As String

        Select Case e.KeyCode
            Case Keys.Enter
                ' Searching is refused while ListShow is set, so a second Enter cannot start a
                ' lookup during a load.
                If ListShow = True Then
                    Msg("리스트 조회중입니다." & vbCrLf & "잠시만 기다려 주세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                seek = cmbSeek.SelectedIndex()
                yCode = Trim(txtSeekCode.Text)
                nYmd = Format(PurchaseDatePicker.Value, "yyyyMMdd")
                If seek = 1 Then
                    ' Only seek mode 1 passes the typed code through NumFormat before the lookup.
                    yCode = NumFormat(yCode)
                End If
                Call ysList(nYmd, seek, yCode)
                sprList1.Focus()
        End Select

    End Sub

    Private Sub cmbQuarter_Enter(sender As Object, e As EventArgs) Handles cmbQuarter.Enter
        Call QuarterComboSet()
        ListRead()
    End Sub

    Private Sub dtpymd_CloseUp(sender As Object, e As EventArgs) Handles PurchaseDatePicker.CloseUp
        ' Before FormLoadCheck is set, closing the date picker neither rebuilds the quarter list
        ' nor rereads the data.
        If FormLoadCheck = True Then
            Call QuarterComboSet()
            ListRead()
        End If
    End Sub

    Private Sub cmbSaup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSaup.SelectedIndexChanged
        Dim sSaup As String


        sSaup = Strings.Left(cmbSaup.GetValue, 2)
        ' The first two characters of the selected saup must be numeric before HospitalDisplay
        ' runs.
        If IsNumeric(sSaup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        HospitalDisplay(sSaup)

    End Sub

    Private Sub GubunRowsColorSet()
        Dim SP As FarPoint.Win.Spread.SheetView
        Dim nCol As Integer

        SP = sprDrugList.ActiveSheet

        nCol = SP.ActiveColumnIndex

        ' Only edits in column 2 recolor the row. Values starting with "3" show the whole active
        ' row in red and all others in black.
        Select Case nCol
            Case 2
                If Strings.Left(SP.Cells(SP.ActiveRowIndex, 2).Text, 1) = "3" Then
                    SP.Rows(SP.ActiveRowIndex).ForeColor = Color.Red
                Else
                    SP.Rows(SP.ActiveRowIndex).ForeColor = Color.Black
                End If
        End Select

        SP = Nothing
    End Sub

    Private Sub sprDrugList_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDrugList.ComboCloseUp
        Call GubunRowsColorSet()
    End Sub

    Private Function GetSiteName(value As String)
        ' The combo text is fixed-width: the name fills characters 1–30 and the number characters
        ' 32–43, with hyphens stripped from the number.
        GetSiteName = Strings.Left(value, 30)?.Trim
    End Function

    Private Function GetSiteNo(value As String)
        GetSiteNo = Replace(Mid(value, 32, 12), "-", "")?.Trim
    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing into "" before escaping. The result carries no surrounding
    ''' quotes, so callers add them around the value.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
