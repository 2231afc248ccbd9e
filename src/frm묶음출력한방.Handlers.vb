' Close handler of frm묶음출력한방.
Partial Public Class frm묶음출력한방

    Private Sub frm묶음출력한방_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Marks any running search as cancelled, just as the cancel button does.
        SearchCancel = True
        LoginLogInsert_Out(LogAuto, _currentUser, "한방묶음출력")
    End Sub


End Class
