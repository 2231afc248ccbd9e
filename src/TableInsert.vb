Imports pelnodexModCommon.modCommon

''' <summary>Table upkeep run once by modMainUpdate.mainUpdate after a program update.</summary>
Public Class TableInsert
    Private Shared Sub Make(ParamArray tables() As String)
        For Each t In tables
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
    End Sub

    Sub GongHyuInserts()
        Make("kholidays")
    End Sub

    Sub KtReplace()
        Make("kt")
        If WSREC.HanbangYn Then Make("hkt")
    End Sub

    Sub BaseJk()
        Make("jk", "yj")
    End Sub

    Sub VCodeInSkReplace()
        Make("sk")
    End Sub

    Sub BrInsert()
        Make("br")
        If WSREC.HanbangYn Then Make("hbr")
    End Sub

    Sub LabSiteInsert()
        Make("labsite")
    End Sub

    ' No table of this library belongs to these steps; they have nothing to do here.
    Sub SetupUpdate()
    End Sub

    Sub SuclientUpdate()
    End Sub

    Sub IRChuga()
    End Sub

    Sub ProNewInsert()
    End Sub

    ''' <summary>Adds or replaces one medical-item row (kind, code, start date, name, ..., end date) in medilist.</summary>
    Sub MedilistTableInsert(gubun As String, code As String, symd As String, myung As String, kind As String, etc1 As String, etc2 As String, etc3 As String,
                            eymd As String, etc4 As String, etc5 As String, etc6 As String, etc7 As String, etc8 As String)
        Make("medilist")
        PX("REPLACE INTO medilist (ml_gubun, ml_code, ml_symd, ml_myung, ml_kind, ml_etc1, ml_etc2, ml_etc3, ml_eymd, ml_etc4, ml_etc5, ml_etc6, ml_etc7, ml_etc8)
VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)", gubun, code, symd, myung, kind, etc1, etc2, etc3, eymd, etc4, etc5, etc6, etc7, etc8)
    End Sub
End Class
