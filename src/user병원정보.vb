' A user control for viewing and editing date-stamped hospital billing-setting records
' (FoodStaffModel) for the view passed to SetView, which must be called before any other member
' because they all read _view. IFoodStaff_Load fetches the records for the view's Saup and Gubun,
' adjusts some fields, fills the grid and keeps each model in its row's first-cell Tag.
' Double-clicking a row runs LoadFromHistory, which copies that model into the checkboxes and
' combos. Save reads the controls back into the view's default model under date- and
' kSetup4-dependent rules and passes it to FoodStaffRepository. SetControlProperties shows or
' hides panels, the grid column and captions based on the same inputs.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports System.ComponentModel
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class user병원정보
  Implements IFoodStaff

  Private _view As I병원관련등록

#Region "Properties"

  ''' <summary>
  ''' Ymd is compared as a string, so this ordering is chronological only while Ymd holds
  ''' fixed-width year-month-day digits.
  ''' </summary>
  Private ReadOnly Property UseInfectGasan As Boolean
    Get
      Return _view.Ymd >= "20220801"
    End Get
  End Property

#End Region

#Region "Functions"

#Region " AddComboBoxes "

  ''' <summary>
  ''' These code-to-label maps both fill the combos and label stored codes in the grid, so the combo
  ''' codes and the grid text come from one source.
  ''' </summary>
  Private Function GetDictOfSpecialGrade() As Dictionary(Of String, String)
    Return New Dictionary(Of String, String) From {
      {"0", "해당없음"},
      {"1", "가등급"},
      {"2", "나등급"},
      {"3", "다등급"}
    }
  End Function

  Private Function GetDictOfSafe() As Dictionary(Of String, String)
    Return New Dictionary(Of String, String) From {
      {"0", "해당없음"},
      {"1", "100~200병상 미만"},
      {"2", "200병상 이상"}
    }
  End Function

  Private Function GetDictOfInfect() As Dictionary(Of String, String)
    Return New Dictionary(Of String, String) From {
      {"0", "해당없음"},
      {"1", "1등급"},
      {"2", "2등급"},
      {"3", "3등급"}
    }
  End Function

  Private Function GetDictOf질지원금() As Dictionary(Of String, String)
    Return New Dictionary(Of String, String) From {
      {"0", "해당없음"},
      {"1", "상위10%이하"},
      {"2", "상위10%초과 ~ 상위30%이하"},
      {"3", "직전평가대비향상(4등급이상)"}
    }
  End Function

  Private Sub AddComboBoxes()
    AddComboBox_SpecialGrade()
    AddComboBox_Safe()
    AddComboBox_Infect()
    AddComboBox_질지원금()
  End Sub

  ''' <summary>
  ''' Items are shown as "code label", and Save reads the code back as the first character of Text,
  ''' so every key must be a single character.
  ''' </summary>
  Private Sub AddComboBox_SpecialGrade()
    For Each item In GetDictOfSpecialGrade()
      cmbSpecialGrade.AddItem(item.Key, $"{item.Key} {item.Value}")
    Next
  End Sub

  Private Sub AddComboBox_Safe()
    For Each item In GetDictOfSafe()
      cmbSafe.AddItem(item.Key, $"{item.Key} {item.Value}")
    Next
  End Sub

  Private Sub AddComboBox_Infect()
    For Each item In GetDictOfInfect()
      cmbInfect.AddItem(item.Key, $"{item.Key} {item.Value}")
    Next
  End Sub

  Private Sub AddComboBox_질지원금()
    For Each item In GetDictOf질지원금()
      cmbLDRGQuality.AddItem(item.Key, $"{item.Key} {item.Value}")
    Next
  End Sub

#End Region

  ''' <summary>
  ''' From the cutoff onward, each call also clears the combo's text, including every time chkInfect
  ''' changes.
  ''' </summary>
  Private Sub ChangeCmbInfectProperties()
    If _view.Ymd >= "20230701" Then
      cmbInfect.Enabled = chkInfect.Checked
      cmbInfect.Text = Nothing
    Else
      cmbInfect.Enabled = True
    End If
  End Sub

  Private Sub chkInfect_CheckedChanged(sender As Object, e As EventArgs) Handles chkInfect.CheckedChanged
    ChangeCmbInfectProperties()
  End Sub

  Private Sub sprSikdaeN_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSikdaeN.CellDoubleClick
    LoadFromHistory()
  End Sub

  Private Sub chkSafe_CheckedChanged(sender As Object, e As EventArgs) Handles chkSafe.CheckedChanged
    SetControlProperties()
  End Sub

#End Region

