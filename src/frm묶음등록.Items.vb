' Handles right-click lookups and row transfers between three FarPoint grids on the bundle form:
' BundleItemSheet, ItemSpreadC and CandidateSheet. A right-click on an item-grid cell picks a
' category code from the clicked column and opens a lookup from pelnodexSeek.dll, whose chosen
' value is written back into that cell. Rows reach ItemSpreadC in two ways: SoaMove copies them
' from BundleItemSheet, and Ysresult builds them from the jk and ys tables for a code picked in
' CandidateSheet. Both add at the first row after the last non-empty one and call CodeChk first,
' so a duplicate can be refused at a prompt. The "di" mark in the jGubun column, with its colour
' in the "예" column, is set by SetSelectedBlockValue and carried across by SoaMove.
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.ClickColor
Imports DevExpress.XtraEditors
Imports System.Windows
Imports VB = Microsoft.VisualBasic


Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

#Region "##sprJkCommonClickEvent - 진료과별 약수가스프레드 셀클릭이벤트 처리"
    ''' <summary>
    ''' Shared right-click handler for both item grids; each caller passes its own context menu, so
    ''' only the menu differs between BundleItemSheet and ItemSpreadC.
    ''' </summary>
    Private Sub sprJkCommonClickEvent(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs, ContextMenuBtn As Object)
        Dim clsSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim YsCode As String
        Dim YsPart As String = ""
        Dim YakSpec As String
        Dim YakUnits As String = ""

        With sender.ActiveSheet
            ' Uses a non-short-circuit And, so both tests run; a header click or any non-right
            ' button falls to the Else branch, which removes the grid's context menu.
            If e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader = False Then
                SetActiveCell_Rclick(sender, e)

                ' The menu is attached before the column check, so a right-click on a column with
                ' no lookup still shows the menu and then leaves by Exit Sub.
                ContextMenuBar1.SetContextMenuEx(sender, ContextMenuBtn)

                YsCode = .Cells(.ActiveRowIndex, 3).Value '약품코드

                ' Rows with a blank column 0 get the menu but no lookup.
                If Trim(.Cells(.ActiveRowIndex, 0).Value) <> "" Then '약품명

                    ' The clicked column picks the lookup category passed to BrSearch; only
                    ' columns 3 and 9 open a lookup.
                    Select Case .ActiveColumnIndex

                        '▶약수표코드
                        Case 3

                            YakUnits = "03"

                        Case 9

                            ' In column 9 the category comes from column 13 of the same row. For
                            ' example "06" maps to "16", and "03" maps to "13" unless column 3 is
                            ' empty, in which case "04" is used.
                            YakSpec = .Cells(.ActiveRowIndex, 13).Value '약수가용법상세검색 분류

                            ' A column-13 value outside these cases leaves YakUnits empty, and
                            ' BrSearch is still called with "".
                            Select Case YakSpec

                                Case "03", "04"
                                    If YsCode = "" Then
                                        YakUnits = "04"
                                    ElseIf YakSpec = "03" Then
                                        YakUnits = "13"
                                    ElseIf YakSpec = "04" Then
                                        YakUnits = "14"
                                    End If

                                Case "06"
                                    YakUnits = "16"
                                Case "07"
                                    YakUnits = "17"
                                Case "08"
                                    YakUnits = "18"
                                Case "09"
                                    YakUnits = "19"
                                Case "10"
                                    YakUnits = "1A"
                                Case "11"
                                    YakUnits = "1B"
                                Case "12"
                                    YakUnits = "1C"
                            End Select

                        Case Else
                            Exit Sub
                    End Select

                    ' clsSeek is loaded by reflection, so this call is late bound and errors only
                    ' at run time; YsPart goes in empty and holds the selection on return.
                    Call clsSeek.BrSearch(WSREC, myCon, "Y", YsPart, YakUnits)
                    clsSeek = Nothing
                    ' BrSearch fills YsPart by reference, and only its second comma-separated
                    ' field is written to the cell. A cancelled search (no comma) leaves the cell as it was.
                    If InStr(YsPart, ",") > 0 Then
                        YsPart = Split(YsPart, ",")(1)
                        .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = YsPart
                    End If
                    ' Both values are cleared, though they are locals and are declared again on
                    ' the next click.
                    YsPart = "" : YakUnits = ""
                End If

            Else
                ContextMenuBar1.SetContextMenuEx(sender, Nothing)
            End If
        End With
    End Sub

