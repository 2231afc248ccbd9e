Imports MySql.Data.MySqlClient

Friend Module SqlText
    Friend Function Esc(value As Object) As String
        ' Nothing becomes ""; other values are stringified and escaped for quoted MySQL literals.
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value.ToString())
    End Function
End Module
