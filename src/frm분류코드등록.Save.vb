Imports System.Windows.Forms
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup
Imports FarPoint.Win.Spread
Partial Public Class frm분류코드등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Category "01" is handed to SugaclassbasesQuery. Every other category selects the rows of
    ''' BranchTable whose br_code starts with the category and whose characters 3-4 are not below
    ''' Code, fills the grid in code order, and returns whether any row came back. With no rows, a
    ''' normal call empties the grid, while a KeyDown call keeps the grid as it is and only shows a
    ''' message.
    ''' </summary>
    Private Function CodeQuery(Optional Code As String = "", Optional KeyDown As Boolean = False) As Boolean
        '======================================================================
        '<구현목적>   Code
        '<기능>       구분에따른 코드의 정보를 보여준다.
        '<Argument>   KeyDown  : 화살표 Key로 Query할 경우
        '======================================================================
        Dim brR As brRecord
        Dim dt As DataTable
        Dim sQuery As String
        Dim i As Integer

        ' This holds for both tables, so the "01" list always comes from the class repository,
        ' even when BranchTable is "hbr".
        If BrGubun = "01" Then
            CodeQuery = SugaclassbasesQuery()
            Exit Function
        End If

        brR.Code = Code

        '쿼리문 만들기
        sQuery = " SELECT * FROM " & BranchTable

        sQuery = sQuery & " WHERE LEFT(br_code,2) = '" & BrGubun & "' "
        ' This is a text comparison on two characters: an empty Code matches every row of the
        ' category, and Code "05" in category "13" keeps "1305" and "1312" but drops "1304".
        sQuery = sQuery & " AND MID(br_code, 3, 2) >= '" & brR.Code & "' "

        sQuery = sQuery & " ORDER BY br_code ASC "

        dt = My_SELECT(myCon, sQuery, WSREC.DBDir)
        If dt.Rows.Count = 0 Then   '해당자료 없을 경우
            CodeQuery = False
            If KeyDown = True Then
                Msg("등록된 코드가 아닙니다.!!!", MessageBoxButtons.OK, 1, "")
            Else
                With BranchSpread.ActiveSheet
                    If .RowCount <> 0 Then
                        .RowCount = 0
                    End If
                End With
            End If
            Exit Function
        End If

        CodeQuery = True
        i = 0
        With BranchSpread.ActiveSheet
            ' Clearing before sizing means rows and blue colouring from an earlier query don't
            ' carry into the new list.
            .RowCount = 0

            .RowCount = dt.Rows.Count

            For Each R As DataRow In dt.Rows

                ' Appending "" before Trim keeps a null column from breaking the read; the value
                ' is only used for the category "13" colouring below.
                Dim chk13 As String = Trim(R.Item("br_etc1") & "")

                ' The two-character category prefix is cut off and the rest is kept whole, so
                ' "1305" shows "05" and a longer code keeps all its remaining characters.
                .Cells(i, 0).Value = Mid(Trim(R.Item("br_code") & ""), 3)
                .Cells(i, 1).Value = Trim(R.Item("br_myung") & "")

                ' Rows flagged "1" in br_etc1 are the ones Save marks through chkCBAuto, and the
                ' whole row is painted blue.
                If chk13 = "1" And BrGubun = "13" Then
                    .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue
                Else
                End If

                i = i + 1
            Next
        End With

    End Function

    '------------------------------------------------------------------------------Controls

    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        ' Ignored until Load has finished, so filling the selector during Load doesn't trigger
        ' queries or resets before the form is set up.
        If FormLoadChk = True Then

            txtScode.Text = ""
            ' The search box is cleared and the list re-queried from the start, except when the
            ' form was opened from the order form.
            If OrderFormChk = False Then Call CodeQuery("")

            Call GubunSelected()
            If GubunLeaveChk = False Then Call init(False)

            If BrGubun = "01" Then
                txtCode.Properties.MaxLength = 3
            Else
                txtCode.Properties.MaxLength = 6
            End If
        Else
        End If
    End Sub

    '------------------------------------------------------------------------------Buttons
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Validates the input, builds a brRecord whose fields depend on BranchTable and the category,
    ''' and writes it with one REPLACE INTO once AuthInsertUpdate returns True. Category "01" on the
    ''' general table goes to the class repository instead and returns early. A failed check shows a
    ''' message, focuses the field and writes nothing; a successful write resets the entry and
    ''' reloads the list.
    ''' </summary>
    Private Sub Save()
        Dim brR As brRecord
        Dim sSql As String = ""
        Dim sCode As String = Trim(txtCode.Text)

        If Trim(BrGubun) = "" Then
            Msg("구분을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbGubun.Focus()

            Exit Sub
        End If

        ' On the herbal table the stored code is the category followed by the typed code, e.g.
        ' "13" and "05" give "1305".
        If BranchTable = "hbr" Then
            If sCode = "" Then
                Msg("코드를 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                txtCode.Focus()

                Exit Sub
            End If

            brR.Code = BrGubun & sCode
            brR.Myung = SqlStr(Trim(txtMyung.Text), 0)
            Select Case Trim(BrGubun)
                Case "06"
                    brR.mCode = Strings.Left(cmbMcode.Text, 2)

                Case "07"
                    If chkAuto.Checked Then
                        brR.mCode = "1"
                    Else
                        brR.mCode = "0"
                    End If

                Case "14"
                    brR.mCode = Strings.Left(cmbMcode.Text, 2)

                Case "13"
                    brR.ToyakGubun = Strings.Left(KtCombo.Text, 1)
                    ' Anything other than "1", including an empty selection, is stored as "2".
                    If Trim(brR.ToyakGubun) <> "1" Then brR.ToyakGubun = "2"
                    brR.toM = "0"
                    If TimeMorningCheck.Checked Then brR.toM = "1"
                    brR.toA = "0"
                    If TimeAfternoonCheck.Checked Then brR.toA = "1"
                    brR.toE = "0"
                    If TimeEveningCheck.Checked Then brR.toE = "1"
                    brR.toN = "0"
                    If TimeNightCheck.Checked Then brR.toN = "1"

                    ' One flag per time of day, in the order morning, afternoon, evening, night,
                    ' so morning plus evening gives "1010".
                    brR.Toyak = brR.toM & brR.toA & brR.toE & brR.toN
                    brR.Etc1 = IIf(chkCBAuto.Checked, "1", "")

                Case "54"
                    brR.Etc1 = Trim(txtEngName.Text)

                Case Else
                    ' Only categories without their own branch get "0000"; for "06", "07", "14"
                    ' and "54" Toyak is left unset.
                    brR.Toyak = "0000"

            End Select 'Select Case Trim(BrGubun)
        Else
            Select Case Trim(BrGubun)
                Case "01"
                    If sCode = "" Then
                        Msg("코드를 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                        txtCode.Focus()

                        Exit Sub
                    End If

                    ' The fixed Gubun "2" and LClass "00" are the same keys SugaclassbasesQuery
                    ' passes to Find, so the saved entry appears in the reloaded list.
                    SugaClassBaseRepository.Save(New pelnodexModels.Cs2002.SugaClassBases With {
                            .SClass = sCode,
                            .SClassName = SqlStr(Trim(txtMyung.Text), 0),
                            .Gubun = "2",
                            .LClass = "00",
                            .LClassName = "약품성분별"})

                    Call init(True)
                    Call CodeQuery("")
                    Exit Sub

                Case "10"       '진료과목
                    ' The stored code ignores txtCode and joins the category, subject and detail,
                    ' e.g. "10", "01" and "A" give "1001A".
                    brR.Kwamok = Strings.Left(cmbKwamok.Text, 2)
                    If Len(brR.Kwamok) < 2 Then
                        Msg("과목을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                        cmbKwamok.Focus()

                        Exit Sub
                    End If

                    brR.SKwamok = Trim(txtSKwamok.Text)
                    If Trim(brR.SKwamok) = "" Then
                        Msg("세부과목을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                        txtSKwamok.Focus()

                        Exit Sub
                    End If

                    brR.Myung = SqlStr(Trim(txtKwaMyung.Text), 0)
                    brR.Etc1 = Trim(txtKwaEngMyung.Text)
                    brR.Toyak = Trim(txtExtend.Text)            ' 착수일 표시안하게

                    brR.Code = BrGubun & brR.Kwamok & brR.SKwamok

                Case Else
                    If sCode = "" Then
                        Msg("코드를 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                        txtCode.Focus()

                        Exit Sub
                    End If

                    brR.Code = Trim(BrGubun) & sCode

                    brR.Myung = SqlStr(Trim(txtMyung.Text), 0)
                    Select Case Trim(BrGubun)
                        Case "06"
                            brR.mCode = Strings.Left(CodeCombo.Text, 2)

                            brR.Toyak = 0 '브로시져 기본값
                            If chkSanjung.Checked Then brR.Toyak = "1"

                            brR.Etc1 = 0 '브로시져 기본값
                            If chkSebu.Checked Then brR.Etc1 = "1"

                            brR.Etc3 = 0 '브로시져 기본값
                            If chkSang.Checked Then brR.Etc3 = "1" '상동 버튼 체크시 상동으로 분류됨
                            brR.ToyakGubun = Strings.Left(SecondCodeCombo.Text, 1)

                            brR.Seq = Val(txtSeq.Text)
                            brR.Per = Val(txtPer.Text)
                            ' The two numbers are joined with no separator, e.g. Seq 3 and Per 50
                            ' give "350"; text that is not a number counts as 0 through Val.
                            brR.Etc2 = brR.Seq & brR.Per

                            brR.notUsed = If(chkNotUsed.Checked, "1", "0")

                        Case "07"
                            brR.mCode = "0"

                            If chkAuto.Checked = True Then brR.mCode = "1"
                            brR.Etc1 = Trim(txtFormat.Text)

                            ' Etc2 is put into the REPLACE statement without SqlStr, so this free
                            ' text is passed through SqlStr here instead.
                            brR.Etc2 = SqlStr(Trim(txtNeyong.Text), 0)
                        Case "13"
                            ' Unlike the herbal branch, the selected character is stored as it is,
                            ' with no mapping to "1" or "2".
                            brR.ToyakGubun = Strings.Left(KtCombo.Text, 1)
                            brR.toM = "0"
                            If TimeMorningCheck.Checked Then brR.toM = "1"
                            brR.toA = "0"
                            If TimeAfternoonCheck.Checked Then brR.toA = "1"
                            brR.toE = "0"
                            If TimeEveningCheck.Checked Then brR.toE = "1"
                            brR.toN = "0"
                            If TimeNightCheck.Checked Then brR.toN = "1"

                            brR.Toyak = brR.toM & brR.toA & brR.toE & brR.toN
                            ' Each of the four slots, chkT1-chkT4 paired with mtxtT1-mtxtT4, adds
                            ' one entry. A slot that is checked and holds a valid time adds that
                            ' time without colons; any other slot adds an empty entry. So "08:30"
                            ' in the first slot alone gives "0830,,,".
                            Dim l As New List(Of String)
                            For v As Integer = 1 To 4
                                With CType(TimePanel.Controls("chkT" & v), DevExpress.XtraEditors.CheckEdit)
                                    Dim s = CType(TimePanel.Controls("mtxtT" & v), MaskedTextBox).Text

                                    l.Add(If(.Checked AndAlso IsDate(s), Replace(s, ":", ""), ""))
                                End With
                            Next
                            brR.Etc1 = IIf(chkCBAuto.Checked, "1", "")
                            brR.Etc2 = Join(l.ToArray, ",")

                        Case "14"
                            brR.mCode = Strings.Left(cmbMcode.Text, 2)

                        Case "50"
                            ' The account name goes into ToyakGubun, which the REPLACE writes to
                            ' br_username.
                            brR.ToyakGubun = Trim(txtAccName.Text)
                            brR.Toyak = Trim(txtAccount.Text)

                        Case "54"
                            brR.Etc1 = Trim(txtEngName.Text)

                    End Select 'Select Case Trim(BrGubun)
            End Select 'Select Case Trim(BrGubun)
        End If 'BranchTable = "hbr"

        Dim sI() As String
        Dim sD() As String

        ' One-element column and value arrays identify the record by br_code for AuthInsertUpdate.
        ReDim Preserve sI(0)
        ReDim Preserve sD(0)
        sI(0) = "br_code" : sD(0) = brR.Code

        If AuthInsertUpdate(CurrentUser, ProgNm, BranchTable, sI, sD) = True Then
            ' For category "13" with the auto flag set, the flag is first cleared on every row of
            ' the category in the same group. Groups are counted by how many of morning, afternoon
            ' and evening are checked: all three, any two, or one. Night is ignored, so "1101"
            ' falls in the two group with "110", while "0001" and "0000" match no case and clear
            ' nothing.
            If Trim(BrGubun) = "13" And brR.Etc1 = "1" Then
                Dim d13_3 = Strings.Left(brR.Toyak, 3)
                Select Case d13_3
                    Case "111"
                        sSql = " UPDATE " & BranchTable & " SET br_etc1 = '' WHERE LEFT(br_code, 2) = '" & BrGubun & "' AND LEFT(br_toyak, 3) = '111' "
                        My_EXECUTE(myCon, sSql, WSREC.DBDir)
                    Case "110", "011", "101"
                        sSql = " UPDATE " & BranchTable & " SET br_etc1 = '' WHERE LEFT(br_code, 2) = '" & BrGubun & "' AND LEFT(br_toyak, 3) IN ('110', '011', '101')  "
                        My_EXECUTE(myCon, sSql, WSREC.DBDir)
                    Case "100", "010", "001"
                        sSql = " UPDATE " & BranchTable & " SET br_etc1 = '' WHERE LEFT(br_code, 2) = '" & BrGubun & "' AND LEFT(br_toyak, 3) IN ('100', '010', '001') "
                        My_EXECUTE(myCon, sSql, WSREC.DBDir)
                End Select
            End If

            ' REPLACE INTO removes any row with the same unique key before inserting, so saving an
            ' existing code replaces it. Myung was already escaped when it was set, so it is
            ' concatenated without SqlStr.
            sSql = " REPLACE INTO " & BranchTable
            sSql = sSql & " ( br_code, br_myung, br_username, br_mcode, br_toyak, br_etc1, br_etc2, br_etc3, br_notused, br_etc4, br_etc5 ) "
            sSql = sSql & " VALUES ( "
            sSql = sSql & " '" & SqlStr(brR.Code, 0) & "', '" & brR.Myung & "', '" & SqlStr(brR.ToyakGubun, 0) & "', '" & SqlStr(brR.mCode, 0) & "', '" & SqlStr(brR.Toyak, 0) & "', '" & SqlStr(brR.Etc1, 0) & "', '" & brR.Etc2 & "', '" & SqlStr(brR.Etc3, 0) & "',
             '" & SqlStr(brR.notUsed, 0) & "', '" & SqlStr(brR.Etc4, 0) & "', '" & SqlStr(brR.Etc5, 0) & "' ) "


            Call My_EXECUTE(myCon, sSql, WSREC.DBDir)

            ' Resetting before reloading leaves the entry fields empty and the full list of the
            ' category shown.
            Call init(True)
            Call CodeQuery("")
        End If
    End Sub
    ''' <summary>
    ''' Takes the code without its category prefix. It checks delete rights, asks for confirmation,
    ''' and deletes only if the full br_code exists. A database error is logged by ErrLog2 rather
    ''' than raised, and the form is reset and the list reloaded either way.
    ''' </summary>
    Private Sub BrDelete(ByVal BrCode As String)
        Dim sCode As String
        Dim sSql As String
        Dim dt As DataTable

        If AuthChk(CurrentUser, ProgNm, "d", True) = False Then Exit Sub

        If Msg("구분(" & BrGubun & ") 코드(" & BrCode & ")를 삭제하시겠습니까?",
               MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.No Then
            txtCode.Focus()
            Exit Sub
        End If

        ' For example, category "13" and "05" give "1305".
        sCode = BrGubun & BrCode

        sSql = " SELECT br_code FROM " & BranchTable
        sSql = sSql & " WHERE br_code = '" & SqlStr(sCode, 0) & "' "

        dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        ' A missing code ends silently, without resetting the form.
        If dt.Rows.Count = 0 Then Exit Sub

        sSql = " DELETE FROM " & BranchTable
        sSql = sSql & " WHERE br_code= '" & SqlStr(sCode, 0) & "' "

        Try
            Call My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
        End Try

        Call init(True)

        Call CodeQuery("")
    End Sub

    ''' <summary>
    ''' Routes the delete by table and category: "01" on the general table goes to the class
    ''' repository, and "10" on the general table builds the code from subject and detail.
    ''' Everything else uses txtCode as typed.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim brR As brRecord
        If Trim(BrGubun) = "" Then
            Msg("구분을 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Trim(txtCode.Text) = "" Then
            Msg("코드를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case Trim(BrGubun)
            Case "01"
                ' On the herbal table "01" falls through to the branch-table delete below.
                If BranchTable = "hbr" Then Exit Select

                SugaClassBaseDelete(Trim(txtCode.Text))
                Exit Sub
            Case "10"
                If BranchTable <> "hbr" Then
                    brR.Kwamok = Strings.Left(cmbKwamok.Text, 2)
                    ' An empty subject or detail ends silently, though txtCode must still be
                    ' non-empty to get here.
                    If Trim(brR.Kwamok) = "" Then Exit Sub
                    brR.SKwamok = Trim(txtSKwamok.Text)
                    If Trim(brR.SKwamok) = "" Then Exit Sub
                    brR.Code = brR.Kwamok & brR.SKwamok
                    BrDelete(brR.Code)
                    Exit Sub
                End If
            Case Else
        End Select

        brR.Code = Trim(txtCode.Text)
        BrDelete(brR.Code)
    End Sub


    ''' <summary>
    ''' Deletes the code in the first column of the grid's active row, which CodeQuery fills with
    ''' the code minus its category prefix, or with the SClass for "01".
    ''' </summary>
    Private Sub cmdRightDelete_ItemClick(sender As Object, e As EventArgs) Handles cmdRightDelete.ItemClick
        Dim sprX As SheetView
        Dim brR As brRecord

        sprX = BranchSpread.ActiveSheet

        brR.Code = Trim(sprX.Cells(sprX.ActiveRowIndex, 0).Value)

        sprX = Nothing

        ' Same routing as the button for "01" on the general table; all other cases go straight to
        ' BrDelete.
        If Trim(BrGubun) = "01" AndAlso BranchTable <> "hbr" Then
            SugaClassBaseDelete(brR.Code)
            Exit Sub
        End If

        BrDelete(brR.Code)
    End Sub

    ''' <summary>
    ''' Category 01 outside hbr lives in the class repository, not the branch table.
    ''' </summary>
    Private Sub SugaClassBaseDelete(code As String)
        ' Only the delete right is checked here; unlike BrDelete, there is no Yes/No prompt.
        If AuthChk(CurrentUser, ProgNm, "d", True) = False Then Exit Sub

        SugaClassBaseRepository.Delete(code)

        init(True)
        Call CodeQuery("")
    End Sub


    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Call init(True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    '------------------------------------------------------------------------------Functions
    Private Sub VisiblePanels()
        ' MainVisible is False only for category "10" on the general table, which shows pnlMain1
        ' and hides the other five panels; every other case is the reverse.
        pnlMain1.Visible = Not MainVisible
        Panel1.Visible = MainVisible
        Panel06.Visible = MainVisible
        Panel13.Visible = MainVisible
        McodePanel.Visible = MainVisible
        AccountPanel.Visible = MainVisible
    End Sub

End Class
