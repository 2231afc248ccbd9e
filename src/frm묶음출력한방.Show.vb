Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Imports DevExpress.XtraEditors
Partial Public Class frm묶음출력한방
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optTitlePrint As System.Windows.Forms.RadioButton
    Friend WithEvents optCode As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl

    Private Sub CmdShow_Click()
        Dim Row As Integer
        ' n1 and n2 bound the block of rows for the bundle being written, from its header row up
        ' to the next empty row after its last item line. The amount column is summed over that
        ' range when the next bundle starts and once more after the loop; n2 stays 0 until the
        ' first bundle has been written, which suppresses a total row before any bundle.
        Dim n1 As Long
        Dim n2 As Long
        Dim l As Long
        Dim strQuery As String = ""
        Dim strJinchal As String
        Dim strHcode As String
        Dim strKijunymd As String
        Dim strSCode As String = ""
        Dim strTCode As String = ""
        Dim strTmp As String = ""
        Dim intSs As Integer
        Dim PanCount As Integer
        Dim tmpName As Object
        Dim tmpAdd As Object
        Dim tmpOrderDate As String = ""
        Dim tmpResDateIN As Object
        Dim sGubun As String = ""

        ' Daily quantity for the current item line; it is multiplied by sglDanga to give the line
        ' amount.
        Dim strILsu As Single
        Dim sglChongto As Single
        Dim sglGeumak As Single
        Dim strTotalTime As Single
        Dim sglDanga As Single

        Dim yakgu As String = ""

        Dim strBata As String

        Dim notjumsu As String = ""
        Dim AddDate As String = ""

        ' The calculation class is loaded by reflection into a plain Object, so the call to
        ' JumsuDangGaesan further down is late-bound and resolved only at run time.
        Dim sw As Object = modCommon.DllReflection("pelnodexCalculate.dll", "clsCalculate")
        ProgressBar.Visible = True
        ' The reference date with its dashes removed, so "yyyy-MM-dd" text becomes yyyyMMdd. That
        ' form compares as a string against the stored date columns mc_jungji and sk_ymd.
        strKijunymd = Replace(_dtiYmd.Text, "-", "")
        ' Base price for the reference date, passed to JumsuDangGaesan when an item price is
        ' recalculated.
        Dim sngdanga2006 As Single = baseDangaSeek(strKijunymd, True)

        ' Both combos carry a two-character code as their value, and "00" means all, so a value of
        ' "00" adds no filter.
        strJinchal = Strings.Left(cmbJinchal.GetValue, 2)
        strHcode = Strings.Left(cmbHcode.GetValue, 2)

        ' OptKiJun returns the range field, " mc_myung " or " mc_code ", and takes the two bounds
        ' from txtStart and txtEnd.
        OptKiJun(AddDate, strSCode, strTCode)

        ' WHERE 1=1 lets every optional filter below be appended with a leading AND, whichever
        ' filters are present.
        strQuery = " SELECT mc_code, mc_myung, mc_jinchal FROM hmc WHERE 1=1 "

        If strJinchal <> "00" Then
            strQuery = strQuery & " AND mc_jinchal = '" & strJinchal & "' "
        End If

        ' No department filter is added when the value is "00" or blank.
        If (Not (strHcode = "00" Or Trim(strHcode) = "")) Then
            strQuery = strQuery & " AND LEFT(mc_hmcode,2) = '" & strHcode & "' "
        End If

        ' The range is inclusive and compared as strings, and it is applied only when both bounds
        ' are filled. With one bound blank, no range filter is added.
        If (Not (strSCode = "" Or strTCode = "")) Then
            strQuery = strQuery & " AND " & AddDate & " >= '" & strSCode & "' AND " & AddDate & " <= '" & strTCode & "' "
        End If

        ' Each status combo uses "" as its all value, which matches neither branch and so adds no
        ' filter. A code counts as usable when mc_jungji is blank or later than the reference
        ' date, and as stopped when mc_jungji is set on or before it.
        If _cmbJungji.GetValue = "사용가능코드" Then
            strQuery = strQuery & " AND (mc_jungji = '' OR mc_jungji >'" & strKijunymd & "') "
        ElseIf _cmbJungji.GetValue = "사용중지코드" Then
            strQuery = strQuery & " AND (mc_jungji <> '' AND mc_jungji <='" & strKijunymd & "') "
        End If

        If cmbGrpcheck.GetValue = "일반묶음" Then
            strQuery = strQuery & " AND mc_grpcheck = '0' "
        ElseIf cmbGrpcheck.GetValue = "그룹묶음" Then
            strQuery = strQuery & " AND mc_grpcheck = '1' "
        End If

        If cmbPrint.GetValue = "출력사용" Then
            strQuery = strQuery & " AND mc_username <> 'Y' "
        ElseIf cmbPrint.GetValue = "출력안함" Then
            strQuery = strQuery & " AND mc_username = 'Y' "
        End If

        If _cmbMc.GetValue = "풀림" Then
            strQuery = strQuery & " AND mc_chk = '0' "
        ElseIf _cmbMc.GetValue = "안풀림" Then
            strQuery = strQuery & " AND mc_chk = '1' "
        End If

        ' Group filters apply only when a large group is chosen and the department value does not
        ' contain "00". Middle is applied only under large, and small only under middle, which
        ' matches the way cmbGroup_Enter loads those lists.
        If Trim(cmbLgroup.GetValue) <> "" And Not cmbHcode.GetValue.Contains("00") Then
            strQuery = strQuery & " AND mc_lgroup = '" & Trim(Strings.Left(cmbLgroup.GetValue, 10)) & "' "
            If (Not (Trim(cmbMgroup.GetValue) = "")) Then
                strQuery = strQuery & " AND mc_mgroup = '" & Trim(Strings.Left(cmbMgroup.GetValue, 10)) & "' "
                If (Not (Trim(cmbSgroup.GetValue) = "")) Then
                    strQuery = strQuery & " AND mc_sgroup = '" & Trim(Strings.Left(cmbSgroup.GetValue, 10)) & "' "
                End If
            End If
        End If

        ' If none of the three options is checked, the query has no ORDER BY.
        If optTitlePrint.Checked = True Then
            strQuery = strQuery & " ORDER BY mc_code ASC "
        ElseIf optCode.Checked Then
            strQuery = strQuery & " ORDER BY mc_hmcode ASC, mc_code ASC "
        ElseIf optMyung.Checked Then
            strQuery = strQuery & " ORDER BY mc_hmcode ASC, mc_myung ASC "
        End If



        ' The query runs before the Try, so an exception raised here is not handled by the Catch
        ' below.
        Dim dt As DataTable = My_SELECT(modCommon.myCon, strQuery, WSREC.DBDir)
        Try

            If optTitlePrint.Checked = True Then

                Dim sp As SheetView = _sprMc1.ActiveSheet
                sp.RowCount = 0
                ' Resetting to 0 discards the old rows. The sheet is then extended to 30000
                ' working rows, which are trimmed to the last filled row when the fill ends.
                sp.RowCount = 30000

                ' Compact layout: each hmc row takes one code and name pair, and three pairs fill
                ' columns 0 to 5 of a sheet row.
                Dim colIndex As Integer = 0
                Dim rowIndex As Integer = 0

                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    ProgressBar.Visible = False
                    modCommon.Msg("해당하는 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                intSs = dt.Rows.Count

                For Each MyRow As DataRow In dt.Rows
                    ' DoEvents lets UI events run during the loop. That is how an option handler
                    ' can set SearchCancel so the loop stops at its next check.
                    Application.DoEvents()
                    If SearchCancel = True Then
                        cmdCancel_Click(Nothing, Nothing)
                        Exit Sub
                    End If


                    tmpName = MyRow("mc_code") & ""
                    tmpAdd = MyRow("mc_myung") & ""

                    sp.Cells(rowIndex, colIndex).Value = tmpName
                    colIndex = colIndex + 1

                    sp.Cells(rowIndex, colIndex).Value = tmpAdd
                    colIndex = colIndex + 1

                    ' After the third pair colIndex reaches 6 and wraps to the next row, so the
                    ' 7th result lands in row 2, column 0.
                    If colIndex = 6 Then
                        colIndex = 0
                        rowIndex = rowIndex + 1
                    End If

                    PanCount = PanCount + 1
                    ' Integer percentage of rows processed; for example, 7 of 20 rows gives 700 \
                    ' 20 = 35.
                    ProgressBar.Position = (PanCount * 100) \ intSs
                Next
                dt = Nothing
                sp.RowCount = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                sp = Nothing
                ProgressBar.Visible = False
            Else
                Dim sp As SheetView = _sprMc.ActiveSheet
                sp.RowCount = 0
                sp.RowCount = 30000
                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    ProgressBar.Visible = False
                    modCommon.Msg("해당하는 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                intSs = dt.Rows.Count
                For Each MyRow As DataRow In dt.Rows
                    Application.DoEvents()
                    If SearchCancel = True Then
                        cmdCancel_Click(Nothing, Nothing)
                        Exit Sub
                    End If

                    ' A new bundle starts whenever mc_code differs from the previous row. Before
                    ' writing its header, the previous bundle's total row is written.
                    If tmpOrderDate <> MyRow("mc_code") Then
                        Row = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        If Not n2 = 0 Then
                            For l = n1 To n2
                                ' Amount cells hold formatted text, so only non-blank cells are
                                ' added into sglChongto.
                                If Not Trim(sp.Cells(CType(l, Integer), sp.Columns("금액").Index).Value) = "" Then
                                    sglChongto = CType(sglChongto + sp.Cells(CType(l, Integer), sp.Columns("금액").Index).Value, Single)
                                End If
                            Next
                            sp.Cells(Row, sp.Columns("코드").Index).Value = "☞ 합     계"
                            sp.Cells(Row, sp.Columns("명칭").Index).Value = "======================>"
                            sp.Cells(Row, sp.Columns("금액").Index).Value = Format(sglChongto, "###,###,###") '총금액
                            sp.Rows(Row).BackColor = ColorTranslator.FromOle(&HE0E0E0)
                            Row = Row + 1
                            sglChongto = 0
                        End If
                        ' The new bundle's sum range starts at its header row.
                        n1 = Row
                        sp.Cells(Row, sp.Columns("묶음코드").Index).Value = MyRow("mc_code")
                        tmpOrderDate = MyRow("mc_code")?.ToString()
                        sp.Cells(Row, sp.Columns("묶음명칭").Index).Value = Trim(MyRow("mc_myung"))
                        ' The bundle's cc lines, ordered by cc_gubun and then cc_dup, are written
                        ' one per row starting on the header row. A gubun of "A" leaves 구분 blank,
                        ' and any other value shows "소아".
                        Dim mcc As List(Of MccModel) = MccData.GetList("cc_gubun, cc_myung", " AND cc_mccode = '" & MyRow("mc_code") & "' ORDER BY cc_gubun ASC, cc_dup ASC", True)
                        If (mcc.Count > 0) Then
                            For Each i In mcc
                                If UCase(i.gubun) = "A" Then
                                    sp.Cells(Row, sp.Columns("구분").Index).Value = ""
                                Else
                                    sp.Cells(Row, sp.Columns("구분").Index).Value = "소아"
                                End If
                                sp.Cells(Row, sp.Columns("명칭").Index).Value = i.myung
                                Row = Row + 1
                            Next
                        End If
                    End If
                    ' This runs for every hmc row, on the row after the header block. "00" shows
                    ' "전체"; any other value looks up the doctor name for today's date, not the
                    ' reference date.
                    tmpResDateIN = MyRow("mc_jinchal") & ""
                    If (tmpResDateIN <> "00") Then
                        sp.Cells(Row, sp.Columns("진료구분").Index).Value = GetDoctorMyung(Now.ToString("yyyyMMdd"), tmpResDateIN)
                    ElseIf (tmpResDateIN = "00") Then
                        sp.Cells(Row, sp.Columns("진료구분").Index).Value = "전체"
                    End If
                    ' mce items are fetched for the current bundle code. Index "A" and "C" lines
                    ' are priced from jk, index "B" lines are named from sk, and any other index
                    ' writes nothing.
                    Dim mce As List(Of MceModel) = MceData.GetList("*", " AND mce_code = '" & tmpOrderDate & "' ORDER BY mce_index DESC , mce_dup ASC", True)
                    If (mce.Count > 0) Then
                        For Each i In mce
                            ' Reset for each item, so a DBNull or missing value leaves a zero
                            ' amount instead of carrying over the previous item's figures.
                            strILsu = 0
                            sglDanga = 0
                            sglGeumak = 0
                            If i.index = "A" Or i.index = "C" Then
                                ' jk rows come newest jk_ymd first, and only the first one is used
                                ' because of the Exit For at the end of the loop body.
                                Dim SuSeek = JkData.GetList("jk_kormyung, jk_bodanga, jk_ildanga",
                                                            " AND jk_code = '" & i.yscode & "' " &
                                                            "ORDER BY jk_ymd DESC", True)
                                If (SuSeek.Count > 0) Then
                                    For Each s In SuSeek
                                        ' Cleared before the lookup, so an item with no ys row is
                                        ' treated as not recalculated.
                                        yakgu = ""
                                        notjumsu = ""
                                        Dim YakCode = YsData.GetList("ys_yakgu, ys_notjumsu", " AND ys_code = '" & i.yscode & "'", True)
                                        If (YakCode.Count > 0) Then
                                            For Each y In YakCode
                                                yakgu = y.yakgu
                                                notjumsu = y.notjumsu
                                                Exit For
                                            Next
                                        End If
                                        If i.index = "A" Then
                                            sGubun = ""
                                        ElseIf i.index = "C" Then
                                            sGubun = "소아"
                                        End If

                                        ' LoadHyulName resets strTmp itself, so an unknown code
                                        ' writes a blank name.
                                        If Trim(i.hyul1) <> "" Then
                                            LoadHyulName(Trim(i.hyul1), strTmp)
                                            sp.Cells(Row, sp.Columns("혈1").Index).Value = strTmp
                                        End If
                                        If Trim(i.hyul2) <> "" Then
                                            LoadHyulName(Trim(i.hyul2), strTmp)
                                            sp.Cells(Row, sp.Columns("혈2").Index).Value = strTmp
                                        End If
                                        If Trim(i.hyul3) <> "" Then
                                            LoadHyulName(Trim(i.hyul3), strTmp)
                                            sp.Cells(Row, sp.Columns("혈3").Index).Value = strTmp
                                        End If


                                        sp.Cells(Row, sp.Columns("구분").Index).Value = sGubun
                                        sp.Cells(Row, sp.Columns("코드").Index).Value = i.yscode
                                        sp.Cells(Row, sp.Columns("명칭").Index).Value = Trim(s.kormyung)
                                        sp.Cells(Row, sp.Columns("G").Index).Value = i.gupyeo
                                        ' gupyeo "2" takes ildanga, and any other value takes
                                        ' bodanga. A blank price is shown as "0", and the cell
                                        ' value is read back into sglDanga.
                                        If Trim(i.gupyeo) = "2" Then
                                            sp.Cells(Row, sp.Columns("단가").Index).Value = If(Trim(s.ildanga) <> "", Format(CDbl(s.ildanga), "#,###"), "")
                                            If sp.Cells(Row, sp.Columns("단가").Index).Text = "" Then sp.Cells(Row, sp.Columns("단가").Index).Text = "0"
                                            sglDanga = sp.Cells(Row, sp.Columns("단가").Index).Value
                                        Else
                                            sp.Cells(Row, sp.Columns("단가").Index).Value = If(Trim(s.bodanga) <> "", Format(CDbl(s.bodanga), "#,###"), "")
                                            If sp.Cells(Row, sp.Columns("단가").Index).Text = "" Then sp.Cells(Row, sp.Columns("단가").Index).Text = "0"
                                            sglDanga = sp.Cells(Row, sp.Columns("단가").Index).Value
                                        End If
                                        ' Only yakgu "1" or "2" with notjumsu other than "1" is
                                        ' recalculated. The result replaces both sglDanga and the
                                        ' displayed price.
                                        If yakgu = "1" Or yakgu = "2" Then
                                            If notjumsu <> "1" Then
                                                sglDanga = sw.JumsuDangGaesan(strKijunymd, CDbl(sngdanga2006), CType(sp.Cells(Row, sp.Columns("단가").Index).Value, Double))
                                                sp.Cells(Row, sp.Columns("단가").Index).Value = Format(sglDanga, "#,###")
                                            End If
                                        End If

                                        If Not IsDBNull(i.ilto) Then
                                            sp.Cells(Row, sp.Columns("일투").Index).Value = i.ilto
                                            ' A blank daily quantity counts as 0; otherwise the
                                            ' text is converted to Single.
                                            If i.ilto = "" Then
                                                strILsu = 0
                                            Else
                                                strILsu = i.ilto
                                            End If
                                        End If
                                        If Not IsDBNull(i.chongto) Then
                                            sp.Cells(Row, sp.Columns("총투").Index).Value = i.chongto
                                            If Trim(i.chongto) <> "" Then
                                                strTotalTime = Val(i.chongto)
                                            End If
                                        End If
                                        If Not IsDBNull(i.haesu) Then
                                            sp.Cells(Row, sp.Columns("횟수").Index).Value = i.haesu
                                        End If
                                        If Not IsDBNull(i.yongbup) Then
                                            strBata = i.yongbup
                                            ' yongbup is matched against characters 3 to 6 of
                                            ' br_code within the codes starting "04". The first
                                            ' name is used, and no match writes blank.
                                            Dim bList As List(Of BrModel) = BrData.GetList("br_myung",
                                                                                           " AND MID(br_code,3 ,4) = '" & strBata & "' " &
                                                                                           " AND LEFT(br_code,2) = '04'", True)
                                            If (bList.Count > 0) Then
                                                For Each b In bList
                                                    sp.Cells(Row, sp.Columns("용법").Index).Value = b.myung
                                                    Exit For
                                                Next
                                            Else
                                                sp.Cells(Row, sp.Columns("용법").Index).Value = ""
                                            End If
                                        End If

                                        If Not IsDBNull(i.chamgo) Then
                                            sp.Cells(Row, sp.Columns("참고사항").Index).Value = i.chamgo
                                        End If
                                        If Not IsDBNull(i.basis) Then
                                            sp.Cells(Row, sp.Columns("가감").Index).Value = i.basis
                                        End If
                                        If Not IsDBNull(i.secode) Then
                                            sp.Cells(Row, sp.Columns("가감코드").Index).Value = i.secode
                                        End If
                                        If Not IsDBNull(i.chim) Then
                                            sp.Cells(Row, sp.Columns("침술").Index).Value = i.chim
                                        End If

                                        ' The line amount is the daily quantity times the unit
                                        ' price, rounded to one decimal and then shown without
                                        ' decimals. For example, daily "3" at 1,200 gives 3600,
                                        ' shown as "3,600".
                                        sglGeumak = strILsu * sglDanga
                                        sglGeumak = Round(sglGeumak, 1)
                                        sp.Cells(Row, sp.Columns("금액").Index).Value = Format(sglGeumak, "###,###,###")
                                        Row = Row + 1

                                        Exit For
                                    Next
                                End If
                            ElseIf i.index = "B" Then
                                ' Dots are stripped from the code before matching. Only rows dated
                                ' on or before the reference date are used, and the newest of them
                                ' is taken.
                                Dim SangBuSeek = SkData.GetList("hsk", "sk_kormyung , sk_kwamok", " AND sk_code = '" & Replace(i.yscode, ".", "") & "' AND sk_ymd <= '" & strKijunymd & "' ORDER BY sk_ymd DESC")

                                If (SangBuSeek.Count > 0) Then
                                    For Each b In SangBuSeek
                                        sp.Cells(Row, sp.Columns("구분").Index).Value = "상병"
                                        sp.Cells(Row, sp.Columns("코드").Index).Value = i.yscode
                                        sp.Cells(Row, sp.Columns("명칭").Index).Value = Trim(b.kormyung)
                                        Row = Row + 1
                                        Exit For
                                    Next
                                End If
                            End If
                        Next
                    End If

                    ' The row after this hmc row's last line becomes the end of the sum range.
                    ' Being non-zero, it also marks that a bundle now exists to total.
                    n2 = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                    PanCount = PanCount + 1
                    ProgressBar.Position = (PanCount * 100) \ intSs
                Next
                dt = Nothing
                ' The last bundle never meets a following code, so its total is written here. The
                ' range is the same one, and cells must also be numeric.
                Row = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If (n2 <> 0) Then
                    For l = n1 To n2
                        If IsNumeric(sp.Cells(CType(l, Integer), sp.Columns("금액").Index).Value) And Trim(sp.Cells(CType(l, Integer), sp.Columns("금액").Index).Value) <> "" Then
                            sglChongto = CType(sglChongto + sp.Cells(CType(l, Integer), sp.Columns("금액").Index).Value, Single)
                        End If
                    Next
                    sp.Cells(Row, sp.Columns("코드").Index).Value = "☞ 합     계"
                    sp.Cells(Row, sp.Columns("명칭").Index).Value = "======================>"
                    sp.Cells(Row, sp.Columns("금액").Index).Value = Format(sglChongto, "###,###,###")
                    sp.Rows(Row).BackColor = ColorTranslator.FromOle(&HE0E0E0)
                    Row = Row + 1
                    sglChongto = 0
                End If
                ' The sheet is trimmed to the rows actually written, total row included.
                sp.RowCount = Row
                ProgressBar.Visible = False
                sp = Nothing
            End If


        Catch ex As Exception
            ' Any exception inside the fill hides the progress bar and shows its message. The rows
            ' written so far stay on the sheet.
            ProgressBar.Visible = False
            modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try

    End Sub

    ''' <summary>
    ''' The doctor's name for the given date and jinchal code is read from the single model that
    ''' DoctorData returns for the where clause built by GetWhereSql_InDoctor.
    ''' </summary>
    Private Function GetDoctorMyung(ymd As String, jinchal As String) As String
        Return DoctorData.GetModel("doctor_myung", DoctorData.GetWhereSql_InDoctor(ymd, jinchal)).myung
    End Function

End Class
