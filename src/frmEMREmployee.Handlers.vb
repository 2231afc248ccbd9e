' frmEMREmployee: the screen's Dtrim shows a stored yyyyMMdd date as yyyy-MM-dd (its callers test the result with IsDate).
Partial Public Class frmEMREmployee
    Private Shared Function Dtrim(ymd As String) As String
        Return If(Len(Trim(ymd)) = 8 AndAlso IsNumeric(ymd), Format(Val(ymd), "0000-00-00"), Trim(ymd))
    End Function
End Class
