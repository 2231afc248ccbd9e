' The drug information, class and non-covered report panels of the open code.
Partial Class frm약수가등록
    Private Sub PanelsSetting()
        ' Runs once per form through FirstSetting, after cUsrR and Han are known; each panel gets
        ' the user and kind on the same line, before comboSet or SelectedTabOfKind is called.
        UserMedicInfo1.cUsrR = cUsrR : UserMedicInfo1.THanbang = Han : UserMedicInfo1.comboSet()
        UserMedicInfo1.UserMedicSangbyeong1._currentUser = cUsrR
        User비급여보고1.Yangbang = Not Han : User비급여보고1.BusrR = cUsrR : User비급여보고1.SelectedTabOfKind()
    End Sub

    Private Sub PanelsClear()
        UserMedicInfo1.Clear() : UserSugaClassBases1.clear() : User비급여보고1.Clear()
    End Sub

    ''' <summary>y: the code's ys row; the report fields sit in ys_etc23 (type), ys_etc24 (code), ys_etc25 (field, category, name).</summary>
    Private Sub PanelsLoad(code As String, y As DataTable)
        UserMedicInfo1.ListLoad(code, Han)
        ' The drug information panel loads from the code alone, even when no ys row exists. The
        ' class and report panels need row 0, so without it they stay as PanelsClear left them.
        If y.Rows.Count = 0 Then Exit Sub
        UserSugaClassBases1.ListLoad(y)
        With y.Rows(0)
            ' The type and code are trimmed, but the third value is passed untrimmed because
            ' cmdSave_Click writes ys_etc25 as one concatenated string.
            User비급여보고1.DlbClickedBigeubyeo(Trim(!ys_etc23 & ""), Trim(!ys_etc24 & ""), !ys_etc25 & "")
        End With
    End Sub

    Private Sub PanelsSave(code As String, uid As String)
        Dim m As MedInfoModel = UserMedicInfo1.GetSaveData(), img = UserMedicInfo1.GetSaveimageData()
        ' An information row is written when any of the five text fields is non-empty or Etc1 is
        ' "1", or when a row already exists, so clearing all the text overwrites the old row. A
        ' new code with nothing entered gets no row.
        Dim hasText = (m.Labelgubun & m.Hyoneung & m.Annae & m.Bogwan & m.Simsagijun) <> "" OrElse m.Etc1 = "1"
        If Han Then
            If hasText OrElse HmedInfoRepository.Exists(code) Then HmedInfoRepository.SaveData(m, code, uid)
            ' The KCD list is saved on every save, whether or not any text was entered.
            HkcdRepository.SaveData(UserMedicInfo1.SaveKcdData(), code, uid)
            ' When no image is set, any stored image for the code is deleted.
            If img.Image Is Nothing Then HmedInfoImageRepository.DeleteMedicImage(code) Else HmedInfoImageRepository.Saveimage(img, code, uid)
        Else
            If hasText OrElse MedInfoRepository.Exists(code) Then MedInfoRepository.SaveData(m, code, uid)
            KcdRepository.SaveData(UserMedicInfo1.SaveKcdData(), code, uid)
            If img.Image Is Nothing Then MedInfoImageRepository.DeleteMedicImage(code) Else MedInfoImageRepository.Saveimage(img, code, uid)
        End If
    End Sub

    Private Sub PanelsDelete(code As String, uid As String)
        If Han Then
            If HmedInfoRepository.Exists(code) Then HmedInfoRepository.DeleteMedic(code, uid)
            HmedInfoImageRepository.DeleteMedicImage(code)
            ' KCD entries are removed one at a time by their Auto key.
            For Each k In HkcdRepository.GetKcdData(code) : HkcdRepository.DeleteskCodeList(k.Auto, uid) : Next
        Else
            If MedInfoRepository.Exists(code) Then MedInfoRepository.DeleteMedic(code, uid)
            MedInfoImageRepository.DeleteMedicImage(code)
            For Each k In KcdRepository.GetKcdData(code) : KcdRepository.DeleteSkCodeList(k.Auto, uid) : Next
        End If
    End Sub

    Private Sub UserMedicMngRegister1_ClickbtnBack() Handles UserMedicMngRegister1.ClickbtnBack
        ' The back button of the register panel returns to tab index 1.
        tabPanels.SelectedIndex = 1
    End Sub
End Class
