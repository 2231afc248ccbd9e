' A user control behind the IFoodStaff interface that edits one record per date: PanDokCheck maps
' to the model's yes field, MriCombo to etc1 and chkMRITest to etc2. IFoodStaff_Load fills the
' history grid from FoodStaffRepository and keeps each model in the Tag of its row's first cell.
' Double-clicking a row calls LoadFromHistory, which copies that model back into the controls and
' sends its ymd to the view. SetView must be called before Load, LoadFromHistory, Save or Delete,
' because all of them use _view.
Imports System.Windows.Forms
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModels
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class user방사선실
    Implements IFoodStaff

    Private _view As I병원관련등록

    ''' <summary>
    ''' Keys are the codes stored in etc1. Both the combo items and the grid show them as "key
    ''' label", for example "2 0.5테슬라이상 ~ 1.5테슬라미만".
    ''' </summary>
    Private ReadOnly _mriDict As New Dictionary(Of String, String) From {
        {"0", "해당없음"},
        {"1", "0.5테슬라미만"},
        {"2", "0.5테슬라이상 ~ 1.5테슬라미만"},
        {"3", "1.5테슬라이상 ~ 3테슬라미만"},
        {"4", "3테슬라이상"}
    }
    Private Sub AddComboItems()
        For Each kvp In _mriDict
            MriCombo.AddItem(kvp.Key, $"{kvp.Key} {kvp.Value}")
        Next
    End Sub
    Private Sub user방사선실_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddComboItems()
    End Sub

    Private Sub sprSikdaeF_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SikdaeSpread.CellDoubleClick
        LoadFromHistory()
    End Sub

    Public Sub SetView(view As I병원관련등록) Implements IFoodStaff.SetView
        _view = view
    End Sub

    Public Sub LoadFromHistory() Implements IFoodStaff.LoadFromHistory
        Dim s = SikdaeSpread.Sheets(0)

        If s.RowCount = 0 Then
            Exit Sub
        End If

        ' Reads the model that IFoodStaff_Load put in the active row's Tag, so no cell text has to
        ' be parsed back.
        Dim Item = CType(s.Cells(s.ActiveRowIndex, 0).Tag, FoodStaffModel)

        _view.Ymd = Item.ymd

        Me.PanDokCheck.Checked = Item.yes = "1"

        MriCombo.SetValue(Item.etc1)

        Me.chkMRITest.Checked = Item.etc2 = "1"
    End Sub

    Public Sub Clear() Implements IFoodStaff.Clear
        PanDokCheck.Checked = False
        ' Code "0" is the first entry of _mriDict.
        MriCombo.SetValue("0")
        chkMRITest.Checked = False
    End Sub

    Public Sub Delete() Implements IFoodStaff.Delete
        Dim model = _view.GetDefaultFoodStaffModel
        ' The delete key (saup, ymd, gubun) comes from the view's default model, not from the grid
        ' row.
        FoodStaffRepository.Delete(_view.MUsrR, model.saup, model.ymd, model.gubun)
    End Sub

    Public Sub SetControlProperties() Implements IFoodStaff.SetControlProperties

    End Sub

    Private Sub IFoodStaff_Load() Implements IFoodStaff.Load
        Dim s = Me.SikdaeSpread.Sheets(0)
        Dim items = FoodStaffRepository.GetFoodStaffs(_view.Saup, _view.Gubun)

        ' Clearing the rows first means an empty result leaves the grid empty instead of showing
        ' the previous list.
        s.RowCount = 0

        If items.Count = 0 Then
            Msg("방사선판독지비치여부 관련정보가 없습니다.!! 입력해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        Else
            s.RowCount = items.Count
        End If

        For i As Integer = 0 To items.Count - 1

            With items(i)
                Dim mriType As String = Nothing
                ' If an etc1 code is not in the dictionary, mriType stays Nothing, so after Trim
                ' the cell shows only the code, for example "7".
                _mriDict.TryGetValue(.etc1, mriType)
                s.Cells(i, 0).Tag = items(i)
                ' An eight-digit ymd goes through Val and the mask, which groups the digits 4-2-2
                ' with dashes.
                s.Cells(i, 0).Value = Format(Val(.ymd), "0000-00-00")
                CellX(s, i, "판독서비치안함").Value = .yes = "1"
                CellX(s, i, "MRI장비종류").Value = $"{ .etc1 } {mriType}".Trim
                CellX(s, i, "MRI품질관리검사적합여부").Value = .etc2 = "1"
            End With
        Next

    End Sub


    Public Function Save() As Boolean Implements IFoodStaff.Save
        ' yes is set only when the box is checked, so otherwise it keeps the default model's
        ' value. etc2 is always set explicitly.
        Dim model As FoodStaffModel = _view.GetDefaultFoodStaffModel

        If PanDokCheck.Checked Then
            model.yes = "1"
        End If

        model.etc1 = MriCombo.GetValue()

        If chkMRITest.Checked Then
            model.etc2 = "1"
        Else
            model.etc2 = "0"
        End If

        Return FoodStaffRepository.Save(_view.MUsrR, model)
    End Function

    Public Function GetInformationText() As String Implements IFoodStaff.GetInformationText
        Return Nothing
    End Function
End Class
