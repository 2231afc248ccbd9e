Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

    Function yakgaInsert(Sym As String, Eym As String, convGubun As Integer, ysAdd As Boolean,
                         tServer As String, Optional updateMyung As Boolean = False) As Boolean

        Dim wDt As DataTable
        Dim wSql As String
        Dim tYS As YsRecord = New YsRecord
        Dim wJK As JkRecord = New JkRecord
        Dim wYak As YakgaRecord = New YakgaRecord
        Dim nJK As JkRecord = New JkRecord
        Dim DanicontYN As String
        Dim a1 As Boolean
        Dim a2 As Boolean
        Dim a4 As Boolean
        Dim a5 As Boolean
        Dim tempSql As String
        Dim dataInserted As Boolean

        ' The progress bar is reset to zero before the scan, and it is advanced at the 처리완료 label
        ' once per row, including skipped rows.
        Display(ProgressBar, 0, "")

        ' The result is False unless at least one jk row is written below, because the return
        ' value is set from dataInserted at the end.
        yakgaInsert = False
        ' ys_yakgu is compared as text, so only codes that sort after "2" are selected. Rows with
        ' any value in ys_jungji are left out.
        wSql = " SELECT * FROM ys "
        wSql = wSql & " WHERE ys_yakgu > '2' "
        wSql = wSql & " AND ys_jungji = '' "
        wSql = wSql & " ORDER BY ys_code ASC "

        wDt = My_SELECT(myCon, wSql, WSREC.DBDir)

        ' An empty selection ends the update at once with False, and nothing is shown in the
        ' grids.
        If wDt.Rows.Count = 0 Then
            wDt = Nothing
            yakgaInsert = False
            Exit Function
        End If

        Dim cnt As Long = wDt.Rows.Count
        Dim nowCnt As Long = 0
        For Each sRow As DataRow In wDt.Rows

            ' Pending window messages are processed only when input is waiting, so the form stays
            ' responsive during a long loop.
            If GetInputState() Then Application.DoEvents()

            nowCnt += 1

            ysRecordClear(tYS)

            tYS = ysRead(sRow)

            ' The sixteenth character of Etc3 is read here, before ysUpdateInsert can rewrite
            ' Etc3. If it is "1", the row is skipped further down.
            Dim orgbogu As String = Mid(tYS.Etc3, 16, 1)

            ' The drug's jk entry for the end month Eym is the baseline. A drug with no jk entry
            ' is skipped entirely, and its ys row is not touched.
            If jkReadFromCode(wJK, tYS.Code, Eym) = True Then
                DanicontYN = "N"
                nJK = wJK

            Else
                GoTo 처리완료
            End If

            ' The first lookup uses ysTrue False. If it finds nothing, a second lookup with ysTrue
            ' True is tried. Either way a hit updates ys from the price entry before any skip
            ' tests run.
            If yakgaReadFromCode(wYak, nJK.yCode, nJK.Ymd, Eym, False) = False Then
                If yakgaReadFromCode(wYak, nJK.yCode, nJK.Ymd, Eym, True) = True Then
                    ysUpdateInsert(tYS, wYak)

                    ' Both sides are yyyyMM text. For example, jk date "20230115" gives "202301",
                    ' which sorts before Sym "202303", so the drug is skipped after its ys update.
                    If Strings.Left(nJK.Ymd, 6) < Trim(Sym) Then
                        GoTo 처리완료
                    End If

                    ' "Y" marks a price found only by the fallback lookup. It reverses the date
                    ' tests below from >= to <= and keeps the jk date unchanged when the row is
                    ' rebuilt.
                    DanicontYN = "Y"
                Else
                    GoTo 처리완료

                End If
            Else
                ysUpdateInsert(tYS, wYak)
            End If

            If Trim(nJK.boGu) = "0" Then nJK.boGu = "" '문자열과 숫자를 비교할 수 없으므로

            ' Insurance codes "3" and "8" are always skipped. Code "1" is skipped only when the
            ' 보험100 setting is off.
            Dim dtCheck As Boolean = Trim(nJK.boGu) = "3" OrElse Trim(nJK.boGu) = "8"

            If BaseListData.약수가등록.보험100 = True Then
                If dtCheck = True Then GoTo 처리완료
            ElseIf Trim(nJK.boGu) = "1" OrElse dtCheck = True Then
                GoTo 처리완료
            End If

            If Trim(orgbogu) = "1" Then GoTo 처리완료

            ' wJK keeps the jk values as they were before this row is rebuilt, and SpreadInsert
            ' shows it as the old side.
            wJK = nJK
            a1 = False
            a2 = False
            a4 = False
            a5 = False

            ' Snapshots are taken here because nJK's fields are overwritten once a change is
            ' found, while the later tests still need the old values.
            Dim cpJkYmd As String = nJK.Ymd
            Dim cpYakYmd As String = wYak.Ymd
            Dim cpJkBoDanga As Double = nJK.BoDanga
            Dim cpYakDanga As Double = wYak.Danga
            Dim cpJkBoKDanga As Double = nJK.BoKDanga
            Dim cpJkTejang As Double = nJK.Tejang
            Dim cpYakTejang As Double = wYak.Tejang
            Dim cpJkBogu As String = nJK.boGu
            Dim cpYakBogu As String = wYak.Gu

            ' a1 marks any detected change. a4 marks a change in the insured price only. a2 marks
            ' changes that force a write (the 보건 price, Tejang or the insurance code).
            If DanicontYN = "Y" Then
                If Trim(cpYakYmd) <= Trim(cpJkYmd) And cpYakDanga <> cpJkBoDanga Then
                    a1 = True '보험단가
                    a4 = True
                End If

                ' A 보건 price change counts only when the new price is positive and the entry's
                ' _Not flag is not "1".
                If Trim(cpYakYmd) <= Trim(cpJkYmd) And cpYakDanga > 0 And cpYakDanga <> cpJkBoKDanga And Trim(wYak._Not) <> "1" Then
                    a1 = True '보건단가
                    a2 = True
                End If

                If Trim(cpYakYmd) <= Trim(cpJkYmd) And cpYakTejang <> cpJkTejang Then
                    a1 = True '보험단가
                    a2 = True
                End If

                If Trim(cpYakYmd) <= Trim(cpJkYmd) And Trim(cpYakBogu) <> Trim(cpJkBogu) Then
                    a1 = True '보험단가
                    a2 = True
                End If
            Else
                If Trim(cpYakYmd) >= Trim(cpJkYmd) And cpYakDanga <> cpJkBoDanga Then
                    a1 = True '보험단가
                    a4 = True
                End If

                If Trim(cpYakYmd) >= Trim(cpJkYmd) And cpYakDanga > 0 And cpYakDanga <> cpJkBoKDanga And Trim(wYak._Not) <> "1" Then
                    a1 = True '보건단가
                    a2 = True
                End If

                If Trim(cpYakYmd) >= Trim(cpJkYmd) And cpYakTejang <> cpJkTejang Then '특별보건단가 변동
                    a1 = True '보험단가
                    a2 = True
                End If

                If Trim(cpYakYmd) >= Trim(cpJkYmd) And Trim(cpYakBogu) <> Trim(cpJkBogu) Then
                    a1 = True '보험단가
                    a2 = True
                End If
            End If

            ' When the insurance code is unchanged, convGubun filters by direction. For example,
            ' with convGubun 1, a new price of 1200 against stored prices of 1000 and 1100 is at
            ' least both, so the row is skipped.
            If a1 = True Then '변동된 행인경우
                'convGubun = 1 :약가인상
                'convGubun = 2 :약가인하
                If Trim(cpYakBogu) = Trim(cpJkBogu) Then
                    If convGubun = 1 Then
                        If cpYakDanga >= cpJkBoKDanga And cpYakDanga >= cpJkBoDanga Then
                            GoTo 처리완료
                        End If
                    ElseIf convGubun = 2 Then
                        If cpYakDanga <= cpJkBoKDanga And cpYakDanga <= cpJkBoDanga Then
                            GoTo 처리완료
                        End If
                    End If
                End If

                ' VB gives And precedence over Or. So this means (a4 And price dropped) Or ysAdd
                ' Or (code changed and the new code sorts below "1"). Any of the three forces a
                ' write and allows the insured price to be replaced.
                If a4 And cpYakDanga < cpJkBoDanga Or ysAdd = True Or (Trim(cpYakBogu) <> Trim(cpJkBogu) And Trim(cpYakBogu) < "1") Then
                    a5 = True '년수가 변동된 행인 경우
                    a2 = True
                End If

                nJK.Code = tYS.Code

                ' Only rows found by the first lookup take the price entry's date. Fallback rows
                ' keep their existing jk date.
                If DanicontYN = "N" Then
                    nJK.Ymd = wYak.Ymd
                End If

                If updateMyung = True Then
                    nJK.KorMyung = wYak.Myung
                End If

                nJK.EngMyung = wYak.Myung
                nJK.Tejang = wYak.Tejang
                nJK.boGu = wYak.Gu '보험구분이 입력되어진 약가 사용
                nJK.jbGu = wYak.Gu
                nJK.sjGu = wYak.Gu
                nJK.Daeche = wYak.Daeche

                ' The insured price, 일반 price and 조합 price are rewritten only when both a4 and a5
                ' are set.
                If a4 = True And a5 = True Then
                    If cpYakDanga <> cpJkBoDanga Then
                        nJK.BoDanga = wYak.Danga
                    End If

                    If CDbl(nJK.ilDanga) < CDbl(nJK.BoDanga) Then
                        ' The first three characters of IlbanPer are read as a percentage. For
                        ' example, "150" with an insured price of 1000 gives an 일반 price of 1500.
                        ' This only happens when the current 일반 price is lower.
                        nJK.ilDanga = nJK.BoDanga * (Strings.Left(WSREC.IlbanPer, 3) / 100)
                    End If

                    nJK.jbDanga = wYak.jbDanga
                End If

                nJK.BoKDanga = wYak.Danga

                If cpYakDanga <> cpJkBoKDanga Then
                    nJK.BoKDanga = wYak.Danga
                End If

                nJK.Etc1 = Trim(wYak._Not) '급여
                nJK.Multiple = wYak.Multiple '가산율

                ' Both sides are yyyyMMdd text. Rows dated on or after that day whose Etc1 is "1"
                ' get a 보건 price of 0.
                If Trim(nJK.Ymd) >= "20110228" And Trim(nJK.Etc1) = "1" Then
                    nJK.BoKDanga = 0
                End If

                ' dataInserted is set before the statement runs, so the function returns True once
                ' any write is attempted, whether or not it succeeds.
                If a2 = True Then
                    '그냥변경된 행을 삽입한다.
                    a2 = True
                    dataInserted = True
                    ' REPLACE overwrites any jk row with the same unique key, typically code plus
                    ' date. Fields not carried in nJK are written as empty strings or '0'.
                    tempSql = " REPLACE INTO jk "
                    tempSql = tempSql & " ( jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_engmyung, jk_tejang, jk_bogu, jk_bogasan, jk_jbgu, jk_jbgasan, jk_sjgu, jk_sjgasan, jk_gHcheck, jk_smcheck, jk_naicheck, "
                    tempSql = tempSql & " jk_xraycheck, jk_macheck, jk_ycodecheck, jk_bodanga, jk_bokdanga, jk_bosdanga, jk_jbdanga, jk_jbkdanga, jk_jbsdanga, jk_ildanga, jk_noincheck, jk_extend, jk_daeche, "
                    tempSql = tempSql & " jk_username, jk_addPct, jk_minusPct, jk_dur, jk_age, jk_agedanwi, jk_etc1, jk_etc2, jk_etc3, jk_multiple ) "
                    tempSql = tempSql & " VALUES ( "
                    tempSql = tempSql & " '" & nJK.Code & "', '" & nJK.Ymd & "', '" & SqlText(nJK.yCode) & "', '" & SqlText(nJK.KorMyung) & "', '" & SqlText(nJK.EngMyung) & "', '" &
                               nJK.Tejang & "', '" & nJK.boGu & "', "
                    tempSql = tempSql & " '" & nJK.BoGasan & "', '" & nJK.jbGu & "', '" & nJK.JbGasan & "', '" & nJK.sjGu & "', '" & nJK.SjGasan & "', '', '', '', '', '', "
                    tempSql = tempSql & " '', '" & nJK.BoDanga & "', "
                    tempSql = tempSql & " '" & nJK.BoKDanga & "', '0', '" & nJK.jbDanga & "', '', '', '" & nJK.ilDanga & "', "
                    tempSql = tempSql & " '', '', '" & SqlText(nJK.Daeche) & "', "
                    tempSql = tempSql & " '" & CurrentUser.ID & "', '', '', '', '', "
                    tempSql = tempSql & " '', '" & nJK.Etc1 & "', '', '', '" & nJK.Multiple & "'  ) "

                    Try
                        Call My_EXECUTE(myCon, tempSql, WSREC.DBDir)
                        ' The change log is saved only when the REPLACE does not throw, because it
                        ' follows the call inside the Try.
                        frm약수가등록.jkLogSave("C", CurrentUser.ID, nJK.Code, nJK.Ymd, False)
                    Catch ex As Exception
                        Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
                        ErrLog2("jk Insert - " & ex.ToString, True)
                    End Try

                    ' Every yj row for this drug dated on or before the new date is moved to the
                    ' new name, prices, code and date.
                    tempSql = " UPDATE yj SET "
                    tempSql = tempSql & " jk_kormyung = '" & SqlText(nJK.KorMyung) & "', "
                    tempSql = tempSql & " jk_bodanga = '" & nJK.BoDanga & "', "
                    tempSql = tempSql & " jk_tejang = '" & nJK.Tejang & "', "
                    tempSql = tempSql & " jk_bogu = '" & nJK.boGu & "', "
                    tempSql = tempSql & " jk_ymd = '" & nJK.Ymd & "' "
                    tempSql = tempSql & " WHERE ys_code = '" & nJK.Code & "' "
                    tempSql = tempSql & " AND jk_ymd <= '" & nJK.Ymd & "' "

                    Try
                        Call My_EXECUTE(myCon, tempSql, WSREC.DBDir)
                    Catch ex As Exception
                        Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
                        ErrLog2("yj update - " & ex.ToString, True)
                    End Try
                End If
            End If '-End if-변동된행

            ' Every changed row goes to the first grid. A row whose old insurance code differs
            ' from the price entry's code is also listed in the second grid, with data type "2".
            If a1 Then
                SpreadInsert(SprList(0), tYS, wJK, nJK.Ymd, nJK.BoDanga,
                                     nJK.jbDanga, nJK.ilDanga, nJK.Tejang, nJK.BoKDanga, wYak.Yewe,
                                     nJK.boGu, Sym, Eym, a2, "1", convGubun, ysAdd, tServer)
                If Trim(wJK.boGu) <> Trim(wYak.Gu) Then
                    SpreadInsert(SprList(1), tYS, wJK, nJK.Ymd, nJK.BoDanga,
                                         nJK.jbDanga, nJK.ilDanga, nJK.Tejang, nJK.BoKDanga, wYak.Yewe,
                                         nJK.boGu, Sym, Eym, a2, "2", convGubun, ysAdd, tServer)
                End If
            End If
