' Edits intensive care nursing-grade records for a host view that supplies the date, site, default
' ward type and a default record. SetView must run first: it stores the view and fills both
' combos, and setting the ward index there raises the selection event, which reloads the history
' grid for that ward. Load tags each grid row with its model, and a double-click copies the active
' row back into the editors. Save, Delete and the help text all branch on whether the date string
' is at or after 20240101. From that date a letter grade is kept per ward type and the ward and
' doctor combos are shown; before it, a numeric grade is used and the combos are hidden.
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class user중환자실
    Implements IFoodStaff

    ''' <summary>
    ''' Host view, assigned only in SetView; every other member reads it, so none can run before
    ''' SetView.
    ''' </summary>
    Private _view As I병원관련등록

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Private Sub sprSikdaeH_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeH.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub SetView(ByVal view As I병원관련등록) Implements IFoodStaff.SetView
        ' Assigned before the combo is filled because setting SelectedIndex below raises
        ' cmbICU_SelectedIndexChanged, which reads _view through Load.
        _view = view
        With cmbICU
            .AddItem("H", "H 일반중환자실")
            .AddItem("O", "O 신생아중환자실")
            .AddItem("P", "P 소아중환자실")
            .SelectedIndex = 0
        End With

        With cmbICUDoctor
            .AddItem("", "")
            .AddItem("1", "1 15:1이상 ~ 20:1미만")
            .AddItem("2", "2 10:1이상 ~ 15:1미만")
            .AddItem("3", "3  5:1이상 ~ 10:1미만")
            .AddItem("4", "4  5:1미만")
        End With
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim sh As FarPoint.Win.Spread.SheetView = sprSikdaeH.Sheets(0)
        If sh.RowCount = 0 Then
            Exit Sub
        End If

        ' The model comes from the tag that Load stores on column 0 of each row, taken from the
        ' active row.
        Dim data As FoodStaffModel = sh.Cells(sh.ActiveRowIndex, 0).Tag

        _view.Ymd = data.ymd
        ' Date strings in yyyymmdd form compare correctly as text, e.g. "20231231" < "20240101",
        ' so older records show the numeric grade instead of value1.
        txtICUGrade.Text = If(Trim(data.ymd) >= "20240101", data.value1, data.grade)
        chkICUdoctor.Checked = If(data.yes = "1", True, False)
        ' The text is rebuilt as code, space, ratio, which equals a combo item's text; a blank
        ' code gives a single space.
        cmbICUDoctor.Text = data.etc1 & " " & ICUDoctorNameSeek(data.etc1)

        ' Visibility follows the loaded record's date, not the view's current date.
        ICUClear20240101(data.ymd)
    End Sub

    Private Sub ICUClear20240101(Ymd As String)
        If Trim(Ymd) >= "20240101" Then
            lblICU.Visible = True
            cmbICU.Visible = True
            lblICUDoctor.Visible = True
            cmbICUDoctor.Visible = True
        Else
            lblICU.Visible = False
            cmbICU.Visible = False
            lblICUDoctor.Visible = False
            cmbICUDoctor.Visible = False
        End If
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        txtICUGrade.Text = Nothing
        chkICUdoctor.Checked = False
        cmbICUDoctor.Text = ""

        ' After clearing, visibility follows the view's current date.
        ICUClear20240101(_view.Ymd)

    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim data As pelnodexModCommon.FoodStaffModel = _view.GetDefaultFoodStaffModel

        ' From 20240101 Save keys the entry by the ward type (H, O, P).
        FoodStaffRepository.Delete(_view.MUsrR, data.saup, data.ymd, If(Trim(data.ymd) >= "20240101", cmbICU.GetValue, data.gubun))
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties

    End Sub

    Private Sub Load() Implements IFoodStaff.Load
        Dim sh As FarPoint.Win.Spread.SheetView = sprSikdaeH.Sheets(0)
        ' A blank ward value falls back to the view's default ward type.
        Dim gubun As String = cmbICU.GetValue
        gubun = If(Trim(gubun) <> "", gubun, _view.Gubun)
        Dim sikdaes As List(Of FoodStaffModel) = FoodStaffRepository.GetFoodStaffs(_view.Saup, gubun)

        ' Rows are cleared before the empty check, so no previous ward's rows stay visible when
        ' nothing is found.
        sh.RowCount = 0
        If sikdaes.Count = 0 Then
            Msg("중환자실 간호등급 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sh.RowCount = sikdaes.Count
        For I As Integer = 0 To sikdaes.Count - 1
            With sikdaes(I)
                sh.Cells(I, 0).Tag = sikdaes(I)
                ' e.g. "20240315" becomes 20240315 and is formatted as "2024-03-15".
                sh.Cells(I, 0).Value = Format(Val(.ymd), "0000-00-00")
                sh.CellX(I, "등급").Value = If(Trim(.ymd) >= "20240101", .value1, .grade)
                sh.CellX(I, "전담의존재여부").Value = If(.yes = "1", True, False)
                sh.CellX(I, "전담전문의등급").Value = .etc1 & " " & ICUDoctorNameSeek(.etc1)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Returns the ratio text that follows the code in each cmbICUDoctor item. For "3", code, space
    ''' and the leading space here give "3  5:1이상 ~ 10:1미만", which matches the item text exactly;
    ''' any other code yields "".
    ''' </summary>
    Private Function ICUDoctorNameSeek(ByVal ICUDoctor As String) As String
        Dim ICUDoctorName As String
        Select Case Trim(ICUDoctor)
            Case "1"
                ICUDoctorName = "15:1이상 ~ 20:1미만"
            Case "2"
                ICUDoctorName = "10:1이상 ~ 15:1미만"
            Case "3"
                ICUDoctorName = " 5:1이상 ~ 10:1미만"
            Case "4"
                ICUDoctorName = " 5:1미만"
            Case Else
                ICUDoctorName = ""
        End Select
        Return ICUDoctorName
    End Function

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim data As FoodStaffModel = _view.GetDefaultFoodStaffModel
        ' From 20240101 the ward type comes from the combo, and it must be H, O or P.
        If Trim(data.ymd) >= "20240101" Then
            data.gubun = cmbICU.GetValue
            Select Case UCase(data.gubun)
                Case "H", "O", "P"
                    '계속 진행
                Case Else
                    Msg("중환자실 구분을 선택하세요.!!", vbInformation, 1, "")
                    Return False
            End Select
            data.value1 = UCase(txtICUGrade.Text)
            ' Allowed grades depend on the ward: general S, A, 1–7; neonatal S, A, 1–4; pediatric
            ' S, A, 1–3.
            Select Case UCase(data.gubun)
                Case "H"
                    Select Case UCase(data.value1)
                        Case "S", "A", "1", "2", "3", "4", "5", "6", "7"
                            '계속처리
                        Case Else
                            Msg("중환자실간호등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            txtICUGrade.Focus()
                            Return False
                    End Select
                Case "O"
                    Select Case UCase(data.value1)
                        Case "S", "A", "1", "2", "3", "4"
                            '계속처리
                        Case Else
                            Msg("신생아중환자실간호등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            txtICUGrade.Focus()
                            Return False
                    End Select
                Case "P"
                    Select Case UCase(data.value1)
                        Case "S", "A", "1", "2", "3"
                            '계속처리
                        Case Else
                            Msg("소아중환자실간호등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            txtICUGrade.Focus()
                            Return False
                    End Select
                Case Else
                    '계속 
            End Select

            ' For the neonatal ward the checkbox is hidden, so yes is never set from it and keeps
            ' the default model's value.
            If UCase(data.gubun) <> "O" Then
                If chkICUdoctor.Checked = True Then
                    data.yes = "1"
                End If
            End If
            ' The code is the first character of the combo text, e.g. "2 10:1이상 ~ 15:1미만" gives
            ' "2"; anything outside 1–4 is stored as blank.
            data.etc1 = Strings.Left(cmbICUDoctor.Text, 1)
            Select Case UCase(data.etc1)
                Case "1", "2", "3", "4"
                    '계속 처리
                Case Else
                    data.etc1 = ""
            End Select
        Else
            ' Val turns non-numeric text into 0, so input such as "x" fails the 1–9 range check.
            data.grade = Val(txtICUGrade.Text)
            If data.grade < 1 Or data.grade > 9 Then
                Msg("중환자실간호등급 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "")
                txtICUGrade.Focus()
                Return False
            End If
            If chkICUdoctor.Checked = True Then
                data.yes = "1"
            End If
        End If
        ' The result is whatever the repository returns.
        Return FoodStaffRepository.Save(_view.MUsrR, data)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        ' The help text lists grades S, A and 1–7 with their nurse ratios from 20240101, and only
        ' grades 1–9 plus the doctor flag before that.
        If Trim(_view.Ymd) >= "20240101" Then
            Return " 중환자실등급( S등급, A등급, 1~7등급 )-직전분기 평균 환자수 대비 평균 간호사수 " & vbCrLf &
                "     S등급 : 0.23:1 미만인 경우 " & vbCrLf &
                "     A등급 : 0.23:1 이상 0.33:1 미만인 경우 " & vbCrLf &
                "     1등급 : 0.33:1 이상 0.43:1 미만인 경우 " & vbCrLf &
                "     2등급 : 0.43:1 이상 0.53:1 미만인 경우 " & vbCrLf &
                "     3등급 : 0.53:1 이상 0.63:1 미만인 경우 " & vbCrLf &
                "     4등급 : 0.63:1 이상 0.83:1 미만인 경우 " & vbCrLf &
                "     5등급 : 0.83:1 이상 1.25:1 미만인 경우 " & vbCrLf &
                "     6등급 : 1.25:1 이상 1.67:1 미만인 경우 " & vbCrLf &
                "     7등급 : 1.67:1 이상인 경우 "
        Else
            Return " 중환자실 간호등급(1~9등급) " & vbCrLf &
            " 중환자실 전담의 존재여부 "
        End If
    End Function

    ''' <summary>
    ''' The doctor checkbox is shown for the general and pediatric wards and hidden for neonatal; a
    ''' blank ward prompts the user and skips the reload.
    ''' </summary>
    Private Sub cmbICU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbICU.SelectedIndexChanged
        Select Case UCase(cmbICU.GetValue)
            Case "H", "P"
                chkICUdoctor.Visible = True
            Case "O"
                chkICUdoctor.Visible = False
            Case Else
                MsgBox("중환자실 구분을 선택하세요.!!")
                Exit Sub
        End Select
        ' Load is a private interface implementation, so it is reached through the IFoodStaff
        ' cast.
        CType(Me, IFoodStaff).Load()
    End Sub
End Class
