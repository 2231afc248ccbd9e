' Loads the form's lists from MySQL and manages two of its spreads. MuLoad fills MuSheet with
' bundles, ComboSet fills combo boxes, and SkRead fills SearchSpread with diagnoses.
' stab1_SelectedTabChanged decides which of these loaders runs when the user switches tabs, and it
' holds TabClickCheck raised while they run. The JkSpread context menu deletes rows through a
' delegate, or copies rows into Jk1Spread through SoaMove. Each loader clears or resizes its
' target before writing to it, so calling one again replaces the earlier contents rather than
' adding to them.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon
Imports pelnodexModels
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient


Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Lists hmc bundles in MuSheet: column 0 is the code, column 1 the name and column 2 grpcheck.
    ''' Every filter is optional. The value "00" for Jinchal or Buser, or a blank group argument,
    ''' adds no condition for that field. Rows come back sorted by mc_code.
    ''' </summary>
    Private Sub MuLoad(Optional ByVal Jinchal As String = "00", Optional ByVal Buser As String = "00", Optional ByVal lGroup As String = "", Optional ByVal mGroup As String = "", Optional ByVal sGroup As String = "")

        Dim dt As DataTable
        Dim sql As String
        Dim WorkRowCnt As Integer
        Dim termData As String

        sql = " SELECT mc_code, mc_myung, mc_grpcheck, mc_jungji FROM hmc WHERE 1=1 "
        ' "00" does not mean all rooms here. It matches only bundles whose mc_jinchal is '00' or
        ' empty, so bundles that belong to a specific room are left out.
        If Jinchal <> "00" Then
            sql = sql & " AND mc_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
        Else
            sql = sql & " AND mc_jinchal IN ('00', '') "
        End If

        ' mc_jungji is compared with Ymd as a string. In 사용 mode a row is kept if it has no stop
        ' value or one after Ymd. In 중지 mode a row is kept only if its stop value is set and is on
        ' or before Ymd. Any other mode adds no filter.
        If SearchButton1.SearchGubun = SearchKind.사용 Then
            sql &= $" AND (mc_jungji = '' OR mc_jungji > '{Ymd}')"
        ElseIf SearchButton1.SearchGubun = SearchKind.중지 Then
            sql &= $" AND mc_jungji <> '' AND mc_jungji <= '{Ymd}'"
        End If

        If Buser <> "00" Then
            sql = sql & " AND mc_hmcode = '" & MySqlHelper.EscapeString(Buser & "") & "' "
        End If

        If Trim(lGroup) <> "" Then
            sql = sql & " AND mc_lgroup = '" & MySqlHelper.EscapeString(lGroup) & "' "
        End If

        If Trim(mGroup) <> "" Then
            sql = sql & " AND mc_mgroup = '" & MySqlHelper.EscapeString(mGroup) & "' "
        End If

        If Trim(sGroup) <> "" Then
            sql = sql & " AND mc_sgroup = '" & MySqlHelper.EscapeString(sGroup) & "' "
        End If

        sql = sql & " ORDER BY mc_code ASC "

        dt = modCommon.My_SELECT(myCon, sql, WSREC.DBDir)

        WorkRowCnt = 0

        With MuSheet.ActiveSheet
            ' The row count is cleared before the empty check, so a query with no results leaves
            ' the sheet empty and does not keep the previous list.
            .RowCount = 0

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            Else
                .RowCount = dt.Rows.Count
            End If

            For Each dr As DataRow In dt.Rows
                termData = Trim(dr("mc_jungji") & "")
                .Cells(WorkRowCnt, 0).Value = Trim(dr("mc_code") & "")      '묶음코드
                .Cells(WorkRowCnt, 1).Value = Trim(dr("mc_myung") & "")     '묶음명
                .Cells(WorkRowCnt, 2).Value = Trim(dr("mc_grpcheck") & "")  'grpcheck

                ' Paints stopped rows red. In 사용 mode the SQL has already removed such rows, so
                ' red rows can appear only in the other modes. For example, a row whose mc_jungji
                ' equals Ymd is red in 중지 mode.
                If (Not String.IsNullOrWhiteSpace(termData) AndAlso SearchButton1.SearchGubun <> SearchKind.사용) AndAlso (termData <= Ymd) Then
                    .Rows(WorkRowCnt).ForeColor = Color.Red
                End If

                WorkRowCnt += 1
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Nothing runs until FormLoadChk is set. After that, every tab switch reloads that tab's data
    ''' and resets its search inputs.
    ''' </summary>
    Private Sub stab1_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles stab1.SelectedTabChanged
        If FormLoadChk = False Then Return

        ' TabClickCheck is held True for the whole reload and set False only after the Select Case
        ' ends.
        TabClickCheck = True
        '탭의 index가 변경(탭 이벤트 자체가 변경되었을 경우 실행 [현재 탭의 인덱스, 앞 탭의 인덱스]

        Select Case stab1.SelectedTabIndex
            Case 0
                '자료를 로드하기 전에 두번 클릭하지 않으면 데이타가 나타나지 않아서 로직 수정
                TreeMcload()
                Tv.FullRowSelect = True
                ' Reloads the bundle list for the current JinChal with no department or group
                ' filters. The search combo is then put back to "01 명칭", the first item ComboSet
                ' gives cmbMmyung.
                MuLoad(JinChal, "00", "", "", "")
                txtMmyung.Text = ""
                cmbMmyung.Text = "01 명칭"

            Case 1
                '------------------------------------------------------------------------------------
                yj_List("", "", "", True)
                ComboSet(YearTreatmentCombo, "")
                cmbYhang.Text = "00 전 체"
                cmbYmok.Text = " "
                cmbYran.Text = "0 전 체"
                chkYwon.Checked = False
                txtYmyung.Text = ""
                txtYmyung.Focus()

            Case 2
                '-------------------------------------------------------------------------------------
                optSjun.Checked = True
                chkSeng.Checked = False
                SkRead()
                txtSmyung.Text = ""
                cmbSmyung.Text = "01 명칭"
                txtSmyung.Focus()

        End Select
        TabClickCheck = False
    End Sub

    ''' <summary>
    ''' 화면 Default,리프레시
    ''' </summary>
    Private Sub Init()
        txtCode.Text = ""
        txtMyung.Text = ""
        txtMmyung.Text = ""
        txtYmyung.Text = ""    '명칭검색
        txtSmyung.Text = ""    '상병명 검색

        cmbLgroup.Text = ""
        cmbMgroup.Text = ""
        cmbSgroup.Text = ""
        cmbGrpCheck.Text = ""
        ' Date.MinValue is used as the "no stop date" value of the date picker.
        dtiJungji.Value = Date.MinValue

        chkYwon.Checked = False   '원내발급가능 체크
        optSjun.Checked = True
        chkSeng.Checked = False
        McCheckBox.Checked = False
        chkPrint.Checked = False
        chkChongtoFix.Checked = False
        '--------------------------------------------------------------------------------------
        sprMd.ActiveSheet.RowCount = 0
        sprMd.ActiveSheet.RowCount = 500
        '--------------------------------------------------------------------------------------
        SkSpread.ActiveSheet.RowCount = 0
        SkSpread.ActiveSheet.RowCount = 200
        '--------------------------------------------------------------------------------------
        JkSpread.ActiveSheet.RowCount = 0
        JkSpread.ActiveSheet.RowCount = 500

        Jk1Spread.ActiveSheet.RowCount = 0
        Jk1Spread.ActiveSheet.RowCount = 500

        '--------------------------------------------------------------------------------------
        TreeMcload()
        '--------------------------------------------------------------------------------------
        mcJinList.Clear()
    End Sub

    ''' <summary>
    ''' 콤보박스 생성
    ''' </summary>
    ''' <param name="Cmb">콤보박스 객체</param>
    ''' <param name="Code">코드</param>
    ''' <remarks></remarks>
    Private Sub ComboSet(ByVal Cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, Optional ByVal Code As String = "")
        ' Fills the combo that is passed in, choosing what to do by its control name. Fixed lists
        ' and the two doctor combos return early. The hkt-based combos only build sql in the
        ' branch and then share the query and fill code after the If block. A name that matches no
        ' branch leaves the combo as it was.
        Dim sql As String = ""
        Dim dt As DataTable
        Dim CmbName As String
        Dim BackCode As String

        Try
            CmbName = Cmb.Name

            ' BackCode holds the last doctor code added. The query sorts by code and then by
            ' doctor_ymd from newest to oldest, so the first row for each code is its newest one
            ' and later rows with the same code are skipped. For example, rows (01, newer), (01,
            ' older), (02, …) add "01 name" from the newer row, then "02 name".
            If CmbName = cmbJinchal.Name Then
                BackCode = ""

                cmbJinchal.Items.Clear()
                cmbJinchal.Items.Add("00 전   체")

                sql = " SELECT doctor_code, doctor_myung FROM doctor "
                sql = sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & TodayYmd & "' ) "
                sql &= " AND doctor_kwamok >= '80'"
                sql = sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & TodayYmd & "' AND doctor_jungji >= '" & TodayYmd & "' ))"
                sql &= " ORDER BY doctor_code ASC, doctor_ymd DESC "

                dt = modCommon.My_SELECT(myCon, sql, WSREC.DBDir)

                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        If Trim(BackCode) <> Trim(dr(0)) Then
                            cmbJinchal.Items.Add(Trim(dr(0)) & " " & Trim(dr(1)))
                            BackCode = Trim(dr(0))
                        End If
                    Next
                End If

                dt = Nothing

                cmbJinchal.SelectedIndex = 0
                Exit Sub
            ElseIf CmbName = YearTreatmentCombo.Name Then
                YearTreatmentCombo.Items.Clear()
                BackCode = ""
                YearTreatmentCombo.Items.Add("00 전   체")

                sql = " SELECT doctor_code, doctor_myung FROM doctor "
                sql = sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & TodayYmd & "' ) "
                sql &= " AND doctor_kwamok >= '80'"
                sql = sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & TodayYmd & "' AND doctor_jungji >= '" & TodayYmd & "' ))"
                sql &= " ORDER BY doctor_code ASC, doctor_ymd DESC "

                dt = modCommon.My_SELECT(myCon, sql, WSREC.DBDir)

                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        If Trim(BackCode) <> Trim(dr(0)) Then
                            YearTreatmentCombo.Items.Add(Trim(dr(0)) & " " & Trim(dr(1)))
                            BackCode = Trim(dr(0))
                        End If
                    Next
                End If

                dt = Nothing

                YearTreatmentCombo.Text = "00 전   체"
                Exit Sub
            ElseIf CmbName = cmbYmok.Name Then
                ' The Code argument is replaced here by the first two characters of cmbYhang's
                ' current text. An empty cmbYhang stops the method before cmbYmok is cleared, so
                ' the old items stay.
                Code = Microsoft.VisualBasic.Left(cmbYhang.Text, 2)

                If Code = "" Then
                    Exit Sub
                End If

                cmbYmok.Items.Clear()
                cmbYmok.Items.Add("   ") '형식을 맞추려 빈문자열 "   "위치1

                ' Selects the sub-items of the chosen group. kt_code starts with the two-character
                ' group, and its last two characters are not '00'. Characters 3–4 become the item
                ' code.
                sql = " SELECT MID(kt_code, 3, 2), kt_myung FROM hkt "
                sql = sql & " WHERE LEFT(kt_code,2) = '" & MySqlHelper.EscapeString(Code) & "'"
                sql = sql & " AND RIGHT(kt_code, 2) <> '00' "
                sql = sql & " ORDER BY RIGHT(kt_code,2) ASC "
            ElseIf CmbName = BuComboBox.Name Then
                BuComboBox.Items.Clear()
                ' Department items are the hkt codes under group '19', excluding the '00' header,
                ' and they are listed with the highest code first.
                sql = " SELECT MID(kt_code, 3, 2) AS code, kt_myung FROM hkt "
                sql = sql & " WHERE LEFT(kt_code, 2) = '19' "
                sql = sql & " AND MID(kt_code, 3, 2) <> '00' "
                sql = sql & " ORDER BY kt_code DESC"
            ElseIf CmbName = cmbYhang.Name Then
                cmbYhang.Items.Clear()
                cmbYhang.Items.Add("00 전 체")
                ' Group headers are the kt_code values that end in '00', with a group prefix up to
                ' '15'. Each item shows the two-character prefix, then the name, after the fixed
                ' "00 전 체" entry.
                sql = "SELECT LEFT(kt_code, 2), kt_myung FROM hkt "

                sql = sql & " WHERE MID(kt_code, 3) ='00'"
                sql = sql & " AND LEFT(kt_code, 2) <= '15' "
                sql = sql & " ORDER BY kt_code ASC "
            ElseIf CmbName = cmbMmyung.Name Then
                cmbMmyung.Items.Clear()
                cmbMmyung.Items.AddRange(New String() {"01 명칭", "02 코드", "03 약수가명칭", "04 약수가코드"})
                cmbMmyung.SelectedIndex = 0
                Exit Sub
            ElseIf CmbName = cmbYmyung.Name Then
                cmbYmyung.Items.Clear()
                cmbYmyung.Items.AddRange(New String() {"01 명칭", "02 코드", "03 전산코드"})
                cmbYmyung.SelectedIndex = 0

                Exit Sub
            ElseIf CmbName = cmbYran.Name Then
                cmbYran.Items.Clear()
                cmbYran.Items.AddRange(New String() {"0 전체", "1 보험100%", "3 비급여", "4 100/100", "5 삭제", "6 삭제(공상제외)"})
                cmbYran.SelectedIndex = 0

                Exit Sub
            ElseIf CmbName = cmbSmyung.Name Then
                cmbSmyung.Items.Clear()
                cmbSmyung.Items.AddRange(New String() {"01 명칭", "02 코드"})
                cmbSmyung.SelectedIndex = 0
                Exit Sub
            ElseIf CmbName = cmbGrpCheck.Name Then
                ' cmbGrpCheck gets its items but no selection, so its text stays whatever it was,
                ' such as the empty text Init sets.
                cmbGrpCheck.Items.Clear()
                cmbGrpCheck.Items.AddRange(New String() {"0 일반묶음", "1 그룹묶음"})
                Exit Sub
            Else
                Exit Sub
            End If

            ' This part is reached only by the cmbYmok, BuComboBox and cmbYhang branches. Each
            ' item is "code name", built from the first two columns of the query.
            dt = modCommon.My_SELECT(myCon, sql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    Cmb.Items.Add(Trim(dr(0)) & " " & Trim(dr(1)))
                Next
            End If

            dt = Nothing

            ' The first item is selected with TabClickCheck raised, the same flag the tab handler
            ' holds during its reloads, and the flag is lowered right after.
            If Cmb.Items.Count > 0 Then
                TabClickCheck = True
                Cmb.SelectedIndex = 0
                TabClickCheck = False
            End If

        Catch ex As Exception
            ' Any failure, from a query or a control call, is logged with ErrLog2 and the method
            ' returns. The combo may be left cleared or only partly filled.
            modCommon.ErrLog2("콤보박스 아이템 생성 관련 - " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills SearchSpread with diagnoses valid today: sk_ymd is not after TodayYmd, and sk_etc1 is
    ''' empty or after TodayYmd. With optSjin checked, the list is limited to codes joined through
    ''' hskquery for the current JinChal. Otherwise all of hsk is read, capped at 2000 rows.
    ''' </summary>
    Sub SkRead()
        Dim sql As String
        Dim dt As DataTable
        ' A single skRecord is reused for every row, and each field is overwritten before it is
        ' used.
        Dim newRecord As New skRecord
        Dim WorkingRow As Integer
        Dim shownCodes As New System.Collections.Generic.HashSet(Of String)

        If optSjin.Checked = True Then
            sql = " SELECT b.sk_code, b.sk_kormyung, b.sk_kwamok, b.sk_engmyung, b.sk_chcode, b.sk_username, b.sk_imperfect FROM hskquery a, hsk b "
            sql &= " WHERE a.sk_code = b.sk_code "
            sql = sql & " AND a.sk_jinchal = '" & MySqlHelper.EscapeString(JinChal & "") & "' "
            sql = sql & " AND b.sk_ymd <= '" & TodayYmd & "' "
            sql = sql & " AND ( b.sk_etc1 = '' OR b.sk_etc1 > '" & TodayYmd & "' ) "
            sql &= " ORDER BY b.sk_ymd DESC, b.sk_code ASC"
        Else
            sql = " SELECT sk_code, sk_kormyung, sk_kwamok, sk_engmyung, sk_chcode, sk_username, sk_imperfect FROM hsk "
            sql = sql & " WHERE sk_ymd <= '" & TodayYmd & "' "
            sql = sql & " AND ( sk_etc1 = '' OR sk_etc1 > '" & TodayYmd & "' ) "
            sql &= " ORDER BY sk_ymd DESC, sk_code ASC "
            sql &= " LIMIT 2000 "             '2000건이면 충분할 것이다.
        End If
        dt = modCommon.My_SELECT(myCon, sql, WSREC.DBDir)

        ' When the query is empty, the user is told and SearchSpread keeps its previous rows,
        ' because the row count is reset only in the Else branch.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            If optSjin.Checked = True Then
                modCommon.Msg("현 진료실에 등록된 상병이 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            Else
                modCommon.Msg("등록된 상병이 없습니다.기초자료를 확인하세요!!!", MessageBoxButtons.OK, 1, "")
            End If
            Exit Sub
        Else
            With SearchSpread.ActiveSheet
                .RowCount = 0
                ' The row count is first sized to the query result and trimmed to the rows
                ' actually written after the loop, because skipped rows leave no gaps.
                .RowCount = dt.Rows.Count
            End With
        End If

        With SearchSpread.ActiveSheet
            WorkingRow = 0

            For Each dr As DataRow In dt.Rows
                ' Normalises the code display: dots are removed, and a code longer than three
                ' characters gets one dot after the third. For example, "A09.11" or "A0911"
                ' becomes "A09.11", while "A09" stays as it is.
                newRecord.Code = Replace(Trim(dr("sk_code") & ""), ".", "")
                If Len(newRecord.Code) > 3 Then               '청구코드 처리
                    newRecord.Code = Microsoft.VisualBasic.Left(newRecord.Code, 3) & "." & Mid(newRecord.Code, 4)
                End If

                ' Only the first row for each code is used. Because rows are sorted by sk_ymd
                ' first, a code already seen on any earlier row is skipped.
                If shownCodes.Add(Trim(newRecord.Code)) Then
                    ' A row whose sk_imperfect is "1" is hidden, and because the code was already
                    ' recorded, any following rows with that same code are hidden too.
                    newRecord.Imperfect = Trim(dr("sk_imperfect") & "")

                    If Trim(newRecord.Imperfect) <> "1" Then
                        ' With chkSeng checked, the English name goes to column 1 and the Korean
                        ' name to column 3. SprsrSet then swaps the headers to match.
                        If chkSeng.Checked = False Then
                            newRecord.korMyung = Trim(dr("sk_kormyung") & "")
                            newRecord.engMyung = Trim(dr("sk_engmyung") & "")
                        Else
                            newRecord.korMyung = Trim(dr("sk_engmyung") & "")
                            newRecord.engMyung = Trim(dr("sk_kormyung") & "")
                        End If

                        .Cells(WorkingRow, 0).Value = newRecord.Code
                        .Cells(WorkingRow, 1).Value = Trim(newRecord.korMyung)
                        .Cells(WorkingRow, 2).Value = Trim(dr("sk_kwamok") & "")
                        .Cells(WorkingRow, 3).Value = Trim(newRecord.engMyung)
                        .Cells(WorkingRow, 4).Value = Trim(dr("sk_chcode") & "")
                        .Cells(WorkingRow, 5).Value = Trim(dr("sk_username") & "")
                        WorkingRow += 1
                    End If
                End If
            Next

            .RowCount = WorkingRow
        End With
        dt = Nothing

        '상병코드도움말 헤더설정
        Call SprsrSet()
    End Sub

    ''' <summary>
    ''' Sets the titles of header columns 1 and 3 to match the name order SkRead chose from chkSeng.
    ''' It must run after any change to that checkbox, or the headers will not describe their
    ''' columns.
    ''' </summary>
    Private Sub SprsrSet()
        With SearchSpread.ActiveSheet
            If chkSeng.Checked = True Then
                .ColumnHeader.Cells(0, 1).Value = "영  문  명  칭"
                .ColumnHeader.Cells(0, 3).Value = "상  병  명  칭"
            Else
                .ColumnHeader.Cells(0, 1).Value = "상  병  명  칭"
                .ColumnHeader.Cells(0, 3).Value = "영  문  명  칭"
            End If
        End With

    End Sub


    ''' <summary>
    ''' 약수가코드 삭제
    ''' </summary>
    Private Sub sprJk_CodeDel(ByVal sender As Object, ByVal CodeDel As sprJkCodeDel)
        ' Calls the supplied delete routine with the sender. Both shown callers pass JkSpread with
        ' a handler that takes an FpSpread.
        CodeDel(sender)
    End Sub

    Private Sub 약수가코드삭제(sprJkCommon As FpSpread)
        If modCommon.Msg("해당 약수가코드를 삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.Cancel Then Exit Sub

        With sprJkCommon.ActiveSheet
            ' The active row is removed and an empty row is appended, so the sheet keeps the same
            ' row count after a delete. The cursor then moves to the first row after the last row
            ' that holds data.
            .RemoveRows(.ActiveRowIndex, 1)
            .AddRows(.RowCount, 1)
            .SetActiveCell(.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)
        End With
    End Sub

    Private Sub 약수가코드모두삭제(sprJkCommon As FpSpread)
        If modCommon.Msg("약수가코드를 모두 삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.Cancel Then Exit Sub

        With sprJkCommon.ActiveSheet
            ' Dropping every row and restoring 500 empty ones gives the same fixed size Init uses
            ' for JkSpread.
            .RowCount = 0
            .RowCount = 500
        End With
    End Sub

    Private Sub sprJk_CellClick(sender As Object, e As CellClickEventArgs) Handles JkSpread.CellClick
        SetActiveCell_Rclick(sender, e)

        ' The context menu is attached only for a right click on a data cell. Any other click
        ' detaches it, so left clicks and header clicks show no menu.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.ColumnHeader = False Then
            Me.ContextMenuBar1.SetContextMenuEx(JkSpread, Me.cmdSprjkContextMenu)
        Else
            Me.ContextMenuBar1.SetContextMenuEx(JkSpread, Nothing)
        End If
    End Sub

    Private Sub 약수가삭제_Click(sender As Object, e As EventArgs) Handles 약수가삭제.Click
        sprJk_CodeDel(JkSpread, AddressOf 약수가코드삭제)
    End Sub

    Private Sub 약수가모두삭제_Click(sender As Object, e As EventArgs) Handles 약수가모두삭제.Click
        sprJk_CodeDel(JkSpread, AddressOf 약수가코드모두삭제)
    End Sub

    Private Sub 소아약수가로이동_Click(sender As Object, e As EventArgs) Handles 소아약수가로이동.Click
        SoaMove(JkSpread.ActiveSheet.ActiveRowIndex)
    End Sub

    Private Sub 소아약수가로모두이동_Click(sender As Object, e As EventArgs) Handles 소아약수가로모두이동.Click
        With JkSpread.ActiveSheet
            ' Moves each row from 0 to the last filled row, one by one. Blank rows in that range
            ' are also passed on, and SoaMove checks them with flag 1. Each call finds the next
            ' free row in Jk1Spread again, so the rows arrive in order.
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                SoaMove(i)
            Next
        End With

    End Sub

    ''' <summary>
    ''' Copies one JkSpread row to the first row after the last filled row of Jk1Spread. Columns
    ''' 0–12, 14, 15 and 17 are copied, and columns 13 and 16 are not. The target row then gets the
    ''' extra setup for its 17th column and its colour.
    ''' </summary>
    Private Sub SoaMove(ByVal Rowcnt As Integer)
        Dim Code As String
        Dim Myung As String
        Dim Gwamok As String
        Dim engMyung As String
        Dim chCode As String
        Dim UserName As String
        Dim UpdateYmd As String
        Dim DeleteYmd As String
        Dim ContentsCheck As String
        Dim sai_Gubun As String
        Dim Col10Value As String
        Dim Nodal_Code As String
        Dim PatientSurvey As String
        Dim Bhosp As String
        Dim Meamul As String
        Dim rowIdx As Integer
        Dim SaiGubun As String

        '소아청구에서는 예를 들어 JkSpread의 10번째 행을 처리할 때 Jk1Spread에 11행 자료가 들어 있으면
        '무시하고 그위에 덮어 씌운다.  JkSpread에 10행이 두개라면 먼저 들어 온 자료를 무시하고 나중자료가
        '위에 덮어씌운다.
        rowIdx = Jk1Spread.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        With JkSpread.ActiveSheet
            Code = .Cells(Rowcnt, 0).Value
            Myung = .Cells(Rowcnt, 1).Value

            ' CodeChk receives the target row and decides whether the copy goes ahead. When it
            ' returns False, nothing is written. The last argument is 0 for a row with a code and
            ' 1 for a blank one, and an empty cell counts as blank.
            If Code <> "" Then
                If CodeChk(Jk1Spread, Code, rowIdx, 0) = False Then
                    Exit Sub
                End If
            Else
                If CodeChk(Jk1Spread, Code, rowIdx, 1) = False Then
                    Exit Sub
                End If
            End If

            Gwamok = .Cells(Rowcnt, 2).Value
            engMyung = .Cells(Rowcnt, 3).Value
            chCode = .Cells(Rowcnt, 4).Value
            UserName = .Cells(Rowcnt, 5).Value
            UpdateYmd = .Cells(Rowcnt, 6).Value     '수정일
            DeleteYmd = .Cells(Rowcnt, 7).Value     '삭제예정일
            ContentsCheck = .Cells(Rowcnt, 8).Value
            sai_Gubun = .Cells(Rowcnt, 9).Value     '처방분류
            Col10Value = .Cells(Rowcnt, 10).Value
            Nodal_Code = .Cells(Rowcnt, 11).Value   '비급여코드
            PatientSurvey = .Cells(Rowcnt, 12).Value        '환자문진사용
            Bhosp = .Cells(Rowcnt, 14).Value            'bhosp
            Meamul = .Cells(Rowcnt, 15).Value
            SaiGubun = .Cells(Rowcnt, 17).Value       '사이비급여 10/100 구분
        End With

        With Jk1Spread.ActiveSheet
            .Cells(rowIdx, 0).Value = Code
            .Cells(rowIdx, 1).Value = Myung
            .Cells(rowIdx, 2).Value = Gwamok
            .Cells(rowIdx, 3).Value = engMyung
            .Cells(rowIdx, 4).Value = chCode
            .Cells(rowIdx, 5).Value = UserName
            .Cells(rowIdx, 6).Value = UpdateYmd
            .Cells(rowIdx, 7).Value = DeleteYmd
            .Cells(rowIdx, 8).Value = ContentsCheck
            .Cells(rowIdx, 9).Value = sai_Gubun
            .Cells(rowIdx, 10).Value = Col10Value
            .Cells(rowIdx, 11).Value = Nodal_Code
            .Cells(rowIdx, 12).Value = PatientSurvey
            .Cells(rowIdx, 14).Value = Bhosp
            .Cells(rowIdx, 15).Value = Meamul
            .Cells(rowIdx, 17).Value = SaiGubun
        End With

        ' The value is read back from the target cell, trimmed, and used to choose extra setup.
        ' "03" runs BasisSet on column 2. "04" runs ChimsulSet on column 5 and then HyulSet with
        ' the code.
        SaiGubun = Trim(Jk1Spread.ActiveSheet.Cells(rowIdx, 17).Value)          '사이비급여 10/100

        If SaiGubun = "03" Then
            BasisSet(Jk1Spread, rowIdx, 2)
        ElseIf SaiGubun = "04" Then
            ChimsulSet(Jk1Spread, rowIdx, 5)
            HyulSet(Jk1Spread, Code, rowIdx)
        End If

        ' A chCode of "M", in either case, gives the copied row a light orange background, RGB
        ' 255, 224, 192.
        If UCase(chCode) = "M" Then
            Jk1Spread.ActiveSheet.Rows(rowIdx).BackColor = Color.FromArgb(255, 224, 192)
        End If

    End Sub

End Class
