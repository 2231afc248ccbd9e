' frm의뢰기관등록: list of the chosen category.
Partial Public Class frm의뢰기관등록
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        SprDataQuery()
    End Sub
End Class
