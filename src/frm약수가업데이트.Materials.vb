' Part of the price-update form. It copies the materials table and the herbal-preparation table
' from a source server connection into the local database. It then compares local material items
' with the refreshed material prices, writes new jk rows and yj updates where a price or insurance
' class changed, and lists each change in two spread grids. The rest of the code prints those
' grids, keeps the date pickers on whole months, and opens detail or history forms. HyakgaAdd
' shows the order the code needs: refresh the local table first, then run the comparison, and send
' to the server only when the comparison wrote something.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win
Imports briroLix.Module1
Imports pelnodexModels
Imports pelnodexJego

Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so the shared CellDoubleClick handler can attach to both grids; Print
    ''' titles the second grid as the insurance-class change list.
    ''' </summary>
    Friend WithEvents sprList0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList1 As FarPoint.Win.Spread.FpSpread

    ''' <summary>
    ''' Replaces the local jaeryo table with the rows read from tbCon and returns False only when
    ''' the source has no rows. Sym and Eym are not read here.
    ''' </summary>
    Private Function jaeryoUpdate(tbCon As Object, Sym As String, Eym As String) As Boolean
        Dim jr As New JaeryoRecord
        Dim Sql As String
        Dim dTable As DataTable, n As Long, cnt As Long, Percent As Long

        ' The local table is cleared before the source is read, so on the empty-source path it
        ' stays empty.
        Sql = " DELETE FROM jaeryo "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        Display(ProgressBar, 0, "재료대 업데이트 준비 중입니다. 다소 시간이 소요됩니다.")

        Sql = " SELECT * FROM jaeryo "
        Sql += " ORDER BY ij_code ASC, ij_ymd DESC "
        ' tbCon may be an ODBC connection or another connection type; the type test picks
        ' ODBC_SELECT or My_SELECT.
        dTable = If(TypeOf tbCon Is Odbc.OdbcConnection, ODBC_SELECT(tbCon, Sql, "suga"), My_SELECT(tbCon, Sql, "test"))
        If dTable.Rows.Count = 0 Then
            Msg("업데이트할 데이타가 없습니다.!!!", MessageBoxButtons.OK, 1, ""): jaeryoUpdate = False
            Exit Function
        Else
            jaeryoUpdate = True
            n = dTable.Rows.Count
            cnt = 0
            Dim bdr As New List(Of String)
            For Each dr As DataRow In dTable.Rows
                Application.DoEvents()
                cnt += 1
                ' Each row becomes one parenthesised VALUES tuple, and text fields pass through
                ' SqlText before being embedded. The rows are sent in batches afterwards instead
                ' of one statement per row.
                JaeryoRecordClear(jr)
                jr = JaeryoRead(dr)
                bdr.Add($"( 
'{SqlText(jr.Code)}', '{SqlText(jr.Ymd)}', '{SqlText(jr.Myung)}', '{SqlText(jr.Size)}', '{SqlText(jr.Danwi)}', '{jr.Danga}', '{SqlText(jr.Site)}',
'{SqlText(jr.Jaejil)}', '{SqlText(jr.suibSite)}',  '{SqlText(jr.Gupyeo)}','{SqlText(jr.Multiple)}' 
) ")
                ' Percent is a Long, so the quotient is rounded on assignment, e.g. 3 of 8 rows
                ' gives 37.5, which is stored as 38.
                Percent = cnt / n * 100
                Display(ProgressBar, Percent, CStr(Percent) & "%")
            Next

            If bdr.Count > 0 Then
                Dim bd As List(Of String)
                ' Each pass sends whatever ListTake returns for a limit of 50000 as one REPLACE.
                ' The loop ends on an empty chunk or on a chunk shorter than 50000. With exactly
                ' 100000 rows, a third pass gets an empty list and exits through Exit Do.
                Do
                    bd = ListTake(bdr, 50000)
                    If bd.Count = 0 Then Exit Do
                    Sql = "
                      REPLACE INTO jaeryo( 
                      ij_code, ij_ymd, ij_myung, ij_size, ij_danwi, ij_danga, ij_site, 
                      ij_jaejil, ij_suibsite, ij_gupyeo, ij_multiple 
                      ) VALUES " & Join(bd.ToArray, ",")
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                Loop While bd.Count >= 50000
            End If
            dTable = Nothing
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Direction filter for a price change. Mode 1 passes only when the new price jaDanga is
    ''' strictly lower than boDanga, mode 2 only when it is strictly higher, and any other mode
    ''' always passes. For example, 900 against 1000 passes mode 1, and equal prices fail both
    ''' modes. convGubun is a String compared with numbers, so callers passing an Integer rely on
    ''' implicit conversion.
    ''' </summary>
    Private Function jaeryoConvCheck(convGubun As String, jaDanga As String, boDanga As String) As Boolean
        If convGubun = 1 Then
            If CDbl(jaDanga) >= CDbl(boDanga) Then
                jaeryoConvCheck = False
                Exit Function
            End If
        ElseIf convGubun = 2 Then
            If CDbl(jaDanga) <= CDbl(boDanga) Then
                jaeryoConvCheck = False
                Exit Function
            End If
        End If
        jaeryoConvCheck = True
    End Function
    ''' <summary>
    ''' Walks local ys items with ys_yakgu '8' and compares each one's current jk record with the
    ''' refreshed jaeryo row for its code. It writes new jk rows and yj updates where needed and
    ''' returns True once at least one jk row was written.
    ''' </summary>
    Private Function jaeryoInsert(Sym As String, Eym As String, convGubun As Integer,
                                    ysAdd As Boolean, tServer As String, Optional updateMyung As Boolean = False) As Boolean
        Dim y As New YsRecord: Dim j As New JkRecord: Dim r As New JaeryoRecord
        jaeryoInsert = False

        Display(ProgressBar, 0, "")

        Dim Sql As String
        Dim dTable As DataTable, n As Integer, cnt As Integer, Percent As Integer

        Sql = " SELECT * FROM ys "
        Sql += " WHERE ys_yakgu = '8' "
        Sql += " ORDER BY ys_code ASC "
        dTable = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            dTable = Nothing
            jaeryoInsert = False
            Exit Function
        Else
            n = dTable.Rows.Count
            cnt = 0

            For Each sdr As DataRow In dTable.Rows
                ' Messages are pumped only when GetInputState reports pending input, which keeps
                ' the long loop responsive without pumping on every row.
                If GetInputState() Then Application.DoEvents()
                cnt += 1
                ysRecordClear(y)
                y = ysRead(sdr)

                ' The 16th character of Etc3 is the flag checked at the insurance-class test
                ' below; a value of "1" excludes the item from any price change.
                Dim boBun As String = Mid(y.Etc3, 16, 1)
                If jkReadFromCode(j, y.Code, Eym) Then
                    Dim YD As New YsRepository(CurrentUser.ID, "C")
                    ' When no matching jaeryo row exists, the item is skipped to the progress
                    ' update. When one exists, its unit is copied to the ys item before any price
                    ' logic runs.
                    If jaeryoReadFromCode(r, j.yCode, j.Ymd, Eym) Then
                        YD.UpdateDanwi(y.Code, r.Danwi)
                        If Trim(r.Gupyeo) = "3" Then
                            ' For class "3" the stored Etc3 is rewritten as its first 8
                            ' characters, with blanks turned into "0", followed by "1". For
                            ' example, "AB CD" followed by blanks becomes "AB0CD000" and then "1".
                            Dim tmpEtc3 As String = Replace(y.Etc3, " ", "0")
                            tmpEtc3 = Strings.Left(tmpEtc3, 8) & "1"
                            YD.UpdateEtc3(y.Code, tmpEtc3)
                        End If
                    Else
                        GoTo ZZZ
                    End If

                    ' Items whose current jk class is "1" or "3" are only listed by the steps
                    ' above and never repriced.
                    If Not (Trim(j.boGu) = "1" Or Trim(j.boGu) = "3") Then
                        If Trim(boBun) <> "1" Then
                            Dim bJN As Boolean = False '보험구분변경에 의한 보험구분 변경
                            Dim bYJ As Boolean = False 'yj업데이트할것인
                            Dim bDanga As Boolean = False
                            Dim bConvert As Boolean = False

                            ' A change is detected when the jaeryo date is not older than the jk
                            ' date and the prices differ, or when the class or the multiple
                            ' differs. The second case also marks it as a conversion (bConvert).
                            If (Trim(r.Ymd) >= Trim(j.Ymd)) And (Not CDbl(r.Danga) = CDbl(j.BoDanga)) Then bYJ = True

                            If UCase(r.Gu) <> UCase(j.boGu) Or Trim(r.Multiple) <> Trim(j.Multiple) Then
                                bYJ = True
                                bConvert = True
                            End If
                            If bYJ Then
                                ' When WSREC.Local is "M", a pure price change must also pass the
                                ' direction filter, otherwise the item is neither written nor
                                ' listed.
                                If UCase(WSREC.Local) = "M" And Not bConvert Then
                                    If Not jaeryoConvCheck(convGubun, r.Danga, j.BoDanga) Then GoTo ZZZ
                                End If

                                If updateMyung Then j.KorMyung = r.Myung

                                bDanga = True
                                Dim bConvOK As Boolean = False

                                ' bConvOK decides whether the new prices are taken. With ysAdd
                                ' off, a plain price change is accepted only if the price dropped;
                                ' otherwise bDanga is cleared and nothing is written, though the
                                ' row is still listed.
                                If ysAdd Then
                                    If bConvert Then
                                        bConvOK = jaeryoConvCheck(convGubun, r.Danga, j.BoDanga)
                                    Else
                                        bConvOK = True
                                    End If
                                Else
                                    If bConvert Then
                                        bConvOK = jaeryoConvCheck(convGubun, r.Danga, j.BoDanga)
                                    Else
                                        If CDbl(r.Danga) < CDbl(j.BoDanga) Then
                                            bConvOK = True
                                        Else
                                            bConvOK = False : bDanga = False
                                        End If
                                    End If
                                End If

                                If bConvOK Then
                                    r.ilDanga = CDbl(j.ilDanga)
                                    ' The general price keeps the jk value unless it is below the
                                    ' new insured price. In that case it becomes the insured price
                                    ' times the first three characters of IlbanPer as a percent,
                                    ' e.g. 1000 with "150" gives 1500.
                                    If r.ilDanga < CDbl(r.Danga) Then
                                        r.ilDanga = CDbl(r.Danga) * (CDbl(Strings.Left(WSREC.IlbanPer, 3)) / 100)
                                    End If
                                    r.boDanga = CDbl(r.Danga)
