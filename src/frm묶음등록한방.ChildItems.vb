' Maintains a grid of bundled fee codes tied to the code typed in txtCode, together with a lookup
' sheet that codes are picked from. The add handler reads the code from the lookup sheet's active
' row and passes it to Ysresult1. Ysresult1 runs the duplicate prompt in CodeChk, then fills the
' next empty grid row from the hjk and hys tables, with a price based on the date in DateInput.
' Right-click handlers attach or clear context menus, and the two delete handlers route to
' sprJk_CodeDel. A shared DialogKey handler gives both grids Insert, Delete and Enter-driven
' editing, and Enter or adding a code does nothing until txtCode is filled.
Imports pelnodexControls
Imports pelnodexCalculateStructure
Imports pelnodexModels.DataAccess.Kee_hjyb
Imports pelnodexModels.DataAccess.Kee_hysjengkum
Imports pelnodexModels.DataAccess.Kee_inshju
Imports pelnodexModels.DataAccess.Kee_hys
Imports pelnodexModels.DataAccess.Kee_hyul
Imports pelnodexModels.DataAccess.Kee_htgum
Imports pelnodexModels.DataAccess.Kee_hmgum
Imports pelnodexModels.DataAccess.Kee_hmgumdetail
Imports pelnodexModels.DataAccess.Kee_hsjins
Imports pelnodexModels.DataAccess.Kee_hsjdrx
Imports pelnodexModels.DataAccess.Kee_hmmicode
Imports pelnodexModels.DataAccess.Kee_hjjabang
Imports pelnodexModels.DataAccess.Kee_hamx01
Imports pelnodexModels.DataAccess.Kee_huyphesk
Imports pelnodexModels.DataAccess.Kee_hbudig
Imports pelnodexModels.DataAccess.Kee_pagene
Imports pelnodexModels.DataAccess.Kee_hallergy
Imports pelnodexModels.DataAccess.Kee_hruno
Imports pelnodexModels.DataAccess.Kee_hruyg
Imports pelnodexModels.DataAccess.Kee_hruyb
Imports pelnodexModels.DataAccess.Kee_hruys
Imports pelnodexModels.DataAccess.Kee_hayak
Imports DevComponents.Editors
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.OrderLink
Imports pelnodexModCommon.DataModLink
Imports FarPoint.Excel
Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOrderLink

    Friend WithEvents txtCode As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Compares column Col of every row up to the last row with data against YsCode, ignoring case,
    ''' and skips row i so the row being entered cannot match itself. Only the first match prompts.
    ''' OK returns True, Cancel returns False, and no match returns True. Example: row 3 holds "ab",
    ''' YsCode is "AB" and i is 5, so the prompt appears.
    ''' </summary>
    Private Function CodeChk(sprJkCommon As FarPoint.Win.Spread.FpSpread,
                                     YsCode As String, i As Integer, Optional Col As Integer = 0) As Boolean
        Dim j As Integer
        Dim lastRow As Integer
        Dim flag As Boolean

        flag = True

        lastRow = sprJkCommon.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        For j = 0 To lastRow
            If UCase(sprJkCommon.ActiveSheet.Cells(j, Col).Text) = UCase(YsCode) And j <> i Then
                If Msg(YsCode & "는 이미 등록된 약수가코드 입니다." & "등록하시겠습니까?", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                    flag = True
                    Exit For
                Else
                    flag = False
                    Exit For
                End If
            End If
        Next
        Return flag
    End Function

    ''' <summary>
    ''' SetActiveCell_Rclick runs first, then the menu is attached only for a right click off the
    ''' column header; every other click detaches it.
    ''' </summary>
    Private Sub sprJk1_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles Jk1Spread.CellClick
        SetActiveCell_Rclick(sender, e)

        If e.Button = MouseButtons.Right AndAlso e.ColumnHeader = False Then
            ContextMenuBar1.SetContextMenuEx(Jk1Spread, cmdsprJk1Contextmenu)
        Else
            ContextMenuBar1.SetContextMenuEx(Jk1Spread, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Both delete items share sprJk_CodeDel on Jk1Spread and differ only in the handler delegate
    ''' passed.
    ''' </summary>
    Private Sub 소아약수가삭제_Click(sender As Object, e As EventArgs) Handles 소아약수가삭제.Click
        sprJk_CodeDel(Jk1Spread, AddressOf 약수가코드삭제)
    End Sub

    Private Sub 소아약수가모두삭제_Click(sender As Object, e As EventArgs) Handles 소아약수가모두삭제.Click
        sprJk_CodeDel(Jk1Spread, AddressOf 약수가코드모두삭제)
    End Sub

    ''' <summary>
    ''' A right click on a column header shows no menu and sets cmbYmyung to the entry for that
    ''' column: 0 gives "02 코드", 1 gives "03 전산코드", 2 gives "01 명칭". A right click on a cell
    ''' attaches the menu.
    ''' </summary>
    Private Sub sprYr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles YearSheet.CellClick
        SetActiveCell_Rclick(sender, e)

        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader Then
                ContextMenuBar1.SetContextMenuEx(YearSheet, Nothing)
                Select Case e.Column
                    Case 0
                        cmbYmyung.Text = "02 코드"
                    Case 1
                        cmbYmyung.Text = "03 전산코드"
                    Case 2
                        cmbYmyung.Text = "01 명칭"
                End Select
            Else
                ContextMenuBar1.SetContextMenuEx(YearSheet, cmdSprYrContextmenu)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses to run until txtCode has a value. A blank code in the lookup sheet's active row does
    ''' nothing, otherwise the code is appended and the cursor is put on the first empty row of
    ''' Jk1Spread.
    ''' </summary>
    Private Sub 소아약수가추가_Click(sender As Object, e As EventArgs) Handles 소아약수가추가.Click
        Dim YsCode As String
        If txtCode.Text = "" Then
            Msg("묶음코드를 입력하세요.!!!")
            txtCode.Focus()
            Exit Sub
        End If
        With YearSheet.ActiveSheet
            YsCode = .Cells(.ActiveRowIndex, 0).Value
        End With

        If Trim(YsCode) <> "" Then
            Ysresult1(YsCode)
            With Jk1Spread.ActiveSheet
                .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
            End With
            Jk1Spread.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Appends YsCode as a new row just below the last data row of Jk1Spread. An empty code only
    ''' moves the cursor to that row.
    ''' </summary>
    Private Sub Ysresult1(YsCode As String)

        Dim ds As DataTable, Tempds As DataTable                  '//한방약수가 
        Dim sql As String
        Dim SqlCode As String
        Dim LastRow As Integer
        Dim Yakgu As String = ""
        Dim NotJumsu As String = ""
        Dim T_Jabang As String                        '//자빵구분
        Dim t_ymd As String
        Dim BYdanga As Single

        With Jk1Spread.ActiveSheet

            If YsCode = "" Then
                .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
                Jk1Spread.Focus()
                Exit Sub
            End If

            ' Example: data in rows 0 to 4 gives LastRow 5, an empty row, so passing it to CodeChk
            ' skips nothing real.
            LastRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            If CodeChk(Jk1Spread, YsCode, LastRow) Then
                t_ymd = Format(DateInput.Value, "yyyyMMdd")
                BYdanga = baseDangaSeek(t_ymd, True)
                ' A target row that already holds anything other than "" or "." is left untouched,
                ' and the cursor is not moved.
                If .Cells(LastRow, 0).Value = "" Or .Cells(LastRow, 0).Value = "." Then
                    .Cells(LastRow, 0).Value = Trim(YsCode)
                    ' Doubles backslashes and single quotes so the code fits inside the quoted SQL
                    ' literals below; SqlCode is reused by all three queries.
                    SqlCode = Replace(Replace(YsCode, "\", "\\"), "'", "''")
                    sql = "SELECT jk_ycode, jk_kormyung , jk_bogasan, jk_ildanga, jk_bodanga, jk_bogu FROM hjk "
                    sql = sql & " WHERE jk_code = '" & SqlCode & "' "
                    ' Sorting by jk_ymd descending makes Rows(0) the record with the highest
                    ' jk_ymd. If no hjk row exists, only the code in column 0 is written.
                    sql = sql & " ORDER BY jk_ymd DESC "
                    ds = My_SELECT(myCon, sql, WSREC.DBDir)
                    If ds.Rows.Count > 0 Then
                        If IsDBNull(ds.Rows(0).Item("jk_kormyung")) = False Then
                            .Cells(LastRow, 1).Value = Trim(ds.Rows(0).Item("jk_kormyung") & "")
                        End If

                        ' jk_bogu "3" sets column 2 to 2 and takes the price in column 14 from
                        ' jk_ildanga. "4" sets column 2 to 3 and uses jk_bodanga. Any other or
                        ' empty value writes only jk_bodanga.
                        If (ds.Rows(0).Item("jk_bogu") & "") <> "" Then
                            T_Jabang = Trim(ds.Rows(0).Item("jk_bogu"))
                            If T_Jabang = "3" Then
                                .Cells(LastRow, 2).Value = 2
                                .Cells(LastRow, 14).Value = ds.Rows(0).Item("jk_ildanga")
                            ElseIf T_Jabang = "4" Then
                                .Cells(LastRow, 2).Value = 3
                                .Cells(LastRow, 14).Value = ds.Rows(0).Item("jk_bodanga")
                            Else
                                .Cells(LastRow, 14).Value = ds.Rows(0).Item("jk_bodanga")
                            End If
                        Else
                            .Cells(LastRow, 14).Value = ds.Rows(0).Item("jk_bodanga")
                        End If

                        ' With no hys row, Yakgu and NotJumsu keep "", so the price recalculation
                        ' below is skipped.
                        sql = " SELECT ys_yakgu , ys_notjumsu FROM hys "
                        sql = sql & " WHERE ys_code = '" & SqlCode & "' "

                        Tempds = My_SELECT(myCon, sql, WSREC.DBDir)
                        If Tempds.Rows.Count > 0 Then
                            Yakgu = Trim(Tempds.Rows(0).Item("ys_yakgu") & "")
                            NotJumsu = Trim(Tempds.Rows(0).Item("ys_notjumsu") & "")
                        End If
                        Tempds = Nothing

                        ' Example: ys_yakgu "2" with ys_notjumsu "0" replaces column 14 with
                        ' DangaGaesan of the date, the price just written and BYdanga; ys_notjumsu
                        ' "1" keeps the table price.
                        If (Yakgu = "1" Or Yakgu = "2") AndAlso (NotJumsu = "" Or NotJumsu = "0") Then      '//약구분이 1이나 2이면 단가 계산으로
                            .Cells(LastRow, 14).Value =
                                               DangaGaesan(t_ymd, Trim(.Cells(LastRow, 14).Value & ""), BYdanga)
                        End If

                        ' Columns 9 to 12 and 17 are filled only from non-null fields. Column 9 is
                        ' formatted, so 1234.5 becomes "1,234.50".
                        sql = "SELECT * FROM hys WHERE ys_code= '" & SqlCode & "' "
                        Tempds = My_SELECT(myCon, sql, WSREC.DBDir)
                        If Tempds.Rows.Count > 0 Then
                            If IsDBNull(Tempds.Rows(0).Item("ys_ilto")) = False Then
                                .Cells(LastRow, 9).Value = Format(Val(Tempds.Rows(0).Item("ys_ilto")), "##,##0.00")
                            End If

                            If IsDBNull(Tempds.Rows(0).Item("ys_haesu")) = False Then
                                .Cells(LastRow, 10).Value = Trim(Tempds.Rows(0).Item("ys_haesu"))
                            End If

                            If IsDBNull(Tempds.Rows(0).Item("ys_day")) = False Then
                                .Cells(LastRow, 11).Value = Trim(Tempds.Rows(0).Item("ys_day"))
                            End If

                            If IsDBNull(Tempds.Rows(0).Item("ys_yongbup")) = False Then
                                .Cells(LastRow, 12).Value = Trim(Tempds.Rows(0).Item("ys_yongbup"))
                            End If

                            If IsDBNull(Tempds.Rows(0).Item("ys_hmcode")) = False Then
                                ' Column 17 gets the first two characters of ys_hmcode. Its value
                                ' selects the follow-up: "03" calls BasisSet, "04" calls
                                ' ChimsulSet and HyulSet, and anything else adds nothing.
                                .Cells(LastRow, 17).Value = Microsoft.VisualBasic.Left(Tempds.Rows(0).Item("ys_hmcode"), 2)
                            End If

                            Select Case Trim(.Cells(LastRow, 17).Value)
                                Case "03"
                                    BasisSet(Jk1Spread, LastRow, 2)
                                Case "04"
                                    ChimsulSet(Jk1Spread, LastRow, 5)
                                    HyulSet(Jk1Spread, YsCode, LastRow)
                            End Select
                        End If
                        Tempds = Nothing

                    End If
                    ds = Nothing

                    ' Moves to the next empty row so another code can be added at once.
                    .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
                    Jk1Spread.Focus()
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Serves both Jk1Spread and JkSpread, so every action works on the spread that raised the key.
    ''' </summary>
    Private Sub sprJkCommon_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles Jk1Spread.DialogKey, JkSpread.DialogKey

        Dim JobCode As String = ""
        Dim Spr As FarPoint.Win.Spread.FpSpread
        Dim Sheet As FarPoint.Win.Spread.SheetView

        Spr = sender
        Sheet = Spr.ActiveSheet
        Select Case e.KeyCode
            ' Inserts one blank row at the active row, pushing the rows below down.
            Case 45     ' INSERT
                With Sheet
                    .AddRows(.ActiveRowIndex, 1)
                End With
            Case 46     '//Delete
                With Sheet
                    If .ActiveColumnIndex = 0 Then
                        ' In column 0 the whole row is removed and one row is appended, so the
                        ' sheet keeps its row count. In other columns only the active cell is
                        ' cleared.
                        .RemoveRows(.ActiveRowIndex, 1)
                        .RowCount += 1
                    Else
                        .ClearRange(.ActiveRowIndex, .ActiveColumnIndex, 1, 1, False)
                    End If
                End With
            ' Enter is refused until txtCode has a value, the same rule the add handler keeps.
            Case 13
                If txtCode.Text = "" Then
                    Msg("묶음코드를 입력하세요.!!!")
                    txtCode.Focus()
                    Exit Sub
                End If
                With Sheet
                    Select Case .ActiveColumnIndex
                        ' The code is upper-cased, numeric codes go through NumFormat, and the
                        ' result is written back; a blank cell is rewritten as "" and the cursor
                        ' goes to column 1. A cancelled duplicate prompt leaves the cursor on the
                        ' code. jkDataIN runs only when mcCheck returns False. The jump to column
                        ' 2 happens only if the code cell is still non-empty after those calls.
                        Case 0
                            If Trim(.Cells(.ActiveRowIndex, 0).Value) <> "" Then
                                JobCode = UCase(.Cells(.ActiveRowIndex, 0).Value)
                            End If
                            If IsNumeric(JobCode) Then
                                JobCode = NumFormat(JobCode)
                            End If
                            .Cells(.ActiveRowIndex, 0).Value = JobCode
                            If Trim(JobCode) <> "" Then
                                If CodeChk(Spr, JobCode, .ActiveRowIndex) = False Then
                                    Exit Sub
                                End If

                                If mcCheck(Spr, JobCode, .ActiveRowIndex) = False Then
                                    jkDataIN(Spr)
                                End If
                                If Trim(.Cells(.ActiveRowIndex, 0).Value) <> "" Then
                                    .SetActiveCell(.ActiveRowIndex, 2)
                                End If
                            Else
                                .SetActiveCell(.ActiveRowIndex, 1)
                            End If
                        ' A blank name sends the cursor back to the code column, otherwise to the
                        ' next row's code.
                        Case 1
                            If Trim(.Cells(.ActiveRowIndex, 1).Value) = "" Then
                                .SetActiveCell(.ActiveRowIndex, 0)
                            Else
                                .SetActiveCell(.ActiveRowIndex + 1, 0)
                            End If
                        ' Columns 2 to 13 step one cell to the right, and some are reformatted on
                        ' the way.
                        Case 2
                            .SetActiveCell(.ActiveRowIndex, 3)
                        Case 3
                            If IsNumeric(.Cells(.ActiveRowIndex, 3).Value) Then
                                .Cells(.ActiveRowIndex, 3).Value = NumFormat(.Cells(.ActiveRowIndex, 3).Value)
                            End If
                            .SetActiveCell(.ActiveRowIndex, 4)
                        Case 4
                            .SetActiveCell(.ActiveRowIndex, 5)
                        ' "##.00" keeps two decimals with no forced leading digit: 2.5 becomes
                        ' "2.50" and 0.5 becomes ".50". Column 9 uses the same format.
                        Case 5
                            If IsNumeric(.Cells(.ActiveRowIndex, 5).Value) Then
                                .Cells(.ActiveRowIndex, 5).Value = Format(CDbl(.Cells(.ActiveRowIndex, 5).Value), "##.00")
                            End If
                            .SetActiveCell(.ActiveRowIndex, 6)
                        Case 6
                            .SetActiveCell(.ActiveRowIndex, 7)
                        Case 7
                            .SetActiveCell(.ActiveRowIndex, 8)
                        Case 8
                            .SetActiveCell(.ActiveRowIndex, 9)
                        Case 9
                            If IsNumeric(.Cells(.ActiveRowIndex, 9).Value) Then
                                .Cells(.ActiveRowIndex, 9).Value = Format(CDbl(.Cells(.ActiveRowIndex, 9).Value), "##.00")
                            End If
                            .SetActiveCell(.ActiveRowIndex, 10)
                        Case 10
                            .SetActiveCell(.ActiveRowIndex, 11)
                        Case 11
                            .SetActiveCell(.ActiveRowIndex, 12)
                        Case 12
                            .SetActiveCell(.ActiveRowIndex, 13)
                        Case 13
                            .SetActiveCell(.ActiveRowIndex, 14)
                        ' The last column groups thousands, so 12345 becomes "12,345", and Enter
                        ' then wraps to the code column of the next row.
                        Case 14
                            If IsNumeric(.Cells(.ActiveRowIndex, 14).Value) Then
                                .Cells(.ActiveRowIndex, 14).Value = Format(CDbl(.Cells(.ActiveRowIndex, 14).Value), "###,###,###")
                            End If
                            .SetActiveCell(.ActiveRowIndex + 1, 0)
                    End Select
                End With
        End Select
    End Sub

End Class
