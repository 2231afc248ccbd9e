Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class user조리사
    Implements IFoodStaff

    'cellClick무지하게 느림.. 해Click..이유모름..ㅋ
    Dim _view As I병원관련등록

    ''' <summary>
    ''' Double-clicking a history row copies that row back into the input boxes through
    ''' LoadFromHistory.
    ''' </summary>
    Private Sub sprSikdaeB_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeB.CellDoubleClick
        LoadFromHistory()
    End Sub
    ''' <summary>
    ''' SetView has to run before LoadFromHistory, Delete, Load or Save, because each of them reads
    ''' _view.
    ''' </summary>
    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub
    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        With sprSikdaeB.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            ' The row's FoodStaffModel is the Tag that Load stored in column 0, so the inputs show
            ' the saved record rather than the grid text.
            Dim model As FoodStaffModel = .Cells(.ActiveRowIndex, 0).Tag
            _view.Ymd = model.ymd
            txtJori.Text = model.inwon
            txtJoriEtc.Text = Val(model.etc1)
        End With
    End Sub
    Public Sub Clear() Implements IFoodStaff.Clear
        txtJori.Text = "0"
        txtJoriEtc.Text = "0"
    End Sub
    Public Sub Delete() Implements IFoodStaff.Delete
        Dim ymdModel As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        ' The key comes from the view's default model (saup, ymd, gubun), not from the selected
        ' grid row.
        FoodStaffRepository.Delete(_view.MUsrR, ymdModel.saup, ymdModel.ymd, ymdModel.gubun)
    End Sub
    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
    End Sub
    Private Sub Load() Implements IFoodStaff.Load
        With sprSikdaeB.Sheets(0)
            Dim list = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
            ' The grid is emptied before the count check, so an empty result leaves no stale rows
            ' behind the message.
            .RowCount = 0
            If list.Count = 0 Then
                Msg("조리사 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            .RowCount = list.Count
            For i = 0 To list.Count - 1
                Dim model As FoodStaffModel = list(i)
                .Cells(i, 0).Tag = model
                ' ymd goes through Val and is shown with dashes after its fourth and sixth digits.
                .Cells(i, 0).Value = Format(Val(model.ymd), "0000-00-00")
                CellX(sprSikdaeB.Sheets(0), i, "인원수").Value = model.inwon
                CellX(sprSikdaeB.Sheets(0), i, "등급").Value = model.grade
                CellX(sprSikdaeB.Sheets(0), i, "기타인원수").Value = Val(model.etc1)
            Next
        End With

    End Sub
    Public Function Save() As Boolean Implements IFoodStaff.Save

        Dim model As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        model.inwon = Val(txtJori.Text)
        model.etc1 = Val(txtJoriEtc.Text)
        ' A count of 5 or more gives grade 1, and 3 or 4 gives grade 2; other values, such as 2 or
        ' 4.5, keep the grade from the default model.
        If model.inwon >= 5 Then
            model.grade = 1
        ElseIf model.inwon >= 3 And model.inwon <= 4 Then
            model.grade = 2
        End If
        ' Save reports success with the repository's result.
        Return FoodStaffRepository.Save(_view.MUsrR, model)
    End Function
    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Return "조리사수를 입력(전전월 평균을 적용)"
    End Function
End Class
