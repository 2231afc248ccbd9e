' 사업장기호등록 (table jh)
Public Class frm사업장기호등록
    ''' <summary>
    ''' Only the code field is registered with True, and the selector lists categories "04" to "09",
    ''' each as the code, two spaces and the name from yuhyungNameSeek.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Table = "jh" : LogName = "사업장기호등록" : ProgNm = "사업장기호등록"
        AddField("기호", "jh_saupkiho", txtCode, True)
        AddField("사업장명", "jh_saupmyung", txtMyung)
        AddField("구분", "jh_gubun", cmbGubun)
        AddField("팩스", "jh_fax", txtFax)
        For Each y In {"04", "05", "06", "07", "08", "09"}
            cmbGubun.Items.Add(y & "  " & yuhyungNameSeek(y))
        Next
    End Sub

    ''' <summary>Shows the workplace with this code; False when it is not registered.</summary>
    Friend Function jhSeek(code As String) As Boolean
        txtCode.Text = code
        Return Seek()
    End Function

    ''' <summary>The fax number is kept for 자보 and 산재 workplaces only.</summary>
    Friend Sub FaxAble()
        txtFax.Enabled = Strings.Left(cmbGubun.Text, 2) = "07" OrElse Strings.Left(cmbGubun.Text, 2) = "08"
    End Sub

    ''' <summary>
    ''' FaxAble runs on every text change, so the fax box follows the selected category.
    ''' </summary>
    Private Sub cmbGubun_TextChanged(sender As Object, e As EventArgs) Handles cmbGubun.TextChanged
        FaxAble()
    End Sub

    Protected Overrides Function FieldValue(col As String, box As Control) As String
        ' Only the trimmed two-character prefix is stored, e.g. "07  name" stores "07".
        If box Is cmbGubun Then Return Trim(Strings.Left(cmbGubun.Text, 2))
        Return MyBase.FieldValue(col, box)
    End Function

    Protected Overrides Sub ShowValue(col As String, box As Control, v As String)
        ' The reverse of FieldValue: a stored "07" is shown with two spaces and its name, and an
        ' empty value stays empty.
        MyBase.ShowValue(col, box, If(box Is cmbGubun AndAlso v <> "", v & "  " & yuhyungNameSeek(v), v))
    End Sub
End Class
