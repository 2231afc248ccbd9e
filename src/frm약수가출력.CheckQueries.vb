' Fills three spread sheets on the form: contraindication pairs per drug, drugs with age limits,
' and drugs grouped by safety-notice type. Each query loop calls Application.DoEvents so the form
' stays responsive, and polls SearchCancel so it can stop through cmdCancel_Click. Progress goes
' to the shared bar through Display, and queries run on the shared myCon connection against
' WSREC.DBDir. DurQuery and AgeQuery oversize their sheet, append rows after the last non-empty
' row, and then trim the row count to the data. YakGubunchk and GetSungbunMyung are small helpers;
' the second turns ingredient codes into names while DurQuery writes its rows.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModels.ModelsLine
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient

Partial Public Class frm약수가출력
    Inherits DevExpress.XtraEditors.XtraForm

#Region "약품목록 조회 및 공통 기능"

    ''' <summary>
    ''' The list is loaded entirely by the user control's own LoadList; this form only triggers it.
    ''' </summary>
    Private Sub YsRepQuery()
        YsRepListControl1.LoadList()
    End Sub

#End Region

#Region "약품속성 중 체크된 하위항목 가저오기"
    ''' <summary>
    ''' Grows the result array by one with ReDim Preserve for each checked box, in the fixed order
    ''' of chkYak. With two boxes checked it returns two elements, such as 'X' and 'Y'. When no box
    ''' is checked it returns Nothing rather than an empty array, so callers must test for Nothing.
    ''' </summary>
    Private Function YakGubunchk() As String()
        Dim chkYak() As CheckBox = {chkHyang, chkMa, chkHyangG, chkHyangJ}
        Dim sYakGb() As String = Nothing
        Dim j = 0

        For intIdx As Integer = 0 To chkYak.Count - 1

            If chkYak(intIdx).Checked = True Then
                ReDim Preserve sYakGb(j)
                ' Only the first character of the caption is kept, wrapped in single quotes as an
                ' SQL string literal.
                sYakGb(j) = "'" & Microsoft.VisualBasic.Left$(chkYak(intIdx).Text, 1) & "'"
                j = j + 1
            End If
        Next

        Return sYakGb

    End Function
#End Region

