Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>Order bundle screens: codes I3*, department 93.</summary>
<Collection("db")>
Public Class BundleTests
    ''' <summary>
    ''' Returns the cell's displayed Text, not its Value, so assertions compare formatted strings: a
    ''' price shows as "700", and an empty cell gives "".
    ''' </summary>
    Private Shared Function Cell(s As FpSpread, r As Integer, c As Integer) As String
        Return s.ActiveSheet.Cells(r, c).Text
    End Function

    ''' <summary>Right-clicks a cell (CellClick handler h), then picks item of the context menu it set.</summary>
    Private Shared Sub RightClick(f As Object, h As String, s As FpSpread, r As Integer, c As Integer, Optional item As String = Nothing)
        ' Calls the form's CellClick handler directly with the right mouse button, so the handler
        ' builds and attaches the spread's ContextMenuStrip just as a real right-click would.
        Run(f, h, s, New CellClickEventArgs(r, c, 0, 0, MouseButtons.Right, False, False))
        If item Is Nothing Then Exit Sub
        ' The menu is shown at the spread's origin before an item is clicked, and closed
        ' afterwards so it does not stay open into the next step.
        s.ContextMenuStrip.Show(s, Drawing.Point.Empty)
        ' Matches by Name or by Text. First throws when no item matches, so a missing menu entry
        ' fails the test here rather than later.
        s.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = item OrElse i.Text = item).PerformClick()
        s.ContextMenuStrip.Close()
    End Sub

    ''' <summary>Drug I3D1 (score 1000, converted), diagnosis I3S1, bundle I3B1 (rooms 00 and 01) of department 93 with both.</summary>
    Private Shared Sub Seed(Optional h As String = "")
        Start()
        ' ToList copies the open forms first, because closing a form removes it from
        ' Application.OpenForms while the loop runs; this clears forms left open by an earlier
        ' test.
        For Each o In Application.OpenForms.Cast(Of Form).ToList() : o.Close() : Next
        ' Tables whose names are longer than four letters (groupbase, jumdanga, doctor) are shared
        ' and never take the prefix. The others do: with h = "h", "mc" becomes "hmc" and "br"
        ' becomes "hbr".
        For Each t In {"mc", "mce", "mcc", "yj", "jk", "ys", "sk", "kt", "groupbase", "doctor", "jumdanga", "br"}
            TableCreate(myCon, "", WSREC.DBDir, If(t.Length > 4, "", h) & t)
        Next
        ' Every code the tests create starts with I3 (I3B2, I3B3, I3G1 …), so these LIKE deletes
        ' reset bundles, items, memos and groups left by earlier runs.
        Exec($"DELETE FROM {h}mc WHERE mc_code LIKE 'I3%'")
        Exec($"DELETE FROM {h}mce WHERE mce_code LIKE 'I3%'")
        Exec($"DELETE FROM {h}mcc WHERE cc_mccode LIKE 'I3%'")
        Exec($"DELETE FROM groupbase WHERE gb_group LIKE 'I3%'")
        ' I3D2 and I3D3 are only added by SeedC1. Removing them here means tests that call only
        ' Seed never find them in searches.
        Exec($"DELETE FROM {h}yj WHERE ys_code IN ('I3D2', 'I3D3')")
        Exec($"DELETE FROM {h}jk WHERE jk_code IN ('I3D2', 'I3D3')")
        ' Department 1994 is created by AddDepartment94, so deleting it lets that test start with
        ' the department absent.
        Exec($"DELETE FROM {h}kt WHERE kt_code = '1994'")
        ' REPLACE keeps one row per key, so reseeding never duplicates department 1993. The tests
        ' pick it in the department combo as "93 I3과".
        Exec($"REPLACE INTO {h}kt (kt_code, kt_myung) VALUES ('1993', 'I3과')")
        ' Drug I3D1 carries a price of 1000 from 20000101 in both yj and jk. The print test checks
        ' that the shown unit price is not this raw 1000.
        Exec($"REPLACE INTO {h}yj (ys_code, jk_ycode, jk_kormyung, jk_ymd, jk_bogu, jk_bodanga, ys_yakgu) VALUES ('I3D1', 'I3Y1', '아이삼정', '20000101', '0', '1000', '1')")
        Exec($"REPLACE INTO {h}jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_bogu) VALUES ('I3D1', '20000101', 'I3Y1', '아이삼정', '1000', '0')")
        ' This ys row stays for I3D1, while SeedC1 deletes the ys rows of I3D2 and I3D3.
        Exec($"REPLACE INTO {h}ys (ys_code, ys_yakgu, ys_ilto, ys_day) VALUES ('I3D1', '1', '1', '1')")
        Exec($"REPLACE INTO {h}sk (sk_code, sk_ymd, sk_kormyung) VALUES ('I3S1', '20000101', '아이삼병')")
        ' INSERT IGNORE leaves any existing jumdanga rows for these keys untouched. The two rows
        ' differ only in jd_hanbang ('0' gives 80, '1' gives 90).
        Exec("INSERT IGNORE INTO jumdanga (jd_saup, jd_hanbang, jd_kind, jd_ymd, jd_danga) VALUES ('00', '0', '04', '20000101', 80), ('00', '1', '04', '20000101', 90)")
        ' The same bundle is stored once per room (00 and 01). That is why the room list shows 2
        ' rows and row 1 reads "01".
        Exec($"INSERT INTO {h}mc (mc_code, mc_jinchal, mc_myung, mc_hmcode, mc_grpcheck) VALUES ('I3B1', '00', '아이삼묶음', '93', '0'), ('I3B1', '01', '아이삼묶음', '93', '0')")
        ' Item A is drug I3D1 with ilto 2 and chongto 3. Item B is diagnosis I3S1 with both values
        ' blank.
        Exec($"INSERT INTO {h}mce (mce_code, mce_index, mce_dup, mce_yscode, mce_ilto, mce_chongto) VALUES ('I3B1', 'A', 1, 'I3D1', '2', '3'), ('I3B1', 'B', 1, 'I3S1', '', '')")
    End Sub

    ''' <summary>
    ''' A new code entered with Enter, one candidate added by double-click and a daily dose filled
    ''' must save one mc row and its first mce item.
    ''' </summary>
    <Fact>
    Public Sub BundleIsBuiltFromTheCandidateListAndSaved()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        Ctl(f, "DepartmentCombo").Text = "93 I3과"
        ' I3B2 is not seeded, so Enter starts a new bundle rather than opening one.
        Ctl(f, "txtCode").Text = "I3B2"
        Run(f, "txtCode_KeyDown", Ctl(f, "txtCode"), New KeyEventArgs(Keys.Enter))
        Ctl(f, "txtMyung").Text = "새묶음"
        Ctl(f, "stab1").SelectedPageIndex = 1
        ' "아이삼" is part of the seeded name 아이삼정 of I3D1, so the candidate search returns I3D1 in
        ' row 0.
        Ctl(f, "txtYmyung").Text = "아이삼"
        Run(f, "txtYmyung_KeyDown", Ctl(f, "txtYmyung"), New KeyEventArgs(Keys.Enter))
        Assert.Equal("I3D1", Cell(Ctl(f, "CandidateSheet"), 0, 0))
        Ctl(f, "CandidateSheet").ActiveSheet.SetActiveCell(0, 0)
        Run(f, "sprYr_CellDoubleClick", Ctl(f, "CandidateSheet"), New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        Ctl(f, "BundleItemSheet").ActiveSheet.Cells(0, 5).Value = "2"
        Ctl(f, "cmdSave").PerformClick()
        Assert.Equal("새묶음", Value("SELECT mc_myung FROM mc WHERE mc_code = 'I3B2'"))
        Assert.Equal("93", Value("SELECT mc_hmcode FROM mc WHERE mc_code = 'I3B2'"))
        Assert.Equal("I3D1", Value("SELECT mce_yscode FROM mce WHERE mce_code = 'I3B2' AND mce_index = 'A'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Searching in mode "03 약수가명칭" with the drug's name finds the bundle holding that drug.
    ''' </summary>
    <Fact>
    Public Sub BundleIsFoundByItsDrugOpenedAndDeleted()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        Ctl(f, "cmbMmyung").Text = "03 약수가명칭"
        Ctl(f, "txtMmyung").Text = "아이삼정"
        Run(f, "txtMmyung_KeyDown", Ctl(f, "txtMmyung"), New KeyEventArgs(Keys.Enter))
        Assert.Equal("I3B1", Cell(Ctl(f, "BundleSpread"), 0, 0))
        Ctl(f, "BundleSpread").ActiveSheet.SetActiveCell(0, 0)
        Run(f, "sprMu_CellDoubleClick", Ctl(f, "BundleSpread"), New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("아이삼묶음", Ctl(f, "txtMyung").Text)
        Assert.Equal("I3D1", Cell(Ctl(f, "BundleItemSheet"), 0, 0))
        ' Two rows, one per seeded room (00 and 01).
        Assert.Equal(2, Ctl(Ctl(f, "mcJinList"), "spr").ActiveSheet.RowCount)
        Ctl(f, "cmdDelete").PerformClick()
        Assert.Equal("0", Value("SELECT COUNT(*) FROM mc WHERE mc_code = 'I3B1'"))
        Assert.Equal("0", Value("SELECT COUNT(*) FROM mce WHERE mce_code = 'I3B1'"))
        ' After a delete the form clears its code box, so a following save cannot write the
        ' deleted code back.
        Assert.Equal("", Ctl(f, "txtCode").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub GroupAddedFromTheBundleScreenFillsTheGroupCombo()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        Ctl(f, "DepartmentCombo").Text = "93 I3과"
        WhenShown("frm묶음그룹등록", Sub(d)
                                      Ctl(d, "txtCode").Text = "I3G1"
                                      Ctl(d, "txtMyung").Text = "아이삼그룹"
                                      Ctl(d, "cmdSave").PerformClick()
                                  End Sub)
        Ctl(f, "cmdGroupbase").PerformClick()
        Assert.Equal("아이삼그룹", Value("SELECT gb_groupname FROM groupbase WHERE gb_section = '00' AND gb_gubun = '93' AND gb_index = '0' AND gb_group = 'I3G1'"))
        ' The Enter handler is called with cmbLgroup as sender. Its first item must then start
        ' with the group code just saved.
        Run(f, "cmbGroup_Enter", Ctl(f, "cmbLgroup"), EventArgs.Empty)
        Assert.StartsWith("I3G1", Ctl(f, "cmbLgroup").Properties.Items(0).ToString())
        f.Close()
    End Sub

    <Fact>
    Public Sub DepartmentLabelOpensMiscCodesAndTheNewDepartmentIsOffered()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        AddDepartment94(f, "lblBu")
        Assert.Equal("I3새과", Value("SELECT kt_myung FROM kt WHERE kt_code = '1994'"))
        ' The new department kt_code 1994 is offered in the combo as "94 I3새과".
        Assert.Contains("94 I3새과", CType(Ctl(f, "DepartmentCombo").Properties.Items, IEnumerable).Cast(Of Object).Select(Function(x) x.ToString()))
        f.Close()
    End Sub

    <Fact>
    Public Sub RoomListChangesAndRemovesARoomOfTheBundle()
        Seed()
        ' INSERT IGNORE keeps an existing doctor row 93. The room name I3진료실 is what the changed
        ' row must show afterwards.
        Exec("INSERT IGNORE INTO doctor (doctor_code, doctor_ymd, doctor_kwamok, doctor_myung) VALUES ('93', '20000101', '01', 'I3진료실')")
        Dim f As Object = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        ' f is Object, so Ohno is called late-bound with two arguments, opening bundle I3B1 on the
        ' form.
        f.Ohno("I3B1", "")
        Dim l = Ctl(f, "mcJinList"), s As FpSpread = Ctl(l, "spr")
        Assert.Equal("01", Cell(s, 1, 0))
        ' The dialog is found by its caption. Its list holds key/value pairs, and key "93" is
        ' chosen with OK.
        WhenShown("변경할 진료실", Sub(d)
                                  Dim lb = d.Controls.OfType(Of ListBox).First()
                                  lb.SelectedItem = lb.Items.Cast(Of KeyValuePair(Of String, String)).First(Function(x) x.Key = "93")
                                  d.DialogResult = DialogResult.OK
                              End Sub)
        ' The button in column 2 of row 1 changes room 01 to the chosen 93. Ordered GROUP_CONCAT
        ' then gives "00,93".
        Run(l, "spr_ButtonClicked", s, New EditorNotifyEventArgs(1, 2, Nothing))
        Assert.Equal("00,93", Value("SELECT GROUP_CONCAT(mc_jinchal ORDER BY mc_jinchal) FROM mc WHERE mc_code = 'I3B1'"))
        Assert.Equal("I3진료실", Cell(s, 1, 1))
        ' The button in column 3 of row 1 removes that room, leaving only 00 and one list row.
        Run(l, "spr_ButtonClicked", s, New EditorNotifyEventArgs(1, 3, Nothing))
        Assert.Equal("00", Value("SELECT GROUP_CONCAT(mc_jinchal) FROM mc WHERE mc_code = 'I3B1'"))
        Assert.Equal(1, s.ActiveSheet.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalBundleTakesItemsOfAShownBundleIsSavedAndDeleted()
        ' Prefix "h" makes every check below read hmc and hmce.
        Seed("h")
        Dim f As Form = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방")
        Dim mu As FpSpread = Ctl(f, "MuSheet"), md As FpSpread = Ctl(f, "sprMd")
        Ctl(f, "txtCode").Text = "I3B3"
        Run(f, "txtCode_KeyDown", Ctl(f, "txtCode"), New KeyEventArgs(Keys.Enter))
        ' The bundle list may hold other rows, so the row of I3B1 is looked up. First throws if it
        ' is absent.
        Dim r = Enumerable.Range(0, mu.ActiveSheet.RowCount).First(Function(i) Cell(mu, i, 0) = "I3B1")
        Run(f, "sprMu_CellClick", mu, New CellClickEventArgs(r, 0, 0, 0, MouseButtons.Left, False, False))
        Ctl(f, "BuComboBox").Text = "93 I3과"
        Ctl(f, "txtMyung").Text = "새한방"
        For Each code In {"I3D1", "I3S.1"}
            ' The row is chosen through the active cell, while the event args always name row 0.
            ' The lookup covers only the first 10 rows.
            md.ActiveSheet.SetActiveCell(Enumerable.Range(0, 10).First(Function(i) Cell(md, i, 0) = code), 0)
            Run(f, "sprMd_CellDoubleClick", md, New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        Next
        Assert.Equal("아이삼정", Cell(Ctl(f, "JkSpread"), 0, 1))
        Ctl(f, "cmdSave").PerformClick()
        Assert.Equal("93", Value("SELECT mc_hmcode FROM hmc WHERE mc_code = 'I3B3'"))
        ' The diagnosis is stored with the dotted code "I3S.1" as it appears in sprMd, with items
        ' lettered A and B in the order they were added.
        Assert.Equal("A:I3D1,B:I3S.1", Value("SELECT GROUP_CONCAT(mce_index, ':', mce_yscode ORDER BY mce_index) FROM hmce WHERE mce_code = 'I3B3'"))
        ' The code is set again before delete, so the delete targets I3B3 whatever the save left
        ' in the box.
        Ctl(f, "txtCode").Text = "I3B3"
        Ctl(f, "cmdDelete").PerformClick()
        Assert.Equal("0", Value("SELECT COUNT(*) FROM hmce WHERE mce_code = 'I3B3'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintScreenListsPickedBundleWithAmountsPrintsAndOpensIt()
        Seed()
        ' Dropping room 01 leaves one mc row for I3B1. The print list then shows the bundle once.
        Exec("DELETE FROM mc WHERE mc_code = 'I3B1' AND mc_jinchal = '01'")
        FpSpread.PrintFolder = IO.Path.Combine(IO.Path.GetTempPath(), "i3print")
        If IO.Directory.Exists(FpSpread.PrintFolder) Then IO.Directory.Delete(FpSpread.PrintFolder, True)
        Dim f As Form = OpenFromMenu("McPrint", "frm묶음출력")
        WhenShown("SeekDialog", Sub(d)
                                    ' The dialog is filtered to I3B1, filled, and its first row
                                    ' picked. The pick is expected to land in txtStart.
                                    d.Controls.OfType(Of TextBox).First().Text = "I3B1"
                                    Run(d, "Fill")
                                    Dim gr = d.Controls.OfType(Of DataGridView).First()
                                    gr.CurrentCell = gr.Rows(0).Cells(0)
                                    Run(d, "Pick")
                                End Sub)
        Ctl(f, "cmdStart").PerformClick()
        Assert.Equal("I3B1", Ctl(f, "txtStart").Text)
        Ctl(f, "txtEnd").Text = "I3B1"
        Ctl(f, "cmdShow").PerformClick()
        Dim s As FpSpread = Ctl(f, "sprMc")
        Assert.Equal("I3B1", Cell(s, 0, 0))
        Assert.Equal("I3D1", Cell(s, 0, 4))
        ' Column 12 holds the unit price. It must differ from the raw 1000 seeded for I3D1.
        Dim p = CDbl(Cell(s, 0, 12))
        Assert.NotEqual(1000.0, p)
        ' With the two seeded items in rows 0 and 1, the total label sits in row 2.
        Assert.Equal("☞ 합     계", Cell(s, 2, 4))
        ' The factor 6 matches item A's ilto 2 times chongto 3. With p = 1200 the expected total
        ' text would be "7,200".
        Assert.Equal(Format(p * 6, "###,###,###"), Cell(s, 2, 13))
        Ctl(f, "cmdPrint").PerformClick()
        Assert.NotEmpty(IO.Directory.GetFiles(FpSpread.PrintFolder))
        s.ActiveSheet.SetActiveCell(0, 0)
        Run(f, "sprMc_CellDoubleClick", s, New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        ' Double-clicking a listed bundle opens a registration form; Last takes the newest one.
        Dim g = Application.OpenForms.OfType(Of frm묶음등록).Last()
        Assert.Equal("아이삼묶음", Ctl(g, "txtMyung").Text)
        g.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub BundlePickerColumnsFitTheirTextWhenShownAndAfterAFilter()
        Seed()
        ' Two extra bundles with Latin names give rows whose widths can be measured after the
        ' filter.
        Exec("INSERT INTO mc (mc_code, mc_jinchal, mc_myung, mc_hmcode) VALUES ('I3W1', '00', 'Alpha bundle', '93'), ('I3W2', '00', 'Beta bundle', '93')")
        Dim f As Form = OpenFromMenu("McPrint", "frm묶음출력"), fits As New List(Of Boolean)
        WhenShown("SeekDialog", Sub(d)
                                    Dim g = d.Controls.OfType(Of DataGridView).First()
                                    ' A column fits when every row's formatted text, measured in
                                    ' the grid font, is no wider than the column. Null values
                                    ' become "" through & "".
                                    Dim fit = Function() g.Columns.Cast(Of DataGridViewColumn).All(Function(c) g.Rows.Cast(Of DataGridViewRow).All(Function(r) TextRenderer.MeasureText(r.Cells(c.Index).FormattedValue & "", g.Font).Width <= c.Width))
                                    fits.Add(fit())
                                    d.Controls.OfType(Of TextBox).First().Text = "I3W"
                                    Run(d, "Fill")
                                    fits.Add(fit() AndAlso g.Rows.Count = 2)
                                End Sub)
        Ctl(f, "cmdStart").PerformClick()
        ' Both checks must run and pass. If the dialog never shows, fits stays empty and the
        ' assert fails.
        Assert.Equal({True, True}, fits)
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalPrintScreenListsBundleTitles()
        Seed("h")
        Dim f As Form = OpenFromMenu("hMcPrint", "frm묶음출력한방")
        ' Title mode lists bundles by name, read from column 1 of _sprMc1.
        Ctl(f, "optTitlePrint").Checked = True
        Ctl(f, "txtStart").Text = "I3B1"
        Ctl(f, "txtEnd").Text = "I3B1"
        Ctl(f, "cmdShow").PerformClick()
        Assert.Equal("아이삼묶음", Cell(Ctl(f, "_sprMc1"), 0, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub CancelClearsTheOpenBundleAndExitCloses()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        ' Called through IOrderLink with one argument, Ohno returns True for an existing bundle
        ' and fills the form.
        Assert.True(CType(f, pelnodexModCommon.OrderLink.IOrderLink).Ohno("I3B1"))
        Assert.Equal("아이삼묶음", Ctl(f, "txtMyung").Text)
        Ctl(f, "cmdCancel").PerformClick()
        ' Concatenating both boxes means the assert passes only when name and code are both
        ' cleared.
        Assert.Equal("", Ctl(f, "txtMyung").Text & Ctl(f, "txtCode").Text)
        Ctl(f, "cmdExit").PerformClick()
        Assert.DoesNotContain(f, Application.OpenForms.Cast(Of Form))
    End Sub

    <Fact>
    Public Sub SavingAnItemWithoutItsDailyDoseKeepsTheStoredItems()
        ' Each tuple holds prefix, menu name, form name, item sheet and daily-dose column (5 on
        ' the general screen, 9 on the herbal one).
        For Each k In {({"", "OpenBundleRegistration", "frm묶음등록", "BundleItemSheet", "5"}), ({"h", "OpenHanbangBundleRegistration", "frm묶음등록한방", "JkSpread", "9"})}
            Seed(k(0))
            Dim f As Object = OpenFromMenu(k(1), k(2))
            f.Ohno("I3B1", "")
            Ctl(f, k(3)).ActiveSheet.Cells(0, CInt(k(4))).Value = ""
            Ctl(f, "cmdSave").PerformClick()
            ' The refused save is seen through the message recorded in Said.
            Assert.Contains("I3D1 의 일투를 입력하세요.!!!", Said)
            ' The stored item A must keep the ilto 2 from Seed, proving nothing was written.
            Assert.Equal("A:I3D1:2", Value($"SELECT GROUP_CONCAT(mce_index, ':', mce_yscode, ':', mce_ilto) FROM {k(0)}mce WHERE mce_code = 'I3B1' AND mce_index = 'A'"))
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub CancellingTheClassSearchOfARightClickLeavesTheCell()
        Seed()
        Dim f As Object = OpenFromMenu("OpenBundleRegistration", "frm묶음등록"), jk As FpSpread = Ctl(f, "BundleItemSheet")
        f.Ohno("I3B1", "")
        ' A partial class code is typed first, so closing the search unpicked must leave this text
        ' as it was.
        jk.ActiveSheet.Cells(0, 3).Value = "I3Y"
        ' The dialog is closed without a pick, so the right-click handler gets no result back.
        WhenShown("SeekDialog", Sub(d) d.Close())
        RightClick(f, "sprJk_CellClick", jk, 0, 3)
        Assert.Equal("I3Y", Cell(jk, 0, 3))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintScreensExportTheListToExcelAndPreviewIt()
        For Each k In {({"", "McPrint", "frm묶음출력"}), ({"h", "hMcPrint", "frm묶음출력한방"})}
            Seed(k(0))
            Dim f As Form = OpenFromMenu(k(1), k(2))
            Ctl(f, "txtStart").Text = "I3B1" : Ctl(f, "txtEnd").Text = "I3B1"
            Ctl(f, "cmdShow").PerformClick()
            ' SaveAs gives the path the Excel export is expected to write, prepared before the
            ' click.
            Dim p = SaveAs("i3" & k(1))
            Ctl(f, "cmdExcel").PerformClick()
            ' MiniExcel returns each row as a dictionary of column to value. All values are
            ' flattened to strings, and nulls become "".
            Dim v = MiniExcelLibs.MiniExcel.Query(p).SelectMany(Function(r) CType(r, IDictionary(Of String, Object)).Values).Select(Function(x) x & "")
            Assert.True(v.Contains("I3B1") AndAlso v.Contains("I3D1"))
            ' A separate folder per prefix keeps the preview files of the two screens apart.
            FpSpread.PrintFolder = IO.Path.Combine(IO.Path.GetTempPath(), "i3pv" & k(0))
            If IO.Directory.Exists(FpSpread.PrintFolder) Then IO.Directory.Delete(FpSpread.PrintFolder, True)
            Ctl(f, "cmdPreview").PerformClick()
            Assert.NotEmpty(IO.Directory.GetFiles(FpSpread.PrintFolder))
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub TreeItemMenusClassPickerEquipmentFreeTextSaveAndPrint()
        Seed()
        Exec("UPDATE kt SET kt_kita = '05' WHERE kt_code = '1993'")
        Exec("REPLACE INTO kt (kt_code, kt_myung, kt_kita) VALUES ('4493', 'I3장비', ''), ('4593', 'I3부장비', '93')")
        Exec("REPLACE INTO br (br_code, br_myung) VALUES ('03I3X', 'I3예외')")
        Exec("REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung) VALUES ('I3S2', '20000101', '아이삼이병')")
        ' I3B9 belongs to department 94, so selecting node I3과 must not list it.
        Exec("INSERT INTO mc (mc_code, mc_jinchal, mc_myung, mc_hmcode) VALUES ('I3B9', '00', '딴과', '94')")
        WSREC.Setup120 = "Y"
        ' Both the setup flag and the baselist row are set before the form opens.
        Exec("INSERT IGNORE INTO baselist (bl_section, bl_key) VALUES ('투석실', '투석오더사용여부')")
        Dim f As Object = OpenFromMenu("OpenBundleRegistration", "frm묶음등록"), tv As TreeView = Ctl(f, "CategoryTree")
        tv.SelectedNode = tv.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "I3과")
        ' Row 0 must be I3B1 and row 1 empty. The bundle's two rooms show as one row, and I3B9 is
        ' absent.
        Assert.Equal("I3B1", Cell(Ctl(f, "BundleSpread"), 0, 0) & Cell(Ctl(f, "BundleSpread"), 1, 0))
        f.Ohno("I3B1", "")
        Dim jk As FpSpread = Ctl(f, "BundleItemSheet")
        RightClick(f, "sprJk_CellClick", jk, 0, 0, "소아약수가로이동")
        Ctl(f, "stab1").SelectedPageIndex = 1
        Ctl(f, "txtYmyung").Text = "아이삼"
        Run(f, "txtYmyung_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        RightClick(f, "sprYr_CellClick", Ctl(f, "CandidateSheet"), 0, 0, "소아약수가추가")
        WhenShown("SeekDialog", Sub(d)
                                    d.Controls.OfType(Of TextBox).First().Text = "I3X"
                                    Run(d, "Fill")
                                    Run(d, "Pick")
                                End Sub)
        ' Right-clicking column 3 of item row 0 starts the class search registered just above. Its
        ' pick becomes mce_yewe "I3X" of item A.
        RightClick(f, "sprJk_CellClick", jk, 0, 3)
        ' Deleting diagnosis I3S1 and then adding I3S2, found by "아이삼이", makes item B I3S2.
        RightClick(f, "sprSK_CellClick", Ctl(f, "DiagnosisSheet"), 0, 0, "상병삭제")
        Ctl(f, "txtSmyung").Text = "아이삼이"
        Run(f, "txtSmyung_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        Run(f, "sprSr_CellDoubleClick", Nothing, Nothing)
        ' Text typed in column 1 of row 1 is saved as a memo in mcc with cc_gubun A.
        jk.ActiveSheet.Cells(1, 1).Value = "I3메모"
        Dim c As FpSpread = Ctl(f, "ItemSpreadC")
        ' Marking item A here and paediatric row 0 gives those rows mce_etc4 "di". Row 1 is marked
        ' and then unmarked, so it stays blank.
        RightClick(f, "sprJk_CellClick", jk, 0, 0, "투석실입력")
        RightClick(f, "sprJk1_CellClick", c, 0, 0, "소아투석실입력")
        RightClick(f, "sprJk1_CellClick", c, 1, 0, "소아투석실입력")
        RightClick(f, "sprJk1_CellClick", c, 1, 0, "소아투석실입력취소")
        Ctl(f, "cmbjangbi").Text = "93 I3장비"
        Ctl(f, "cmbSjangbi").Text = Ctl(f, "cmbSjangbi").Properties.Items(0)
        ' The first line of the result holds A (class I3X, marked), B (I3S2) and two C rows: one
        ' moved to the paediatric sheet, one added from the candidates. mc_etc3 joins 93 from each
        ' equipment combo into "9393".
        Ctl(f, "cmdSave").PerformClick()
        Dim items = "SELECT GROUP_CONCAT(mce_index, ':', mce_yscode, ':', TRIM(mce_yewe), ':', TRIM(mce_etc4) ORDER BY mce_index, mce_dup) FROM mce WHERE mce_code = 'I3B1'"
        Assert.Equal("A:I3D1:I3X:di,B:I3S2::,C:I3D1::di,C:I3D1::", Value(items))
        Assert.Equal("A:I3메모", Value("SELECT CONCAT(cc_gubun, ':', cc_myung) FROM mcc WHERE cc_mccode = 'I3B1'"))
        Assert.Equal("9393", Value("SELECT mc_etc3 FROM mc WHERE mc_code = 'I3B1' LIMIT 1"))
        f.Ohno("I3B1", "")
        ' After reopening, cancelling the mark and deleting paediatric row 0 leave item A unmarked
        ' and a single C row.
        RightClick(f, "sprJk_CellClick", jk, 1, 0, "투석실입력취소")
        RightClick(f, "sprJk1_CellClick", c, 0, 0, "소아약수가삭제")
        Ctl(f, "cmdSave").PerformClick()
        Assert.Equal("A:I3D1:I3X:,B:I3S2::,C:I3D1::", Value(items))
        f.Ohno("I3B1", "")
        RightClick(f, "sprJk_CellClick", jk, 1, 0, "약수가삭제")
        ' Row 0 now shows the memo in column 1, and row 1 has no code left.
        Assert.Equal("I3메모,", Cell(jk, 0, 1) & "," & Cell(jk, 1, 0))
        ' Clearing both sheets leaves only diagnosis B, and the save also removes every memo row.
        RightClick(f, "sprJk_CellClick", jk, 0, 0, "약수가모두삭제")
        RightClick(f, "sprJk1_CellClick", c, 0, 0, "소아약수가모두삭제")
        Ctl(f, "cmdSave").PerformClick()
        Assert.Equal("B:I3S2::", Value(items))
        Assert.Equal("0", Value("SELECT COUNT(*) FROM mcc WHERE cc_mccode = 'I3B1'"))
        ' Printing from the registration form opens the print screen, which is closed here by its
        ' form name.
        Ctl(f, "cmdPrint").PerformClick()
        Application.OpenForms("frm묶음출력").Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalFindByDrugMenusGroupButtonSavePrintCancelExit()
        Seed("h")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방")
        Ctl(f, "cmbMmyung").Text = "03 약수가명칭" : Ctl(f, "txtMmyung").Text = "아이삼정"
        ' The herbal screen also finds the bundle by drug name, listing I3B1 in MuSheet.
        Run(f, "txtMmyung_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        Assert.Equal("I3B1", Cell(Ctl(f, "MuSheet"), 0, 0))
        f.Ohno("I3B1", "")
        WhenShown("frm묶음그룹등록", Sub(d)
                                      Ctl(d, "txtCode").Text = "I3G2"
                                      Ctl(d, "cmdSave").PerformClick()
                                  End Sub)
        Ctl(f, "cmdGroupbase").PerformClick()
        Run(f, "cmbGroup_Enter", Ctl(f, "cmbLgroup"), EventArgs.Empty)
        ' This form's group combo exposes Items directly, unlike the Properties.Items of the
        ' general screen.
        Assert.StartsWith("I3G2", Ctl(f, "cmbLgroup").Items(0).ToString())
        RightClick(f, "sprJk_CellClick", Ctl(f, "JkSpread"), 0, 0, "소아약수가로이동")
        RightClick(f, "SkSpread_CellClick", Ctl(f, "SkSpread"), 0, 0, "상병삭제")
        Ctl(f, "cmdSave").PerformClick()
        ' After the paediatric move and the diagnosis delete, hmce holds only the A and C rows of
        ' I3D1.
        Assert.Equal("A:I3D1,C:I3D1", Value("SELECT GROUP_CONCAT(mce_index, ':', mce_yscode ORDER BY mce_index) FROM hmce WHERE mce_code = 'I3B1'"))
        Ctl(f, "cmdPrint").PerformClick()
        Application.OpenForms("frm묶음출력한방").Close()
        ' The bundle is reopened before Cancel, so the cleared name proves Cancel emptied a loaded
        ' bundle.
        f.Ohno("I3B1", "") : Ctl(f, "cmdCancel").PerformClick()
        Assert.Equal("", Ctl(f, "txtMyung").Text)
        Ctl(f, "cmdExit").PerformClick()
        Assert.Null(Application.OpenForms("frm묶음등록한방"))
    End Sub

    <Fact>
    Public Sub HerbalTreeListMenusDepartmentLabelAndPaediatricItem()
        Seed("h")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방"), mu As FpSpread = Ctl(f, "MuSheet")
        ' The herbal form writes the new department to hkt rather than kt.
        AddDepartment94(f, "BuLabel")
        Assert.Equal("I3새과", Value("SELECT kt_myung FROM hkt WHERE kt_code = '1994'"))
        Dim tv As TreeView = Ctl(f, "Tv")
        tv.SelectedNode = tv.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "I3과")
        Assert.Equal("I3B1", Cell(mu, 0, 0) & Cell(mu, 1, 0))
        Ctl(f, "txtCode").Text = "I3B4"
        Run(f, "txtCode_KeyDown", Ctl(f, "txtCode"), New KeyEventArgs(Keys.Enter))
        ' On a new bundle I3B4, "묶음에 추가" puts I3B1 itself as the first item row of JkSpread.
        RightClick(f, "sprMu_CellClick", mu, 0, 0, "묶음에 추가")
        Assert.Equal("I3B1", Cell(Ctl(f, "JkSpread"), 0, 0))
        Ctl(f, "stab1").SelectedTabIndex = 1
        Ctl(f, "txtYmyung").Text = "아이삼"
        Run(f, "txtYmyung_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        RightClick(f, "sprYr_CellClick", Ctl(f, "YearSheet"), 0, 0, "소아약수가추가")
        Assert.Equal("I3D1", Cell(Ctl(f, "Jk1Spread"), 0, 0))
        ' The menu entry named after the department I3새과 moves both room rows of I3B1 to
        ' department 94, giving "94,94".
        RightClick(f, "sprMu_CellClick", mu, 0, 0, "I3새과")
        Assert.Equal("94,94", Value("SELECT GROUP_CONCAT(mc_hmcode) FROM hmc WHERE mc_code = 'I3B1'"))
        ' The list has changed after the move, so I3B1's row is looked up again before "삭제"
        ' removes every hmc row of it.
        RightClick(f, "sprMu_CellClick", mu, Enumerable.Range(0, 99).First(Function(i) Cell(mu, i, 0) = "I3B1"), 0, "삭제")
        Assert.Equal("0", Value("SELECT COUNT(*) FROM hmc WHERE mc_code = 'I3B1'"))
        f.Close()
    End Sub

    ''' <summary>Clicks the department label and saves department 94 "I3새과" in the misc-code screen it opens.</summary>
    Private Sub AddDepartment94(f As Object, label As String)
        ' The handler is registered before the click that opens the misc-code screen.
        WhenShown("frm기타코드등록", Sub(d)
                                     Ctl(d, "txtCode").Text = "94"
                                     Ctl(d, "txtMyung").Text = "I3새과"
                                     Ctl(d, "cmdSave").PerformClick()
                                 End Sub)
        ' Both forms route the label click through a handler named lblYewe1_MouseClick, with the
        ' label passed as sender.
        Run(f, "lblYewe1_MouseClick", Ctl(f, label), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub HerbalBundleSavedFromAFreshScreenHasNoStopDate()
        Seed("h")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방")
        Ctl(f, "txtCode").Text = "I3B6" : Ctl(f, "txtMyung").Text = "새한방"
        Ctl(f, "cmdSave").PerformClick()
        ' Saving without touching the stop date must store an empty mc_jungji.
        Assert.Equal("", Value("SELECT mc_jungji FROM hmc WHERE mc_code = 'I3B6'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalBundleStoppingLaterIsListedUnderInUse()
        Seed("h")
        ' A stop date far in the future still counts as in use, so the in-use filter must list the
        ' bundle and its department node.
        Exec("UPDATE hmc SET mc_jungji = '29991231' WHERE mc_code = 'I3B1'")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방"), mu As FpSpread = Ctl(f, "MuSheet")
        Ctl(Ctl(f, "SearchButton1"), "btnUse").PerformClick()
        Assert.Contains("I3과", CType(Ctl(f, "Tv"), TreeView).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Contains("I3B1", Enumerable.Range(0, mu.ActiveSheet.RowCount).Select(Function(i) Cell(mu, i, 0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalBundleWithBlankDepartmentAndSpacedCodeIsStoredUnder99AndTheTrimmedCode()
        Seed("h")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방")
        ' The leading space must be trimmed from the code. The blank department must be stored as
        ' 99.
        Ctl(f, "txtCode").Text = " I3B8" : Ctl(f, "txtMyung").Text = "새한방" : Ctl(f, "BuComboBox").Text = ""
        Ctl(f, "JkSpread").ActiveSheet.Cells(0, 1).Value = "I3메모"
        Ctl(f, "cmdSave").PerformClick()
        Assert.Equal("99", Value("SELECT mc_hmcode FROM hmc WHERE mc_code = 'I3B8'"))
        Assert.Equal("1", Value("SELECT COUNT(*) FROM hmcc WHERE cc_mccode = 'I3B8' AND cc_myung = 'I3메모'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalBundleOpensEachRowWithItsOwnPriceBasisAndRelatedPoints()
        Seed("h")
        ' These herbal tables are not covered by Seed and are created before their rows are
        ' inserted.
        For Each t In {"hhy", "hysk", "hyh"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        Exec("REPLACE INTO hyj (ys_code, jk_ycode, jk_kormyung, ys_hcode, jk_bodanga) VALUES ('I3D2', 'I3Y2', 'I3탕', '03', '500')")
        Exec("REPLACE INTO hhy (hy_code, hy_myung) VALUES ('I3H1', '아이혈'), ('I3H2', '이삼혈')")
        Exec("REPLACE INTO hysk (hy_code, hy_index, hy_seq, hy_skcode) VALUES ('I3H1', '1', 1, 'I3H2')")
        ' Item A with mce_dup 2 becomes row 1 of JkSpread, after I3D1. Item C goes to the
        ' paediatric sheet.
        Exec("INSERT INTO hmce (mce_code, mce_index, mce_dup, mce_yscode, mce_hyul1) VALUES ('I3B1', 'A', 2, 'I3D2', 'I3H1'), ('I3B1', 'C', 1, 'I3D2', '')")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방"), jk As FpSpread = Ctl(f, "JkSpread")
        f.Ohno("I3B1", "")
        ' Row 1 shows the 500 from hyj for I3D2, not the price of I3D1 in row 0.
        Assert.Equal("500", Cell(jk, 1, 14))
        Assert.Contains("B 기준처방", CType(Ctl(f, "Jk1Spread").ActiveSheet.Cells(0, 2).CellType, CellType.ComboBoxCellType).Items)
        ' Closing the combo in column 6 of row 1 follows hysk from I3H1 to its linked I3H2.
        Run(f, "sprJk_ComboCloseUp", jk, New EditorNotifyEventArgs(1, 6, Nothing))
        Assert.EndsWith("I3H2", Cell(jk, 1, 6))
        f.Close()
    End Sub

    <Fact>
    Public Sub HerbalTabsListEachDoctorAndDiagnosisOnce()
        Seed("h")
        ' Two dated rows for doctor 3I, and a second date for each diagnosis, must still give one
        ' entry each.
        Exec("REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_kwamok, doctor_myung) VALUES ('3I', '20000101', '80', 'I3의사'), ('3I', '20100101', '80', 'I3의사')")
        Exec("REPLACE INTO hsk (sk_code, sk_ymd, sk_kormyung) VALUES ('I3S1', '20100101', '아이삼병'), ('I3S2', '20050101', '아이삼이병')")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방"), sr As FpSpread = Ctl(f, "SearchSpread")
        Ctl(f, "stab1").SelectedTabIndex = 1
        Assert.Single(CType(Ctl(f, "YearTreatmentCombo").Items, IEnumerable).Cast(Of Object).Where(Function(x) x.ToString() = "3I I3의사"))
        Ctl(f, "stab1").SelectedTabIndex = 2
        Assert.Single(Enumerable.Range(0, sr.ActiveSheet.RowCount).Where(Function(i) Cell(sr, i, 0) = "I3S.1"))
        f.Close()
        ' The doctor and extra diagnosis dates are removed here, because Seed clears neither the
        ' doctor table nor sk rows.
        Exec("DELETE FROM doctor WHERE doctor_code = '3I'") : Exec("DELETE FROM hsk WHERE sk_code IN ('I3S1', 'I3S2') AND sk_ymd > '20000101'")
    End Sub

    <Fact>
    Public Sub TodayPickedOnTheEmptyStopDateIsShownAndSaved()
        Seed("h")
        Dim f As Object = OpenFromMenu("OpenHanbangBundleRegistration", "frm묶음등록한방"), d As DateTimePicker = Ctl(f, "dtiJungji")
        For Each area In {MonthCalendar.HitArea.Date, MonthCalendar.HitArea.TodayLink}
            d.Text = ""
            ' A press 5 pixels from the right edge opens the picker's calendar, which is then read
            ' through the non-public field month_calendar.
            Run(d, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, d.Width - 5, 5, 0))
            Dim mc As MonthCalendar = GetType(DateTimePicker).GetField("month_calendar", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
            ' Every pixel of the calendar is hit-tested for either the cell of today or the today
            ' link. First throws if neither is found.
            Dim p = (From x In Enumerable.Range(0, mc.Width) From y In Enumerable.Range(0, mc.Height) Let h = mc.HitTest(x, y)
                     Where h.HitArea = area AndAlso (area = MonthCalendar.HitArea.TodayLink OrElse h.Time = Today) Select New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)).First()
            Run(mc, "OnMouseDown", p) : Run(mc, "OnMouseUp", p)
            ' Both ways of picking today must fill the empty picker with today as yyyy-MM-dd.
            Assert.Equal(Today.ToString("yyyy-MM-dd"), d.Text)
        Next
        Ctl(f, "txtCode").Text = "I3B7" : Ctl(f, "txtMyung").Text = "새한방"
        Ctl(f, "cmdSave").PerformClick()
        ' The stop date is saved as yyyyMMdd.
        Assert.Equal(Today.ToString("yyyyMMdd"), Value("SELECT mc_jungji FROM hmc WHERE mc_code = 'I3B7'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintScreenStartButtonShowsItsCaption()
        Seed()
        Dim f As Form = OpenFromMenu("McPrint", "frm묶음출력")
        Dim b As Control = Ctl(f, "cmdStart")
        ' The rectangle is inset 3 pixels on each side, so the check covers the caption area
        ' rather than the border.
        Assert.True(Dark(b, New Drawing.Rectangle(3, 3, b.Width - 6, b.Height - 6)) > 20)
        f.Close()
    End Sub
    ''' <summary>Bundle I3C1: I3D1 (converted, form I3), I3D2 (no ys row, price 700, unknown form I9), I3D3 (non-covered, 500 now and 900 from 2999, stopped today).</summary>
    Private Shared Sub SeedC1(Optional h As String = "")
        ' The dp row gives form class I3 the name 정제.
        TableCreate(myCon, "", WSREC.DBDir, "dp")
        Exec($"DELETE FROM {h}ys WHERE ys_code IN ('I3D2', 'I3D3')")
        Exec("REPLACE INTO dp (dp_gubun, dp_code, dp_myung) VALUES ('I3', '00', '정제')")
        ' I3D2 has no ys row and the unknown form class I9. I3D3 prices 500 from 20000101 and 900
        ' only from 29991231, and is stopped today.
        Exec($"REPLACE INTO {h}yj (ys_code, jk_kormyung, jk_ymd, jk_bogu, jk_bodanga) VALUES ('I3D2', '삼이약', '20000101', '0', '700'), ('I3D3', '삼삼약', '29991231', '3', '900')")
        Exec($"REPLACE INTO {h}jk (jk_code, jk_ymd, jk_kormyung, jk_bodanga, jk_ildanga, jk_bogu) VALUES ('I3D2', '20000101', '삼이약', '700', '', '0'), ('I3D3', '20000101', '삼삼약', '0', '500', '3'), ('I3D3', '29991231', '삼삼약', '0', '900', '3')")
        Exec($"INSERT INTO {h}ys (ys_code, ys_yakgu, ys_jungji) VALUES ('I3D3', '0', '{Today:yyyyMMdd}')")
        Exec($"INSERT INTO {h}mc (mc_code, mc_jinchal, mc_myung, mc_hmcode) VALUES ('I3C1', '00', '삼묶음', '93')")
        Exec($"INSERT INTO {h}mce (mce_code, mce_index, mce_dup, mce_yscode, mce_gupyeo, mce_ilto, mce_chongto, mce_etc2) VALUES ('I3C1', 'A', 1, 'I3D1', '0', '1', '1', 'I3'), ('I3C1', 'A', 2, 'I3D2', '0', '1', '1', 'I9'), ('I3C1', 'A', 3, 'I3D3', '2', '1', '1', '')")
    End Sub

    <Fact>
    Public Sub OpenedBundleRowsTakeTheirOwnFormClassAndDatedPriceAndShowTheStop()
        Seed() : SeedC1()
        Dim f As Object = OpenFromMenu("OpenBundleRegistration", "frm묶음등록"), jk As FpSpread = Ctl(f, "BundleItemSheet")
        f.Ohno("I3C1", "")
        ' Row 0 shows its form class "I3 정제" and row 1 nothing for I9. I3D2 takes 700 and I3D3 the
        ' 500 that applies today, not the later 900.
        Assert.Equal({"I3 정제", "", "700", "500"}, {Cell(jk, 0, 10), Cell(jk, 1, 10), CDbl(Cell(jk, 1, 4)).ToString(), CDbl(Cell(jk, 2, 4)).ToString()})
        ' I3D3 is stopped today, so its row is drawn in red.
        Assert.Equal(Drawing.Color.Red, jk.ActiveSheet.Rows(2).ForeColor)
        Ctl(f, "txtCode").Text = "I3C2" : Ctl(f, "stab1").SelectedPageIndex = 1
        Ctl(f, "txtYmyung").Text = "삼삼"
        Run(f, "txtYmyung_KeyDown", Ctl(f, "txtYmyung"), New KeyEventArgs(Keys.Enter))
        Ctl(f, "CandidateSheet").ActiveSheet.SetActiveCell(0, 0)
        Run(f, "sprYr_CellDoubleClick", Ctl(f, "CandidateSheet"), New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        ' Added from the candidate search, I3D3 also gets the 500 that applies today.
        Assert.Equal("I3D3 500", Cell(jk, 3, 0) & " " & CDbl(Cell(jk, 3, 4)))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintScreensPriceAnItemWithoutDrugClassUnconverted()
        For Each k In {({"", "McPrint", "frm묶음출력", "sprMc"}), ({"h", "hMcPrint", "frm묶음출력한방", "_sprMc"})}
            Seed(k(0)) : SeedC1(k(0))
            Dim f As Form = OpenFromMenu(k(1), k(2)), s As FpSpread = Ctl(f, k(3))
            Ctl(f, "txtStart").Text = "I3C1" : Ctl(f, "txtEnd").Text = "I3C1"
            Ctl(f, "cmdShow").PerformClick()
            ' Columns are found by header name, since the two print screens need not lay them out
            ' alike.
            Dim r = Enumerable.Range(0, 9).First(Function(i) Cell(s, i, s.ActiveSheet.Columns("코드").Index) = "I3D2")
            ' I3D2 has no ys row and must show its raw price 700.
            Assert.Equal("700", Cell(s, r, s.ActiveSheet.Columns("단가").Index))
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub PrintScreensListEachDoctorOnceAndHerbalOnlyHerbalDoctors()
        Seed()
        Exec("DELETE FROM doctor WHERE doctor_code IN ('96', '97', '98')")
        ' Doctor 97 has two dated rows, 98 a future stop date, and 96 kwamok 80.
        Exec("INSERT INTO doctor (doctor_code, doctor_ymd, doctor_kwamok, doctor_jungji) VALUES ('97', '20000101', '01', ''), ('97', '20000201', '01', ''), ('98', '20000101', '01', '29991231'), ('96', '20000101', '80', ''), ('96', '20000201', '80', '')")
        For Each k In {({"McPrint", "frm묶음출력", "96,97,98"}), ({"hMcPrint", "frm묶음출력한방", "96"})}
            Dim f As Form = OpenFromMenu(k(0), k(1))
            Dim c = CType(Ctl(f, "cmbJinchal").Properties.Items, IEnumerable).Cast(Of Object).Select(Function(x) Left(x.ToString(), 2))
            ' The general screen lists 96, 97 and 98 once each; the herbal screen lists only 96.
            Assert.Equal(k(2), String.Join(",", c.Where(Function(x) {"96", "97", "98"}.Contains(x))))
            f.Close()
        Next
        ' Shared doctor rows are not cleared by Seed, so they are removed here.
        Exec("DELETE FROM doctor WHERE doctor_code IN ('96', '97', '98')")
    End Sub
End Class
