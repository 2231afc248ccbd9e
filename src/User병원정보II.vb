' A user control for one hospital setting. Load reads the saved records for the view's Saup and
' Gubun into the spread grid, one row per model showing its date. Double-clicking a row copies
' that model back into the editing controls: a night-treatment code combo, seven day check boxes
' with an all-days box, and a door-open time. Save packs these into the model's yes, value1 and
' etc1 fields for FoodStaffRepository, while keys, date and user come from the view given to
' SetView, which must be called before any other method uses _view. value1 is a seven-character
' string, Sunday first, with "1" for a checked day.
Option Strict On
Option Explicit On
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class User병원정보II
    Implements IFoodStaff

    Private _view As I병원관련등록
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprWeekDay.ActiveSheet
        End Get
    End Property

    ''' <summary>
    ''' Codes "0" to "5" and their labels; both the combo items and the grid label lookup are built
    ''' from this, so a new code also needs adding to nightTreatNameSeek and to the codes Save
    ''' accepts.
    ''' </summary>
    Private Function GetDictOfNightTreat() As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"0", "해당없음"},
            {"1", "주당 50시간이상 "},
            {"2", "주당 40시간이상 ~ 50시간미만"},
            {"3", "주당 30시간이상 ~ 40시간미만"},
            {"4", "주당 20시간이상 ~ 30시간미만"},
            {"5", "주당 20시간미만"}
            }
    End Function

    ''' <summary>
    ''' The code is trimmed first, so " 3" maps like "3"; empty or any code outside 1 to 5 gives
    ''' 해당없음.
    ''' </summary>
    Private Function nightTreatNameSeek(ByVal nightTreat As String) As String
        Select Case Microsoft.VisualBasic.Trim(nightTreat)
            Case "1"
                nightTreatNameSeek = "주당 50시간이상"
            Case "2"
                nightTreatNameSeek = "주당 40시간이상 ~ 50시간미만"
            Case "3"
                nightTreatNameSeek = "주당 30시간이상 ~ 40시간미만"
            Case "4"
                nightTreatNameSeek = "주당 20시간이상 ~ 30시간미만"
            Case "5"
                nightTreatNameSeek = "주당 20시간미만"
            Case Else
                nightTreatNameSeek = "해당없음"
        End Select
    End Function

    Sub New()
        InitializeComponent()
        ' In the designer the combo is not filled, since item setup runs only at run time.
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime Then
            Exit Sub
        End If

        AddComboBoxes()
    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        ' With no rows there is no model to read, so the controls keep their values.
        If Sv.RowCount = 0 Then
            Exit Sub
        End If
        ' The Tag was set by Load, and the active row is the one just double-clicked.
        Dim model = CType(Sv.Cells(Sv.ActiveRowIndex, 0).Tag, pelnodexModCommon.FoodStaffModel)
        ' value1 needs at least seven characters, since indexes 0 to 6 are read below.
        Dim values As String() = GetWeekValue(model.value1)
        _view.Ymd = model.ymd

        cmbNightTreat.SetValue(model.yes)
        ' Setting chkWeekDay runs its handler, which sets all seven days; the next lines overwrite
        ' them, and each day change recomputes chkWeekDay.
        chkWeekDay.Checked = model.value1 = "1111111"
        chkSunday.Checked = values(0) = "1"
        chkMonday.Checked = values(1) = "1"
        chkTuesday.Checked = values(2) = "1"
        chkWednesday.Checked = values(3) = "1"
        chkThursday.Checked = values(4) = "1"
        chkFriday.Checked = values(5) = "1"
        chkSaturday.Checked = values(6) = "1"
        Dim time As DateTime
        ' etc1 holds "HHmm". When it is empty or cannot be parsed, dptTime is cleared.
        If Date.TryParseExact(model.etc1, "HHmm", Nothing, System.Globalization.DateTimeStyles.None, time) Then
            dptTime.EditValue = time
        Else
            dptTime.EditValue = Nothing
        End If
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        cmbNightTreat.EditValue = Nothing
        chkWeekDay.Checked = False
        chkSunday.Checked = False
        chkMonday.Checked = False
        chkTuesday.Checked = False
        chkWednesday.Checked = False
        chkThursday.Checked = False
        chkFriday.Checked = False
        chkSaturday.Checked = False
        dptTime.EditValue = Nothing
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        ' The record is keyed by saup, ymd and gubun from the view's default model, not by the
        ' selected grid row.
        Dim m = _view.GetDefaultFoodStaffModel()
        FoodStaffRepository.Delete(_view.MUsrR, m.saup, m.ymd, m.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties

    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        Dim models = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)

        Dim dictOfNightTreat = GetDictOfNightTreat()

        ' Rows are cleared before the empty check, so an empty result leaves an empty grid as well
        ' as the message.
        Sv.RowCount = 0

        If models.Count = 0 Then
            pelnodexModCommon.modCommon.Msg("병원정보II 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Sv.RowCount = models.Count
        For i As Integer = 0 To models.Count - 1
            Dim nameOfNightTreat As String = Nothing
            Dim model As pelnodexModCommon.FoodStaffModel = models(i)
            ' An unknown code leaves the label Nothing, so the cell shows only the code and a
            ' space.
            dictOfNightTreat.TryGetValue(model.yes, nameOfNightTreat)

            Dim values As String() = GetWeekValue(model.value1)
            Sv.Cells(i, 0).Tag = model
            ' A ymd such as "20240315" is read as a number and shown as "2024-03-15".
            Sv.Cells(i, 0).Value = Microsoft.VisualBasic.Format(Val(model.ymd), "0000-00-00")
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "야간진료관리료").Value = model.yes & " " & nameOfNightTreat
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "일요일").Value = values(0) = "1" '일요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "월요일").Value = values(1) = "1" '월요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "화요일").Value = values(2) = "1" '화요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "수요일").Value = values(3) = "1" '수요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "목요일").Value = values(4) = "1" '목요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "금요일").Value = values(5) = "1" '금요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "토요일").Value = values(6) = "1" '토요일
            pelnodexModComSpread.modComSpread.CellX(Sv, i, "개문시간").Value = pelnodexModCommon.modCommon.sFormat(model.etc1, "00:00")
        Next i

    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim model = _view.GetDefaultFoodStaffModel()
        Dim value2 As String '개문시간

        '야간진료관리료 선택값이 없거나 해당없음 선택된 경우 '0'
        model.yes = Microsoft.VisualBasic.Left(cmbNightTreat.Text, 1)
        ' Combo items read "code label", so the first character of the text is the code, e.g. "3"
        ' from "3 주당 30시간이상 ~ 40시간미만"; empty or other text becomes "0".
        Select Case Microsoft.VisualBasic.Trim(model.yes)
            Case "1", "2", "3", "4", "5"
                'ok
            Case Else
                model.yes = "0"
        End Select

        Dim weekCheckBoxes = {chkSunday, chkMonday, chkTuesday, chkWednesday, chkThursday, chkFriday, chkSaturday}
        ' Days are joined Sunday first, e.g. only Monday and Friday checked gives "0100010".
        Dim value1 = String.Join("", weekCheckBoxes.Select(Function(cb) If(cb.Checked, "1", "0")).ToArray())
        model.value1 = value1

        value2 = Format(dptTime.EditValue, "HHmm")
        ' A time of 09:30 gives "0930"; a blank result or "0000" is stored as empty, so midnight
        ' reads the same as no time.
        model.etc1 = If(String.IsNullOrWhiteSpace(value2) OrElse value2 = "0000", "", value2)

        '야간진료관리료가 '해당없음'(0) 이외인 경우에는 지정 요일이 지정되어야 함.
        If (Microsoft.VisualBasic.Trim(model.yes) >= "1") And (Val(value1) = 0) Then
            ' Reached when the code is 1 to 5 but value1 is all zeros (Val("0000000") is 0);
            ' nothing is saved and False is returned.
            pelnodexModCommon.modCommon.Msg("야간진료관리료 산정시에는 지정요일을 선택하여야 합니다.!!", MessageBoxButtons.OK, 1, "")
            Save = False
            Exit Function
        Else
            ' The result is whatever the repository reports.
            Save = FoodStaffRepository.Save(_view.MUsrR, model)
        End If

    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        ' Ymd is compared as text, which orders correctly for yyyyMMdd strings, e.g. "20231231" is
        ' below "20240101".
        If _view.Ymd >= "20240101" Then
            Return " 야간진료관리료 : 달빛어린이병원으로 지정된 의료기관에서" & vbCrLf &
                   "  지정된 요일의 운영시간(평일 18~24시, 토.일.공휴일 0~24시)에" & vbCrLf &
                   "  만 18세 이하 소아청소년 환자를 진료한 경우에 산정 "
        End If
        Return ""
    End Function

    Private Sub sprWeekDay_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprWeekDay.CellDoubleClick
        LoadFromHistory()
    End Sub

    ''' <summary>
    ''' True while a day handler sets chkWeekDay, so chkWeekDay's handler does not copy its value
    ''' onto every day; without it, unchecking one day would uncheck all seven.
    ''' </summary>
    Dim _CheckLoding As Boolean = False
    Private Sub chkWeekDay_CheckedChanged(sender As Object, e As EventArgs) Handles chkWeekDay.CheckedChanged
        If _CheckLoding Then
            Exit Sub
        End If

        Dim Value = chkWeekDay.Checked
        chkSunday.Checked = Value
        chkMonday.Checked = Value
        chkTuesday.Checked = Value
        chkWednesday.Checked = Value
        chkThursday.Checked = Value
        chkFriday.Checked = Value
        chkSaturday.Checked = Value
    End Sub

    ''' <summary>
    ''' Any single day change recomputes chkWeekDay: checked only when all seven days are checked.
    ''' </summary>
    Private Sub 체크박스_CheckedChanged(sender As Object, e As EventArgs) Handles chkSunday.CheckedChanged, chkMonday.CheckedChanged, chkTuesday.CheckedChanged, chkWednesday.CheckedChanged, chkThursday.CheckedChanged, chkFriday.CheckedChanged, chkSaturday.CheckedChanged
        _CheckLoding = True
        If chkSunday.Checked AndAlso chkMonday.Checked AndAlso chkTuesday.Checked AndAlso chkWednesday.Checked AndAlso chkThursday.Checked AndAlso chkFriday.Checked AndAlso chkSaturday.Checked Then
            chkWeekDay.Checked = True
        Else
            chkWeekDay.Checked = False
        End If
        _CheckLoding = False
    End Sub

    Private Sub AddComboBoxes()
        AddComboBox_NightTreat()
    End Sub

    Private Sub AddComboBox_NightTreat()
        For Each item In GetDictOfNightTreat()
            ' The key becomes the value and "code label" the text, which Save relies on to read
            ' the code.
            cmbNightTreat.AddItem(item.Key, String.Format("{0} {1}", item.Key, item.Value))
        Next
    End Sub

    Private Function GetWeekValue(value As String) As String()
        ' An empty value1 gives a zero-length array.
        Dim values(value.Length - 1) As String
        For i As Integer = 0 To value.Length - 1
            values(i) = value.Substring(i, 1)
        Next
        Return values
    End Function

End Class
