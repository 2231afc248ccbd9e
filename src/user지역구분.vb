' A user control that lists a hospital's region-classification records in a FarPoint grid and
' edits one record through a region combo box and a checkbox. The host view is supplied through
' SetView and must be set before Load, Save, Delete or LoadFromHistory, because each of them reads
' the business, category, date or user from it. Load fills the grid rows from FoodStaffRepository
' and keeps each model in its row's first-cell Tag. Double-clicking a row copies that model back
' into the view's date and the editors. Save and Delete start from the view's default model.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class user지역구분
    Implements IFoodStaff

    Private _view As I병원관련등록
    Private Sub AddComboBox()
        cmbRegion.AddItem("0", "0 해당없음")
        cmbRegion.AddItem("1", "1 의료취약지역")
        cmbRegion.AddItem("2", "2 특별시,광역시지역")
    End Sub

    Private Sub sprSikdaeJ_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeJ.CellDoubleClick
        LoadFromHistory()
    End Sub

    Sub New()
        InitializeComponent()
        ' The combo items are added only at run time, not in the designer.
        If Not ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Designtime Then
            AddComboBox()
        End If
    End Sub

    Public Sub SetView(ByVal view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        With sprSikdaeJ.Sheets(0)
            If .RowCount = 0 Then Return

            ' The model comes from the Tag that Load set on the active row.
            Dim m = CType(.Cells(.ActiveRowIndex, 0).Tag, FoodStaffModel)

            _view.Ymd = m.ymd
            cmbRegion.SetValue(m.grade)
            ' Only the string "1" checks the box; any other value unchecks it.
            chkObgy.Checked = m.yes = "1"
        End With
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        cmbRegion.EditValue = Nothing
        chkObgy.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim rt As FoodStaffModel = _view.GetDefaultFoodStaffModel
        FoodStaffRepository.Delete(_view.MUsrR, rt.saup, rt.ymd, rt.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        Dim f As FoodStaffModel = Nothing
        Dim sp = sprSikdaeJ.Sheets(0)
        Dim _list = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
        Dim getGrade = Function(grade As Integer) As String
                           Dim rt As String = Nothing
                           ' Grade 0 and any unlisted grade produce Nothing, so that cell is left
                           ' blank.
                           Select Case grade
                               Case 1 : rt = "1 의료취약지역"
                               Case 2 : rt = "2 특별시,광역시지역"
                           End Select
                           Return rt
                       End Function

        Dim getYes = Function(yes As String) As String
                         Return If(yes = "1", "1 분만취약지역", "")
                     End Function

        ' The rows are cleared first, so an empty result leaves the grid blank after the message.
        sp.RowCount = 0
        If _list.Count = 0 Then
            Msg("지역구분 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        sp.RowCount = _list.Count
        For r As Integer = 0 To _list.Count - 1
            f = _list(r)
            sp.Cells(r, 0).Tag = f

            ' The date is formatted through Val, so "20100401" displays as 2010-04-01.
            sp.Cells(r, 0).Value = Format(Val(f.ymd), "0000-00-00")
            CellX(sp, r, "지역구분").Value = getGrade(f.grade)
            CellX(sp, r, "분만취약지역").Value = getYes(f.yes)
        Next
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim rt = _view.GetDefaultFoodStaffModel
        rt.grade = Val(cmbRegion.GetValue)
        ' When the box is unchecked, yes keeps whatever the default model already holds.
        If chkObgy.Checked Then rt.yes = "1"
        Return FoodStaffRepository.Save(_view.MUsrR, rt)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        ' This is a string comparison, so it orders dates correctly only for eight-digit yyyymmdd
        ' values.
        If _view.Ymd >= "20100401" Then
            Return " 병원인 경우만 등록: 1.의료취약지역, 2:특별시,광역시구지역"
        Else
            Return " 병원(요양병원제외)인 경우만 등록"
        End If
    End Function
End Class
