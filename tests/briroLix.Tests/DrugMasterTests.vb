''' <summary>
''' Each test drives the drug price registration screen, or its herbal variant, through the main
''' menu, then checks the rows that reach the database with Db.Value queries. Open starts the
''' program, prepares the tables under the prefix h ("" or "h") and clears leftover I5 codes. Seed
''' writes a known code straight into the tables. Buttons and private handlers are driven through
''' PerformClick and Db.Run. Modal dialogs block the test thread until they close, so PickFirst,
''' WhenShown or a local timer must be armed before the call that shows one. The xUnit collection
''' "db" keeps these tests from running in parallel with each other.
''' </summary>
<Collection("db")>
Public Class DrugMasterTests
    ''' <summary>
    ''' h picks the whole table set and also the screen: "" opens frm약수가등록 on ys, jk, yj and the
    ''' other tables, while "h" opens frm약수가등록한방 on hys, hjk, hyj and so on.
    ''' </summary>
    Private Shared Function Open(h As String) As frm약수가등록
        Start()
        ' sk and sknames go through TableCreate here but are not in Clear's list, so the tests
        ' that use sk delete their own I5 rows themselves.
        For Each t In {"ys", "jk", "yj", "yslog", "jklog", "medinfo", "kcd", "sk", "sknames"}
            TableCreate(myCon, "", WSREC.DBDir, h & t)
        Next
        ' LIKE 'I5%' covers every code these tests write (I5A01 to I5A08, I5H01), so a run that
        ' stopped part-way leaves nothing behind for the next one.
        Clear(h, "LIKE 'I5%'")
        Return OpenFromMenu(If(h = "", "OpenYakSugaRegistration", "OpenHanbangYakSugaRegistration"), If(h = "", "frm약수가등록", "frm약수가등록한방"))
    End Function

    ''' <summary>Deletes the rows of the codes that match (e.g. "= 'I5A06'") from every table the screen writes.</summary>
    Private Shared Sub Clear(h As String, match As String)
        ' match is appended as raw SQL. With h = "h" and match "= 'I5A06'", the first entry
        ' becomes DELETE FROM hys WHERE ys_code = 'I5A06'.
        For Each q In {"ys WHERE ys_code", "yj WHERE ys_code", "jk WHERE jk_code", "yslog WHERE ys_code", "jklog WHERE jk_code", "medinfo WHERE m_code", "kcd WHERE kcd_code"}
            Exec($"DELETE FROM {h}{q} {match}")
        Next
    End Sub

    ''' <summary>Opens the seeded code with a second link I5K2 and, from the panel's label, the diagnosis search dialog, which answer handles.</summary>
    Private Shared Function OpenSearchDialog(code As String, answer As Action(Of frmSangByeongSearch)) As frm약수가등록
        ' Seed links the code to I5K1 at kcd_seq 1, and the insert below adds I5K2 at seq 2. The
        ' drug therefore reaches the dialog with two diagnoses, in that order.
        Dim f = Open("")
        Seed(code)
        Exec($"INSERT INTO kcd (kcd_code, kcd_skcode, kcd_kormyung, kcd_seq) VALUES ('{code}', 'I5K2', '아이병이', 2)")
        f.txtSearch.Text = code : f.cmdSearch.PerformClick()
        Run(f.grdList, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        ' This has to be armed before the label click below, because that click shows the dialog
        ' modally. The timer then fires inside the dialog's own message loop.
        WhenShown("frmSangByeongSearch", Sub(d) answer(CType(d, frmSangByeongSearch)))
        ' The handler gets Nothing for both sender and event args, as a plain click with no
        ' position.
        Run(f.UserMedicInfo1.UserMedicSangbyeong1, "lbGubun_MouseClick", Nothing, Nothing)
        Return f
    End Function

    ''' <summary>
    ''' These fixed values are what the lookup tests assert later: name 아이오약, price 1000 dated
    ''' 20200101, class I5CL, medinfo text 해열, diagnosis link I5K1.
    ''' </summary>
    Private Shared Sub Seed(code As String)
        Exec($"INSERT INTO ys (ys_code, ys_hmcode, ys_class) VALUES ('{code}', '0301', 'I5CL')")
        Exec($"INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bogu, jk_bodanga) VALUES ('{code}', '20200101', 'I5Y', '아이오약', '1', '1000')")
        Exec($"INSERT INTO yj (ys_code, jk_ycode, jk_kormyung) VALUES ('{code}', 'I5Y', '아이오약')")
        Exec($"INSERT INTO medinfo (m_code, m_hyoneung) VALUES ('{code}', '해열')")
        Exec($"INSERT INTO kcd (kcd_code, kcd_skcode, kcd_kormyung, kcd_seq) VALUES ('{code}', 'I5K1', '아이병', 1)")
    End Sub

    ''' <summary>
    ''' Column 0 of this sheet holds the diagnosis code as displayed, and column 1 holds its name.
    ''' </summary>
    Private Shared Function Sheet(f As frm약수가등록) As FarPoint.Win.Spread.SheetView
        Return f.UserMedicInfo1.UserMedicSangbyeong1.sprCBSk.ActiveSheet
    End Function

    ''' <summary>Picks the first row of the next list dialog titled title.</summary>
    Private Shared Sub PickFirst(title As String)
        ' Polling every 50 ms finds the modal list dialog once it is up. Stopping the timer before
        ' Pick makes the pick happen once. Unlike WhenShown, the title must match exactly and the
        ' dialog is not closed here.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Text = title AndAlso x.Visible)
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               Run(d, "Pick")
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub AddsDrugWithDatedPricePanelsAndLogs()
        Dim f = Open("")
        f.cmdNew.PerformClick()
        f.txtCode.Text = "I5A01" : f.txtMyung.Text = "아이오약" : f.txtYcode.Text = "I5Y01"
        ' Cell 0 of the first price row is the start date and cell 2 is the price, which the first
        ' assertion reads back as 1200.
        f.grdJk.Rows(0).Cells(0).Value = "20200101" : f.grdJk.Rows(0).Cells(2).Value = 1200
        f.UserMedicInfo1.UserMedicText1.TextValue = "두통"
        Sheet(f).Cells(0, 0).Value = "I5K1" : Sheet(f).Cells(0, 1).Value = "아이병"
        f.UserSugaClassBases1.txtbunruucode.EditValue = "I5CL"
        f.User비급여보고1.txtNhicCode.Text = "I5N1"
        f.cmdSave.PerformClick()
        Assert.Equal("1200", Value("SELECT jk_bodanga FROM jk WHERE jk_code = 'I5A01' AND jk_ymd = '20200101'"))
        Assert.Equal("아이오약", Value("SELECT jk_kormyung FROM yj WHERE ys_code = 'I5A01'"))
        ' ys_class comes from the class-base control and ys_etc24 from the NHIC field; CONCAT
        ' checks both in one query.
        Assert.Equal("I5CL|I5N1", Value("SELECT CONCAT(ys_class, '|', ys_etc24) FROM ys WHERE ys_code = 'I5A01'"))
        ' GROUP_CONCAT yields exactly "A" only when a single log row exists, so a new code must be
        ' logged once, as an add.
        Assert.Equal("A", Value("SELECT GROUP_CONCAT(log_gubun) FROM yslog WHERE ys_code = 'I5A01'"))
        Assert.Equal("A", Value("SELECT GROUP_CONCAT(log_gubun) FROM jklog WHERE jk_code = 'I5A01'"))
        Assert.Equal("두통", Value("SELECT m_hyoneung FROM medinfo WHERE m_code = 'I5A01'"))
        Assert.Equal("I5K1", Value("SELECT kcd_skcode FROM kcd WHERE kcd_code = 'I5A01'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub LooksUpACodeShowsItsPanelsAndLogsAPriceChange()
        Dim f = Open("")
        Seed("I5A02")
        f.txtSearch.Text = "I5A02"
        f.cmdSearch.PerformClick()
        Run(f.grdList, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("아이오약", f.txtMyung.Text)
        Assert.Equal("해열", f.UserMedicInfo1.UserMedicText1.TextValue)
        ' Stored as I5K1, the code is shown with a dot after its third character: I5K.1.
        Assert.Equal("I5K.1", Sheet(f).Cells(0, 0).Value)
        Assert.Equal("I5CL", f.UserSugaClassBases1.txtbunruucode.Text)
        f.grdJk.Rows(0).Cells(2).Value = 1100
        ' The added row's 20300101 start is later than the seeded 20200101. The yj assertion
        ' expects 1500, the price of this later-dated row.
        f.grdJk.Rows.Add("20300101", "1", 1500, 0, 0)
        f.cmdSave.PerformClick()
        ' Ordered by log_auto, the changed 20200101 row is expected to carry two log entries, A
        ' then U.
        Assert.Equal("A,U", Value("SELECT GROUP_CONCAT(log_gubun ORDER BY log_auto) FROM jklog WHERE jk_code = 'I5A02' AND jk_ymd = '20200101'"))
        Assert.Equal("1500", Value("SELECT jk_bodanga FROM yj WHERE ys_code = 'I5A02'"))
        ' A count of 1 shows that saving left the single seeded diagnosis link undoubled.
        Assert.Equal("1", Value("SELECT COUNT(*) FROM kcd WHERE kcd_code = 'I5A02'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletesACodeWithItsPricesAndPanels()
        ' Opening and closing runs the setup (start, tables, clearing). The screen is then
        ' reopened through clsKicho with I5A03 already loaded, and fetched by its name.
        Open("").Close()
        Seed("I5A03")
        Call New clsKicho().OpenYakSugaRegistration(WSREC, myCon, modStart.LoginUser, "I5A03")
        Dim f = CType(Application.OpenForms("frm약수가등록"), frm약수가등록)
        f.cmdDelete.PerformClick()
        ' Adding the five counts gives one number, so "0" means every table lost the code.
        Assert.Equal("0", Value("SELECT (SELECT COUNT(*) FROM ys WHERE ys_code = 'I5A03') + (SELECT COUNT(*) FROM jk WHERE jk_code = 'I5A03') + (SELECT COUNT(*) FROM yj WHERE ys_code = 'I5A03') + (SELECT COUNT(*) FROM medinfo WHERE m_code = 'I5A03') + (SELECT COUNT(*) FROM kcd WHERE kcd_code = 'I5A03')"))
        Assert.Equal("D", Value("SELECT log_gubun FROM yslog WHERE ys_code = 'I5A03'"))
        Assert.Equal("D", Value("SELECT log_gubun FROM jklog WHERE jk_code = 'I5A03'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AddsHerbalDrugOnTheHTables()
        Dim f = Open("h")
        f.cmdNew.PerformClick()
        f.txtCode.Text = "I5H01" : f.txtMyung.Text = "아이한약"
        f.UserMedicInfo1.UserMedicText2.TextValue = "식후"
        f.cmdSave.PerformClick()
        ' The herbal screen writes to the h tables. The Null check on the plain ys table shows
        ' that nothing leaked into it.
        Assert.Equal("아이한약", Value("SELECT jk_kormyung FROM hyj WHERE ys_code = 'I5H01'"))
        Assert.Equal("A", Value("SELECT GROUP_CONCAT(log_gubun) FROM hjklog WHERE jk_code = 'I5H01'"))
        Assert.Equal("식후", Value("SELECT m_annae FROM hmedinfo WHERE m_code = 'I5H01'"))
        Assert.Null(Value("SELECT 1 FROM ys WHERE ys_code = 'I5H01'"))
        f.Close()
    End Sub

    <Theory>
    <InlineData("OpenHanbangMedicineRegistration", "frm한방약재등록", "hyakjae", "hj_code")>
    <InlineData("SungApp", "frm성분코드등록", "sung", "sung_code")>
    Public Sub CodeScreensAddAndDelete(entry As String, form As String, table As String, col As String)
        Start()
        ' No Open call happens here, so no TableCreate or Clear runs for these tables. Leftovers
        ' of I5C1 are removed just below instead.
        Dim f = OpenFromMenu(entry, form)
        Exec($"DELETE FROM {table} WHERE {col} = 'I5C1'")
        ' Controls.Find with True searches nested containers, so the same lookup works on both
        ' forms.
        f.Controls.Find("txtCode", True)(0).Text = "I5C1"
        f.Controls.Find("txtMyung", True)(0).Text = "아이코드"
        CType(f.Controls.Find("cmdSave", True)(0), Button).PerformClick()
        Assert.Equal("1", Value($"SELECT COUNT(*) FROM {table} WHERE {col} = 'I5C1'"))
        CType(f.Controls.Find("cmdDelete", True)(0), Button).PerformClick()
        Assert.Equal("0", Value($"SELECT COUNT(*) FROM {table} WHERE {col} = 'I5C1'"))
        f.Close()
    End Sub

    ''' <summary>전체지우기 with the cursor on the second diagnosis deletes both of the drug on save.</summary>
    <Fact>
    Public Sub ClearAllDiagnosesDeletesEveryOneOnSave()
        Dim f = Open("")
        Seed("I5A05")
        Exec("INSERT INTO kcd (kcd_code, kcd_skcode, kcd_kormyung, kcd_seq) VALUES ('I5A05', 'I5K2', '아이병이', 2)")
        f.txtSearch.Text = "I5A05" : f.cmdSearch.PerformClick()
        Run(f.grdList, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        ' The cursor sits on the second of the two links. The expectation is that 전체지우기 still
        ' removes both rows, not just the current one.
        Sheet(f).SetActiveCell(1, 0)
        f.UserMedicInfo1.UserMedicSangbyeong1.전체지우기ToolStripMenuItem.PerformClick()
        f.cmdSave.PerformClick()
        Assert.Equal("0", Value("SELECT COUNT(*) FROM kcd WHERE kcd_code = 'I5A05'"))
        f.Close()
    End Sub

    <Theory>
    <InlineData("I5B1")>
    <InlineData("I5B")>
    Public Sub DiagnosisPanelReplacesStoppedAndIncompleteCodesByPick(typed As String)
        Dim f = Open("")
        Exec("DELETE FROM sk WHERE sk_code LIKE 'I5B%'")
        ' I5B is marked imperfect (sk_imperfect '1'), I5B1 carries sk_etc1 20100101, and I5B2 has
        ' neither. Either typed code is expected to end as I5B2.
        Exec("INSERT INTO sk (sk_code, sk_ymd, sk_kormyung, sk_etc1, sk_imperfect) VALUES ('I5B', '20000101', '아이군', '', '1'), ('I5B1', '20000101', '옛병', '20100101', '0'), ('I5B2', '20000101', '새병', '', '0')")
        f.cmdNew.PerformClick()
        Dim p = f.UserMedicInfo1.UserMedicSangbyeong1
        ' Armed before CBSK, which is expected to open the "상병 조회" list modally.
        PickFirst("상병 조회")
        p.CBSK(typed, 0, False)
        ' Removing the dot compares the shown code with the stored form: I5B.2 becomes I5B2.
        Assert.Equal("I5B2", Replace(Sheet(f).Cells(0, 0).Value & "", ".", ""))
        Assert.Equal("새병", Sheet(f).Cells(0, 1).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub DiagnosisSearchDialogSendsThePickedCodeToThePanel()
        Dim f = Open("")
        Exec("DELETE FROM sk WHERE sk_code LIKE 'I5D%'")
        Exec("INSERT INTO sk (sk_code, sk_ymd, sk_kormyung, sk_etc1, sk_imperfect) VALUES ('I5D1', '20000101', '아이디병', '', '0')")
        f.cmdNew.PerformClick()
        ' This local timer matches the dialog by its type, then searches by code mode for I5D1,
        ' double-clicks the first result row and sends it.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of frmSangByeongSearch).FirstOrDefault(Function(x) x.Visible)
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               Dim u = d.UserSangByeongSearch1
                               u.cmb상병조회.Text = "코드" : u.txt상병조회.Text = "I5D1" : u.ListLoad()
                               Run(u, "spr상병조회_CellDoubleClick", u.sprCBSk, New FarPoint.Win.Spread.CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
                               d.cmdSend.PerformClick()
                           End Sub
        t.Start()
        Dim p = f.UserMedicInfo1.UserMedicSangbyeong1
        Run(p, "lbGubun_MouseClick", Nothing, Nothing)
        ' The picked I5D1 arrives in the panel shown as I5D.1.
        Assert.Equal("I5D.1", Sheet(f).Cells(0, 0).Value)
        Assert.Equal("아이디병", Sheet(f).Cells(0, 1).Value)
        f.Close()
    End Sub

    ''' <summary>Saving a code writes its diagnosis link back with the link's own third extra field, on kcd and on the herbal hkcd.</summary>
    <Fact>
    Public Sub SavingACodeKeepsItsDiagnosisLinksThirdExtraField()
        ' The same check runs on kcd and on hkcd. kcd_etc2 is set as well, but only kcd_etc3 is
        ' compared.
        For Each h In {"", "h"}
            Dim f = Open(h)
            Exec($"INSERT INTO {h}ys (ys_code) VALUES ('I5A06')")
            Exec($"INSERT INTO {h}jk (jk_code, jk_ymd, jk_kormyung, jk_bogu) VALUES ('I5A06', '20200101', '아이오약', '1')")
            Exec($"INSERT INTO {h}kcd (kcd_code, kcd_skcode, kcd_kormyung, kcd_seq, kcd_etc2, kcd_etc3) VALUES ('I5A06', 'I5K1', '아이병', 1, 'X', 'Y')")
            f.txtSearch.Text = "I5A06" : f.cmdSearch.PerformClick()
            Run(f.grdList, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
            f.cmdSave.PerformClick()
            ' The value is read before cleanup and asserted after it, so a failing assertion for
            ' "" still leaves no I5A06 rows behind.
            Dim etc3 = Value($"SELECT kcd_etc3 FROM {h}kcd WHERE kcd_code = 'I5A06'")
            Clear(h, "= 'I5A06'")
            f.Close()
            Assert.Equal("Y", etc3)
        Next
    End Sub

    ''' <summary>Every diagnosis deleted in the search dialog and sent: the dialog closes and saving deletes the links.</summary>
    <Fact>
    Public Sub DiagnosisSearchDialogSendsTheDeletionOfEveryRow()
        Dim closed = False
        Dim f = OpenSearchDialog("I5A07", Sub(s)
                                              ' Deleting from the last row up to row 0 keeps the
                                              ' indexes still to visit unchanged as rows
                                              ' disappear.
                                              For r = s.ActiveSheet.RowCount - 1 To 0 Step -1
                                                  s.ActiveSheet.SetActiveCell(r, 0)
                                                  Run(s, "sprCBSk_KeyDown", s.sprCBSk, New KeyEventArgs(Keys.Delete))
                                              Next
                                              s.cmdSend.PerformClick()
                                              ' Read right after Send; the test expects the dialog
                                              ' to have hidden itself.
                                              closed = Not s.Visible
                                          End Sub)
        f.cmdSave.PerformClick()
        Dim n = Value("SELECT COUNT(*) FROM kcd WHERE kcd_code = 'I5A07'")
        Clear("", "= 'I5A07'")
        f.Close()
        Assert.True(closed)
        Assert.Equal("0", n)
    End Sub

    ''' <summary>The first diagnosis clicked right after the search dialog opens and deleted with the Delete key: the second stays.</summary>
    <Fact>
    Public Sub DiagnosisSearchDialogDeletesTheFirstRowClickedOnOpening()
        Dim rest = ""
        Dim f = OpenSearchDialog("I5A08", Sub(s)
                                              Dim g = s.sprCBSk.Controls.OfType(Of DataGridView).First()
                                              ' 0x201 and 0x202 are left button down and up over
                                              ' cell (0, 0) of the grid inside the spread. Press
                                              ' then sends Delete through the same message path a
                                              ' keyboard would.
                                              MouseOn(g, 0, 0, &H201, &H202)
                                              Press(g, Keys.Delete)
                                              ' Joins the codes that remain in column 0. Only
                                              ' I5K.2 should stay.
                                              rest = String.Join(",", Enumerable.Range(0, s.ActiveSheet.RowCount).Select(Function(r) s.ActiveSheet.Cells(r, 0).Text))
                                          End Sub)
        Clear("", "= 'I5A08'")
        f.Close()
        Assert.Equal("I5K.2", rest)
    End Sub

    ''' <summary>Scrolling the search list of the diagnosis dialog to its last row loads the next page of 300.</summary>
    <Fact>
    Public Sub DiagnosisSearchListLoadsTheNextPageAtItsEnd()
        Dim f = Open("")
        Exec("DELETE FROM sk WHERE sk_code LIKE 'I5P%'")
        ' seq_1_to_301 yields one row per number from 1 to 301, giving codes I5P1 to I5P301, all
        ' matching the 아이쪽 name search below.
        Exec("INSERT INTO sk (sk_code, sk_ymd, sk_kormyung, sk_imperfect) SELECT CONCAT('I5P', seq), '20000101', CONCAT('아이쪽', seq), '0' FROM seq_1_to_301")
        Dim n = 0
        WhenShown("frmSangByeongSearch", Sub(d)
                                             Dim u = CType(d, frmSangByeongSearch).UserSangByeongSearch1
                                             u.txt상병조회.Text = "아이쪽" : u.ListLoad()
                                             ' Scrolls the grid so that its last rows are on
                                             ' screen, then raises the spread's TopChange handler.
                                             Dim g = u.sprCBSk.Controls.OfType(Of DataGridView).First() : g.FirstDisplayedScrollingRowIndex = g.RowCount - g.DisplayedRowCount(False)
                                             Run(u, "sprCBSk_TopChange", u.sprCBSk, New FarPoint.Win.Spread.TopChangeEventArgs(0, 299))
                                             n = u.sprCBSk.ActiveSheet.RowCount
                                             d.Close()
                                         End Sub)
        Run(f.UserMedicInfo1.UserMedicSangbyeong1, "lbGubun_MouseClick", Nothing, Nothing)
        Exec("DELETE FROM sk WHERE sk_code LIKE 'I5P%'")
        ' 301 means the first page of 300 rows plus the one row of the next page. The sk rows are
        ' deleted above, before the assertion can fail.
        Assert.Equal(301, n)
        f.Close()
    End Sub

    ''' <summary>Codes typed in the panel: J03.9 and J06.9 are two diagnoses, J06 after J06.9 the same one at another level.</summary>
    <Fact>
    Public Sub DiagnosisPanelRefusesOnlyTheSameDiagnosisAtAnotherLevel()
        Dim f = Open("")
        ' REPLACE keeps repeated runs from failing on these real-looking codes, which Clear does
        ' not cover.
        Exec("REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung, sk_etc1, sk_imperfect) VALUES ('J039', '20000101', '급성 편도염', '', '0'), ('J069', '20000101', '급성 상기도감염', '', '0'), ('J06', '20000101', '상기도감염', '', '0')")
        f.cmdNew.PerformClick()
        Dim p = f.UserMedicInfo1.UserMedicSangbyeong1
        For r = 0 To 2
            Sheet(f).SetActiveCell(r, 0)
            Sheet(f).Cells(r, 0).Value = {"J03.9", "J06.9", "J06"}(r)
            ' Each code is committed with Enter through the panel's dialog-key handler, row by
            ' row.
            Run(p, "sprCBSk_DialogKey", p.sprCBSk, New FarPoint.Win.Spread.DialogKeyEventArgs(Keys.Enter))
        Next
        ' The third row is expected to be emptied. An empty code and name join to a single space.
        Assert.Equal({"J03.9 급성 편도염", "J06.9 급성 상기도감염", " "}, Enumerable.Range(0, 3).Select(Function(r) Sheet(f).Cells(r, 0).Value & " " & Sheet(f).Cells(r, 1).Value))
        ' Said collects every message title through MsgHook, and exactly one must be the duplicate
        ' warning.
        Assert.Single(Said, Function(s) s.StartsWith("중복된 상병"))
        f.Close()
    End Sub

    ''' <summary>A code saved here fills its whole yj row: 묶음등록's candidate list shows its 약구분, 외용, 진료실 and 특장.</summary>
    <Fact>
    Public Sub SavedCodeShowsItsKindsInTheBundleCandidateList()
        Dim f = Open("")
        Seed("I5A04")
        ' These fields are set directly, and doctor I5 is added, so the bundle screen's
        ' consultation filter has a doctor named 아이오의사.
        Exec("UPDATE ys SET ys_wechk = '1', ys_jinchal = 'I5', ys_yewe = '2' WHERE ys_code = 'I5A04'")
        Exec("UPDATE jk SET jk_tejang = '5' WHERE jk_code = 'I5A04'")
        Exec("REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_myung) VALUES ('I5', '20000101', '아이오의사')")
        f.txtSearch.Text = "I5A04" : f.cmdSearch.PerformClick()
        Run(f.grdList, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        f.txtYakgu.Text = "1"
        f.cmdSave.PerformClick()
        f.Close()
        Dim b = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        ' Ctl reads the bundle form's members by property name and returns Object, so the calls
        ' below are late-bound.
        Ctl(b, "stab1").SelectedPageIndex = 1
        Ctl(b, "ConsultDoctorCombo").Text = "I5 아이오의사" : Ctl(b, "cmbYmyung").Text = "02 코드" : Ctl(b, "txtYmyung").Text = "I5A04"
        Run(b, "txtYmyung_KeyDown", Ctl(b, "txtYmyung"), New KeyEventArgs(Keys.Enter))
        Dim s = Ctl(b, "CandidateSheet").ActiveSheet
        ' Columns 0, 6, 7, 11 and 12 are expected to show the code, 5 from jk_tejang, 2 from
        ' ys_yewe, and 1s matching ys_wechk and the typed txtYakgu.
        Assert.Equal("I5A04|5|2|1|1", String.Join("|", {0, 6, 7, 11, 12}.Select(Function(c) s.Cells(0, c).Value & "")))
        b.Close()
    End Sub
End Class