#Region "금기 데이터조회"
    ''' <summary>
    ''' Returns "" when no row matches. Appending "" before Trim turns a DBNull column into an empty
    ''' string instead of throwing.
    ''' </summary>
    Private Function GetSungbunMyung(Code As String) As String
        GetSungbunMyung = ""
        Dim SQL As String
        SQL = String.Format(vbCrLf & "SELECT sung_Myung FROM sung " & vbCrLf & "WHERE sung_code = '{0}' ", SqlText(Code))
        Dim Dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If Dt.Rows.Count > 0 Then
            GetSungbunMyung = Trim(Dt.Rows(0)("sung_Myung") & "")
        End If
        Dt.Dispose()

    End Function

    ''' <summary>
    ''' The repository must load reference data for the distinct ingredient codes before GetDurList
    ''' is called. For each new drug code, one green header row is written when the first
    ''' contraindication is found. It is followed by one row per distinct contraindicated code.
    ''' </summary>
    Private Sub DurQuery()
        Dim sv = sprDur.ActiveSheet
        Dim i = 0
        Dim j = 0, jinhaeng = 0
        sv.RowCount = 0
        Dim repos As New DurRepository(Me)
        Dim JkList = repos.GetYsJkList()

        ' With no items the sheet is left at zero rows and no progress is shown.
        If JkList.Count = 0 Then
            Return
        End If
        sv.RowCount = 99999

        i = JkList.Count
        Dim sCode = ""
        Dim CurCode = ""
        ' Blank ingredient codes are dropped and duplicates are collapsed. For example, codes A,
        ' A, "" and B become the list A, B.
        Dim CodeDistinct = (From s In JkList
                            Where s.ysSungbun <> ""
                            Select s.ysSungbun).Distinct.ToList
        ' If the reference load fails, the sheet is cleared and nothing is listed.
        If repos.SetDataTable_TbjbdData(CodeDistinct) = False Then
            sv.RowCount = 0
            Return
        End If

        For Each ys In JkList
            If SearchCancel Then
                cmdCancel_Click(Nothing, Nothing)
                Return
            End If
            Dim Data As Integer
            Try
                ' Only a change of jkCode triggers a lookup. Consecutive entries with the same
                ' code are counted for progress but produce no rows.
                If CurCode <> ys.jkCode Then
                    Application.DoEvents()
                    CurCode = ys.jkCode
                    Dim durList As List(Of DurRepository.DurModel) = repos.GetDurList(ys.ysSungbun)
                    jinhaeng = 0
                    If durList.Count > 0 Then
                        jinhaeng = 1
                        ' sCode is reset for each drug, so the same contraindicated code can
                        ' appear under different drugs but only once in a row under one drug.
                        sCode = ""
                        Dim sCodeSungbun = ""
                        For Each dur In durList
                            ' An entry is skipped only when its ingredient repeats the previous
                            ' one and its jkCode is Nothing.
                            If sCodeSungbun <> dur.TaSungbun Or dur.jkCode IsNot Nothing Then
                                Application.DoEvents()
                                sCodeSungbun = dur.TaSungbun
                                ' Entries with no ingredient are ignored, and so are entries
                                ' pointing back to the drug itself.
                                If dur.TaSungbun <> "" And
                                   ys.jkCode <> dur.tbjYsCode Then
                                    Dim row As Integer
                                    row = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                                    ' jinhaeng is 1 only until the first qualifying entry, so the
                                    ' header row is written once per drug. Later entries only add
                                    ' detail rows.
                                    If jinhaeng = 1 Then
                                        sv.Cells(row, sv.Columns("코드").Index).Value = ys.jkCode
                                        sv.Cells(row, sv.Columns("명칭").Index).Value = ys.jkKormyung
                                        sv.Cells(row, sv.Columns("코드성분").Index).Value = ys.ysSungbun
                                        sv.Cells(row, sv.Columns("코드성분명").Index).Value = GetSungbunMyung(ys.ysSungbun)
                                        sv.Cells(row, sv.Columns("적용일자").Index).Value = dur.TaYmd
                                        sv.Cells(row, sv.Columns("중지일자").Index).Value = ys.ysJungji
                                        sv.Rows(row).BackColor = Drawing.ColorTranslator.FromOle(RGB(202, 255, 170))
                                    End If
                                    If sCode <> dur.jkCode And dur.jkCode <> "" Then

                                        sCode = dur.jkCode
                                        ' The row is recomputed because a header may just have
                                        ' been written, which puts the detail row directly below
                                        ' it.
                                        row = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                                        sv.Cells(row, sv.Columns("금기코드").Index).Value = dur.jkCode
                                        sv.Cells(row, sv.Columns("금기명칭").Index).Value = dur.jkKorMyung
                                        sv.Cells(row, sv.Columns("금기성분").Index).Value = dur.TaSungbun
                                        sv.Cells(row, sv.Columns("금기성분명").Index).Value = GetSungbunMyung(dur.TaSungbun)
                                        sv.Cells(row, sv.Columns("적용일자").Index).Value = dur.TaYmd
                                        sv.Cells(row, sv.Columns("중지일자").Index).Value = ys.ysJungji
                                    End If
                                    jinhaeng = jinhaeng + 1

                                End If
                            End If
                        Next

                    End If
                End If
                j += 1
                ' Integer percent of items processed. For example, j = 3 and i = 7 gives 300 \ 7 =
                ' 42.
                Data = j * 100 \ i

                Display(bar, Data, String.Format("{0}%", Data))

            Catch ex As Exception
                ' Any error shows its message and stops the loop. Rows already written are kept,
                ' and the trim below still runs.
                Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                Exit For
            End Try

        Next

        ' Shrinks the 99999-row sheet down to the rows actually filled.
        sv.RowCount = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
    End Sub
#End Region

#Region "연령별 데이터 조회"
    ''' <summary>
    ''' For each drug that matches the age range, every active age rule for its ingredient in
    ''' tbjbd44 becomes one row. This happens only when tbjbd47 has no entry in effect for the drug
    ''' code on the chosen date.
    ''' </summary>
    Private Sub AgeQuery()
        Dim dt As DataTable
        Dim ysKD As New modStructure.JkRecord
        Dim ysRec As New modStructure.YsRecord
        Dim sSage = ""
        Dim sEage = ""
        Dim j = 0


        ' The dashes are stripped to get the yyyyMMdd form. This works only when the short date
        ' format uses '-' as its separator.
        Dim sYmd As String = Replace(Me.dtiYmd.DateTime.ToShortDateString, "-", "")
        If optPart.Checked = True Then
            ' Each bound is the typed number followed by a unit digit: 1 for 주, 2 for 개월, 3 for 년.
            ' For example, 3 with 개월 gives "32". An unmatched unit leaves the bound empty, which
            ' disables the range filter.
            Select Case Trim(cmbSage.GetValue)
                Case "주"
                    sSage = Me.txtSage.Text & "1"

                Case "개월"
                    sSage = Me.txtSage.Text & "2"

                Case "년"
                    sSage = Me.txtSage.Text & "3"

            End Select

            Select Case Trim(cmbEage.GetValue)

                Case "주"
                    sEage = Me.txtEage.Text & "1"

                Case "개월"
                    sEage = Me.txtEage.Text & "2"

                Case "년"
                    sEage = Me.txtEage.Text & "3"
            End Select
        End If

        Dim sv = sprAge.ActiveSheet
        sv.RowCount = 0
        sv.RowCount = 99999
        Dim SQL = " SELECT jk_code, jk_kormyung, jk_age, jk_agedanwi, jk_ymd, " & vbCrLf &
            "    jk_bodanga ,jk_jbdanga ,jk_ildanga, jk_tejang, ys_sutakgu, " & vbCrLf &
            "    ys_hmcode, ys_yewe, ys_bunryu, ys_sungbun, ys_Jungji " & vbCrLf &
            "    FROM ys, jk " & vbCrLf &
            "    WHERE ys_code = jk_code " & vbCrLf &
            "    AND jk_age <> '' AND jk_age <> '0' "
        If sSage <> "" And sEage <> "" And optPart.Checked = True Then

            ' The bound is compared by unit code first, then by the numeric age within the same
            ' unit.
            SQL = SQL & String.Format(" AND (jk_agedanwi > '{0}' OR (jk_agedanwi = '{0}' AND CAST(jk_age AS UNSIGNED) >= {1}))   ", SqlText(sSage.Substring(sSage.Length - 1)), CLng(Val(sSage.Substring(0, sSage.Length - 1))))
            ' Example: with sSage "32" and sEage "13", a row passes if its unit is above 2, or its
            ' unit is 2 and its age is at least 3. It must also have a unit below 3, or unit 3 and
            ' an age of at most 1. Non-numeric text becomes 0 through Val.
            SQL = SQL & String.Format(" AND (jk_agedanwi < '{0}' OR (jk_agedanwi = '{0}' AND CAST(jk_age AS UNSIGNED) <= {1}))   ", SqlText(sEage.Substring(sEage.Length - 1)), CLng(Val(sEage.Substring(0, sEage.Length - 1))))
        End If
        SQL &= " AND ys_sungbun <> '' "
        ' Rows sort by drug code, with the newest jk_ymd first within each code.
        SQL &= " ORDER BY jk_code ASC, jk_ymd DESC "


        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Dim Data As Integer
            Dim hangcount = dt.Rows.Count
            sv = sprAge.ActiveSheet
            For Each DtRow As DataRow In dt.Rows
                If SearchCancel Then
                    cmdCancel_Click(Nothing, Nothing)
                    Return
                End If
                Application.DoEvents()

                Try
                    Dim r As Integer
                    ysRec.Sungbun = DtRow("ys_sungbun") & ""
                    ysRec.Bunryu = DtRow("ys_bunryu") & ""
                    SQL = " SELECT * FROM tbjbd44 "
                    SQL = SQL & " WHERE gnl_nm_cd = '" & SqlText(ysRec.Sungbun) & "' "
                    ' The date is compared as text, so adpt_fr_dt and adpt_to_dt must hold the
                    ' same 8-digit form for BETWEEN to work.
                    SQL = SQL & " AND '" & sYmd & "' BETWEEN  adpt_fr_dt AND adpt_to_dt  "
                    SQL = SQL & " AND adpt_type = '0' "
                    Dim dt3 As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                    If dt3.Rows.Count > 0 Then
                        For Each Dr3 As DataRow In dt3.Rows
                            Dim stSungbun As String = ""

                            SQL = " SELECT medc_cd FROM tbjbd47 "
                            SQL = SQL & " WHERE medc_cd = '" & SqlText(DtRow("jk_code") & "") & "' "
                            SQL = SQL & " AND '" & sYmd & "' BETWEEN  adpt_fr_dt AND adpt_to_dt  "
                            Dim dtchong As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                            ' Any tbjbd47 entry in effect for this drug code suppresses the output
                            ' of every rule.
                            If dtchong.Rows.Count > 0 Then
                                stSungbun = dtchong.Rows(0)(0)
                            End If
                            dtchong = Nothing
                            If stSungbun = "" Then

                                ' Age and unit are read by column position 3 and 4 of SELECT *, so
                                ' they depend on the table's column order.
                                ysKD.Age = Dr3(3)
                                ysKD.AgeDanwi = Dr3(4)

                                r = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                                sv.Cells(r, 0).Value = ysKD.Age

                                ' Unit 4 is shown as 세 이상. Any other unknown unit leaves the
                                ' column blank.
                                Select Case ysKD.AgeDanwi
                                    Case "1"
                                        sv.Cells(r, 1).Value = "주 미만"
                                    Case "2"
                                        sv.Cells(r, 1).Value = "개월 미만"

                                    Case "3"
                                        sv.Cells(r, 1).Value = "세 미만"
                                    Case "4"
                                        sv.Cells(r, 1).Value = "세 이상"
                                End Select

                                sv.Cells(r, 2).Value = DtRow("jk_code")
                                sv.Cells(r, 3).Value = DtRow("jk_kormyung")
                                sv.Cells(r, 4).Value = DtRow("ys_sutakgu")
                                ' The first two characters of ys_hmcode go to column 5, and
                                ' characters 3 and 4 go to column 6.
                                sv.Cells(r, 5).Value = Microsoft.VisualBasic.Left$(DtRow("ys_hmcode"), 2)
                                sv.Cells(r, 6).Value = Mid$(DtRow("ys_hmcode"), 3, 2)
                                sv.Cells(r, 7).Value = DtRow("ys_yewe")
                                sv.Cells(r, 8).Value = DtRow("jk_ymd")
                                sv.Cells(r, 9).Value = DtRow("ys_Jungji")
                                ' With the "###,###,###" pattern, a zero price formats as an empty
                                ' cell rather than "0".
                                sv.Cells(r, 10).Value = Format(Val(DtRow("jk_bodanga")), "###,###,###")
                                sv.Cells(r, 11).Value = Format(Val(DtRow("jk_jbdanga")), "###,###,###")
                                sv.Cells(r, 12).Value = Format(Val(DtRow("jk_ildanga")), "###,###,###")
                                sv.Cells(r, 13).Value = Format(Val(DtRow("jk_tejang")), "###,###,###")
                                sv.Cells(r, 14).Value = ysRec.Bunryu

                            End If
                        Next

                    End If
                    dt3 = Nothing
                    j += 1
                    ' Progress counts drug rows from the first query, not the rows written.
                    Data = j * 100 \ hangcount

                    Display(bar, Data, String.Format("{0}%", Data))
                Catch ex As Exception
                    Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                    Exit For
                End Try
            Next
        End If

        dt = Nothing

        sv = sprAge.ActiveSheet
        sv.RowCount = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

    End Sub
