' Handlers of frm묶음등록한방 that its buttons, grids and menus call for.
Imports FarPoint.Win.Spread

Partial Public Class frm묶음등록한방

    ''' <summary>
    ''' Fills the entered group combo from groupbase (section 80, gubun = department), as in frm묶음등록.
    ''' </summary>
    Private Sub cmbGroup_Enter(sender As Object, e As EventArgs) Handles cmbLgroup.Enter, cmbMgroup.Enter, cmbSgroup.Enter
        Dim Lv As Integer = 0, L As String = "", M As String = ""
        If Trim(Buser) = "" Then
            Msg("부서를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If sender IsNot cmbLgroup Then
            L = Trim(Strings.Left(cmbLgroup.Text, 10)) : Lv = 1
            If sender Is cmbSgroup Then M = Trim(Strings.Left(cmbMgroup.Text, 10)) : Lv = 2
            If L = "" OrElse (Lv = 2 AndAlso M = "") Then sender.Items.Clear() : Exit Sub
        End If
        groupComboSet(sender, "80", Buser, Lv, L, M)
    End Sub

    ''' <summary>Deletes the open bundle (hmc of every room, hmce, hmcc) after the right check and a confirmation.</summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim Code As String = Trim(txtCode.Text)
        If Code = "" Then
            Msg("묶음코드를 입력하세요.!!!")
            txtCode.Focus()
            Exit Sub
        End If
        If AuthChk(UserRecord, "한방묶음등록", "d", True) = False Then Exit Sub
        If Msg(Code & " 를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        oneDelete(Code)
        cmdCancel_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Opens the group registration for the herbal bundles of the chosen department.</summary>
    Private Sub cmdGroupbase_Click(sender As Object, e As EventArgs) Handles cmdGroupbase.Click
        If Trim(Buser) = "" Then
            Msg("부서를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Call New clsKicho().groupBaseAdd("80", "한방묶음", Buser, Trim(Mid(BuComboBox.Text, 3)), UserRecord, "한방묶음등록")
    End Sub

    ''' <summary>
    ''' Adds the double-clicked row of the shown bundle to the open one: a nested bundle ("M" in column 14) or a drug/fee
    ''' code (MdLoad tags its code cell) to JkSpread, a diagnosis to SkSpread.
    ''' </summary>
    Private Sub sprMd_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprMd.CellDoubleClick
        Dim Code As String, Gu As String, Drug As Boolean, Row As Integer
        If Trim(txtCode.Text) = "" Then
            Msg("묶음코드를 입력하세요.!!!")
            txtCode.Focus()
            Exit Sub
        End If
        With sprMd.ActiveSheet
            Code = Trim(.Cells(.ActiveRowIndex, 0).Value & "")
            Gu = Trim(.Cells(.ActiveRowIndex, 14).Value & "")
            Drug = .Cells(.ActiveRowIndex, 0).Tag IsNot Nothing
        End With
        If Code = "" Then Exit Sub
        If Gu = "M" OrElse Drug Then
            With JkSpread.ActiveSheet
                Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If .RowCount <= Row Then .RowCount = Row + 1
                If Not CodeChk(JkSpread, Code, Row) Then Exit Sub
                If Gu = "M" AndAlso mcCheck(JkSpread, Code, Row) Then Exit Sub
                .Cells(Row, 0).Value = Code
                .SetActiveCell(Row, 0)
                jkDataIN(JkSpread)
            End With
            Exit Sub
        End If
        Dim dt As DataTable = PQ("SELECT sk_kormyung, sk_kwamok FROM hsk WHERE sk_code = @p0 AND sk_ymd <= @p1 ORDER BY sk_ymd DESC", Replace(Code, ".", ""), Ymd)
        If dt.Rows.Count = 0 Then Exit Sub
        With SkSpread.ActiveSheet
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If UCase(Trim(.Cells(i, 0).Value & "")) = UCase(Code) Then
                    Msg("이미 등록된 상병입니다.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next
            Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            .Cells(Row, 0).Value = Code
            .Cells(Row, 1).Value = Trim(dt.Rows(0)("sk_kormyung") & "")
            .Cells(Row, 2).Value = Trim(dt.Rows(0)("sk_kwamok") & "")
        End With
    End Sub

    ''' <summary>Enter opens the typed bundle; an unknown code stays for a new bundle and the name is asked next.</summary>
    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim Code As String = Trim(txtCode.Text)
        If e.KeyCode <> Keys.Enter OrElse Code = "" Then Exit Sub
        If Ohno(Code, "") Then
            txtCode.Focus()
        Else
            txtCode.Text = Code
            txtMyung.Focus()
        End If
    End Sub

    Private Sub SkSpread_CellClick(sender As Object, e As CellClickEventArgs) Handles SkSpread.CellClick
        ContextMenuBar1.SetContextMenuEx(SkSpread, If(e.Button = MouseButtons.Right AndAlso Not e.ColumnHeader, cmdSprskContextmenu, Nothing))
    End Sub

    Private Sub 상병삭제_Click(sender As Object, e As EventArgs) Handles 상병삭제.Click
        With SkSpread.ActiveSheet
            .RemoveRows(.ActiveRowIndex, 1)
            .RowCount += 1
            .SetActiveCell(.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)
        End With
    End Sub

End Class
