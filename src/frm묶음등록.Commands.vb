' Handles the commands of the bundle registration form: saving the bundle's item lists into table
' mcc, colouring rows by the stop date in table mc, opening the misc code, print and search
' screens, and appending order lines passed in through IOrderLink. CCSave reads BundleItemSheet
' and ItemSpreadC and rewrites every mcc row for the code in txtCode. OrderLink fills the next
' free row of BundleItemSheet, so CCSave saves those lines on its next run. Each command that
' opens another screen first checks the current user's rights through a user record built from
' cUsrR.ID.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports MySql.Data.MySqlClient

Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Friend LogAuto As Integer

    Public Delegate Sub sprJkCodeDel(ByVal sprJkCommon As FarPoint.Win.Spread.FpSpread)

    ''' <summary>
    ''' Looks up mc for this code with a non-empty mc_jungji that is on or before TodayYmd, compared
    ''' as strings. The returned value is read as a Boolean: True paints the row red, anything else
    ''' black.
    ''' </summary>
    Private Sub ChangedColorJungji(ByVal sv As FarPoint.Win.Spread.SheetView, ByVal code As String, ByVal row As Integer)
        Dim sql = $"SELECT 1 FROM mc WHERE mc_code = '{MySqlHelper.EscapeString(If(code, ""))}' And (mc_jungji <> '' AND mc_jungji <= '{TodayYmd}') "
        Dim jungji As Boolean = DpQueryFirst(Of Boolean)(myCon, sql, Nothing, "cs2002")
        If jungji Then
            sv.Rows(row).ForeColor = Color.Red
        Else
            sv.Rows(row).ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Saves the bundle's item lists: every mcc row for the code is deleted, then each row of the
    ''' two spreads whose first cell is blank is written back with a running number.
    ''' </summary>
    Private Sub CCSave()
        Dim sql As String
        Dim j As Integer
        Dim ccMyung As String
        Dim MCC_CODE As String = MySqlHelper.EscapeString(If(txtCode.Text, ""))
        ' The index follows sprZz, so BundleItemSheet rows get "A" and ItemSpreadC rows get "C".
        Dim MCC_C As String() = {"A", "C"}



        ' Deleting first means lines removed from the spreads do not stay in mcc.
        sql = " DELETE FROM mcc "
        sql = sql + " WHERE cc_mccode = '" & MCC_CODE & "'   "
        My_EXECUTE(myCon, sql, WSREC.DBDir)  '선택된 약속 삭제

        Dim sprZz As FarPoint.Win.Spread.FpSpread() = {BundleItemSheet, ItemSpreadC}
        For idx As Integer = 0 To 1
            ' Numbering restarts for each spread. Example: if only rows 0 and 2 of BundleItemSheet
            ' have a blank first cell, they are saved as "A" with cc_dup 1 and 2.
            j = 0
            With sprZz(idx).ActiveSheet
                For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If Trim(.Cells(i, 0).Value) = "" Then

                        ccMyung = MySqlHelper.EscapeString(Trim(.Cells(i, 1).Value))
                        j = j + 1

                        sql = " REPLACE INTO mcc "
                        sql = sql + " ( cc_mccode, cc_gubun, cc_dup, cc_myung ) "
                        sql = sql + " VALUES (  "
                        sql = sql + " '" & MCC_CODE & "','" & MCC_C(idx) & "', " & j & ", '" & ccMyung & "' ) "
                        ' A failed row is only logged and the loop goes on; the delete has already
                        ' run, so mcc can end up with only part of the list.
                        Try
                            My_EXECUTE(myCon, sql, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2("mcc 저장 관련 - " & ex.Message, True)
                        End Try
                    End If
                Next
            End With
        Next
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub txtMaesu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMaesu.KeyPress
        Call CheckNum(e)
    End Sub

    Private Sub txtMyung_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMyung.KeyDown

        If e.KeyCode = Keys.Enter Then
            BundleItemSheet.Focus()
        End If
    End Sub

    Private Sub sprSr_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles SearchResultSheet.CellClick

        ' A right click on the header of column 0 or 1 switches the search combo to code or name
        ' search.
        If e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader = True Then

            If e.Column = 0 Then
                cmbSmyung.Text = "02 코드"
            ElseIf e.Column = 1 Then
                cmbSmyung.Text = "01 명칭"
            End If
        End If
    End Sub

    Private Sub lbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPacs.MouseEnter, lblBu.MouseEnter

        ' sender is late-bound as Object, so BackColor is resolved at run time.
        sender.BackColor = ColorTranslator.FromOle(RGB(255, 192, 192))
    End Sub

    Private Sub lbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBu.MouseLeave, lblPacs.MouseLeave

        sender.BackColor = ColorTranslator.FromOle(RGB(255, 225, 225))
    End Sub

    Private Sub lblYewe1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblBu.MouseClick, lblPacs.MouseClick
        Dim cKicho As New clsKicho
        Dim usrR As New pelnodexVarSetup.clsVarSetup.userRecord

        usrR.ID = cUsrR.ID
        If authReadFromID(usrR, "기타코드등록", True) = False Then Exit Sub

        ' The label chooses which code group opens, and the matching combo is reloaded afterwards
        ' so edits made in that dialog show up.
        Select Case sender.Name
            Case lblBu.Name
                cKicho.OpenMiscCodeRegistration(WSREC, myCon, "19", "Y", usrR, True)
                ComboSet(DepartmentCombo, "")
            Case lblPacs.Name
                cKicho.OpenMiscCodeRegistration(WSREC, myCon, "47", "Y", usrR, True)
                ComboSet(cmbPacs, "")
        End Select
    End Sub

    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click

        Dim usrR As New pelnodexVarSetup.clsVarSetup.userRecord

        usrR.ID = cUsrR.ID
        If authReadFromID(usrR, "묶음등록", True) = False Then Exit Sub

        ' Both the read right and the "p" right on 묶음등록 must pass before the print form opens.
        If AuthChk(usrR, "묶음등록", "p", True) = False Then Exit Sub

        ' The print form opens modeless at the top-left corner with its own user record.
        With New frm묶음출력()
            .cUsrR = usrR
            .StartPosition = FormStartPosition.Manual
            .Location = New Point(0, 0)
            .Show()
        End With
    End Sub

    Private Sub btnSearchGubun_Click(sender As Object, e As EventArgs) Handles btnSearchGubun.Click
        Select Case btnSearchGubun.Text
            Case "AND"
                btnSearchGubun.Text = "OR"
            Case "OR"
                btnSearchGubun.Text = "AND"
        End Select
        ' Switching between AND and OR clears the sub-search text.
        txtSubMyung.Text = ""
    End Sub

    Public Sub OrderLink(jy As pelnodexCalculateStructure.clsCalculateStructure.jyRecord, hanbang As Boolean) Implements pelnodexModCommon.OrderLink.IOrderLink.OrderLink
        ' Calls with hanbang True are ignored.
        If hanbang = False Then
            With BundleItemSheet.Sheets(0)
                Dim row As Integer
                .RowCount += 1
                ' RowCount is raised first so the target row exists. Example: data in rows 0 to 2
                ' gives row 3; an empty sheet gives -1 + 1 = 0.
                row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                CellX(BundleItemSheet.Sheets(0), row, "약수코드").Value = jy.ysCode      '약속코드
                CellX(BundleItemSheet.Sheets(0), row, "사용자명칭").Value = jy.Myung      '약속명칭
                CellX(BundleItemSheet.Sheets(0), row, "G").Value = jy.Gu      '약속구
                CellX(BundleItemSheet.Sheets(0), row, "예").Value = jy.Wecode      '약속예
                CellX(BundleItemSheet.Sheets(0), row, "단가").Value = jy.Danga      '약속단가
                CellX(BundleItemSheet.Sheets(0), row, "일투").Value = jy.Ilto      '약속일투
                CellX(BundleItemSheet.Sheets(0), row, "D").Value = jy.Haesu      '약속해수
                CellX(BundleItemSheet.Sheets(0), row, "총투").Value = jy.Chongto      '약속총투
                CellX(BundleItemSheet.Sheets(0), row, "용법").Value = jy.Yongbup      '약속용법
                CellX(BundleItemSheet.Sheets(0), row, "참고사항").Value = jy.Chamgo      '약속참고
                CellX(BundleItemSheet.Sheets(0), row, "항").Value = jy.hCode      '약속항
            End With
        End If
    End Sub

    Private Sub dtiJungji_Properties_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles JungjiDateEdit.ButtonClick, dtiymd.ButtonClick

        Dim dt As DevExpress.XtraEditors.DateEdit = CType(sender, DevExpress.XtraEditors.DateEdit)
        Dim caption As String = e.Button.Caption
        ' Only the "Clear" and "Today" buttons act; any other caption is ignored.
        Select Case caption
            Case "Clear"
                dt.EditValue = Nothing
            Case "Today"
                dt.DateTime = Now
        End Select
    End Sub

    Private Sub SearchButton1_SearchKindClicked(sender As System.Object, e As System.EventArgs) Handles SearchButton1.SearchKindClicked

        ' The tree is reloaded before MuLoad runs with the fixed "00" argument.
        TreeMcload()
        MuLoad(JinChal, "00", "", "", "")

    End Sub
End Class