#Disable Warning BC42016 ' 암시적 변환으로 데이터가 손실될 수 있습니다.
                                    r.jbDanga = r.jbDanga
                                    r.ilDanga = r.ilDanga
#Enable Warning BC42016 ' 암시적 변환으로 데이터가 손실될 수 있습니다.
                                Else
                                    ' A rejected conversion with bDanga still set writes the jk
                                    ' row with the old prices but with the new date and class.
                                    r.boDanga = CDbl(j.BoDanga)
                                    r.jbDanga = CDbl(j.jbDanga)
                                    r.ilDanga = CDbl(j.ilDanga)
                                End If

                                If bDanga Then
                                    bJN = True
                                    jaeryoInsert = True
                                    Sql = " REPLACE INTO jk "
                                    ' All three class columns (bogu, jbgu, sjgu) receive r.Gu, and
                                    ' the jk row is keyed by the ys code with the jaeryo date.
                                    Sql += " ( jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_engmyung, jk_tejang, jk_bogu, jk_bogasan, jk_jbgu, jk_jbgasan, jk_sjgu, jk_sjgasan, jk_gHcheck, jk_smcheck, jk_naicheck, "
                                    Sql += " jk_xraycheck, jk_macheck, jk_ycodecheck, jk_bodanga, jk_bokdanga, jk_bosdanga, jk_jbdanga, jk_jbkdanga, jk_jbsdanga, jk_ildanga, jk_noincheck, jk_extend, jk_daeche, "
                                    Sql += " jk_username, jk_addPct, jk_minusPct, jk_dur, jk_age, jk_agedanwi, jk_etc1, jk_etc2, jk_etc3, jk_multiple ) "
                                    Sql += " VALUES ( "
                                    Sql = Sql & " '" & SqlText(y.Code) & "', '" & SqlText(r.Ymd) & "', '" & SqlText(j.yCode) & "', '" & SqlText(j.KorMyung) & "', '" & SqlText(r.Myung) & "', '0', " & "'" & SqlText(r.Gu) & "', "
                                    Sql = Sql & " '" & SqlText(j.BoGasan) & "', '" & SqlText(r.Gu) & "', " & "'" & SqlText(j.JbGasan) & "', '" & SqlText(r.Gu) & "', " & "'" & SqlText(j.SjGasan) & "', '', '', '', '', '', '', " & "'" & r.boDanga & "', "
                                    Sql = Sql & " '0', '0', " & "'" & r.jbDanga & "', '0', '0', " & "'" & r.ilDanga & "', '', '', '', " & "'" & SqlText(CurrentUser.ID) & "', '', '', '', '', '', '', '', ''," & "'" & SqlText(r.Multiple) & "' )  "