처리완료:
            ' The division is done in Double and then rounded when stored in the Long. For
            ' example, 1 of 3 rows gives 33.33, which becomes 33.
            Dim per As Long = nowCnt / cnt * 100
            Display(ProgressBar, per, per & "%")
        Next

        wDt = Nothing
        yakgaInsert = dataInserted

    End Function
    ''' <summary>
    ''' The ys row is updated from the matched price entry. Its gmCode changes only when a site code
    ''' exists, and its unit, class, ingredient and Etc3 are always rewritten.
    ''' </summary>
    Private Sub ysUpdateInsert(ysR As YsRecord, yaR As YakgaRecord)

        If Trim(yaR.Bohun) = "1" Then '불혼수가면
            ' Only the third character of Etc3 is replaced. For example, "AB0xyz" becomes
            ' "AB1xyz".
            ysR.Etc3 = Strings.Left(ysR.Etc3, 2) & yaR.Bohun & Mid(ysR.Etc3, 4)
        End If

        Dim ysM As New YsRepository(CurrentUser.ID, "C")

        ' The manufacturer is stored in sitelist with gubun '0' before the drug's gmCode points at
        ' it. A failed sitelist write is reported, and the gmCode update still runs.
        If Trim(yaR.siteCode) <> "" Then
            Dim sql As String
            sql = " REPLACE INTO sitelist "
            sql = sql & " ( sl_gubun, sl_code, sl_site, sl_tel, sl_etc1, sl_etc2, sl_etc3 ) "
            sql = sql & " VALUES ( "
            sql = sql & " '0', '" & SqlText(yaR.siteCode) & "', '" & SqlText(yaR.Site) & "', ' ', ' ', ' ', ' ' ) "

            Try
                Call My_EXECUTE(myCon, sql, WSREC.DBDir)
            Catch ex As Exception
                Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
                ErrLog2("sitelist Replace - " & ex.ToString, True)
            End Try

            ysM.UpdateGmCode(ysR.Code, yaR.siteCode)
        End If

        ysM.UpdateEtcs(ysR.Code, yaR.Danwi, yaR.Bunryu, yaR.Sungbun, ysR.Etc3)

    End Sub

    ''' <summary>
    ''' One comparison row is appended to a grid. Columns 0 to 10 show the stored jk values, and
    ''' columns 11 to 18 show the new values passed in. Only rows that were written are drawn in red
    ''' and saved to history.
    ''' </summary>
    Private Sub SpreadInsert(sprObj As FarPoint.Win.Spread.FpSpread, ysR As YsRecord, jkR As JkRecord,
                             Ymd As String, boDanga As Double, jbDanga As Double, ilDanga As Double,
                             Tejang As Double, bokDanga As Double, Yewe As String, boGu As String,
                             Sym As String, Eym As String, tInserted As Boolean, dataGubun As String, convGubun As Integer, ysAdd As Boolean, tServer As String)
        Dim wRow As Integer
        Dim sheetObj As FarPoint.Win.Spread.SheetView
        sheetObj = sprObj.ActiveSheet

        ' On an empty sheet GetLastNonEmptyRow returns -1, so the first row written is row 0.
        ' RowCount is raised by one so the new row exists.
        wRow = sheetObj.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        sheetObj.RowCount = wRow + 1

        sheetObj.Cells(wRow, 0).Value = ysR.Code '코드
        sheetObj.Cells(wRow, 1).Value = jkR.yCode '원코드
        sheetObj.Cells(wRow, 2).Value = jkR.KorMyung '한글명
        ' Val turns "20230115" into a number, and the mask shows it as "2023-01-15".
        sheetObj.Cells(wRow, 3).Value = Format(Val(jkR.Ymd), "0000-00-00") '년수
        sheetObj.Cells(wRow, 4).Value = Format(CDbl(jkR.BoDanga), "#,##0") '보험단가
        sheetObj.Cells(wRow, 5).Value = Format(CDbl(jkR.jbDanga), "#,##0") '조합단가
        sheetObj.Cells(wRow, 6).Value = Format(CDbl(jkR.ilDanga), "#,##0") '일반단가
        sheetObj.Cells(wRow, 7).Value = Format(CDbl(jkR.Tejang), "#,##0") '특별보건단가
        sheetObj.Cells(wRow, 8).Value = Format(CDbl(jkR.BoKDanga), "#,##0") '보건단가
        sheetObj.Cells(wRow, 9).Value = ysR.Yewe '약품종류
        sheetObj.Cells(wRow, 10).Value = jkR.boGu
        sheetObj.Cells(wRow, 11).Value = Format(Val(Ymd), "0000-00-00")
        sheetObj.Cells(wRow, 12).Value = Format(boDanga, "#,##0")
        sheetObj.Cells(wRow, 13).Value = Format(jbDanga, "#,##0")
        sheetObj.Cells(wRow, 14).Value = Format(ilDanga, "#,##0")
        sheetObj.Cells(wRow, 15).Value = Format(Tejang, "#,##0")
        sheetObj.Cells(wRow, 16).Value = Format(bokDanga, "#,##0")
        sheetObj.Cells(wRow, 17).Value = Yewe
        sheetObj.Cells(wRow, 18).Value = boGu
        sheetObj.Cells(wRow, 19).Value = ysR.Bunryu '멤물단위 분류...한방인 경우
        sheetObj.Cells(wRow, 20).Value = ysR.Sungbun
        sheetObj.Cells(wRow, 21).Value = ysR.Yakgu

        ' hmCode is split into its first two characters and the next two.
        sheetObj.Cells(wRow, 22).Value = Strings.Left(ysR.hmCode, 2)
        sheetObj.Cells(wRow, 23).Value = Mid(ysR.hmCode, 3, 2)

        If tInserted Then
            sheetObj.Rows(wRow).ForeColor = Color.Red
        End If

        sheetObj = Nothing
        If tInserted = True Then
            convHistorySave(ysR, jkR, Ymd, boDanga, jbDanga, ilDanga, Tejang, Yewe, boGu, Sym, Eym, tInserted, dataGubun, convGubun, ysAdd, tServer)
        End If

    End Sub

    ''' <summary>
    ''' One history row is written to ysch for each drug written. The old values come from jkR, and
    ''' the new values come from the loose parameters. Today's date, the month range, the data type
    ''' and the server type identify the run.
    ''' </summary>
    Private Sub convHistorySave(ysR As YsRecord, jkR As JkRecord, Ymd As String, boDanga As Double, jbDanga As Double, ilDanga As Double, Tejang As Double,
            Yewe As String, boGu As String, Sym As String, Eym As String, tInserted As Boolean, dataGubun As String, convGubun As Integer, ysAdd As Boolean, tServer As String)

        Dim tempSql As String
        Dim cymd As String = Format(DateTime.Now, "yyyyMMdd")
        ' The string holds "0" or "1", and this flag is stored in ysch_etc2.
        Dim ysAddValue As String = 0

        If ysAdd = True Then ysAddValue = 1

        tempSql = " REPLACE INTO ysch "
        tempSql = tempSql & "(ysch_cymd    , ysch_startym, ysch_endym , ysch_datagubun, ysch_gubun, "
        tempSql = tempSql & " ysch_cnt     , ysch_jogun  , ysch_yscode, ysch_ycode    , ysch_kormyung, "
        tempSql = tempSql & " ysch_hmcode  , ysch_yakgu  , ysch_ymd   , ysch_bodanga  , ysch_jbdanga, "
        tempSql = tempSql & " ysch_ildanga , ysch_tejang , ysch_yewe  , ysch_bogasan  , ysch_jbgasan, "
        tempSql = tempSql & " ysch_sjgasan , ysch_bunryu , ysch_dur   , ysch_nai      , ysch_naidanwi, "
        tempSql = tempSql & " ysch_etc1    , ysch_etc2   , ysch_etc3  , ysch_etc4     , ysch_etc5, "
        tempSql = tempSql & " ysch_sungbun , ysch_bogu   , ysch_nymd  , ysch_nbodanga , ysch_njbdanga, "
        tempSql = tempSql & " ysch_nildanga, ysch_ntejang, ysch_nyewe , ysch_nbogu ) "
        tempSql = tempSql & " VALUES ( "
        tempSql = tempSql & " '" & cymd & "', '" & Sym & "', '" & Eym & "', '" & dataGubun & "', '" & tServer & "', "
        tempSql = tempSql & " '', '" & convGubun & "', '" & ysR.Code & "', '" & SqlText(jkR.yCode) & "', '" & SqlText(jkR.KorMyung) & "', "
        tempSql = tempSql & " '" & ysR.hmCode & "', '" & ysR.Yakgu & "', '" & jkR.Ymd & "', '" & jkR.BoDanga & "', '" & jkR.jbDanga & "', "
        tempSql = tempSql & " '" & jkR.ilDanga & "', '" & jkR.Tejang & "', '" & SqlText(ysR.Yewe) & "', '" & jkR.BoGasan & "', '" & jkR.JbGasan & "', "
        tempSql = tempSql & " '" & jkR.SjGasan & "', '" & SqlText(ysR.Bunryu) & "', '', '', '', "
        ' ysch_etc1 receives the server's current timestamp, not a value from this program.
        tempSql = tempSql & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & ysAddValue & "', '', '', '', "
        ' Unlike the other fields, the new numeric prices are placed in the statement without
        ' quotes.
        tempSql = tempSql & "'" & SqlText(ysR.Sungbun) & "', '" & jkR.boGu & "', '" & Ymd & "', " & boDanga & ", " & jbDanga & ", "
        tempSql = tempSql & "" & ilDanga & ", " & Tejang & ", '" & SqlText(Yewe) & "', '" & boGu & "' ) "

        Try
            Call My_EXECUTE(myCon, tempSql, WSREC.DBDir)
        Catch ex As Exception
            Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
            ErrLog2("Ysch Replace - " & ex.ToString, True)
        End Try
    End Sub


    ''' <summary>
    ''' One run summary is sent to the central yakgaupdate table, keyed by the clinic's Yoyangno and
    ''' name. bohun records whether the 보험100 setting was on. Any failure is caught and discarded,
    ''' so the local update is unaffected.
    ''' </summary>
    Private Sub ServerSend(svCon As Object, Sym As String, Eym As String, convGubun As Integer, ysAdd As Boolean, tServer As String)
        Dim wSql As String
        Dim bohun As String = If(BaseListData.약수가등록.보험100 = True, "1", "")
        Dim cymd As String = Format(DateTime.Now, "yyyyMMdd")
        Dim ysAddValue As String = 0

        If ysAdd = True Then ysAddValue = 1

        Try
            wSql = String.Format(" 
REPLACE INTO cpm.yakgaupdate(
  y_yoyangkiho, y_myung, y_cymd, y_symd, y_eymd,
  y_cnt, y_etc1, y_etc2, y_etc3, y_etc4, 
  y_etc5
) VALUES ( 
  '{0}', '{1}', '{2}' , '{3}', '{4}',
  '', '{5}', '{6}', '{7}', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), 
  '{8}' 
) ",
    SqlText(WKSREC(1).Yoyangno), SqlText(WKSREC(1).SangHo),
    cymd, Sym, Eym, tServer, convGubun,
    ysAddValue, bohun)

            ' A server type of 1 sends the statement through ODBC. Any other value uses the MySQL
            ' connection.
            If tServer = 1 Then ODBC_EXECUTE(svCon, wSql, "test") Else My_EXECUTE(svCon, wSql, "test")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The summary goes to yakgaupdatenew with positional values, so their order must match the
    ''' table's column order. convGubun fills both the first column and the ninth.
    ''' </summary>
    Private Sub ServerSend2(svCon As Object, Sym As String, Eym As String, convGubun As Integer, ysAdd As Boolean, tServer As String)
        ' Any error in the statement build or the send moves on to the next line, so a failed send
        ' is silent.
        On Error Resume Next

        Dim wSql As String
        Dim cymd As String = Format(DateTime.Now, "yyyyMMdd")
        Dim ysAddValue As String = 0

        If ysAdd = True Then ysAddValue = 1

        wSql = " REPLACE INTO cpm.yakgaupdatenew VALUES ( "
        wSql = wSql & " '" & convGubun & "', "
        wSql = wSql & " '" & SqlText(WKSREC(1).Yoyangno) & "', "
        wSql = wSql & " '" & SqlText(WKSREC(1).SangHo) & "', "
        wSql = wSql & " '" & cymd & "' , "
        wSql = wSql & " '" & Sym & "', "
        wSql = wSql & " '" & Eym & "', "
        wSql = wSql & " '', "
        wSql = wSql & " '" & tServer & "', "
        wSql = wSql & " '" & convGubun & "', "
        wSql = wSql & " '" & ysAddValue & "', "
        wSql = wSql & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
        wSql = wSql & " '' ) "

        If tServer = 1 Then ODBC_EXECUTE(svCon, wSql, "test") Else My_EXECUTE(svCon, wSql, "test")
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Existing material rows are updated first. The top panel is then disabled while new ones are
    ''' inserted, and the server summary is sent only when the insert reports that data was written.
    ''' </summary>
    Private Sub jaeryoAdd(svCon As Object, Sym As String, Eym As String, convGubun As Integer, ysAdd As Boolean, tServer As String, Optional updateMyung As Boolean = False)
        jaeryoUpdate(svCon, Sym, Eym)

        pnlTop.Enabled = False

        If jaeryoInsert(Sym, Eym, convGubun, ysAdd, tServer, updateMyung) Then
            ServerSend2(svCon, Sym, Eym, convGubun, ysAdd, tServer)
        End If

        pnlTop.Enabled = True

    End Sub

End Class
