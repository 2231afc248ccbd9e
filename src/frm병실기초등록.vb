''' <summary>
''' Ward base codes in bsbase: kind (bsb_index '0' wards of the room screen, '1' stations of the
''' phrase screen), code and name. Rows are added, edited or deleted (Del key) in the grid and saved.
''' </summary>
Public Class frm병실기초등록
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Private _t As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm병실기초등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _t = PQ("SELECT bsb_index AS 구분, bsb_station AS 병동코드, bsb_stationname AS 병동명칭 FROM bsbase ORDER BY bsb_index, bsb_station")
        _t.Columns(0).DefaultValue = "0"
        grdBase.DataSource = _t
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        grdBase.EndEdit()
        Dim ch = _t.GetChanges()
        If ch Is Nothing Then Close() : Exit Sub
        For Each r As DataRow In ch.Rows
            If r.RowState = DataRowState.Deleted OrElse r.RowState = DataRowState.Modified Then
                PX("DELETE FROM bsbase WHERE bsb_index = @p0 AND bsb_station = @p1", r(0, DataRowVersion.Original), r(1, DataRowVersion.Original))
            End If
            If r.RowState <> DataRowState.Deleted AndAlso Trim(r(1) & "") <> "" Then
                PX("REPLACE INTO bsbase (bsb_index, bsb_station, bsb_stationname) VALUES (@p0, @p1, @p2)", Trim(r(0) & ""), Trim(r(1) & ""), Trim(r(2) & ""))
            End If
        Next
        _t.AcceptChanges()
        Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
