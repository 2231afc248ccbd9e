Imports System.Reflection
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions

<Collection("db")>
Public Class CodeTests
    ''' <summary>Once a dialog whose name starts with name shows, runs act on it and closes it.</summary>
    Private Shared Sub OnDialog(Of T As Form)(name As String, act As Action(Of T))
        ' Polls every 50 ms for a visible form whose Name starts with name, so it also catches
        ' dialogs shown modally by the call that follows.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Name.StartsWith(name) AndAlso x.Visible)
                                If d Is Nothing Then Exit Sub
                                tm.Stop()
                                ' The dialog closes even when act fails, so the blocked call that
                                ' showed it can return.
                                Try : act(d) : Finally : d.Close() : End Try
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Presses cmdPrint with pages going to a fresh folder; True when pages named stem were written.</summary>
    Private Shared Function Printed(b As Button, stem As String) As Boolean
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "i10print"), old = FpSpread.PrintFolder
        ' The folder is deleted first so pages from an earlier run cannot satisfy the check.
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        ' Pages go to dir only during the click; the previous folder is restored after.
        FpSpread.PrintFolder = dir
        b.PerformClick()
        FpSpread.PrintFolder = old
        Return IO.Directory.Exists(dir) AndAlso IO.Directory.GetFiles(dir, stem & "*.png").Length > 0
    End Function

    Private Shared Function Col(s As FpSpread, c As Integer) As List(Of String)
        Return Enumerable.Range(0, s.ActiveSheet.RowCount).Select(Function(r) CStr(s.ActiveSheet.Cells(r, c).Value & "")).ToList
    End Function

    Private Shared Function Book(p As String) As List(Of String)
        ' MiniExcel returns each row as a dictionary of column to value; all cells are flattened
        ' into one list of strings.
        Return MiniExcelLibs.MiniExcel.Query(p).Cast(Of IDictionary(Of String, Object)).SelectMany(Function(r) r.Values).Select(Function(v) CStr(v)).ToList
    End Function

    Private Shared Function Jung() As frm증상등록
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "cc")
        ' Deletes every I10 phrase so each test starts from the two seeded rows: I10A in class I1
        ' and I10B with no class.
        Exec("DELETE FROM cc WHERE cc_code LIKE 'I10%'")
        Exec("INSERT INTO cc (cc_gubun, cc_code, cc_myung, cc_jinchal, cc_bunryu) VALUES ('01','I10A','i10 두통','00','I1'), ('01','I10B','i10 복통','00','')")
        Dim f = OpenFromMenu("Jung", "frm증상등록")
        ' Lets queued messages run so the screen has finished loading its lists before the test
        ' reads them.
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub JungSavesAPhraseAndListsItUnderTheFilter()
        Dim f = Jung()
        f.txtCode.Text = "I10C" : f.txtMyung.Text = "i10 요통"
        f.cmdSave.PerformClick()
        Assert.Equal("i10 요통", Value("SELECT cc_myung FROM cc WHERE cc_gubun='01' AND cc_code='I10C' AND cc_jinchal='00'"))
        Assert.Contains("I10C", Col(f.GeneralSpread, 1))
        f.txtJo.Text = "i10 복"
        ' Enter in the filter box lists only phrases containing the text; "i10 복" matches I10B
        ' alone.
        Run(f, "txtJo_KeyDown", f.txtJo, New KeyEventArgs(Keys.Enter))
        Assert.Equal({"I10B"}, Col(f.GeneralSpread, 1))
        Exec("REPLACE INTO groupbase (gb_section, gb_gubun, gb_index, gb_group, gb_groupname) VALUES ('01','00','0','I1','i10군')")
        ' Entering the class combo reloads its items, bringing in the group I1 just written to
        ' groupbase.
        Run(f, "cmbGubun_Enter", f.cmbGubun, EventArgs.Empty)
        f.cmbGubun.SetValue("I1")
        Assert.Equal({"I10A"}, Col(f.GeneralSpread, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungOpensAPhraseAndDeletesIt()
        Dim f = Jung(), s = f.GeneralSpread, r = Col(s, 1).IndexOf("I10A")
        s.ActiveSheet.SetActiveCell(r, 1)
        Run(f, "sprJo_CellDoubleClick", s, New CellClickEventArgs(r, 1, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("i10 두통", f.txtMyung.Text)
        f.cmdDelete.PerformClick()
        Assert.Null(Value("SELECT cc_code FROM cc WHERE cc_code='I10A'"))
        Assert.DoesNotContain("I10A", Col(s, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungDeletesTheSelectedRows()
        Dim f = Jung(), s = f.GeneralSpread
        s.ActiveSheet.ClearSelection()
        ' Two one-cell selections, so deletion has to go through every selected row, not only the
        ' active one.
        s.ActiveSheet.AddSelection(Col(s, 1).IndexOf("I10A"), 0, 1, 1)
        s.ActiveSheet.AddSelection(Col(s, 1).IndexOf("I10B"), 0, 1, 1)
        f.cmdCodeDel.PerformClick()
        ' No I10 row may remain; I10C was never created here because Jung removed it.
        Assert.Null(Value("SELECT cc_code FROM cc WHERE cc_code LIKE 'I10%'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungGroupedViewFoldsAGroup()
        Dim f = Jung()
        Exec("REPLACE INTO groupbase (gb_section, gb_gubun, gb_index, gb_group, gb_groupname) VALUES ('01','00','0','I1','i10군')")
        f.sTabCC.SelectedTabPageIndex = 1
        Dim s = f.DetailSpread.ActiveSheet
        ' The grouped view heads each class with a checkbox row captioned with the group name;
        ' column 11 holds the phrase code.
        Dim h = Enumerable.Range(0, s.RowCount).First(Function(r) TryCast(s.Cells(r, 1).CellType, CellType.CheckBoxCellType)?.Caption = "i10군")
        Dim c = Col(f.DetailSpread, 11).IndexOf("I10A")
        Assert.True(c > h)
        s.Cells(h, 1).Value = True
        s.SetActiveCell(h, 1)
        ' The button handler reads the ticked header at the active cell, hiding the rows of that
        ' group that follow it.
        Run(f, "sprJo1_ButtonClicked", Nothing, Nothing)
        Assert.False(s.Rows(c).Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub JungGroupedViewHeadsUngroupedPhrases()
        Dim f = Jung()
        ' I10D has an empty cc_jinchal, unlike the seeded rows.
        Exec("INSERT INTO cc (cc_gubun, cc_code, cc_myung, cc_jinchal, cc_bunryu) VALUES ('01','I10D','i10 요통','','')")
        f.sTabCC.SelectedTabPageIndex = 1
        Dim s = f.DetailSpread.ActiveSheet, c = Col(f.DetailSpread, 11).IndexOf("I10B")
        Dim cap = Function(r As Integer, k As Integer) TryCast(s.Cells(r, k).CellType, CellType.CheckBoxCellType)?.Caption
        ' Row 0 carries the 전체 checkbox, and a phrase without a class shows 미등록 as its class.
        Assert.Equal("전체|미등록", cap(0, 0) & "|" & s.Cells(c, s.Columns("대분류2").Index).Value)
        ' Some 미등록 header row comes before the ungrouped phrase.
        Assert.Contains(Enumerable.Range(0, c), Function(r) cap(r, 1) = "미등록")
        f.Close()
    End Sub

    <Fact>
    Public Sub JungPrintsAndExportsTheList()
        Dim f = Jung()
        Assert.True(Printed(f.cmdPrint, "증상분류 자료"))
        ' SaveAs sets p as the path the Excel export writes to.
        Dim p = SaveAs("i10jung")
        f.cmdExcel.PerformClick()
        Assert.Contains("I10B", Book(p))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungTakesSectionAndTextFromTheCaller()
        Start()
        ' The caller passes section 05 and a text; the screen selects that section, shows its
        ' label and puts the text in the phrase box.
        Call New clsKicho().Jung(WSREC, myCon, modStart.LoginUser, "05", "i10 문구")
        Dim f As frm증상등록 = Application.OpenForms("frm증상등록")
        Assert.Equal("05", f.cmbGbSection.GetValue)
        Assert.Equal("지 원 실", f.lblJinchal.Text)
        Assert.Equal("i10 문구", f.txtMyung.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub JungGroupButtonOpensGroupRegistration()
        Dim f = Jung(), title = ""
        ' Matched as a plain Form by name prefix, and only its title is read.
        OnDialog(Of Form)("frm묶음그룹등록", Sub(d) title = d.Text)
        f.cmdGroup.PerformClick()
        Assert.Contains("증상분류", title)
        f.Close()
    End Sub

    Private Shared Function Br(gubun As String, Optional yh As String = "Y") As frm분류코드등록
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "kt")
        TableCreate(myCon, "", WSREC.DBDir, "br")
        ' INSERT IGNORE keeps existing kind rows; 2098 is the kind behind gubun 98.
        Exec("INSERT IGNORE INTO kt (kt_code, kt_myung) VALUES ('2001','약품성분별'), ('2098','i10분류')")
        ' Stored codes carry the gubun as a prefix, for example 98I10A, while the list shows I10A.
        Exec("DELETE FROM br WHERE br_code LIKE '98I10%'")
        Exec("INSERT INTO br (br_code, br_myung) VALUES ('98I10A','i10 가'), ('98I10B','i10 나')")
        ' yh is passed on as given: "Y" by default, "H" for the Korean-medicine tables.
        Call New clsKicho().OpenClassCodeRegistration(WSREC, myCon, gubun, yh, modStart.LoginUser, "", False)
        Application.DoEvents()
        Return Application.OpenForms("frm분류코드등록")
    End Function

    <Fact>
    Public Sub ClassCodeSavesOpensAndDeletes()
        Dim f = Br("98"), s = f.BranchSpread
        Assert.Equal({"I10A", "I10B"}, Col(s, 0))
        f.txtCode.Text = "I10C" : f.txtMyung.Text = "i10 다"
        ' Saved under the prefixed key 98I10C.
        f.cmdSave.PerformClick()
        Assert.Equal("i10 다", Value("SELECT br_myung FROM br WHERE br_code='98I10C'"))
        s.ActiveSheet.SetActiveCell(1, 0)
        ' Row 1 is I10B in the sorted list I10A, I10B, I10C.
        Run(f, "sprBr_CellDoubleClick", s, New CellClickEventArgs(1, 0, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("i10 나", f.txtMyung.Text)
        f.cmdDelete.PerformClick()
        Assert.Null(Value("SELECT br_code FROM br WHERE br_code='98I10B'"))
        Assert.Equal({"I10A", "I10C"}, Col(s, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCode01KeepsSugaClasses()
        Dim f = Br("01")
        ' Multi-statement SQL clears the test classes and any br row with an empty code, so the
        ' later Null check proves gubun 01 writes no br row.
        Exec("DELETE FROM sugaclassbases WHERE scb_sclass IN ('I1X', 'I1Y'); DELETE FROM br WHERE br_code = ''")
        f.txtCode.Text = "I1X" : f.txtMyung.Text = "i10 성분"
        f.cmdSave.PerformClick()
        ' Gubun 01 saves into sugaclassbases with scb_gubun '2' and scb_lclass '00'.
        Assert.Equal("i10 성분", Value("SELECT scb_sclassname FROM sugaclassbases WHERE scb_gubun='2' AND scb_lclass='00' AND scb_sclass='I1X'"))
        Assert.Null(Value("SELECT br_code FROM br WHERE br_code = ''"))
        Assert.Contains("I1X", Col(f.BranchSpread, 0))
        f.txtCode.Text = "I1X"
        f.cmdDelete.PerformClick()
        Assert.Null(Value("SELECT scb_sclass FROM sugaclassbases WHERE scb_sclass='I1X'"))
        f.txtCode.Text = "I1Y" : f.txtMyung.Text = "i10 성분2"
        f.cmdSave.PerformClick()
        f.BranchSpread.ActiveSheet.SetActiveCell(Col(f.BranchSpread, 0).IndexOf("I1Y"), 0)
        ' The right-click menu's delete removes the class at the active row.
        Run(f, "cmdRightDelete_ItemClick", f, EventArgs.Empty)
        Assert.Null(Value("SELECT scb_sclass FROM sugaclassbases WHERE scb_sclass='I1Y'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCodeOfHanbangKeepsHbr()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "hkt")
        Exec("INSERT IGNORE INTO hkt (kt_code, kt_myung) VALUES ('2098','i10분류')")
        ' With "H" the screen reads and writes hbr and hkt instead of br and kt.
        Dim f = Br("98", "H")
        f.txtCode.Text = "I10H" : f.txtMyung.Text = "i10 한방"
        f.cmdSave.PerformClick()
        Assert.Equal("i10 한방", Value("SELECT br_myung FROM hbr WHERE br_code='98I10H'"))
        Assert.Contains("I10H", Col(f.BranchSpread, 0))
        f.txtCode.Text = "I10H"
        f.cmdDelete.PerformClick()
        Assert.Null(Value("SELECT br_code FROM hbr WHERE br_code='98I10H'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCodeHeaderSearchPrintAndExcel()
        Dim f = Br("98")
        ' A right-button click on the column header (row -1) shows the code search box.
        Run(f, "sprBr_CellClick", f.BranchSpread, New CellClickEventArgs(-1, 0, 0, 0, MouseButtons.Right, True, False))
        Assert.True(f.txtScode.Visible)
        f.txtScode.Text = "I10B"
        ' Enter in the search box moves the active row to the matching code, I10B at row 1.
        Run(f, "txtScode_KeyDown", f.txtScode, New KeyEventArgs(Keys.Enter))
        Assert.Equal(1, f.BranchSpread.ActiveSheet.ActiveRowIndex)
        Assert.True(Printed(f.cmdPrint, "분  류  코  드"))
        Dim p = SaveAs("i10br")
        f.cmdExcel.PerformClick()
        Assert.Contains("i10 나", Book(p))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCodeSearchBoxSitsOverTheCodeHeader()
        Start()
        Dim box = 0, header = -99
        ' WhenShown measures the screen's layout once it is visible: the box's left edge and the
        ' left edge of the first grid's header cell of column 0, both in screen coordinates.
        WhenShown("frm분류코드등록", Sub(f)
                                        Dim b = CType(f, frm분류코드등록).txtScode, g = All(f).OfType(Of DataGridView).First
                                        box = b.Parent.PointToScreen(b.Location).X
                                        header = g.RectangleToScreen(g.GetCellDisplayRectangle(0, -1, False)).Left
                                    End Sub)
        OpenFromMenu("OpenClassCodeRegistration", "")
        Assert.InRange(box, header - 1, header) ' (the grid's 1 px border lies between)
    End Sub

    ''' <summary>
    ''' Each row gives the menu entry, form name, table, key column, space-separated key boxes, name
    ''' box and name column of one code screen.
    ''' </summary>
    <Theory>
    <InlineData("OpenEdiCodeRegistration", "frmEDI코드등록", "ed", "ed_code", "txtCode", "txtMyung", "ed_myung")>
    <InlineData("ICD", "frmICD코드등록", "icd", "icd_code", "txtCode", "txtMyung", "icd_myung")>
    <InlineData("SisulApp", "frm시설기호등록", "bo", "bo_code", "txtCode", "txtMyung", "bo_myung")>
    <InlineData("OpenDiseaseRegistration", "frm상병등록", "sk", "sk_code", "txtCode txtYmd", "txtKorMyung", "sk_kormyung")>
    <InlineData("OpenWorkplaceCodeRegistration", "frm사업장기호등록", "jh", "jh_saupkiho", "txtCode", "txtMyung", "jh_saupmyung")>
    <InlineData("Post", "frm우편번호등록", "post", "pt_post", "txtPost txtPost_1 txtSeq", "txtMyung", "pt_myung")>
    <InlineData("HyApp", "frm한방경혈등록", "hhy", "hy_code", "txtCode", "txtMyung", "hy_myung")>
    <InlineData("Jnapp", "frmPromiseCode", "jin", "jin_code", "txtCode", "txtMyung", "jin_myung")>
    <InlineData("SoApp", "frmPromiseCode", "so", "so_code", "txtCode", "txtMyung", "so_myung")>
    Public Sub CodeScreenAddsChangesAndDeletesRows(entry$, form$, tb$, key$, keyBoxes$, box$, myung$)
        Start()
        TableCreate(myCon, "", WSREC.DBDir, tb)
        Exec($"DELETE FROM {tb} WHERE {key} LIKE 'I10E%'")
        Dim sql = $"SELECT {myung} FROM {tb} WHERE {key} LIKE 'I10E%'", saved = "", shown = "", done = False
        OnDialog(Of frmCodeBase)(form, Sub(f)
                                           ' The first key box gets I10E and any others get "1";
                                           ' for "txtPost txtPost_1 txtSeq" that is I10E, 1, 1.
                                           For Each k In keyBoxes.Split(" "c) : Ctl(f, k).Text = If(k = keyBoxes.Split(" "c)(0), "I10E", "1") : Next
                                           Ctl(f, box).Text = "i10 가"
                                           f.cmdSave.PerformClick()
                                           Ctl(f, box).Text = "i10 나"
                                           ' Second save with the same key must overwrite, so the
                                           ' stored name is "i10 나".
                                           f.cmdSave.PerformClick()
                                           saved = Value(sql)
                                           ' New clears the inputs, so the name read after the
                                           ' grid click comes from the stored row.
                                           f.cmdNew.PerformClick()
                                           ' Column key of the grid holds the stored key; the
                                           ' first row starting I10E is clicked.
                                           Dim r = f.Grid.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(key).Value).StartsWith("I10E")).Index
                                           Run(f, "Grid_CellClick", f.Grid, New DataGridViewCellEventArgs(0, r))
                                           shown = Ctl(f, box).Text
                                           f.cmdDelete.PerformClick()
                                           done = True
                                       End Sub)
        OpenFromMenu(entry, form)
        ' act runs from the timer, so the test pumps messages for up to 20 seconds until it
        ' finishes before asserting.
        Dim w = Now.AddSeconds(20)
        Do Until done OrElse Now > w : Application.DoEvents() : Loop
        Assert.Equal({"i10 나", "i10 나"}, {saved, shown})
        Assert.Null(Value(sql))
    End Sub

    <Fact>
    Public Sub MiscCodeKeepsTheCallersGroupInHkt()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "hkt")
        ' Code 9801 is group 98 followed by the typed code "1" in two digits, as the saved key
        ' shows.
        Exec("DELETE FROM hkt WHERE kt_code='9801'")
        Dim saved = "", codes As New List(Of String)
        OnDialog(Of frm기타코드등록)("frm기타코드등록", Sub(d)
                                                         d.txtCode.Text = "1" : d.txtMyung.Text = "i10 기타"
                                                         d.cmdSave.PerformClick()
                                                         saved = Value("SELECT kt_myung FROM hkt WHERE kt_code='9801'")
                                                         ' Every listed code begins with the caller's group
                                                         ' 98.
                                                         codes = d.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(x) Left(x.Cells("kt_code").Value, 2)).ToList
                                                         d.cmdDelete.PerformClick()
                                                     End Sub)
        ' Group 98 with "H" stores the codes in hkt.
        Call New clsKicho().OpenMiscCodeRegistration(WSREC, myCon, "98", "H", modStart.LoginUser)
        Assert.Equal("i10 기타", saved)
        Assert.Equal({"98"}, codes.Distinct)
        Assert.Null(Value("SELECT kt_code FROM hkt WHERE kt_code='9801'"))
    End Sub

    <Fact>
    Public Sub DiseaseRegistrationOfHanbangWritesHsk()
        Start()
        ' "h" makes the disease screen write hsk, keyed by code and date.
        Call New clsKicho().OpenDiseaseRegistration(WSREC, myCon, "h", modStart.LoginUser)
        Dim f As frm상병등록 = Application.OpenForms("frm상병등록")
        Exec("DELETE FROM hsk WHERE sk_code='I10H'")
        f.txtCode.Text = "I10H" : f.txtYmd.Text = "20240101" : f.txtKorMyung.Text = "i10 한방상병"
        f.cmdSave.PerformClick()
        f.Close()
        Assert.Equal("i10 한방상병", Value("SELECT sk_kormyung FROM hsk WHERE sk_code='I10H' AND sk_ymd='20240101'"))
    End Sub

    <Fact>
    Public Sub WorkplaceShowsTheCallersCodeOrPresetsItsKind()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "jh")
        ' Stored with kind 04, while the call below passes 07.
        Exec("REPLACE INTO jh (jh_saupkiho, jh_saupmyung, jh_gubun) VALUES ('I10W', 'i10 사업장', '04')")
        Dim k As New clsKicho
        ' With a stored code the screen shows that row, and the fax box stays disabled.
        k.OpenWorkplaceCodeRegistration(WSREC, myCon, "I10W", "07", modStart.LoginUser)
        Dim f As frm사업장기호등록 = Application.OpenForms("frm사업장기호등록")
        Assert.Equal("i10 사업장", f.txtMyung.Text)
        Assert.False(f.txtFax.Enabled)
        f.Close()
        ' With an unknown code the caller's kind 07 is preset and fax is enabled.
        k.OpenWorkplaceCodeRegistration(WSREC, myCon, "I10X", "07", modStart.LoginUser)
        f = Application.OpenForms("frm사업장기호등록")
        Assert.StartsWith("07", f.cmbGubun.Text)
        Assert.True(f.txtFax.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub PostListsTheCallersCodeOnly()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "post")
        Exec("REPLACE INTO post (pt_post, pt_seq, pt_myung) VALUES ('910101','1','i10 가'), ('910102','1','i10 나')")
        Call New clsKicho().Post(WSREC, myCon, "910101", modStart.LoginUser)
        Dim f As frm우편번호등록 = Application.OpenForms("frm우편번호등록")
        ' The caller's code 910101 is split: the second box shows its last three digits, "101".
        Assert.Equal("101", f.txtPost_1.Text)
        ' Only the caller's code is listed; 910102 is left out.
        Assert.Equal({"910101"}, f.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells("pt_post").Value)))
        f.Close()
    End Sub

    <Fact>
    Public Sub AcupointKeepsItsDiagnoses()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "hhy")
        TableCreate(myCon, "", WSREC.DBDir, "hysk")
        Exec("REPLACE INTO hhy (hy_code, hy_myung) VALUES ('I10Y', 'i10 경혈')")
        Call New clsKicho().HyApp(WSREC, myCon, "I10Y", modStart.LoginUser)
        Dim f As frm한방경혈등록 = Application.OpenForms("frm한방경혈등록")
        Assert.Equal("i10 경혈", f.txtMyung.Text)
        ' Space-separated codes are stored in order in hysk, so B02 is hy_seq 2 under hy_index
        ' '1'.
        f.txtSkCodes.Text = "A01 B02"
        f.cmdSave.PerformClick()
        f.Close()
        Assert.Equal("B02", Value("SELECT hy_skcode FROM hysk WHERE hy_code='I10Y' AND hy_index='1' AND hy_seq=2"))
    End Sub

    <Fact>
    Public Sub PromiseCodesKeepTheCallersTextInJinOrSo()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "jin")
        Exec("DELETE FROM jin WHERE jin_code='I10J'")
        OnDialog(Of frmPromiseCode)("frmPromiseCode", Sub(d)
                                                          d.txtCode.Text = "I10J"
                                                          d.cmdSave.PerformClick()
                                                      End Sub)
        ' Jnapp supplies the text and the dialog the code; both end up in one jin row.
        Call New clsKicho().Jnapp(WSREC, myCon, "i10 중단")
        Assert.Equal("i10 중단", Value("SELECT jin_myung FROM jin WHERE jin_code='I10J'"))
        OnDialog(Of frmPromiseCode)("frmPromiseCode", Sub(d) d.cmdSave.PerformClick())
        ' SoApp supplies both code and text, so the dialog only saves them.
        Call New clsKicho().SoApp("I10S", "i10 소견")
        Assert.Equal("i10 소견", Value("SELECT so_myung FROM so WHERE so_code='I10S'"))
    End Sub

    <Fact>
    Public Sub BatchCcHandsBackTheTickedPhrases()
        ' Opening and closing Jung seeds the cc phrases the batch dialog lists.
        Jung().Close()
        OnDialog(Of frmEMRBatchCc)("frmEMRBatchCc", Sub(d)
                                                        ' Column 0 is the tick box and column 1 the code.
                                                        d.sprCc.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value = "I10B").Cells(0).Value = True
                                                        d.cmdOk.PerformClick()
                                                    End Sub)
        OpenFromMenu("BatchCcAdd", "")
        Assert.Contains("i10 복통", Said)
        ' A direct call with section 99 returns an empty string.
        Assert.Equal("", New clsKicho().BatchCcAdd(WSREC, myCon, "99", modStart.LoginUser))
    End Sub

    <Fact>
    Public Sub CodeSearchHandsBackTheChosenPhrase()
        Jung().Close()
        Dim heads = "", wide = False
        OnDialog(Of frmCodeSearch)("frmCodeSearch", Sub(d)
                                                        heads = d.sprCode.Columns(0).HeaderText & " " & d.sprCode.Columns(1).HeaderText
                                                        ' The content column takes more than half of the
                                                        ' grid's width.
                                                        wide = d.sprCode.Columns(1).Width > d.sprCode.Width \ 2
                                                        d.txtSearch.Text = "i10 복"
                                                        d.cmdOk.PerformClick()
                                                    End Sub)
        OpenFromMenu("CodeSearchApp", "")
        Assert.Contains("i10 복통", Said)
        Assert.Equal("코드 내용", heads)
        Assert.True(wide)
    End Sub

    <Fact>
    Public Sub MiscCodeRefusesAnEmptyCodeOnSaveAndDelete()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "kt")
        Exec("DELETE FROM kt WHERE kt_code LIKE '97%'")
        Exec("INSERT INTO kt (kt_code, kt_myung) VALUES ('9700','i10그룹'), ('9701','i10하나')")
        OnDialog(Of frm기타코드등록)("frm기타코드등록", Sub(d)
                                                         d.cmbGubun.SetValue("97")
                                                         ' An empty code is refused on save and on delete,
                                                         ' each time with the same message, and the two 97
                                                         ' rows stay unchanged.
                                                         d.txtCode.Text = "" : d.txtMyung.Text = "i10새"
                                                         d.cmdSave.PerformClick()
                                                         d.cmdDelete.PerformClick()
                                                     End Sub)
        OpenFromMenu("OpenMiscCodeRegistration", "")
        Assert.Equal("9700 i10그룹,9701 i10하나", Value("SELECT GROUP_CONCAT(kt_code, ' ', kt_myung ORDER BY kt_code) FROM kt WHERE kt_code LIKE '97%'"))
        Assert.Equal(2, Said.Where(Function(x) x = "코드를 입력하세요.").Count)
    End Sub

    <Fact>
    Public Sub MainMenuShowsThePickedDrgCodes()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "dr")
        Exec("REPLACE INTO dr (dr_code, dr_ymd, dr_ycode, dr_myung, dr_skcode) VALUES ('I10D', '20200101', 'I10Y', 'i10기초', 'I10S')")
        OnDialog(Of frmDRGBaseCode)("frmDRGBaseCode", Sub(d)
                                                         d.txtSearch.Text = "I10D"
                                                         d.cmdSearch.PerformClick()
                                                         ' Column 0 ticks the found DRG row before OK.
                                                         d.grdDrg.Rows(0).Cells(0).Value = True
                                                         d.cmdOk.PerformClick()
                                                     End Sub)
        OpenFromMenu("DRGBaseCodeLoad", "")
        ' The shown text has dr_ycode after 전산코드 and dr_skcode after 질병군세부코드, on separate lines.
        Assert.Contains("전산코드: I10Y" & vbCrLf & "질병군세부코드: I10S", Said)
    End Sub

    <Fact>
    Public Sub MainMenuShowsThePickedReferralInstitution()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "dp")
        Exec("REPLACE INTO dp (dp_gubun, dp_code, dp_yoyangkiho, dp_myung) VALUES ('07', '97', '99999997', 'i10의뢰')")
        OnDialog(Of frmEMRRequest)("frmEMRRequest", Sub(d)
                                                        Dim r = d.grdList.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value = "97").Index
                                                        ' Clicking the row selects the institution that OK
                                                        ' hands back.
                                                        Run(d, "grdList_CellClick", d.grdList, New DataGridViewCellEventArgs(0, r))
                                                        d.cmdOk.PerformClick()
                                                    End Sub)
        OpenFromMenu("ShowEMRRequest", "")
        ' The picked institution is shown as code, care number and name.
        Assert.Contains("97 99999997 i10의뢰", Said)
    End Sub
End Class
