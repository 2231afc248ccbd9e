''' <summary>
''' Hosts receive each button's Text as the range start and its Tag as the end.
''' </summary>
Public Class user가나다
    ' 1. 커스텀 이벤트 선언
    ' startText: 시작 글자, endText: 끝 글자를 전달할 것입니다.
    Public Event ButtonClicked(ByVal startText As String, ByVal endText As String)

    ''' <summary>
    ''' Each handled button needs a Tag holding the next button's Text; 하 uses "힣", the last Hangul
    ''' syllable, so its range runs to the end.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click, SimpleButton22.Click, SimpleButton21.Click, SimpleButton20.Click, SimpleButton19.Click, SimpleButton18.Click, SimpleButton17.Click, SimpleButton16.Click, SimpleButton15.Click, SimpleButton14.Click, SimpleButton13.Click, SimpleButton12.Click, SimpleButton11.Click, SimpleButton10.Click
        ' 2. 클릭된 버튼 가져오기
        Dim clickedButton As DevExpress.XtraEditors.SimpleButton = CType(sender, DevExpress.XtraEditors.SimpleButton)

        ' 3. 이벤트 발생
        ' startText: 버튼의 Text (예: "가")
        ' endText: 버튼의 Tag (사용자 정의 속성, 예: "나") -> Tag에 다음 시작 글자를 넣어두면 됩니다.
        RaiseEvent ButtonClicked(clickedButton.Text, clickedButton.Tag.ToString())
    End Sub
End Class
