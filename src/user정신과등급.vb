' A grid-and-textbox editor for one grade value per date, plugged into a host view through
' IFoodStaff. SetView has to run first, because every other member reads the host through _view.
' Load fills the grid from FoodStaffRepository for the view's Saup and Gubun, and keeps each model
' in its row's first-cell Tag. A double-click or LoadFromHistory copies the active row back to the
' view's Ymd and the grade textbox. Save and Delete work on the view's default model, not on the
' grid row.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class user정신과등급
    Implements IFoodStaff
    Private _view As I병원관련등록

    Private Sub sprSikdaeI_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeI.CellDoubleClick
        Call LoadFromHistory()
    End Sub

    Public Sub SetView(ByVal view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view

        ' The grade button shows only when the trimmed Setup191 equals "3".
        btnGrade.Visible = Trim(WSREC.Setup191) = "3"

    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim sh As FarPoint.Win.Spread.SheetView = sprSikdaeI.Sheets(0)
        With sh
            ' Stops before reading a Tag when the grid has no rows.
            If .RowCount = 0 Then Exit Sub
            Dim item As FoodStaffModel = CType(.Cells(.ActiveRowIndex, 0).Tag, FoodStaffModel)
            _view.Ymd = item.ymd
            Me.txtNPgrade.Text = item.grade
        End With
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        Me.txtNPgrade.Text = vbNullString
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete

        Dim item As FoodStaffModel = _view.GetDefaultFoodStaffModel

        FoodStaffRepository.Delete(_view.MUsrR, item.saup, item.ymd, item.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties

    End Sub

    Private Sub IFoodStaff_Load() Implements IFoodStaff.Load
        Dim sh As FarPoint.Win.Spread.SheetView = sprSikdaeI.Sheets(0)

        Dim items As List(Of FoodStaffModel) = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)

        With sh
            ' The grid is emptied before the empty-result check, so no stale rows stay behind the
            ' message.
            .RowCount = 0
            If items.Count = 0 Then
                Msg("정신과 기관등급 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            .RowCount = items.Count

            For i As Integer = 0 To items.Count - 1

                Dim item As FoodStaffModel = items(i)

                .Cells(i, 0).Tag = item
                ' An eight-digit ymd gets dashes after its fourth and sixth digits.
                .Cells(i, 0).Value = Format(Val(item.ymd), "0000-00-00")
                CellX(sh, i, "등급").Value = item.grade

            Next
        End With
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim item As FoodStaffModel = _view.GetDefaultFoodStaffModel

        ' Non-numeric text becomes 0, which fails both range checks below. "2.7" passes IsNumeric
        ' and CInt rounds it to 3.
        If IsNumeric(Me.txtNPgrade.Text) Then
            item.grade = CInt(Me.txtNPgrade.Text)
        Else
            item.grade = 0
        End If


        ' The test ignores case. With "M", grade 3 is accepted; with any other value, only 4 or 5
        ' pass.
        If UCase(WKSREC(item.saup).kSetup10) = "M" Then
            If item.grade < 1 Or item.grade > 5 Then
                Msg("정신과 기관등급 입력이 잘 못 되었습니다.!!" & vbCrLf & "병원급요양기관은 1~5등급을 입력하여야 합니다.!!", MessageBoxButtons.OK, 1, "")
                Me.txtNPgrade.Focus()
                Return False
            End If

        Else

            If item.grade < 4 Or item.grade > 5 Then
                Msg("정신과 기관등급 입력이 잘 못 되었습니다.!!" & vbCrLf & "의원급요양기관은 4~5등급을 입력하여야 합니다.!!", MessageBoxButtons.OK, 1, "")
                Me.txtNPgrade.Focus()
                Return False
            End If
        End If

        Return FoodStaffRepository.Save(_view.MUsrR, item)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        ' Uses the same kSetup10 test as Save, so the label shows the range that Save enforces.
        If UCase(WKSREC(_view.Saup).kSetup10) = "M" Then
            Return " 병원 정신과기관등급(1~5등급) "
        Else
            Return " 의원 정신과기관등급(4~5등급) "
        End If
    End Function

    Private Sub btnGrade_Click(sender As Object, e As EventArgs) Handles btnGrade.Click
        DllReflection("briroLix.dll", "clsKicho").gradeCalculateLoad(_view.MUsrR)
    End Sub
End Class
