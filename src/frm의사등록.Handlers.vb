' frm의사등록: postcode picker button.
Partial Public Class frm의사등록
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Dim post As String = "", juso As String = "", bunji As String = ""
        DllReflection("pelnodexSeek.dll", "clsSeek").PTSearch(WSREC, myCon, "", post, "2", , juso, bunji)
        ' A blank postcode leaves the address fields as they were.
        If Trim(post) = "" Then Exit Sub
        ' The postcode is split three and three, e.g. "123456" shows as "123" and "456".
        txtPost.Text = Strings.Left(post, 3)
        _txtPostSecond.Text = Mid(post, 4, 3)
        ' The trailing line break leaves room for typing the detailed address.
        txtPostAddress.Text = Trim(juso & " " & bunji) & vbCrLf
        txtPostAddress.Focus()
    End Sub
End Class
