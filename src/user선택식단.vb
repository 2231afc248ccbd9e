''' <summary>
''' A user control that shows stored records for the view's saup and gubun in a grid and edits a
''' single checkbox flag. It reads keys and a default model from the view passed to SetView, and
''' FoodStaffRepository loads, saves and deletes the records. SetView must come first, because
''' LoadFromHistory, Delete, Load and Save all read _view. Double-clicking a row copies that row's
''' date to the view and its flag to the checkbox.
''' </summary>
Public Class user선택식단
    Implements IFoodStaff
    Private _view As I병원관련등록

    Private Sub sprSikdaeC_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeC.CellDoubleClick
        LoadFromHistory()
    End Sub
    Public Sub SetView(ByVal view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub
    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        With sprSikdaeC.Sheets(0)
            If .RowCount = 0 Then Return
            ' Load stores each model in the Tag of column 0, so this reads back the active row's
            ' record.
            Dim tag As pelnodexModCommon.FoodStaffModel = .Cells(.ActiveRowIndex, 0).Tag
            _view.Ymd = tag.ymd
            If tag.yes = "1" Then
                chkFoodAdd.Checked = True
            Else
                chkFoodAdd.Checked = False
            End If
        End With
    End Sub
    Public Sub Clear() Implements IFoodStaff.Clear
        chkFoodAdd.Checked = False
    End Sub
    Public Sub Delete() Implements IFoodStaff.Delete
        Dim dw As pelnodexModCommon.FoodStaffModel = _view.GetDefaultFoodStaffModel()
        ' The key comes from the view's default model, not from the row selected in the grid.
        FoodStaffRepository.Delete(_view.MUsrR, dw.saup, dw.ymd, dw.gubun)
    End Sub
    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties

    End Sub

    Private Sub Handle_FoodStaff_Load() Implements IFoodStaff.Load
        With sprSikdaeC.Sheets(0)
            Dim foodStaffs As List(Of pelnodexModCommon.FoodStaffModel) = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
            ' Rows are cleared before the empty check, so an empty result leaves no stale rows
            ' behind.
            .RowCount = 0
            If foodStaffs.Count = 0 Then
                pelnodexModCommon.modCommon.Msg("선택식단 관련정보가 없습니다.!! 입력해 주세요.!!", System.Windows.Forms.MessageBoxButtons.OK, 1, "")
                Return
            End If
            .RowCount = foodStaffs.Count
            For i As Integer = 0 To foodStaffs.Count - 1
                Dim tu As pelnodexModCommon.FoodStaffModel = foodStaffs(i)
                .Cells(i, 0).Tag = tu
                ' For example, ymd "20150930" goes through Val and is shown as 2015-09-30.
                .Cells(i, 0).Value = Format(Val(tu.ymd), "0000-00-00")
                pelnodexModComSpread.modComSpread.CellX(sprSikdaeC.Sheets(0), i, "적용여부").Value = (tu.yes = "1")
            Next
        End With
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim model As pelnodexModCommon.FoodStaffModel = _view.GetDefaultFoodStaffModel()
        ' This compares strings, which orders correctly only for eight-digit ymd values.
        If model.ymd >= "20151001" Then
            pelnodexModCommon.modCommon.Msg("2015년 10월 01일부터 선택식단가산여부는 저장할 수 없습니다.!!", System.Windows.Forms.MessageBoxButtons.OK, 1, "")
            Return False
        End If
        ' An unchecked box leaves yes as the default model set it.
        If chkFoodAdd.Checked Then
            model.yes = "1"
        End If
        Return FoodStaffRepository.Save(_view.MUsrR, model)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Return "선택식단 적용시 체크"
    End Function
End Class
