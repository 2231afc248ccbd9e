' Maintains dated quality-grade rows in the labsite table for one eight-digit site code. Adding
' validates the code, name, date and grade and then writes one row keyed by site and date.
' Deleting removes the row for that same site and date. Double-clicking a grid row loads its
' values back into the editors for re-saving. The grade range depends on the date, so the grade
' list is rebuilt from the date each time it opens or a row is loaded.
Imports pelnodexModCommon.modCommon
Imports DevExpress
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModels

Partial Public Class frm의뢰기관등록
    Inherits DevExpress.XtraEditors.XtraForm

    Private _doubleclick As Boolean
    Private Structure dpRecord
        Dim Gubun As String
        Dim Code As String
        Dim Myung As String
        Dim Chamgo As String
        Dim Kiho As String
        Dim AutoSeek As String
        Dim HomePage As String
        Dim Port As String
        Dim uID As String
        Dim uPassword As String
        Dim subMethod As String
        Dim J04 As String
        Dim J05 As String
        Dim J06 As String
        Dim J07 As String
        Dim J08 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim hosType As String
    End Structure
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim strKiho As String = Trim(RegistrationNumberTextBox.Text)
        ' The code must be exactly eight numeric characters with a value of at least 1, so
        ' "00000000" and "1234567" are both rejected.
        If Val(strKiho) < 1 Or Len(strKiho) <> 8 Or IsNumeric(strKiho) = False Then
            Call Msg("요양기관기호를 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim strSitename As String = Trim(txtMyung.Text)
        If Trim(strSitename) = "" Then
            Call Msg("의뢰기관명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If IsDate(dtiYmd.EditValue) = False Then
            Call Msg("날짜를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim strYmd As String = Format(dtiYmd.DateTime, "yyyyMMdd")

        ' Only the first character of the combo value is used as the grade. The upper limit is 6
        ' from 20240101 onward and 4 before that. Out-of-range values are stored as 0, so grade 5
        ' on 20231231 becomes 0.
        Dim strGrade1 As Integer = Val(Strings.Left(cmbQuality1.GetValue(), 1))
        ' A plain string comparison works here because yyyyMMdd is fixed-width, so text order
        ' matches date order.
        If Trim(strYmd) >= "20240101" Then
            If strGrade1 < 1 Or strGrade1 > 6 Then
                strGrade1 = 0
            End If
        Else
            If strGrade1 < 1 Or strGrade1 > 4 Then
                strGrade1 = 0
            End If
        End If
        Dim strGrade2 As Integer
        ' The second and third grades are stored as 0 or 1 from the check boxes.
        If (chkQuality2.Checked = True) Then strGrade2 = 1
        Dim strGrade3 As Integer
        If (chkQuality3.Checked = True) Then strGrade3 = 1
        If Msg("질가산율을 변경하시면 위탁검사 계산시 금액이 달라질 수 있습니다.!!" & vbCrLf & vbCrLf & "그래도, 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Dim strSQL As String
        ' MySQL REPLACE deletes any existing row that has the same key values before it inserts.
        ' Re-saving a site and date therefore overwrites the old grades instead of failing.
        strSQL = " REPLACE INTO labsite "
        strSQL = strSQL & " ( ls_site, ls_ymd, ls_sitename, ls_grade1, ls_grade2, ls_grade3, ls_etc1, ls_etc2, ls_etc3 ) "
        strSQL = strSQL & " VALUES ( "
        ' Only the name is escaped. The code is already restricted to digits, and the date comes
        ' from Format.
        strSQL = strSQL & " '" & strKiho & "', '" & strYmd & "', '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strSitename) & "', " & strGrade1 & ", " & strGrade2 & ", " & strGrade3 & ", '', '', '' ) "
        Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        Call QualityClear()
    End Sub
    Private Sub cmdDel_Click(sender As Object, e As EventArgs) Handles cmdDel.Click
        Dim strKiho As String = Trim(RegistrationNumberTextBox.Text)
        If Val(strKiho) < 1 Or Len(strKiho) <> 8 Or IsNumeric(strKiho) = False Then
            MsgBox("요양기관기호를 확인하세요.!!", MsgBoxStyle.Information, "예 시 회 사 (주)")
            Exit Sub
        End If
        Dim strSitename As String = Trim(txtMyung.Text)
        ' The date is taken from the editor without an IsDate check, so a cleared editor yields
        ' whatever DateTime the control holds.
        Dim strYmd As String = Format(dtiYmd.DateTime, "yyyyMMdd")
        If MsgBox("질가산율을 삭제하시면 위탁검사 계산시 금액이 달라질 수 있습니다.!!" & vbCrLf & vbCrLf &
                            strSitename & "(" & strKiho & ") 의 " &
                            Format(Val(strYmd), "0000년 00월 00일") & " 질가산 정보를 삭제하시겠습니까?",
                            MsgBoxStyle.YesNo) = vbNo Then Exit Sub

        Dim strSQL As String
        strSQL = " DELETE FROM labsite "
        strSQL = strSQL & " WHERE ls_site = '" & strKiho & "' "
        strSQL = strSQL & " AND ls_ymd = '" & strYmd & "' "
        Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        Call QualityClear()
    End Sub
    Private Sub sprQuality_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprQuality.CellDoubleClick
        Dim strGrade1 As String
        With sprQuality.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            ' The dashes are stripped so the grid date compares as yyyyMMdd in the same way as in
            ' cmdAdd.
            Dim strYmd As String = Replace(.Cells(.ActiveRowIndex, 0).Value, "-", "")
            If IsDate(.Cells(.ActiveRowIndex, 0).Value) = False Then Exit Sub
            dtiYmd.DateTime = CDate(.Cells(.ActiveRowIndex, 0).Value)
            strGrade1 = Strings.Left(.Cells(.ActiveRowIndex, 1).Value, 1)
            If Trim(strYmd) >= "20240101" Then
                If Val(strGrade1) < 1 Or Val(strGrade1) > 6 Then
                    ' This assigns the number 0 to a String, which gives "0", the same fallback
                    ' grade that cmdAdd stores.
                    strGrade1 = 0
                End If
            Else
                If Val(strGrade1) < 1 Or Val(strGrade1) > 4 Then
                    strGrade1 = 0
                End If
            End If

            ' The list is filled for this row's date before the value is set, so the grade exists
            ' among the items.
            SetCmbQuality1AddItem(strYmd)
            cmbQuality1.SetValue(strGrade1)
            chkQuality2.Checked = .Cells(.ActiveRowIndex, 2).Value
            chkQuality3.Checked = .Cells(.ActiveRowIndex, 3).Value
        End With
    End Sub
    Private Sub mskJungji_Properties_ButtonClick(sender As Object, e As XtraEditors.Controls.ButtonPressedEventArgs) Handles dtiYmd.ButtonClick
        Select Case e.Button.Caption
            Case "Today"
                dtiYmd.DateTime = Now
            Case "Clear"
                ' A cleared date makes IsDate fail in cmdAdd, which blocks saving until a date is
                ' chosen.
                dtiYmd.EditValue = Nothing
        End Select
    End Sub
    Private Sub cmbQuality1_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles cmbQuality1.QueryPopUp
        ' The list is refreshed just before it drops down, so it always matches the currently
        ' chosen date.
        SetCmbQuality1AddItem(Format(dtiYmd.DateTime, "yyyyMMdd"))
    End Sub
    Private Sub cmbResult_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResult.SelectedIndexChanged
        ' Changes are ignored before the form finishes loading and while _doubleclick is set.
        ' Otherwise a code result of 4 under gubun "01" forces cmbMethod to "2".
        If _isLoaded = False Then
            Exit Sub
        End If
        If _doubleclick = True Then Exit Sub
        Dim strDist As String = cmbGubun.GetValue
        If strDist = "01" Then
            If Val(cmbResult.GetValue) = 4 Then
                cmbMethod.SetValue("2")
            End If
        End If
    End Sub
End Class