#Region "Public Methods"

  Public Sub New()
    InitializeComponent()
    ' In the designer, _view is unset and the combos need not be filled, so setup stops after
    ' InitializeComponent.
    If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
      Return
    End If
    AddComboBoxes()
    ' The binding keeps chkInfectGasan enabled only while chkInfect is checked.
    chkInfectGasan.DataBindings.Add("Enabled", chkInfect, "Checked")
  End Sub

  Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
    _view = view
  End Sub

  Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
    Dim sheet As SheetView = sprSikdaeN.Sheets(0)
    If sheet.RowCount = 0 Then
      Return
    End If

    ' The Tag holds the model stored by IFoodStaff_Load. A row without one falls back to an empty
    ' model.
    Dim tag = sheet.Cells(sheet.ActiveRowIndex, 0).Tag
    Dim foodStaff As FoodStaffModel = If(tag Is Nothing, New FoodStaffModel(), tag)

    ' Ymd is set first because the checkbox handlers fired below (SetControlProperties,
    ' ChangeCmbInfectProperties) read _view.Ymd.
    _view.Ymd = foodStaff.ymd

    ' Setting chkSafe can fire SetControlProperties, which unchecks chkTwinBed. For that reason
    ' chkTwinBed is assigned later, after this line.
    chkSafe.Checked = foodStaff.grade = 1
    cmbSpecialGrade.SetValue(foodStaff.yes)
    chkSpecialCategory.Checked = foodStaff.etc1 = "1"
    chkInfect.Checked = foodStaff.etc2 = "1"
    cmbSafe.SetValue(foodStaff.etc3)
    chkTwinBed.Checked = foodStaff.etc4 = "1"
    chkResClinic.Checked = foodStaff.etc5 = "1"
    ' cmbInfect is filled after chkInfect because changing chkInfect can clear cmbInfect's text.
    cmbInfect.SetValue(CStr(foodStaff.inwon))
    chkInfectGasan.Checked = foodStaff.value1 = "1"
    cmbLDRGQuality.SetValue(foodStaff.value2)
    chkLockWardManage.Checked = foodStaff.value3 = "1"
  End Sub

  Public Sub Clear() Implements IFoodStaff.Clear
    chkSafe.Checked = False
    cmbSpecialGrade.EditValue = Nothing
    chkSpecialCategory.Checked = False
    chkInfect.Checked = False
    cmbSafe.EditValue = Nothing
    chkTwinBed.Checked = False
    chkResClinic.Checked = False
    cmbInfect.EditValue = Nothing
    chkInfectGasan.Checked = False
    cmbLDRGQuality.EditValue = Nothing
    chkLockWardManage.Checked = False
  End Sub

  Public Sub Delete() Implements IFoodStaff.Delete
    ' The delete is keyed by the default model's saup, ymd and gubun, not by the selected grid
    ' row.
    Dim model = _view.GetDefaultFoodStaffModel()
    FoodStaffRepository.Delete(_view.MUsrR, model.saup, model.ymd, model.gubun)
  End Sub

  Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
    pnlSafe.Visible = False

    ' Every call hides and unchecks chkTwinBed before deciding again, so a stored twin-bed flag is
    ' lost unless it is set after this method runs.
    chkTwinBed.Visible = False
    chkTwinBed.Checked = False

    If chkSafe.Checked Then
      If _view.Ymd >= "20200701" _
        AndAlso UCase(WKSREC(_view.Saup).kSetup4) <> "Y" _
        AndAlso UCase(WKSREC(_view.Saup).kSetup10) = "M" _
        AndAlso WSREC.HanLocalYn = False Then
        pnlSafe.Visible = True
      Else
        ' If chkSafe is checked but these conditions fail, pnlSafe stays hidden and pnlInfect, the
        ' quality band, the policy-fee column and their captions are still updated below.
        pnlSafe.Visible = False
      End If
    End If

    If _view.Ymd >= "20200701" And UCase(WKSREC(_view.Saup).kSetup4) <> "Y" _
      And UCase(WKSREC(_view.Saup).kSetup10) = "M" Then
      chkTwinBed.Visible = True
    End If

    ' 2010년4월1일부터 폐쇄병동 감염예방관리료 산정요건
    Dim 폐쇄병동 As Boolean = UCase(WKSREC(_view.Saup).kSetup4) = "Y" And _view.Ymd >= "20100401"

    Dim nSheet = sprSikdaeN.Sheets(0)

    ' From the later cutoff, the infection panel is always shown. Before it, the panel is hidden
    ' when 폐쇄병동 is true.
    If _view.Ymd >= "20230701" Then
      pnlInfect.Visible = True
    Else
      pnlInfect.Visible = Not 폐쇄병동
    End If

    ChangeCmbInfectProperties()

    chkInfect.Text = If(폐쇄병동, "감염예방.관리료 산정", "감염예방.관리료 산정(폐쇄병동)")

    nSheet.Columns("요양병원정책가산료산정").Visible = UseInfectGasan
    chkInfectGasan.Visible = UseInfectGasan

    ' 폐쇄병동이고 20230701부터 질지원금 산정
    If 폐쇄병동 Then
      pnlLDRGQuality.Visible = _view.Ymd >= "20230701"
    Else
      pnlLDRGQuality.Visible = False
    End If

    If UseInfectGasan Then
      If 폐쇄병동 Then
        ' Only the header text varies in this branch. chkInfectGasan.Text is assigned only in the
        ' other branch.
        nSheet.ColumnHeader.Cells(0, nSheet.Columns("요양병원정책가산료산정").Index).Value = "요양병원정책가산료산정"
      Else
        chkInfectGasan.Text = "폐쇄병동 정책가산료 산정"
        nSheet.ColumnHeader.Cells(0, nSheet.Columns("요양병원정책가산료산정").Index).Value = "폐쇄병동정책가산료산정"
      End If
    End If
  End Sub
