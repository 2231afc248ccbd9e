' EDI코드등록 (table ed)
Public Class frmEDI코드등록
    Public Sub New()
        InitializeComponent()
        Table = "ed" : LogName = "EDI코드등록" : ProgNm = "EDI코드등록"
        ' Only the code field passes True; the name field takes the default.
        AddField("코드", "ed_code", txtCode, True)
        AddField("명칭", "ed_myung", txtMyung)
    End Sub
End Class
