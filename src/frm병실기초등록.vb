''' <summary>
''' Ward base codes in bsbase: kind (bsb_index '0' wards of the room screen, '1' stations of the
''' phrase screen), code and name. Rows are added, edited or deleted (Del key) in the grid and saved.
''' </summary>
Public Class frm병실기초등록
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm병실기초등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Unbound rows: under Mono a grid bound to a DataTable loses the row being typed and throws on Up or a click.
        For Each c In {"구분", "병동코드", "병동명칭"} : grdBase.Columns.Add(c, c) : Next
        For Each r As DataRow In PQ("SELECT bsb_index, bsb_station, bsb_stationname FROM bsbase ORDER BY bsb_index, bsb_station").Rows
            grdBase.Rows.Add(r.ItemArray)
        Next
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        grdBase.EndEdit()
        ' The grid holds every row of bsbase: it is stored as shown (changed and deleted rows included); a blank kind is a ward ("0").
        PX("DELETE FROM bsbase")
        For Each r As DataGridViewRow In grdBase.Rows
            If Not r.IsNewRow AndAlso Trim(r.Cells(1).Value & "") <> "" Then
                PX("REPLACE INTO bsbase (bsb_index, bsb_station, bsb_stationname) VALUES (@p0, @p1, @p2)", If(Trim(r.Cells(0).Value & "") = "", "0", Trim(r.Cells(0).Value & "")), Trim(r.Cells(1).Value & ""), Trim(r.Cells(2).Value & ""))
            End If
        Next
        Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
