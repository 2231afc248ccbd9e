' 시설기호등록 (table bo)
Public Class frm시설기호등록
    Public Sub New()
        InitializeComponent()
        ' Sets the table and log name here, but no program name.
        Table = "bo" : LogName = "시설기호등록"
        AddField("기호", "bo_code", txtCode, True)
        AddField("명칭", "bo_myung", txtMyung)
    End Sub
End Class
