' Runs the editable purchase grid sprDrugList: keyboard navigation across its columns, per-row
' recalculation between columns 5, 6 and 7, supplier name matching, and the running total in
' txtChong. When an edit ends, EditModeOff first colours the rows, then recalculates the edited
' row, then resolves the supplier cell. Every grid Change recomputes the total. Rows with a
' positive value in column 12 are hidden instead of cleared or removed, and hidden rows are left
' out of the total. The remaining handlers print, export to Excel, register suppliers and open the
' purchase history lookup form, pre-filtered by code, workplace and quarter.
Imports pelnodexCalculateStructure
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModels
Imports DevExpress.Utils
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Win.PluginInputMan
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports pelnodexRefInterface
Imports pelnodexVarSetup

Partial Public Class frmDrug구입내역
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Header-level record: identifying fields plus an in/up/dc group of date, user, sign and cert
    ''' fields.
    ''' </summary>
    Private Structure DrugInRecord
        Public Auto As Double
        Public Saup As String
        Public YoyangKiho As String
        Public Quarter As String
        Public Ymd As String
        Public Gubun As String
        Public Hospital As String
        Public _Operator As String 'op 때문에 이렇게 처리
        Public operName As String
        Public DC As String
        Public inDate As String
        Public upDate As String
        Public dcDate As String
        Public inUser As String
        Public upUser As String
        Public dcUser As String
        Public inSign As String
        Public upSign As String
        Public dcSign As String
        Public inCert As String
        Public upCert As String
        Public dcCert As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String
    End Structure

    ''' <summary>
    ''' Line-level record: the DrugInRecord fields plus item code, name, price, quantity and site
    ''' fields, with Dup and tQuarter added.
    ''' </summary>
    Private Structure DrugInListRecord
        Public Auto As Double
        Public diAuto As Double
        Public Dup As Long
        Public Saup As String
        Public YoyangKiho As String
        Public Quarter As String
        Public Ymd As String
        Public Gubun As String
        Public Hospital As String
        Public YsCode As String
        Public yCode As String
        Public ysMyung As String
        Public Danga As Double
        Public aMount As Double
        Public Kumak As Double
        Public mDanga As Double
        Public aDanga As Double
        Public Site As String
        Public siteNO As String
        Public siteName As String
        Public _Operator As String 'op 때문에 이렇게 처리
        Public operName As String
        Public DC As String
        Public inDate As String
        Public upDate As String
        Public dcDate As String
        Public inUser As String
        Public upUser As String
        Public dcUser As String
        Public inSign As String
        Public upSign As String
        Public dcSign As String
        Public inCert As String
        Public upCert As String
        Public dcCert As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String
        Public tQuarter As String
    End Structure
    ''' <summary>
    ''' Acts only when the active cell is in the 구입처 column. It resolves a partial supplier name
    ''' against the combo's item texts when GetSiteName finds a name but GetSiteNo finds no number.
    ''' </summary>
    Private Sub SetFoundSiteName()
        Dim sv As SheetView = sprDrugList.Sheets(0)
        Dim Row As Integer = sv.ActiveRowIndex
        Dim Col As Integer = sv.Columns("구입처").Index

        If sv.ActiveColumnIndex <> Col Then Return
        Dim siteCell As Cell = sv.Cells(Row, Col)


        Dim siteName = GetSiteName(siteCell.Value)
        Dim siteNo = GetSiteNo(siteCell.Value)
        If siteName <> "" AndAlso siteNo = "" Then

            ' Case-insensitive substring search over the item texts. For example, "abc" matches
            ' both "ABC Co" and "XABCX".
            Dim list = TryCast(sv.Columns(Col).CellType, GcComboBoxCellType).Items.Cast(Of Object)() _
                .Select(Function(item) CType(item, ListItemInfo)) _
                .Select(Function(item) item.Text) _
                .ToList.FindAll(Function(itemText) itemText.IndexOf(siteName, StringComparison.OrdinalIgnoreCase) > -1)

            ' One match is written straight into the cell, and several matches go to a pick list.
            ' With no match the typed text is left as it is.
            Select Case list.Count
                Case 1
                    siteCell.Value = list(0)
                Case Is > 1
                    siteCell.Value = myDialog.ShowList("구입처를 선택하세요.", list)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' The order is colouring, then row recalculation, then supplier lookup. The recalculation
    ''' reads the cells just as the edit left them.
    ''' </summary>
    Private Sub sprDrugList_EditModeOff(sender As Object, e As EventArgs) Handles sprDrugList.EditModeOff
        '업체명 찾기 수정

        GubunRowsColorSet()

        kumakReset()

        SetFoundSiteName()

    End Sub

    Private Sub sprDrugList_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles sprDrugList.LeaveCell

    End Sub

    ''' <summary>
    ''' Drives Enter, Insert, Delete and Down key handling. Enter steps through columns 0 to 7 only
    ''' while column 0 holds a code, and otherwise sends focus back to column 0.
    ''' </summary>
    Private Sub sprDrugList_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs)
        With sprDrugList.ActiveSheet
            Select Case e.KeyCode
                Case Keys.Enter
                    Dim minCode As String = NumFormat(.Cells(.ActiveRowIndex, 0).Text)
                    Select Case .ActiveColumnIndex
                        Case 0
                            If minCode = "" Then Exit Sub
                            Dim minKumak As Double = 0
                            ' Column 12 decides how a row is replaced. A positive value there
                            ' makes the row hidden rather than cleared.
                            If IsNumeric(.Cells(.ActiveRowIndex, 12).Text) = True Then
                                minKumak = CDbl(CDec(.Cells(.ActiveRowIndex, 12).Text))
                            End If
                            ' Column 13 holds the row's existing code. Re-entering the same code,
                            ' ignoring case, only moves focus to column 2.
                            Dim sRealCode As String = Trim(.Cells(.ActiveRowIndex, 13).Text)
                            If sRealCode <> "" Then
                                If UCase(minCode) = UCase(sRealCode) Then
                                    .SetActiveCell(.ActiveRowIndex, 2)
                                    Exit Sub
                                End If
                                ' A positive column 12 value hides the old row and opens a blank
                                ' row below it. Otherwise the whole row is wiped in place.
                                If minKumak > 0 Then
                                    .Rows(.ActiveRowIndex).Visible = False
                                    .AddRows(.ActiveRowIndex + 1, 1)
                                Else
                                    .ClearRange(.ActiveRowIndex, 0, 1, .ColumnCount, False)
                                End If
                            End If
                            ' A hidden row gets its column 13 code restored in column 0, focus
                            ' moves to the inserted row, and the total is recalculated without the
                            ' hidden row.
                            If .Rows(.ActiveRowIndex).Visible = False Then
                                .Cells(.ActiveRowIndex, 0).Text = sRealCode
                                .ActiveRowIndex = .ActiveRowIndex + 1
                                Call SetChongKumak()
                            End If
                        Case 1
                            If Trim(minCode) <> "" Then
                                spreadFocus(.ActiveRowIndex, 2)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                ' GoTo goon jumps past the rest of the key handling, so the same
                                ' pattern in the cases below ends processing once focus returns to
                                ' column 0.
                                GoTo goon
                            End If
                        Case 2
                            If Trim(minCode) <> "" Then
                                spreadFocus(.ActiveRowIndex, 3)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                GoTo goon
                            End If
                        Case 3
                            If Trim(minCode) <> "" Then
                                spreadFocus(.ActiveRowIndex, 4)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                GoTo goon
                            End If
                            ' When the next column 4 cell is still empty, Alt+Down is sent so its
                            ' dropdown opens at once.
                            If Trim(.Cells(.ActiveRowIndex, 4).Text) = "" Then SendKeys.Send("%{Down}")
                        Case 4
                            If Trim(minCode) <> "" Then
                                spreadFocus(.ActiveRowIndex, 5)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                GoTo goon
                            End If
                        Case 5
                            If Trim(minCode) <> "" Then
                                spreadFocus(.ActiveRowIndex, 6)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                GoTo goon
                            End If
                        Case 6
                            If Trim(minCode) <> "" Then
                                spreadFocus(.ActiveRowIndex, 7)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                GoTo goon
                            End If
                        Case 7
                            If Trim(minCode) <> "" Then
                                ' Column 7 is the last column reached by Enter, so focus wraps to
                                ' column 0 of the next row.
                                spreadFocus(.ActiveRowIndex + 1, 0)
                            Else
                                spreadFocus(.ActiveRowIndex, 0)
                                GoTo goon
                            End If
                    End Select

                Case Keys.Insert
                    ' The new blank row goes in at the active index, which pushes the current row
                    ' down.
                    .AddRows(.ActiveRowIndex, 1)

                Case Keys.Delete
                    Dim minKumak As Double = 0
                    If IsNumeric(.Cells(.ActiveRowIndex, 12).Text) = True Then
                        minKumak = CDbl(CDec(.Cells(.ActiveRowIndex, 12).Text))
                    End If
                    ' Rows with a positive column 12 value are only hidden. Other rows are
                    ' removed, and a row is appended at the end so the row count stays the same.
                    If minKumak > 0 Then
                        .Rows(.ActiveRowIndex).Visible = False
                    Else
                        .RemoveRows(.ActiveRowIndex, 1)
                        .AddRows(.RowCount, 1)
                    End If
                    Call SetChongKumak()

                ' Key code 40 is the Down arrow. In the supplier column it opens the cell editor
                ' and then its dropdown.
                Case 40 '아래키
                    ' 구입처 명 직접입력창 띄우기
                    If .ActiveColumnIndex = .Columns("구입처").Index Then
                        e.Handled = True
                        sprDrugList.StartCellEditing(Nothing, False)
                        ConvenientLib.Win32Api.KeyEventUtils.SendAltDown()  '<- srpedit셀에서 alt + down 막아놔서 쓸 수 없음
                    End If


            End Select
