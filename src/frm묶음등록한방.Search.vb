' Builds SQL queries from the form's filter controls, runs them through My_SELECT on myCon and
' WSREC.DBDir, and fills spread sheets with the rows. yj_List fills YearSheet from hyj, and
' sk_List fills SearchSpread from hsk, keeping one row per code. Clicks on MuSheet load the
' clicked code through MdLoad, and a right-click rebuilds a context menu. That menu deletes codes
' from hmc, hmce and hmcc, or hands off to other handlers. The handlers share TodayYmd,
' FormLoadChk and TabClickCheck, which hold back reloads while the form is loading or a tab switch
' is setting controls.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports pelnodexModCommon.modCommon
Imports briroLix.ModKt
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModels.clsTables
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexRefInterface
Imports pelnodexModCommon.OrderLink

Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOrderLink

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value stays inside the quoted SQL
    ''' literal it is pasted into; for example O'K\1 becomes O''K\\1.
    ''' </summary>
    Private Function EscapeSqlText(Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when the query returns rows and every row is written to YearSheet without
    ''' an exception. Myung and NextMyung give a first-character name range, Code searches the
    ''' column chosen by cmbYmyung, and Yakgaquery adds a code bound and a 1000-row cap.
    ''' </summary>
    Private Function yj_List(Optional Code As String = "", Optional Myung As String = "", Optional NextMyung As String = "", Optional Yakgaquery As Boolean = False) As Boolean
        Dim SqlStr As String
        Dim DtTable As DataTable
        Dim SpdView As SheetView
        Dim DtRow As DataRow
        Dim intCount As Integer
        Dim Bogu As String

        SqlStr = " SELECT * FROM hyj "
        ' Keeps rows whose ys_jungji is empty or later than today, compared as text.
        SqlStr += " WHERE (ys_jungji = '' OR ys_jungji > '" & TodayYmd & "')"

        '사용분류
        If chkYwon.Checked = True Then
            SqlStr += " AND ys_wechk = '1' "
        End If
        '진찰분류
        If YearTreatmentCombo.Text <> "" And Strings.Left(YearTreatmentCombo.Text, 2) <> "00" Then
            SqlStr += " AND ys_jinchal = '" & Strings.Left(YearTreatmentCombo.Text, 2) & "'"
        End If
        '항목분류
        If cmbYhang.Text <> "" And Strings.Left(cmbYhang.Text, 2) <> "00" Then
            SqlStr += " AND ys_hcode = '" & Strings.Left(cmbYhang.Text, 2) & "'"
        End If
        '목분류
        If Trim(cmbYmok.Text) <> "" Then
            SqlStr += " AND ys_mcode = '" & Strings.Left(cmbYmok.Text, 2) & "'"
        End If
        '보구분류
        If cmbYran.Text <> "" Then
            Bogu = Strings.Left(cmbYran.Text, 1)
            ' Only the first characters 1, 3, 4, 5 and 6 filter on jk_bogu; any other choice, such
            ' as "2", leaves every value in.
            If Bogu = "1" OrElse Bogu = "3" OrElse Bogu = "4" OrElse Bogu = "5" OrElse Bogu = "6" Then
                SqlStr += " AND jk_bogu = '" & Strings.Left(cmbYran.Text, 1) & "'"
            End If
        End If
        '명칭 Between 
        If Myung <> "" Then
            SqlStr += " AND LEFT(jk_kormyung, 1) >= '" & EscapeSqlText(Myung) & "' "
            ' The range runs from Myung inclusive to NextMyung exclusive, so "가" to "나" keeps
            ' names starting anywhere from 가 up to just before 나; for "하" the upper bound is
            ' dropped and every later first character is kept.
            If Trim(Myung) <> "하" Then SqlStr += " AND LEFT(jk_kormyung , 1) < '" & EscapeSqlText(NextMyung) & "' "
            SqlStr += " ORDER BY jk_kormyung"
        End If
        '코드와 명칭 비교 
        If Code <> "" Then
            ' Prefix "03" searches jk_ycode and "02" searches ys_code, both with >=, so the list
            ' starts at the typed code and runs upward; any other prefix does a substring match on
            ' jk_kormyung.
            If Strings.Left(cmbYmyung.Text, 2) = "03" Then      '주병명
                '2011-09-07
                SqlStr += " AND jk_ycode >= '" & EscapeSqlText(Code) & "'"
                SqlStr += " ORDER BY jk_ycode"
            ElseIf Strings.Left(cmbYmyung.Text, 2) = "02" Then     '코드
                SqlStr += " AND ys_code   >= '" & EscapeSqlText(Code) & "'"
                SqlStr += " ORDER BY ys_code"
            Else
                '2011-09-07
                SqlStr += " AND jk_kormyung like  '%" & EscapeSqlText(Code) & "%' "
                SqlStr += " ORDER BY jk_kormyung"
            End If
            SqlStr += " LIMIT 10000"
        End If

        If Yakgaquery = True Then
            SqlStr += " AND ys_code < 'ZZZ98001'"
            SqlStr += " ORDER BY ys_code ASC"
            SqlStr += " LIMIT 1000 "
        End If

        DtTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        SpdView = YearSheet.ActiveSheet
        ' The sheet is cleared before the result is checked, so an empty result leaves an empty
        ' grid.
        SpdView.RowCount = 0

        If DtTable.Rows.Count > 0 Then
            yj_List = True
            SpdView.RowCount = DtTable.Rows.Count
            Try
                For Each DtRow In DtTable.Rows
                    ' Lets pending UI events run between rows during a long fill, so other
                    ' handlers can fire while the sheet is still being written.
                    Application.DoEvents()
                    SpdView.Cells(intCount, 0).Value = Trim(DtRow("ys_code"))            '코드 
                    SpdView.Cells(intCount, 1).Value = Trim(DtRow("jk_ycode") & "")          '처방코드
                    SpdView.Cells(intCount, 2).Value = Trim(DtRow("jk_kormyung") & "")             '처방명칭
                    SpdView.Cells(intCount, 3).Value = Trim(DtRow("ys_hcode") & "")              '항목분류
                    SpdView.Cells(intCount, 4).Value = Trim(DtRow("ys_mcode") & "")              '목분류
                    SpdView.Cells(intCount, 5).Value = Trim(DtRow("jk_bodanga") & "")            '보금단가
                    SpdView.Cells(intCount, 6).Value = Trim(DtRow("jk_tejang") & "")             '재료비
                    SpdView.Cells(intCount, 7).Value = Trim(DtRow("ys_yewe") & "")               '의원분류
                    SpdView.Cells(intCount, 8).Value = Trim(DtRow("jk_bogasan") & "")            '가산
                    SpdView.Cells(intCount, 9).Value = Trim(DtRow("jk_ymd") & "")               '기준일자
                    SpdView.Cells(intCount, 10).Value = Trim(DtRow("ys_jungji") & "")           '폐쇄일자
                    SpdView.Cells(intCount, 11).Value = Trim(DtRow("ys_yakgu") & "")
                    SpdView.Cells(intCount, 12).Value = Trim(DtRow("ys_wechk") & "")

                    ' A non-numeric cost becomes 0, and a positive cost shades the row gray;
                    ' "1500" gets gray, while "abc" becomes 0 and stays unshaded.
                    If SpdView.Cells(intCount, 6).Value <> "" Then '제료비
                        If IsNumeric(SpdView.Cells(intCount, 6).Value) = False Then
                            SpdView.Cells(intCount, 6).Value = 0
                        End If
                        If Int(SpdView.Cells(intCount, 6).Value) > 0 Then
                            SpdView.Rows(intCount).BackColor = ColorTranslator.FromOle(&HC0C0C0)
                        End If
                    End If
                    ' When ys_wechk is "1", the row text turns blue, because OLE colors are stored
                    ' as BGR.
                    If SpdView.Cells(intCount, 12).Value = "1" Then
                        SpdView.Rows(intCount).ForeColor = ColorTranslator.FromOle(&HFF0000)
                    End If
                    intCount += 1
                Next
            Catch ex As Exception
                ErrLog2("yj_List - " & ex.Message, True)
                yj_List = False
                DtTable = Nothing
                Exit Function
            End Try
        Else
            yj_List = False
        End If

        DtTable = Nothing
        SpdView = Nothing

    End Function
    ''' <summary>
    ''' Enter in either box searches on the trimmed txtSmyung text; an empty box re-runs the
    ''' tab-change handler instead of searching.
    ''' </summary>
    Private Sub txtSmyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSmyung.KeyDown, txtSubMyung.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If txtSmyung.Text <> "" Then
            Dim Code As String = Trim(txtSmyung.Text)
            Dim Rst As Boolean = sk_List(Code, "")
            If Rst = False Then
                Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            End If
        Else
            stab1_SelectedTabChanged(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' With sChar set, filters on the first character of sk_kormyung; otherwise uses the cmbSmyung
    ''' mode. It returns True as soon as rows come back, even if every row is later skipped and the
    ''' sheet ends with zero rows.
    ''' </summary>
    Private Function sk_List(Code As String, Optional sChar As String = "", Optional eChar As String = "") As Boolean
        Dim sk As skRecord
        Dim SpdView As SheetView
        Dim DtRow As DataRow
        Dim DtTable As DataTable
        Dim SqlStr As String
        Dim intCount As Integer
        Dim ckCode As String = ""
        ' The button text is pasted into the SQL as the operator that joins the sub-term
        ' condition, so it has to read as one, such as " AND ".
        Dim subMyung As String = btnSearchGubun.Text

        ' chkSeng decides whether matching and sorting use the English or the Korean name column.
        Dim searchMyung = IIf(chkSeng.Checked, " sk_engmyung ", " sk_kormyung ")
        SqlStr = " SELECT * FROM hsk "
        ' Keeps only rows valid today: sk_ymd not after today, and sk_etc1 empty or later than
        ' today.
        SqlStr += " WHERE sk_ymd <= '" & TodayYmd & "' "
        SqlStr += " AND ( sk_etc1 = '' OR sk_etc1 > '" & TodayYmd & "' ) "

        If sChar <> "" Then
            SqlStr += " AND LEFT(sk_kormyung, 1) >= '" & EscapeSqlText(sChar) & "' "
            If eChar <> "" Then
                SqlStr += " AND LEFT(sk_kormyung, 1) < '" & EscapeSqlText(eChar) & "' "
            End If
            ' The loop below drops a row only when its code equals the previous kept code. Sorting
            ' on sk_ymd descending within each code puts the newest row of an adjacent run first,
            ' so that row is the one kept.
            SqlStr &= " ORDER BY " & searchMyung & " ASC, sk_code ASC, sk_ymd DESC "
        Else
            Select Case cmbSmyung.SelectedIndex
                Case 0 '명칭
                    SqlStr &= " AND " & searchMyung & " like  '" & "%" & EscapeSqlText(Code) & "%" & "' "
                Case 1 '코드
                    ' The typed code is compared with its dots removed, and every code at or after
                    ' it is returned.
                    SqlStr += " AND sk_code >= '" & Replace(EscapeSqlText(Code), ".", "") & "' "
            End Select
            Dim subText As String = Trim(txtSubMyung.Text)
            If subText <> "" Then
                SqlStr &= subMyung & searchMyung & " LIKE '%" & EscapeSqlText(subText) & "%' "
            End If

            Select Case cmbSmyung.SelectedIndex
                Case 0 '명칭
                    SqlStr &= " ORDER BY " & searchMyung & " ASC, sk_code ASC, sk_ymd DESC "
                Case 1 '코드
                    SqlStr += " ORDER BY sk_code ASC, sk_ymd DESC "
            End Select
        End If

        DtTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If DtTable.Rows.Count = 0 Then
            DtTable = Nothing
            sk_List = False
            Exit Function
        Else
            sk_List = True
        End If

        SpdView = SearchSpread.ActiveSheet
        SpdView.RowCount = 0
        SpdView.RowCount = DtTable.Rows.Count

        For Each DtRow In DtTable.Rows
            ' Strips the dots, then puts one after the third character: "A0123" becomes "A01.23",
            ' and codes of three characters or fewer stay as they are.
            sk.Code = Replace(Trim(DtRow("sk_code") & ""), ".", "")
            If Len(sk.Code) > 3 Then
                sk.Code = Strings.Left(sk.Code, 3) & "." & Mid(sk.Code, 4)
            End If
            '똑같은 코드는 여러번 하지 않는다.
            If Trim(ckCode) <> Trim(sk.Code) Then
                ckCode = Trim(sk.Code)

                sk.Imperfect = Trim(DtRow("sk_imperfect") & "")
                '불완전이면 자료 패스 
                If Trim(sk.Imperfect) <> "1" Then
                    ' With English chosen, the two name values are swapped, so column 1 shows
                    ' English and column 3 shows Korean.
                    If chkSeng.Checked = False Then
                        sk.korMyung = Trim(DtRow("sk_kormyung") & "")
                        sk.engMyung = Trim(DtRow("sk_engmyung") & "")
                    Else
                        sk.korMyung = Trim(DtRow("sk_engmyung") & "")
                        sk.engMyung = Trim(DtRow("sk_kormyung") & "")
                    End If
                    SpdView.Cells(intCount, 0).Value = sk.Code
                    SpdView.Cells(intCount, 1).Value = sk.korMyung
                    SpdView.Cells(intCount, 2).Value = Trim(DtRow("sk_kwamok") & "")
                    SpdView.Cells(intCount, 3).Value = sk.engMyung
                    SpdView.Cells(intCount, 4).Value = Trim(DtRow("sk_chcode") & "")
                    SpdView.Cells(intCount, 5).Value = Trim(DtRow("sk_username") & "")
                    intCount += 1
                End If
            End If
        Next
        DtTable = Nothing
        ' The sheet was sized to every fetched row; this trims it to the rows actually written
        ' after duplicates and imperfect rows were skipped.
        SpdView.RowCount = intCount
        SpdView.SetActiveCell(0, 0)
        SpdView = Nothing

    End Function
    Private Sub chkSeng_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeng.CheckedChanged
        If TabClickCheck Then Exit Sub

        SkRead()
    End Sub

    Private Sub optSjun_CheckedChanged(sender As Object, e As EventArgs) Handles optSjin.CheckedChanged, optSjun.CheckedChanged
        ' Reacts only to the button that becomes checked, so one switch between the two options
        ' reloads once, and only after the form has loaded.
        If sender.Checked = True And FormLoadChk And Not TabClickCheck Then
            SkRead()
        End If
    End Sub


    Private Sub cmbJinchal_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbJinchal.SelectedIndexChanged
        If FormLoadChk = True Then
            ' Reloads the tree, then refills the list with "00" for the newly chosen value.
            TreeMcload()
            MuLoad(JinChal, "00", "", "", "")
        End If
    End Sub

    Private Sub sprMu_CellClick(sender As Object, e As CellClickEventArgs) Handles MuSheet.CellClick

        SpreadSort(sender, e)
        SetActiveCell_Rclick(sender, e)

        ' A right-click on a header shows no menu and switches cmbMmyung to code search (column 0)
        ' or name search (column 1). A right-click on a cell rebuilds the menu before attaching
        ' it.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader = True Then
                ContextMenuBar1.SetContextMenuEx(MuSheet, Nothing)
                Select Case e.Column
                    Case 0 : cmbMmyung.Text = "02 코드"
                    Case 1 : cmbMmyung.Text = "01 명칭"
                End Select
            Else
                ContextMenuItemSet()    '컨텍스트 메뉴 항목설정
                ContextMenuBar1.SetContextMenuEx(MuSheet, cmdSprMuContextmenu)
            End If
        End If

        With MuSheet.ActiveSheet
            ' Exits on an empty sheet before reading the clicked row's code.
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub
            Dim Mccode As String
            Mccode = Trim(.Cells(e.Row, 0).Value)     '코드 

            If Mccode <> "" Then
                MdLoad(Mccode)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the menu on every right-click. After the two fixed items comes one item per hkt row
    ''' with kt_code between '1900' and '2000' (both excluded), tagged with characters 3–4 of
    ''' kt_code, so '1903' gives '03'. All these items share 부서변경_Click.
    ''' </summary>
    Private Sub ContextMenuItemSet()

        Dim SubButton As New ButtonItem

        ' Clearing first stops items from piling up on repeated right-clicks.
        cmdSprMuContextmenu.SubItems.Clear()

        '삭제
        ContextAddBtn(SubButton, "삭제", ChrW(&HF014))
        ' ContextAddBtn replaces SubButton through ByRef, so each AddHandler attaches to the
        ' button just added and not to an earlier one.
        AddHandler SubButton.Click, AddressOf 삭제_Click

        '묶음에 추가
        ContextAddBtn(SubButton, "묶음에 추가", ChrW(&HF0FE))
        AddHandler SubButton.Click, AddressOf 묶음에추가_Click

        Dim DtTable As DataTable
        Dim SqlStr As String
        Dim BtnText As String
        Dim BtnTag As String

        SqlStr = " SELECT MID(kt_code, 3, 2) AS Mcode , kt_myung FROM hkt "
        SqlStr += " WHERE kt_code > '1900' "
        SqlStr += " AND kt_code < '2000' "
        SqlStr += " ORDER BY kt_code ASC "

        DtTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        ' With no matching hkt rows, the menu keeps only the delete and add items.
        If DtTable.Rows.Count = 0 Then
            DtTable = Nothing
            Exit Sub
        End If

        For Each DtRow As DataRow In DtTable.Rows
            BtnText = Trim(DtRow("kt_myung") & "")
            BtnTag = Trim(DtRow("Mcode") & "")
            ContextAddBtn(SubButton, BtnText, "58919", BtnTag, eSymbolSet.Material)
            AddHandler SubButton.Click, AddressOf 부서변경_Click
        Next

        DtTable = Nothing

    End Sub
    ''' <summary>
    ''' Creates a new ButtonItem in the caller's variable and appends it to cmdSprMuContextmenu. A
    ''' one-pixel gray separator follows each of the two fixed items.
    ''' </summary>
    Private Sub ContextAddBtn(ByRef subBtn As ButtonItem, BtnText As String, Optional BtnSimbol As String = "",
            Optional BtnTag As String = "", Optional SymbolSet As eSymbolSet = eSymbolSet.Awesome)
        subBtn = New ButtonItem
        subBtn.ButtonStyle = eButtonStyle.ImageAndText
        subBtn.FixedSize = New Size(140, 20)
        subBtn.Text = BtnText
        subBtn.Tag = BtnTag
        subBtn.Symbol = BtnSimbol
        subBtn.SymbolSize = 12
        subBtn.SymbolSet = SymbolSet
        cmdSprMuContextmenu.SubItems.Add(subBtn)

        'Separator
        If BtnText = "삭제" OrElse BtnText = "묶음에 추가" Then
            Dim sepBtn As New LabelItem
            sepBtn.Width = 140
            sepBtn.Height = 1
            sepBtn.BackColor = Color.Gray
            cmdSprMuContextmenu.SubItems.Add(sepBtn)
        End If

        '권한 설정
        If WSREC.PassYn = True AndAlso BtnText = "삭제" And UserRecord.aDelete <> "1" Then
            subBtn.Enabled = False
        End If
    End Sub
    Private Sub 삭제_Click()
        Dim Mccode As String

        With MuSheet.ActiveSheet

            If .SelectionCount <> 0 Then
                ' More than one selection range, or one range covering several rows, counts as a
                ' block delete handled by multiDelete; otherwise only the active row's code is
                ' deleted.
                If .SelectionCount > 1 Or .GetSelection(0).RowCount > 1 Then
                    Dim multiRst = Msg("블럭으로 선택된 코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
                    If multiRst = DialogResult.No Then Exit Sub
                    multiDelete()
                    GoTo LastStep
                End If
            End If

            Mccode = Trim(.Cells(.ActiveRowIndex, 0).Value)

            If Trim(Mccode) = "" Then Exit Sub

            Dim rst = Msg("선택된 코드(" & Mccode & ")를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
            If rst = DialogResult.No Then Exit Sub

            oneDelete(Mccode)

LastStep:
        End With

        ' Runs after either delete path; answering No exits earlier and skips it.
        cmdCancel_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Deletes the code from hmc, hmce and hmcc in that order, each in its own Try. A failure is
    ''' logged and the remaining deletes still run, so a code can end up removed from only some of
    ''' the tables.
    ''' </summary>
    Private Sub oneDelete(Mccode As String, Optional Jinchal As String = "")
        Dim SqlStr As String

        'hmc
        Try
            SqlStr = " DELETE FROM hmc "
            SqlStr += " WHERE mc_code = '" & EscapeSqlText(Mccode) & "' "
            My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2("hmc delete - " & ex.Message, True)
        End Try

        'hmce
        Try
            SqlStr = " DELETE FROM hmce "
            SqlStr += " WHERE mce_code = '" & EscapeSqlText(Mccode) & "' "
            My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2("hmce delete - " & ex.Message, True)
        End Try

        'hmcc
        Try
            SqlStr = " DELETE FROM hmcc "
            SqlStr += " WHERE cc_mccode = '" & EscapeSqlText(Mccode) & "' "
            My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2("hmcc delete - " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Scans rows 0 to the last non-empty row and deletes the code of each row whose column 0 is
    ''' selected, so a selection that does not cover column 0 deletes nothing.
    ''' </summary>
    Private Sub multiDelete()
        Dim Mccode As String
        With MuSheet.ActiveSheet
            For intRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If Not .IsSelected(intRow, 0) Then Continue For
                Mccode = Trim(.Cells(intRow, 0).Value)
                If Mccode = "" Then Continue For

                oneDelete(Mccode)
            Next
        End With
    End Sub
End Class
