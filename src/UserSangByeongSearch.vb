' A search control that queries a code table for entries with Korean and English names and lists
' them in a Spread sheet. ListLoad builds the SQL from the combo's search mode and the text box.
' For each code it keeps only the newest row dated on or before today, and it fetches 300 rows per
' page. Scrolling to the last row loads the next page. The sheet's Tag holds the last page index,
' shared by ListLoad and TopChange. Double-clicking a row raises CellDoubleClick with the SkModel
' stored in that row's first cell.
Imports pelnodexModCommon

Public Class UserSangByeongSearch
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드가 추가됩니다.
        sprCBSk.Sheets(0).RowCount = 0
        ' These three texts must match the Select Case labels in ListLoad and
        ' cmb상병조회_SelectedIndexChanged exactly, or searches add no filter.
        cmb상병조회.Items.AddRange({"코드", "한글명칭", "영문명칭"})
        cmb상병조회.Text = "한글명칭"
        txt상병조회.Text = ""
    End Sub


    Public Event CellDoubleClick(sk As pelnodexModCommon.SkModel)
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprCBSk.ActiveSheet
        End Get
    End Property
    ''' <summary>
    ''' A fixed-width yyyyMMdd string, so comparing it as text against sk_ymd orders dates
    ''' correctly.
    ''' </summary>
    Private ReadOnly Property Ymd As String
        Get
            Return modCommon.sFormat(Now, "yyyyMMdd")
        End Get
    End Property
    ''' <summary>
    ''' LoopIndex 0 starts a new search and clears the sheet; higher values append one more page to
    ''' the existing rows.
    ''' </summary>
    Public Sub ListLoad(Optional LoopIndex As Integer = 0)
        If LoopIndex = 0 Then Sv.RowCount = 0
        Dim searchText = Trim(txt상병조회.Text)
        Dim 한방여부 = If(THanbang, "hsk", "sk") '//조건추가 2018-08-01
        Dim selectSql = " SELECT a.sk_code, a.sk_kormyung, a.sk_engmyung FROM " & 한방여부 & " a "
        ' The subquery finds each code's latest sk_ymd not after today, and the join keeps only
        ' that row per code.
        selectSql = selectSql & " INNER JOIN (SELECT sk_code, MAX(sk_ymd) maxymd, sk_imperfect FROM " & 한방여부 & " WHERE sk_ymd <= '" & Ymd & "' GROUP BY sk_code) b"
        selectSql = selectSql & " ON a.sk_code = b.sk_code AND a.sk_ymd = b.maxymd  AND b.sk_imperfect <> 1"
        selectSql = selectSql & " WHERE 1=1 AND ( sk_etc1 = '' OR sk_etc1 > '20231114' ) AND a.sk_imperfect = b.sk_imperfect  "
        If searchText <> "" Then
            Select Case cmb상병조회.Text
                Case "코드"
                    ' Dots are stripped, so typing "A00.1" searches "A001", the same dot-free form
                    ' shown in the grid.
                    selectSql = selectSql & " AND a.sk_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Replace(searchText, ".", "")) & "' "
                Case "한글명칭", "영문명칭"
                    Dim textApply = If(cmb상병조회.Text = "영문명칭", "sk_engmyung", "sk_kormyung")
                    ' Every space-separated word must appear. For example, "급성 위염" yields two LIKE
                    ' clauses joined by AND, and empty pieces from doubled spaces are skipped.
                    Dim 검색어() = Split(searchText, " ")
                    Dim 검색split As New List(Of String)
                    For i = 0 To UBound(검색어)
                        If Trim(검색어(i)) <> "" Then
                            검색split.Add(" a.{textApply} LIKE '%{검색어(i)}%' ".Replace("{textApply}", textApply).Replace("{검색어(i)}", MySql.Data.MySqlClient.MySqlHelper.EscapeString(검색어(i))))
                        End If
                    Next
                    selectSql = selectSql & " AND (" & Join(검색split.ToArray(), " AND ") & ") "
            End Select
        End If
        ' The page offset is LoopIndex times 300, so LoopIndex 2 gives LIMIT 600,300.
        selectSql = selectSql & " LIMIT " & (LoopIndex * 300) & ",300"
        Dim dt = modCommon.My_SELECT(modCommon.myCon, selectSql, modCommon.WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            With sprCBSk.Sheets(0)
                ' This starts one before the first new row, because row is incremented before each
                ' write.
                Dim row = .RowCount - 1
                .RowCount += dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    Dim sk As New pelnodexModCommon.SkModel
                    sk.code = Trim(Replace(dr("sk_code"), ".", ""))
                    If sk.code = "" Then Continue For
                    sk.kormyung = Trim(dr("sk_kormyung") & "")
                    sk.engmyung = Trim(dr("sk_engmyung") & "")
                    row += 1
                    ' The spr상병조회_CellDoubleClick handler reads the model back from this Tag.
                    .Cells(row, 0).Tag = sk
                    .Cells(row, .Columns("코드").Index).Value = sk.code
                    .Cells(row, .Columns("한글명칭").Index).Value = sk.kormyung
                    .Cells(row, .Columns("영문명칭").Index).Value = sk.engmyung
                Next
            End With
        End If
        dt.Dispose()
        ' This is recorded even when no rows came back, so TopChange asks for the page after this
        ' one.
        sprCBSk.Sheets(0).Tag = LoopIndex
    End Sub

    Private Sub txt상병조회_KeyDown(sender As Object, e As KeyEventArgs) Handles txt상병조회.KeyDown
        If e.KeyCode = Keys.Enter Then
            ListLoad()
        End If
    End Sub
    Private Sub txt상병조회_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt상병조회.ButtonCustomClick
        ListLoad()
    End Sub
    Private Sub spr상병조회_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCBSk.CellDoubleClick
        With sprCBSk.Sheets(0)
            ' Header clicks and an empty sheet are ignored, and the type check skips rows that
            ' have no model.
            If e.ColumnHeader Or .RowCount = 0 Then Return
            If TypeOf .Cells(e.Row, 0).Tag Is pelnodexModCommon.SkModel Then
                RaiseEvent CellDoubleClick(.Cells(e.Row, 0).Tag)
            End If
        End With
    End Sub

    Private Sub cmb상병조회_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb상병조회.SelectedIndexChanged
        Select Case cmb상병조회.Text
            Case "한글명칭"
                ' Korean input suits name searches; code and English searches use alphabetic
                ' input.
                txt상병조회.ImeMode = ImeMode.Hangul
            Case Else
                txt상병조회.ImeMode = ImeMode.Alpha
        End Select
    End Sub


    Private Sub sprCBSk_TopChange(sender As Object, e As FarPoint.Win.Spread.TopChangeEventArgs) Handles sprCBSk.TopChange
        Dim endView = sprCBSk.GetViewportBottomRow(0)
        With Sv
            ' The bottom visible row reaching the last row means the user has scrolled to the end, so
            ' the next page is loaded.
            If endView > 0 AndAlso endView = .RowCount - 1 Then '빈스프레드 방지
                ' Val turns the stored page index back into a number.
                ListLoad(Val(.Tag) + 1)
            End If

        End With
    End Sub

    ''' <summary>
    ''' When True, ListLoad queries the hsk table instead of sk.
    ''' </summary>
    Private _THanbang As Boolean
    <System.ComponentModel.DefaultValue(False)>
    Public Property THanbang As Boolean
        Get
            Return _THanbang
        End Get
        Set(value As Boolean)
            _THanbang = value
        End Set
    End Property
End Class