#End Region

#Region "## 소아약수가추가 관련 프로시져 및 함수 ##"

    '++ Sub.....: sprJk_CellClick()
    '++ Desc....: 약수가정보을 우클릭했을때 셀위치를 설정한다.
    Private Sub sprJk_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles BundleItemSheet.CellClick
        ' BundleItemSheet passes its own context menu to the shared handler.
        sprJkCommonClickEvent(sender, e, cmdSprjkContextMenu)
    End Sub

    Private Sub 약수가삭제_Click(sender As System.Object, e As System.EventArgs) Handles 약수가삭제.Click
        ' Deletion is done by sprJk_CodeDel, which gets the target grid and the routine to run
        ' (one row or all rows) as a delegate.
        sprJk_CodeDel(BundleItemSheet, AddressOf 약수가코드삭제)
    End Sub

    Private Sub 약수가모두삭제_Click(sender As System.Object, e As System.EventArgs) Handles 약수가모두삭제.Click
        sprJk_CodeDel(BundleItemSheet, AddressOf 약수가코드모두삭제)
    End Sub


    Private Sub 소아약수가로이동_Click(sender As System.Object, e As System.EventArgs) Handles 소아약수가로이동.Click
        ' Copies only the active row of BundleItemSheet; no selection block is taken into account.
        Call SoaMove(BundleItemSheet.ActiveSheet.ActiveRowIndex)
    End Sub

    '▶ 소아약수가 추가-모두=========================================================================
    Private Sub 소아약수가로모두이동_Click(sender As System.Object, e As System.EventArgs) Handles 소아약수가로모두이동.Click
        Dim i, LastRow As Integer

        ' When the sheet holds no data this gives -1, so the loop below does not run.
        LastRow = BundleItemSheet.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        ' Each SoaMove call finds the next free target row again, so copied rows pile up in source
        ' order; each duplicate prompt covers one row only.
        For i = 0 To LastRow Step 1
            Call SoaMove(i)
        Next
    End Sub
    '===================================================================================

    Private Function CodeChk(sprJkCommon As FarPoint.Win.Spread.FpSpread, YsCode As String, i As Integer, Optional Col As Integer = 0) As Boolean
        Dim j As Integer
        Dim LastRow As Integer

        ' Returns True unless another row holds the same value and the user cancels. An empty
        ' grid, or no match, gives True with no prompt.
        CodeChk = True
        LastRow = sprJkCommon.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        For j = 0 To LastRow Step 1
            ' The match is case-insensitive on the cell's display text; row i is skipped because
            ' callers pass the empty row about to be filled. Only the first match is asked about,
            ' since both answers leave the loop.
            If UCase(sprJkCommon.ActiveSheet.Cells(j, Col).Text) = UCase(YsCode) And j <> i Then
                If Msg(YsCode & "는 이미 등록된 약수가코드 입니다." & "등록하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = DialogResult.OK Then
                    CodeChk = True
                    Exit For
                Else
                    CodeChk = False
                    Exit For
                End If

            End If
        Next

    End Function

    ''' <summary>
    ''' Copies one BundleItemSheet row into the next free row of ItemSpreadC, column for column.
    ''' Columns 8 and 12 are not copied, and jGubun is found by name rather than by position.
    ''' </summary>
    Private Sub SoaMove(Rowcnt As Integer)
        Dim YsCode As String
        Dim YsPart As String
        Dim boGu As String
        Dim iljeongryang As String
        Dim HyangUseYn As String
        Dim HyangUnit As String
        Dim Unit As String
        Dim Dayprice As String
        Dim Type As String
        Dim YongbupCode As String
        Dim Description As String
        Dim jGubun As String = ""
        Dim Special As String = ""

        ' The target row is fixed before the duplicate check and is passed to CodeChk as the row
        ' to skip.
        Dim newRowIndex = ItemSpreadC.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        With BundleItemSheet.ActiveSheet

            YsCode = .Cells(Rowcnt, 0).Value '#약품코드
            YsPart = .Cells(Rowcnt, 1).Value '#약품명

            ' Rows with a code are checked for duplicates on column 0 of the target; rows without
            ' one are checked on column 1 instead.
            If YsCode <> "" Then
                If CodeChk(ItemSpreadC, YsCode, newRowIndex, 0) = False Then
                    Exit Sub
                End If
            Else
                If CodeChk(ItemSpreadC, YsPart, newRowIndex, 1) = False Then
                    Exit Sub
                End If
            End If

            boGu = .Cells(Rowcnt, 2).Value '#보구별
            iljeongryang = .Cells(Rowcnt, 3).Value '##일정량
            HyangUseYn = .Cells(Rowcnt, 4).Value '#향정
            HyangUnit = .Cells(Rowcnt, 5).Value '#향정단위
            Unit = .Cells(Rowcnt, 6).Value  '#단위
            Dayprice = .Cells(Rowcnt, 7).Value '#일수가
            Type = .Cells(Rowcnt, 9).Value      '#용법
            Description = .Cells(Rowcnt, 10).Value    '#묶음코드
            Special = .Cells(Rowcnt, 11).Value '#상세내역
            YongbupCode = .Cells(Rowcnt, 13).Value '#용법코드
            ' Looking up the column by name needs a column tagged "jGubun" on the source sheet;
            ' the target sheet needs one too, below.
            jGubun = .Cells(Rowcnt, .Columns("jGubun").Index).Value '#jGubun
        End With

        With ItemSpreadC.ActiveSheet

            .Cells(newRowIndex, 0).Value = YsCode '-약품코드
            .Cells(newRowIndex, 1).Value = YsPart
            .Cells(newRowIndex, 2).Value = boGu
            .Cells(newRowIndex, 3).Value = iljeongryang
            .Cells(newRowIndex, 4).Value = HyangUseYn
            .Cells(newRowIndex, 5).Value = HyangUnit
            .Cells(newRowIndex, 6).Value = Unit
            .Cells(newRowIndex, 7).Value = Dayprice
            .Cells(newRowIndex, 9).Value = Type
            .Cells(newRowIndex, 10).Value = Description
            .Cells(newRowIndex, 11).Value = Special '#상세내역
            .Cells(newRowIndex, 13).Value = YongbupCode '#용법코드
            .Cells(newRowIndex, .Columns("jGubun").Index).Value = jGubun '#jGubun

            ' Row colour is set only for "M" in any case. A row that is not "M" keeps whatever
            ' back colour the target row already had.
            If UCase(boGu) = "M" Then
                .Rows(newRowIndex).BackColor = System.Drawing.ColorTranslator.FromOle(12640511)

            End If

            '#투석실여부
            If jGubun = "di" Then
                ' This is the same colour SetCellValueAndColor uses for the "di" mark, so a copied
                ' dialysis row looks the same as one marked in place.
                .Cells(newRowIndex, .Columns("예").Index).BackColor = ToosukOrder
            End If
        End With
    End Sub

    '++ Sub.....: sprJk1_CellClick()
    '++ Desc....: 약수가정보을 우클릭했을때 셀위치를 설정한다.
    Private Sub sprJk1_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles ItemSpreadC.CellClick
        ' ItemSpreadC passes its own context menu to the shared handler.
        sprJkCommonClickEvent(sender, e, cmdsprJk1Contextmenu)
    End Sub

    Private Sub 소아약수가삭제_Click(sender As System.Object, e As System.EventArgs) Handles 소아약수가삭제.Click
        sprJk_CodeDel(ItemSpreadC, AddressOf 약수가코드삭제)
    End Sub

    Private Sub 소아약수가모두삭제_Click(sender As System.Object, e As System.EventArgs) Handles 소아약수가모두삭제.Click
        sprJk_CodeDel(ItemSpreadC, AddressOf 약수가코드모두삭제)
    End Sub

    '++ Sub.....: sprYr_CellClick()
    '++ Desc....: 약목록을 우클릭했을때 셀위치를 설정한다.
    Private Sub sprYr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles CandidateSheet.CellClick
        ' The active cell is moved on every click, left or right, before the button is checked.
        SetActiveCell_Rclick(sender, e)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click on a header switches the search mode in cmbYmyung to match that column
            ' (code, computer code or name), and no context menu is shown.
            If e.ColumnHeader = True Then
                ContextMenuBar1.SetContextMenuEx(CandidateSheet, Nothing)
                Select Case e.Column
                    Case 0
                        cmbYmyung.Text = "02 코드"
                    Case 1
                        cmbYmyung.Text = "03 전산코드"
                    Case 2
                        cmbYmyung.Text = "01 명칭"
                End Select
            Else
                ContextMenuBar1.SetContextMenuEx(CandidateSheet, cmdSprYrContextmenu)
            End If
        End If
    End Sub

    '++ Sub.....: 소아약수가추가_Click()
    '++ Desc....: 묶음처방의약수가 추가
    Private Sub 소아약수가추가_Click(sender As System.Object, e As System.EventArgs) Handles 소아약수가추가.Click
        Dim YsCode As String
        ' No row is added until a bundle code has been entered.
        If txtCode.Text = "" Then
            Msg("묶음코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If
        With CandidateSheet.ActiveSheet
            ' Column 0 of the active CandidateSheet row is the code looked up; a blank code stops
            ' here.
            YsCode = .Cells(.ActiveRowIndex, 0).Value
        End With
        If Trim(YsCode) = "" Then Exit Sub
        Call Ysresult(YsCode)
        With ItemSpreadC.ActiveSheet
            ' Moves the cursor to the next empty ItemSpreadC row. Ysresult does the same when it
            ' adds a row, so this also covers the case where the duplicate prompt was cancelled.
            .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
            ItemSpreadC.Focus()
        End With

    End Sub
    ''' <summary>
    ''' Builds a new ItemSpreadC row for YsCode from the jk and ys tables as of the date in dtiymd.
    ''' An empty code only moves the cursor to the next empty row.
    ''' </summary>
    Private Sub Ysresult(YsCode As String)
        Dim YS As modStructure.YsRecord = Nothing
        Dim Jk As modStructure.JkRecord = Nothing

        Dim Jk_Df As DataTable '#약수가정보를 담고있는 정보테이블
        Dim Ys_Df As DataTable '#약품통합정보를 담고있는 정보테이블
        Dim SqlCmd As String '#쿼리를 담는변수입니다.
        Dim YsRowCnt As Integer
        Dim yymmdd As String
        '일단가
        Dim iDanga As Double

        With ItemSpreadC.ActiveSheet


            If YsCode = "" Then
                .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
                ItemSpreadC.Focus()
                Exit Sub
            Else '#약품코드가 있을때
                ' The new row goes right after the last row holding data. The duplicate check
                ' skips this row and can cancel the whole add.
                YsRowCnt = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1    '#그리드에 마지막행에 데이터를 바인드한다.
                '　　　　부여일자를 기준으로 데이터를 조회한다.
                If CodeChk(ItemSpreadC, YsCode, YsRowCnt, 0) = True Then


                    ' The date goes to the query as yyyyMMdd text and is compared to jk_ymd as a
                    ' string, so both sides must keep that fixed-width form.
                    yymmdd = Format(dtiymd.DateTime, "yyyyMMdd")
                    iDanga = baseDangaSeek(yymmdd, False)
                    ' The code is written only when the target cell is blank or holds ".", so a
                    ' row already filled there is never overwritten.
                    If .Cells(YsRowCnt, 0).Value = "" Or .Cells(YsRowCnt, 0).Value = "." Then
                        .Cells(YsRowCnt, 0).Value = Trim(YsCode)
                        '-Jk테이블참조
                        SqlCmd = "SELECT jk_ycode, jk_kormyung, jk_bogu, jk_ildanga, jk_bodanga, jk_bogasan FROM jk "
                        ' Backslashes are doubled and single quotes are doubled before the code is
                        ' placed inside the quoted SQL literal.
                        SqlCmd = SqlCmd & " WHERE jk_code = '" & Replace(Replace(YsCode, "\", "\\"), "'", "''") & "' "
                        ' Only Rows(0) is used, so with jk_ymd descending the most recent jk
                        ' record on or before the order date supplies the name and price.
                        SqlCmd = SqlCmd & " AND jk_ymd <= '" & yymmdd & "' "
                        SqlCmd = SqlCmd & " ORDER BY jk_ymd DESC "
                        Jk_Df = My_SELECT(myCon, SqlCmd, WSREC.DBDir)
                        ' With no jk row, only the code in column 0 is written: the ys query and
                        ' the price step are skipped, and the cursor is not moved.
                        If Jk_Df.Rows.Count > 0 Then
                            Dim JkRow As DataRow = Jk_Df.Rows(0)
                            If IsDBNull(JkRow.Item("jk_kormyung")) = False Then .Cells(YsRowCnt, 1).Value = Trim(JkRow.Item("jk_kormyung") & "")                         '#약품명

                            ' Column 4 always gets a price. jk_bogu "3" writes 2 into column 2
                            ' with jk_ildanga, "4" writes 3 with jk_bodanga, and any other value
                            ' leaves column 2 alone and uses jk_bodanga.
                            If JkRow.Item("jk_bogu") <> "" Then '#보구별이 공값이아니면.
                                Jk.boGu = Trim(JkRow.Item("jk_bogu")) '#보구별
                                Select Case Jk.boGu
                                    Case "3"
                                        .Cells(YsRowCnt, 2).Value = 2 '#보구별
                                        .Cells(YsRowCnt, 4).Value = JkRow.Item("jk_ildanga") '#일단가
                                    Case "4"
                                        .Cells(YsRowCnt, 2).Value = 3 '#보구별
                                        .Cells(YsRowCnt, 4).Value = JkRow.Item("jk_bodanga") '#보단가
                                    Case Else
                                        .Cells(YsRowCnt, 4).Value = JkRow.Item("jk_bodanga") '#보단가
                                End Select
                            Else
                                .Cells(YsRowCnt, 4).Value = JkRow.Item("jk_bodanga") '#보단가
                            End If

                            '-Ys테이블참조
                            SqlCmd = " SELECT ys_yakgu , ys_etc4 , ys_yewe, ys_ilto, ys_haesu, ys_day, ys_yongbup, ys_hmcode FROM ys "
                            SqlCmd = SqlCmd & " WHERE ys_code = '" & Replace(Replace(YsCode, "\", "\\"), "'", "''") & "' "
                            Ys_Df = My_SELECT(myCon, SqlCmd, WSREC.DBDir)
                            If Ys_Df.Rows.Count > 0 Then
                                Dim YsRow As DataRow = Ys_Df.Rows(0)
                                If IsDBNull(YsRow.Item("ys_yewe")) = False Then .Cells(YsRowCnt, 3).Value = Trim(YsRow.Item("ys_yewe") & "")                 '용량
                                ' Val then Format gives two decimals with grouping and a leading
                                ' space. For example, "1234.5" becomes " 1,234.50", and a
                                ' non-numeric value becomes " 0.00".
                                If IsDBNull(YsRow.Item("ys_ilto")) = False Then .Cells(YsRowCnt, 5).Value = Format(Val(YsRow.Item("ys_ilto")), " ##,##0.00")          '일투
                                If IsDBNull(YsRow.Item("ys_haesu")) = False Then .Cells(YsRowCnt, 6).Value = Trim(YsRow.Item("ys_haesu") & "")                 '단위
                                If IsDBNull(YsRow.Item("ys_day")) = False Then .Cells(YsRowCnt, 7).Value = Trim(YsRow.Item("ys_day") & "")                     '일수
                                If IsDBNull(YsRow.Item("ys_yongbup")) = False Then .Cells(YsRowCnt, 9).Value = Trim(YsRow.Item("ys_yongbup") & "")             '용법
                                ' Only the first two characters of the trimmed ys_hmcode are kept.
                                If IsDBNull(YsRow.Item("ys_hmcode")) = False Then .Cells(YsRowCnt, 13).Value = VB.Left(Trim(YsRow.Item("ys_hmcode")), 2)             '용법코드
                                YS.Yakgu = Trim(YsRow.Item("ys_yakgu") & "")                                                                             '약품용도
                                YS.Etc4 = Trim(YsRow.Item("ys_etc4") & "")
                            End If
                            Ys_Df = Nothing

                            ' YS starts as Nothing, so with no ys row both fields stay Nothing and
                            ' this test fails. Only Yakgu "1" or "2" with Etc4 blank or "0" has
                            ' its column-4 price recalculated from the date and the base price
                            ' found earlier.
                            If (YS.Yakgu = "1" Or YS.Yakgu = "2") AndAlso (YS.Etc4 = "" Or YS.Etc4 = "0") Then
                                Dim 콤마제거금액 As String
                                콤마제거금액 = Trim(.Cells(YsRowCnt, 4).Value & "") '콤마를제거한결과
                                .Cells(YsRowCnt, 4).Value = DangaGaesan(yymmdd, 콤마제거금액, iDanga)
                            End If
                        End If
                        Jk_Df = Nothing

                        ' Once the row is filled, the cursor moves to the row after it, ready for
                        ' the next code.
                        .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
                        ItemSpreadC.Focus()
                    End If
                End If
            End If
        End With
    End Sub

    ' 투석실입력
    Private Sub SetSelectedBlockValue(sprJkCommon As FarPoint.Win.Spread.FpSpread, columnName As String, colorColumnName As String, valueToSet As String)
        ' Writes valueToSet to the named column on every row of every selected block, or on the
        ' active row alone when nothing is selected.
        Dim activeSheet As FarPoint.Win.Spread.SheetView = sprJkCommon.ActiveSheet
        Dim selections As FarPoint.Win.Spread.Model.CellRange() = activeSheet.GetSelections()

        If selections IsNot Nothing AndAlso selections.Length > 0 Then
            ' 선택된 모든 블럭에 대해 처리
            For Each block In selections
                Dim startRow As Integer = block.Row
                ' A block with a RowCount of 0 or less is treated as one row. For example, Row 2
                ' with RowCount 3 covers rows 2, 3 and 4.
                Dim endRow As Integer = If(block.RowCount > 0, block.Row + block.RowCount - 1, startRow)

                For rowIdx As Integer = startRow To endRow
                    SetCellValueAndColor(activeSheet, rowIdx, columnName, colorColumnName, valueToSet)
                Next
            Next
        Else
            ' 블럭이 선택되지 않았다면 현재 행 하나만 처리
            Dim rowIndex As Integer = activeSheet.ActiveRowIndex
            SetCellValueAndColor(activeSheet, rowIndex, columnName, colorColumnName, valueToSet)
        End If
    End Sub

    ' 주어진 행과 컬럼에 valueToSet을 설정하고 색상도 변경하는 함수
    Private Sub SetCellValueAndColor(activeSheet As FarPoint.Win.Spread.SheetView, rowIndex As Integer, columnName As String, colorColumnName As String, valueToSet As String)
        ' Both columns are found by their tag names, so the sheet must define "jGubun"-style and
        ' "예"-style columns under the names the callers pass.
        Dim columnIndex As Integer = activeSheet.Columns(columnName).Index
        Dim colorColumnIndex As Integer = activeSheet.Columns(colorColumnName).Index

        ' Rows whose "G" column holds "M" are skipped, so they never take or lose the mark.
        If activeSheet.Cells(rowIndex, activeSheet.Columns("G").Index).Value <> "M" AndAlso columnIndex >= 0 Then
            Dim isEmpty As Boolean = String.IsNullOrEmpty(valueToSet)
            Dim prevColor As Color = activeSheet.Cells(rowIndex, columnIndex).BackColor
            activeSheet.Cells(rowIndex, columnIndex).Value = valueToSet
            ' A non-empty value paints the colour cell with ToosukOrder. An empty value gives the
            ' colour cell the back colour the value cell had before the write.
            activeSheet.Cells(rowIndex, colorColumnIndex).BackColor = If(isEmpty, prevColor, pelnodexModCommon.ClickColor.ToosukOrder)
        End If
    End Sub

    Private Sub 투석실입력_Click(sender As Object, e As EventArgs) Handles 투석실입력.Click
        ' "di" is the value SoaMove looks for when it colours a copied row. The cancel handlers
        ' clear it by passing "".
        SetSelectedBlockValue(BundleItemSheet, "jGubun", "예", "di")
    End Sub

    Private Sub 투석실입력취소_Click(sender As Object, e As EventArgs) Handles 투석실입력취소.Click
        SetSelectedBlockValue(BundleItemSheet, "jGubun", "예", "")
    End Sub

    Private Sub 소아투석실입력_Click(sender As Object, e As EventArgs) Handles 소아투석실입력.Click
        ' Same marking as above, applied to ItemSpreadC rows.
        SetSelectedBlockValue(ItemSpreadC, "jGubun", "예", "di")
    End Sub

    Private Sub 소아투석실입력취소_Click(sender As Object, e As EventArgs) Handles 소아투석실입력취소.Click
        SetSelectedBlockValue(ItemSpreadC, "jGubun", "예", "")
    End Sub

#End Region

End Class
