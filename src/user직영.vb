' Edits a record's 직영 code (0, 1 or 2), listing past records in a sheet and saving or deleting
' through FoodStaffRepository. The host passes in its I병원관련등록 view through SetView. Load fills the
' sheet from the view's Saup and Gubun. A double-click copies the chosen row's date to the view
' and its code to the combo. Save and Delete both start from the model the view returns from
' GetDefaultFoodStaffModel.
Imports briroLix.FoodStaffRepository
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModCommon.FoodStaffModel
Imports pelnodexModComSpread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread

Public Class user직영
    Implements IFoodStaff

    ''' <summary>
    ''' Only SetView assigns this, so SetView must run before Load, Save, Delete or LoadFromHistory,
    ''' which all read it.
    ''' </summary>
    Dim _view As I병원관련등록

    Public Sub New()
        '  이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        '  InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        If ComponentModel.LicenseManager.UsageMode <> Componentmodel.LicenseUsageMode.Designtime Then
            AddComboBoxJikYoung()
        End If
    End Sub
    Private Sub AddComboBoxJikYoung()
        ' Each code becomes an item such as "1 병원직영(영양사수 1명이상)", and code 0 shows as "0 해당없음".
        Dim gubuns = New String() {"0", "1", "2"}

        For Each gubun As String In gubuns
            cmbJikYoung.AddItem(gubun, $"{gubun} {GetJikyoungGubunString(gubun)}")
        Next
        cmbJikYoung.SelectedIndex = 0
    End Sub
    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub
    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory

        Dim sheet = sprSikdaeD.Sheets(0)
        ' With no rows there is no active row to read, so it returns early.
        If sheet.RowCount = 0 Then Exit Sub

        ' Load keeps the whole model in column 0's Tag, so reading a row needs no further lookup.
        Dim model = CType(sheet.Cells(sheet.ActiveRowIndex, 0).Tag, FoodStaffModel)

        _view.Ymd = model.ymd
        cmbJikyoung.SetValue(model.yes)
    End Sub

    Private Sub sprSikdaeD_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSikdaeD.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        cmbJikyoung.SetValue("0")
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim model As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        FoodStaffRepository.Delete(_view.MUsrR, model.saup, model.ymd, model.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
    End Sub

    Sub Load() Implements IFoodStaff.Load
        Dim sheet = sprSikdaeD.Sheets(0)
        Dim models = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
        ' The old rows are cleared first, so an empty result leaves the sheet empty as well as
        ' showing the message.
        sheet.RowCount = 0

        If models.Count = 0 Then
            Msg("직영 관련정보가 없습니다.!! 입력해 주세요.!!")
            Exit Sub
        End If

        sheet.RowCount = models.Count
        For i = 0 To models.Count - 1
            Dim model = models(i)
            sheet.Cells(i, 0).Tag = model
            ' Val turns the text date into a number and Format inserts dashes, so "12345678"
            ' becomes "1234-56-78".
            sheet.Cells(i, 0).Value = Format(Val(model.ymd), "0000-00-00")
            sheet.CellX(i, "직영구분").Value = model.yes & " " & GetJikyoungGubunString(model.yes)
        Next
    End Sub

    Function Save() As Boolean Implements IFoodStaff.Save
        Dim model = _view.GetDefaultFoodStaffModel()
        ' Only the 직영 code comes from this control, and the other fields come from the view's
        ' default model.
        model.yes = cmbJikyoung.GetValue()
        Return FoodStaffRepository.Save(_view.MUsrR, model)
    End Function

    Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Return " 병원 직영인 경우 선택" & vbCrLf &
               "   1. 병원직영(영양사수 1명이상) : 전전월 영양사수가 1명이상인 경우 선택" & vbCrLf &
               "   2. 병원직영(즉시적용) : 전전월에는 영양사가 없었으나, 현재 근무하는 경우 선택"
    End Function

    ''' <summary>
    ''' Any code other than "1" or "2", including an empty one, maps to 해당없음.
    ''' </summary>
    Private Function GetJikyoungGubunString(jikyoung As String) As String
        Select Case jikyoung
            Case "1"
                Return "병원직영(영양사수 1명이상)"
            Case "2"
                Return "병원직영(즉시적용)"
            Case Else
                Return "해당없음"
        End Select
    End Function
End Class