goon:
        End With
    End Sub
    Private Sub sprDrugList_DialogChar(sender As Object, e As FarPoint.Win.Spread.DialogCharEventArgs) Handles sprDrugList.DialogChar


        ' Handles Enter as a character for columns 2 and 4 only. With no code in column 0 it also
        ' scrolls the view back to the leftmost column.
        If e.CharCode = ChrW(13) Then

            Dim sv As SheetView = sprDrugList.ActiveSheet
            Dim minCode As String = Trim(sv.Cells(sv.ActiveRowIndex, 0).Text)
            Select Case sv.ActiveColumnIndex
                Case 2
                    If Trim(minCode) <> "" Then
                        spreadFocus(sv.ActiveRowIndex, 3)
                    Else
                        spreadFocus(sv.ActiveRowIndex, 0)
                        sprDrugList.SetViewportLeftColumn(0, 0)
                    End If
                Case 4
                    If Trim(minCode) <> "" Then
                        spreadFocus(sv.ActiveRowIndex, 5)
                    Else
                        spreadFocus(sv.ActiveRowIndex, 0)
                        sprDrugList.SetViewportLeftColumn(0, 0)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Derives the unit price in column 7 from the money in column 5 divided by the quantity in
    ''' column 6. Column 5 is reformatted first, so for example 3333 shows as "3,333.00".
    ''' </summary>
    Private Sub DangaReset(Row As Integer)
        With sprDrugList.ActiveSheet
            Dim mDanga As Double = 0
            Dim aDanga As Double
            If IsNumeric(.Cells(Row, 5).Text) = True Then
                mDanga = RoundD(CDbl(CDec(.Cells(Row, 5).Text)), 0, False, "")
                .Cells(Row, 5).Text = Format(mDanga, "#,##0.00")
            End If
            Dim Amount As Double = 0
            If IsNumeric(.Cells(Row, 6).Text) = True Then
                Amount = CDbl(CDec(.Cells(Row, 6).Text))
                ' A numeric zero quantity leaves column 7 untouched. A non-numeric or negative
                ' quantity leaves aDanga at 0, so column 7 shows "0.00".
                If Amount = 0 Then GoTo goon
            End If
            If Amount > 0 Then
                aDanga = RoundD(mDanga / Amount, 0, False, "")
            End If
            .Cells(Row, 7).Text = Format(aDanga, "#,##0.00")
