' 공휴일등록 (table kholidays)
Public Class frm공휴일등록
    Public Sub New()
        InitializeComponent()
        Table = "kholidays" : LogName = "공휴일등록" : ProgNm = "공휴일등록"
        ' Only the date passes True, the same flag kt_code passes in 기타코드등록.
        AddField("일자(yyyyMMdd)", "khd_ymd", txtYmd, True)
        AddField("명칭", "khd_name", txtName)
        AddField("공휴일", "khd_gubun", chkGubun)
    End Sub
End Class
