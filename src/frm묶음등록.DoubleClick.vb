' Lists diagnosis-code rows from the sk table in a result sheet, and handles double-clicks that
' add a chosen item to the bundle being edited. sk_List builds a query limited to rows in effect
' on ReferenceYmd and writes one row per distinct code into SearchResultSheet. Changing the
' English-name checkbox or either option button calls SkRead again. The double-click handlers on
' DetailSpread, CandidateSheet and SearchResultSheet each read the active row, check
' BundleItemSheet or DiagnosisSheet for a duplicate, and then pass "A" or "B" with the code to
' MdTriangle.
Imports pelnodexModCommon

Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements OrderLink.IOrderLink

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
    ''' literal, e.g. a'b\c becomes a''b\\c.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    '상병 리스트
    Private Function sk_List(ByVal Code As String, Optional ByVal sChar As String = "", Optional ByVal eChar As String = "") As Boolean
        Dim skRec As modStructure.skRecord = New modStructure.skRecord
        Dim Query As String
        Dim tmpTable As DataTable
        Dim i As Integer
        Dim hmpCode As String = ""
        sk_List = False

        Dim searchGubun As String = Me.btnSearchGubun.Text '코드 및 상병명 좌측일치, 좌측 포함
        ' Holds the name column used for filtering and ordering: English when chkSeng is checked,
        ' Korean otherwise.
        Dim changeQuery As Object = IIf(Me.chkSeng.Checked, " sk_engmyung ", " sk_kormyung ")

        Query = " SELECT * FROM sk "
        ' Keeps rows in effect on ReferenceYmd: they start on or before it, and sk_etc1 is empty
        ' or later. These are string comparisons, so both values need the same fixed-width format.
        Query += " WHERE sk_ymd <= '" & ReferenceYmd & "' "
        Query += " AND ( sk_etc1 = '' OR sk_etc1 > '" & ReferenceYmd & "' ) "
        If sChar <> "" Then
            Query += " AND LEFT(sk_kormyung, 1) >= '" & SqlText(sChar) & "' "
            If eChar <> "" Then
                Query += " AND LEFT(sk_kormyung, 1) < '" & SqlText(eChar) & "' "
            End If
            ' Same codes end up next to each other, with the newest sk_ymd first. The
            ' de-duplication loop below relies on this order.
            Query += " ORDER BY " & changeQuery & " ASC, sk_code ASC, sk_ymd DESC "
        Else
            Select Case Me.cmbSmyung.SelectedIndex
                Case 0
                    Query += " AND " & changeQuery & " like  '" & "%" & SqlText(Code) & "%" & "' "
                Case 1
                    ' Dots are removed, so "A01.2" becomes "A012". This is a starting point, not
                    ' an exact match: every code sorting at or after it is returned.
                    Query += " AND sk_code >= '" & SqlText(Replace(Code, ".", "")) & "' "
            End Select
            '추가
            Dim txt As String = Trim(Me.txtSubMyung.Text)
            If txt <> "" Then
                ' The button's text is put into the SQL as it is, in front of the column name, so
                ' it must be valid SQL that joins this condition to the previous ones.
                Query += searchGubun & changeQuery & " LIKE '%" & SqlText(txt) & "%' "
            End If
            ' Any index other than 0 or 1 adds neither the Code filter above nor an ORDER BY.
            Select Case Me.cmbSmyung.SelectedIndex
                Case 0
                    Query += " ORDER BY " & changeQuery & " ASC, sk_code ASC, sk_ymd DESC "
                Case 1
                    Query += " ORDER BY sk_code ASC, sk_ymd DESC "
            End Select
        End If


        tmpTable = modCommon.My_SELECT(myCon, Query, WSREC.DBDir)

        If tmpTable.Rows.Count = 0 Then
            tmpTable = Nothing
            Exit Function
        End If

        sk_List = True

        With SearchResultSheet.ActiveSheet

            ' Setting the count to zero clears old rows. The sheet is then sized for every fetched
            ' row and trimmed back at the end.
            .RowCount = 0
            .RowCount = tmpTable.Rows.Count

            For Each DTRow0 As DataRow In tmpTable.Rows

                ' Normalizes the code to a dot after the third character: "A012" becomes "A01.2",
                ' while "A01" is unchanged.
                skRec.Code = Replace(Trim(DTRow0.Item("sk_code") & ""), ".", "")
                If Len(skRec.Code) > 3 Then
                    skRec.Code = Strings.Left(skRec.Code, 3) & "." & Mid(skRec.Code, 4)
                End If

                ' hmpCode is the last code seen, so only the first (newest) row of each code is
                ' looked at. If that row has sk_imperfect "1", the whole code is skipped, even
                ' when older rows of it are not flagged.
                If Trim(hmpCode) <> Trim(skRec.Code) Then

                    hmpCode = Trim(skRec.Code)
                    skRec.Imperfect = Trim(DTRow0.Item("sk_imperfect") & "")
                    If Trim(skRec.Imperfect) <> "1" Then
                        ' When English names are chosen, the two names swap so that column 1 shows
                        ' the English name and column 3 the Korean one.
                        If Me.chkSeng.Checked = False Then
                            skRec.korMyung = Trim(DTRow0.Item("sk_kormyung") & "")
                            skRec.engMyung = Trim(DTRow0.Item("sk_engmyung") & "")
                        Else
                            skRec.korMyung = Trim(DTRow0.Item("sk_engmyung") & "")
                            skRec.engMyung = Trim(DTRow0.Item("sk_kormyung") & "")
                        End If
                        .Cells(i, 0).Value = skRec.Code
                        .Cells(i, 1).Value = skRec.korMyung
                        .Cells(i, 2).Value = Trim(DTRow0.Item("sk_kwamok") & "")
                        .Cells(i, 3).Value = skRec.engMyung
                        .Cells(i, 4).Value = Trim(DTRow0.Item("sk_chcode") & "")
                        .Cells(i, 5).Value = Trim(DTRow0.Item("sk_username") & "")
                        i += 1
                    End If
                End If

            Next

            ' Shrinks the sheet to the number of rows actually written. i starts at 0.
            .RowCount = i
            .SetActiveCell(0, 0)
        End With

        tmpTable = Nothing

    End Function

    Private Sub chkSeng_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSeng.CheckedChanged
        ' The reload is skipped while TabClickCheck is True.
        If Me.TabClickCheck = False Then Call SkRead()
    End Sub

    Private Sub optSjun_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optSjin.CheckedChanged, optSjun.CheckedChanged
        ' Only the button that becomes checked passes this test, so one switch reloads once. It
        ' also waits until FormLoadchk is set.
        If sender.Checked = True And Me.FormLoadchk = True And Me.TabClickCheck = False Then
            Call SkRead()
        End If
    End Sub

    Private Sub sprMd_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles DetailSpread.CellDoubleClick
        Dim MceRec As modStructure.mceRecord = New modStructure.mceRecord
        Dim Query As String
        Dim tmpTable As DataTable

        With DetailSpread.ActiveSheet
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Exit Sub
            ' The row's Tag holds the bundle code. When it is blank, the code typed in txtCode is
            ' used.
            MceRec.Code = Trim(.Cells(.ActiveRowIndex, 0).Tag)
            If String.IsNullOrWhiteSpace(MceRec.Code) Then MceRec.Code = Trim(Me.txtCode.Text)
            MceRec.ysCode = Trim(.Cells(.ActiveRowIndex, 0).Value)
            MceRec.Gupyeo = Trim(.Cells(.ActiveRowIndex, 14).Value)
        End With

        ' A code that is stopped as of TodayYmd is refused with a message.
        If YsRepository.IsJungjiCode(MceRec.ysCode, Me.TodayYmd) Then
            modCommon.Msg("사용중지된 약수가 코드입니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '이미 등록되어있는지 확인
        With BundleItemSheet.ActiveSheet
            ' With an empty sheet the upper bound is -1 and the loop does not run. The match
            ' ignores case, and answering Yes continues with the add.
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If UCase(Trim(MceRec.ysCode)) = UCase(Trim(.Cells(i, 0).Value)) Then
                    If Msg(MceRec.ysCode & " 가 이미 등록되어있습니다. 추가하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then
                        Exit Sub
                    Else
                        Exit For
                    End If
                End If
            Next
        End With

        Query = " SELECT mce_index, mce_etc1, mce_etc4 FROM mce "
        Query += " WHERE mce_yscode = '" & SqlText(MceRec.ysCode) & "'"
        Query += " AND mce_code = '" & SqlText(MceRec.Code) & "'"
        tmpTable = modCommon.My_SELECT(myCon, Query, WSREC.DBDir)

        If tmpTable.Rows.Count > 0 Then
            ' Upper-cased so that a stored "a" still takes the "A" branch below.
            MceRec.Index = UCase(tmpTable.Rows(0).Item("mce_index"))
            MceRec.Etc1 = Trim(tmpTable.Rows(0).Item("mce_etc1") & "")
            MceRec.Etc4 = Trim(tmpTable.Rows(0).Item("mce_etc4") & "")
        End If

        tmpTable = Nothing

        ' Index "A" passes Etc1 and the column-14 value. Any other Index, including one left unset
        ' because no mce row matched, goes as "B" with those two values blank.
        If MceRec.Index = "A" Then
            Call MdTriangle("A", MceRec.ysCode, MceRec.Etc1, MceRec.Gupyeo, MceRec.Etc4)
        Else
            Call MdTriangle("B", MceRec.ysCode, "", "", MceRec.Etc4)
        End If

    End Sub

    Private Sub sprYr_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles CandidateSheet.CellDoubleClick
        Dim Code As String

        ' A bundle code must be entered before any item can be added.
        If Me.txtCode.Text = "" Then
            modCommon.Msg("묶음코드를 입력하고 사용하여 주십시오.", MessageBoxButtons.OK, 1, "")
            Me.txtCode.Focus()
            Exit Sub
        End If

        With CandidateSheet.ActiveSheet
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Exit Sub
            Code = Trim(.Cells(.ActiveRowIndex, 0).Value)
        End With

        If Code = "" Then Exit Sub

        '이미 등록되어있는지 확인
        With BundleItemSheet.ActiveSheet
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If UCase(Code) = UCase(Trim(.Cells(i, 0).Value)) Then
                    ' This prompt uses OK/Cancel, and only OK continues with the add.
                    If Msg(Code & "는 이미 등록된 약수가코드 입니다." & "등록하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") <> DialogResult.OK Then
                        Exit Sub
                    Else
                        Exit For
                    End If
                End If
            Next
        End With

        ' Candidate codes are always added as "A" with empty extra values.
        Call MdTriangle("A", Code, "", "", "")
    End Sub

    Private Sub sprSr_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SearchResultSheet.CellDoubleClick

        Dim Code As String

        If Me.txtCode.Text = "" Then
            modCommon.Msg("묶음코드를 입력하고 사용하여 주십시오.", MessageBoxButtons.OK, 1, "")
            Me.txtCode.Focus()
            Exit Sub
        End If

        ' Diagnoses can only be added while DiagnosisGroup is visible; otherwise a message is
        ' shown.
        If Me.DiagnosisGroup.Visible = True Then

            With SearchResultSheet.ActiveSheet
                If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Exit Sub
                Code = Trim(.Cells(.ActiveRowIndex, 0).Value)
            End With

            If Code = "" Then Exit Sub

            '이미 등록되어있는지 확인
            With DiagnosisSheet.ActiveSheet
                For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    ' A duplicate diagnosis is refused outright, where the other handlers ask
                    ' first. The cell value is compared untrimmed.
                    If UCase(.Cells(i, 0).Value) = UCase(Code) Then
                        Call modCommon.Msg("이미 등록된 상병입니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                Next
            End With

            ' Diagnoses go to MdTriangle as kind "B" with no extra values.
            Call MdTriangle("B", Code, "", "", "")
        Else
            Call modCommon.Msg("상병을 사용하지 않습니다.", MessageBoxButtons.OK, 1, "")

        End If

    End Sub


End Class
