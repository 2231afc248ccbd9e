' DevComponents DotNetBar DateTimeInput stand-in, continued: Value = Date.MinValue leaves the input empty (Text "").
Namespace DevComponents.Editors.DateTimeAdv
    Partial Public Class DateTimeInput
        Private _empty As Boolean

        Public Shadows Property Value As Date
            Get
                Return If(_empty, Date.MinValue, MyBase.Value)
            End Get
            Set(v As Date)
                _empty = v = Date.MinValue
                If Not _empty Then MyBase.Value = v
                CustomFormat = If(_empty, " ", "yyyy-MM-dd")
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(_empty, "", MyBase.Text)
            End Get
            Set(v As String)
                If Trim(v) = "" Then Value = Date.MinValue Else Value = CDate(v)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If _empty Then _empty = False : CustomFormat = "yyyy-MM-dd"
            MyBase.OnValueChanged(e)
        End Sub
    End Class
End Namespace
