' Connects an IEMRRequest view to DpModel records of category "07". It loads records into the
' view, checks and saves input, and deletes the selected row. The constructor registers itself
' with the view before loading anything, then fills the list. Submit passes the accepted record to
' the callback given at construction and does not return it.
Imports pelnodexModCommon

Public Class EMRRequestController
    Private ReadOnly _view As IEMRRequest
    Private ReadOnly _action As Action(Of DpModel)

    ''' <summary>
    ''' An empty code skips loading and leaves the view as it was.
    ''' </summary>
    Private Sub LoadData(oCode As String)
        If oCode <> "" Then
            Dim dp As DpModel = DpModel.GetModel("07", oCode)

            LoadData(dp)
        End If
    End Sub

    Public Sub New(view As IEMRRequest, oCode As String, action As Action(Of DpModel))
        _view = view
        _action = action
        _view.SetController(Me)

        LoadData(oCode)

        LoadList()
    End Sub
    ''' <summary>
    ''' The lookup result's yoyangkiho is overwritten with the entered number, so the view shows
    ''' that number whatever the lookup returned.
    ''' </summary>
    Public Sub LoadDataByYKiho(yKiho As String)
        If yKiho <> "" Then
            Dim dp As DpModel = DpModel.GetModelsByYKiho("07", yKiho)

            dp.yoyangkiho = yKiho
            LoadData(dp)
        End If
    End Sub
    Public Sub LoadData(dp As DpModel)
        _view.LoadData(dp)
    End Sub
    Public Sub LoadList()
        Dim dps = DpModel.GetModels("07")
        Dim list = dps.OrderBy(Function(x) x.code).ToList

        _view.LoadList(list)
    End Sub
    Friend Sub ClearData()
        _view.ClearData()
    End Sub

    ''' <summary>
    ''' The code must be exactly 8 numeric characters. A null code also fails, because IsNumeric is
    ''' false for it.
    ''' </summary>
    Private Function ValidSubmit(dp As DpModel) As Boolean

        If dp.yoyangkiho?.Length <> 8 OrElse Not IsNumeric(dp.yoyangkiho) Then
            modCommon.Msg("의뢰기관기호를 확인하세요.")
            Return False
        End If

        If String.IsNullOrEmpty(dp.myung) Then
            modCommon.Msg("의뢰기관명칭을 확인하세요.")
            Return False
        End If

        Return True
    End Function

    Friend Function Submit() As Boolean
        Dim dp As DpModel = _view.InputData

        If Not ValidSubmit(dp) Then Return False

        ' A blank code first takes the code of a stored record with the same yoyangkiho. A new
        ' code is assigned and the record saved only when no such record exists, so existing
        ' records are not saved again here.
        If dp.code = "" Then
            dp.code = DpModel.GetModelsByYKiho("07", dp.yoyangkiho).code

            If dp.code = "" Then
                dp.code = dp.GetNextCode("07")
                dp.Save()
            End If
        End If

        _action?.Invoke(dp)

        Return True
    End Function

    ''' <summary>
    ''' Returns True only after the user confirms the delete. A row with no code is refused without
    ''' asking.
    ''' </summary>
    Friend Function Delete() As Boolean
        Dim dp As DpModel = _view.SelectedDataInSheet

        If dp.code = "" Then
            Return False
        ElseIf modCommon.Msg($"선택한 의뢰기관을 삭제하시겠습니까?{vbCrLf}{vbCrLf} - {dp.yoyangkiho} {dp.myung}", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            dp.Delete()

            Return True
        Else
            Return False
        End If
    End Function
End Class