#Disable Warning BC42016 ' 암시적 변환으로 데이터가 손실될 수 있습니다.
                                    ' A failure is shown and logged, but the yj update below still
                                    ' runs for the same item.
                                    Try
                                        My_EXECUTE(myCon, Sql, WSREC.DBDir)
                                        frm약수가등록.jkLogSave("C", CurrentUser.ID, y.Code, r.Ymd, False)
                                    Catch ex As Exception
                                        Msg(ex.ToString, MessageBoxButtons.OK, 1, "") : ErrLog2("jk Replace - " & ex.ToString, True)
                                    End Try

                                    ' Propagates the new name, price, class and date to yj rows of
                                    ' this item whose jk date is on or before the new date;
                                    ' later-dated yj rows are left alone.
                                    Sql = " UPDATE yj SET "
                                    Sql = Sql & " jk_kormyung = '" & SqlText(j.KorMyung) & "', "
                                    Sql = Sql & " jk_bodanga = '" & r.boDanga & "', "
                                    Sql = Sql & " jk_bogu = '" & SqlText(r.Gu) & "', "
                                    Sql = Sql & " jk_ymd = '" & SqlText(r.Ymd) & "' "
                                    Sql = Sql & " WHERE ys_code = '" & SqlText(y.Code) & "' "
                                    Sql = Sql & " AND jk_ymd <= '" & SqlText(r.Ymd) & "' "
                                    Try
                                        My_EXECUTE(myCon, Sql, WSREC.DBDir)
                                    Catch ex As Exception
                                        Msg(ex.ToString, MessageBoxButtons.OK, 1, "") : ErrLog2("yj Update - " & ex.ToString, True)
                                    End Try
                                End If
                            End If

                            ' Every detected change is listed in the first grid with bJN telling
                            ' whether it was written. It is also listed in the second grid when
                            ' the insurance class itself changed.
                            If bYJ Then
                                SpreadInsert(sprList(0), y, j, r.Ymd, r.boDanga, r.jbDanga, r.ilDanga, 0, 0, "", r.Gu, Sym, Eym, bJN, "1", convGubun, ysAdd, tServer)
                                If Trim(j.boGu) <> Trim(r.Gu) Then
                                    SpreadInsert(sprList(1), y, j, r.Ymd, r.boDanga, r.jbDanga, r.ilDanga, 0, 0, "", r.Gu, Sym, Eym, bJN, "2", convGubun, ysAdd, tServer)
                                End If
                            End If
                        End If
                    End If
                End If

