' 상병등록 (table sk, or hsk for 한방)
Public Class frm상병등록
    Public Sub New()
        InitializeComponent()
        Table = "sk" : LogName = "상병등록" : ProgNm = "상병등록"
        AddField("코드", "sk_code", txtCode, True)
        ' The code and the application date are the two fields registered with True.
        AddField("적용일", "sk_ymd", txtYmd, True)
        AddField("한글명", "sk_kormyung", txtKorMyung)
        AddField("영문명", "sk_engmyung", txtEngMyung)
        AddField("사용자명", "sk_username", txtUserName)
        AddField("종료일", "sk_etc1", txtEndYmd)
    End Sub

    Friend Property sk_hsk As String
        Get
            Return Table
        End Get
        Set(value As String)
            Table = value
            ' Only "hsk" gets the herbal log name and title; any other value uses the general
            ' ones.
            LogName = If(value = "hsk", "한방상병등록", "상병등록")
            Text = LogName
        End Set
    End Property
End Class
