' Fills the sprBe sheet from a MySQL join of tbjbd52 and yj, filtered by a reference date and a
' ys_jungji condition. Each row then triggers further lookups in ys and yj for units and a linked
' earlier code. Picker buttons fill txtStart or txtEnd through a seek object loaded by reflection,
' and lblSize carries which box to fill. Print, preview, print setup and Excel export share one
' handler. Date-edit buttons and column-header clicks are handled here too.
Imports pelnodexControls
Imports briroLix.ModKT
Imports pelnodexModels
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpress.XtraEditors
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Partial Public Class frm약수가출력
    Inherits DevExpress.XtraEditors.XtraForm

    ' 약수가 출력 쿼리부분
    Private Sub BesuGo(ByVal Yakgubun As String, ByVal Jinchal As String, ByVal Jungjichk As String, ByVal Yewechk As String, ByVal kYmd As String, ByVal StartCode As String, ByVal EndCode As String)
        ' cnt is the sheet row being written. Gbn holds the previous row's dr(1), so a group label
        ' is written only when that value changes.
        Dim cnt As Integer = 0
        Dim Gbn As String = ""

        With sprBe.ActiveSheet
            .RowCount = 0

            Dim q As String
            Dim tCode As String
            Dim mCode As String
            Dim ycode As String
            Dim pycode As String = ""

            .RowCount = 99999
            q = " SELECT *, ys_code, jk_ycode, jk_bodanga, jk_kormyung FROM tbjbd52, yj "
            q += " WHERE jk_ycode = low_iqty_medc_cd "
            ' Jungjichk "1" keeps rows whose ys_jungji is empty or compares later than kYmd. "2"
            ' keeps only non-empty ys_jungji at or before kYmd. Any other value drops only the
            ' literal '11111111'. These are string comparisons, so the order is character by
            ' character.
            If Jungjichk = "1" Then ' 정지대상제외
                q += " AND (ys_jungji = '' OR ys_jungji >'" & SqlText(kYmd) & "') "
            ElseIf Jungjichk = "2" Then ' 정지만 출력
                q += " AND (ys_jungji <> '' AND ys_jungji <='" & SqlText(kYmd) & "') "
            Else
                q += " AND (ys_jungji <> '11111111') "
            End If
            ' BETWEEN is inclusive, so a kYmd equal to adpt_fr_dt or adpt_to_dt still matches.
            q += " AND '" & SqlText(kYmd) & "'  BETWEEN adpt_fr_dt AND adpt_to_dt "
            ' Sorting by adpt_stat_type first keeps each group contiguous, which the Gbn check
            ' below relies on to label each group only once.
            q += " ORDER BY adpt_stat_type  ASC, low_iqty_medc_cd ASC "
            Dim Mytable As DataTable = My_SELECT(myCon, q, WSREC.DBDir)
            ' With no matching rows the sheet is left empty and nothing else runs.
            If Mytable.Rows.Count <= 0 Then
                .RowCount = 0
                Exit Sub
            End If

            With sprBe.ActiveSheet
                Dim MaxRecCnt As Integer
                MaxRecCnt = Mytable.Rows.Count
                .RowCount = MaxRecCnt
                For Each dr As DataRow In Mytable.Rows
                    ' SearchCancel is checked before every row, and DoEvents lets a cancel click
                    ' be processed while the loop is still running.
                    If SearchCancel Then
                        cmdCancel_Click(Nothing, Nothing)
                        Exit Sub
                    End If

                    Application.DoEvents()

                    Try
                        ' SELECT * returns tbjbd52's columns first, so the positional indexes 0,
                        ' 1, 2, 4 and 5 depend on that table's column order.
                        tCode = dr(0) & ""
                        mCode = dr(5) & ""
                        ycode = dr("ys_code") & ""
                        pycode = ""

                        .Cells(cnt, 2).Value = ycode '약수 코드
                        .Cells(cnt, 3).Value = tCode '적용 코드
                        .Cells(cnt, 4).Value = dr("jk_kormyung") & "" '약수 명칭
                        .Cells(cnt, 6).Value = dr("jk_bodanga") & "" '약수 가격
                        ' "###,###" groups thousands, so 12500 becomes "12,500". A value of 0
                        ' formats to an empty string.
                        If Trim(.Cells(cnt, 6).Value) <> "" Then .Cells(cnt, 6).Value = Format(Val(.Cells(cnt, 6).Value), "###,###")

                        ' A separate ys query runs for every row to fetch the unit shown in column
                        ' 5.
                        q = " SELECT ys_danwi FROM ys "
                        q += " WHERE ys_code = '" & SqlText(ycode) & "' "
                        Dim Sntable As DataTable = My_SELECT(myCon, q, WSREC.DBDir)
                        If Sntable.Rows.Count > 0 Then
                            .Cells(cnt, 5).Value = Sntable.Rows(0)("ys_danwi") & ""
                        End If

                        Sntable = Nothing

                        ' Column 12 may be overwritten below with ys_jungji when the mCode lookup
                        ' finds a yj row.
                        .Cells(cnt, 12).Value = dr(4) & "" '약수 단위
                        .Cells(cnt, 13).Value = dr(2) & "" '약수 변경일자
                        If Trim(.Cells(cnt, 13).Value) <> "" Then
                            ' The numeric value is split by the mask, so 12345678 becomes
                            ' "1234-56-78".
                            .Cells(cnt, 13).Value = Format(Val(.Cells(cnt, 13).Value), "0000-00-00")
                        End If

                        ' The columns from 7 to 11 are filled only when mCode is non-empty. If yj
                        ' has no row for it, pycode stays "" and the ys lookup runs with an empty
                        ' code.
                        If mCode <> "" Then
                            q = " SELECT ys_code, jk_kormyung, jk_bodanga, ys_jungji FROM yj "
                            q += " WHERE jk_ycode = '" & SqlText(mCode) & "' "
                            Dim mytable2 As DataTable = My_SELECT(myCon, q, WSREC.DBDir)
                            If mytable2.Rows.Count > 0 Then 'yj 테이블에 존재
                                pycode = mytable2.Rows(0)("ys_code") & ""
                                .Cells(cnt, 7).Value = pycode '약수 코드
                                .Cells(cnt, 8).Value = mCode '전약수 코드
                                .Cells(cnt, 9).Value = mytable2.Rows(0)("jk_kormyung") & "" '전약수 명칭
                                .Cells(cnt, 11).Value = mytable2.Rows(0)("jk_bodanga") & "" '전약수 가격
                                If Trim(.Cells(cnt, 11).Value) <> "" Then .Cells(cnt, 11).Value = Format(Val(.Cells(cnt, 11).Value), "###,###")
                                .Cells(cnt, 12).Value = mytable2.Rows(0)("ys_jungji") & "" '전약수 적용일자
                            End If
                            mytable2 = Nothing

                            q = " SELECT ys_danwi FROM ys "
                            q += " WHERE ys_code = '" & SqlText(pycode) & "' "
                            Sntable = My_SELECT(myCon, q, WSREC.DBDir)
                            If Sntable.Rows.Count > 0 Then
                                .Cells(cnt, 10).Value = Sntable.Rows(0)("ys_danwi") & ""
                            End If

                            Sntable = Nothing
                        End If

                        ' Only the first row of each dr(1) run gets columns 0 and 1. "A", "B" and
                        ' "C" map to labels, and other values leave column 1 blank.
                        If Gbn <> dr(1) Then
                            .Cells(cnt, 0).Value = dr(1)
                            Select Case Trim(.Cells(cnt, 0).Value)
                                Case "A"
                                    .Cells(cnt, 1).Value = "심사적용품목"
                                Case "B"
                                    .Cells(cnt, 1).Value = "심사적용후 삭제품목"
                                Case "C"
                                    .Cells(cnt, 1).Value = "100대 품목 이외의 품목"
                                Case Else
                            End Select
                        End If

                        cnt += 1
                        Gbn = dr(1)

                        ' Integer division gives whole percentages, so row 37 of 200 gives 3700 \
                        ' 200 = 18.
                        Dim iProgVal As Integer = (cnt * 100) \ MaxRecCnt
                        Display(bar, iProgVal, $"{iProgVal}%")

                    Catch ex As Exception
                        ' Any exception shows its message and ends the loop, and the rows written
                        ' so far stay in place.
                        Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                        Exit For
                    End Try

                Next
            End With
            ' Cuts RowCount back to the last row holding data, dropping the blank rows left after
            ' an early exit.
            sprBe.ActiveSheet.RowCount = sprBe.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Mytable = Nothing
        End With
    End Sub
    Private Sub cmdStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        ' lblSize.Text acts as the flag that tells SearchJogun and YSResult which text box
        ' receives the picked code.
        lblSize.Text = "시작"
        SearchJogun()
    End Sub
    Private Sub cmdEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        lblSize.Text = "마지막"
        SearchJogun()
    End Sub

    Private Sub SearchJogun()
        ' The seek object is late-bound, so its method names and arguments are resolved only at
        ' run time.
        Dim ckSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim iKosi As Integer

        Dim ReCode As String = ""

        Dim CodeGubun As String = ""

        ' The optAll option has no range, so no picker is shown.
        If optAll.Checked Then
            Exit Sub
        End If

        GubunQuery(CodeGubun) '조건 및 시작, 끝 코드 구별

        '전산코드 명칭 조회
        If CodeGubun = "분류코드기준" Then
            ' ReCode comes back comma-separated, and only the part after the first comma is used,
            ' so "x,y" puts "y" in the box.
            ckSeek.BrSearch(WSREC, myCon, "Y", ReCode, "01")
            If Not ReCode = "" Then
                If optPart.Checked Then
                    If lblSize.Text = "시작" Then
                        txtStart.Text = Trim(ReCode.Split(","c)(1))
                    ElseIf lblSize.Text = "마지막" Then
                        txtEnd.Text = Trim(ReCode.Split(","c)(1))
                    End If
                End If
            End If
        ElseIf CodeGubun = "제약회사기준" Then
            ' This branch requires a True result as well as a non-empty ReCode. Unlike the other
            ' branches, it fills the box without checking optPart.
            Dim R As Object = ckSeek.SiteListSearch(WSREC, myCon, "Y", ReCode, "", "")
            If R = True AndAlso ReCode <> "" Then
                If lblSize.Text = "시작" Then
                    txtStart.Text = Trim(ReCode)
                ElseIf lblSize.Text = "마지막" Then
                    txtEnd.Text = Trim(ReCode)
                End If
            End If
        ElseIf Trim(CodeGubun) = "성분코드기준" Then
            ckSeek.SungSearch(WSREC, myCon, ReCode, iKosi)
            If Not ReCode = "" Then
                If optPart.Checked Then
                    If lblSize.Text = "시작" Then
                        txtStart.Text = Trim(ReCode)
                    ElseIf lblSize.Text = "마지막" Then
                        txtEnd.Text = Trim(ReCode)
                    End If
                End If
            End If
        Else
            ' Every other kind goes through the code picker, and YSResult then converts the chosen
            ' code for the current kind.
            ckSeek.YsSearch(WSREC, myCon, "코드", "", ReCode)
            If ReCode <> "" Then YSResult(ReCode)
        End If
        ckSeek = Nothing
    End Sub
    ''' <summary>
    ''' Calls GubunQuery again to get the kind. For "명칭기준" it writes the name from jk, for "전산코드기준"
    ''' it writes jk_ycode, and for the other two kinds it writes the trimmed code itself.
    ''' </summary>
    Private Sub YSResult(ByVal ReCode As String)
        Dim YcodeOk As String = ""
        Dim JcodeOk As String = ""
        Dim MyungOk As String = ""
        Dim CodeGubun As String = ""

        GubunQuery(CodeGubun)
        If CodeGubun = "코드기준" Or CodeGubun = "명칭기준" _
        Or CodeGubun = "전산코드기준" Or CodeGubun = "위탁검사기준" Then
            If ReCode <> "" Then YcodeOk = Trim(ReCode)
            ReCode = ""
            If optPart.Checked Then
                If lblSize.Text = "시작" Then
                    If CodeGubun = "명칭기준" Then
                        ' A literal passed to a ByRef parameter is copied into a temporary, so
                        ' only MyungOk receives a result here.
                        MyungYcodeQuery(YcodeOk, "", MyungOk)
                        txtStart.Text = MyungOk
                    ElseIf CodeGubun = "전산코드기준" Then
                        MyungYcodeQuery(YcodeOk, JcodeOk, "")
                        txtStart.Text = JcodeOk
                    Else
                        txtStart.Text = Trim(YcodeOk)
                    End If

                ElseIf lblSize.Text = "마지막" Then
                    If CodeGubun = "명칭기준" Then
                        MyungYcodeQuery(YcodeOk, "", MyungOk)
                        txtEnd.Text = MyungOk
                    ElseIf CodeGubun = "전산코드기준" Then
                        MyungYcodeQuery(YcodeOk, JcodeOk, "")
                        txtEnd.Text = JcodeOk
                    Else
                        txtEnd.Text = Trim(YcodeOk)
                    End If
                End If
            End If
        End If
    End Sub

    '명칭, 약가코드 구하기
    Private Sub MyungYcodeQuery(ByVal Code As String, ByRef Ycode As String, ByRef Myung As String)
        ' Takes the newest jk row by jk_ymd. With no rows, or a DBNull column, the matching ByRef
        ' argument keeps its incoming value.
        Dim q As String
        q = " SELECT jk_kormyung, jk_ycode FROM jk "
        q += " WHERE jk_code = '" & SqlText(Code) & "' "
        q += " ORDER BY jk_ymd DESC "
        Dim mytable As DataTable = My_SELECT(myCon, q, WSREC.DBDir)
        If mytable.Rows.Count > 0 Then
            If Not IsDBNull(mytable.Rows(0)("jk_ycode")) Then Ycode = mytable.Rows(0)("jk_ycode")
            If Not IsDBNull(mytable.Rows(0)("jk_kormyung")) Then Myung = mytable.Rows(0)("jk_kormyung")
        End If
        mytable = Nothing
    End Sub
    Private Shared Function SqlText(ByVal value As String) As String
        ' Nothing is turned into "" before escaping, so the concatenated SQL never receives a
        ' null.
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub Print(Optional ByVal Preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)
        ' sd is passed to both print paths as the printed date.
        Dim sd As String = dtiYmd.DateTime.ToString("yyyy-MM-dd")

        ' With rbYsRep selected, printing is handed entirely to YsRepListControl1, and the spread
        ' settings below are skipped.
        If rbYsRep.Checked Then
            YsRepListControl1.Print(sd, ShowPrtDialog, Preview)
            Exit Sub
        End If

        Dim Title As String = ""
        Dim SubTitle As String = ""
        Dim spWidth() As String = Nothing
        Dim i As Integer

        modComSpread.PrtWidth(FpSpread()) = True
        ' Fills Title and the per-column width list used in the loop below.
        FpSpread(Title, spWidth)

        ' The subtitle reads its range from whichever controls the selected option uses.
        If optHcode.Checked Or optYakga.Checked Then
            SubTitle = Space(10) & "코드 : " & cmbStart.GetValue &
                " ~ " & cmbEnd.GetValue
        ElseIf optChYmd.Checked Then
            SubTitle = Space(10) & "일자 : " & dtiSymd.DateTime &
                " ~ " & dtiEymd.DateTime
        ElseIf optAge.Checked Then
            SubTitle = Space(10) & "연령 : " & txtSage.Text & cmbSage.GetValue &
                " ~ " & txtEage.Text & cmbEage.GetValue
        Else
            SubTitle = Space(10) & "코드 : " & txtStart.Text & " ~ " & txtEnd.Text
        End If

        ' For the options that take their range from the text boxes, the subtitle is dropped
        ' whenever either text box is empty.
        If Not (optHcode.Checked Or optYakga.Checked Or optChYmd.Checked Or optAge.Checked) AndAlso (Trim(txtStart.Text) = "" OrElse Trim(txtEnd.Text) = "") Then SubTitle = ""

        ' Widths are applied in column order, so spWidth needs at least one entry for each column.
        For Each col In FpSpread().ActiveSheet.Columns
            col.Width = spWidth(i)
            i = i + 1
        Next

        ' The header line combines OptTxt() with the subtitle, which may be empty.
        modComSpread.PrtSet(FpSpread(), Title, "검색기준 : " & OptTxt() & SubTitle, "", "20,20,20,20,0.9,L", sd, ShowPrtDialog, Preview, False)

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles cmdPrtSet.Click, cmdPrint.Click, cmdExcel.Click, cmdprintPreview.Click

        ' The permission check with "p" runs before any of the four buttons acts.
        If Not AuthChk(cUsrR, "약수가출력", "p", True) Then Exit Sub

        ' Dispatch goes by control name. Print(True) opens a preview, and Print(, True) shows the
        ' printer dialog.
        Dim sName As Object = sender.Name
        If sName = cmdPrint.Name Then
            Print()
        ElseIf sName = cmdprintPreview.Name Then
            Print(True)
        ElseIf sName = cmdExcel.Name Then
            ' Excel export also hands off to YsRepListControl1 when rbYsRep is selected, otherwise
            ' the current spread is saved.
            If rbYsRep.Checked Then
                YsRepListControl1.SaveExcel()
                Exit Sub
            End If

            SaveExcel("약수가출력(" & OptTxt() & ")", FpSpread(), True)
        ElseIf sName = cmdPrtSet.Name Then
            Print(, True)
        End If
    End Sub

    Private Sub dtiJungJi_Properties_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) _
        Handles dtiSymd.ButtonClick, dtiEymd.ButtonClick, dtiYmd.ButtonClick

        Dim dt As DateEdit = CType(sender, DateEdit)
        ' The button caption picks the action. "Today" sets the current time, "Clear" empties the
        ' editor, and other captions do nothing.
        Dim bt As String = e.Button.Caption

        Select Case bt
            Case "Today"
                dt.DateTime = Now
            Case "Clear"
                dt.EditValue = Nothing
        End Select
    End Sub

    Partial Private Structure CheckKind
        Dim startCode As String
        Dim endCode As String
        Dim jungji As String
        Dim yewe As String
        Dim ymd As String
    End Structure

    Private Sub spr_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAnjun.CellClick, sprDur.CellClick, sprAge.CellClick, sprYs.CellClick
        ' Only clicks on column headers start a search on these four spreads.
        If e.ColumnHeader Then
            Me.SearchTextInSpread(CType(sender, FarPoint.Win.Spread.FpSpread), e)
        End If
    End Sub

    Private Sub sprBe_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBe.CellClick
        If e.ColumnHeader Then
            ' Headers tagged "저함량의약품현황" or "고함량의약품현황" never open the search.
            Dim Ti = Me.sprBe.ActiveSheet.ColumnHeader.Cells(e.Row, e.Column).Tag
            If Ti <> "저함량의약품현황" AndAlso Ti <> "고함량의약품현황" Then
                Call SearchTextInSpread(CType(sender, FarPoint.Win.Spread.FpSpread), e) '활성시트
            End If
        End If
    End Sub

    Private Sub SearchTextInSpread(ByVal spread As FarPoint.Win.Spread.FpSpread, ByVal e As FarPoint.Win.Spread.CellClickEventArgs)
        ' Only a right-button click opens the sheet search, and other buttons are ignored.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ShowSheetSearch(spread.ActiveSheet, e)
        End If
    End Sub

End Class
