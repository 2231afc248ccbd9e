''' <summary>Herbal drug/fee master: the same screen on hys, hjk, hyj and their logs.</summary>
Public Class frm약수가등록한방
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overloads Sub YakgaQuery_SugaQuery_JaeQuery(code As String, myung As String)
        YakgaQuery_SugaQuery_JaeQuery(code, "", myung, "")
    End Sub
End Class
