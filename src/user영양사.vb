' User control for entering a staff count per record: Load lists saved records in a spread sheet,
' LoadFromHistory copies the active row back into the inputs, and Save writes the inputs through
' FoodStaffRepository. Keys and user come from the view given to SetView, which must be called
' first because every other member except Clear and GetInformationText reads _view.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexRefInterface
Imports pelnodexVarSetup
Imports FarPoint.Win.Spread

Public Class user영양사
    Implements IFoodStaff
    Private Sub sprSikdaeA_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles SikdaeSpread.CellDoubleClick
        LoadFromHistory()
    End Sub
    Private _view As I병원관련등록
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        txtYongYang.Text = "0"
        txtYongYangEtc.Text = "0"
        chkFoodAdd.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim m As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        ' The record to delete is identified only by the saup, ymd and gubun of the view's default
        ' model.
        FoodStaffRepository.Delete(_view.MUsrR, m.saup, m.ymd, m.gubun)
    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        Dim oSheet As SheetView = SikdaeSpread.Sheets(0)
        Dim data As List(Of FoodStaffModel) = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
        ' Rows are cleared before the empty check, so an empty result leaves an empty sheet.
        oSheet.RowCount = 0
        If data.Count = 0 Then
            modCommon.Msg("영양사 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        oSheet.RowCount = data.Count
        For i As Integer = 0 To data.Count - 1
            Dim item As FoodStaffModel = data.Item(i)
            ' Each row keeps its whole model in the first cell's Tag, which LoadFromHistory reads
            ' back.
            oSheet.Cells(i, 0).Tag = item
            ' Turns a yyyymmdd value into a dashed date, e.g. 20151001 becomes 2015-10-01.
            oSheet.Cells(i, 0).Value = Format(Val(item.ymd), "0000-00-00")
            modComSpread.CellX(oSheet, i, "인원수").Value = item.inwon
            modComSpread.CellX(oSheet, i, "등급").Value = item.grade
            modComSpread.CellX(oSheet, i, "기타인원수").Value = Val(item.etc1)
            modComSpread.CellX(oSheet, i, "치료식영양관리료산정").Value = (item.yes = "1")
        Next
    End Sub

    ''' <summary>
    ''' Save
    ''' </summary>
    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim data As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        data.inwon = Val(txtYongYang.Text)
        data.etc1 = Val(txtYongYangEtc.Text)

        ' Maps the count to a grade, e.g. 12 gives grade 2; below 3, grade keeps whatever the
        ' default model had.
        If data.inwon >= 15 Then
            data.grade = 1
        ElseIf data.inwon >= 10 And data.inwon <= 14 Then
            data.grade = 2
        ElseIf data.inwon >= 6 And data.inwon <= 9 Then
            data.grade = 3
        ElseIf data.inwon >= 3 And data.inwon <= 5 Then
            data.grade = 4
        End If

        ' String comparison on eight-digit yyyymmdd orders dates correctly, so ymd "20150930"
        ' stores "0" even when checked.
        data.yes = If(chkFoodAdd.Checked AndAlso data.ymd >= "20151001", "1", "0")

        Return FoodStaffRepository.Save(_view.MUsrR, data)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Return "영양사수 입력(전전월 평균을 적용)"
    End Function

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim oSheet As SheetView = SikdaeSpread.Sheets(0)
        If oSheet.RowCount = 0 Then
            Return
        End If
        ' Falls back to an empty model when the active cell has no Tag.
        Dim data As FoodStaffModel = If(oSheet.Cells(oSheet.ActiveRowIndex, 0).Tag, New FoodStaffModel())
        _view.Ymd = data.ymd
        txtYongYang.Text = data.inwon
        txtYongYangEtc.Text = Val(data.etc1)
        ' For earlier dates the checkbox keeps its current state.
        If _view.Ymd >= "20151001" Then
            chkFoodAdd.Checked = data.yes = "1"
        End If
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
        chkFoodAdd.Visible = _view.Ymd >= "20151001"
    End Sub
End Class
