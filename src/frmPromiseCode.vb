' 약속코드: phrases kept under a code, 중단사유 (JnSoIndex 0, table jin) or 소견 (1, table so)
Public Class frmPromiseCode
    Friend JnSoIndex As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Points the screen at the table of JnSoIndex.</summary>
    Friend Sub BaseSet()
        Table = If(JnSoIndex = 0, "jin", "so")
        Text = If(JnSoIndex = 0, "중단사유", "소견") & " 약속코드"
        Fields.Clear() : Edit.Controls.Clear()
        AddField("코드", Table & "_code", txtCode, True)
        AddField("내용", Table & "_myung", txtMyung)
    End Sub

    ''' <summary>Puts the caller's text in the edit field, and Idx (when given) as its code.</summary>
    Friend Sub InputToTextBox(Myung As String, Optional Idx As Object = 0)
        txtMyung.Text = Myung
        If Trim(Idx & "") <> "" AndAlso Idx & "" <> "0" Then txtCode.Text = Trim(Idx & "")
    End Sub
End Class
