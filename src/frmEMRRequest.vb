Imports pelnodexModCommon

''' <summary>Referring-institution picker: the view of EMRRequestController.</summary>
Public Class frmEMRRequest
    Implements IEMRRequest
    ''' <summary>
    ''' Every button, key and cell handler calls _cont, so SetController must run before the user
    ''' can act on the form.
    ''' </summary>
    Private _cont As EMRRequestController
    Private _code As String = ""
    ''' <summary>
    ''' Holds the models in the same order as the grid rows, so a grid row index picks its model
    ''' here; LoadList replaces it.
    ''' </summary>
    Private _list As New List(Of DpModel)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property InputData As DpModel Implements IEMRRequest.InputData
        Get
            Return New DpModel With {.code = _code, .yoyangkiho = Trim(txtYKiho.Text), .myung = Trim(txtMyung.Text)}
        End Get
    End Property

    Public ReadOnly Property SelectedDataInSheet As DpModel Implements IEMRRequest.SelectedDataInSheet
        Get
            ' With no current row this returns a model with an empty code instead of Nothing.
            If grdList.CurrentRow Is Nothing Then Return New DpModel With {.code = ""}
            Return _list(grdList.CurrentRow.Index)
        End Get
    End Property

    Public Sub SetController(controller As EMRRequestController) Implements IEMRRequest.SetController
        _cont = controller
    End Sub

    Public Sub LoadList(dps As List(Of DpModel)) Implements IEMRRequest.LoadList
        _list = dps
        grdList.Rows.Clear()
        For Each d In dps
            grdList.Rows.Add(d.code, d.yoyangkiho, d.myung)
        Next
    End Sub

    Public Sub LoadData(dp As DpModel) Implements IEMRRequest.LoadData
        ' A Nothing code is stored as empty, so InputData always returns a string code.
        _code = If(dp.code, "")
        txtYKiho.Text = dp.yoyangkiho
        txtMyung.Text = dp.myung
    End Sub

    Public Sub ClearData() Implements IEMRRequest.ClearData
        _code = ""
        txtYKiho.Text = ""
        txtMyung.Text = ""
        ' Clears the edited record and puts the cursor back on the first input.
        txtYKiho.Focus()
    End Sub

    Private Sub txtYKiho_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYKiho.KeyDown
        ' Enter looks the record up by the trimmed txtYKiho text through the controller, then
        ' moves focus to the name box.
        If e.KeyCode = Keys.Enter Then _cont.LoadDataByYKiho(Trim(txtYKiho.Text)) : txtMyung.Focus()
    End Sub

    Private Sub grdList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdList.CellClick
        ' Header clicks report RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then _cont.LoadData(_list(e.RowIndex))
    End Sub

    Private Sub grdList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdList.CellDoubleClick
        ' A double-click on a row acts as OK, so the form closes only if Submit succeeds.
        If e.RowIndex >= 0 Then cmdOk.PerformClick()
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        _cont.ClearData()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        If _cont.Submit() Then Close()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' Only after a successful delete are the inputs cleared and the list reloaded, in that
        ' order.
        If _cont.Delete() Then _cont.ClearData() : _cont.LoadList()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
