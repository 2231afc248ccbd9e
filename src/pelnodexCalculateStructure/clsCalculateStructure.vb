' pelnodexCalculateStructure: order line records passed between screens.
Namespace Global.pelnodexCalculateStructure
    Public Class clsCalculateStructure
        ''' <summary>One order line (drug/fee code with dose, days, usage; herbal lines with acupoints) handed on by OrderLinkLib.</summary>
        Public Structure jyRecord
            Public ysCode As String
            Public Myung As String
            Public Gu As String
            Public Wecode As String
            Public Danga As String
            Public Ilto As String
            Public Haesu As String
            Public Chongto As String
            Public Yongbup As String
            Public Chamgo As String
            Public hCode As String
            Public Basis As String
            Public seCode As String
            Public Chim As String
            Public Hyul1 As String
            Public Hyul2 As String
            Public Hyul3 As String
        End Structure
    End Class
End Namespace
