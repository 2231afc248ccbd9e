' Builds a filtered query over the mc table from the form's combo boxes, radio buttons and date,
' runs it, and fills one of two spreadsheets with the result. In title-print mode it places code
' and name pairs three to a row on sprMc1. Otherwise it writes one block per mc_code on sprMc: a
' header, lines from MccData, and detail lines from MceData. Those detail lines are priced through
' JkData, YsData and BrData or named through SkData, and a subtotal row closes each block.
' cmdShow_Click clears the shared SearchCancel flag and then calls ShowMc. Because the loops call
' DoEvents, cmdCancel_Click can set that flag mid-run, and ShowMc stops at the next record.
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.MccData
Imports pelnodexModCommon.JkData
Imports pelnodexModCommon.YsData
Imports pelnodexModCommon.SkData
Imports pelnodexModCommon.BrData
Imports pelnodexModCommon.MceData
Imports pelnodexControls.Hoestudy
Imports pelnodexControls.ResisterClass
Imports ConvenientLib.Math

Imports FarPoint.Win.Spread
Imports DevExpressLib

Imports DevExpressLib.ComboBoxEditL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModCommon

Partial Public Class frm묶음출력
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These radio buttons, together with optMyung, choose both the ORDER BY clause and which sheet
    ''' layout ShowMc produces.
    ''' </summary>
    Friend WithEvents optCode As System.Windows.Forms.RadioButton
    Friend WithEvents optTitlePrint As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Every filter is appended to a base "WHERE 1=1", so each optional clause can start with AND
    ''' no matter which ones come before it. Filter values pass through SqlText and are placed
    ''' inside single quotes.
    ''' </summary>
    Private Sub ShowMc()
        Dim row As Integer
        Dim ck As Integer, db As Integer, sum As Single
        Dim dm As Integer
        Dim Jindex As Integer
        Dim MyTable As DataTable
        Dim SqlStr As String, Buffer As String
        Dim GB As String = ""
        Dim GB1 As String = ""
        Dim YSYAKGU As String = ""
        Dim YSORDER As String = ""
        Dim R As String, S As String
        Dim ILto As Single, ChOngto As Single, DanGa As Single, GeumAk As Single
        Dim BoDanga As Double

        Dim yongbup As String
        Dim Gigan As String = ""

        Dim gigan_1 As String = ""    '기간-1   칼럼 1
        Dim gigan_2 As String = ""
        Dim obj As Object = DllReflection("pelnodexCalculate.dll", "clsCalculate")

        ' The picked date with its dashes removed, for example "yyyy-MM-dd" becomes "yyyyMMdd". It
        ' is compared as text against mc_jungji and passed to baseDangaSeek and JumsuDangGaesan.
        Buffer = Replace(dtiYmd.Text, "-", "")

        BoDanga = baseDangaSeek(Buffer, False)

        bar.Visible = True

        R = GetValue(cmbHcode)
        S = GetValue(cmbJinchal)

        ' OptKiJun fills Gigan, gigan_1 and gigan_2 by reference. Gigan is used below as a column
        ' expression and the other two as its inclusive bounds.
        Call OptKiJun(Gigan, gigan_1, gigan_2)

        SqlStr = " Select mc_code, mc_myung, mc_jinchal FROM mc WHERE 1=1 "

        ' A value of "00" or blank adds no mc_jinchal filter. "**" keeps only rows whose
        ' mc_jinchal is '00' or empty. Any other value must match exactly.
        If S = "00" Or Trim(S) = "" Or S = "**" Then
            If S = "**" Then SqlStr = SqlStr & " And (mc_jinchal = '00' OR mc_jinchal = '' )"
        Else
            SqlStr = SqlStr & " AND mc_jinchal = '" & SqlText(S) & "' "
        End If

        ' A value of "00" or blank leaves every mc_hmcode prefix; otherwise the first two
        ' characters of mc_hmcode must equal the combo value.
        If R = "00" Or Trim(R) = "" Then
        Else
            SqlStr = SqlStr & " AND LEFT(mc_hmcode,2) = '" & SqlText(R) & "' "
        End If
        ' The range filter is applied only when both bounds are non-empty; a single bound is
        ' ignored.
        If gigan_1 = "" Or gigan_2 = "" Then
        Else
            SqlStr = SqlStr & " AND " & Gigan & " >= '" & SqlText(gigan_1) & "' AND " & Gigan & " <= '" & SqlText(gigan_2) & "' "
        End If

        ' These are text comparisons against the yyyyMMdd date. An empty mc_jungji, or one after
        ' the date, counts as usable; a non-empty one on or before the date counts as stopped. Any
        ' other combo value adds no filter.
        If ComboBoxEditL.Extensions.ComboBoxEditExtensions.GetValue(cmbJungji) = "사용가능코드" Then
            SqlStr = SqlStr & " AND (mc_jungji = '' OR mc_jungji >'" & SqlText(Buffer) & "') "
        ElseIf ComboBoxEditL.Extensions.ComboBoxEditExtensions.GetValue(cmbJungji) = "사용중지코드" Then
            SqlStr = SqlStr & " AND (mc_jungji <> '' AND mc_jungji <='" & SqlText(Buffer) & "') "
        End If

        If (GetValue(cmbGrpcheck) = "일반묶음") Then
            SqlStr += " AND mc_grpcheck = '0' "
        ElseIf (GetValue(cmbGrpcheck) = "그룹묶음") Then
            SqlStr += " AND mc_grpcheck = '1' "
        End If

        If (GetValue(cmbPrint) = "출력사용") Then
            SqlStr += " AND mc_username <> 'Y' "
        ElseIf (GetValue(cmbPrint) = "출력안함") Then
            SqlStr += " AND mc_username = 'Y' "
        End If

        If (GetValue(cmbMc) = "풀림") Then
            SqlStr += " AND mc_chk = '0' "
        ElseIf (GetValue(cmbMc) = "안풀림") Then
            SqlStr += " AND mc_chk = '1' "
        End If
        '2020-11-09 (그룹묶음검색)
        If Trim(GetValue(cmbLgroup)) <> "" And GetValue(cmbHcode) <> "00" Then
            ' This filter needs cmbLgroup to be non-blank and cmbHcode not to be "00". Each level
            ' uses the first 10 characters of its combo value, trimmed. The middle level is
            ' applied only after the upper one, and the lowest only after both.
            SqlStr = SqlStr & " AND mc_lgroup = '" & SqlText(Trim(Strings.Left(GetValue(cmbLgroup), 10))) & "' "
            If Trim(GetValue(cmbMgroup)) <> "" Then
                SqlStr = SqlStr & " AND mc_mgroup = '" & SqlText(Trim(Strings.Left(GetValue(cmbMgroup), 10))) & "' "
                If Trim(GetValue(cmbSgroup)) <> "" Then
                    SqlStr = SqlStr & " AND mc_sgroup = '" & SqlText(Trim(Strings.Left(GetValue(cmbSgroup), 10))) & "' "
                End If
            End If
        End If

        If (GetValue(cmbOrder) <> "해당없음") Then
            Dim order As String = GetValue(cmbOrder)
            SqlStr += String.Format(" AND mc_etc4 = '{0}'", SqlText(order))
        End If


        If (GetValue(cmbPacs) <> "해당없음") Then
            Dim order As String = GetValue(cmbPacs)
            SqlStr += String.Format(" AND mc_etc1 = '{0}'", SqlText(order))
        End If

        '마지막
        If optTitlePrint.Checked = True Then
            ' For one header and one subtotal per code, rows sharing an mc_code must arrive next
            ' to each other. If none of the three options is checked, no ORDER BY is added.
            SqlStr = SqlStr & " ORDER BY mc_code ASC "
        ElseIf optCode.Checked = True Then
            SqlStr = SqlStr & " ORDER BY mc_hmcode ASC, mc_code ASC, mc_jinchal ASC "
        ElseIf optMyung.Checked = True Then
            SqlStr = SqlStr & " ORDER BY mc_hmcode ASC, mc_myung ASC, mc_jinchal ASC "
        End If

        ' The second argument goes through the same filter-then-order chain in both modes. Only
        ' the sheet that gets filled differs.
        MyTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        Dim Rc As SheetView

        If optTitlePrint.Checked = True Then
            Rc = sprMc1.ActiveSheet
            ' The sheet is cleared and pre-sized to 30000 rows before the empty check, so old
            ' results disappear even when nothing matches. It is trimmed after filling.
            Rc.RowCount = 0 : Rc.RowCount = 30000
            If MyTable.Rows.Count = 0 Then
                MyTable = Nothing
                bar.Visible = False
                Msg("해당하는 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ' Row count used as the divisor for the progress percentage. It is non-zero here
            ' because empty results already returned.
            Dim iJindex As Integer = MyTable.Rows.Count
            Dim Cnt As Integer
            For Each dr As DataRow In MyTable.Rows
                System.Windows.Forms.Application.DoEvents()
                If SearchCancel = True Then Call cmdCancel_Click(Nothing, Nothing) : Exit Sub
                Dim mycode = dr("mc_code") & ""
                Dim mymyung = dr("mc_myung") & ""
                Rc.Cells(row, dm).Value = mycode
                dm += 1
                Rc.Cells(row, dm).Value = mymyung
                dm += 1
                ' Each record uses two columns, so dm reaches 6 after three records and wraps to
                ' the next row. For example, seven records fill rows 0 and 1 and put a single pair
                ' on row 2.
                If dm = 6 Then
                    dm = 0 : row += 1
                End If
                Cnt += 1
                ' Integer percentage: record 250 of 1000 gives (250 * 100) \ 1000 = 25.
                Dim CurPos As Integer = (Cnt * 100) \ iJindex
                bar.Position = CurPos
            Next
            ' Cuts the 30000 pre-sized rows down to the last row that holds data.
            Rc.RowCount = Rc.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Rc = Nothing
            bar.Visible = False
            Return
        End If

        Dim Rc1 As SheetView = sprMc.ActiveSheet
        ' Same clear-and-presize step as the title sheet; Rc1.RowCount = row at the end trims it
        ' back.
        Rc1.RowCount = 0 : Rc1.RowCount = 30000

        If MyTable.Rows.Count = 0 Then
            MyTable = Nothing
            bar.Visible = False
            Msg("해당하는 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim iCnt As Integer

        Jindex = MyTable.Rows.Count

        For Each dr As DataRow In MyTable.Rows
            If SearchCancel = True Then Call cmdCancel_Click(Nothing, Nothing) : Exit Sub
            System.Windows.Forms.Application.DoEvents()

            ' A new block starts only when mc_code changes. A repeated code, such as one with
            ' several mc_jinchal values, adds its detail lines under the existing header instead.
            If GB <> dr("mc_code") Then
                row = Rc1.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                ' db stays 0 until the first record is finished, so no subtotal is written before
                ' the first block.
                If db <> 0 Then
                    ' Adds up the 금액 cells from the block's header row (ck) to one past its last
                    ' row (db). Blank cells are skipped, and the sum goes on the row just below
                    ' the block.
                    For ik As Integer = ck To db
                        If Trim(Rc1.Cells(ik, Rc1.Columns("금액").Index).Value) <> "" Then
                            sum += Rc1.Cells(ik, Rc1.Columns("금액").Index).Value
                        End If
                    Next
                    Rc1.Cells(row, Rc1.Columns("코드").Index).Value = "☞ 합     계"
                    Rc1.Cells(row, Rc1.Columns("명칭").Index).Value = "======================>"
                    Rc1.Cells(row, Rc1.Columns("금액").Index).Value = Format(sum, "###,###,###")
                    Rc1.Rows(row).BackColor = ColorTranslator.FromOle(&HE0E0E0)
                    row += 1 : sum = 0
                End If
                ' ck records where the new block starts, for the next subtotal range.
                ck = row

                Rc1.Cells(row, Rc1.Columns("묶음코드").Index).Value = dr("mc_code")
                GB = dr("mc_code")
                Rc1.Cells(row, Rc1.Columns("묶음명칭").Index).Value = Trim(dr("mc_myung"))
                ' The first MccData line shares the header row. Each one writes "" in 구분 when
                ' cc_gubun is A (any case), otherwise "소아", and moves down one row.
                Dim mcc = MccData.GetList("cc_gubun, cc_myung", " AND cc_mccode = '" & SqlText(dr("mc_code") & "") & "' ORDER BY cc_gubun ASC, cc_dup ASC", False)

                If mcc.Count > 0 Then
                    For Each rowmcc In mcc
                        If UCase(rowmcc.gubun) = "A" Then
                            Rc1.Cells(row, Rc1.Columns("구분").Index).Value = ""
                        Else
                            Rc1.Cells(row, Rc1.Columns("구분").Index).Value = "소아"
                        End If

                        Rc1.Cells(row, Rc1.Columns("명칭").Index).Value = Trim(rowmcc.myung)
                        row += 1
                    Next
                End If
            End If

            ' 진료구분 shows the GetDoctorMyung text for today's date only when the combo is "00" and
            ' the row's value isn't. A "00" row shows "전체", and any other case leaves the cell
            ' empty.
            Dim mc_Jinchal = dr("mc_jinchal") & ""
            If mc_Jinchal <> "00" And (cmbJinchal.GetValue = "00") Then
                Rc1.Cells(row, Rc1.Columns("진료구분").Index).Value = GetDoctorMyung(Now.ToString("yyyyMMdd"), mc_Jinchal)
            ElseIf mc_Jinchal = "00" Then
                Rc1.Cells(row, Rc1.Columns("진료구분").Index).Value = "전체"
            End If

            ' Detail lines are read again for every query row, using GB, the current block's code.
            Dim mce = MceData.GetList("*", " AND mce_code = '" & SqlText(GB) & "' ORDER BY mce_index ASC, mce_dup ASC", False)
            If mce.Count > 0 Then
                For Each rowMce In mce
                    ILto = 0 : ChOngto = 0 : DanGa = 0 : GeumAk = 0
                    ' Index A and C lines are priced; index B lines are named through SkData;
                    ' other index values write nothing.
                    If rowMce.index = "A" Or rowMce.index = "C" Then
                        ' Rows come newest jk_ymd first, and the loop exits after one, so only the
                        ' latest entry sets the name and price. If there is none, the whole line
                        ' is skipped without advancing the row.
                        Dim jy = JkData.GetList("jk_kormyung, jk_bodanga, jk_ildanga", " AND jk_code = '" & SqlText(rowMce.yscode & "") & "' ORDER BY jk_ymd DESC", False)

                        Dim Bdg As String = "", Idg As String = ""

                        If jy.Count > 0 Then
                            For Each rowJy In jy
                                Rc1.Cells(row, Rc1.Columns("명칭").Index).Value = rowJy.kormyung
                                If rowMce.gupyeo <> "2" Then
                                    Bdg = rowJy.bodanga
                                End If
                                If rowMce.gupyeo = "2" Then
                                    Idg = rowJy.ildanga
                                End If
                                Exit For
                            Next

                            YSYAKGU = "" : YSORDER = ""
                            ' Only the first YsData row is read. Its yakgu and etc4 decide below
                            ' whether the price is recalculated.
                            Dim ys = YsData.GetList("ys_yakgu, ys_etc4", " AND ys_code = '" & SqlText(rowMce.yscode & "") & "'", False)
                            If ys.Count > 0 Then
                                For Each rowYs In ys
                                    YSYAKGU = rowYs.yakgu
                                    YSORDER = rowYs.etc4
                                    Exit For
                                Next
                            End If

                            If rowMce.index = "A" Then
                                GB1 = ""
                            ElseIf rowMce.index = "C" Then
                                GB1 = "소아"
                            End If
                            Rc1.Cells(row, Rc1.Columns("구분").Index).Value = GB1
                            Rc1.Cells(row, Rc1.Columns("코드").Index).Value = rowMce.yscode
                            Rc1.Cells(row, Rc1.Columns("참고사항").Index).Value = rowMce.chamgo
                            Rc1.Cells(row, Rc1.Columns("의뢰구분").Index).Value = rowMce.etc2   '의뢰구분
                            Rc1.Cells(row, Rc1.Columns("의뢰코드").Index).Value = rowMce.etc3   '의뢰코드
                            If rowMce.gupyeo <> "" Then
                                Rc1.Cells(row, Rc1.Columns("G").Index).Value = rowMce.gupyeo
                            End If
                            ' gupyeo "2" takes ildanga and anything else takes bodanga. Format(0,
                            ' "#,###") yields an empty string, so a zero or non-numeric price
                            ' falls through to the "0" fallback before being read back into DanGa.
                            If rowMce.gupyeo = "2" Then
                                If IsNumeric(Idg) Then
                                    Rc1.Cells(row, Rc1.Columns("단가").Index).Value = Format(CDbl(Idg), "#,###")
                                End If
                                If Rc1.Cells(row, Rc1.Columns("단가").Index).Text = "" Then Rc1.Cells(row, Rc1.Columns("단가").Index).Text = "0"
                                DanGa = Rc1.Cells(row, Rc1.Columns("단가").Index).Value
                            Else
                                If IsNumeric(Bdg) Then
                                    Rc1.Cells(row, Rc1.Columns("단가").Index).Value = Format(CDbl(Bdg), "#,###")
                                End If
                                If Rc1.Cells(row, Rc1.Columns("단가").Index).Text = "" Then Rc1.Cells(row, Rc1.Columns("단가").Index).Text = "0"
                                DanGa = Rc1.Cells(row, Rc1.Columns("단가").Index).Value
                            End If
                            '1건단가, 진료비계산
                            If (YSYAKGU = "1" Or YSYAKGU = "2") AndAlso YSORDER <> "1" Then
                                ' Applies when yakgu is "1" or "2" and etc4 is not "1". The base
                                ' price and the displayed price are passed to the late-bound
                                ' calculator, and its result replaces both DanGa and the cell.
                                DanGa = obj.JumsuDangGaesan(Buffer, CDbl(BoDanga), CDbl(Rc1.Cells(row, Rc1.Columns("단가").Index).Value))
                                Rc1.Cells(row, Rc1.Columns("단가").Index).Value = Format(DanGa, "#,###")
                            End If

                            ' A null ilto leaves ILto at 0, and a non-numeric one sets it to 0, so
                            ' the line's amount becomes 0. 횟수 is shown but does not enter the
                            ' amount.
                            If IsDBNull(rowMce.ilto) = False Then
                                Rc1.Cells(row, Rc1.Columns("일투").Index).Value = rowMce.ilto
                                If IsNumeric(rowMce.ilto) Then ILto = rowMce.ilto Else ILto = 0           '일투
                            End If
                            If IsDBNull(rowMce.chongto) = False Then
                                Rc1.Cells(row, Rc1.Columns("총투").Index).Value = rowMce.chongto
                                ' Val reads the leading number, so text such as "3일" gives 3;
                                ' blank gives 0.
                                If Trim(rowMce.chongto) = "" Then ChOngto = 0 Else ChOngto = Val(rowMce.chongto)  '총투
                            End If
                            If IsDBNull(rowMce.haesu) = False Then
                                Rc1.Cells(row, Rc1.Columns("횟수").Index).Value = rowMce.haesu      '횟수
                            End If
                            If IsDBNull(rowMce.yongbup) = False Then
                                yongbup = rowMce.yongbup
                                ' Matches characters 3 to 6 of br_code against the line's yongbup,
                                ' among codes starting with "04". The first match names the 용법;
                                ' when there is no match the cell gets two spaces.
                                Dim br = BrData.GetList("br_myung", " AND MID(br_code,3 ,4) = '" & SqlText(yongbup) & "' " & " AND LEFT(br_code,2) = '04'", False)
                                If br.Count > 0 Then
                                    For Each rowBr In br
                                        Rc1.Cells(row, Rc1.Columns("용법").Index).Value = rowBr.myung
                                        Exit For
                                    Next
                                Else
                                    Rc1.Cells(row, Rc1.Columns("용법").Index).Value = "  "
                                End If
                            End If
                            ' Example: ilto 1, chongto 3 and price 1,200 give 3,600, which is then
                            ' passed through modCommon.Round.
                            GeumAk = ILto * ChOngto * DanGa  '금액

                            GeumAk = modCommon.Round(GeumAk, 1, True, "")
                            Rc1.Cells(row, Rc1.Columns("금액").Index).Value = Format(GeumAk, "###,###,###")
                            row += 1
                        End If
                    ElseIf rowMce.index = "B" Then
                        ' Newest sk_ymd first, first row only. An index B line with no SkData row
                        ' writes nothing.
                        Dim sk = SkData.GetList("sk", "sk_kormyung , sk_kwamok", " AND sk_code = '" & SqlText(Trim(rowMce.yscode & "")) & "' ORDER BY sk_ymd DESC")
                        If sk.Count > 0 Then
                            For Each rowSk In sk
                                GB1 = "상병"
                                Rc1.Cells(row, Rc1.Columns("구분").Index).Value = GB1
                                Rc1.Cells(row, Rc1.Columns("코드").Index).Value = rowMce.yscode
                                Rc1.Cells(row, Rc1.Columns("명칭").Index).Value = rowSk.kormyung
                                Rc1.Cells(row, Rc1.Columns("G").Index).Value = rowSk.kwamok
                                row += 1
                                Exit For
                            Next
                        End If
                    End If
                Next
            End If

            ' After each record, db points one row past the last written row, marking the end of
            ' the range for the next subtotal.
            db = Rc1.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            iCnt += 1
            SetBarPosition(Jindex, iCnt)
        Next

        MyTable = Nothing
        row = Rc1.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        ' Closes the final block, which the code-change check inside the loop never reaches. Here
        ' only numeric, non-blank 금액 cells are added.
        If db <> 0 Then
            For ik As Integer = ck To db
                If IsNumeric(Rc1.Cells(ik, Rc1.Columns("금액").Index).Value) And Trim(Rc1.Cells(ik, Rc1.Columns("금액").Index).Value) <> "" Then
                    sum += Rc1.Cells(ik, Rc1.Columns("금액").Index).Value
                End If
            Next
            Rc1.Cells(row, Rc1.Columns("코드").Index).Value = "☞ 합     계"
            Rc1.Cells(row, Rc1.Columns("명칭").Index).Value = "======================>"
            Rc1.Cells(row, Rc1.Columns("금액").Index).Value = Format(sum, "###,###,###")
            Rc1.Rows(row).BackColor = ColorTranslator.FromOle(&HE0E0E0)
            row += 1 : sum = 0
        End If

        ' Trims the pre-sized sheet to just past the last subtotal row.
        Rc1.RowCount = row
        bar.Visible = False
        Rc1 = Nothing
    End Sub
    ''' <summary>
    ''' Escapes quotes and other special characters with MySqlHelper.EscapeString so a value can sit
    ''' inside a single-quoted SQL literal. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Integer percentage of records done: 3 of 8 gives 300 \ 8 = 37. ShowMc calls this only after
    ''' confirming there are rows, so MaxCount is not zero there.
    ''' </summary>
    Private Sub SetBarPosition(ByVal MaxCount As Integer, ByVal row As Integer)
        Dim CurPos As Integer = (row * 100) \ MaxCount
        bar.Position = CurPos
    End Sub

    ''' <summary>
    ''' The flag is cleared first. A True left over from an earlier cancel would otherwise stop
    ''' ShowMc at its first record.
    ''' </summary>
    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        SearchCancel = False
        ShowMc()
    End Sub
    ''' <summary>
    ''' Also called directly by ShowMc when it sees the flag during a run. The flag stays True, the
    ''' progress bar is reset and hidden, and the range text boxes are emptied.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        SearchCancel = True
        bar.Position = 0
        bar.Visible = False

        txtStart.Text = ""
        txtEnd.Text = ""

        If SearchCancel = False Then
            sprMc.ActiveSheet.RowCount = 0 : sprMc.ActiveSheet.RowCount = 30000
            sprMc1.ActiveSheet.RowCount = 0 : sprMc1.ActiveSheet.RowCount = 30000
        End If
    End Sub


End Class
