' Stand-in for DevExpress ComboBoxEdit.SelectedValueChanged: raised with every change of the chosen item (Mono's ComboBox raises it only for data-bound lists).
Namespace DevExpress.XtraEditors
    Partial Public Class ComboBoxEdit
        Private _valueRaised As Boolean
        Protected Overrides Sub OnSelectedValueChanged(e As EventArgs)
            _valueRaised = True
            MyBase.OnSelectedValueChanged(e)
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            _valueRaised = False
            MyBase.OnSelectedIndexChanged(e)
            If Not _valueRaised Then OnSelectedValueChanged(e)
        End Sub
    End Class
End Namespace