' Label reached both by normal flow and by the skip jumps, so progress advances for every ys row.
ZZZ:
                Percent = cnt / n * 100
                Display(ProgressBar, Percent, CStr(Percent) & "%")
            Next
        End If
    End Function
    ''' <summary>
    ''' One handler serves both grids and picks the grid index by the sender's name. Column 0 of the
    ''' active row is taken as the code to open in the registration form.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList0.CellDoubleClick, sprList1.CellDoubleClick
        Dim c As String: Dim index As Integer

        Select Case sender.name
            Case sprList0.Name : index = 0
            Case sprList1.Name : index = 1
        End Select

        With sprList(index).ActiveSheet
            If .RowCount = 0 Then Exit Sub
            c = Trim(.Cells(.ActiveRowIndex, 0).Value)
        End With

        If Trim(c) = "" Then Exit Sub
        ' The registration form is opened modally at the screen origin and disposed after it
        ' closes.
        Dim frmY As New frm약수가등록 With {
            .cUsrR = Me.CurrentUser,
            .OrderLoadChk = True
        }
        frmY.FirstSetting()
        frmY.YakgaQuery_SugaQuery_JaeQuery(c, "", "", "")
        frmY.StartPosition = FormStartPosition.Manual
        frmY.Location = New Point(0, 0)
        frmY.ShowDialog()
        frmY.Dispose()
    End Sub
    Private Sub cmdDrugHistory_Click(sender As Object, e As EventArgs) Handles cmdDrugHistory.Click
        ' Returns without opening another history window when FormActing reports that form as
        ' already active.
        If FormActing("frm약수가변환내역") Then Exit Sub
        Dim frm As New frm약수가변환내역 With {
            .cUsrR = CurrentUser,
            .DrugGubun = DrugGubun
        }
        frm.StartPosition = FormStartPosition.Manual
        frm.Location = New Point(0, 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim Head As String = "", Foot As String
        ' One width per printed column; the two zero widths hide columns 9 and 17 on paper. The
        ' same widths are applied to both grids.
        Dim ColWid() As Integer = New Integer() {59, 61, 160, 67, 50, 50, 50, 50, 50, 0, 27, 67, 50, 50, 50, 50, 50, 0, 27, 30, 66, 17, 17, 17}
        Dim HY1 As String, HY2 As String

        HY1 = Format(dtpSymd.Value, "yyyy년 MM월")
        HY2 = Format(dtpEymd.Value, "yyyy년 MM월")
        Foot = Format(Date.Now, "yyyy년 MM월 dd일")

        ' DrugGubun 0 titles the report as drug prices and 1 as material prices; other values
        ' leave the heading empty.
        Select Case DrugGubun
            Case 0 : Head = " 심평원 약가 업데이트 ..."
            Case 1 : Head = " 심평원 재료대 업데이트 ..."
        End Select

        ' The second grid is printed only when the first grid has data. Both printouts share the
        ' month range from the date pickers and today's date as the conversion date.
        If sprList0.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) >= 0 Then
            PrtWidth(sprList0) = True

            With sprList0.ActiveSheet
                For i As Integer = 0 To UBound(ColWid)
                    .SetColumnWidth(i, ColWid(i))
                Next
            End With
            PrtSet(sprList0, Head, "기간 : " & HY1 & " ~ " & HY2 & Space(10) & "변환일자 : " & Foot, "", "10,10,30,30,0.95,L", "", ShowPrtDialog, Preview, False)
            If sprList1.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) >= 0 Then
                PrtWidth(sprList1) = True

                With sprList1.ActiveSheet
                    For i As Integer = 0 To UBound(ColWid)
                        .SetColumnWidth(i, ColWid(i))
                    Next
                End With
                PrtSet(sprList1, Head & "(보험구분변경)", "기간 : " & HY1 & " ~ " & HY2 & Space(10) & "변환일자 : " & Foot, "", "10,10,30,30,0.95,L", "", ShowPrtDialog, Preview, False)
            End If
        End If
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click
        ' Printing needs the "p" permission. The three buttons differ only in passing preview and
        ' print-dialog flags.
        If AuthChk(CurrentUser, ProgNm, "p", True) = False Then Exit Sub
        Select Case sender.Name
            Case cmdPrint.Name : Call Print()
            Case cmdPreview.Name : Call Print(True)
            Case cmdPrtSet.Name : Call Print(False, True)
        End Select
    End Sub
    Private Sub dtpSymd_ValueChanged(sender As Object, e As EventArgs) Handles dtpSymd.ValueChanged
        ' Snaps the start date to the first day of its month; the formatted string is converted
        ' back to a date on assignment.
        dtpSymd.Value = Format(dtpSymd.Value, "yyyy-MM-01")
    End Sub
    Private Sub dtpEymd_ValueChanged(sender As Object, e As EventArgs) Handles dtpEymd.ValueChanged
        ' Snaps the end date to the last day of its month using DaysInMonth, e.g. February of a
        ' leap year becomes day 29.
        dtpEymd.Value = Format(dtpEymd.Value, "yyyy-MM-" &
            System.DateTime.DaysInMonth(CInt(Format(dtpEymd.Value, "yyyy")), CInt(Format(dtpEymd.Value, "MM"))))
    End Sub
    Private Sub HyakgaAdd(svCon As Object, Sym As String, Eym As String, convGubun As Integer, ysAdd As Boolean, tServer As String)
        ' The local herbal table is refreshed before the panel is disabled, and its result is not
        ' checked. The server send runs only if HyakgaInsert reports a change.
        HyakgaUpdate(svCon, Sym, Eym, tServer)
        pnlTop.Enabled = False
        If HyakgaInsert(Sym, Eym, convGubun, ysAdd, tServer) Then
            Call ServerSend2(svCon, Sym, Eym, convGubun, ysAdd, tServer)
        End If
        pnlTop.Enabled = True
    End Sub
    ''' <summary>
    ''' Rebuilds the local hyakga table row by row from svCon and records one sitelist entry per
    ''' code. An empty source leaves the function with its default False after clearing the local
    ''' table.
    ''' </summary>
    Function HyakgaUpdate(svCon As Object, Sym As String, Eym As String, tServer As String) As Boolean
        Dim u As New hYakgaRecord: Dim Site As String = ""
        Dim Sql As String, dTable As DataTable, n As Long, cnt As Long, Percent As Long
        Sql = " DELETE FROM hyakga "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        Display(ProgressBar, 0, "한약제제 업데이트 준비 중입니다. 다소 시간이 소요됩니다.")

        Dim ColNm As String ' 추가쿼리하기 위한 Column 추가

        Sql = " SELECT * FROM hyakga "
        Sql = Sql & " ORDER BY ya_code ASC, ya_ymd DESC "
        ' tServer is a String compared with 1. When it equals 1, svCon is cast to an ODBC
        ' connection; any other value expects a MySQL connection.
        If tServer = 1 Then
            Dim cn1 = CType(svCon, Odbc.OdbcConnection)
            dTable = ODBC_SELECT(cn1, Sql, "suga")
        Else
            Dim cn2 = CType(svCon, MySql.Data.MySqlClient.MySqlConnection)
            dTable = My_SELECT(cn2, Sql, "test")
        End If

        If dTable.Rows.Count = 0 Then
            Msg("업데이트할 데이타가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
            dTable = Nothing : Exit Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
        Else
            HyakgaUpdate = True
            n = dTable.Rows.Count
            cnt = 0

            ' The column list is built once from the first row and reused for every row, so each
            ' row's value list from TableInsert must follow the same column order.
            ColNm = TableLayout(dTable.Rows(0))

            For Each sdr As DataRow In dTable.Rows
                Application.DoEvents()
                cnt += 1
                Dim s As String = TableInsert(sdr)

                u = hyakgaReadFromDr(sdr)
                ' The site code is the first four characters of the item code.
                u.siteCode = Strings.Left(u.Code, 4)

                Sql = " REPLACE INTO hyakga "
                Sql = Sql & vbLf & ColNm
                Sql = Sql & vbLf & " VALUES ( " & s & " )"

                ' A failed row is only logged, not shown, and the loop continues with the next
                ' row.
                Try
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2("yakga Replace " & ex.ToString, False)
                End Try

                ' Site holds the previous row's code. Rows are ordered by code, so a sitelist
                ' write happens once per distinct code even when several dated rows share it.
                If Trim(Site) <> Trim(u.Code) Then
                    Sql = " REPLACE INTO sitelist "
                    Sql = Sql & " ( sl_gubun, sl_code, sl_site, sl_tel, sl_etc1, sl_etc2, sl_etc3 ) "
                    Sql = Sql & " VALUES ( "
                    Sql = Sql & " '1', '" & SqlText(u.siteCode) & "', '" & SqlText(u.Site) & "', " & "' ', ' ', ' ', ' ' ) "

                    Try
                        My_EXECUTE(myCon, Sql, WSREC.DBDir)
                    Catch ex As Exception
                        Msg(ex.ToString, MessageBoxButtons.OK, 1, "") : ErrLog2("SiteList Replace " & ex.ToString, False)
                    End Try
                    Site = Trim(u.Code)
                End If

                Percent = cnt / n * 100
                Display(ProgressBar, Percent, CStr(Percent) & "%")
            Next
            dTable = Nothing
        End If
    End Function
End Class
