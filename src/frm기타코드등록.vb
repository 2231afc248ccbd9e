' 기타코드등록 (table kt, or hkt for 한방): kt_code is the two-digit group (cmbGubun) and a two-digit code; code 00 names the group
Imports MySql.Data.MySqlClient
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class frm기타코드등록
    Public Sub New()
        InitializeComponent()
        Table = "kt" : ProgNm = "기타코드등록" : PrefixCol = "kt_code"
        ' The group combo has no column of its own; its value reaches kt_code only through
        ' PrefixVal and the txtCode branch of FieldValue.
        AddField("구분", "", cmbGubun)
        AddField("코드", "kt_code", txtCode, True)
        AddField("명칭", "kt_myung", txtMyung)
        AddField("기타", "kt_kita", txtKita)
    End Sub

    Friend Property kt_hkt As String
        Get
            Return Table
        End Get
        Set(value As String)
            Table = value
            LogName = If(value = "hkt", "한방기타코드등록", "기타코드등록")
            Text = LogName
        End Set
    End Property

    Private Sub frm기타코드등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LIKE '__00' matches each four-character code ending in 00, which is a group's name row.
        Dim c As New MySqlCommand("SELECT kt_code, kt_myung FROM " & KichoTb(Table) & " WHERE kt_code LIKE '__00'")
        Dim names = PRows(c).Rows.Cast(Of DataRow).ToDictionary(Function(r) Strings.Left(r(0) & "", 2), Function(r) r(1) & "")
        For i = 1 To 99
            Dim g = Format(i, "00"), n As String = ""
            ' A group with no name row leaves n as Nothing, which concatenates as empty, so group
            ' 07 shows as "07 ".
            names.TryGetValue(g, n)
            cmbGubun.AddItem(g, g & " " & n)
        Next
    End Sub

    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        LoadRows()
    End Sub

    Protected Overrides Function Ready() As Boolean
        Return PrefixVal() <> "" AndAlso Trim(txtCode.Text) <> ""
    End Function

    Protected Overrides Function PrefixVal() As String
        Return cmbGubun.GetValue & ""
    End Function

    Protected Overrides Function FieldValue(col As String, box As Control) As String
        ' The code is padded to two digits and the group is put in front: group 12 with code "5"
        ' gives "1205", and a longer code keeps only its last two characters, so "123" gives
        ' "1223".
        If box Is txtCode Then Return PrefixVal() & Strings.Right("00" & Trim(txtCode.Text), 2)
        Return MyBase.FieldValue(col, box)
    End Function

    Protected Overrides Sub ShowValue(col As String, box As Control, v As String)
        ' Drops the two-character group, so a stored "1205" shows as "05".
        MyBase.ShowValue(col, box, If(box Is txtCode, Mid(v, 3), v))
    End Sub
End Class
