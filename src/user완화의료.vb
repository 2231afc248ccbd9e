' Palliative-care staffing grade panel behind the IFoodStaff interface: Load fills the spread with
' saved records, LoadFromHistory copies the selected row into the edit fields, and Save and Delete
' validate input and call FoodStaffRepository. Call SetView first, because every other method
' reads the shared _view. Each row keeps its FoodStaffModel in the Tag of its first cell, and
' LoadFromHistory reads it back from there.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class user완화의료
    Implements IFoodStaff

    Private _view As I병원관련등록

    Private Sub sprSikdaeL_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeL.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim Sht As FarPoint.Win.Spread.SheetView = sprSikdaeL.Sheets(0)
        If Sht.RowCount = 0 Then Return

        ' Reads the model that Load stored in the Tag and passes its date to the view.
        Dim model As FoodStaffModel = Sht.Cells(Sht.ActiveRowIndex, 0).Tag
        _view.Ymd = model.ymd

        ' The grade comes from column 1 of the grid, not the Tag, and Val turns a blank cell into
        ' 0.
        model.grade = Val(Sht.Cells(Sht.ActiveRowIndex, 1).Value)
        txtWGrade.Text = model.grade
        txtSocialGrade.Text = model.etc1
        chkSocial.Checked = model.yes = "1"
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        txtWGrade.Text = Nothing
        txtSocialGrade.Text = Nothing
        chkSocial.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim model As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        ' The delete key (saup, ymd, gubun) comes from the view's default model, not from the
        ' selected row.
        FoodStaffRepository.Delete(_view.MUsrR, model.saup, model.ymd, model.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties

    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        Dim Sht As FarPoint.Win.Spread.SheetView = sprSikdaeL.Sheets(0)
        Dim lst = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)

        With Sht
            ' The rows are cleared first, so an empty result leaves the grid empty after the
            ' message.
            .RowCount = 0

            If lst.Count = 0 Then
                modCommon.Msg("완화의료 등급 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
                Return
            End If

            .RowCount = lst.Count

            For i As Integer = 0 To lst.Count - 1
                Dim model As FoodStaffModel = lst(i)
                .Cells(i, 0).Tag = model
                ' Val and the mask turn "20150715" into 2015-07-15.
                .Cells(i, 0).Value = Format(Val(model.ymd), "0000-00-00")
                modComSpread.CellX(Sht, i, "등급").Value = model.grade
                modComSpread.CellX(Sht, i, "사회복지사상근여부").Value = (model.yes = "1")
                modComSpread.CellX(Sht, i, "사회복지사등급").Value = model.etc1
            Next

        End With
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim model = _view.GetDefaultFoodStaffModel()
        If IsNumeric(txtWGrade.Text) = True Then
            model.grade = CInt(txtWGrade.Text)
        End If
        ' The checkbox is read only when setup 238 is "Y" and ymd sorts after setup 239 as a
        ' string. Otherwise yes keeps its value from the default model.
        If UCase(modCommon.WSREC.Setup238) = "Y" And model.ymd > Trim(modCommon.WSREC.Setup239) Then
            If chkSocial.Checked Then
                model.yes = "1"
            End If
        End If

        ' If the text is not numeric, the grade left on the default model decides this check.
        If model.grade < 1 Or model.grade > 3 Then
            modCommon.Msg("완화의료수가 간호등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
            txtWGrade.Focus()
            Return False
        End If


        '사회복지사등급
        model.etc1 = ""
        If model.yes = "1" Then
            ' Starting at 0 makes non-numeric text fail the 1–2 range. For example, "3" is
            ' rejected only when ymd >= "20150715", a string comparison of yyyymmdd dates, so
            ' earlier dates save out of range.
            model.etc1 = 0
            If IsNumeric(txtSocialGrade.Text) = True Then
                model.etc1 = CInt(txtSocialGrade.Text)
            End If

            If Val(model.etc1) < 1 Or Val(model.etc1) > 2 Then
                If model.ymd >= "20150715" Then
                    modCommon.Msg("사회복지사가 1명이상 상근시에는 사회복지사 등급을 입력하셔야 합니다.!!", MessageBoxButtons.OK, 1, "")
                    txtSocialGrade.Focus()
                    Return False
                End If
            End If
        End If

        Return FoodStaffRepository.Save(_view.MUsrR, model)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Return " 2015년 7월 15일 완화의료 본사업 시행" + vbCrLf +
               " 완화의료수가 간호등급(1~3등급) " + vbCrLf +
               " 전담 사회복지사가산 => 전담사회복지사가 근무하는 경우 체크" + vbCrLf +
               " 전담 사회복지사 등급(1~2등급)"
    End Function
End Class
