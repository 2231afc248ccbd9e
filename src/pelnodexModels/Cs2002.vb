' pelnodexModels.Cs2002: rows of the cs2002 tables; a column "prefix_name" maps to the property "Name".
Namespace Global.pelnodexModels.Cs2002
    ''' <summary>
    ''' Each property is a plain auto-property with no checks, so a row object holds whatever is
    ''' assigned to it, and a String that is never assigned stays Nothing rather than empty.
    ''' </summary>
    Public Class Doctor
        Public Property Code As String
        Public Property Ymd As String
        Public Property Saup As String
        Public Property Jungji As String
        Public Property Myung As String
        Public Property Name As String
        Public Property Meonheo As String
        Public Property Kwamok As String
        Public Property Jong As String
        Public Property Jinryogye As String
        Public Property Tel As String
        Public Property HpTel As String
        Public Property Email As String
        Public Property Post As String
        Public Property Bunji As String
        Public Property University As String
        Public Property Hakbun As String
        Public Property Drugkey As String
        Public Property Drugenckey As String
        Public Property Etc1 As String
        Public Property Etc2 As String
        Public Property Etc3 As String
        Public Property Etc4 As String
        Public Property Etc5 As String
        Public Property Etc6 As String
        Public Property Etc7 As String
        Public Property Etc8 As String
        Public Property Etc9 As String
        Public Property Etc10 As String
        Public Property Etc14 As String
        Public Property User As String
        ''' <summary>
        ''' Sign and Jik are the only byte-array members, and they stay Nothing until assigned, so
        ''' test for Nothing before reading their length.
        ''' </summary>
        Public Property Sign As Byte()
        Public Property Jik As Byte()
        Public Property Kind As String
        Public Property Skwamok As String
        Public Property Bubcode As String
        ''' <summary>
        ''' Gumjin is the only Boolean in Doctor, and it is False when no value is assigned.
        ''' </summary>
        Public Property Gumjin As Boolean
    End Class

    ''' <summary>
    ''' Holds three pairs of a class code and its name (LClass, MClass, SClass) plus Gubun, all kept
    ''' as text.
    ''' </summary>
    Public Class SugaClassBases
        Public Property Gubun As String
        Public Property LClass As String
        Public Property LClassName As String
        Public Property MClass As String
        Public Property MClassName As String
        Public Property SClass As String
        Public Property SClassName As String
    End Class

    Public Class Ysformula
        ''' <summary>
        ''' Index is text, so sorting rows by it in code compares characters, and "10" comes before
        ''' "9".
        ''' </summary>
        Public Property Index As String
        Public Property Yscode As String
        ''' <summary>
        ''' Fixed, BaseDose and Formula are strings as well, so a caller must parse any number they
        ''' hold.
        ''' </summary>
        Public Property Fixed As String
        Public Property BaseDose As String
        Public Property Formula As String
        Public Property Symd As String
        Public Property Eymd As String
        Public Property User As String
        Public Property Etc1 As String
        Public Property Etc2 As String
    End Class

    Public Class Cc
        Public Property Gubun As String
        Public Property Code As String
        Public Property Jinchal As String
    End Class

    Public Class Dp
        Public Property Code As String
        Public Property Yoyangkiho As String
        Public Property Myung As String
    End Class

    Public Class Br
        Public Property Code As String
        Public Property Myung As String
    End Class
End Namespace
