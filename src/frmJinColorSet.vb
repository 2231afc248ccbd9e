''' <summary>
''' Colours of each consulting room on the closure calendar: doctor_etc12 (background) and
''' doctor_etc13 (text) as "A,R,G,B". EndPoint is True once a change was saved.
''' </summary>
Public Class frmJinColorSet
    Public EndPoint As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Parses "A,R,G,B"; with fewer than four parts, including empty or Nothing input, the default
    ''' is returned, e.g. "255,0,128,255" gives opaque A=255 and parts that are not numbers read as
    ''' 0.
    ''' </summary>
    Private Shared Function ToColor(s As String, def As Color) As Color
        Dim p = Split(s & "", ",")
        If p.Length < 4 Then Return def
        Return Color.FromArgb(Val(p(0)), Val(p(1)), Val(p(2)), Val(p(3)))
    End Function

    Private Sub frmJinColorSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim nDay = Format(Now, "yyyyMMdd")
        ' Keeps doctors active today and lists each code's newest doctor_ymd first.
        For Each r As DataRow In PQ("SELECT doctor_code, doctor_myung, doctor_name, doctor_etc12, doctor_etc13 FROM doctor
WHERE (doctor_jungji = '' AND doctor_ymd <= @p0) OR (doctor_jungji <> '' AND doctor_ymd <= @p0 AND doctor_jungji >= @p0)
ORDER BY doctor_code ASC, doctor_ymd DESC", nDay).Rows
            ' Later rows with an already listed code are skipped, so each code shows its newest
            ' registration only.
            If grdDoctor.Rows.Cast(Of DataGridViewRow).Any(Function(g) g.Cells(0).Value = r!doctor_code) Then Continue For
            Dim i = grdDoctor.Rows.Add(r!doctor_code, r!doctor_myung, r!doctor_name, "", "")
            SetColor(i, ToColor(r!doctor_etc12, Color.White), ToColor(r!doctor_etc13, Color.Black))
        Next
    End Sub

    Private Sub SetColor(i As Integer, bg As Color, fg As Color)
        With grdDoctor.Rows(i)
            ' The Tag holds the chosen Color; the dialog and the save read Tag, not the cell
            ' style.
            .Cells(3).Style.BackColor = bg : .Cells(3).Tag = bg
            .Cells(4).Style.BackColor = fg : .Cells(4).Tag = fg
            For c = 0 To 2
                ' Columns 0 to 2 preview the background and text colours together.
                .Cells(c).Style.BackColor = bg : .Cells(c).Style.ForeColor = fg
            Next
        End With
    End Sub

    Private Sub grdDoctor_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdDoctor.CellDoubleClick
        ' Only the two colour columns open the dialog; header clicks are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 3 Then Exit Sub
        Dim cells = grdDoctor.Rows(e.RowIndex).Cells
        Using d As New ColorDialog With {.Color = cells(e.ColumnIndex).Tag}
            If d.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The colour not being edited is kept from the other cell's Tag.
            If e.ColumnIndex = 3 Then SetColor(e.RowIndex, d.Color, cells(4).Tag) Else SetColor(e.RowIndex, cells(3).Tag, d.Color)
        End Using
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim s = Function(c As Color) $"{c.A},{c.R},{c.G},{c.B}"
        For Each r As DataGridViewRow In grdDoctor.Rows
            ' Every listed row is written, changed or not, and the update covers all doctor rows
            ' with that code.
            PX("UPDATE doctor SET doctor_etc12 = @p0, doctor_etc13 = @p1 WHERE doctor_code = @p2", s(r.Cells(3).Tag), s(r.Cells(4).Tag), r.Cells(0).Value)
        Next
        ' Only a save sets EndPoint; leaving by Exit keeps it False.
        EndPoint = True
        Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
