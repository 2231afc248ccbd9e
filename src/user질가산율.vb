' A user control that edits and lists a grade plus two yes/no flags through the IFoodStaff
' contract. SetView must be called first, since every other member reads the shared _view. Load
' fills the grid from FoodStaffRepository and keeps each model in its row's first-cell Tag. A
' double-click, or LoadFromHistory, copies the active row back into the combo and checkboxes. Save
' and Delete take their key fields from the view's default model and pass them to the repository.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class user질가산율
    Implements IFoodStaff

    Private _view As I병원관련등록

    Public Sub New()
        InitializeComponent()
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime Then Exit Sub
    End Sub

    ''' <summary>
    ''' Rebuilds the grade list for the given date. The comparison is an ordinal string compare, so
    ''' it is correct only for 8-digit yyyyMMdd text. For example, "20231231" gets grades 0-4 and
    ''' "20240101" gets grades 0-6.
    ''' </summary>
    Private Sub AddComboBox(ByVal Ymd As String)
        With cmbQuality0
        .Properties.Items.Clear()
        If Trim(Ymd) >= "20240101" Then
            .AddItem("0", "0 해당없음")
            .AddItem("1", "1 1등급(8%)")
            .AddItem("2", "2 2등급(6%)")
            .AddItem("3", "3 3등급(4%)")
            .AddItem("4", "4 4등급(3%)")
            .AddItem("5", "5 5등급(2%)")
            .AddItem("6", "6 6등급(1%)")
        Else
            .AddItem("0", "0 해당없음")
            .AddItem("1", "1 1등급(4%)")
            .AddItem("2", "2 2등급(3%)")
            .AddItem("3", "3 3등급(2%)")
            .AddItem("4", "4 4등급(1%)")
        End If
        End With
    End Sub
    Private Sub sprSikdaeM_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeM.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub SetView(ByVal view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim spd = sprSikdaeM.Sheets(0)

        ' An empty grid has no active row, so it is left alone.
        If spd.RowCount = 0 Then Return

        ' The Tag holds the model that Load stored for that row.
        Dim item As FoodStaffModel = CType(spd.Cells(spd.ActiveRowIndex, 0).Tag, FoodStaffModel)

        With item
            ' Updating the view's date also changes which list the next combo popup builds and
            ' which text GetInformationText returns.
            _view.Ymd = .ymd
            cmbQuality0.Text = .grade & " " & ModKt.QualityNameSeek(.grade, .ymd)
            chkQuality1.Checked = IIf(.yes = "1", True, False)
            chkQuality2.Checked = IIf(.etc1 = "1", True, False)
        End With
    End Sub


    Public Sub Clear() Implements IFoodStaff.Clear
        cmbQuality0.Text = Nothing
        chkQuality1.Checked = False
        chkQuality2.Checked = False
    End Sub


    Public Sub Delete() Implements IFoodStaff.Delete
        ' The key comes from the view's current defaults, not from the grid row the user selected.
        Dim item As FoodStaffModel = _view.GetDefaultFoodStaffModel
        FoodStaffRepository.Delete(_view.MUsrR, item.saup, item.ymd, item.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        Dim spd = sprSikdaeM.Sheets(0)

        Dim items = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
        ' Rows are cleared before the empty check, so a result with no records leaves an empty
        ' grid and then shows the message.
        spd.RowCount = 0

        If items.Count = 0 Then
            modCommon.Msg("질가산율 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        spd.RowCount = items.Count

        For i = 0 To items.Count - 1
            With items(i)
                spd.Cells(i, 0).Tag = items(i)
                ' A ymd of "20240315" becomes the number 20240315 and is shown as "2024-03-15".
                spd.Cells(i, 0).Value = Format(Val(items(i).ymd), "0000-00-00")
                modComSpread.CellX(spd, i, "진단검사").Value = .grade & " " & ModKt.QualityNameSeek(.grade, .ymd)
                ' The stored "1"/"0" flags are shown as Boolean cell values.
                modComSpread.CellX(spd, i, "핵의학적검사").Value = (.yes = "1")
                modComSpread.CellX(spd, i, "병리검사").Value = (.etc1 = "1")
            End With
        Next
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim item As FoodStaffModel = _view.GetDefaultFoodStaffModel

        ' An empty selection gives Val 0, which means grade 0.
        item.grade = CInt(Val(cmbQuality0.GetValue()))

        ' The allowed range depends on the model's own date. For example, grade 5 with ymd
        ' "20231115" is outside 1-4 and is saved as 0.
        If Trim(item.ymd) >= "20240101" Then
            If Val(item.grade) < 1 Or Val(item.grade) > 6 Then item.grade = 0
        Else
            If Val(item.grade) < 1 Or Val(item.grade) > 4 Then item.grade = 0
        End If

        ' Flags are written as "1"/"0", the same form that Load and LoadFromHistory read back.
        item.yes = If(chkQuality1.Checked, "1", "0")
        item.etc1 = If(chkQuality2.Checked, "1", "0")

        Return FoodStaffRepository.Save(_view.MUsrR, item)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        ' Uses the same 20240101 cutoff as the combo list and the grade check in Save.
        If Trim(_view.Ymd) >= "20240101" Then
            GetInformationText = " 검사료 질가산율" & vbCrLf &
                             "    진단검사 질가산(1~6등급) " & vbCrLf &
                             "       1등급(8%)" & vbCrLf &
                             "       2등급(6%)" & vbCrLf &
                             "       3등급(4%)" & vbCrLf &
                             "       4등급(3%)" & vbCrLf &
                             "       5등급(2%)" & vbCrLf &
                             "       6등급(1%)" & vbCrLf &
                             "    핵의학적 검사 질가산(4%)" & vbCrLf &
                             "    병리검사 질가산(4%)"
        Else
            GetInformationText = " 2017년 7월 1일 질가산율 적용" & vbCrLf &
                             "    진단검사 질가산(1~4등급) " & vbCrLf &
                             "       1등급(4%)" & vbCrLf &
                             "       2등급(3%)" & vbCrLf &
                             "       3등급(2%)" & vbCrLf &
                             "       4등급(1%)" & vbCrLf &
                             "    핵의학적 검사 질가산(4%)" & vbCrLf &
                             "    병리검사 질가산(4%)"
        End If
    End Function

    ''' <summary>
    ''' The list is rebuilt on every popup so it always matches the view's current date.
    ''' </summary>
    Private Sub cmbQuality0_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmbQuality0.QueryPopUp
        AddComboBox(_view.Ymd)
    End Sub

End Class
