Imports System.Windows.Forms
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread

''' <summary>
''' A control for editing a doctor grade and a "specialist 50% or more" flag per date, behind the
''' IFoodStaff interface. The host view passed to SetView supplies the Saup, Gubun, Ymd, MUsrR and
''' default model that every other member reads, so SetView must come first. Load fills the grid and
''' keeps each model in its row's first-cell Tag. LoadFromHistory (also run on double-click) copies
''' the active row back to the view date and the editors. Save checks the grade range for the date
''' before writing through FoodStaffRepository. Dates are yyyyMMdd strings compared as text.
''' </summary>
Public Class user의사등급

    Implements IFoodStaff

    ''' <summary>
    ''' Nothing until SetView runs, so any member called earlier fails when it dereferences this.
    ''' </summary>
    Private _view As I병원관련등록

    Private Sub sprSikdaeG_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeG.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        With sprSikdaeG.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            ' A Tag that is not a FoodStaffModel makes this cast throw.
            Dim item = DirectCast(.Cells(.ActiveRowIndex, 0).Tag, FoodStaffModel)
            _view.Ymd = item.ymd
            txtDoctorGrade.Text = item.grade
            ' Only the stored value "1" checks the box; any other value, empty included, clears
            ' it.
            chkDoctorPer.Checked = item.yes = "1"
        End With
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        txtDoctorGrade.Text = Nothing
        chkDoctorPer.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        ' The delete key is taken from the view's default model, not from the selected grid row.
        Dim items = _view.GetDefaultFoodStaffModel()
        FoodStaffRepository.Delete(_view.MUsrR, items.saup, items.ymd, items.gubun)
    End Sub

    ''' <summary>
    ''' Shows the box only when the site's kSetup4 is "Y" in any case and Ymd falls in [20100401,
    ''' 20210101). Equal-length digit strings sort like dates, so "20201231" shows the box and
    ''' "20210101" hides it.
    ''' </summary>
    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
        '''=====================================================================================================================
        '''   의사등급 체크버튼에 대한 Visible 설정 추가
        '''=====================================================================================================================
        chkDoctorPer.Visible = UCase(WKSREC(_view.Saup).kSetup4) = "Y" _
                                AndAlso _view.Ymd >= "20100401" _
                                AndAlso _view.Ymd < "20210101"
    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        With sprSikdaeG.Sheets(0)
            Dim items = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
            ' Rows are cleared before the empty check, so an empty result leaves no stale rows.
            .RowCount = 0
            If items.Count = 0 Then
                Msg("의사등급 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            .RowCount = items.Count
            For i As Integer = 0 To items.Count - 1
                Dim item = items(i)
                With .Cells(i, 0)
                    ' Double-click reads the model back from this Tag.
                    .Tag = item
                    ' Example: "20210101" becomes 2021-01-01.
                    .Value = Format(Val(item.ymd), "0000-00-00")
                End With
                CellX(sprSikdaeG.Sheets(0), i, "등급").Value = item.grade
                ' The flag column gets True only when yes is "1".
                CellX(sprSikdaeG.Sheets(0), i, "전문의50%이상").Value = item.yes = "1"
            Next i
        End With
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim item = _view.GetDefaultFoodStaffModel()

        ' Non-numeric text leaves the grade from the default model unchanged, and the range check
        ' below then decides.
        If IsNumeric(txtDoctorGrade.Text) = True Then item.grade = CInt(txtDoctorGrade.Text)

        '''==============================================================================
        '''  2021.01.01 부터 의료인력 조건 변경
        '''==============================================================================
        If item.ymd >= "20210101" Then
            ' From 20210101, only grades 1 to 4 are accepted and the flag is forced off. For
            ' example, grade 5 on "20210315" is rejected.
            If (item.grade < 1 Or item.grade > 4) Then
                Msg("의사등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtDoctorGrade.Focus()
                Return False
            Else
                item.yes = "0"
            End If
        Else
            ' Earlier dates accept grades 1 to 5.
            If (item.grade < 1 Or item.grade > 5) Then
                Msg("의사등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtDoctorGrade.Focus()
                Return False
            End If
        End If

        ' After 2021-01-01 the yes flag was just set to "0", and this check applies only to earlier
        ' dates, so a box that is still checked does not set it back to "1".
        If UCase(WKSREC(item.saup).kSetup4) = "Y" And Trim(item.ymd) >= "20100401" AndAlso Trim(item.ymd) < "20210101" AndAlso chkDoctorPer.Checked Then
            item.yes = "1"
        End If

        ' The specialist-50% flag is only allowed together with grade 1.
        If item.grade <> 1 And Trim(item.yes) = "1" Then
            ' For example, grade 2 with the box checked on "20150101" sets yes to "1" and is
            ' refused here.
            Msg("`전문의 50%이상`은 1등급인 경우만 가능합니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' The repository's result is the outcome of the whole save.
        Return FoodStaffRepository.Save(_view.MUsrR, item)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Dim HelpText As String

        ' The text follows the same kSetup4 switch and date thresholds as the checkbox, and is
        ' empty when the switch is off.
        If UCase(WKSREC(_view.Saup).kSetup4) <> "Y" Then
            HelpText = ""
        ElseIf _view.Ymd >= "20210101" Then
            HelpText = " 요양병원 의사등급(환자수 대 의사수의 비)" & vbCrLf &
                "   1등급 - 35:1이하이고 전문의 비율이 50%이상인경우" & vbCrLf &
                "   2등급 - 35:1이하이고 전문의 비율이 50%미만인경우" & vbCrLf &
                "   3등급 - 35:1초과 40:1이하" & vbCrLf &
                "   4등급 - 40:1초과"
        ElseIf _view.Ymd >= "20100401" Then
            HelpText = " 요양병원 의사등급(1등급 ~ 5등급) " & vbCrLf &
                "전문의 50%이상 => 1등급인경우 전문의수가 50%이상인경우 체크"
        Else
            HelpText = " 요양병원 의사등급(1등급 ~ 5등급) "
        End If

        Return HelpText
    End Function
End Class
