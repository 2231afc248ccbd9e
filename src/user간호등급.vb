' A user control that keeps a hospital's nursing-grade history. It lists the saved records in a
' spread grid and copies the selected row into edit controls. It validates those controls and
' saves them through FoodStaffRepository, can delete the current record, and builds help text for
' the grade input. Everything except Clear goes through the I병원관련등록 view passed to SetView, so
' SetView has to run before any other interface call. Load stores each FoodStaffModel in the Tag
' of column 0, and LoadFromHistory reads it back from there. Every date test compares fixed-width
' yyyymmdd strings, which sort in date order.
Imports System.ComponentModel
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread
Public Class user간호등급
    Implements IFoodStaff

    ''' <summary>
    ''' Holds the view supplied by SetView. It stays Nothing until then, and every member except
    ''' Clear dereferences it.
    ''' </summary>
    Private _view As I병원관련등록

    Sub New()
        InitializeComponent()

        ' In the designer the constructor stops here, so the combo box is filled only when the
        ' control runs.
        If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            Return
        End If

        AddComboBox()
    End Sub

    Private Sub AddComboBox()
        ' Each item starts with a one-digit code and a space. Save reads that code back with
        ' Strings.Left(text, 1), and LoadFromHistory rebuilds the same "code label" text to select
        ' an item.
        Me.cmbNightOnlyNurse.Properties.Items.AddRange(New Object() {"0 해당없음", "1 10%미만", "2 10%이상~15%미만", "3 15%이상~20%미만", "4 20%이상~25%미만", "5 25%이상"})
    End Sub

    ''' <summary>
    ''' Maps a stored code to the label used in the combo items. After trimming, only "1" to "5" get
    ''' a specific label, and anything else ("0", empty, "7") gets the 해당없음 label. For example, "3"
    ''' gives "15%이상~20%미만", so the caller's "3 15%이상~20%미만" matches the fourth item.
    ''' </summary>
    Private Function NightOnlyNurseNameSeek(nightOnlyNurse As String) As String
        Dim result As String

        Select Case Trim(nightOnlyNurse)
            Case "1"
                result = "10%미만"
            Case "2"
                result = "10%이상~15%미만"
            Case "3"
                result = "15%이상~20%미만"
            Case "4"
                result = "20%이상~25%미만"
            Case "5"
                result = "25%이상"
            Case Else
                result = "해당없음"
        End Select

        Return result
    End Function

    Private Sub sprSikdaeE_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSikdaeE.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim v = sprSikdaeE.Sheets(0)

        ' An empty grid has no active row to read, so the method exits before indexing a cell.
        If v.RowCount = 0 Then Exit Sub

        ' This is the model that Load attached to the first cell of the row. The grade assignment
        ' below changes that tagged object as well.
        Dim foodStaff As FoodStaffModel = v.Cells(v.ActiveRowIndex, 0).Tag

        ' Pushes the row's date into the view, so later calls to Save, Delete,
        ' SetControlProperties and GetInformationText work against this record's date.
        _view.Ymd = foodStaff.ymd
        ' Val turns the grid text into a number. For rows from 2024 the cell shows value1, so an
        ' "A" entry gives grade 0, but that branch displays value1 and not grade.
        foodStaff.grade = Val(CellX(v, v.ActiveRowIndex, "등급").Value)

        ' Records from 20240101 on keep the grade as text in value1, which allows "A". Older
        ' records use the numeric grade field.
        txtGrade.Text = If(Trim(foodStaff.ymd) >= "20240101", foodStaff.value1, foodStaff.grade)

        chkGradeGasan.Checked = (foodStaff.yes = "1")
        chkNursePer.Checked = (foodStaff.etc1 = "1")
        cmbNightOnlyNurse.Text = String.Format("{0} {1}", foodStaff.etc2, NightOnlyNurseNameSeek(foodStaff.etc2))
        chkNightNursing.Checked = (foodStaff.etc3 = "1")
        chkLockWard.Checked = (foodStaff.etc4 = "1")
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        txtGrade.Text = Nothing
        chkGradeGasan.Checked = False
        chkNursePer.Checked = False
        chkNightNursing.Checked = False
        cmbNightOnlyNurse.EditValue = Nothing
        chkLockWard.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim foodStaff As FoodStaffModel = _view.GetDefaultFoodStaffModel()
        ' The record is identified by the saup, ymd and gubun of the view's default model. The
        ' grid rows are not consulted.
        FoodStaffRepository.Delete(_view.MUsrR, foodStaff.saup, foodStaff.ymd, foodStaff.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
        Dim Sheet = sprSikdaeE.Sheets(0)

        ' Shows either the standard pair of columns or the night-nurse pair, never both.
        Dim SetNightColumnsVisible As New Action(Of Boolean)(
        Sub(showYagan As Boolean)
            Sheet.Columns("간호사2/3이상").Visible = Not showYagan
            Sheet.Columns("18:1초과").Visible = Not showYagan

            Sheet.Columns("야간전담간호사운영비율").Visible = showYagan
            Sheet.Columns("야간간호료").Visible = showYagan
        End Sub)

        ' Starts from the standard layout each time, so a previous night layout does not carry
        ' over.
        SetNightColumnsVisible.Invoke(False)

        pnlNurse.Visible = True
        pnlNurse야간.Visible = False

        ' kSetup4 = "Y" is tested first, so it wins over kSetup10 = "M". For example, with kSetup4
        ' "N", kSetup10 "m" and Ymd "20200101", the night panel and columns are shown and both
        ' checkboxes end up hidden.
        If UCase(WKSREC(_view.Saup).kSetup4) = "Y" And _view.Ymd >= "20100401" Then
            chkNursePer.Visible = True
        ElseIf UCase(WKSREC(_view.Saup).kSetup10) = "M" And _view.Ymd >= "20191001" Then
            pnlNurse.Visible = False
            pnlNurse야간.Visible = True
            SetNightColumnsVisible.Invoke(True)
            chkNursePer.Visible = False
        End If

        ' This block runs after the one above and sets the final checkbox visibility. When kSetup4
        ' is not "Y", both checkboxes are hidden even in the night layout.
        If UCase(WKSREC(_view.Saup).kSetup4) = "Y" Then
            chkNursePer.Visible = _view.Ymd >= "20100401"
            chkGradeGasan.Visible = True
        Else
            chkNursePer.Visible = False
            chkGradeGasan.Visible = False
        End If
    End Sub

    Private Sub IFoodStaff_Load() Implements IFoodStaff.Load
        Dim v = sprSikdaeE.Sheets(0)
        Dim foodStaffs As List(Of FoodStaffModel) = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)

        ' The grid is emptied before the count check, so an empty result leaves no stale rows
        ' behind the message.
        v.RowCount = 0

        If foodStaffs.Count = 0 Then
            Msg("간호등급 관련정보가 없습니다.!! 입력해 주세요.!!")
            Exit Sub
        End If

        v.RowCount = foodStaffs.Count

        For idx = 0 To foodStaffs.Count - 1
            Dim foodStaff As FoodStaffModel = foodStaffs.Item(idx)

            v.Cells(idx, 0).Tag = foodStaff
            ' Val drops any spaces and the format inserts dashes. For example, "20240315" is shown
            ' as "2024-03-15".
            v.Cells(idx, 0).Value = Format(Val(foodStaff.ymd), "0000-00-00")

            ' This uses the same date rule as LoadFromHistory, so the grid and the text box show
            ' the same field.
            CellX(v, idx, "등급").Value = If(Trim(foodStaff.ymd) >= "20240101", foodStaff.value1, foodStaff.grade)
            CellX(v, idx, "간호사2/3이상").Value = (foodStaff.yes = "1")
            CellX(v, idx, "18:1초과").Value = (foodStaff.etc1 = "1")
            CellX(v, idx, "야간전담간호사운영비율").Value = String.Format("{0} {1}", foodStaff.etc2, NightOnlyNurseNameSeek(foodStaff.etc2))
            CellX(v, idx, "야간간호료").Value = (foodStaff.etc3 = "1")
            CellX(v, idx, "폐쇄병동일반병상제외").Value = (foodStaff.etc4 = "1")
        Next
    End Sub

    Function Save() As Boolean Implements IFoodStaff.Save
        ' Starts from the view's default model, which sets ymd and saup and therefore decides
        ' which branch of rules applies.
        Dim foodStaff As FoodStaffModel = _view.GetDefaultFoodStaffModel()

        ' From 2024 the grade is kept as upper-cased text in value1, not in the numeric grade
        ' field.
        If Trim(foodStaff.ymd) >= "20240101" Then
            foodStaff.value1 = UCase(txtGrade.Text)

            If UCase(WKSREC(foodStaff.saup).kSetup4) = "Y" Then
                ' The flags are only raised here, never cleared. An unchecked box keeps whatever
                ' value the default model supplied.
                If chkGradeGasan.Checked Then
                    foodStaff.yes = "1"
                End If

                Select Case Trim(foodStaff.value1)
                    Case "1", "2", "3", "4", "5", "6"
                    Case Else
                        Msg("간호등급 입력이 잘 못 되었습니다.!!")
                        txtGrade.Focus()
                        Return False
                End Select

                If chkNursePer.Checked Then
                    foodStaff.etc1 = "1"
                End If

                ' value1 is already limited to 1 to 6 here, so this rejects only grade 6 with the
                ' 2/3 flag. For example, "5" with the box checked passes, and "6" fails.
                If Trim(foodStaff.yes) = "1" And Not (Val(foodStaff.value1) >= 1 And Val(foodStaff.value1) <= 5) Then
                    MsgBox("`간호사 2/3이상`적용은 간호등급이 1~5등급인 경우만 적용할수 있습니다.!!")
                    txtGrade.Focus()
                    Return False
                End If

                If Val(foodStaff.value1) = 6 And Trim(foodStaff.etc1) = "1" Then
                    Msg("간호등급이 6등급인 경우에는 `환자수:간호사 18:1초과`를 적용하지 않습니다.!!")
                    txtGrade.Focus()
                    Return False
                End If
            ElseIf UCase(WKSREC(foodStaff.saup).kSetup10) = "M" Then
                Select Case UCase(foodStaff.value1)
                    Case "1", "2", "3", "4", "5", "6", "9", "A" 'A, 1등급 - 6등급, 9:미제출
                    Case Else
                        MsgBox("간호등급 입력이 잘 못 되었습니다.!!")
                        txtGrade.Focus()
                        Return False
                End Select
                ' The stored code is the first character of the combo text. A blank or foreign
                ' entry gives Val 0, so "0" is stored.
                foodStaff.etc2 = Strings.Left(cmbNightOnlyNurse.Text, 1)
                If Val(foodStaff.etc2) < 1 Or Val(foodStaff.etc2) > 5 Then
                    foodStaff.etc2 = "0"
                End If
                ' Unlike the flags above, these are written as an explicit "1" or "0" either way.
                foodStaff.etc3 = If(chkNightNursing.Checked, "1", "0")
                foodStaff.etc4 = If(chkLockWard.Checked, "1", "0")
            Else
                Select Case UCase(foodStaff.value1)
                    Case "1", "2", "3", "4", "5", "6", "9"  '1등급 ~ 6등급, 9:미제출
                    Case Else
                        MsgBox("간호등급 입력이 잘 못 되었습니다.!!")
                        txtGrade.Focus()
                        Return False
                End Select
            End If
        Else
            ' A non-numeric entry leaves the default model's grade unchanged, and the range checks
            ' below judge that value. CInt rounds decimals, so "3.6" becomes 4.
            If IsNumeric(txtGrade.Text) Then
                foodStaff.grade = CInt(txtGrade.Text)
            End If

            If UCase(WKSREC(foodStaff.saup).kSetup4) = "Y" Then
                If chkGradeGasan.Checked Then
                    foodStaff.yes = "1"
                End If

                ' The upper limit depends on the record date: 6 from 20200101, 8 from 20100401,
                ' and 9 before that. The grade that cannot carry the 18:1 flag is the top one, 6
                ' or 8.
                If Trim(foodStaff.ymd) >= "20200101" Then
                    If foodStaff.grade < 1 Or foodStaff.grade > 6 Then
                        MsgBox("간호등급 입력이 잘 못 되었습니다.!!", MsgBoxStyle.Information, "예시상사")
                        txtGrade.Focus()
                        Return False
                    End If
                    If chkNursePer.Checked Then foodStaff.etc1 = "1"
                    If Trim(foodStaff.yes) = "1" And Not (foodStaff.grade >= 1 And foodStaff.grade <= 5) Then
                        Msg("`간호사 2/3이상`적용은 간호등급이 1~5등급인 경우만 적용할수 있습니다.!!")
                        txtGrade.Focus()
                        Return False
                    End If
                    If foodStaff.grade = 6 And Trim(foodStaff.etc1) = "1" Then
                        Msg("간호등급이 6등급인 경우에는 `환자수:간호사 18:1초과`를 적용하지 않습니다.!!")
                        txtGrade.Focus()
                        Return False
                    End If
                Else
                    If Trim(foodStaff.ymd) >= "20100401" Then
                        If foodStaff.grade < 1 Or foodStaff.grade > 8 Then
                            Msg("간호등급 입력이 잘 못 되었습니다.!!")
                            txtGrade.Focus()
                            Return False
                        End If

                        If chkNursePer.Checked Then
                            foodStaff.etc1 = "1"
                        End If
                        If Trim(foodStaff.yes) = "1" And Not (foodStaff.grade >= 1 And foodStaff.grade <= 5) Then
                            Msg("`간호사 2/3이상`적용은 간호등급이 1~5등급인 경우만 적용할수 있습니다.!!")
                            txtGrade.Focus()
                            Return False
                        End If
                        If foodStaff.grade = 8 And Trim(foodStaff.etc1) = "1" Then
                            Msg("간호등급이 8등급인 경우에는 `환자수:간호사 18:1초과`를 적용하지 않습니다.!!")
                            txtGrade.Focus()
                            Return False
                        End If
                    Else
                        If foodStaff.grade < 1 Or foodStaff.grade > 9 Then
                            Msg("간호등급 입력이 잘 못 되었습니다.!!")
                            txtGrade.Focus()
                            Return False
                        End If
                    End If
                End If
            Else
                If Trim(foodStaff.ymd) >= "20200101" Then
                    ' From 2020 the accepted grades are 1 to 7 and 9, and 8 is rejected.
                    If foodStaff.grade < 1 Or foodStaff.grade = 8 Or foodStaff.grade > 9 Then
                        Msg("간호등급 입력이 잘 못 되었습니다.!!")
                        txtGrade.Focus()
                        Return False
                    End If
                Else
                    If foodStaff.grade < 1 Or foodStaff.grade > 7 Then
                        Msg("간호등급 입력이 잘 못 되었습니다.!!")
                        txtGrade.Focus()
                        Return False
                    End If
                End If

                ' This uses the same setting and date test as SetControlProperties, so the night
                ' fields are saved only when the night panel was shown.
                If UCase(WKSREC(foodStaff.saup).kSetup10) = "M" And foodStaff.ymd >= "20191001" Then
                    foodStaff.etc2 = Strings.Left(cmbNightOnlyNurse.Text, 1)
                    If Val(foodStaff.etc2) < 1 Or Val(foodStaff.etc2) > 5 Then
                        foodStaff.etc2 = "0"
                    End If
                    foodStaff.etc3 = If(chkNightNursing.Checked, "1", "0")
                    foodStaff.etc4 = If(chkLockWard.Checked, "1", "0")
                End If
            End If
        End If

        ' The repository's result is returned as the save result. Validation failures return False
        ' before this point, with focus moved to the grade box.
        Return FoodStaffRepository.Save(_view.MUsrR, foodStaff)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Dim info As String

        ' The checks follow the same order as Save's rules, kSetup4 first, then date, then
        ' kSetup10, so the text lists the grades that Save accepts. For example, a 2024 record
        ' with kSetup10 "M" lists A, 1 to 6 and 9.
        If UCase(WKSREC(_view.Saup).kSetup4) = "Y" Then
            If Trim(_view.Ymd) >= "20240101" Then
                info = " 간호등급( 1~6등급 )-직전분기 평균 환자수 대비 평균 간호사수 " + vbCrLf +
                    "     1등급 : 4.5:1 미만인 경우 " + vbCrLf +
                    "     2등급 : 4.5:1 이상 5.0:1 미만인 경우 " + vbCrLf +
                    "     3등급 : 5.0:1 이상 5.5:1 미만인 경우 " + vbCrLf +
                    "     4등급 : 5.5:1 이상 6.0:1 미만인 경우 " + vbCrLf +
                    "     5등급 : 6.0:1 이상 6.5:1 미만인 경우 " + vbCrLf +
                    "     6등급 : 6.5:1 이상인 경우 " + vbCrLf + vbCrLf +
                    "  간호사 2/3이상 => 간호사:조무사 비율이 간호사가 3/2이상인 경우체크" + vbCrLf +
                    "  환자수:간호사 18:1초과 => 환자수:간호사(간호조무사제외) 18:1초과된 경우 체크"
            Else
                If _view.Ymd >= "20200101" Then
                    info = " 요양병원 간호등급(1~6등급) " + vbCrLf +
                        " 간호사 2/3이상 => 간호사:조무사 비율이 간호사가 3/2이상인 경우체크" + vbCrLf +
                        " 환자수:간호사 18:1초과 => 환자수:간호사(간호조무사제외) 18:1초과된 경우 체크"
                Else
                    If _view.Ymd >= "20100401" Then
                        info = " 요양병원 간호등급(1~8등급) " + vbCrLf +
                            " 간호사 2/3이상 => 간호사:조무사 비율이 간호사가 3/2이상인 경우체크" + vbCrLf +
                            " 환자수:간호사 18:1초과 => 환자수:간호사(간호조무사제외) 18:1초과된 경우 체크"
                    Else
                        info = " 요양병원 간호등급(1~9등급) " + vbCrLf +
                            " 간호등급추가가산여부 => 간호사:조무사 비율이 간호사가 3/2이상인 경우체크"
                    End If
                End If
            End If
        Else
            If Trim(_view.Ymd) >= "20240101" Then
                If UCase(WKSREC(_view.Saup).kSetup10) = "M" Then
                    info = " 간호등급( A등급, 1~6등급, 9:미제출 )-직전분기 평균 환자수 대비 평균 간호사수 " + vbCrLf +
                        "     A등급 : 2.0:1 미만인 경우 " + vbCrLf +
                        "     1등급 : 2.0:1 이상 2.5:1 미만인 경우 " + vbCrLf +
                        "     2등급 : 2.5:1 이상 3.0:1 미만인 경우 " + vbCrLf +
                        "     3등급 : 3.0:1 이상 3.5:1 미만인 경우 " + vbCrLf +
                        "     4등급 : 3.5:1 이상 4.0:1 미만인 경우 " + vbCrLf +
                        "     5등급 : 4.0:1 이상 6.0:1 미만인 경우 " + vbCrLf +
                        "     6등급 : 6.0:1 이상인 경우 " + vbCrLf +
                        "     9등급 : 간호관리료 차등제 산정현황 미제출 "
                Else
                    info = " 간호등급( 1~6등급 )-직전분기 평균 환자수 대비 평균 간호사수 " + vbCrLf +
                        "     1등급 : 2.5:1 미만인 경우 " + vbCrLf +
                        "     2등급 : 2.5:1 이상 3.0:1 미만인 경우 " + vbCrLf +
                        "     3등급 : 3.0:1 이상 3.5:1 미만인 경우 " + vbCrLf +
                        "     4등급 : 3.5:1 이상 4.0:1 미만인 경우 " + vbCrLf +
                        "     5등급 : 4.0:1 이상 4.5:1 미만인 경우 " + vbCrLf +
                        "     6등급 : 4.5:1 이상인 경우 "
                End If
            Else
                If _view.Ymd >= "20200101" Then
                    info = " 간호등급(1~7등급, 9:미제출) 신고 - 매분기말 20일까지 제출, 미제출시 9등급으로 산정(병원인경우)"
                Else
                    info = " 간호등급(1~7등급) 신고 - 매분기말 20일까지 제출, 미제출시 7등급으로 산정(병원인경우)"
                End If
            End If
        End If

        Return info
    End Function
End Class
