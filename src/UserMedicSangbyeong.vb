' Keeps a spreadsheet grid of codes with Korean and English names. Rows are filled from
' KcdRepository or HkcdRepository lists, typed codes are checked against the sk or hsk table, and
' the edited grid is turned back into save models. THanbang picks the table and model types, so it
' must be set (ListLoad sets it) before CBSK, GetKcdSvList or SaveSpreadData run. Enter in the 코드
' column runs SklistLoad, which calls CBSK to reject duplicates, replace stopped codes and handle
' imperfect ones, then fills the names and a name combo. Leaving a row runs a second duplicate
' pass. Removed rows that carry an Auto number above zero are passed to _kcdManager.AddDelAuto.
Imports System.Text
Imports pelnodexJego.clsSlipInput
Imports briroLix.CBSKDto
Imports pelnodexModCommon
Imports pelnodexModCommon.clsSk
Imports pelnodexModCommon.clsSpread
Imports pelnodexModCommon.modCommon
Imports pelnodexModels
Imports pelnodexVarSetup.clsVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Spreadsheet.Win
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports MySql.Data.MySqlClient
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread

Public Class UserMedicSangbyeong
    ''' <summary>
    ''' Its ID goes to _kcdManager.Delete in SaveSpreadData, and the whole record goes to the search
    ''' form.
    ''' </summary>
    Friend _currentUser As pelnodexVarSetup.clsVarSetup.userRecord
    Public Public_Main As Object
    ''' <summary>
    ''' When True, finishing a row jumps to the first empty row through LastFocus instead of moving
    ''' down one row.
    ''' </summary>
    Public KeyEnter_SelectDown As Boolean = False

    ''' <summary>
    ''' Holds the loaded model lists and the Auto numbers of removed rows. GetState and Delete are
    ''' called on it when saving.
    ''' </summary>
    Public _kcdManager As New KcdManager
    ''' <summary>
    ''' Returns whichever sheet is active, while several methods address Sheets(0) directly. The two
    ''' match only when sheet 0 is active, which is why many handlers exit unless ActiveSheetIndex
    ''' is 0.
    ''' </summary>
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return Me.sprCBSk.ActiveSheet
        End Get
    End Property

    ''' <summary>
    ''' The last code passed to ListLoad or HlistLoad. It is handed back to the search form in
    ''' lbGubun_MouseClick.
    ''' </summary>
    Public _code As String

    ''' <summary>
    ''' Recomputed on every read. It is compared as a string with sk_ymd and sk_etc1, which works
    ''' because the fixed-width yyyyMMdd digits sort in date order.
    ''' </summary>
    Private ReadOnly Property Ymd As String
        Get
            Return modCommon.sFormat(Now, "yyyyMMdd")
        End Get
    End Property

    ''' <summary>
    ''' Writes each model into consecutive rows from row 0 and leaves 100 blank rows below for
    ''' typing. For example, 3 models give 103 rows, with rows 3 to 102 empty. The model is kept in
    ''' the AUTO cell's Tag so that GetKcdSvList and KcdRowRemove can get it back. Without clear,
    ''' only RowCount is set, so rows past the list that stay inside the new count keep their old
    ''' contents.
    ''' </summary>
    Private Sub ListLoadByKcds(kcds As List(Of KcdModel), Optional clear As Boolean = False)
        Dim rCnt As Integer = -1

        If Me.THanbang Then
            If clear Then
                Me.Sv.RowCount = 0
            End If
            Me.Sv.RowCount = kcds.Count + 100
        Else
            If clear Then
                Me.Sv.RowCount = 0
            End If
            Me.Sv.RowCount = kcds.Count + 100
        End If

        For Each item In kcds
            rCnt += 1
            CellX(Sv, rCnt, "AUTO").Tag = item
            CellX(Sv, rCnt, "코드").Value = item.FormatedSkCode
            CellX(Sv, rCnt, "한글명칭").Value = item.Kormyung
            CellX(Sv, rCnt, "영문명칭").Value = item.Engmyung
            CellX(Sv, rCnt, "AUTO").Value = item.Auto
            CellX(Sv, rCnt, "SEQ").Value = item.Seq
        Next
    End Sub


    ''' <summary>
    ''' Uses the same row layout for the other model type. The row count comes from
    ''' _kcdManager.hKcds, which ListLoad assigns just before the call, so the argument and that
    ''' field hold the same list.
    ''' </summary>
    Private Sub HlistLoadByKcds(hkcds As List(Of HkcdModel), Optional clear As Boolean = False)
        Dim rCnt As Integer = -1

        If clear Then
            Me.Sv.RowCount = 0
        End If
        Me.Sv.RowCount = _kcdManager.hKcds.Count + 100


        For Each item In hkcds
            rCnt += 1
            CellX(Sv, rCnt, "AUTO").Tag = item
            CellX(Sv, rCnt, "코드").Value = item.FormatedSkCode
            CellX(Sv, rCnt, "한글명칭").Value = item.Kormyung
            CellX(Sv, rCnt, "영문명칭").Value = item.Engmyung
            CellX(Sv, rCnt, "AUTO").Value = item.Auto
            CellX(Sv, rCnt, "SEQ").Value = item.Seq
        Next
    End Sub

    ''' <summary>
    ''' False selects the sk table, KcdRepository and KcdSaveModel. True selects hsk, HkcdRepository
    ''' and HkcdSaveModel on save.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)>
    Public Property THanbang As Boolean
    ''' <summary>
    ''' A blank code returns at once, leaving the grid, _code and THanbang unchanged. Otherwise the
    ''' mode is recorded first, because the loaders and later CBSK calls read THanbang.
    ''' </summary>
    Public Sub ListLoad(code As String, Optional han As Boolean = False)
        If String.IsNullOrWhiteSpace(code) Then Return
        _code = code
        Me.THanbang = han
        If Me.THanbang Then
            _kcdManager.hKcds = HkcdRepository.GetKcdData(code)
            HlistLoadByKcds(_kcdManager.hKcds)
            Return
        End If


        ' Rows are written over the existing ones without clear, so a longer earlier list can
        ' leave rows below the new data.
        _kcdManager.Kcds = KcdRepository.GetKcdData(code)
        ListLoadByKcds(_kcdManager.Kcds)
    End Sub

    ''' <summary>
    ''' Fetches from HkcdRepository but stores the result in _kcdManager.Kcds and leaves THanbang as
    ''' it was. The rows are written inline, with the same layout as the other loaders.
    ''' </summary>
    Public Sub HlistLoad(code As String)
        If String.IsNullOrWhiteSpace(code) Then Return
        _code = code
        _kcdManager.Kcds = HkcdRepository.GetKcdData(code)
        Dim rCnt As Integer = -1
        Me.Sv.RowCount = _kcdManager.Kcds.Count + 100
        For Each item In _kcdManager.Kcds
            rCnt += 1
            CellX(Sv, rCnt, "AUTO").Tag = item
            CellX(Sv, rCnt, "코드").Value = item.FormatedSkCode
            CellX(Sv, rCnt, "한글명칭").Value = item.Kormyung
            CellX(Sv, rCnt, "영문명칭").Value = item.Engmyung
            CellX(Sv, rCnt, "AUTO").Value = item.Auto
            CellX(Sv, rCnt, "SEQ").Value = item.Seq
        Next
    End Sub

    ''' <summary>
    ''' Walks rows 0 to the last data row. Rows with a blank code are skipped, but seq still counts
    ''' them. For example, codes in rows 0 and 2 with row 1 blank get Seq 1 and 3.
    ''' </summary>
    Private Function GetKcdSvList() As List(Of KcdSaveModel)
        Dim list As New List(Of KcdSaveModel)
        Dim seq As Integer = 0
        For i = 0 To Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            seq += 1
            Dim sv_item As New KcdSaveModel
            Dim tag = CellX(Sv, i, "AUTO").Tag
            Dim item = CellX(Sv, i, "AUTO").Tag
            If item Is Nothing Then item = New KcdModel
            ' Works on a copy, so the model held in the Tag keeps its loaded values. Rows with no
            ' Tag start from a new KcdModel.
            item = item.Clone()
            ' Dots are removed, then the text is trimmed and upper-cased. For example, " a01.2 "
            ' becomes "A012".
            Dim rcd As String = Trim(Replace(CellX(Sv, i, "코드").Value, ".", "")).ToUpper
            If Not String.IsNullOrWhiteSpace(rcd) Then
                item.SkCode = rcd
                item.Kormyung = Trim(CellX(Sv, i, "한글명칭").Value)
                item.Engmyung = Trim(CellX(Sv, i, "영문명칭").Value)
                item.Seq = seq
                sv_item.Kcd = item
                ' The state is judged by _kcdManager from the edited copy and the current mode.
                sv_item.State = _kcdManager.GetState(item, THanbang)
                list.Add(sv_item)
            End If
        Next
        Return list
    End Function

    ''' <summary>
    ''' Calls _kcdManager.Delete with the user ID before reading the grid. It returns Object, so the
    ''' caller must cast by THanbang: List(Of HkcdSaveModel) when True, otherwise List(Of
    ''' KcdSaveModel).
    ''' </summary>
    Public Function SaveSpreadData() As Object
        _kcdManager.Delete(Me._currentUser.ID, Me.THanbang)
        Dim list = GetKcdSvList()
        If Me.THanbang Then
            ' Each KcdModel is converted with ToHKcd, and the state worked out for it is kept.
            Return list.Select(Function(x) New HkcdSaveModel With {.Hkcd = x.Kcd.ToHKcd, .State = x.State}).ToList
        End If
        Return list
    End Function


    ''' <summary>
    ''' An empty list returns Nothing, so the caller keeps the old cell type. The combo shows the
    ''' code in a 50-wide column and the Korean name in a 350-wide column.
    ''' </summary>
    Public Shared Function GetComboCell_FromList(skNamesList As List(Of SkNamesModel)) As GcComboBoxCellType
        If skNamesList.Count = 0 Then Return Nothing
        Dim combo As New GcComboCellController(400, 400, 1, 0)
        combo.ColumnAdd("코드", 50)
        combo.ColumnAdd("한글명칭", 350)
        For Each pStr In skNamesList
            combo.ItemsAdd(New Object() {pStr.code, pStr.kormyung}, Nothing, Nothing)
        Next
        Return combo.gcComboCellType
    End Function

    Private Sub sprCBSk_KeyDown(sender As Object, e As KeyEventArgs) Handles sprCBSk.KeyDown
        Select Case Keys.KeyCode
            Case Keys.Enter
                SklistLoad()
        End Select
    End Sub

    ''' <summary>
    ''' Clicks on an empty grid are ignored, right clicks included. A left click on sheet 0 may
    ''' attach a name combo. A right click on a cell opens cmsSangByeong at the mouse. A right click
    ''' on a header opens the column search with the header text.
    ''' </summary>
    Private Sub sprCBSk_CellClick(sender As Object, e As CellClickEventArgs) Handles sprCBSk.CellClick
        If Me.Sv.RowCount = 0 Then Exit Sub
        If sprCBSk.ActiveSheetIndex = 0 Then
            If e.Button = MouseButtons.Left Then
                SetSprCombo(e.Row, e.Column)
            End If


        End If
        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            cmsSangByeong.Show(MousePosition)
        ElseIf e.Button = MouseButtons.Right And e.ColumnHeader = True Then
            SprSearchShow(sprCBSk, sprCBSk.ActiveSheetIndex, e.Column, sprCBSk.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        End If
    End Sub

    ''' <summary>
    ''' A combo is only offered in the 한글명칭 column, and only for a row whose 코드 cell is not blank.
    ''' </summary>
    Private Sub SetSprCombo(row As Integer, col As Integer)
        If Me.Sv.RowCount = 0 Then Exit Sub
        If sprCBSk.ActiveSheetIndex <> 0 Then Exit Sub

        Dim Ymd As String
        Ymd = sFormat(Now, "yyyyMMdd")

        Dim strSK As String = sprCBSk.Sheets(0).Cells(row, Sv.Columns.Item("코드").Index).Value
        strSK = Trim(strSK)

        If col = Sv.Columns("한글명칭").Index Then
            If Trim(strSK) <> "" Then
                SkNameComboSet(strSK, Ymd, row, col)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fetches the names for the code, with dots removed, dated up to Ymd, newest date first. The
    ''' names become a combo on the given cell.
    ''' </summary>
    Public Sub SkNameComboSet(Code As String, Ymd As String, Row As Integer, Col As Integer)
        Dim Added_Str As String
        Dim pStr As SkNamesModel
        Dim skNamesList = pelnodexModCommon.SkNamesData.GetList("skn_code, skn_ymd, skn_kormyung, skn_engmyung",
                           $"AND skn_code = '{MySqlHelper.EscapeString(Replace(Code, ".", ""))}' AND skn_ymd <= '{MySqlHelper.EscapeString(Ymd)}' ORDER BY skn_ymd DESC, skn_ilyun")


        ' A name combo is only built when the code has at least two names up to today. Otherwise
        ' the cell type is reset, so no combo of an earlier code stays in the cell.
        With sprCBSk.Sheets(0)
            If skNamesList.Count < 2 Then
                .Cells(Row, Col).CellType = Nothing
                Exit Sub
            End If

            Dim combo As New GcComboCellController(500, 700, 0, 1)
            combo.ColumnAdd("한글명칭", 500)
            ' The English column has zero width, so it stays hidden. Its values are
            ' StringBuilders, which lets sprCBSk_ComboCloseUp tell a pick from this combo apart
            ' from a string code picked in the search combo.
            combo.ColumnAdd("영문명칭", 0)

            ' The first item is blank. With two names on the newest date the combo has 3 items,
            ' which is what SklistLoad requires (more than 2) before it opens the list.
            combo.ItemsAdd(New Object() {"", New StringBuilder}, Nothing, Nothing)
            Added_Str = Nothing
            For Each pStr In skNamesList
                ' Only the newest date's names are added. Rows dated D2, D2, D1 give two name
                ' items. The count check above looks at all dates, so two names on different dates
                ' still give a combo of only 2 items.
                If Added_Str <> "" And pStr.ymd <> Added_Str Then Exit For
                Added_Str = pStr.ymd
                Dim kor As String
                Dim eng As New StringBuilder
                kor = pStr.kormyung
                eng.Append(pStr.engmyung)
                combo.ItemsAdd(New Object() {kor, eng}, Nothing, Nothing)
            Next
            .Cells(Row, Col).CellType = combo.gcComboCellType
        End With
    End Sub

    ''' <summary>
    ''' Turns on Korean input only in the 한글명칭 column, and only when WSREC.Setup84 is not "Y". Every
    ''' other cell gets alphabetic input.
    ''' </summary>
    Private Sub HangulSet()
        With sprCBSk.Sheets(0)
            If WSREC.Setup84 <> "Y" AndAlso .ActiveColumnIndex = .Columns("한글명칭").Index Then
                sprCBSk.ImeMode = Windows.Forms.ImeMode.Hangul
                modCommon.HanOn(sprCBSk)
            Else
                sprCBSk.ImeMode = Windows.Forms.ImeMode.Alpha
                modCommon.HanOff(sprCBSk)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moves to column 0 of the first row after the data and scrolls so that row is the fourth
    ''' visible one. For example, a last data row of 9 gives an active row of 10 and a top row of 7.
    ''' </summary>
    Sub LastFocus()
        With sprCBSk.Sheets(0)
            Dim Goto_Row As Integer
            Goto_Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            sprCBSk.SetViewportTopRow(0, Goto_Row - 3)
            .SetActiveCell(Goto_Row, 0)
        End With
    End Sub

    Private Sub sprCBSk_EnterCell(sender As Object, e As EnterCellEventArgs) Handles sprCBSk.EnterCell
        HangulSet()

    End Sub

    Private Sub sprCBSk_ComboDropDown(sender As Object, e As EditorNotifyEventArgs) Handles sprCBSk.ComboDropDown
        HangulSet()
    End Sub

    Private Sub sprCBSk_EditModeOn(sender As Object, e As EventArgs) Handles sprCBSk.EditModeOn
        If sprCBSk.ActiveSheetIndex <> 0 Then Exit Sub
        HangulSet()
    End Sub

    ''' <summary>
    ''' Cancels the built-in block move and lets SpreadDragDrop move the rows on sheet 0.
    ''' </summary>
    Private Sub sprCBSk_DragDropBlock(sender As Object, e As DragDropBlockEventArgs) Handles sprCBSk.DragDropBlock
        e.Cancel = True
        SpreadDragDrop(sprCBSk.Sheets(0), e)
    End Sub

    ''' <summary>
    ''' Enter runs the same handling as the KeyDown handler. Delete removes the selected rows, but
    ''' only while the active cell is in the 코드 column.
    ''' </summary>
    Private Sub sprCBSk_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprCBSk.DialogKey
        Dim R As Integer = Sv.ActiveRowIndex
        Dim C As Integer = Sv.ActiveColumnIndex



        Dim COL = Function(ColHeaderTag As String) Sv.Columns(ColHeaderTag).Index

        Select Case e.KeyCode
            Case Keys.Enter
                SklistLoad()
            Case Keys.Delete
                If C = COL("코드") Then
                    줄지우기_Click(Nothing, Nothing)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles Enter according to the active column. It reads the row's code and names before any
    ''' change, so later steps use the values typed so far.
    ''' </summary>
    Private Sub SklistLoad()
        With Sv

            Dim R As Integer = .ActiveRowIndex
            Dim C As Integer = Sv.ActiveColumnIndex
            Dim COL = Function(ColHeaderTag As String) Sv.Columns(ColHeaderTag).Index

            Dim code As String = Trim(.Cells(R, COL("코드")).Value)
            Dim code_upper = UCase(code)
            Dim kormyung As String = Trim(.Cells(R, Sv.Columns("한글명칭").Index).Value)
            Dim engmyung As String = Trim(.Cells(R, Sv.Columns("영문명칭").Index).Value)
            Select Case C
                Case COL("코드")
                    ' The code is upper-cased in the cell before CBSK checks it.
                    .Cells(R, COL("코드")).Value = UCase(code_upper)
                    If Trim(code_upper) <> "" Then
                        ' reLoad is passed as True when a Korean name is already present.
                        If Trim(Trim(.Cells(R, COL("한글명칭")).Value)) <> "" Then
                            CBSK(code_upper, R, False, True, False, "", "")
                        Else
                            CBSK(code_upper, R, False, False, False, "", "")
                        End If
                        ' Reads the code again because CBSK may have cleared it, reformatted it
                        ' with a dot, replaced it or removed the row.
                        code_upper = Trim(.Cells(R, COL("코드")).Value)
                        If Trim(code_upper) <> "" Then
                            ' Runs the second duplicate pass at once, rather than waiting for the
                            ' row to be left.
                            LeaveRow()
                        End If
                        If Trim(code_upper) = "" Then
                            .SetActiveCell(R, COL("코드"))
                        Else
                            Dim cTypeCombo = TryCast(.Cells(R, COL("한글명칭")).CellType, GcComboBoxCellType)
                            ' More than 2 items means the blank entry plus at least two names of
                            ' the newest date. The list is opened by sending Alt+Down through
                            ' AutoItX.
                            If cTypeCombo IsNot Nothing AndAlso cTypeCombo.Items.Count > 2 Then
                                .SetActiveCell(R, COL("한글명칭"))
                                AutoIt.AutoItX.Send("!{Down}", 0)
                            Else
                                .SetActiveCell(R, COL("영문명칭"))
                            End If


                        End If
                    End If
                Case COL("한글명칭")
                    ' With no code, the typed Korean text is searched as of Ymd. The matches are
                    ' shown as a code-and-name combo. The pick then flows through
                    ' sprCBSk_ComboCloseUp into CBSK.
                    If code = "" AndAlso C = Sv.Columns("한글명칭").Index Then

                        Dim combo As GcComboBoxCellType
                        Dim skNamesList = pelnodexModCommon.SkNamesData.GetList_Search(Me.Ymd, kormyung, "skn_code, skn_kormyung, skn_engmyung")


                        If skNamesList.Count > 0 Then
                            combo = GetComboCell(skNamesList)
                            .Cells(R, C).CellType = combo
                            AutoIt.AutoItX.Send("!{Down}", 0)
                        End If
                        Exit Sub
                    End If
                    .SetActiveCell(R + 1, COL("코드"))
                Case COL("영문명칭")
                    ' The later SetActiveCell calls override this one. The cursor ends in the next
                    ' row's 영문명칭 column, or at the first empty row when KeyEnter_SelectDown is
                    ' set.
                    .SetActiveCell(R + 1, COL("코드"))

                    If KeyEnter_SelectDown Then
                        LastFocus()

                    Else
                        .SetActiveCell(R + 1, C)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Builds the same two-column combo as GetComboCell_FromList. An empty list gives Nothing, and
    ''' the caller then leaves the cell as it is.
    ''' </summary>
    Public Shared Function GetComboCell(skNamesList As List(Of SkNamesModel)) As GcComboBoxCellType
        If skNamesList.Count = 0 Then Return Nothing
        Dim combo As New GcComboCellController(400, 400, 1, 0)
        combo.ColumnAdd("코드", 50)
        combo.ColumnAdd("한글명칭", 350)
        For Each pStr In skNamesList
            combo.ItemsAdd(New Object() {pStr.code, pStr.kormyung}, Nothing, Nothing)
        Next
        Return combo.gcComboCellType
    End Function


    ''' <summary>
    ''' Removes rows from the highest index down, so each removal leaves the indexes still to be
    ''' removed unchanged. For example, a selection of {2, 5} removes row 5 and then row 2.
    ''' </summary>
    Private Sub 줄지우기_Click(sender As Object, e As EventArgs)
        If Sv.RowCount = 0 Then Exit Sub
        Dim sList = pelnodexModComSpread.modComSpread.GetSelectionRowList(Sv)
        For Each v In sList.OrderByDescending(Of Integer)(Function(x) x)
            KcdRowRemove(v)
        Next
    End Sub

    ''' <summary>
    ''' A row with no Tag makes kcd Nothing. The null-conditional comparison is then not True, so
    ''' the row is only removed. A loaded row with Auto above zero is first recorded in _kcdManager.
    ''' </summary>
    Private Sub KcdRowRemove(Row As Integer)
        Dim kcd = CType(CellX(Sv, Row, "AUTO").Tag, KcdModel)
        If kcd?.Auto > 0 Then
            _kcdManager.AddDelAuto(kcd.Auto)
        End If
        Sv.RemoveRows(Row, 1)
    End Sub

    Private Sub SkRemoveRow(Row As Integer)
        Sv.RemoveRows(Row, 1)
    End Sub


    ''' <summary>
    ''' Leaves 100 blank rows. _kcdManager and its recorded deletions are not touched.
    ''' </summary>
    Public Sub SpreadClear()
        Sv.RowCount = 0
        Sv.RowCount = 100
    End Sub

    ''' <summary>
    ''' Checks one code and writes it into its row. First come the duplicate checks, then the lookup
    ''' with replacement of stopped codes, then the imperfect-code prompt. Any rejection clears or
    ''' removes the row and blanks dto.Code, which the ByRef overloads copy back to the caller.
    ''' </summary>
    Public Sub CBSK(dto As CBSKDto)
        Dim Row As Integer = dto.Row
        Dim hanbang = THanbang
        Dim TbName As String = If(hanbang = True, "hsk", "sk")
        ' Setup72 "Y" turns off the delete-on-duplicate check here, and skLeaveRow skips its pass
        ' as well.
        If UCase(Trim(WSREC.Setup72)) = "Y" Then
            dto.DupChk = False
        End If

        With sprCBSk.Sheets(0)

            ' A negative row means the first row after the data.
            Row = If(Row < 0, .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, Row)
            Dim COL = Function(ColHeaderTag As String) .Columns(ColHeaderTag).Index

            If dto.Code = "" Then
                dto.Code = .Cells(Row, COL("코드")).Value
            ElseIf dto.DupChk = True Or Trim(Ymd) >= "20180101" Then
                ' Compares against every other data row. With DupChk, an equal code removes this
                ' row. Otherwise skDuplicateSeek decides, and a True result clears this row's code
                ' cell.
                For r = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    If Row <> r Then
                        Dim c_1 As String = Replace(Trim(.Cells(r, COL("코드")).Value), ".", "")
                        If dto.DupChk AndAlso (Replace(c_1, ".", "") = Replace(dto.Code, ".", "") Or Replace(c_1, ".", "") = Replace(dto.Code, ".", "")) Then
                            dto.Code = ""
                            .RemoveRows(Row, 1)
                            Row -= 1
                            Exit Sub
                        Else
                            If skDuplicateSeek(c_1, dto.Code, "4") Then
                                .Cells(Row, COL("코드")).Value = Nothing
                                Exit Sub
                            End If
                        End If
                    End If
                Next

            End If
            dto.Code = Replace(dto.Code, ".", "")
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then

                ' Row 0's code gets a separate skDuplicateSeek check. A True result clears this
                ' row's Korean name and ends the check.
                Dim txt_code = UCase(Replace(.Cells(0, COL("코드")).Value, ".", ""))
                If UCase(dto.Code) <> UCase(txt_code) Then
                    If skDuplicateSeek(txt_code, dto.Code, "2") Then
                        .Cells(Row, COL("한글명칭")).Value = Nothing
                        dto.Code = ""
                        Exit Sub
                    End If
                End If
            End If
            ' Puts a dot after the third character. For example, "A012" becomes "A01.2", while
            ' "A01" stays as it is.
            If Len(dto.Code) > 3 Then
                dto.Code = Strings.Left(dto.Code, 3) + "." + Mid(dto.Code, 4)
            End If
            Dim skRec As SkModel

            Dim MS_Print As Boolean = False
            Dim TheMiss As String
            Dim kor As String
            Dim eng As String
            Dim EndY As String

            ' Each replacement code from skChangeSeek is looked up again. Chains of stopped codes
            ' are followed until an active record ends the loop, or a failed lookup or a missing
            ' replacement ends the method.
            Do
                skRec = SkData.GetModel(TbName, "*", $"AND sk_code= '{MySqlHelper.EscapeString(Replace(dto.Code, ".", ""))}' AND sk_ymd <= '{Ymd}' ORDER BY sk_code ASC, sk_ymd DESC")

                If skRec.code = "" Then
                    .Cells(Row, COL("코드")).Value = Nothing
                    .Cells(Row, COL("한글명칭")).Value = Nothing
                    .Cells(Row, COL("영문명칭")).Value = Nothing
                    dto.Code = ""
                    Exit Sub
                End If

                TheMiss = Nothing

                kor = skRec.kormyung
                eng = skRec.engmyung
                EndY = skRec.etc1

                ' sk_etc1 holds the stop date. A blank value, or a date after today, counts as
                ' active.
                If EndY <> "" And EndY <= Ymd Then
                    If MS_Print Then
                        Msg("상병코드:" & dto.Code & "(" & kor & ")" & "는(은) " _
                        & Format(Val(EndY), "0000년 00월 00일") & "부터 사용중지 되었습니다.!!", MessageBoxButtons.OK, 1, "")

                        dto.Code = ""
                        .RemoveRows(Row, 1)
                        Exit Sub
                    End If

                    Dim w_code = skChangeSeek(dto.Code)
                    If Trim(w_code) = "" Then
                        Msg("상병코드:" & dto.Code & "(" & kor & ")" & "는(은) " _
                        & Format(Val(EndY), "0000년 00월 00일") & "부터 사용중지 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                        dto.Code = ""
                        .RemoveRows(Row, 1)

                        Exit Sub
                    Else
                        dto.Code = w_code
                    End If
                Else
                    Exit Do
                End If

            Loop

            ' For an imperfect code the user is asked first. No removes the row. Yes opens the
            ' search in pelnodexSeek.dll, and if the code is blank afterwards the row is removed.
            If skRec.imperfect = "1" Then

                If Msg("상병코드:" & dto.Code & "(" & kor & ")" & "는(은) " & vbCrLf _
                & "불완전코드입니다. 완전코드를 조회하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                    dto.Code = ""
                    .RemoveRows(Row, 1)
                    Exit Sub
                End If
                DllReflection("pelnodexSeek.dll", "clsSeek").SkSearch(WSREC, myCon, If(hanbang, "H", "Y"), dto.Code, "", "완전코드", Me.Ymd)


                If Trim(dto.Code) = "" Then
                    .RemoveRows(Row, 1)
                    Exit Sub
                End If
                dto.Code = Replace(dto.Code, ".", "")
                If Len(dto.Code) > 3 Then
                    dto.Code = Strings.Left(dto.Code, 3) + "." + Mid(dto.Code, 4)
                End If

                ' The second lookup leaves out records already stopped by today, so the code that
                ' was picked is not passed through the replacement loop.
                skRec = SkData.GetModel(TbName, "*",
                                        "AND sk_code= '" & MySqlHelper.EscapeString(Replace(dto.Code, ".", "")) & "' AND sk_ymd <= '" & Ymd & "' " &
                                                   " AND ( sk_etc1 = '' OR sk_etc1 > '" & Ymd & "' ) " &
                                                   "ORDER BY sk_code ASC, sk_ymd DESC ")

                If skRec.code = "" Then
                    .Cells(Row, COL("코드")).ForeColor = Color.Black
                    .Cells(Row, COL("한글명칭")).Value = Nothing
                    dto.Code = ""
                    Exit Sub
                End If

                kor = skRec.kormyung
                eng = skRec.engmyung
            End If
            .Cells(Row, COL("코드")).Value = dto.Code
            .Cells(Row, COL("한글명칭")).Value = kor
            CellX(sprCBSk.Sheets(0), Row, "영문명칭").Value = eng
            ' Column index 1 is passed directly, so 한글명칭 must stay the second column for the name
            ' combo to land on the name cell.
            SkNameComboSet(dto.Code, Me.Ymd, Row, 1)
        End With

    End Sub

    ''' <summary>
    ''' Wraps the arguments in a CBSKDto and copies dto.Code back, so the caller sees a cleared,
    ''' reformatted or replaced code.
    ''' </summary>
    Public Sub CBSK(ByRef Code As String, Row As Integer,
    jSkchk As Boolean, reLoad As Boolean, DupChk As Boolean, skMyung As String, skMyung2 As String, specialCode As String)

        Dim dto As New CBSKDto With {.Code = Code, .Row = Row, .JSkChk = jSkchk, .Reload = reLoad, .DupChk = DupChk, .SkMyung = skMyung, .SkMyung2 = skMyung2, .SpecialCode = specialCode}
        CBSK(dto)
        Code = dto.Code
    End Sub

    ''' <summary>
    ''' Same as the overload above with specialCode set to Nothing, and reLoad, DupChk and the names
    ''' optional.
    ''' </summary>
    Public Sub CBSK(ByRef Code As String, Row As Integer,
    jSkchk As Boolean, Optional reLoad As Boolean = False, Optional DupChk As Boolean = False,
    Optional skMyung As String = "",
    Optional skMyung2 As String = "")
        CBSK(Code, Row, jSkchk, reLoad, DupChk, skMyung, skMyung2, Nothing)
    End Sub


    ''' <summary>
    ''' Late-bound call into pelnodexSeek.dll using the current mode. A blank result means no
    ''' replacement, and CBSK then removes the row.
    ''' </summary>
    Public Function skChangeSeek(skCode As String) As String
        Return DllReflection("pelnodexSeek.dll", "clsSeek").
                       skChangeCodeSeek(skCode, THanbang)
    End Function


    ''' <summary>
    ''' Resets the cell to a plain text type on every close-up, so the combo disappears once a pick
    ''' is made. The Static instance is created once and reused.
    ''' </summary>
    Private Sub sprCBSk_ComboCloseUp(sender As Object, e As EditorNotifyEventArgs) Handles sprCBSk.ComboCloseUp
        If sprCBSk.ActiveSheetIndex <> 0 Then Exit Sub
        With sprCBSk.Sheets(0)
            Dim gcBox As GrapeCity.Win.Spread.InputMan.CellType.GcComboBoxEditingControl = GcComboCellController.GetGcComboBoxEditingControl(e)
            Dim skCode As String = Trim(.Cells(e.Row, .Columns("코드").Index).Value)
            Static basic As New FarPoint.Win.Spread.CellType.TextCellType
            .Cells(e.Row, e.Column).CellType = basic

            If gcBox IsNot Nothing OrElse skCode <> "" Then
                If e.Column = .Columns("한글명칭").Index Then
                    If gcBox IsNot Nothing Then
                        ' A StringBuilder value comes from the name combo and only fills the
                        ' hidden English name. A string value is a code from the search combo and
                        ' is sent through CBSK as a new entry.
                        If TypeOf gcBox.SelectedValue Is StringBuilder Then
                            Dim itemValue As StringBuilder = gcBox.SelectedValue

                            CellX(sprCBSk.Sheets(0), e.Row, "영문명칭").Value = itemValue.ToString
                        Else
                            Dim sk_code As String = gcBox.SelectedValue
                            CBSK(sk_code, e.Row, False, False, False, gcBox.SelectedText, "")
                            gcBox.SelectedValue = sk_code
                        End If

                    End If
                    If KeyEnter_SelectDown Then
                        LastFocus()

                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Returns the Korean name of the newest record dated up to Ymd, and fills the ByRef outputs
    ''' from the same row. With no row it returns "", with Imperfect "0" and Jungji "NOT". A blank
    ''' sk_etc1 is replaced by the fixed value in the code.
    ''' </summary>
    Public Function skMyungSeek(Code As String, Ymd As String, hanbangMode As Boolean, Optional ByRef Mansung As String = "",
    Optional ByRef Imperfect As String = "",
    Optional ByRef Jungji As String = "") As String
        Dim TbName As String
        Dim SAVE_SQL As String

        Dim skRec As New DataTable
        Dim jRow As Integer

        TbName = ""
        TbName = "sk"
        If hanbangMode Then TbName = "hsk"

        SAVE_SQL = ""
        SAVE_SQL = SAVE_SQL & vbLf & "SELECT sk_kormyung, sk_engmyung, sk_mansung, sk_imperfect, sk_etc1"
        SAVE_SQL = SAVE_SQL & vbLf & "FROM " & TbName & " "
        SAVE_SQL = SAVE_SQL & vbLf & "WHERE sk_code = '" & MySqlHelper.EscapeString(Replace(Code, ".", "")) & "' "
        SAVE_SQL = SAVE_SQL & vbLf & "  AND sk_ymd <= '" & MySqlHelper.EscapeString(Ymd) & "' "
        SAVE_SQL = SAVE_SQL & vbLf & "ORDER BY sk_ymd DESC "

        skRec = My_SELECT(myCon, SAVE_SQL, WSREC.DBDir)

        If skRec.Rows.Count = 0 Then
            skMyungSeek = ""
            Mansung = ""
            Imperfect = "0"
            Jungji = "NOT"
        Else
            jRow = 0
            skMyungSeek = Trim(skRec.Rows(jRow).Item("sk_kormyung") & "")
            Mansung = Trim(skRec.Rows(jRow).Item("sk_mansung") & "")
            Imperfect = Trim(skRec.Rows(jRow).Item("sk_imperfect") & "")
            Jungji = Trim(skRec.Rows(jRow).Item("sk_etc1") & "")
            If Trim(Jungji) = "" Then Jungji = "99991231"
        End If
        skRec = Nothing
    End Function

    ''' <summary>
    ''' Acts only when the row changes. Moving between cells of the same row does not trigger the
    ''' duplicate pass.
    ''' </summary>
    Private Sub sprCBSk_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles sprCBSk.LeaveCell
        If Not e.Row = e.NewRow Then
            LeaveRow(e.Row)
        End If

    End Sub

    ''' <summary>
    ''' Defaults to the active row and ignores a blank code.
    ''' </summary>
    Private Sub LeaveRow(Optional row As Integer = -1)
        If sprCBSk.ActiveSheetIndex <> 0 Then Exit Sub
        With sprCBSk.Sheets(0)
            If row = -1 Then row = .ActiveRowIndex
            If row = -1 Then Exit Sub
            Dim code = UCase(Trim(.Cells(row, .Columns("코드").Index).Value))
            If code <> "" Then
                skLeaveRow(code, row)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Finds the first other row whose code matches once dots are removed, and removes whichever of
    ''' the two rows sits lower in the grid. For example, with the code in rows 2 and 6, leaving
    ''' either row removes row 6.
    ''' </summary>
    Private Sub skLeaveRow(Code As String, Row As Integer)
        Dim Tcode As String = Replace(Code, ".", "")
        If Trim(Tcode) = "" Then Exit Sub

        If UCase(Trim(WSREC.Setup72)) = "Y" Then Exit Sub
        With sprCBSk.Sheets(0)
            Dim TRow As Integer
            Dim found As Boolean = False

            For r = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim dupcheck = Replace(CellX(Sv, r, "코드").Value, ".", "")
                If String.IsNullOrWhiteSpace(dupcheck) Then Continue For
                If Row = r Then Continue For


                Dim activeCode = Replace(CellX(Sv, Sv.ActiveRowIndex, "코드").Value, ".", "")

                Dim chk = Tcode = dupcheck
                If chk Then


                    If chk Then found = True
                    If found Then
                        TRow = r
                        Exit For
                    End If
                End If
            Next
            Dim DelRow As Integer
            If found Then
                Code = ""
                DelRow = If(Row > TRow, Row, TRow)
                .RemoveRows(DelRow, 1)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Passes the current rows' models to frmSangByeongSearch. Its callback first records each
    ''' deleted Auto number, then reloads the grid, clearing it, with the returned list.
    ''' </summary>
    Private Sub lbGubun_MouseClick(sender As Object, e As MouseEventArgs) Handles lbGubun.MouseClick

        Dim kcds As List(Of KcdModel) = GetKcdSvList.Select(Function(x) x.Kcd).ToList
        Dim frm As New frmSangByeongSearch
        frm.Initialize(_currentUser, THanbang, kcds,
            Sub(ekcds As List(Of KcdModel), delAutos As IEnumerable(Of Integer))
                For Each delAuto In delAutos
                    _kcdManager.AddDelAuto(delAuto)
                Next
                SendKcdData(ekcds)
            End Sub, _code)
        Return

    End Sub

    ''' <summary>
    ''' Scans from the last data row down to row 1, so row 0 is never compared. A match returns
    ''' True. Otherwise the function falls through and returns the default False.
    ''' </summary>
    Private Function ChkDup(code As String, cnt As Integer) As Boolean
        With Sv
            For r = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) To 1 Step -1
                Dim ckCode As String = Trim(Replace(CellX(Sv, r, "코드").Value, ".", ""))
                code = Trim(Replace(code, ".", ""))
                If ckCode = code Then
                    Return True
                End If
            Next
        End With

    End Function

    Sub SendKcdData(kcds As List(Of KcdModel))
        ' A null list leaves the grid as it is. An empty list clears it.
        If kcds Is Nothing Then Return
        With Me
            ' clear is True, so rows left from the previous list do not remain below the new ones.
            ListLoadByKcds(kcds, True)
        End With
    End Sub



    ''' <summary>
    ''' Moves the selected row up one place, or down one place in the handler below.
    ''' </summary>
    Private Sub btn위로이동_Click(sender As Object, e As EventArgs) Handles btn위로이동.Click
        modComSpread.SpreadRow_UPandDown(Sv, True)
    End Sub
    Private Sub btn아래로이동_Click(sender As Object, e As EventArgs) Handles btn아래로이동.Click
        modComSpread.SpreadRow_UPandDown(Sv, False)
    End Sub

    ''' <summary>
    ''' Darkens the label while the mouse is over it, and the MouseLeave handler restores the
    ''' lighter shade.
    ''' </summary>
    Private Sub lbGubun_MouseEnter(sender As Object, e As EventArgs) Handles lbGubun.MouseEnter
        sender.BackColor = ColorTranslator.FromOle(RGB(255, 192, 192))
    End Sub
    Private Sub lbGubun_MouseLeave(sender As Object, e As EventArgs) Handles lbGubun.MouseLeave
        sender.BackColor = ColorTranslator.FromOle(RGB(255, 225, 225))
    End Sub

    Private Sub 줄지우기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 줄지우기ToolStripMenuItem.Click
        줄지우기_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Goes from the last data row up to row 0 through KcdRowRemove, so every loaded row is
    ''' recorded for deletion before it is removed.
    ''' </summary>
    Private Sub 전체지우기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체지우기ToolStripMenuItem.Click
        For i = Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) To 0 Step -1
            KcdRowRemove(i)
        Next
    End Sub
End Class
