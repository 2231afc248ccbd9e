' Builds one filtered SQL query over the joined yj and ys tables from the form's combo boxes and
' option buttons, reads the matching codes into a list, then loads the jk rows dated on or before
' the chosen reference date and keeps only the latest one per code. Finally it writes one sheet
' row per code into sprYs, inserting a coloured heading row wherever the grouping key of the
' current sort mode changes. Several options (optDur, optAge, optAnjun, rbYsRep and the 배수처방의약품
' mode) hand off to other query methods and return before the common filters are built. A progress
' bar runs during the load, and SearchCancel is checked before each row is written.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.MenuItem
Imports MySql.Data.MySqlClient
Imports pelnodexModels
Imports pelnodexControls
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm약수가출력
    Inherits DevExpress.XtraEditors.XtraForm

    '######################################################################################################################################################
#Region "▶▶▶ 조회작업 ◀◀◀"
    ''' <summary>
    ''' Every filter, join and ORDER BY below branches on 조회순서 after GubunQuery and GubunCodeQuery
    ''' have run, so the order of those two calls and of the early returns matters.
    ''' </summary>
    Private Sub CmdOkClick()
        Dim 전체코드 As Integer, ii As Integer
        Dim 전체줄 As Integer, 인쇄줄 As Integer, 조회순서 As String = ""

        With sprYs.ActiveSheet
            ' Setting the count to zero first drops any rows from the previous run, and the large
            ' count gives room to write; the count is trimmed to the rows actually used at the end
            ' of the loop.
            .RowCount = 0 : .RowCount = 999999
        End With

        Dim 업체 As String
        Dim 업체코드 As String = ""
        Dim 업체명 As String = ""
        Dim 약가구분 As String = ""
        Dim 약가코드 As String = ""
        Dim 분류코드 As String = ""
        Dim 시작일자 As String = ""
        Dim 마지막일자 As String = ""
        Dim 항코드 As String = ""
        Dim 일자 As String = ""
        Dim 정지구분 As String
        Dim 위탁명칭 As String
        Dim 의뢰기관코드 As String = ""
        Dim 성분명 As String = ""
        Dim selectSql As String = ""

        Dim 줄수 As Integer
        Dim 조회구분 As String

        업체 = Strings.Left(ComboBoxEditExtensions.GetValue(cmbGubun), 2) '조회순서 
        Dim ysCodes = GetYscodesFromJinchal(업체)   '진찰에서 약수가코드
        '101263 배수처방 유효 일자별 처리 09월17일 '적용일자기준
        If Not (업체 = "00" OrElse ysCodes.Length <> 0) Then
            Return
        End If
        ' The yyyyMMdd text form lets the plain string comparisons against jk_ymd and ys_jungji
        ' below order chronologically.
        Dim 기준일자 = Format(dtiYmd.DateTime, "yyyyMMdd")   '해당약수가에 해당하는 자료를 조회

        Call GubunQuery(조회순서)

        Call GubunCodeQuery(조회순서, 시작일자, 마지막일자)
        약가구분 = Strings.Left(ComboBoxEditExtensions.GetValue(cmbYak), 2)

        ' These four modes run their own query methods and return, so the cmbJungji and cmbWon
        ' filters below never reach them.
        If optDur.Checked = True Then   '질병별 분류
            Call DurQuery()
            Return
        ElseIf optAge.Checked = True Then   '연령대별 분류
            Call AgeQuery()
            Return
        ElseIf optAnjun.Checked Then  '#101407 안전처방
            Call AnjunQuery()
            Return
        ElseIf rbYsRep.Checked Then  ''수가체계 대체 처방
            YsRepQuery()
            Exit Sub
        End If

        If optPart.Checked = True Then     '지정분류'
        End If


        ' Maps the stop filter: "1" keeps usable codes, "2" keeps stopped codes, and an empty
        ' value adds no condition; the combo texts are matched literally.
        If ComboBoxEditExtensions.GetValue(cmbJungji) = "사용가능코드" Then
            정지구분 = "1"
        ElseIf ComboBoxEditExtensions.GetValue(cmbJungji) = "사용중지코드" Then
            정지구분 = "2"
        Else
            정지구분 = ""
        End If

        ' The labels contain runs of spaces and must match the combo items exactly, or 위탁명칭 stays
        ' empty and no in/out filter is applied.
        If ComboBoxEditExtensions.GetValue(cmbWon) = "원        외" Then
            위탁명칭 = "1"
        ElseIf ComboBoxEditExtensions.GetValue(cmbWon) = "원        내" Then
            위탁명칭 = "2"
        Else
            위탁명칭 = ""
        End If

        '배수처방의약품 출력
        If 조회순서 = "배수처방의약품" Then
            ' This mode is handled entirely by BesuGo with the values derived so far, before any
            ' of the shared SQL is built.
            BesuGo(약가구분, 업체, 정지구분, 위탁명칭, 기준일자, 시작일자, 마지막일자)
            Return
        End If
        ' Cell overflow stays off during the load and is switched back on at each exit of this
        ' method.
        sprYs.AllowCellOverflow = False

        시작일자 = MySqlHelper.EscapeString(시작일자 & "")
        마지막일자 = MySqlHelper.EscapeString(마지막일자 & "")

        ' gmmyung is looked up per row in sitelist with sl_gubun '0', and IFNULL turns a missing
        ' match into '' so the FIELD ordering and the gmMyung field never see NULL.
        selectSql = "