#End Region


    ''' <summary>
    ''' Lists notice records for the chosen date. A colored header row with the code and its title
    ''' is inserted each time MedcInfType differs from the previous record. i tracks the next row
    ''' for CellX writes across both header and detail rows.
    ''' </summary>
    Private Sub AnjunQuery()

        Dim sCode As String = ""

        Dim sv = sprAnjun.ActiveSheet

        Dim dtime As Date = dtiYmd.DateTime

        Dim sYMD As String = Replace(dtime.ToShortDateString(), "-", "")

        Dim i As Integer = 0
        Dim recNo As Integer = 0

        BarShow(True)

        Display(bar, 0, "정보를 조회 중입니다.(시간이 다소 소요됩니다.)")

        Dim guide As List(Of Tbjbd48YjModel) = AnjunQueryRepository.GetAnjunQuery(sYMD)
        sv.RowCount = 0
        For Each tgR As Tbjbd48YjModel In guide

            Dim rsv = sprAnjun.ActiveSheet
            Dim Num As Single
            Dim hangCount As Integer = guide.Count
            ' The sheet holds at least one row per record. Each header adds one more row at 366,
            ' so the capacity equals the records plus the headers.
            If sv.RowCount < hangCount Then sv.RowCount = hangCount
            If SearchCancel Then
                cmdCancel_Click(Nothing, Nothing)
                Return
            End If
            Application.DoEvents()
            Try
                Dim rowNo As Integer
                ' rowNo only places the header row. Detail rows use i, which runs in step with it.
                ' The first record puts its header at row 0 and its detail at row 1.
                rowNo = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                Dim myScode As String = tgR.MedcInfType
                If myScode <> sCode Then
                    Dim sth As String = ""
                    ' A code missing from this list still gets a header row, with an empty title.
                    Select Case myScode
                        Case "A"
                            sth = "안전성 속보"
                        Case "B"
                            sth = "품질 부적합"
                        Case "C"
                            sth = "기타 행정처분"
                        Case "D"
                            sth = "제한적 급여중지"
                        Case "E"
                            sth = "처방조제 주의"
                        Case "F"
                            sth = "안전성 속보"
                        Case "G"
                            sth = "행정처분"
                        Case "H"
                            sth = "제한적 비급여"
                        Case "I"
                            sth = "안전성 서한"
                        Case "J"
                            sth = "안전성 서한"
                        Case "K"
                            sth = "회수․폐기"
                        Case "L"
                            sth = "회수․폐기"
                        Case "M"
                            sth = "공급중단의약품"
                    End Select
                    rsv.Cells(rowNo, 0).Value = String.Format("▶ 코드 : {0} ", myScode)
                    rsv.Cells(rowNo, 1).Value = String.Format("{0} ◀", sth)
                    rsv.Rows(rowNo).BackColor = Drawing.ColorTranslator.FromOle(RGB(192, 255, 255))
                    sv.RowCount += 1
                    i += 1
                End If
                sCode = tgR.MedcInfType

                CellX(rsv, i, "사용자코드").Value = tgR.YsCode
                CellX(rsv, i, "전산코드").Value = tgR.MedcCd
                CellX(rsv, i, "명칭").Value = tgR.JkKormyung
                ' The apply date is formatted only when it is exactly 8 characters. The stop date
                ' is formatted without that check.
                If tgR.AdptFrDt <> "" And Len(tgR.AdptFrDt) = 8 Then
                    CellX(rsv, i, "적용일자").Value = sFormat(tgR.AdptFrDt, "0000-00-00")
                End If
                CellX(rsv, i, "중지일자").Value = sFormat(tgR.YsJungji, "0000-00-00")
                i = i + 1

                recNo += 1
                ' Percent of records done, truncated. For example, 1 of 3 gives 33. The bar is
                ' redrawn only when that value changes.
                Num = Int(recNo / hangCount * 100)
                If Num <> bar.Position Then
                    Display(bar, Num, Num & "%")
                End If

            Catch ex As Exception
                ' An error shows its message and stops the loop, leaving the rows already written
                ' in place.
                Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                Exit For
            End Try
        Next


    End Sub

End Class
