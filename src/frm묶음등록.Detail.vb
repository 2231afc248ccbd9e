' Builds the form's prescription detail grid and its search lists from database queries. MdLoad
' reads the mce entries stored under one code and adds one grid row for each entry it can resolve.
' Depending on the entry, the row is a free text line, a grouped order from mc, one or more item
' rows from yj, or a diagnosis from sk. Each lookup is checked against the date in dtiymd. The tab
' handler and cmbJinchal reset and reload the search pages, and SkRead fills the diagnosis list
' before SprsrSet relabels its columns to match. Values taken from codes go through EscapeSql
' before they are concatenated into SQL.
Imports pelnodexModCommon
Imports pelnodexModCommon.Const_Renamed
Imports pelnodexModCommon.ClickColor
Imports pelnodexModCommon.OrderLink
Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOrderLink

    ''' <summary>
    ''' Appends the entries stored under Code to DetailSpread. Rows are written from the first empty
    ''' row downward, and each entry that resolves advances parenRow by one row, or by one row per
    ''' yj match. An entry whose lookup returns nothing adds no row.
    ''' </summary>
    Public Sub MdLoad(ByVal Code As String)
        Dim mceUnit As mceRecord = New mceRecord
        Dim strSql As String

        ' Every validity filter below compares stored eight-digit yyyyMMdd strings as text. That
        ' comparison gives the same order as the dates because the format has a fixed width.
        Dim toDay As String = Format(dtiymd.DateTime, "yyyyMMdd")
        Dim cDT As DataTable
        Dim parenRow As Integer

        With DetailSpread.ActiveSheet
            ' Setting the count to zero first drops every existing row, so the 500 rows that
            ' follow start blank.
            .RowCount = 0
            .RowCount = 500
            ' Denjang runs before the query, and parenRow is only read after it returns.
            Denjang(Code, 0)

            Try
                strSql = " SELECT mce_yscode, mce_index, mce_chamgo, mce_gupyeo, mce_etc4 FROM mce "
                strSql = strSql & " WHERE mce_code = '" & EscapeSql(Code) & "' "
                ' Entries of kind C are never loaded into the grid.
                strSql = strSql & " AND mce_index <> 'C' "
                ' Descending order puts B entries (diagnoses) ahead of A entries (orders). Within
                ' each kind, rows follow mce_dup in ascending order.
                strSql = strSql & " ORDER BY mce_index DESC, mce_dup ASC "
                cDT = My_SELECT(myCon, strSql, WSREC.DBDir)
                If cDT.Rows.Count = 0 Then
                    cDT = Nothing : Exit Sub
                End If
                With DetailSpread.ActiveSheet
                    ' The next free row is the one after the last row holding data. Rows already
                    ' written to the sheet are kept, and new rows go after them.
                    parenRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    For Each cRow As DataRow In cDT.Rows
                        ' The same mceUnit object is reused for every row, and all five fields are
                        ' overwritten on each pass.
                        mceUnit.ysCode = Trim(cRow("mce_yscode") & "")
                        mceUnit.Index = UCase(cRow("mce_index") & "")
                        mceUnit.Chamgo = Trim(cRow("mce_chamgo") & "")
                        mceUnit.Gupyeo = Trim(cRow("mce_gupyeo") & "")
                        mceUnit.Etc4 = Trim(cRow("mce_etc4") & "")
                        Select Case UCase(mceUnit.Index)
                            Case "A"
                                '구분
                                If Trim(mceUnit.ysCode) = "" Then
                                    '2021-12-06 , 행을 추가하여 = > 처방전에 주석으로 저장
                                    .Cells(parenRow, 2).Value = mceUnit.Chamgo
                                    ' An A entry with no ysCode becomes a text-only row, with
                                    ' mce_chamgo in the name column and nothing in the code
                                    ' column.
                                    parenRow += 1
                                Else
                                    ' When gupyeo is M, ysCode names a grouped order in mc. Any
                                    ' other value means ysCode is a single item looked up in yj.
                                    Select Case Trim(mceUnit.Gupyeo)
                                        Case "M"
                                            '묶음 처방
                                            strSql = " SELECT * FROM mc "
                                            strSql = strSql & " WHERE mc_code = '" & EscapeSql(mceUnit.ysCode) & "' "
                                            ' The grouped order is shown only if mc_jungji is
                                            ' blank or falls later than today. A stop date equal
                                            ' to today already hides it.
                                            strSql = strSql & " AND ( mc_jungji = '' OR "
                                            strSql = strSql & " mc_jungji > '" & toDay & "' ) "
                                            Dim cDT_Mc As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
                                            If cDT_Mc.Rows.Count > 0 Then
                                                .Cells(parenRow, 0).Value = mceUnit.ysCode
                                                .Cells(parenRow, 2).Value = Trim(cDT_Mc.Rows(0)("mc_myung") & "")
                                                ' The two price columns are set to 0 on the grouped
                                                ' row, and column 14 keeps the M marker that sets
                                                ' this row apart from item rows.
                                                .Cells(parenRow, 5).Value = 0
                                                .Cells(parenRow, 6).Value = 0
                                                .Cells(parenRow, 14).Value = mceUnit.Gupyeo
                                                .Rows(parenRow).BackColor = ColorTranslator.FromOle(&HC0E0FF) : parenRow += 1
                                            End If
                                            cDT_Mc = Nothing
                                        Case Else
                                            '일반 처방
                                            strSql = " SELECT * FROM yj "
                                            strSql = strSql & " WHERE ys_code = '" & EscapeSql(mceUnit.ysCode) & "' "
                                            ' The yj query has no date filter. Every yj row
                                            ' matching ys_code adds its own grid row, so one entry
                                            ' can produce several rows.
                                            Dim cDT_Yj As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
                                            If cDT_Yj.Rows.Count > 0 Then
                                                For Each fRow As DataRow In cDT_Yj.Rows
                                                    Dim ysCode As String = Trim(fRow("ys_code") & "")

                                                    .Cells(parenRow, 0).Value = ysCode
                                                    ' The Tag of the code cell keeps the bundle code
                                                    ' that the row was loaded under.
                                                    .Cells(parenRow, 0).Tag = Code
                                                    .Cells(parenRow, 1).Value = Trim(fRow("jk_ycode") & "")
                                                    .Cells(parenRow, 2).Value = Trim(fRow("jk_kormyung") & "")
                                                    .Cells(parenRow, 3).Value = Trim(fRow("ys_hcode") & "")
                                                    .Cells(parenRow, 4).Value = Trim(fRow("ys_mcode") & "")
                                                    .Cells(parenRow, 5).Value = Trim(fRow("jk_bodanga") & "")
                                                    .Cells(parenRow, 6).Value = Trim(fRow("jk_tejang") & "")
                                                    ' The row is greyed only when the jk_tejang column
                                                    ' is non-blank and its integer value is positive. A
                                                    ' blank value or 0 leaves the default colour.
                                                    If Trim(.Cells(parenRow, 6).Value) <> "" AndAlso _
                                                        Int(.Cells(parenRow, 6).Value) > 0 Then
                                                        .Rows(parenRow).BackColor = ColorTranslator.FromOle(&HC0C0C0)
                                                    End If
                                                    .Cells(parenRow, 7).Value = Trim(fRow("ys_yewe") & "")
                                                    .Cells(parenRow, 8).Value = Trim(fRow("jk_bogasan") & "")
                                                    .Cells(parenRow, 9).Value = Trim(fRow("jk_ymd") & "")
                                                    .Cells(parenRow, 10).Value = Trim(fRow("ys_jungji") & "")
                                                    .Cells(parenRow, 11).Value = Trim(fRow("ys_yakgu") & "")
                                                    .Cells(parenRow, 12).Value = Trim(fRow("ys_wechk") & "")
                                                    ' This runs after BackColor may have been set, so a
                                                    ' stopped code can be both grey and red.
                                                    SetJungjiForeColor(DetailSpread.ActiveSheet, parenRow, ysCode)
                                                    '치료재료의 색은 색깔을 다름
                                                    If CStr(mceUnit.Etc4 = "di") Then .Cells(parenRow, 7).BackColor = ToosukOrder
                                                    parenRow += 1
                                                Next
                                            End If
                                            cDT_Yj = Nothing
                                    End Select
                                End If
                            Case "B"
                                '주석입력
                                strSql = " SELECT sk_code, sk_kormyung FROM sk "
                                ' Dots are removed before the lookup, so a code stored with or
                                ' without its dot matches the same sk_code.
                                strSql = strSql & " WHERE sk_code = '" & EscapeSql(Replace(mceUnit.ysCode, ".", "")) & "' "
                                ' An sk row is used only if it took effect on or before today and
                                ' its end date in sk_etc1 is blank or still in the future.
                                strSql = strSql & " AND sk_ymd <= '" & toDay & "'  "
                                strSql = strSql & " AND ( sk_etc1 = '' OR sk_etc1 > '" & toDay & "' ) "
                                ' When several versions are valid, Rows(0) is the one with the
                                ' newest sk_ymd, and that row supplies the displayed name.
                                strSql = strSql & " ORDER BY sk_ymd DESC "
                                Dim cDT_Sk As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
                                If cDT_Sk.Rows.Count > 0 Then
                                    mceUnit.ysCode = Replace(mceUnit.ysCode, ".", "")
                                    ' The code is shown with a dot after its third character. For
                                    ' example, A001 becomes A00.1, while a code of three
                                    ' characters or fewer is shown without a dot.
                                    If Len(mceUnit.ysCode) > 3 Then _
                                        mceUnit.ysCode = Strings.Left(mceUnit.ysCode, 3) & "." & Mid(mceUnit.ysCode, 4)

                                    .Cells(parenRow, 0).Value = mceUnit.ysCode
                                    .Cells(parenRow, 2).Value = Trim(cDT_Sk.Rows(0)("sk_kormyung") & "") : parenRow += 1
                                End If
                                cDT_Sk = Nothing
                        End Select
                    Next
                End With
                cDT = Nothing
            Catch ex As Exception
                ' Errors are logged rather than thrown. Rows written before the failure stay in
                ' the grid, and the rest of the entries are skipped.
                ErrLog2("sprMd display 관련 - " & ex.Message, True)
            End Try
        End With
    End Sub

    Private Sub stab1_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.SelectedPageChangedEventArgs) Handles stab1.SelectedPageChanged
        ' Page changes that happen while the form is still loading are ignored.
        If FormLoadchk = False Then Exit Sub
        ' TabClickCheck is True only while the selected page is being reset and reloaded.
        TabClickCheck = True
        Select Case Me.stab1.SelectedPageIndex
            Case 0
                '=================================================================================================
                '수가 명칭으로 조회
                '=================================================================================================
                TreeMcload() : CategoryTree.FullRowSelect = True : MuLoad(Me.JinChal, "00", "", "", "")
                ' Page 0 reloads the tree and the list for the current JinChal, then clears the
                ' name search and sets it to search by name.
                txtMmyung.Text = "" : cmbMmyung.Text = "01 명칭"
            Case 1
                '=================================================================================================
                '약품 명칭 및 규격으로 조회
                '=================================================================================================
                yj_List("", "", "", True) : Me.ComboSet(Me.ConsultDoctorCombo, "") : Me.cmbYhang.Text = "00 전 체" : Me.cmbYmok.Text = " "
                ' Page 1 clears every item filter and moves the cursor to the item name box.
                Me.cmbYran.Text = "0 전 체" : Me.chkYwon.Checked = False : Me.txtYmyung.Text = "" : Me.txtYmyung.Focus()
            Case 2
                '=================================================================================================
                '상병 명칭으로 조회
                '=================================================================================================
                Me.optSjun.Checked = True : Me.chkSeng.Checked = False : SkRead()
                txtSmyung.Text = "" : cmbSmyung.Text = "01 명칭" : txtSmyung.Focus()
        End Select
        TabClickCheck = False
    End Sub

    '=================================================================================================
    '상병칮기 조회.. 영문표사인경우 0 국문 1...
    '=================================================================================================
    Public Sub SkRead()
        Dim skUnit As skRecord = New skRecord
        Dim strSql As String
        Dim sDT As DataTable
        Dim skCode As String = ""
        ' With optSjin set, only the diagnoses linked to the current JinChal in skquery are
        ' listed. Otherwise every sk row valid on ReferenceYmd is a candidate.
        If Me.optSjin.Checked = True Then
            strSql = " SELECT b.sk_code, b.sk_kormyung, b.sk_kwamok, b.sk_engmyung, b.sk_chcode, b.sk_username, b.sk_imperfect FROM skquery a, sk b "
            strSql = strSql & " WHERE a.sk_code = b.sk_code "
            strSql = strSql & " AND a.sk_jinchal = '" & EscapeSql(Me.JinChal) & "' "
            strSql = strSql & " AND b.sk_ymd <= '" & Me.ReferenceYmd & "' "
            strSql = strSql & " AND ( b.sk_etc1 = '' OR b.sk_etc1 > '" & Me.ReferenceYmd & "' ) "
            strSql = strSql & " ORDER BY b.sk_ymd DESC, b.sk_code ASC"
        Else
            strSql = " SELECT sk_code, sk_kormyung, sk_kwamok, sk_engmyung, sk_chcode, sk_username, sk_imperfect FROM sk "
            strSql = strSql & " WHERE sk_ymd <= '" & Me.ReferenceYmd & "' "
            strSql = strSql & " AND ( sk_etc1 = '' OR sk_etc1 > '" & Me.ReferenceYmd & "' ) "
            strSql = strSql & " ORDER BY sk_ymd DESC, sk_code ASC "
            ' The newest 2000 rows are taken by sk_ymd, so older diagnoses can drop out of the
            ' full list.
            strSql = strSql & " LIMIT 2000 "  '최근일자 정렬후 상위 2000건 => 진단코드가 바뀜
        End If
        sDT = My_SELECT(myCon, strSql, WSREC.DBDir)
        ' On an empty result, a message is shown that depends on the mode, and the grid keeps its
        ' current rows.
        If sDT.Rows.Count = 0 Then
            sDT = Nothing
            If Me.optSjin.Checked = True Then
                Msg("현 진료실에 등록된 상병이 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            Else
                Msg("등록된 상병이 없습니다.기초자료를 확인하세요!!!", MessageBoxButtons.OK, 1, "")
            End If
            Exit Sub
        End If
        ' parenRow starts at 0 and counts only the rows actually written.
        Dim parenRow As Integer
        With SearchResultSheet.ActiveSheet
            ' The sheet is sized for the worst case and trimmed to parenRow after the loop.
            .RowCount = 0 : .RowCount = sDT.Rows.Count
            For Each sRow As DataRow In sDT.Rows
                skUnit.Code = Replace(Trim(sRow("sk_code") & ""), ".", "")
                If Len(skUnit.Code) > 3 Then skUnit.Code = Strings.Left(skUnit.Code, 3) & "." & Mid(skUnit.Code, 4)
                ' A row is skipped when its formatted code equals the one just before it. skCode
                ' is updated even for a row that is then hidden as imperfect, so a same-code row
                ' that directly follows it is also skipped.
                If Trim(skCode) <> Trim(skUnit.Code) Then
                    skCode = Trim(skUnit.Code)
                    skUnit.Imperfect = Trim(sRow("sk_imperfect") & "")
                    '20170209 "1" => 정상조회에서 보류
                    If Trim(skUnit.Imperfect) <> "1" Then
                        ' When chkSeng is checked, the English and Korean names trade places, so
                        ' column 1 shows the English name. SprsrSet relabels the headers to match.
                        If Me.chkSeng.Checked = False Then
                            skUnit.korMyung = Trim(sRow("sk_kormyung") & "")
                            skUnit.engMyung = Trim(sRow("sk_engmyung") & "")
                        Else
                            skUnit.korMyung = Trim(sRow("sk_engmyung") & "")
                            skUnit.engMyung = Trim(sRow("sk_kormyung") & "")
                        End If
                        .Cells(parenRow, 0).Value = skUnit.Code
                        .Cells(parenRow, 1).Value = Trim(skUnit.korMyung)
                        .Cells(parenRow, 2).Value = Trim(sRow("sk_kwamok") & "")
                        .Cells(parenRow, 3).Value = Trim(skUnit.engMyung)
                        .Cells(parenRow, 4).Value = Trim(sRow("sk_chcode") & "")
                        .Cells(parenRow, 5).Value = Trim(sRow("sk_username") & "")
                        parenRow = parenRow + 1
                    End If
                End If
            Next
            ' Trimming the sheet removes the unused rows left over from the worst-case sizing.
            .RowCount = parenRow
        End With
        sDT = Nothing
        SprsrSet()
    End Sub

    ''' <summary>
    ''' Sets the headers of columns 1 and 3 to follow chkSeng, so they agree with the name swap done
    ''' in SkRead.
    ''' </summary>
    Private Sub SprsrSet()
        With SearchResultSheet.ActiveSheet
            If Me.chkSeng.Checked = True Then
                .ColumnHeader.Cells(0, 1).Value = "영  문  명  칭"
                .ColumnHeader.Cells(0, 3).Value = "상  병  명  칭"
            Else
                .ColumnHeader.Cells(0, 1).Value = "상  병  명  칭"
                .ColumnHeader.Cells(0, 3).Value = "영  문  명  칭"
            End If
        End With
    End Sub

    Private Sub cmbJinchal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbJinchal.SelectedIndexChanged
        ' Changing the consultation room during form load does nothing. After that, it reloads the
        ' tree and the list for the new JinChal.
        If FormLoadchk = False Then Exit Sub
        TreeMcload() : MuLoad(Me.JinChal, "00", "", "", "")
    End Sub

    ''' <summary>
    ''' Colours a row red when YsRepository reports ysCode as stopped on the dtiymd date, the same
    ''' date MdLoad uses. Otherwise the colour is left unchanged.
    ''' </summary>
    Private Sub SetJungjiForeColor(sv As FarPoint.Win.Spread.SheetView, row As Integer, ysCode As String)
        Dim toDay As String = Format(Me.dtiymd.DateTime, "yyyyMMdd")
        If YsRepository.IsJungjiCode(ysCode, toDay) Then
            sv.Rows(row).ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Prepares a value for use inside a single-quoted SQL literal. Each backslash is doubled, and
    ''' each quote is doubled. For example, a'b becomes a''b, and a\b becomes a\\b. Neither
    ''' replacement adds the character the other one looks for, so the order of the two makes no
    ''' difference to the result.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
