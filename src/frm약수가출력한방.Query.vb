' A form fills the sprYs spreadsheet with code records read from the hyj, hys and hjk tables,
' filtered by the selected mode, a start/end range, the date in dtiYmd and several combo filters.
' For picking a range bound, cmdEnd_Click sets lblSize.Text to "마지막", and SearchJogun opens the
' clsSeek search. It passes the chosen code to YSResult, which uses lblSize.Text to decide whether
' txtStart or txtEnd receives it, resolving it through MyungYcodeQuery first in some modes.
' CmdOk_Click builds one range query, then runs a detail query for each code it returns. It
' appends one sheet row per accepted code, with header rows between groups when the mode groups
' results.
Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread

Partial Public Class frm약수가출력한방
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marks the lookup as targeting the end bound, so YSResult writes into txtEnd rather than
    ''' txtStart.
    ''' </summary>
    Private Sub cmdEnd_Click(sender As Object, e As EventArgs) Handles cmdEnd.Click
        lblSize.Text = "마지막"

        SearchJogun()

    End Sub

    ''' <summary>
    ''' Loads clsSeek late-bound from pelnodexSeek.dll and runs its search. If RECODE comes back
    ''' non-empty, that value is handed to YSResult.
    ''' </summary>
    Private Sub SearchJogun()
        Dim mySeek As Object
        mySeek = modCommon.DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim RECODE As String = ""
        ' In "all" mode there is no range to fill, so the lookup is skipped entirely.
        If optAll.Checked Then Exit Sub

        mySeek.YsSearch(WSREC, myCon, "코드", "", RECODE, "H")
        mySeek = Nothing

        ' RECODE is read back after YsSearch; an empty value means nothing was picked, and the
        ' text boxes are left untouched.
        If RECODE = "" Then Exit Sub

        YSResult(RECODE)
        RECODE = ""

    End Sub
    ''' <summary>
    ''' Places a picked code into txtStart or txtEnd, chosen by lblSize.Text. In "명칭기준" mode the box
    ''' gets the code's name from hjk. In "전산코드기준" mode it gets the code's jk_ycode. In "코드기준" mode
    ''' it gets the trimmed code itself.
    ''' </summary>
    Private Sub YSResult(RECODE As String)
        Dim myCode As String = ""

        Dim GUBUN As String = ""
        Dim STcode As String = ""
        Dim ENDcode As String = ""
        Dim Gubun2 As String = ""

        GubunQuery(GUBUN)
        ' Only these three modes have a value that can be filled from a picked code; any other
        ' mode leaves both boxes unchanged.
        If GUBUN = "코드기준" Or GUBUN = "명칭기준" Or GUBUN = "전산코드기준" Then
        Else
            Exit Sub
        End If
        If Not RECODE = "" Then myCode = Trim(RECODE)
        RECODE = ""
        ' Bounds are only written when the partial-range option is selected; otherwise the picked
        ' code is discarded.
        If optPart.Checked = True Then
            If lblSize.Text = "시작" Then
                If GUBUN = "명칭기준" Then
                    ' The empty literal passed for Ycode is a temporary, so the ycode result is
                    ' thrown away and only the name reaches Gubun2.
                    MyungYcodeQuery(myCode, "", Gubun2)
                    txtStart.Text = Gubun2
                Else
                    If GUBUN = "전산코드기준" Then
                        ' Passing "" for Myung discards the name; STcode starts empty and stays
                        ' empty when hjk has no row or a null jk_ycode, which clears txtStart.
                        MyungYcodeQuery(myCode, STcode, "")
                        txtStart.Text = STcode
                    Else
                        txtStart.Text = Trim(myCode)
                    End If
                End If
            ElseIf lblSize.Text = "마지막" Then
                If GUBUN = "명칭기준" Then
                    MyungYcodeQuery(myCode, "", Gubun2)
                    txtEnd.Text = Gubun2
                Else
                    If GUBUN = "전산코드기준" Then
                        MyungYcodeQuery(myCode, ENDcode, "")
                        txtEnd.Text = ENDcode
                    Else
                        txtEnd.Text = Trim(myCode)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the newest hjk history row for Code (highest jk_ymd first) and copies its jk_ycode and
    ''' jk_kormyung into the ByRef outputs. An output keeps its incoming value when no row exists or
    ''' that column is null.
    ''' </summary>
    Private Sub MyungYcodeQuery(Code As String, ByRef Ycode As String, ByRef Myung As String)
        Dim SQL As String = ""
        Dim dt As DataTable

        SQL = " SELECT jk_kormyung, jk_ycode FROM hjk "
        SQL = SQL & " WHERE jk_code = '" & EscapeSqlValue(Code) & "' "
        SQL = SQL & " ORDER BY jk_ymd DESC "
        dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0)("jk_ycode")) = False Then
                Ycode = dt.Rows(0)("jk_ycode")
            End If
            If IsDBNull(dt.Rows(0)("jk_kormyung")) = False Then
                Myung = dt.Rows(0)("jk_kormyung")
            End If
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Escapes a value before it is placed inside a single-quoted SQL literal, using
    ''' MySqlHelper.EscapeString; Nothing becomes an empty string so the concatenation never fails.
    ''' </summary>
    Private Function EscapeSqlValue(Value As String) As String
        If Value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value)
    End Function

    ''' <summary>
    ''' Shared by txtStart and txtEnd. On Enter, in code or optBigub mode, the typed text is
    ''' replaced by modCommon.NumFormat's result.
    ''' </summary>
    Private Sub txtSE_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtStart.KeyDown, txtEnd.KeyDown

        If e.KeyCode = Keys.Enter Then
            If optCode.Checked Or optBigub.Checked Then
                sender.Text = modCommon.NumFormat(sender.Text)
            End If
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the listing. One query selects the ys_code values in range for the current mode and
    ''' filters. For each code, the newest hjk/hys record on or before the chosen date is fetched,
    ''' and one sheet row is appended if the record passes the hysquery check. A progress bar shows
    ''' how far the loop has got.
    ''' </summary>
    Private Sub CmdOk_Click()
        Dim myYmd As String
        Dim StartCode As String = ""
        Dim EndCode As String = ""
        Dim Yakgu As String
        Dim Yakgucode As String
        Dim SQL As String = ""
        Dim dt As DataTable
        Dim Dt1 As DataTable
        Dim ImsiCode As String
        Dim JkRdb2 As modStructure.JkRecord
        Dim YsRdb As modStructure.YsRecord
        Dim idx As Integer
        Dim Hcode As String = ""

        Dim Gubun As String = ""
        Dim Gmy As String = ""

        Dim yakComboValue As String
        Dim JungjiComboValue As String
        Dim ReadOkYN As Boolean
        Dim Cnt As Integer

        Dim IV As Func(Of Object, Object)
        ' Turns DBNull into an empty string so the record fields below always receive a plain
        ' value.
        IV = Function(Value) If(IsDBNull(Value), "", Value)

        ' Setting 0 first clears rows from a previous run; the large count gives room to append,
        ' and the sheet is trimmed back to the rows actually used at the end.
        sprYs.ActiveSheet.RowCount = 0
        sprYs.ActiveSheet.RowCount = 999999

        ' The date is kept as an eight-digit yyyyMMdd string, so string comparisons against jk_ymd
        ' and ys_jungji order the same as the dates do.
        myYmd = Format(Me.dtiYmd.DateTime, "yyyyMMdd")

        GubunQuery(Gubun)
        GubunCodeQuery(Gubun, StartCode, EndCode)

        ' Only the first two characters of each combo value are used; "00" disables the matching
        ' filter in the row loop.
        Yakgu = Strings.Left(cmbYak.GetValue, 2)
        Yakgucode = Strings.Left(cmbGubun.GetValue, 2)

        If cmbJungji.GetValue = "사용가능코드" Then
            JungjiComboValue = "1"
        ElseIf cmbJungji.GetValue = "사용중지코드" Then
            JungjiComboValue = "2"
        Else
            JungjiComboValue = ""
        End If

        If cmbWon.GetValue = "원        외" Then
            yakComboValue = "1"
        ElseIf cmbWon.GetValue = "원        내" Then
            yakComboValue = "2"
        Else
            yakComboValue = ""
        End If

        ' "All" mode clears Gubun, so no special ordering and no group headers apply. GROUP BY
        ' keeps one entry per jk_code that has any history row on or before the date.
        If optAll.Checked = True Then
            Gubun = ""
            SQL = " SELECT ys_code FROM hyj "
            SQL = SQL & " WHERE ys_code IN (SELECT jk_code FROM hjk WHERE jk_ymd <= '" & myYmd & "' GROUP BY jk_code) "
        Else
            If Gubun = "코드기준" Or Gubun = "병원기본데이터" Or Gubun = "의원기본데이터" Then
                SQL = " SELECT ys_code "
                SQL = SQL & " FROM hyj  "
                SQL = SQL & " WHERE ys_code  >= '" & EscapeSqlValue(StartCode) & "' "
                SQL = SQL & " AND ys_code <= '" & EscapeSqlValue(EndCode) & "'  "
            ElseIf Gubun = "명칭기준" Then
                SQL = " SELECT ys_code, jk_kormyung    "
                SQL = SQL & " FROM hyj  "
                SQL = SQL & " WHERE jk_kormyung >= '" & EscapeSqlValue(StartCode) & "'  "
                SQL = SQL & " AND jk_kormyung <= '" & EscapeSqlValue(EndCode) & "'  "
            ElseIf Gubun = "항코드기준" Then
                SQL = " SELECT ys_code, ys_hcode, ys_mcode "
                SQL = SQL & " FROM hyj  "
                SQL = SQL & " WHERE ys_hcode >= '" & EscapeSqlValue(StartCode) & "' "
                SQL = SQL & " AND ys_hcode <= '" & EscapeSqlValue(EndCode) & "'  "
            ElseIf Gubun = "전산코드기준" Then
                SQL = " SELECT ys_code, jk_ycode "
                SQL = SQL & " FROM hyj "
                SQL = SQL & " WHERE jk_ycode >= '" & EscapeSqlValue(StartCode) & "' "
                SQL = SQL & " AND jk_ycode <= '" & EscapeSqlValue(EndCode) & "' "
            ElseIf Gubun = "적용일자기준" Then
                SQL = " SELECT ys_code, jk_ymd  "
                SQL = SQL & " FROM hyj  "
                SQL = SQL & " WHERE jk_ymd >= '" & EscapeSqlValue(StartCode) & "'  "
                SQL = SQL & " AND jk_ymd <= '" & EscapeSqlValue(EndCode) & "'  "
            ElseIf Gubun = "약가구분기준" Then
                SQL = " SELECT hys.ys_code, hys.ys_yakgu FROM hys, hyj "
                SQL = SQL & " WHERE hys.ys_code = hyj.ys_code "
                SQL = SQL & " AND hys.ys_yakgu >= '" & EscapeSqlValue(StartCode) & "'  "
                SQL = SQL & " AND hys.ys_yakgu <= '" & EscapeSqlValue(EndCode) & "'  "
            ElseIf Gubun = "비급여의약품" Then
                ' This mode ignores StartCode and EndCode and uses a fixed jk_bogu value instead.
                SQL = " SELECT ys_code, jk_bogu FROM hyj"
                SQL = SQL & " WHERE jk_bogu = '3' "
            End If
        End If

        ' This mode joins hys with hyj, so its filter columns carry the hys. prefix; the other
        ' modes filter ys_ columns without a prefix.
        If Gubun = "약가구분기준" Then
            If JungjiComboValue = "1" Then
                ' "1" keeps codes with no stop date or a stop date after myYmd. "2" keeps codes
                ' whose stop date is set and falls on or before myYmd, so a stop date equal to
                ' myYmd counts as stopped.
                SQL = SQL & " AND ( hys.ys_jungji = ''   OR  hys.ys_jungji > '" & myYmd & "'   ) "
            ElseIf JungjiComboValue = "2" Then
                SQL = SQL & " AND  ( hys.ys_jungji  <= '" & myYmd & "'  AND hys.ys_jungji <> '') "
            End If
            If yakComboValue = "2" Then
                ' The "2" and "1" conditions are complements within the '03' and '04' prefixes.
                ' For '03' they test ys_wechk = '1', and for '04' they test whether ys_yewe is
                ' filled.
                SQL = SQL & " AND ((LEFT(hys.ys_hmcode, 2) = '03' AND hys.ys_wechk = '1') OR ( LEFT(hys.ys_hmcode, 2) = '04' AND hys.ys_yewe <> '' )) "
            ElseIf yakComboValue = "1" Then
                SQL = SQL & " AND ((LEFT(hys.ys_hmcode, 2) = '03' AND hys.ys_wechk <> '1') OR ( LEFT(hys.ys_hmcode, 2) = '04' AND hys.ys_yewe = '' )) "
            End If
        Else
            If JungjiComboValue = "1" Then
                SQL = SQL & " AND ( ys_jungji = ''   OR  ys_jungji > '" & myYmd & "'   ) "
            ElseIf JungjiComboValue = "2" Then
                SQL = SQL & " AND  ( ys_jungji  <= '" & myYmd & "'  AND ys_jungji <> '') "
            End If
            If yakComboValue = "2" Then
                SQL = SQL & " AND  ( (ys_hcode = '03' AND ys_wechk = '1')  OR  ( ys_hcode = '04' AND ys_yewe <> '' )) "
            ElseIf yakComboValue = "1" Then
                SQL = SQL & " AND  ( (ys_hcode = '03' AND ys_wechk <> '1')  OR  ( ys_hcode = '04' AND ys_yewe = '' )) "
            End If

        End If

        ' Each mode branch ends with a comma so ys_code can always close the list. For "항코드기준" the
        ' clause becomes ORDER BY ys_hcode ASC, ys_mcode ASC, ys_code ASC. Sorting by the grouping
        ' column first is what makes the header rows below appear once per group.
        SQL = SQL & " ORDER BY "

        If Gubun = "명칭기준" Then
            SQL = SQL & " jk_kormyung ASC, "
        ElseIf Gubun = "항코드기준" Then
            SQL = SQL & " ys_hcode ASC, ys_mcode ASC, "
        ElseIf Gubun = "전산코드기준" Then
            SQL = SQL & " jk_ycode ASC, "
        ElseIf Gubun = "약가구분기준" Then
            SQL = SQL & " ys_yakgu ASC, "
        ElseIf Gubun = "적용일자기준" Then
            SQL = SQL & " jk_ymd ASC, "
        End If
        SQL = SQL & " ys_code ASC"
        dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            modCommon.Msg("출력할 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        bar.Visible = True

        ' Total row count for the progress percentage.
        Dim iCnt As Integer = dt.Rows.Count
        sprYs.AllowCellOverflow = False
        With sprYs.ActiveSheet
            For Each row As DataRow In dt.Rows
                ' Checked before each row. On cancel, the cancel handler runs and cell overflow is
                ' restored before leaving, and the sheet keeps the rows already written.
                If SearchCancel = True Then
                    cmdCancel_Click(Nothing, Nothing)
                    sprYs.AllowCellOverflow = True
                    Exit Sub
                End If
                Try
                    ' Lets pending window messages run between rows so the form repaints and stays
                    ' responsive during a long loop.
                    System.Windows.Forms.Application.DoEvents()

                    Dim IMSI As String = ""

                    ' In grouping modes, Hcode holds the last group value seen. A header is built
                    ' only when the current row's value differs, so each run of equal values gets
                    ' one header.
                    If Gubun = "항코드기준" Or Gubun = "약가구분기준" Or Gubun = "적용일자기준" Then
                        If Gubun = "항코드기준" Then
                            If row("ys_hcode") <> Hcode Then
                                idx = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                                If row("ys_hcode") <> Hcode Then
                                    ' The group title comes from the hkt entry whose code starts
                                    ' with the two-character ys_hcode and ends in '00'; when none
                                    ' exists, IMSI stays empty and no header row is written.
                                    SQL = " SELECT LEFT(kt_code, 2), kt_myung FROM hkt "
                                    SQL = SQL & " WHERE RIGHT(kt_code,  2) = '00' "
                                    SQL = SQL & " AND LEFT(kt_code,  2) = '" & EscapeSqlValue(row("ys_hcode").ToString()) & "' "

                                    Dt1 = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
                                    If Dt1.Rows.Count > 0 Then
                                        IMSI = Dt1.Rows(0)(0) & "  " & Dt1.Rows(0)(1)
                                    End If
                                    Dt1 = Nothing

                                    Hcode = row("ys_hcode")
                                End If
                            End If
                        ElseIf Gubun = "약가구분기준" Then
                            If row("ys_yakgu") <> Hcode Then
                                ' Maps the single-digit ys_yakgu to a fixed label; a value outside
                                ' 1 to 8 leaves IMSI empty, so no header is written, but Hcode
                                ' still advances.
                                Select Case Trim(row("ys_yakgu"))
                                    Case "1"
                                        IMSI = "01  수가"
                                    Case "2"
                                        IMSI = "02  준용"
                                    Case "3"
                                        IMSI = "03  국산보험등제약  "
                                    Case "4"
                                        IMSI = "04  수입원료조제"
                                    Case "5"
                                        IMSI = "05  "
                                    Case "6"
                                        IMSI = "06  "
                                    Case "7"
                                        IMSI = "07  협약재료대"
                                    Case "8"
                                        IMSI = "08  일반재료대"
                                End Select
                                Hcode = row("ys_yakgu")
                            End If
                        ElseIf Gubun = "적용일자기준" Then
                            If row("jk_ymd") <> Hcode Then
                                ' Val of an eight-digit value such as 12345678 formatted with "
                                ' 0000-00-00" gives " 1234-56-78".
                                IMSI = Format(Val(row("jk_ymd")), " 0000-00-00")
                                Hcode = row("jk_ymd")
                            End If
                        End If
                        If IMSI <> "" Then
                            idx = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                            ' The header occupies its own row, marked with # on both sides and a
                            ' light cyan background, directly before the group's first data row.
                            .Cells(idx, 0).Value = "# " & IMSI & " #"
                            .Rows(idx).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
                        End If
                    End If

                    If Not IsDBNull(row("ys_code")) Then
                        ImsiCode = row("ys_code")
                    End If
                    ImsiCode = row("ys_code")
                    SQL = " SELECT jk_code, jk_ycode, jk_kormyung, jk_ymd, jk_bodanga, jk_ildanga, jk_jbdanga, jk_tejang, jk_bogasan , jk_jbgasan , jk_sjgasan, "
                    SQL = SQL & " ys_sutakgu, ys_yakgu, ys_hmcode, ys_bunryu, ys_yewe, ys_gmcode "
                    SQL = SQL & " FROM hjk, hys "
                    SQL = SQL & " WHERE jk_code = ys_code "
                    SQL = SQL & " AND jk_code = '" & EscapeSqlValue(ImsiCode) & "' "
                    ' Val drops leading zeros, so a combo value starting "01" compares ys_yakgu
                    ' against '1'.
                    If Yakgu <> "00" Then SQL = SQL & " AND ys_yakgu = '" & Val(Yakgu) & "' "
                    SQL = SQL & " AND jk_ymd <= '" & myYmd & "'  "
                    ' Newest history first, so Dt1.Rows(0) is the record in force on myYmd; a code
                    ' with no matching row produces no sheet row.
                    SQL = SQL & " ORDER BY jk_ymd DESC "

                    Dt1 = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
                    If Dt1.Rows.Count > 0 Then
                        ' When a second filter is chosen, the code must also appear in hysquery
                        ' with that ys_jinchal value; "00" accepts every code.
                        If Yakgucode <> "00" Then
                            SQL = " SELECT ys_code FROM hysquery WHERE ys_code = '" & EscapeSqlValue(ImsiCode) & "' "
                            SQL = SQL & " AND ys_jinchal = '" & EscapeSqlValue(Yakgucode) & "' "
                            If modCommon.My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count = 0 Then
                                ReadOkYN = False
                            Else
                                ReadOkYN = True
                            End If
                        Else
                            ReadOkYN = True
                        End If

                        If ReadOkYN = True Then
                            With Dt1.Rows(0)

                                JkRdb2.KorMyung = Trim(IV.Invoke(.Item("jk_kormyung")))
                                JkRdb2.yCode = IV.Invoke(.Item("jk_ycode"))
                                YsRdb.Sutakgu = IV.Invoke(.Item("ys_sutakgu"))
                                YsRdb.Yakgu = IV.Invoke(.Item("ys_yakgu"))
                                YsRdb.Bunryu = IV.Invoke(.Item("ys_bunryu"))
                                YsRdb.hmCode = IV.Invoke(.Item("ys_hmcode"))

                                YsRdb.Yewe = IV.Invoke(.Item("ys_yewe"))
                                YsRdb.gmCode = IV.Invoke(.Item("ys_gmcode"))
                                JkRdb2.Ymd = IV.Invoke(.Item("jk_ymd"))
                                JkRdb2.BoDanga = IV.Invoke(.Item("jk_bodanga"))
                                JkRdb2.jbDanga = IV.Invoke(.Item("jk_jbdanga"))
                                JkRdb2.ilDanga = IV.Invoke(.Item("jk_ildanga"))
                                JkRdb2.Tejang = IV.Invoke(.Item("jk_tejang"))
                                JkRdb2.BoGasan = IV.Invoke(.Item("jk_bogasan"))
                                JkRdb2.JbGasan = IV.Invoke(.Item("jk_jbgasan"))
                                JkRdb2.SjGasan = IV.Invoke(.Item("jk_sjgasan"))
                            End With

                            ' One past the last row holding data, so the new record lands right
                            ' after the previous record or header.
                            idx = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                            .Cells(idx, 0).Value = ImsiCode
                            .Cells(idx, 1).Value = JkRdb2.yCode
                            .Cells(idx, 2).Value = JkRdb2.KorMyung
                            .Cells(idx, 3).Value = YsRdb.Sutakgu
                            ' hmCode is split across two columns: its first two characters and its
                            ' last two characters.
                            .Cells(idx, 4).Value = Strings.Left(YsRdb.hmCode, 2)
                            .Cells(idx, 5).Value = Strings.Right(YsRdb.hmCode, 2)
                            .Cells(idx, 6).Value = YsRdb.Yakgu
                            .Cells(idx, 7).Value = JkRdb2.Ymd

                            .Cells(idx, 8).Value = JkRdb2.BoDanga
                            .Cells(idx, 9).Value = JkRdb2.jbDanga
                            .Cells(idx, 10).Value = JkRdb2.ilDanga
                            .Cells(idx, 11).Value = JkRdb2.Tejang
                            .Cells(idx, 12).Value = YsRdb.Yewe
                            .Cells(idx, 13).Value = JkRdb2.BoGasan
                            .Cells(idx, 14).Value = JkRdb2.JbGasan
                            .Cells(idx, 15).Value = JkRdb2.SjGasan
                            .Cells(idx, 16).Value = YsRdb.Bunryu

                            ' The name from GmQuery is only looked up when gmCode is non-blank;
                            ' otherwise column 17 stays empty.
                            If Trim(YsRdb.gmCode) <> "" Then
                                Gmy = ""
                                GmQuery(YsRdb.gmCode, Gmy)
                                .Cells(idx, 17).Value = Gmy
                            End If

                        End If
                    End If
                    Dt1 = Nothing

                    ' Counts every processed code, including skipped ones, so the bar reaches 100
                    ' at the end. Integer division: 50 of 250 rows gives 5000 \ 250 = 20.
                    Cnt = Cnt + 1
                    Dim Percent As Integer = (Cnt * 100) \ iCnt
                    Display(bar, Percent, $"{Percent}%")
                Catch ex As Exception

                    modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                    Exit For
                End Try
            Next
            bar.Visible = False

            dt = Nothing
            ' Cuts the oversized sheet back to the last row holding data.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With
        sprYs.AllowCellOverflow = True
    End Sub

End Class
