' 묶음그룹등록 (table groupbase): groups of a section (GbSection) and gubun (GbGubun, "00" when blank);
' a row with 중분류 is a small group (gb_index 2), with 대분류 a middle group (1), else a large group (0)
Public Class frm묶음그룹등록
    Friend GbSection As String, GbSectionName As String, GbGubun As String, GbGubunName As String, ProMyung As String

    Public Sub New()
        InitializeComponent()
        Table = "groupbase"
        AddField("단계", "gb_index", Nothing, True)
        AddField("대분류", "gb_lgroup", txtLgroup, True)
        AddField("중분류", "gb_mgroup", txtMgroup, True)
        AddField("코드", "gb_group", txtCode, True)
        AddField("명칭", "gb_groupname", txtMyung)
    End Sub

    Private Sub SetSection()
        Fixed("gb_section") = GbSection & ""
        Fixed("gb_gubun") = If(Trim(GbGubun) = "", "00", GbGubun)
        ProgNm = ProMyung & ""
        Text = "묶음그룹등록 " & GbSectionName & " " & GbGubunName
    End Sub

    Friend Sub firstSetting()
        SetSection()
        LoadRows()
    End Sub

    Private Sub frm묶음그룹등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetSection()
    End Sub

    Protected Overrides Function Ready() As Boolean
        Return Trim(txtCode.Text) <> ""
    End Function

    Protected Overrides Function FieldValue(col As String, box As Control) As String
        If col = "gb_index" Then Return If(Trim(txtMgroup.Text) <> "", "2", If(Trim(txtLgroup.Text) <> "", "1", "0"))
        Return MyBase.FieldValue(col, box)
    End Function
End Class