#End Region

#Region "Interface Implementations"

  Private Sub IFoodStaff_Load() Implements IFoodStaff.Load
    Dim nSheet = sprSikdaeN.Sheets(0)
    Dim models = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)

    ' Rows are cleared before the empty check, so no earlier records remain on screen when nothing
    ' is found.
    nSheet.RowCount = 0
    If models.Count = 0 Then
      Msg("병원정보 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
      Return
    End If

    nSheet.RowCount = models.Count

    Dim dicSpecialGrade = GetDictOfSpecialGrade()
    Dim dicSafe = GetDictOfSafe()
    Dim dicInfect = GetDictOfInfect()
    Dim dic질지원금 = GetDictOf질지원금()

    For row As Integer = 0 To models.Count - 1
      Dim model = models(row)
      Dim 전문병원등급 = String.Empty
      Dim 보안기준충족 = String.Empty
      Dim 감염_예방관리료등급 = String.Empty
      Dim 질지원금 = String.Empty

      dicSpecialGrade.TryGetValue(model.yes, 전문병원등급)
      dicSafe.TryGetValue(model.etc3, 보안기준충족)
      dicInfect.TryGetValue(CStr(model.inwon), 감염_예방관리료등급)
      dic질지원금.TryGetValue(model.value2, 질지원금)

      ' For kSetup4 "Y" records inside this date window, inwon is always zeroed. If etc2 is "1"
      ' and inwon is 1, value1 becomes 1; if etc2 is not "1", value1 becomes 0. This runs after
      ' the label lookup, so the grade column still shows the original inwon. The rewritten model
      ' goes into the Tag, so LoadFromHistory sees the changed values.
      If UCase(WKSREC(model.saup).kSetup4) = "Y" _
         And model.ymd >= "20220801" _
         AndAlso model.ymd < "20230701" Then

        ' 감염예방관리료만 대상 자격이며
        ' 감염.예방관리료등급은 해당없음(숫자입력 안됨),
        ' 폐쇄병동 정책가산료(value1) = 1
        If model.etc2 = "1" Then
          If model.inwon = 1 Then
            model.value1 = 1
          End If
          model.inwon = 0
        Else
          model.inwon = 0
          model.value1 = 0
        End If
      End If

      ' Any grade other than 1 is shown and kept as 0.
      If model.grade <> 1 Then
        model.grade = 0
      End If

      nSheet.Cells(row, 0).Tag = model
      ' Val drops non-digits and the format inserts dashes, so "12345678" is shown as
      ' "1234-56-78".
      nSheet.Cells(row, 0).Value = Format(Val(model.ymd), "0000-00-00")
      nSheet.Cells(row, 1).Value = IIf(model.grade = 1, True, False)

      CellX(nSheet, row, "전문병원등급").Value = model.yes & " " & 전문병원등급
      CellX(nSheet, row, "안.이비인후과분야").Value = model.etc1 = "1"
      CellX(nSheet, row, "감염예방관리료산정").Value = model.etc2 = "1"
      ' This is a string comparison, so an etc3 of "0" (or an empty one) leaves the cell blank.
      CellX(nSheet, row, "보안기준충족여부").Value = If(model.etc3 > "0", $"{model.etc3} {보안기준충족}", "")
      CellX(nSheet, row, "1인실기본입원료지원대상").Value = model.etc4 = "1"
      CellX(nSheet, row, "호흡기전담클리닉여부").Value = model.etc5 = "1"
      CellX(nSheet, row, "감염.예방관리료등급").Value = 감염_예방관리료등급

      '  폐쇄병동일 경우  on
      CellX(nSheet, row, "요양병원정책가산료산정").Value = model.value1 = "1"
      ' An empty or unknown value2 still produces the text with a trailing space and no label.
      CellX(nSheet, row, "질지원금").Value = $"{model.value2} {질지원금}"
      CellX(nSheet, row, "폐쇄병동집중관리료").Value = model.value3 = "1"
    Next
  End Sub

  Public Function Save() As Boolean Implements IFoodStaff.Save
    Dim model = _view.GetDefaultFoodStaffModel()

    model.grade = IIf(chkSafe.Checked, "1", "0")

    ' The code is the first character of the combo text: "2 나등급" gives "2". An empty or unlisted
    ' text stores "0".
    model.yes = Strings.Left(cmbSpecialGrade.Text, 1)
    Dim ckYes = Trim(model.yes)
    If ckYes <> "1" AndAlso ckYes <> "2" AndAlso ckYes <> "3" Then
      model.yes = "0"
    End If

    model.etc1 = 0
    If (chkSpecialCategory.Checked) Then
      model.etc1 = 1
    End If

    model.etc2 = If(chkInfect.Checked, "1", "0")

    model.etc3 = "0"

    '안전관리료 산정 기준적용일  2020년7월1일
    If model.grade = 1 And Trim(model.ymd) >= "20200701" Then
      model.etc3 = Strings.Left(cmbSafe.Text, 1)
      If Val(model.etc3) < 1 Or Val(model.etc3) > 2 Then
        model.etc3 = "0"
      End If
    End If

    model.etc4 = If(chkTwinBed.Checked, "1", "0")

    model.etc5 = If(chkResClinic.Checked, "1", "0")
    ' For example, "3 3등급" gives inwon 3, while empty text gives 0 and is then clamped to 0.
    model.inwon = Val(Strings.Left(cmbInfect.Text, 1))
    If model.inwon < 1 OrElse model.inwon > 3 Then model.inwon = 0

    ' For kSetup4 "Y", the grade is kept only from the cutoff onward and only when etc2 is "1".
    ' value2 is read from the combo only in this branch; otherwise it keeps the default model's
    ' value.
    If UCase(WKSREC(_view.Saup).kSetup4) = "Y" Then
      ' 20230701부터 감염등급이 폐쇄병동의 경우에도 산정한다.
      '. 대부분은 2등급이겠으나 1,3등급 있을 수 있으므로...
      If _view.Ymd < "20230701" Or model.etc2 <> "1" Then
        model.inwon = 0
      End If

      model.value2 = cmbLDRGQuality.GetValue()
    End If

    ' 20220801 이후
    If UseInfectGasan AndAlso
       model.etc2 = "1" AndAlso
       chkInfectGasan.Checked Then
      ' value1 is only ever raised to "1" here. When the condition fails, it keeps whatever the
      ' default model held.
      model.value1 = "1"
    End If

    ' 20240101부터 폐쇄병동 집중관리료 산정
    If _view.Ymd >= "20240101" Then
      ' Before this cutoff, value3 is left as the default model provides it.
      model.value3 = If(chkLockWardManage.Checked, "1", "0")
    End If

    ' Success is whatever the repository reports. No field is checked here beyond the clamps
    ' above.
    Return FoodStaffRepository.Save(_view.MUsrR, model)
  End Function

  ''' <summary>
  ''' The notice text is chosen by Ymd and, from the cutoff onward, by WSREC.HanLocalYn.
  ''' </summary>
  Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
    Dim strFrame As String
    If _view.Ymd >= "20200701" Then
      If WSREC.HanLocalYn Then
        strFrame = " 2021년 3월 29일 한방병원 입원환자 안전관리료 산정방법 변경" & vbCrLf &
                 "    한방병원의료기관으로 200병상이상인 경우 적용가능 "
      Else
        strFrame = " 2020년 7월 1일부터 입원환자 안전관리료 산정방법 변경" & vbCrLf &
                  "    보안기준 충족시 100병상이상인 경우 적용가능 " & vbCrLf &
                  "    보안기준 미충족시 200병상이상인 경우 적용가능 "
      End If
    Else
      strFrame = " 2017년 10월 1일 입원환자 안전관리료 산정여부" & vbCrLf &
                 "    병원급의료기관으로 200병상이상인 경우 적용가능 "
    End If

    Return strFrame
  End Function

#End Region

End Class