SELECT ys.ys_code, ys.ys_sutakgu, ys.ys_yakgu, ys.ys_hmcode,
       ys.ys_bunryu, ys.ys_yewe, ys.ys_gmcode, ys.ys_sungbun,
       yj.ys_hcode,  yj.ys_mcode,yj.ys_etc1, ys.ys_Jungji,       
       IFNULL((SELECT sl_site FROM sitelist WHERE sl_gubun = '0' AND sl_code = ys_gmcode), '') gmmyung, yj.jk_ymd
FROM yj
INNER JOIN ys
ON yj.ys_code = ys.ys_code"
        ' The condition is appended to the join's ON clause, which for an INNER JOIN filters the
        ' same as WHERE; Val drops the leading zero, so "03" becomes ys_yakgu = '3', and "00"
        ' means no filter.
        If 약가구분 <> "00" Then selectSql &= vbCrLf & "AND ys.ys_yakgu = '" & Val(약가구분) & "' "

        ' The dp join is added only here, before WHERE, because only this mode filters and sorts
        ' on the ys_sutakgu link.
        If 조회순서 = "위탁검사기준" Then
            selectSql &= vbCrLf & "INNER JOIN dp" & vbCrLf &
                         "ON ys.ys_Sutakgu = dp_code"
        End If
        ' WHERE 1=1 lets every later condition start with AND whether or not an earlier one was
        ' added.
        selectSql &= vbCrLf & "WHERE 1=1 "
        ' The codes are quoted and joined into an IN list, for example {"A1","B2"} becomes IN
        ' ('A1','B2').
        If ysCodes.Length > 0 Then selectSql &= $"{vbCrLf}AND ys.ys_code IN ('{Join(ysCodes, "','")}') "

        ' optAll clears 조회순서, so no range filter or heading row applies and the sort falls to the
        ' plain code order; it keeps only codes with at least one jk row on or before 기준일자.
        If optAll.Checked = True Then
            조회순서 = ""
            selectSql &= $"{vbCrLf}AND ys.ys_code IN (SELECT jk_code FROM jk WHERE jk_ymd <= '{기준일자}' GROUP BY jk_code) "
        ElseIf 조회순서 = "코드기준" Or 조회순서 = "병원기본데이터" Or 조회순서 = "약국기본데이터" Or 조회순서 = "약품구분" Or
               조회순서 = "의원기본데이터" Or 조회순서 = "위탁검사기준" Then
            ' Both bounds are inclusive string comparisons on the code column.
            selectSql &= $"{vbCrLf}AND ys.ys_code >= '{시작일자}' {vbCrLf}AND  ys.ys_code <= '{마지막일자}'  "
            ' For 코드기준 the text returned by oPtCodeSubBtn replaces the whole query built so far.
            If 조회순서 = "코드기준" Then selectSql = oPtCodeSubBtn(selectSql)
        ElseIf 조회순서 = "명칭기준" Then
            selectSql &= $"{vbCrLf}AND yj.jk_kormyung >= '{시작일자}'  {vbCrLf}AND  yj.jk_kormyung <= '{마지막일자}' "
        ElseIf 조회순서 = "항코드기준" Then
            selectSql &= $"{vbCrLf}AND yj.ys_hcode >= '{시작일자}' {vbCrLf}AND yj.ys_hcode <= '{마지막일자}' "
        ElseIf 조회순서 = "전산코드기준" Then
            selectSql &= $"{vbCrLf}AND yj.jk_ycode >= '{시작일자}' {vbCrLf}AND yj.jk_ycode <= '{마지막일자}' "
        ElseIf 조회순서 = "분류코드기준" Then
            selectSql &= $"{vbCrLf}AND ys.ys_bunryu >= '{시작일자}'{vbCrLf}AND ys.ys_bunryu <= '{마지막일자}'{vbCrLf}AND ys.ys_bunryu <> '' "
        ElseIf 조회순서 = "약가구분기준" Then
            selectSql &= $"{vbCrLf}AND ys.ys_yakgu >= '{시작일자}'{vbCrLf}AND ys.ys_yakgu <= '{마지막일자}'  "
        ElseIf 조회순서 = "적용일자기준" Then
            selectSql &= $"{vbCrLf}AND yj.jk_ymd >= '{시작일자}'{vbCrLf}AND yj.jk_ymd <= '{마지막일자}'  "
        ElseIf 조회순서 = "제약회사기준" Then
            selectSql &= $" {vbCrLf}AND ys.ys_gmcode >= '{시작일자}' {vbCrLf}AND ys.ys_gmcode <= '{마지막일자}' " &
                         $"{vbCrLf}AND TRIM(ys.ys_gmcode) <> '' "
        ElseIf 조회순서 = "급여구분기준" Then
            ' This mode ignores the range bounds and filters on jk_bogu using the cmbBigub value
            ' instead.
            Dim 구분 = ComboBoxEditExtensions.GetValue(cmbBigub)

            ' Val gives 0 for "0" and for text that does not start with a number, and both match
            ' rows whose jk_bogu is empty or '0'.
            If Val(구분) = 0 Then
                selectSql &= "AND yj.jk_bogu IN ('', '0') "
            Else
                selectSql &= $"{vbCrLf}AND yj.jk_bogu = '{구분}' "
            End If
        ElseIf 조회순서 = "성분코드기준" Then
            selectSql &= $" {vbCrLf}AND ys.ys_sungbun >= '{시작일자}' {vbCrLf}AND ys.ys_sungbun <= '{마지막일자}'" &
                         $"{vbCrLf}AND ys.ys_sungbun <> '' "
        End If
        ' Stop filter: "1" keeps codes with no stop value or one later than 기준일자, and "2" keeps
        ' codes with a non-empty stop value on or before it, so a stop value equal to 기준일자 counts
        ' as stopped.
        If 조회순서 = "약가구분기준" Then
            If 정지구분 = "1" Then
                selectSql &= $" {vbCrLf}AND ( ys.ys_jungji = ''   OR  ys.ys_jungji > '{기준일자}'   ) "
            ElseIf 정지구분 = "2" Then
                selectSql &= $"{vbCrLf}AND  ( ys.ys_jungji  <= '{기준일자}'  AND ys.ys_jungji <> '') "
            End If
        ElseIf 조회순서 = "성분코드기준" Then
            If 정지구분 = "1" Then
                selectSql &= $" {vbCrLf}AND ( ys.ys_jungji = ''   OR  ys.ys_jungji > '{기준일자}'   ) "
            ElseIf 정지구분 = "2" Then
                selectSql &= $"{vbCrLf}AND  ( ys.ys_jungji  <= '{기준일자}'  AND ys.ys_jungji <> '') "
            End If

        Else
            If 정지구분 = "1" Then
                selectSql &= $"{vbCrLf}AND ( ys.ys_jungji = ''   OR  ys.ys_jungji > '{기준일자}'   ) "
            ElseIf 정지구분 = "2" Then
                selectSql &= $"{vbCrLf}AND  ( ys.ys_jungji  <= '{기준일자}'  AND ys.ys_jungji <> '') "
            End If
        End If
        ''' 원내처방전 출력 우선 조회
        If clsBaseList.Exists("약수가출력", "원내처방우선조회") Then
            If 위탁명칭 = "2" Then  '원내
                selectSql &= vbCrLf & "AND   (LEFT(ys.ys_hmcode , 2)  = '03' OR LEFT(ys.ys_hmcode , 2)  = '04' ) AND  ys.ys_wechk = '1'"
            ElseIf 위탁명칭 = "1" Then '원외
                selectSql &= vbCrLf & "AND   (LEFT(ys.ys_hmcode , 2)  = '03' OR LEFT(ys.ys_hmcode , 2)  = '04' ) AND  ys.ys_wechk <> '1'"
            End If
        Else
            If 위탁명칭 = "2" Then  '원내
                selectSql &= vbCrLf & "AND  ( (LEFT(ys.ys_hmcode , 2)  = '03' AND ys.ys_wechk = '1')  OR  ( LEFT(ys.ys_hmcode , 2)  = '04' AND ys.ys_yewe <> '' ))"
            ElseIf 위탁명칭 = "1" Then '원외
                selectSql &= vbCrLf & "AND  ( (LEFT(ys.ys_hmcode , 2)  = '03' AND ys.ys_wechk <> '1')  OR  ( LEFT(ys.ys_hmcode , 2)  = '04' AND ys.ys_yewe = '' ))"
            End If

        End If


        If 조회순서 = "약품구분" Then
            ' The selected values are joined with commas and placed unquoted in the IN list;
            ' Nothing means no item was chosen, so the method stops after the message.
            Dim 향정_구분 = YakGubunchk()
            If 향정_구분 IsNot Nothing Then
                selectSql &= $" {vbCrLf}AND yj.ys_etc1  IN ({Join(향정_구분.ToArray, ",")}) "
            Else
                MSG("항목을 선택해 주세요.!!", MessageBoxButtons.OK, 1, "")
                sprYs.AllowCellOverflow = True
                Exit Sub
            End If
        End If

        If 조회순서 = "위탁검사기준" Then    ''#101355 의뢰기관 출력 
            ' '00' is always excluded here, and any cmbWi choice other than the all-items text
            ' narrows the result to the first two characters of that choice.
            selectSql &= vbCrLf & "AND ys.ys_sutakgu <> '00'"
            If ComboBoxEditExtensions.GetValue(cmbWi) <> "전        체" Then
                selectSql &= $"{vbCrLf}AND ys_sutakgu = '{Strings.Left(ComboBoxEditExtensions.GetValue(cmbWi), 2)}'"
            End If
        End If

        ' The sort key of each mode must match the key the loop below groups on, because a heading
        ' is added only when the key differs from the previous row's.
        If 조회순서 = "코드기준" Or 조회순서 = "병원기본데이터" Or 조회순서 = "약국기본데이터" Or
           조회순서 = "의원기본데이터" Then
            selectSql &= " " & vbCrLf & "ORDER BY yj.ys_code ASC "
        ElseIf 조회순서 = "약품구분" Then
            selectSql &= vbCrLf & "ORDER BY yj.ys_etc1,ys.ys_code ASC"
        ElseIf 조회순서 = "위탁검사기준" Then
            selectSql &= vbCrLf & "ORDER BY ys.ys_sutakgu,yj.ys_code ASC"
        ElseIf 조회순서 = "명칭기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY yj.jk_kormyung ASC "
        ElseIf 조회순서 = "항코드기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY yj.ys_hcode ASC, yj.ys_mcode ASC, yj.ys_code ASC "
        ElseIf 조회순서 = "전산코드기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY yj.jk_ycode ASC "
        ElseIf 조회순서 = "분류코드기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY ys.ys_bunryu ASC, yj.ys_code ASC "
        ElseIf 조회순서 = "약가구분기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY ys.ys_yakgu ASC, ys.ys_code ASC "
        ElseIf 조회순서 = "적용일자기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY yj.jk_ymd ASC, ys.ys_code ASC "
        ElseIf 조회순서 = "제약회사기준" Then
            ' FIELD(gmmyung, '') gives 1 for an empty name and 0 otherwise, so rows with a company
            ' name come first and unnamed rows sort last.
            selectSql &= " " & vbCrLf & "ORDER BY FIELD(gmmyung, ''), gmmyung, ys.ys_gmcode ASC, ys.ys_code ASC "
        ElseIf 조회순서 = "성분코드기준" Then
            selectSql &= " " & vbCrLf & "ORDER BY ys.ys_sungbun ASC, ys.ys_code ASC "
        ElseIf 조회순서 = "" Then
            selectSql &= vbCrLf & "ORDER BY ys.ys_code ASC "
        End If

        BarShow(True)
        Display(bar, 0, "약수가 정보를 조회 중입니다.")
        Dim dr = My_Reader(myCon, selectSql, WSREC.DBDir)
        ' With no rows the reader is released, the bar hidden and overflow restored; the sheet
        ' keeps the empty rows set at the start.
        If dr.HasRows = False Then
            dr.Close()
            dr.Dispose()
            Call MSG("출력할 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            BarShow(False)
            sprYs.AllowCellOverflow = True
            Exit Sub
        End If

        '★ 처리순서 ★
        '약수가코드 목록을 읽어 들인다.
        Dim ysList As New List(Of YsRecord)
        Dim sRecord As YsRecord = Nothing
        Dim jkDic As New Dictionary(Of String, JkRecord)
        ' Appending "" turns DBNull into an empty string before Trim, so no field of the record is
        ' left as Nothing; ys_etc1 is stored in Etc2.
        While dr.Read
            sRecord = New YsRecord
            sRecord.Code = Trim(dr!ys_code & "")
            sRecord.Sutakgu = Trim(dr!ys_sutakgu & "")
            sRecord.Yakgu = Trim(dr!ys_yakgu & "")
            sRecord.Bunryu = Trim(dr!ys_bunryu & "")
            sRecord.hmCode = Trim(dr!ys_hmcode & "")
            sRecord.Yewe = Trim(dr!ys_yewe & "")
            sRecord.gmCode = Trim(dr!ys_gmcode & "")
            sRecord.gmMyung = Trim(dr!gmmyung & "")
            sRecord.hCode = Trim(dr!ys_hcode & "")
            sRecord.mCode = Trim(dr!ys_mcode & "")
            sRecord.Sungbun = Trim(dr!ys_sungbun & "")
            sRecord.Etc2 = Trim(dr!ys_etc1 & "")
            sRecord.Jungji = Trim(dr!ys_Jungji & "")
            sRecord.jkYmd = Trim(dr!jk_ymd & "")
            ysList.Add(sRecord)
        End While
        dr.Close()
        dr.Dispose()

        ' The code list is replaced by the codes actually returned, and that list drives the jk
        ' query.
        ysCodes = ysList.Select(Function(s) s.Code).ToArray
        selectSql = $"
SELECT jk_code, jk_ycode, jk_kormyung, jk_ymd, jk_bodanga, jk_ildanga,
       jk_jbdanga, jk_tejang, jk_bogasan , jk_jbgasan , jk_sjgasan
FROM jk
WHERE jk_ymd <= '{기준일자}'"
        ' Past 10000 codes no IN list is added, so every jk row up to 기준일자 is read and the
        ' dictionary holds codes that the loop never asks for.
        If ysCodes.Length < 10000 Then
            selectSql &= $"{vbCrLf}AND jk_code IN ('{Join(ysCodes, "','")}')"
        End If
        ' ORDER BY NULL asks MySQL not to sort; the per-code selection below does not depend on
        ' row order.
        selectSql &= vbCrLf & "ORDER BY NULL "   '#100488 '레코드 많을 경우 오류 발생 수정
        Display(bar, 0, "전산코드 정보를 조회 중입니다.(시간이 다소 소요됩니다.)")
        dr = MyReader(myCon, selectSql, WSREC.DBDir)
        If dr.HasRows Then
            While dr.Read
                Dim jkRec As New JkRecord
                ' Codes are upper-cased here and at the lookup in the loop, so codes that differ
                ' only in case still match.
                jkRec.Code = UCase(Trim(dr!jk_code & ""))
                jkRec.yCode = Trim(dr!jk_ycode & "")
                jkRec.KorMyung = Trim(dr!jk_kormyung & "")
                jkRec.Ymd = Trim(dr!jk_ymd & "")
                jkRec.BoDanga = Trim(dr!jk_bodanga & "")
                jkRec.ilDanga = Trim(dr!jk_ildanga & "")
                jkRec.jbDanga = Trim(dr!jk_jbdanga & "")
                jkRec.Tejang = Trim(dr!jk_tejang & "")
                jkRec.BoGasan = Trim(dr!jk_bogasan & "")
                jkRec.JbGasan = Trim(dr!jk_jbgasan & "")
                jkRec.SjGasan = Trim(dr!jk_sjgasan & "")
                ' Keeps the jk row with the greatest jk_ymd per code, compared as text; on an
                ' equal jk_ymd the row read first stays. With the query capped at 기준일자, this is
                ' the row in effect on that date.
                If jkDic.ContainsKey(jkRec.Code) Then
                    Dim j = jkDic(jkRec.Code)
                    If jkRec.Ymd > j.Ymd Then
                        jkDic(jkRec.Code) = jkRec
                    End If
                Else
                    jkDic.Add(jkRec.Code, jkRec)
                End If
            End While
        End If
        dr.Close()
        dr.Dispose()

        With sprYs.ActiveSheet
            .RowCount = 999999
            ' The clear covers the whole enlarged range, so nothing from an earlier search remains
            ' below the new rows.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            줄수 = 0
            전체줄 = ysList.Count
            Dim 구분 = ""
            For Each sRecord In ysList
                ' A cancel runs cmdCancel_Click and jumps to the shared exit, skipping the final
                ' row-count trim.
                If SearchCancel Then
                    Call cmdCancel_Click(Nothing, Nothing)
                    GoTo 조회종료
                End If
                조회구분 = ""
                ' Heading rows are produced only for these modes; each branch compares against the
                ' previous key held in a local, so a lookup runs only when the key changes.
                If 조회순서 = "항코드기준" Or 조회순서 = "분류코드기준" Or 조회순서 = "제약회사기준" Or 조회순서 = "성분코드기준" Or 조회순서 = "약가구분기준" Or 조회순서 = "위탁검사기준" Or 조회순서 = "약품구분" Or 조회순서 = "적용일자기준" Then
                    If 조회순서 = "분류코드기준" Then
                        If sRecord.Bunryu <> 분류코드 Then
                            selectSql = " SELECT br_myung FROM br  "
                            ' The br lookup prefixes '01' to the classification code.
                            selectSql &= " WHERE br_code = '01" & MySqlHelper.EscapeString(sRecord.Bunryu) & "'  "
                            Dim tbl As DataTable = My_SELECT(myCon, selectSql, WSREC.DBDir)
                            If tbl.Rows.Count > 0 Then
                                조회구분 = Trim(tbl.Rows(0)!br_myung) & "  " & "(" & sRecord.Bunryu & ")"
                            End If
                            tbl = Nothing : 분류코드 = sRecord.Bunryu
                        End If
                    ElseIf 조회순서 = "약가구분기준" Then
                        If sRecord.Yakgu <> 약가코드 Then
                            ' Values outside 1 to 8 produce no heading, and 약가코드 is updated after
                            ' every row whatever the match.
                            Select Case sRecord.Yakgu
                                Case "1" : 조회구분 = "01" & "  " & "수가"
                                Case "2" : 조회구분 = "02" & "  " & "준용"
                                Case "3" : 조회구분 = "03" & "  " & "국산보험등제약  "
                                Case "4" : 조회구분 = "04" & "  " & "수입원료조제"
                                Case "5" : 조회구분 = "05" & "  "
                                Case "6" : 조회구분 = "06" & "  "
                                Case "7" : 조회구분 = "07" & "  " & "협약재료대"
                                Case "8" : 조회구분 = "08" & "  " & "일반재료대"
                            End Select
                        End If
                        약가코드 = sRecord.Yakgu
                    ElseIf 조회순서 = "항코드기준" Then
                        If sRecord.hCode <> 항코드 Then
                            ' Takes the kt row whose last two characters are '00' and whose first
                            ' two equal the record's hCode.
                            selectSql = " SELECT LEFT(kt_code, 2), kt_myung FROM kt"
                            selectSql &= " WHERE RIGHT(kt_code,  2) = '00' "
                            selectSql &= " AND LEFT(kt_code,  2) = '" & MySqlHelper.EscapeString(sRecord.hCode) & "' "
                            Dim tbl As DataTable = My_SELECT(myCon, selectSql, WSREC.DBDir)
                            If tbl.Rows.Count > 0 Then
                                조회구분 = tbl.Rows(0)(0) & "  " & tbl.Rows(0)(1)
                            End If
                            tbl = Nothing : 항코드 = sRecord.hCode
                        End If
                    ElseIf 조회순서 = "적용일자기준" Then
                        If sRecord.jkYmd <> 일자 Then
                            조회구분 = Format(Val(sRecord.jkYmd), " 0000-00-00")
                            일자 = sRecord.jkYmd
                        End If
                    ElseIf 조회순서 = "제약회사기준" Then
                        If sRecord.gmCode <> 업체코드 Then
                            selectSql = "SELECT gm_myung FROM gm "
                            selectSql &= " WHERE gm_code = '" & MySqlHelper.EscapeString(sRecord.gmCode) & "' "
                            Dim tbl As DataTable = My_SELECT(myCon, selectSql, WSREC.DBDir)
                            If tbl.Rows.Count > 0 Then
                                조회구분 = tbl.Rows(0)(0)
                            End If
                            tbl = Nothing : 업체코드 = sRecord.gmCode
                        End If
                    ElseIf 조회순서 = "위탁검사기준" Then
                        ' A code missing from dp still gets a heading, carrying the unregistered
                        ' message, so the group stays visible.
                        If sRecord.Sutakgu <> 의뢰기관코드 Then
                            selectSql = $"SELECT dp_code,dp_myung FROM dp {vbCrLf}" &
                                         $"WHERE dp_gubun = '01' AND dp_code = '{MySqlHelper.EscapeString(sRecord.Sutakgu)}' AND dp_code <> '00' ORDER BY dp_code ASC"
                            Dim tbl As DataTable = My_SELECT(myCon, selectSql, WSREC.DBDir)
                            If tbl.Rows.Count > 0 Then
                                조회구분 = $"{tbl.Rows(0)(0)} {tbl.Rows(0)(1)}"
                            Else
                                조회구분 = "의뢰기관등록에 등록되지 않았습니다.."
                            End If
                            tbl = Nothing : 의뢰기관코드 = sRecord.Sutakgu
                        End If
                    ElseIf Trim(조회순서) = "성분코드기준" Then
                        ' 성분명 holds the previous ingredient code, not a name, and is compared
                        ' against the next record's code.
                        If Trim(성분명) <> sRecord.Sungbun Then
                            selectSql = " SELECT sung_myung FROM sung "
                            selectSql &= " WHERE sung_code = '" & MySqlHelper.EscapeString(sRecord.Sungbun) & "'  "
                            Dim tbl As DataTable = My_SELECT(myCon, selectSql, WSREC.DBDir)
                            If tbl.Rows.Count = 0 Then
                                조회구분 = sRecord.Sungbun & "(미등록)"
                            Else
                                조회구분 = sRecord.Sungbun & "(" & Trim(tbl.Rows(0)("sung_Myung") & "") & ")"
                            End If
                            tbl.Dispose() : 성분명 = sRecord.Sungbun
                        End If
                    ElseIf 조회순서 = "약품구분" Then
                        ' Only values "1" to "4" get a heading label; any other value changes 구분
                        ' but adds no row.
                        If 구분 <> sRecord.Etc2 Then
                            구분 = sRecord.Etc2
                            If 구분 = "1" Then
                                조회구분 = "향정"
                            ElseIf 구분 = "2" Then
                                조회구분 = "마약"
                            ElseIf 구분 = "3" Then
                                조회구분 = "향결핵약제"
                            ElseIf 구분 = "4" Then
                                조회구분 = "향정신병주사제"
                            End If
                        End If
                    End If
                    ' The heading goes on the row after the last row holding data and is tinted so
                    ' it stands apart from the code rows.
                    If 조회구분 <> "" Then
                        줄수 = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        .Cells(줄수, 0).Value = "# " & 조회구분 & " #"
                        .Rows(줄수).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
                    End If
                End If

                Dim jk As New JkRecord
                ' The dictionary key is the upper-cased code, matching how the keys were stored.
                jkDic.TryGetValue(sRecord.Code?.ToUpper, jk)
                줄수 = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                ' With optCompany, a company separator row is written whenever gmMyung changes,
                ' and an empty name is shown as 미분류.
                If optCompany.Checked AndAlso 업체명 <> sRecord.gmMyung Then
                    업체명 = sRecord.gmMyung
                    .Cells(줄수, 0).Value = "▶   제 약 "
                    .Cells(줄수, 1).Value = " 회 사   :"
                    If 업체명 <> "" Then
                        .Cells(줄수, 2).Value = 업체명 & "  " & "◀"
                    Else
                        .Cells(줄수, 2).Value = "미분류  " & "◀"
                    End If
                    .Rows(줄수).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
                    With sprYs.ActiveSheet
                        .RowCount += 1
                    End With
                    줄수 += 1
                End If

                .Cells(줄수, 0).Value = sRecord.Code
                .Cells(줄수, 1).Value = jk.yCode
                .Cells(줄수, 2).Value = jk.KorMyung
                .Cells(줄수, 3).Value = sRecord.Sutakgu
                ' hmCode is split into its first and last two characters across two columns.
                .Cells(줄수, 4).Value = Strings.Left(sRecord.hmCode, 2)
                .Cells(줄수, 5).Value = Strings.Right(sRecord.hmCode, 2)
                .Cells(줄수, 6).Value = sRecord.Yakgu
                .Cells(줄수, 7).Value = jk.Ymd
                .Cells(줄수, 8).Value = sRecord.Jungji
                .Cells(줄수, 9).Value = jk.BoDanga
                .Cells(줄수, 10).Value = jk.jbDanga
                .Cells(줄수, 11).Value = jk.ilDanga
                .Cells(줄수, 12).Value = jk.Tejang
                .Cells(줄수, 13).Value = sRecord.Yewe
                .Cells(줄수, 14).Value = jk.BoGasan
                .Cells(줄수, 15).Value = jk.JbGasan
                .Cells(줄수, 16).Value = jk.SjGasan
                .Cells(줄수, 17).Value = sRecord.Bunryu
                .Cells(줄수, 18).Value = sRecord.gmMyung
                인쇄줄 = 인쇄줄 + 1
                ' 인쇄줄 counts written code rows; for 37 of 200, Int(18.5) gives 18, and the bar is
                ' redrawn only when the whole percentage changes.
                Dim 백분율 As Single : 백분율 = Int(인쇄줄 / 전체줄 * 100)
                If 백분율 <> bar.Position Then
                    Display(bar, 백분율, CStr(백분율) & "%")
                End If
            Next

            ' Shrinks the sheet from the large working count to the rows actually filled.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With

조회종료:
        ' Every path that reaches here, including cancel, hides the bar and turns overflow back
        ' on.
        BarShow(False)
        sprYs.AllowCellOverflow = True
    End Sub

#End Region
'######################################################################################################################################################

End Class