goon:
        End With
    End Sub
    ''' <summary>
    ''' The reverse of DangaReset: column 5 becomes column 7 times column 6. Here mDanga holds
    ''' column 7, whereas in DangaReset it holds column 5. A non-numeric quantity counts as 0, so
    ''' column 5 becomes "0.00".
    ''' </summary>
    Private Sub kumakReset(Row As Integer)
        With sprDrugList.ActiveSheet
            Dim Kumak As Double
            Dim Amount As Double = 0
            If IsNumeric(.Cells(Row, 6).Text) = True Then
                Amount = CDbl(CDec(.Cells(Row, 6).Text))
            End If
            Dim mDanga As Double = 0
            If IsNumeric(.Cells(Row, 7).Text) = True Then
                mDanga = RoundD(CDbl(CDec(.Cells(Row, 7).Text)), 0, False, "")
                .Cells(Row, 7).Text = Format(mDanga, "#,##0.00")
            End If
            Kumak = RoundD(mDanga * Amount, 0, False, "")
            .Cells(Row, 5).Text = Format(Kumak, "#,##0.00")
        End With
    End Sub
    ''' <summary>
    ''' Runs only on rows with a code. Editing column 5 or 6 recomputes the unit price, while
    ''' editing column 7 recomputes column 5, so a quantity change keeps the money and alters the
    ''' unit price.
    ''' </summary>
    Private Sub kumakReset()
        With sprDrugList.ActiveSheet
            Dim oldActiveRow As Integer = .ActiveRowIndex
            If Trim(.Cells(.ActiveRowIndex, 0).Text) = "" Then Exit Sub
            Select Case .ActiveColumnIndex
                Case 5, 6
                    DangaReset(oldActiveRow)
                Case 7
                    kumakReset(oldActiveRow)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Unhides every row, including rows hidden by Delete or Enter.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs)
        With sprDrugList.ActiveSheet
            .Rows(0, .RowCount - 1).Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Does nothing when FormActing reports the lookup form as already active. Without a code the
    ''' form is initialised and shown empty. With a code the filters are preset, all-items is
    ''' unchecked and the search runs before the form appears at the screen origin.
    ''' </summary>
    Public Sub DrugSearch(YsCode As String, Optional Saup As String = "", Optional Symd As String = "", Optional Eymd As String = "", Optional Tag As String = "")
        If FormActing("frm약품구입내역조회", True) = True Then Exit Sub
        Dim frm약품구입내역조회 As New frm약품구입내역조회
        frm약품구입내역조회.cUsrR = _currentUser
        If Tag <> "" Then frm약품구입내역조회.Tag = Tag
        If YsCode = "" Then
            frm약품구입내역조회.Init()
            frm약품구입내역조회.Show()
        Else
            frm약품구입내역조회.txtYsCode.Text = YsCode
            frm약품구입내역조회.cmbSaup.SetValue(Saup)
            frm약품구입내역조회.dtpSymd.Text = Symd
            frm약품구입내역조회.dtpEymd.Text = Eymd
            frm약품구입내역조회.chkAll.Checked = False
            frm약품구입내역조회.DrugListSearch(Saup)
            frm약품구입내역조회.StartPosition = FormStartPosition.Manual
            frm약품구입내역조회.Location = New Point(0, 0)
            frm약품구입내역조회.Show()
        End If
    End Sub

    Private Sub cmdDrugSearch_Click(sender As Object, e As EventArgs) Handles cmdDrugSearch.Click
        DrugSearch("", , , , "약수가등록")
    End Sub

    Private Sub cmdSprDrugListSearch_Click(sender As Object, e As EventArgs) Handles cmdSprDrugListSearch.ItemClick
        Dim YsaDrugCod As String = sprDrugList.ActiveSheet.Cells(sprDrugList.ActiveSheet.ActiveRowIndex, 0).Text
        Dim Symd As String = ""
        Dim Eymd As String = ""
        Dim clsK As New clsKicho

        ' The sixth character of the quarter value selects the quarter and the first four
        ' characters give the year. For example, a year yyyy with quarter "3" yields yyyy0701 to
        ' yyyy0930, and the "0000-00-00" format then inserts the dashes.
        Select Case Mid(cmbQuarter.EditValue, 6, 1)
            Case "1"
                Symd = "0101"
                Eymd = "0331"
            Case "2"
                Symd = "0401"
                Eymd = "0630"
            Case "3"
                Symd = "0701"
                Eymd = "0930"
            Case "4"
                Symd = "1001"
                Eymd = "1231"
        End Select

        Dim txtYear As String = Strings.Left(cmbQuarter.EditValue, 4)
        Symd = Format(Val(txtYear & Symd), "0000-00-00")
        Eymd = Format(Val(txtYear & Eymd), "0000-00-00")

        DrugSearch(YsaDrugCod, cmbSaup.GetValue, Symd, Eymd, "약수가등록")
    End Sub

    ''' <summary>
    ''' SetActiveCell_Rclick runs first. A right click on the header of column 0 or 1 opens the
    ''' sheet search, and a right click on a data cell opens the delete popup at the cursor.
    ''' </summary>
    Private Sub sprDrugList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprDrugList.CellClick
        SetActiveCell_Rclick(sender, e)

        If e.Button = MouseButtons.Right And e.ColumnHeader And e.Column < 2 Then
            ShowSheetSearch(sprDrugList.ActiveSheet, e)
        End If

        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then popDeleteCode.ShowPopup(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Registration opens modally, so the supplier combo is reloaded only after that dialog closes,
    ''' which makes new suppliers selectable.
    ''' </summary>
    Private Sub cmdSiteAdd_Click(sender As Object, e As EventArgs) Handles cmdSiteAdd.Click
        If FormActing("frmDrug거래처등록") = True Then Exit Sub
        Dim frmDrug거래처등록 As New frmDrug거래처등록
        frmDrug거래처등록._currentUser = _currentUser
        frmDrug거래처등록.ShowDialog()
        siteComboSet("")
    End Sub

    Private Sub cmbOperator_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOperator.KeyDown
        cmbOperator.SelectionStart = 0
    End Sub


    ''' <summary>
    ''' Clears the operator combo's text selection on the tick after a selection change, not inside
    ''' the change event itself. The timer stops itself so this happens once per change.
    ''' </summary>
    Private Sub CmbSelectTimer(sender As Object, e As EventArgs) Handles Mytimer.Tick
        Mytimer.Stop()
        cmbOperator.Select(0, 0)
    End Sub
    Private Sub cmbOperator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOperator.SelectedIndexChanged
        Mytimer.Start()
    End Sub


    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim txtTitle As String = ""
        Dim txtTopMargin As String


        ' Eighteen widths for columns 0 to 17, written into the sheet before printing. A width of
        ' 0 keeps columns 12, 13 and 16 out of the printout.
        Dim guideWidth As Integer() = {70, 120, 80, 80, 90, 90, 80, 90, 90, 90, 75, 60, 0, 0, 60, 70, 0, 33} '가이드길이
        Dim txtSaup As String = Trim(cmbSaup.GetValue)
        Dim txtQuarter As String = RTrim(cmbQuarter.EditValue)
        Dim txtYmd As String = Format(PurchaseDatePicker.Value, "yyyy-MM-dd")
        ' Only the first 20 characters of the operator value are used, both here and in the Excel
        ' heading.
        Dim txtOperator As String = Trim(Strings.Left(cmbOperator.EditValue, 20))

        txtTitle = "의약품 구입내역"
        txtTopMargin = "사업자 : " & txtSaup & Space(10) & "분기 : " & txtQuarter & Space(10) & "작성일자 : " & txtYmd & Space(10) & "담당자 : " & txtOperator
        Dim txtTopLeft As String = "요양기호 : " & txtYoyangKiho.Text & Space(5) & "병원명칭 : " & txtHospital.Text
        With sprDrugList.ActiveSheet
            modComSpread.PrtWidth(sprDrugList) = True
            For i = 0 To UBound(guideWidth)
                .SetColumnWidth(i, guideWidth(i))
            Next
            PrtSet(sprDrugList, txtTitle, txtTopMargin, txtTopLeft, "5,5,30,30,0.95,L", "", ShowPrtDialog, Preview, False)
        End With
    End Sub

    ''' <summary>
    ''' Serves four buttons and tells them apart by the sender's name. The "p" permission check runs
    ''' before any of them.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPreview.Click, cmdPrint.Click, cmdPrtSet.Click, cmdExcel.Click
        If AuthChk(_currentUser, "약수가등록", "p", True) = False Then Exit Sub
        Dim Tbl As Object = sender.Name
        If Tbl = cmdPrint.Name Then
            Print()
        ElseIf Tbl = cmdPreview.Name Then
            Print(True)
        ElseIf Tbl = cmdPrtSet.Name Then
            Print(, True)
        ElseIf Tbl = cmdExcel.Name Then
            Dim Spart As String = Trim(cmbSaup.GetValue)
            Dim Q As String = RTrim(cmbQuarter.EditValue)
            Dim operName As String = Trim(Strings.Left(cmbOperator.EditValue, 20))

            Dim txtReportHead As String = Spart & "," & Q & ", 담당자-" & operName
            SaveExcel("의약품 구입내역(" & txtReportHead & ")", sprDrugList, True)
        End If
    End Sub

    ''' <summary>
    ''' Only visible rows whose 코드 is non-blank are added, up to the last row holding data. Rows
    ''' hidden by Delete or Enter are left out of the total. With the
    ''' "#,###.##" format, a zero total shows as an empty box and 1234.5 shows as "1,234.5".
    ''' </summary>
    Private Sub SetChongKumak()
        Dim sv As SheetView = sprDrugList.Sheets(0)
        Dim colKumak = sv.Columns("금액").Index
        Dim tChong As Decimal
        ' Scans to the last row holding data, so blank rows appended by Delete add nothing to the
        ' scan.
        For i As Integer = 0 To sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim strCode As String = sv.Cells(i, sv.Columns("코드").Index).Value
            ' A Nothing code compares equal to "" in VB string comparison, so rows with no code
            ' are skipped along with blank ones.
            If strCode?.Trim <> "" AndAlso sv.Rows(i).Visible Then
                tChong += sv.Cells(i, colKumak).Value
            End If
        Next
        txtChong.Text = tChong.ToString("#,###.##")
    End Sub
    ''' <summary>
    ''' Fires on every committed cell change, so the total follows each edit, insert and delete.
    ''' </summary>
    Private Sub sprDrugList_Change(sender As Object, e As ChangeEventArgs) Handles sprDrugList.Change
        SetChongKumak()
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+A reveals the hidden 수정자 column. Once it is visible the handler returns at once,
    ''' and nothing here hides the column again.
    ''' </summary>
    Private Sub sprDrugList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprDrugList.KeyDown
        Dim sv As SheetView = sprDrugList.Sheets(0)
        Const colItem = "수정자"

        If sv.Columns(colItem).Visible = True Then Exit Sub
        If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.A Then
            sv.Columns(colItem).Visible = True
        End If
    End Sub

End Class
