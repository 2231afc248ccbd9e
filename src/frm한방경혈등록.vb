' 한방경혈등록 (table hhy; related diagnoses in hysk, hy_index '1' in hy_seq order)
Imports MySql.Data.MySqlClient

Public Class frm한방경혈등록
    Public Sub New()
        InitializeComponent()
        Table = "hhy" : LogName = "한방경혈등록"
        AddField("코드", "hy_code", txtCode, True)
        AddField("경혈명", "hy_myung", txtMyung)
        ' 관련상병 has no hhy column; RowShown fills it from hysk and RowSaved writes it back.
        AddField("관련상병", "", txtSkCodes)
    End Sub

    ''' <summary>Enter (or a call with Nothing) shows the acupoint whose code txtCode holds.</summary>
    Friend Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        If e Is Nothing OrElse e.KeyCode = Keys.Enter Then Seek()
    End Sub

    Protected Overrides Sub RowShown(r As DataRow)
        Dim c As New MySqlCommand
        c.CommandText = "SELECT hy_skcode FROM " & KichoTb("hysk") & " WHERE hy_code=" & P(c, txtCode.Text) & " AND hy_index='1' ORDER BY hy_seq"
        ' Codes are joined by single spaces in hy_seq order, e.g. "A1 B2"; no rows give an empty
        ' box.
        txtSkCodes.Text = String.Join(" ", PRows(c).Rows.Cast(Of DataRow).Select(Function(x) x(0) & ""))
    End Sub

    Protected Overrides Sub RowDeleted()
        Dim c As New MySqlCommand
        c.CommandText = "DELETE FROM " & KichoTb("hysk") & " WHERE hy_code=" & P(c, Trim(txtCode.Text)) & " AND hy_index='1'"
        PExec(c)
    End Sub

    Protected Overrides Sub RowSaved()
        ' Deleting the code's hy_index '1' rows first makes the save replace the list, not add to
        ' it; an empty box leaves none.
        RowDeleted()
        Dim i = 0
        ' Spaces and commas both separate codes and empty pieces are dropped: "A1, B2" stores A1
        ' as hy_seq 1 and B2 as hy_seq 2.
        For Each sk In txtSkCodes.Text.Split({" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            i += 1
            Dim c As New MySqlCommand
            c.CommandText = "INSERT INTO " & KichoTb("hysk") & " (hy_code, hy_index, hy_seq, hy_skcode) VALUES (" &
                P(c, Trim(txtCode.Text)) & ",'1'," & P(c, i) & "," & P(c, sk) & ")"
            PExec(c)
        Next
    End Sub
End Class
