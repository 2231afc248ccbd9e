Imports pelnodexModCommon.modCommon

Partial Module modMainUpdate

    Sub mainUpdate()
        ' A failing step does not stop the steps after it, and errors are not reported.
        On Error Resume Next

        Dim tInsert As New TableInsert
        tInsert.GongHyuInserts()
        tInsert.KtReplace()
        tInsert.SetupUpdate()
        tInsert.SuclientUpdate()
        tInsert.BaseJk()
        tInsert.IRChuga()
        tInsert.ProNewInsert()
        tInsert.VCodeInSkReplace()

        Call tInsert.MedilistTableInsert("7", "E7800", "20200901", "눈의계측검사[편측]-초음파이용", "1", "", "", "", "99991231", "", "", "", "", "")
        tInsert.BrInsert()
        tInsert.LabSiteInsert()

        ysHmChange20240101(" 'JA200', 'JA201' ", "0144")

        guChange20250101(" 'AB900', 'AB901', 'AB902', 'AB903', 'AB912', 'AB923' ")
        ' Traditional-medicine tables are changed only when WSREC.HanbangYn is set.
        If WSREC.HanbangYn = True Then
            guChange20250101(" '15900', '15901', '15902', '15903', '15912', '15913' ", True)
        End If

        If WSREC.HanbangYn = True Then
            dangaReset(" '40012002', '40313010', '40313050' ", True, " jk_code, jk_ymd, jk_bodanga, jk_addpct ", " AND jk_ymd >= '20170101' AND jk_addpct > 0 ")
        End If
        jyreduceChange()


        ' The kt reference row is added only when at least one item was moved. Each result is
        ' stored before the If, because under On Error Resume Next an error raised in the If's
        ' condition resumes inside its Then block.
        Dim ktMoved As Boolean = ysHmChangeBase(" 'IA027' ", "0146", False)
        If ktMoved = True Then
            ktTableInsert("kt", "0146", "진료의뢰료(환자요청)", "", "")
        End If
        If WSREC.HanbangYn = True Then
            Dim hktMoved As Boolean = ysHmChangeBase(" '90027' ", "0146", True)
            If hktMoved = True Then
                ktTableInsert("hkt", "0146", "진료의뢰료(환자요청)", "", "")
            End If
        End If

        Dim apMoved As Boolean = ysHmChangeBase(" 'AP505', 'AP505001', 'AP605', 'AP605001', 'AP705', 'AP705001', 'AP805', 'AP805001' ", "0181")
        If apMoved = True Then
            ktTableInsert("kt", "0181", "정신과 격리보호료", "", "")
        End If

        ' Restores normal error handling.
        On Error GoTo 0
    End Sub

End Module
