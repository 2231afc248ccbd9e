' Lets the user build a list of KCD diagnosis codes in a spread grid and returns it through a
' callback. Initialize stores the user, the hanbang flag, the callback and the code, fills the
' grid from the given list, and then shows the form modally. Double-clicking an entry in the
' embedded search control sends its code through the CBSK overloads, which check it against the
' hsk or sk source before adding a row. Removed rows that came from the initial list record their
' Auto id in _delAutos. On send, GetListData gathers the grid rows into _skList, and the callback
' receives both lists before the form closes.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup
Imports FarPoint.Win.Spread

Public Class frmSangByeongSearch
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

    Friend _cUsrR As clsVarSetup.userRecord
    ''' <summary>
    ''' This is rebuilt from the clock on every read. yyyyMMdd strings compare in date order, so
    ''' plain string comparisons against it work as date checks.
    ''' </summary>
    Private ReadOnly Property Ymd As String
        Get
            Return sFormat(Now, "yyyyMMdd")
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As SheetView
        Get
            Return sprCBSk.ActiveSheet
        End Get
    End Property

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' The list loads once here in the default mode. Initialize loads it again after setting
        ' THanbang.
        UserSangByeongSearch1.ListLoad(0)

    End Sub

    ''' <summary>
    ''' GetListData appends to this list. It is the first argument handed to the callback.
    ''' </summary>
    Private _skList As New List(Of KcdModel)
    Private _callback As Action(Of List(Of KcdModel), IEnumerable(Of Integer))
    Private _code As String
    ''' <summary>
    ''' Holds the Auto ids of removed rows whose KcdModel came from the initial list with Auto &gt;
    ''' 0. It is the second argument handed to the callback.
    ''' </summary>
    Private _delAutos As New List(Of Integer)

    Private _hanbang As Boolean

    ''' <summary>
    ''' The fields must be set before ShowDialog, because ShowDialog blocks until the form closes
    ''' and every handler reads them.
    ''' </summary>
    Public Sub Initialize(cUsrR As clsVarSetup.userRecord, hanbang As Boolean, kcdList As List(Of KcdModel), callback As Action(Of List(Of KcdModel), IEnumerable(Of Integer)), code As String)
        _cUsrR = cUsrR
        _hanbang = hanbang
        ' THanbang is set first so that the reload runs in hanbang mode.
        UserSangByeongSearch1.THanbang = hanbang : If hanbang Then UserSangByeongSearch1.ListLoad(0)
        _callback = callback
        _code = Trim(code)
        txtCode.Text = Trim(code)
        SearchCodeList(kcdList)
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' A new code is appended at index RowCount. Codes already in the grid are ignored silently.
    ''' </summary>
    Private Sub UserSangByeongSearch1_CellDoubleClick(sk As pelnodexModCommon.SkModel) Handles UserSangByeongSearch1.CellDoubleClick
        Dim nRow As Integer = ActiveSheet.RowCount
        For lngCount = 0 To ActiveSheet.RowCount - 1
            ' Grid codes are compared with their dots removed, so "A09.0" matches a search code
            ' "A090".
            If Trim(Replace(CellX(ActiveSheet, lngCount, "코드").Value, ".", "")) = sk.code Then Exit Sub
        Next
        CBSK(sk.code, nRow, False, True, False, "", "")
    End Sub

    ''' <summary>
    ''' Rows loaded by SearchCodeList reuse the KcdModel in their Tag, which keeps its Auto. Rows
    ''' added by CBSK have no Tag and get a new model. The code keeps its dotted form.
    ''' </summary>
    Sub GetListData()
        For i = 0 To ActiveSheet.RowCount - 1
            Dim sk = DirectCast(CellX(ActiveSheet, i, "코드").Tag, KcdModel)
            If sk Is Nothing Then sk = New KcdModel

            sk.SkCode = CellX(ActiveSheet, i, "코드").Value
            sk.Kormyung = CellX(ActiveSheet, i, "한글명칭").Value
            sk.Engmyung = CellX(ActiveSheet, i, "영문명칭").Value
            _skList.Add(sk)
        Next
    End Sub

    Private Sub sprCBSk_KeyDown(sender As Object, e As KeyEventArgs) Handles sprCBSk.KeyDown
        Select Case e.KeyCode

            Case Keys.Delete

                ' This guards against removing a row from an empty grid.
                If ActiveSheet.RowCount = 0 Then Exit Sub
                Dim sk = DirectCast(CellX(ActiveSheet, ActiveSheet.ActiveRowIndex, "코드").Tag, KcdModel)
                If sk?.Auto > 0 Then _delAutos.Add(sk.Auto)
                ActiveSheet.RemoveRows(ActiveSheet.ActiveRowIndex, 1)
        End Select
    End Sub

    Private Sub frmSangByeongSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window title shows the user ID, so _cUsrR must be set before the form loads.
        Me.Text = $"상병조회({_cUsrR.ID})"
    End Sub

    ''' <summary>
    ''' kcd code 조회
    ''' </summary>
    Public Sub CBSK(ByRef Code As String, ByVal Row As Integer _
                    , ByVal jSkchk As Boolean _
                    , ByVal reLoad As Boolean _
                    , ByVal DupChk As Boolean _
                    , ByVal skMyung As String, ByVal skMyung2 As String _
                    , ByVal specialCode As String)

        ' Packs the arguments into a CBSKDto and copies the final code back through the ByRef
        ' parameter. A rejected code comes back as "".
        Dim dto As New CBSKDto
        dto.Code = Code
        dto.Row = Row
        dto.JSkChk = jSkchk
        dto.Reload = reLoad
        dto.DupChk = DupChk
        dto.SkMyung = skMyung
        dto.SkMyung2 = skMyung2
        dto.SpecialCode = specialCode

        Call CBSK(dto)

        Code = dto.Code
    End Sub

    ''' <summary>
    ''' kcd code 조회
    ''' </summary>

    Public Sub CBSK(ByRef Code As String, ByVal Row As Integer _
                    , ByVal jSkchk As Boolean, Optional ByVal reLoad As Boolean = False _
                    , Optional ByVal DupChk As Boolean = False _
                    , Optional ByVal skMyung As String = "", Optional ByVal skMyung2 As String = "")
        ' Passes Nothing as the special code.
        CBSK(Code, Row, jSkchk, reLoad, DupChk, skMyung, skMyung2, Nothing)
    End Sub

    ''' <summary>
    ''' kcd code 조회
    ''' </summary>

    Public Sub CBSK(dto As CBSKDto)
        ' Row is a local copy, so changes to it do not reach dto.
        Dim Row = dto.Row

        Dim rsTmp As SkModel
        Dim skuseYmd As String
        Dim SkMyung As String
        Dim SkMyung2 As String

        Dim h = _hanbang
        Dim skord = If(h, "hsk", "sk")

        ' When setup 72 is "Y", the exact-match duplicate test below is turned off.
        If UCase(Trim(WSREC.Setup72)) = "Y" Then dto.DupChk = False : 'kcd가 이어지면

        Dim sheet As SheetView = ActiveSheet

        ' A negative row means the row after the last row holding data.
        If Row < 0 Then
            Row = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End If

        Dim GetCol = Function(ColHeaderTag As String) sheet.Columns(ColHeaderTag).Index

        With sheet

            ' With no code given, the code is taken from the grid cell at Row.
            If (dto.Code = "") Then   '상병코드가 없으면 그리드 조회
                dto.Code = .Cells(Row, GetCol("코드")).Value
            ElseIf dto.DupChk Or Trim(Ymd) >= "20180101" Then '입력시 중복방지체크가 체크되어 있거나 2018년 1월 1일 이후라면
                '중복체크
                For kRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data) 'tem스프레드가 전체
                    ' The target row is skipped so that a code is not compared with itself.
                    If Row <> kRow Then
                        Dim kRowCode As String = Replace(Trim(.Cells(kRow, GetCol("코드")).Value), ".", "")
                        If dto.DupChk Then
                            ' An exact match with the dots ignored rejects the code by clearing
                            ' dto.Code.
                            If Replace(kRowCode, ".", "") = Replace(dto.Code, ".", "") _
                                Or Replace(kRowCode, ".", "") = Replace(dto.Code, ".", "") Then

                                dto.Code = ""
                                Row = Row - 1
                                Exit Sub
                            End If
                        End If
                        ' Mode "4" compares the code with each other row's code. On a hit the
                        ' target cell is emptied and the method returns, leaving dto.Code as it
                        ' was.
                        If clsSk.skDuplicateSeek(kRowCode, dto.Code, "4") Then

                            .Cells(Row, GetCol("코드")).Value = Nothing
                            Exit Sub
                        End If
                    End If
                Next
            End If

            ' Dots are removed so the code can be compared and reformatted.
            dto.Code = Replace(dto.Code, ".", "")

            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then
                ' Row 0's code is checked against the new one in mode "2" only when the two
                ' differ. A hit rejects the new code.
                Dim cbRow0Code As String = UCase(Replace(.Cells(0, GetCol("코드")).Value, ".", ""))
                If UCase(dto.Code) <> UCase(cbRow0Code) Then   'tem이 이전값과 달라면
                    If clsSk.skDuplicateSeek(cbRow0Code, dto.Code, "2") Then  'tem중복 체크
                        dto.Code = ""
                        Exit Sub
                    End If
                End If
            End If

            ' A dot is put back after the third character, so "A090" becomes "A09.0". Codes of
            ' three characters or fewer are left alone.
            If Len(dto.Code) > 3 Then dto.Code = Strings.Left(dto.Code, 3) & "." & Mid(dto.Code, 4)

            Dim SkAgain = False
            Dim varFound = False

            ' Each pass fetches the newest record dated on or before today. A record with a stop
            ' date that has passed leads to a lookup of a replacement code and another pass. If
            ' there is no replacement, the loop ends with varFound False.
            While True
                ' Dots are stripped, and backslashes and single quotes are escaped, so the code
                ' can sit inside the quoted SQL literal.
                Dim wheres = $"AND sk_code= '{ Replace(Replace(Replace(dto.Code, ".", ""), "\", "\\"), "'", "''") }' AND sk_ymd <= '{ Ymd }' ORDER BY sk_code ASC, sk_ymd DESC"
                rsTmp = SkData.GetModel(skord, "*", wheres)

                ' Without a matching record the code is rejected.
                If rsTmp.code = "" Then
                    dto.Code = ""
                    Exit Sub

                Else
                    SkMyung2 = Nothing
                    SkMyung = rsTmp.kormyung
                    SkMyung2 = rsTmp.engmyung
                    skuseYmd = rsTmp.etc1
                    ' etc1 holds the stop date. A non-empty value on or before today marks the
                    ' code as discontinued.
                    If skuseYmd <> "" And skuseYmd <= Ymd Then

                        If SkAgain = True Then Exit While

                        ' The replacement becomes dto.Code, and the next pass queries it.
                        Dim changeToSkCode = skChangeSeek(dto.Code)
                        If Trim(changeToSkCode) = "" Then
                            Exit While
                        Else
                            dto.Code = changeToSkCode
                        End If
                    Else
                        varFound = True
                        Exit While

                    End If
                End If
            End While

            ' The stop date is shown through Val and the format pattern, so "20210101" is
            ' displayed as "2021년 01월 01일".
            If Not varFound Then
                Call Msg("상병코드:" & dto.Code & "(" & SkMyung & ")는(은) " & Format(Val(skuseYmd), "0000년 00월 00일") & "부터 사용중지 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                dto.Code = ""
                Exit Sub
            End If
        End With

        ' An imperfect code either opens the complete-code search or is rejected if the user
        ' answers No.
        If rsTmp.imperfect = "1" Then
            If Msg("상병코드:" & dto.Code & "(" & SkMyung & ")는(은) " & vbNewLine _
                & "불완전코드입니다. 완전코드를 조회하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then

                dto.Code = ""
                Exit Sub
            Else
                DllReflection("pelnodexSeek.dll", "clsSeek").SkSearch(WSREC, myCon, If(h, "H", "Y"), dto.Code, "", "완전코드", Ymd)
                ' The code is normalized again exactly as above before the second query.
                dto.Code = Replace(dto.Code, ".", "")
                If Len(dto.Code) > 3 Then dto.Code = Strings.Left(dto.Code, 3) & "." & Mid(dto.Code, 4)

                ' This query filters out discontinued codes in SQL instead of going through the
                ' replacement loop.
                rsTmp = SkData.GetModel(skord, "*", "AND sk_code= '" & Replace(Replace(Replace(dto.Code, ".", ""), "\", "\\"), "'", "''") & "' AND sk_ymd <= '" & Ymd & "' " _
                                        & " AND ( sk_etc1 = '' OR sk_etc1 > '" & Ymd & "' ) ORDER BY sk_code ASC, sk_ymd DESC ")


                If rsTmp.code = "" Then
                    dto.Code = ""
                    Exit Sub
                End If
                SkMyung = rsTmp.kormyung
                SkMyung2 = rsTmp.engmyung
            End If
        End If

        ' The row count grows by one and the new code is written at Row. This matches the append
        ' only when Row equals the old RowCount, as it does for a double-click.
        If Not String.IsNullOrEmpty(dto.Code) Then
            With sheet
                ActiveSheet.RowCount += 1
                .Cells(Row, GetCol("코드")).Value = dto.Code

                .Cells(Row, GetCol("한글명칭")).Value = SkMyung
                CellX(sheet, Row, "영문명칭").Value = SkMyung2
                ActiveSheet.SetActiveCell(Row, 0)
                ' Scrolls the grid so the new row is visible.
                sprCBSk.SetViewportTopRow(0, Row)

            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns the replacement code from the external seek class, or a blank when there is none.
    ''' </summary>
    Function skChangeSeek(skCode As String) As String
        Return DllReflection("pelnodexSeek.dll", "clsSeek").skChangeCodeSeek(skCode, _hanbang)
    End Function

    ''' <summary>
    ''' Moves the active row up. The button below moves it down.
    ''' </summary>
    Private Sub btn위로이동_Click(sender As Object, e As EventArgs) Handles btn위로이동.Click
        SpreadRow_UPandDown(ActiveSheet, True)
    End Sub

    Private Sub btn아래로이동_Click(sender As Object, e As EventArgs) Handles btn아래로이동.Click
        SpreadRow_UPandDown(ActiveSheet, False)
    End Sub

    Private Sub cmdSend_Click(sender As Object, e As EventArgs) Handles cmdSend.Click

        ' The rows are collected before the empty check so that a grid with rows still counts as
        ' content.
        GetListData()

        ' With an empty grid and no deleted rows the callback is not called and the dialog stays
        ' open.
        If _skList.Count = 0 AndAlso _delAutos.Count = 0 Then Exit Sub

        ' The callback runs before the form closes, so it sees the final lists while the dialog is
        ' still open.
        _callback(_skList, _delAutos)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Clearing the grid here does not add Auto ids to _delAutos.
        txtCode.Text = ""
        ActiveSheet.RowCount = 0
        UserSangByeongSearch1.ListLoad(0)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
        ' Records deletions the same way as the Delete key.
        Dim sk = DirectCast(CellX(ActiveSheet, ActiveSheet.ActiveRowIndex, "코드").Tag, KcdModel)
        If sk?.Auto > 0 Then _delAutos.Add(sk.Auto)
        ActiveSheet.RemoveRows(ActiveSheet.ActiveRowIndex, 1)
    End Sub

    Private Sub sprCBSk_CellClick(sender As Object, e As CellClickEventArgs) Handles sprCBSk.CellClick
        ' A right-click on a cell opens the context menu. A right-click on a column header opens
        ' the column search for that header's text.
        If e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader = False Then
            cmsCbsk.Show(MousePosition)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader = True Then
            SprSearchShow(sprCBSk, sprCBSk.ActiveSheetIndex, e.Column, sprCBSk.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        End If
    End Sub

    Private Sub SearchCodeList(kcdList As List(Of KcdModel))
        ActiveSheet.RowCount = 0
        Dim idx As Integer = -1
        For Each kcd In kcdList
            idx += 1
            ActiveSheet.RowCount += 1
            ' The Tag keeps the original model so that GetListData can send it back with its Auto
            ' id.
            CellX(ActiveSheet, idx, "코드").Tag = kcd
            CellX(ActiveSheet, idx, "코드").Value = kcd.FormatedSkCode
            CellX(ActiveSheet, idx, "한글명칭").Value = kcd.Kormyung
            CellX(ActiveSheet, idx, "영문명칭").Value = kcd.Engmyung
        Next
    End Sub

    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave
        Dim txt = DirectCast(sender, DevExpress.XtraEditors.TextEdit)
        ' Reformats the typed text with NumFormat when the field loses focus.
        txt.Text = pelnodexModCommon.modCommon.NumFormat(txt.Text)
    End Sub

    Private Sub txtCode_Click(sender As Object, e As EventArgs) Handles txtCode.Click
        ' Selects all the text on click so that new input replaces it.
        txtCode.SelectAll()
    End Sub

End Class
