' frm심평원DRG조회: the DRG reference rows (table sdr, columns in the grid's order), newest first per computer code.
Imports pelnodexModCommon.modCommon

Partial Public Class frm심평원DRG조회
    Private Sub frm심평원DRG조회_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TableCreate(myCon, "", WSREC.DBDir, "sdr")
        Dim t = PQ("SELECT * FROM sdr ORDER BY sdr_ycode, sdr_ymd DESC")
        With sprYs_Sheet1
            .RowCount = t.Rows.Count
            For r = 0 To t.Rows.Count - 1
                For c = 0 To .ColumnCount - 1
                    .Cells(r, c).Value = If(c = 1, sFormat(t.Rows(r)(c), "0000-00-00"), t.Rows(r)(c))
                Next
            Next
        End With
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
