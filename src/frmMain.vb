Imports pelnodexVarSetup.clsVarSetup

''' <summary>The host's main window: one menu item per clsKicho entry, called with WSREC, myCon and the user.</summary>
Public Class frmMain
    Inherits Form

    Private ReadOnly K As New clsKicho

    Public Sub New()
        Text = "briroLix - " & LoginUser.ID
        WindowState = FormWindowState.Maximized
        IsMdiContainer = False
        ' LoginUser is read once here, and every menu action below passes this u rather than
        ' reading LoginUser again when it is clicked.
        Dim u As userRecord = LoginUser
        Dim menu As New MenuStrip
        ' Each entry's key holds the control name and the caption joined by "|", and the list
        ' order becomes the order of the items in the dropdown.
        Dim entries As New List(Of KeyValuePair(Of String, Action)) From {
            Item("OpenHolidayRegistration", "공휴일등록", Sub() K.OpenHolidayRegistration(WSREC, myCon, u)),
            Item("OpenYakSugaRegistration", "약수가등록", Sub() K.OpenYakSugaRegistration(WSREC, myCon, u)),
            Item("OpenHanbangYakSugaRegistration", "약수가등록(한방)", Sub() K.OpenHanbangYakSugaRegistration(WSREC, myCon, u)),
            Item("OpenHanbangMedicineRegistration", "한방약재등록", Sub() K.OpenHanbangMedicineRegistration(WSREC, myCon, u)),
            Item("OpenDiseaseRegistration", "상병등록", Sub() K.OpenDiseaseRegistration(WSREC, myCon, "Y", u)),
            Item("OpenBundleRegistration", "묶음등록", Sub() K.OpenBundleRegistration(WSREC, myCon, u)),
            Item("OpenHanbangBundleRegistration", "묶음등록(한방)", Sub() K.OpenHanbangBundleRegistration(WSREC, myCon, u)),
            Item("McPrint", "묶음출력", Sub() K.McPrint(WSREC, myCon, u)),
            Item("hMcPrint", "묶음출력(한방)", Sub() K.hMcPrint(WSREC, myCon, u)),
            Item("YsPrint", "약수가출력", Sub() K.YsPrint(WSREC, myCon, u)),
            Item("hYsPrint", "약수가출력(한방)", Sub() K.hYsPrint(WSREC, myCon, u)),
            Item("drugAdd", "약수가업데이트", Sub() K.drugAdd(WSREC, WKSREC, myCon, 0, u)),
            Item("drugAdd1", "재료대업데이트", Sub() K.drugAdd(WSREC, WKSREC, myCon, 1, u)),
            Item("drugAdd2", "한약가업데이트", Sub() K.drugAdd(WSREC, WKSREC, myCon, 2, u)),
            Item("drugAutoUpdate", "약수가자동업데이트", Sub() K.drugAutoUpdate()),
            Item("DrugInList", "약품구입내역", Sub() K.DrugInList(WSREC, myCon, u)),
            Item("DRG", "DRG코드등록", Sub() K.DRG(u)),
            Item("DRGBaseCodeLoad", "DRG기본코드", Sub()
                                                 ' Both values start empty and are passed into the
                                                 ' call, and Picked then tests only their joined
                                                 ' text, so if both stay empty nothing is shown.
                                                 Dim ys = "", sk = ""
                                                 K.DRGBaseCodeLoad(WSREC, myCon, ys, sk, u)
                                                 ' When something comes back, the message shows the
                                                 ' two parts on separate labelled lines instead of
                                                 ' the bare joined value.
                                                 Picked(ys & sk, "전산코드: " & ys & vbCrLf & "질병군세부코드: " & sk)
                                             End Sub),
            Item("Doctor", "의사등록", Sub() K.Doctor(WSREC, myCon, u)),
            Item("JinryoCloseLoad", "진료마감", Sub() K.JinryoCloseLoad(WSREC, myCon, u)),
            Item("OpenReferralOrgRegistration", "의뢰기관등록", Sub() K.OpenReferralOrgRegistration(WSREC, myCon, "0", "", "", u)),
            Item("ByungLoad", "병실등록", Sub() K.ByungLoad(myCon, WSREC, "", "", 0, u)),
            Item("Jung", "증상등록", Sub() K.Jung(WSREC, myCon, u)),
            Item("OpenClassCodeRegistration", "분류코드등록", Sub() K.OpenClassCodeRegistration(WSREC, myCon, "", "Y", u)),
            Item("OpenMiscCodeRegistration", "기타코드등록", Sub() K.OpenMiscCodeRegistration(WSREC, myCon, "", "Y", u)),
            Item("employeeInsert", "직원등록", Sub() K.employeeInsert(myCon, WSREC, WKSREC, "", u)),
            Item("TongwonLoad", "통원기간", Sub() K.TongwonLoad(u)),
            Item("Hospital", "병원관련등록", Sub() K.Hospital(WSREC, WKSREC, myCon, u)),
            Item("OpenWorkplaceCodeRegistration", "사업장기호등록", Sub() K.OpenWorkplaceCodeRegistration(WSREC, myCon, "", "", u)),
            Item("ICD", "ICD코드등록", Sub() K.ICD(u)),
            Item("SisulApp", "시설기호등록", Sub() K.SisulApp(WSREC, myCon, u)),
            Item("Post", "우편번호등록", Sub() K.Post(WSREC, myCon, "", u)),
            Item("OpenEdiCodeRegistration", "EDI코드등록", Sub() K.OpenEdiCodeRegistration(WSREC, myCon, u)),
            Item("HyApp", "한방경혈등록", Sub() K.HyApp(WSREC, myCon, "", u)),
            Item("SungApp", "성분코드등록", Sub() K.SungApp(WSREC, myCon, u)),
            Item("Jnapp", "약속코드", Sub() K.Jnapp(WSREC, myCon, "")),
            Item("SoApp", "소견약속코드", Sub() K.SoApp(WSREC, myCon, "")),
            Item("BatchCcAdd", "증상일괄등록", Sub() Picked(K.BatchCcAdd(WSREC, myCon, "01", u))),
            Item("CodeSearchApp", "코드검색", Sub()
                                              ' The same pattern as the DRG entry: m starts empty
                                              ' and is handed to the search, and Picked stays
                                              ' silent if it is still blank afterwards.
                                              Dim m = ""
                                              K.CodeSearchApp(WSREC, myCon, u, "01", m)
                                              Picked(m)
                                          End Sub),
            Item("groupBaseAdd", "묶음그룹등록", Sub() K.groupBaseAdd("4", "오더", "", "", u)),
            Item("gradeCalculateLoad", "정신과등급계산", Sub() K.gradeCalculateLoad(u)),
            Item("ShowEMRRequest", "EMR의뢰기관", Sub() K.ShowEMRRequest("", Sub(d) Picked(d.code & " " & d.yoyangkiho & " " & d.myung))),
            Item("MainUpdateCall", "자료갱신", Sub() K.MainUpdateCall())}
        ' Every entry goes under this one top-level menu, so the menu bar holds a single item.
        Dim top As New ToolStripMenuItem("코드등록")
        For Each e In entries
            ' Copying the delegate into a local gives each menu item's click handler the action of
            ' its own entry.
            Dim act = e.Value
            ' The key is split back apart: part 1 becomes the visible text and part 0 the Name.
            ' For example, "McPrint|묶음출력" gives the caption "묶음출력" and the Name "McPrint". The
            ' parameterless lambda is relaxed to the EventHandler the constructor expects.
            top.DropDownItems.Add(New ToolStripMenuItem(e.Key.Split("|"c)(1), Nothing, Sub() act()) With {.Name = e.Key.Split("|"c)(0)})
        Next
        menu.Items.Add(top)
        ' Setting MainMenuStrip alone does not place the strip on the form, so it is also added to
        ' Controls on the next line.
        MainMenuStrip = menu
        Controls.Add(menu)
    End Sub

    ''' <summary>Shows what a picker handed back (shown, or the value itself); nothing when it gave nothing.</summary>
    Private Shared Sub Picked(value As String, Optional shown As String = Nothing)
        ' Trim turns Nothing into "", so a Nothing, empty or all-space value shows no message.
        ' Otherwise shown is displayed when given, and value is displayed when shown is Nothing.
        If Trim(value) <> "" Then Msg(If(shown, value))
    End Sub

    Private Shared Function Item(name As String, caption As String, act As Action) As KeyValuePair(Of String, Action)
        ' The "|" joining the two parts here is what the menu builder splits on, so name sits at
        ' index 0 and caption at index 1.
        Return New KeyValuePair(Of String, Action)(name & "|" & caption, act)
    End Function
End Class
