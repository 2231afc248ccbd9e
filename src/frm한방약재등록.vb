' 한방약재등록 (table hyakjae)
Public Class frm한방약재등록
    Public Sub New()
        InitializeComponent()
        ' Only the two hyakjae columns are registered; no other table is touched.
        Table = "hyakjae" : LogName = "한방약재등록"
        AddField("코드", "hj_code", txtCode, True)
        AddField("약재명", "hj_myung", txtMyung)
    End Sub
End Class
