' 성분코드등록 (table sung)
Public Class frm성분코드등록
    Public Sub New()
        InitializeComponent()
        ' Sets only the table and its two fields, with no log or program name.
        Table = "sung"
        AddField("코드", "sung_code", txtCode, True)
        AddField("성분명", "sung_myung", txtMyung)
    End Sub
End Class
