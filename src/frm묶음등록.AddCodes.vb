' Partial form code that adds bundle items and diagnosis codes to two spreadsheet grids, loads an
' existing bundle by code, and edits grid rows. MdTriangle appends one row, either to the bundle
' item grid (from the mc table, or from the yj, jk and ys tables) or to the diagnosis grid (from
' the sk table), using the date in dtiymd as the reference date. Ohno checks a bundle code, warns
' when it is stopped or will stop, sets the department and jinchal boxes, and then calls the
' loaders for that code. Setting DepartmentCombo.Text fires cmbBu_TextChanged, which calls Nawa
' with "1" or "2". The delete handlers remove rows from a grid and then add blank rows back.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports pelnodexModels.modStructure
Imports FarPoint.Win.Spread
Imports pelnodexModels.Constants
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.ModComSpread
Imports UserResizeControl
Imports MySql.Data.MySqlClient

Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    ''' <summary>
    ''' Index "A" targets the bundle item grid; any other value targets the diagnosis grid. Gu "M"
    ''' (any case) adds a nested bundle from mc; any other Gu adds a single item found by ys_code in
    ''' yj. Etc1 sets the check column only when it is not empty. jgubun "di" colours the column 3
    ''' cell.
    ''' </summary>
    Private Sub MdTriangle(Index As String,
                           Code As String,
                           Optional Etc1 As String = "",
                           Optional Gu As String = "",
                           Optional jgubun As String = "")
        Dim JK As New JkRecord
        Dim Ys As New YsRecord

        Dim YmdS As String = Format(dtiymd.DateTime, "yyyyMMdd")
        Dim inRow As Integer

        Dim dt As DataTable = Nothing
        Dim sqlstr As String
        Dim BaseHang As Double

        ' The base value is read once per call and is used only when the item's price has to be
        ' recomputed through DangaGaesan further down.
        BaseHang = baseDangaSeek(YmdS, False)

        Try
            If Index = "A" Then
                With BundleItemSheet.ActiveSheet
                    ' New rows go directly below the last row with data. If the grid is full, one
                    ' row is added first. For example, with 10 rows that are all filled, the last
                    ' data row is 9, so inRow is 10 and RowCount grows to 11.
                    inRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    If .RowCount <= inRow Then
                        .RowCount += 1
                    End If

                    Select Case UCase(Gu)
                        Case "M"
                            sqlstr = " SELECT * FROM mc "
                            sqlstr += " WHERE mc_code = '" & MySqlHelper.EscapeString(Code & "") & "' "
                            ' Only an mc row with no stop date, or a stop date after the order
                            ' date, is accepted. Both values are yyyyMMdd strings, so a plain
                            ' string comparison orders them by date.
                            sqlstr += " AND ( mc_jungji = '' OR "
                            sqlstr += " mc_jungji > '" & YmdS & "' ) "
                            dt = My_SELECT(myCon, sqlstr, WSREC.DBDir)

                            If dt.Rows.Count > 0 Then
                                .Cells(inRow, 0).Value = Code
                                .Cells(inRow, 1).Value = Trim(dt.Rows(0).Item("mc_myung") & "")
                                .Cells(inRow, 2).Value = Gu
                                .Cells(inRow, 3).Value = ""
                                ' A nested bundle row gets a price of 0 and 1 in each of the three
                                ' quantity columns, and the whole row is tinted so it stands out
                                ' from single items.
                                .Cells(inRow, 4).Value = 0
                                .Cells(inRow, 5).Value = 1
                                .Cells(inRow, 6).Value = 1
                                .Cells(inRow, 7).Value = 1
                                .Cells(inRow, 9).Value = ""
                                .Rows(inRow).BackColor = ColorTranslator.FromOle(&HC0C0FF)
                            End If

                        Case Else
                            sqlstr = " SELECT * FROM yj "
                            sqlstr += " WHERE ys_code = '" & MySqlHelper.EscapeString(Code & "") & "'"
                            dt = My_SELECT(myCon, sqlstr, WSREC.DBDir)
                            If dt.Rows.Count > 0 Then
                                ' A value of "1" ticks the check column, any other non-empty value
                                ' clears it, and an empty Etc1 leaves the cell as it is.
                                If Etc1 <> "" Then
                                    If Etc1 = "1" Then
                                        .Cells(inRow, 8).Value = True
                                    Else
                                        .Cells(inRow, 8).Value = False
                                    End If
                                End If
                                Dim Bu As String = dt.Rows(0).Item("ys_code")
                                .Cells(inRow, 0).Value = Bu

                                .Cells(inRow, 1).Value = dt.Rows(0).Item("jk_kormyung")

                                sqlstr = " SELECT jk_bogu, jk_ildanga FROM jk "
                                sqlstr += " WHERE jk_code = '" & MySqlHelper.EscapeString(Code & "") & "'"
                                sqlstr += " AND jk_ymd <= '" & YmdS & "' "
                                ' The newest jk_ymd row on or before the order date wins.
                                sqlstr += " ORDER BY jk_ymd DESC "
                                Dim dt1 As DataTable
                                dt1 = My_SELECT(myCon, sqlstr, WSREC.DBDir)
                                If dt1.Rows.Count > 0 Then
                                    JK.ilDanga = Trim(dt1.Rows(0).Item("jk_ildanga") & "")
                                    JK.boGu = Trim(dt1.Rows(0).Item("jk_bogu") & "")
                                    ' Turns the stored bogu code into the display label for column
                                    ' 2. A code not listed here leaves the cell unchanged.
                                    Select Case JK.boGu
                                        Case "0"
                                            .Cells(inRow, 2).Value = "0 급여"
                                        Case "1"
                                            .Cells(inRow, 2).Value = "1 보험100%"
                                        Case "3"
                                            .Cells(inRow, 2).Value = "2 비급여"
                                        Case "4"
                                            .Cells(inRow, 2).Value = "3 100/100"
                                        Case "5"
                                            .Cells(inRow, 2).Value = "5 삭제"
                                        Case "6"
                                            .Cells(inRow, 2).Value = "6 삭제(공상제외)"
                                        Case "9"
                                            .Cells(inRow, 2).Value = "9 Free"
                                        Case "A"
                                            .Cells(inRow, 2).Value = "A 100/50"
                                        Case "B"
                                            .Cells(inRow, 2).Value = "B 100/80"
                                        Case "D"
                                            .Cells(inRow, 2).Value = "D 100/30"
                                        Case "E"
                                            .Cells(inRow, 2).Value = "E 100/90"
                                    End Select
                                End If
                                dt1 = Nothing

                                .Cells(inRow, 3).Value = Trim(dt.Rows(0).Item("ys_yewe") & "")
                                ' Column 4 holds jk_bodanga from the yj row, except when bogu is
                                ' "3", where the jk unit price is shown instead.
                                If JK.boGu <> "3" Then
                                    .Cells(inRow, 4).Value = Trim(dt.Rows(0).Item("jk_bodanga") & "")
                                Else
                                    .Cells(inRow, 4).Value = JK.ilDanga
                                End If

                                .Cells(inRow, 13).Value = Trim(dt.Rows(0).Item("ys_hcode") & "")

                                '2020.4.30 공급가 추가
                                sqlstr = " SELECT ys_yakgu, ys_haesu, ys_ilto, ys_day, ys_yongbup, ys_etc4 FROM ys "
                                sqlstr += " WHERE ys_code = '" & MySqlHelper.EscapeString(Code & "") & "'"
                                Dim dt2 As DataTable
                                dt2 = My_SELECT(myCon, sqlstr, WSREC.DBDir)
                                If dt2.Rows.Count > 0 Then
                                    Dim row As DataRow = dt2.Rows(0)
                                    Ys.Yakgu = Trim(row.Item("ys_yakgu") & "")
                                    Ys.Etc4 = Trim(row.Item("ys_etc4") & "")
                                    ' For yakgu "1" or "2", when ys_etc4 is empty or "0", the
                                    ' price already in column 4 is recomputed from the order date
                                    ' and BaseHang. Any other row keeps the price from the step
                                    ' above.
                                    If Ys.Yakgu = "1" Or Ys.Yakgu = "2" Then
                                        If Ys.Etc4 = "" Or Ys.Etc4 = "0" Then
                                            Dim Danga As String = Trim(.Cells(inRow, 4).Value & "")
                                            .Cells(inRow, 4).Value = DangaGaesan(YmdS, Danga, BaseHang)
                                        End If
                                    End If
                                    ' A non-null ys_ilto is shown with four decimals, so 1.5
                                    ' becomes "1.5000".
                                    If Not IsDBNull(row.Item("ys_ilto")) Then
                                        .Cells(inRow, 5).Value = Format(Val(row.Item("ys_ilto")), "#,##0.0000")
                                    Else
                                        .Cells(inRow, 5).Value = Trim(row.Item("ys_ilto") & "")
                                    End If
                                    .Cells(inRow, 6).Value = Trim(row.Item("ys_haesu") & "")
                                    .Cells(inRow, 7).Value = Trim(row.Item("ys_day") & "")
                                    .Cells(inRow, 9).Value = Trim(row.Item("ys_yongbup") & "")
                                End If

                                ' Runs after column 0 holds the item code. The row and code are
                                ' passed in so the row's text colour can be set from that code.
                                SetJungjiForeColor(BundleItemSheet.ActiveSheet, inRow, Bu)
                                If jgubun = "di" Then
                                    .Cells(inRow, 3).BackColor = pelnodexModCommon.ClickColor.ToosukOrder
                                End If
                                dt2 = Nothing
                            End If
                    End Select
                End With
                dt = Nothing
            Else
                With DiagnosisSheet.ActiveSheet
                    inRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    If .RowCount <= inRow Then
                        .RowCount += 1
                    End If

                    sqlstr = " SELECT * FROM sk "
                    ' Dots are stripped before the lookup, so "A01.1" and "A011" match the same
                    ' sk_code. The newest sk row dated on or before the order date wins, and only
                    ' if its sk_etc1 is empty or later than that date.
                    sqlstr += " WHERE sk_code = '" & MySqlHelper.EscapeString(Replace(Code, ".", "") & "") & "' "
                    sqlstr += " AND sk_ymd <= '" & YmdS & "' "
                    sqlstr += " AND ( sk_etc1 = '' OR sk_etc1 > '" & YmdS & "' ) "
                    sqlstr += " ORDER BY sk_ymd DESC "
                    dt = My_SELECT(myCon, sqlstr, WSREC.DBDir)
                    If dt.Rows.Count > 0 Then
                        If Trim(Trim(dt.Rows(0).Item("sk_imperfect") & "")) = "1" Then
                            ' When the user declines to add an incomplete diagnosis, the sub
                            ' returns with no data written. A row may already have been added to
                            ' the grid by the growth step above.
                            If Msg("불완전상병입니다.!!" & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                                Exit Sub
                            End If
                        End If

                        Code = Replace(Code, ".", "")
                        ' Puts the dot back after the third character for display, so "A0112"
                        ' becomes "A01.12". Codes of three characters or fewer are left as they
                        ' are.
                        If Len(Code) > 3 Then Code = Strings.Left(Code, 3) + "." + Mid(Code, 4)

                        .Cells(inRow, 0).Value = Code
                        .Cells(inRow, 1).Value = Trim(dt.Rows(0).Item("sk_kormyung") & "")
                        .Cells(inRow, 2).Value = Trim(dt.Rows(0).Item("sk_kwamok") & "")
                        .Cells(inRow, 3).Value = Trim(dt.Rows(0).Item("sk_engmyung") & "")
                        .Cells(inRow, 4).Value = Trim(dt.Rows(0).Item("sk_chcode") & "")
                        .Cells(inRow, 5).Value = Trim(dt.Rows(0).Item("sk_username") & "")
                    End If
                End With
                dt = Nothing
            End If
        Catch ex As Exception
            ErrLog2("상병내역, 성인약수가 spread display 관련 - " + ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Also fires when Ohno sets DepartmentCombo.Text. The first two characters of the combo text
    ''' select the kt row whose code starts with "19" and ends with those characters.
    ''' </summary>
    Private Sub cmbBu_TextChanged(sender As Object, e As EventArgs) Handles DepartmentCombo.TextChanged
        Dim Kita As String = ""
        Dim sqlString As String

        sqlString = " SELECT kt_kita FROM kt "
        sqlString += " WHERE LEFT(kt_code, 2) = '19' "
        sqlString += " AND RIGHT(kt_code,2) = '" & MySqlHelper.EscapeString(Strings.Left(DepartmentCombo.Text, 2) & "") & "' "

        Dim dt As DataTable
        dt = My_SELECT(myCon, sqlString, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Kita = dt.Rows(0).Item("kt_kita") & ""
        End If
        dt = Nothing

        ' Department prefix "05" or "09", or a kt_kita of "05", picks Nawa("1"). Every other
        ' department picks Nawa("2").
        If Strings.Left(DepartmentCombo.Text, 2) = "05" Or
           Strings.Left(DepartmentCombo.Text, 2) = "09" Or
           Kita = "05" Then
            Call Nawa("1")
        Else
            Call Nawa("2")
        End If
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim Code As String = txtCode.Text

        If (e.KeyCode = Keys.Enter) Then
            If Code <> "" Then
                ' When Ohno returns False, meaning no bundle record was found, the form switches
                ' to tab page 1, puts the typed code back and moves focus to the name box. When a
                ' bundle is found, focus stays on the code box.
                If Not Ohno(Code, "") Then
                    Me.stab1.SelectedPageIndex = 1
                    txtCode.Text = Code
                    txtMyung.Focus()
                Else
                    txtCode.Focus()
                End If
            Else
                txtCode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True for an empty code without loading anything. Otherwise it returns whether an mc
    ''' record matched. The loaders at the end run either way. A Jin of "" or "00" means no jinchal
    ''' filter.
    ''' </summary>
    Public Overloads Function Ohno(Code As String, Optional Jin As String = "") As Boolean Implements pelnodexModCommon.OrderLink.IOrderLink.Ohno
        Ohno = True
        Init()
        Dim addJinWhere As String = Nothing

        If Jin <> "" And (Jin <> "00") Then
            addJinWhere = String.Format(" AND mc_jinchal = '{0}' ", MySqlHelper.EscapeString(Jin & ""))
        End If

        If Code <> "" Then
            Dim mcModel As pelnodexModCommon.McModel

            mcModel = pelnodexModCommon.McData.GetModel("mc_code, mc_jungji, mc_hmcode, mc_myung",
                                       String.Format(vbCrLf & "                AND mc_code = '{0}' ", MySqlHelper.EscapeString(Code & "")) & addJinWhere, False)
            If mcModel.hasData Then
                If mcModel.jungji <> "" Then
                    ' Both values are compared as yyyyMMdd strings. A stop date on or before the
                    ' reference date is reported as stopped. A later 8-character stop date is
                    ' formatted into 4-2-2 digit groups and reported as an upcoming stop. Either
                    ' way, the code is still loaded.
                    If mcModel.jungji <= ReferenceYmd Then
                        Msg(Code & " 는 중지된 묶음코드입니다.", MessageBoxButtons.OK, 1, "")
                    ElseIf Len(mcModel.jungji) = 8 Then
                        Msg(Code & " 는 " & Format(Val(mcModel.jungji), "0000년 00월 00일") & "에 중지 예정인 묶음코드입니다.", MessageBoxButtons.OK, 1, "")
                    End If
                End If
            End If

            Ohno = mcModel.hasData

            'hmcode 는 코드만 블러오므로 설명을 가져온다. 2019.12.16
            Dim tSql As String = String.Format(" " & vbCrLf &
                                               "SELECT MID(kt_code, 3, 2) AS Mcode, kt_myung FROM kt " & vbCrLf &
                                               "WHERE LEFT(kt_code, 2) = '19' " & vbCrLf &
                                               "AND MID(kt_code, 3, 2) = '{0}'  ", MySqlHelper.EscapeString(mcModel.hmcode & ""))
            Dim dt As DataTable = My_SELECT(myCon, tSql, WSREC.DBDir)
            ' Replaces the two-character department code with "code name" for display. If no kt
            ' row matches, the raw code stays and is still written to the combo.
            If dt.Rows.Count > 0 Then mcModel.hmcode = Trim(dt.Rows(0).Item("Mcode")) & " " & Trim(dt.Rows(0).Item("kt_myung"))
            dt.Dispose()

            ' Assigning this text fires cmbBu_TextChanged, which reads the first two characters,
            ' so the code has to stay at the front of the text.
            If mcModel.hmcode <> "" Then DepartmentCombo.Text = mcModel.hmcode

            If Jin <> "" And (Jin <> "00") Then
                cmbJinchal.Text = Jin
            Else
                cmbJinchal.Text = "00 전체"
            End If

            If mcModel.code <> "" Then
                txtCode.Text = mcModel.code
                txtMyung.Text = mcModel.myung
            End If

            ' The grids and lists are filled for the code as typed, not for the code returned by
            ' the model.
            MdLoad(Code)
            Denjang(Code, 1)
            Dagaju(Code)

            mcJinList.Load(Code)
        End If
    End Function

    Private Sub sprSK_CellClick(sender As Object, e As CellClickEventArgs) Handles DiagnosisSheet.CellClick
        ' The context menu is attached only after a right-click on a non-header cell, and detached
        ' on every other click, so it cannot open from a stale selection.
        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            SetActiveCell_Rclick(sender, e)
            ContextMenuBar1.SetContextMenuEx(DiagnosisSheet, cmdSprskContextmenu)
        Else
            ContextMenuBar1.SetContextMenuEx(DiagnosisSheet, Nothing)
        End If
    End Sub

    Private Sub 상병삭제_Click(sender As Object, e As EventArgs) Handles 상병삭제.Click
        With DiagnosisSheet.ActiveSheet
            ' Adding a row back after each removal keeps the grid's row count constant, and the
            ' active cell then moves to the first empty row.
            .RemoveRows(.ActiveRowIndex, 1)
            .RowCount += 1
            .SetActiveCell(.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)
        End With
    End Sub

    Private Sub sprJk_CodeDel(sender As Object, CodeDel As sprJkCodeDel)
        ' The sender has to be an FpSpread, or the cast throws before the delegate runs.
        CodeDel.Invoke(CType(sender, FpSpread))
    End Sub

    Private Sub 약수가코드삭제(sprJkCommon As FpSpread)
        ' Every answer except Cancel deletes the active row.
        If Msg("해당 약수가코드를 삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") <> DialogResult.Cancel Then
            With sprJkCommon.ActiveSheet
                .RemoveRows(.ActiveRowIndex, 1)
                .RowCount += 1
                .SetActiveCell(.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)
            End With
        End If
    End Sub

    Private Sub 약수가코드모두삭제(sprJkCommon As FpSpread)
        If Msg("약수가코드를 모두 삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") <> DialogResult.Cancel Then
            ' Setting the row count to 0 drops every row, including its data, and setting it to
            ' 500 then leaves 500 blank rows.
            sprJkCommon.ActiveSheet.RowCount = 0
            sprJkCommon.ActiveSheet.RowCount = 500
        End If
    End Sub
End Class
