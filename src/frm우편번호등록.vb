' 우편번호등록 (table post): the code is typed in two parts, txtPost (3) and txtPost_1 (rest)
Public Class frm우편번호등록
    Public Sub New()
        InitializeComponent()
        Table = "post" : LogName = "우편번호등록" : ProgNm = "우편번호등록" : PrefixCol = "pt_post"
        AddField("우편번호", "pt_post", txtPost, True)
        ' This box has no column of its own, so its text is saved only as part of pt_post.
        AddField("-", "", txtPost_1)
        AddField("순번", "pt_seq", txtSeq, True)
        AddField("주소", "pt_myung", txtMyung)
        AddField("건물", "pt_apt", txtApt)
    End Sub

    Protected Overrides Function PrefixVal() As String
        ' Example: "123" and "456" give "123456".
        Return Trim(txtPost.Text) & Trim(txtPost_1.Text)
    End Function

    Protected Overrides Function FieldValue(col As String, box As Control) As String
        ' The pt_post value is both parts joined, not just the first box.
        If box Is txtPost Then Return PrefixVal()
        Return MyBase.FieldValue(col, box)
    End Function

    Protected Overrides Sub ShowValue(col As String, box As Control, v As String)
        ' A stored "123456" is shown as "123" and "456"; a value under four characters leaves the
        ' second box empty.
        If box Is txtPost Then txtPost_1.Text = Mid(v, 4) : v = Strings.Left(v, 3)
        MyBase.ShowValue(col, box, v)
    End Sub

    Private Sub txtPost_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPost.KeyDown, txtPost_1.KeyDown
        ' Enter in either part reloads the rows.
        If e.KeyCode = Keys.Enter Then LoadRows()
    End Sub
End Class
