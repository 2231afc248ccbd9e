' A user control where pharmacist full-time status and three related flags are entered per date,
' through the IFoodStaff contract. SetView must run first, because loading, saving, deleting and
' visibility all read the host view. Load fills the grid from FoodStaffRepository and keeps each
' model in its row's first-cell Tag. A double-click copies that row into the check boxes. Save
' builds on the view's default model, and Delete removes the record keyed by its saup, ymd and
' gubun. The incentive option applies only when the site's kSetup4 is "Y" and the date is on or
' after 20100401.
Imports pelnodexModels
Imports pelnodexControls

Public Class user약사등록
    Implements IFoodStaff

    ''' <summary>
    ''' Host view that supplies Saup, Gubun, Ymd, MUsrR and the default model. Every member except
    ''' Clear and the check-box handlers reads it.
    ''' </summary>
    Private _view As I병원관련등록

    Private Sub sprSikdaeK_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSikdaeK.CellDoubleClick
        LoadFromHistory()
    End Sub

    ''' <summary>
    ''' Any change to full-time clears both dependent boxes. Full-time enables the incentive and
    ''' industrial-accident boxes, and not full-time enables only the dispensing-fee box.
    ''' </summary>
    Private Sub chkYaksa_CheckedChanged(sender As Object, e As EventArgs) Handles chkYaksa.CheckedChanged
        chkNotJoje.Checked = False
        chkNotSanJae.Checked = False

        If chkYaksa.Checked = True Then
            chkNotJoje.Enabled = False
            chkIncentive.Enabled = True
            chkNotSanJae.Enabled = True
        Else
            chkNotJoje.Enabled = True
            chkNotSanJae.Enabled = False
            chkIncentive.Enabled = False
        End If

    End Sub

    Private Sub chkNotSanJae_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotSanJae.CheckedChanged
        ' This box is only usable while full-time is checked, so it leaves the other boxes as they are.
    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        Me._view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        With sprSikdaeK.Sheets(0)
            ' An empty grid has no active row to read, so nothing is loaded.
            If .RowCount = 0 Then Return

            Dim model As pelnodexModCommon.FoodStaffModel = .Cells(.ActiveRowIndex, 0).Tag

            _view.Ymd = model.ymd
            ' Full-time must be set before etc1 and etc3. Otherwise its CheckedChanged handler
            ' would clear those boxes right after they were filled.
            chkYaksa.Checked = (model.yes = "1")
            chkNotSanJae.Checked = (model.etc1 = "1")
            chkIncentive.Checked = (model.etc2 = "1")
            chkNotJoje.Checked = (model.etc3 = "1")
        End With
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        chkYaksa.Checked = False
        chkNotSanJae.Checked = False
        chkIncentive.Checked = False
        chkNotJoje.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim model As pelnodexModCommon.FoodStaffModel = _view.GetDefaultFoodStaffModel()

        FoodStaffRepository.Delete(_view.MUsrR, model.saup, model.ymd, model.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties
        ' Dates are compared as yyyyMMdd strings, so "20100331" hides the box and "20100401" shows
        ' it.
        chkIncentive.Visible = (UCase(pelnodexModCommon.modCommon.WKSREC(_view.Saup).kSetup4) = "Y" _
                                And _view.Ymd >= "20100401")
    End Sub

    Private Sub IFoodStaff_Load() Implements IFoodStaff.Load
        With sprSikdaeK.Sheets(0)
            Dim data As List(Of pelnodexModCommon.FoodStaffModel) = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)
            ' Rows are cleared first, so an empty result leaves an empty grid behind the message.
            .RowCount = 0

            If data.Count = 0 Then
                pelnodexModCommon.modCommon.Msg("약사상근 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
                Return
            End If
            .RowCount = data.Count

            For i = 0 To data.Count - 1
                Dim model As pelnodexModCommon.FoodStaffModel = data(i)

                .Cells(i, 0).Tag = model
                ' Val then Format inserts dashes, so "20100401" is shown as 2010-04-01.
                .Cells(i, 0).Value = Format(Val(model.ymd), "0000-00-00")
                ' CellX finds columns by label, and each flag is "1" for checked.
                pelnodexModComSpread.modComSpread.CellX(sprSikdaeK.Sheets(0), i, "상근여부").Value = (model.yes = "1")
                pelnodexModComSpread.modComSpread.CellX(sprSikdaeK.Sheets(0), i, "산재입원조제료X").Value = (model.etc1 = "1")
                pelnodexModComSpread.modComSpread.CellX(sprSikdaeK.Sheets(0), i, "필요인력확보").Value = (model.etc2 = "1")
                pelnodexModComSpread.modComSpread.CellX(sprSikdaeK.Sheets(0), i, "입원조제료X").Value = (model.etc3 = "1")
            Next i
        End With
    End Sub

    Public Function Save() As Boolean Implements IFoodStaff.Save
        Dim model As pelnodexModCommon.FoodStaffModel = _view.GetDefaultFoodStaffModel

        ' Flags are only raised to "1" here. Any flag not raised keeps the default model's value
        ' until the branch below.
        If chkYaksa.Checked = True Then model.yes = "1"
        If chkNotSanJae.Checked = True Then model.etc1 = "1"
        ' Same date and setup test as the visibility rule, so a hidden incentive box never saves a
        ' "1".
        If UCase$(pelnodexModCommon.modCommon.WKSREC(model.saup).kSetup4) = "Y" And Trim(model.ymd) >= "20100401" Then
            If chkIncentive.Checked = True Then model.etc2 = "1"
        End If
        ' When full-time, etc3 is always saved as "0", whatever the box shows.
        If model.yes = "1" Then
            model.etc1 = If(chkNotSanJae.Checked, "1", "0")
            model.etc3 = "0"
        Else
            model.etc3 = If(chkNotJoje.Checked, "1", "0")
        End If

        Return FoodStaffRepository.Save(_view.MUsrR, model)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        ' The incentive explanation is added only under the same condition that shows the
        ' incentive box.
        If UCase$(pelnodexModCommon.modCommon.WKSREC(_view.Saup).kSetup4) = "Y" And _view.Ymd >= "20100401" Then
            GetInformationText =
                " 약사상근여부" & vbNewLine &
                " 산재입원조제료 산정 안함 => 산재 입원조제료 미산정시 체크" & vbNewLine &
                " 필요인력확보 인센티브 => 요양병원인경우 약사가 상근하고 필요인력확보시 체크" & vbNewLine &
                "                       단, 200병상미만인 경우 약사가 주16시간이상 근무시 산정가능"
        Else
            GetInformationText =
                " 약사상근여부" & vbNewLine &
                " 산재입원조제료 산정 안함 => 산재 입원조제료 미산정시 체크"
        End If
    End Function
End Class
