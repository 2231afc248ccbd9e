Partial Public Class frm약수가업데이트
    ''' <summary>Local mode: the price master is read from the "test" database of the program's own server.</summary>
    Private Sub tbLoad(ByRef svCon As Object)
        svCon = myCon.Clone()
        svCon.Open()
    End Sub
End Class
