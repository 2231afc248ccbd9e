Imports System.Reflection
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>Drug purchases (saup 96, drug I6D1, suppliers 9606/9607) and DRG codes (codes I7*).</summary>
<Collection("db")>
Public Class PurchaseDrgTests
    ''' <summary>
    ''' Builds a click event for column 0 of row r, left button unless b is given, so CellClick and
    ''' CellDoubleClick handlers can be called directly.
    ''' </summary>
    Private Shared Function Click(r As Integer, Optional b As MouseButtons = MouseButtons.Left) As CellClickEventArgs
        Return New CellClickEventArgs(r, 0, 0, 0, b, False, False)
    End Function

    ''' <summary>
    ''' Finds an open form by its Name, or returns Nothing when none is open.
    ''' </summary>
    Private Shared Function Opened(name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Name = name)
    End Function

    ''' <summary>
    ''' Clears the rows for the keys the tests use before seeding, so every test starts from the
    ''' same data.
    ''' </summary>
    Private Shared Sub Seed()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Start()
        For Each t In {"dr", "sdr", "doctor", "ys", "jk", "jklog", "yakga", "gm", "post", "drugin", "druginlist"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        Exec("DELETE FROM dr WHERE dr_code LIKE 'I7%'")
        Exec("DELETE FROM drugin WHERE di_saup = '96'")
        Exec("DELETE FROM druginlist WHERE dil_saup = '96'")
        Exec("DELETE FROM jk WHERE jk_code = 'I6D1'")
        ' Suppliers are stored with a leading 1: supplier 9606 is gm_code 19606 and 9607 is 19607.
        Exec("DELETE FROM gm WHERE gm_code IN ('19606', '19607')")
        Exec("REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok) VALUES ('I6', '20000101', '96', '01')")
        Exec("REPLACE INTO ys (ys_code, ys_yakgu, ys_hmcode) VALUES ('I6D1', '3', '0301')")
        ' I6D1 costs 1000 in jk, while its claim code I6Y1 has 1200 in yakga; the drug list later
        ' shows both.
        Exec("INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_bogu) VALUES ('I6D1', '20000101', 'I6Y1', '아이육정', '1000', '0')")
        Exec("REPLACE INTO yakga (ya_code, ya_ymd, ya_danga) VALUES ('I6Y1', '20000101', 1200)")
        Exec("REPLACE INTO gm (gm_code, gm_myung, gm_sanum) VALUES ('19606', '아이육약품', '1234567890')")
        ' Postcode 996067 is the one the supplier test picks in the postcode dialog.
        Exec("REPLACE INTO post (pt_post, pt_seq, pt_myung) VALUES ('996067', '1', '아이육로')")
    End Sub

    ''' <summary>Adds I6D1 from the drug list, buys 10 for 9,000 from supplier 9606 and saves.</summary>
    Private Shared Function Buy() As Form
        Seed()
        ' The form stays open and is returned; callers close it.
        Dim f As Form = OpenFromMenu("DrugInList", "frmDrug구입내역")
        CType(Ctl(f, "cmbSaup"), DevExpress.XtraEditors.ComboBoxEdit).SetValue("96")
        Ctl(f, "chkApply").Checked = True
        Ctl(f, "txtHospital").Text = "아이육병원"
        ' Tab 1 holds the drug search. cmbSeek index 1 with txtSeekCode searches by code, and
        ' Enter runs it through the KeyDown handler.
        Ctl(f, "sTabList").SelectedPageIndex = 1
        Ctl(f, "cmbSeek").SelectedIndex = 1
        Ctl(f, "txtSeekCode").Text = "I6D1"
        Run(f, "txtSeekCode_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        ' Double-clicking row 0 of the result puts I6D1 into row 0 of sprDrugList.
        Run(f, "sprList1_CellDoubleClick", Nothing, Click(0))
        Dim s As SheetView = Ctl(f, "sprDrugList").ActiveSheet
        Assert.Equal("아이육정", s.Cells(0, 1).Text)
        s.Cells(0, 2).Value = "1. 최초 구입"
        ' The supplier text is the name padded to 30 characters by LSet, then the business number
        ' and the supplier code. The saved row is expected to hold 9606 and the number without
        ' dashes.
        s.Cells(0, 4).Value = LSet("아이육약품", 30) & " 123-45-67890 9606"
        ' Amount 9000 for 10 units at 900 each.
        s.Cells(0, 5).Value = "9000" : s.Cells(0, 6).Value = "10" : s.Cells(0, 7).Value = "900"
        Ctl(f, "cmdSave").PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub PurchaseIsSavedWithItsWeightedAveragePrice()
        Dim f = Buy()
        ' di_dc '0' marks the entry live; the delete tests expect it to become 1.
        Assert.Equal("1", Value("SELECT COUNT(*) FROM drugin WHERE di_saup = '96' AND di_dc = '0'"))
        Assert.Equal("9000|10|900|9606|1234567890", Value("SELECT CONCAT(dil_kumak, '|', dil_amount, '|', dil_adanga, '|', dil_site, '|', dil_siteno) FROM druginlist WHERE dil_saup = '96'"))
        ' q is today's zero-based quarter: months 1–3 give 0 and months 10–12 give 3.
        Dim q = (Today.Month - 1) \ 3
        ' The new price is dated the first of the second month of the next quarter. q 0 gives May,
        ' 1 August, 2 November and 3 February of next year; November 2024 gives 20250201.
        Dim nYmd = If(q = 3, Today.Year + 1 & "0201", Today.Year & {"05", "08", "11"}(q) & "01")
        ' 900 is the 9000 paid over 10 units.
        Assert.Equal("900", Value($"SELECT jk_bodanga FROM jk WHERE jk_code = 'I6D1' AND jk_ymd = '{nYmd}'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PastPurchaseIsOpenedSearchedAndDeleted()
        Dim f = Buy()
        Ctl(f, "sTabList").SelectedPageIndex = 0
        Dim l As SheetView = Ctl(f, "sprList0").ActiveSheet
        ' Finds the list row whose column 6 equals the entry's di_auto; Value is queried again for
        ' each row tried.
        Dim r = Enumerable.Range(0, l.RowCount).First(Function(i) l.Cells(i, 6).Text = Value("SELECT di_auto FROM drugin WHERE di_saup = '96'"))
        l.SetActiveCell(r, 0)
        Run(f, "sprList0_CellDoubleClick", Nothing, Click(r))
        Dim s As SheetView = Ctl(f, "sprDrugList").ActiveSheet
        Assert.Equal("I6D1", s.Cells(0, 0).Text)
        ' The reloaded supplier text keeps the business number with its dashes.
        Assert.Contains(" 123-45-67890 ", s.Cells(0, 4).Text)
        s.SetActiveCell(0, 0)
        ' The search handler is expected to open frm약품구입내역조회, which Opened then finds by name.
        Run(f, "cmdSprDrugListSearch_Click", Nothing, Nothing)
        Dim g = Opened("frm약품구입내역조회")
        Assert.Equal(1, Ctl(g, "grdList").Rows.Count)
        Assert.Contains("금액 9,000", Ctl(g, "lblSum").Text)
        g.Close()
        ' Delete keeps both rows and sets their dc flags to 1.
        Ctl(f, "cmdDelete").PerformClick()
        Assert.Equal("1", Value("SELECT di_dc FROM drugin WHERE di_saup = '96'"))
        Assert.Equal("1", Value("SELECT dil_dc FROM druginlist WHERE dil_saup = '96'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SupplierIsSavedSearchedGivenAPostcodeAndDeleted()
        Seed()
        Dim f As Form = OpenFromMenu("DrugInList", "frmDrug구입내역")
        Dim names As New List(Of String)
        ' Everything inside runs on the supplier form; it is registered before cmdSiteAdd opens
        ' that form.
        WhenShown("frmDrug거래처등록", Sub(d)
                                          Ctl(d, "txtCode").Text = "9607" : Ctl(d, "txtName").Text = "아이육상사"
                                          Ctl(d, "cmdSave").PerformClick()
                                          ' cmbSeek index 1 with a name prefix finds 아이육상사 by part
                                          ' of its name.
                                          Ctl(d, "cmbSeek").SelectedIndex = 1 : Ctl(d, "txtSeekCode").Text = "아이육상"
                                          Run(d, "txtSeekCode_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                          ' Records the number of print files and the Excel
                                          ' contents of the found list.
                                          names.Add(Pages(d, "cmdPrint") & "|" & Book(d, "i6gm"))
                                          Ctl(d, "sprSiteList").ActiveSheet.SetActiveCell(0, 0)
                                          Run(d, "sprSiteList_CellDoubleClick", Nothing, Click(0))
                                          names.Add(Ctl(d, "txtCode").Text)
                                          ' The postcode handler is queued before cmdPost opens
                                          ' the picker, and it selects the row whose pt_post is
                                          ' 996067.
                                          WhenShown("SeekDialog", Sub(p)
                                                                      Dim g As DataGridView = p.Controls.OfType(Of DataGridView).First()
                                                                      g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("pt_post").Value = "996067").Cells(0)
                                                                      Run(p, "Pick")
                                                                  End Sub)
                                          Ctl(d, "cmdPost").PerformClick()
                                          names.Add(Ctl(d, "txtJuso").Text)
                                          Ctl(d, "cmdSave").PerformClick()
                                          names.Add(Value("SELECT gm_post FROM gm WHERE gm_code = '19607'"))
                                          Ctl(d, "txtCode").Text = "9607"
                                          Ctl(d, "cmdDelete").PerformClick()
                                      End Sub)
        CType(Ctl(f, "cmdSiteAdd"), Button).PerformClick()
        ' Expects, in order: one print file, Excel contents holding 9607 and the name, the code
        ' loaded by double-click, the picked address and the saved postcode.
        Assert.Matches("^1\|.*\|9607\|아이육상사\|.*\|9607\|아이육로\|996067$", String.Join("|", names))
        Assert.Equal("0", Value("SELECT COUNT(*) FROM gm WHERE gm_code = '19607'"))
        f.Close()
    End Sub

    ''' <summary>A line deleted in an opened purchase leaves the total; a delete then hits the live entry of that day, not the cancelled one.</summary>
    <Fact>
    Public Sub DeletedLineLeavesTheTotalAndDeleteHitsTheLiveEntry()
        Dim f = Buy()
        Ctl(f, "sTabList").SelectedPageIndex = 0
        Dim l As SheetView = Ctl(f, "sprList0").ActiveSheet, sp As FpSpread = Ctl(f, "sprDrugList")
        Dim r = Enumerable.Range(0, l.RowCount).First(Function(i) l.Cells(i, 6).Text = Value("SELECT di_auto FROM drugin WHERE di_saup = '96'"))
        l.SetActiveCell(r, 0)
        Run(f, "sprList0_CellDoubleClick", Nothing, Click(r))
        sp.ActiveSheet.SetActiveCell(0, 0)
        Run(sp, "Raise", "DialogKey", New DialogKeyEventArgs(Keys.Delete))
        Assert.Equal("", Ctl(f, "txtChong").Text)
        Ctl(f, "cmdSave").PerformClick()
        Exec("INSERT INTO drugin (di_saup, di_quarter, di_ymd, di_dc) SELECT di_saup, di_quarter, di_ymd, '0' FROM drugin WHERE di_saup = '96'")
        Ctl(f, "cmdDelete").PerformClick()
        Assert.Equal("1,1", Value("SELECT GROUP_CONCAT(di_dc ORDER BY di_auto) FROM drugin WHERE di_saup = '96'"))
        f.Close()
    End Sub

    ''' <summary>A supplier typed as 96 is saved and deleted as 0096, and gets none of the hidden numbers of the supplier shown before.</summary>
    <Fact>
    Public Sub ShortSupplierCodeIsDeletedAndTakesNoHiddenNumbersOfTheLastShown()
        Seed()
        ' 10096 is supplier 96 padded to 0096, with the leading 1.
        Exec("DELETE FROM gm WHERE gm_code = '10096'")
        ' Gives 9606 a number that must not reach the new supplier.
        Exec("UPDATE gm SET gm_hptl_no = '96000001' WHERE gm_code = '19606'")
        Dim f As Form = OpenFromMenu("DrugInList", "frmDrug구입내역")
        Dim got = ""
        WhenShown("frmDrug거래처등록", Sub(d)
                                          ' cmbSeek index 0 searches by code.
                                          Ctl(d, "cmbSeek").SelectedIndex = 0 : Ctl(d, "txtSeekCode").Text = "9606"
                                          Run(d, "txtSeekCode_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                          Ctl(d, "sprSiteList").ActiveSheet.SetActiveCell(0, 0)
                                          Run(d, "sprSiteList_CellDoubleClick", Nothing, Click(0))
                                          ' Cancel follows loading 9606, and the 96 saved next
                                          ' must have an empty gm_hptl_no rather than 96000001.
                                          Ctl(d, "cmdCancel").PerformClick()
                                          Ctl(d, "txtCode").Text = "96" : Ctl(d, "txtName").Text = "구육상사"
                                          Ctl(d, "cmdSave").PerformClick()
                                          got = Value("SELECT CONCAT(gm_myung, '|', gm_hptl_no) FROM gm WHERE gm_code = '10096'")
                                          Ctl(d, "txtCode").Text = "96"
                                          Ctl(d, "cmdDelete").PerformClick()
                                      End Sub)
        CType(Ctl(f, "cmdSiteAdd"), Button).PerformClick()
        ' Expects the name, an empty number, then a count of 0, meaning the delete left no 10096
        ' row.
        Assert.Equal("구육상사||0", got & "|" & Value("SELECT COUNT(*) FROM gm WHERE gm_code = '10096'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Counts the files the button adds to i6print by subtracting the count taken before the click.
    ''' CreateDirectory returns the existing folder when it is already there.
    ''' </summary>
    Private Shared Function Pages(f As Object, b As String) As Integer
        FpSpread.PrintFolder = IO.Path.Combine(IO.Path.GetTempPath(), "i6print")
        Dim n = IO.Directory.CreateDirectory(FpSpread.PrintFolder).GetFiles().Length
        Ctl(f, b).PerformClick()
        Return IO.Directory.GetFiles(FpSpread.PrintFolder).Length - n
    End Function

    ''' <summary>
    ''' Exports through cmdExcel to the SaveAs path and joins every cell value of every row with
    ''' "|", so callers can search the text.
    ''' </summary>
    Private Shared Function Book(f As Object, name As String) As String
        Dim p = SaveAs(name)
        Ctl(f, "cmdExcel").PerformClick()
        Return String.Join("|", MiniExcelLibs.MiniExcel.Query(p).Cast(Of IDictionary(Of String, Object)).SelectMany(Function(r) r.Values))
    End Function

    <Fact>
    Public Sub LinesAreAddedByCodeAndFromTheListAndEditedWithPricesRecomputed()
        Seed()
        ' yj maps I6D1 to claim code I6Y1, which the list search shows in column 2.
        TableCreate(myCon, "", WSREC.DBDir, "yj")
        Exec("REPLACE INTO yj (ys_code, jk_ycode) VALUES ('I6D1', 'I6Y1')")
        Dim f As Form = OpenFromMenu("DrugInList", "frmDrug구입내역")
        Dim sp As FpSpread = Ctl(f, "sprDrugList"), s = sp.ActiveSheet
        ' Typing a code into row 0 and pressing Enter adds the line by code.
        s.SetActiveCell(0, 0) : s.Cells(0, 0).Text = "I6D1"
        Run(sp, "Raise", "DialogKey", New DialogKeyEventArgs(Keys.Enter))
        Ctl(f, "sTabList").SelectedPageIndex = 1
        ' cmbSeek is not set here, and the search text is the drug name.
        Ctl(f, "txtSeekCode").Text = "아이육정"
        Run(f, "txtSeekCode_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        Dim l As SheetView = Ctl(f, "sprList1").ActiveSheet
        ' Columns 0–6 hold the code, name, claim code, jk price and yakga price, then 03 and 01.
        Assert.Equal("I6D1|아이육정|I6Y1|1,000.00|1,200.00|03|01", String.Join("|", Enumerable.Range(0, 7).Select(Function(c) l.Cells(0, c).Text)))
        l.SetActiveCell(0, 0)
        Run(f, "sprList1_CellDoubleClick", Nothing, Click(0))
        ' The list double-click adds a second line, row 1, at price 1000.
        Assert.Equal("I6D1|아이육정|1,000", s.Cells(0, 0).Text & "|" & s.Cells(1, 1).Text & "|" & s.Cells(1, 7).Text)
        Dim got As New List(Of String)
        ' Each entry is "column|text": the digit before | picks the column and Substring(2) gives
        ' the text.
        For Each v In {"2|3. 반품", "4|아이육약", "5|10000", "6|4", "7|3000"}
            Dim c = CInt(v(0).ToString)
            s.SetActiveCell(1, c) : s.Cells(1, c).Text = v.Substring(2)
            ' The kind column is a combo, so its edit ends through ComboCloseUp; other cells end
            ' through EditModeOff.
            If c = 2 Then Run(sp, "Raise", "ComboCloseUp", New EditorNotifyEventArgs(1, 2, Nothing)) Else Run(sp, "Raise", "EditModeOff", EventArgs.Empty)
            ' Records "amount/unit price" after each edit.
            got.Add(s.Cells(1, 5).Text & "/" & s.Cells(1, 7).Text)
        Next
        ' The Change on column 7 is expected to turn row 1 red now that its kind is 3. 반품.
        Run(sp, "Raise", "Change", New ChangeEventArgs(1, 7))
        Assert.Equal(Drawing.Color.Red, s.Rows(1).ForeColor)
        ' Typing 아이육약 is expected to fill in the full supplier text of 9606.
        Assert.Equal(LSet("아이육약품", 30) & " 123-45-67890 9606", s.Cells(1, 4).Text)
        ' Row 1 starts at 1,000/1,000, and amount 10000 gives 10,000/10,000. Quantity 4 gives a
        ' unit price of 2,500 = 10,000 / 4, then unit 3000 gives an amount of 12,000 = 3,000 × 4.
        ' The total of 13,000 is row 0's 1,000 plus row 1's 12,000.
        Assert.Equal("1,000/1,000|1,000/1,000|10,000/10,000|10,000/2,500|12,000/3,000|13,000", String.Join("|", got) & "|" & Ctl(f, "txtChong").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PurchaseOfThePickedDateIsShownPrintedAndExported()
        Dim f = Buy()
        Dim d As DateTimePicker = Ctl(f, "PurchaseDatePicker"), s As SheetView = Ctl(f, "sprDrugList").ActiveSheet
        ' Yesterday has no purchase, so the line list comes up empty.
        d.Value = Today.AddDays(-1)
        Run(f, "dtpymd_CloseUp", Nothing, EventArgs.Empty)
        Assert.Equal("", s.Cells(0, 0).Text)
        d.Value = Today
        ' Back on today, cmbQuarter_Enter reloads the purchase Buy saved.
        Run(f, "cmbQuarter_Enter", Nothing, EventArgs.Empty)
        Assert.Equal("I6D1|9,000", s.Cells(0, 0).Text & "|" & s.Cells(0, 5).Text)
        ' And, not AndAlso, so both buttons are clicked even when the first count is 0.
        Assert.True(Pages(f, "cmdPrint") > 0 And Pages(f, "cmdPreview") > 0)
        Assert.Contains("I6D1|아이육정|1. 최초 구입", Book(f, "i6drugin"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DrgCodeIsSavedFoundByNameAndDeleted()
        Seed()
        Dim f As Form = OpenFromMenu("DRG", "frmDRG코드등록")
        Ctl(f, "txtCode").Text = "I7A1"
        Ctl(f, "txtMyung").Text = "아이칠수술"
        Dim s As SheetView = Ctl(f, "sprDrg").ActiveSheet
        For Each v In {"2023-01-01|I7Y1|100|80|20", "2024-01-01|I7Y1|120|90|30"}
            ' The 2023 values go to row 0 and the 2024 values to row 1; columns 4, 11 and 12 take
            ' the three numbers.
            Dim p = v.Split("|"c), r = If(p(0) = "2023-01-01", 0, 1)
            s.Cells(r, 0).Value = p(0) : s.Cells(r, 1).Value = p(1) : s.Cells(r, 4).Value = p(2) : s.Cells(r, 11).Value = p(3) : s.Cells(r, 12).Value = p(4)
        Next
        Ctl(f, "cmdSave").PerformClick()
        ' The 2024 row is expected to store 25, which matches 30 / (90 + 30) = 25%, and 100, the
        ' value in the 2023 row's column 4.
        Assert.Equal("25|100|아이칠수술", Value("SELECT CONCAT(dr_budamyul, '|', dr_prejumsu, '|', dr_myung) FROM dr WHERE dr_code = 'I7A1' AND dr_ymd = '20240101'"))
        Ctl(f, "cmdCancel").PerformClick()
        Ctl(f, "txtMyung").Text = "아이칠"
        Run(f, "txtMyung_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        ' After Cancel, Enter on the name prefix finds I7A1, and the newer date, 2024-01-01 with
        ' 120, comes first in row 0.
        Assert.Equal("I7A1|2024-01-01|120", Ctl(f, "txtCode").Text & "|" & s.Cells(0, 0).Text & "|" & s.Cells(0, 4).Value)
        ' Delete removes every dr row for I7A1, both dates.
        Ctl(f, "cmdDelete").PerformClick()
        Assert.Equal("0", Value("SELECT COUNT(*) FROM dr WHERE dr_code = 'I7A1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PerDaysCodeIsListedAndOpenedFromTheList()
        Seed()
        ' The I7Z filter with chkIb checked is expected to list I7B1 together with its dr_ib 3.
        Exec("INSERT INTO dr (dr_code, dr_ib, dr_ymd, dr_ycode, dr_myung, dr_bohum, dr_bonin) VALUES ('I7B1', 3, '20240101', 'I7Z1', '아이칠삼일', 900, 100)")
        Dim f As Form = OpenFromMenu("DRG", "frmDRG코드등록")
        Ctl(f, "TxtYcode1").Text = "I7Z"
        Ctl(f, "chkIb").Checked = True
        Dim d = Ctl(f, "SprData")
        Assert.Equal("I7B1|3", d.ActiveSheet.Cells(0, 0).Text & "|" & d.ActiveSheet.Cells(0, 1).Text)
        ' Calls the click handler for row 0, which is expected to fill txtIb and txtMyung.
        Run(f, "SprData_CellClick", d, Click(0))
        Assert.Equal("3|아이칠삼일", Ctl(f, "txtIb").Text & "|" & Ctl(f, "txtMyung").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferenceRowsAreListedFromTheDrgScreen()
        Seed()
        Exec("REPLACE INTO sdr (sdr_ycode, sdr_ymd, sdr_myung, sdr_mdc) VALUES ('I7R1', '20240101', '아이칠참조', 'I7')")
        Dim f As Form = OpenFromMenu("DRG", "frmDRG코드등록")
        Ctl(f, "cmdSdr").PerformClick()
        Dim g = Opened("frm심평원DRG조회")
        Dim s As SheetView = Ctl(g, "sprYs_Sheet1")
        ' Columns 1, 2 and 17 hold the date, the name and the sdr_mdc value I7.
        Dim r = Enumerable.Range(0, s.RowCount).First(Function(i) s.Cells(i, 0).Text = "I7R1")
        Assert.Equal("2024-01-01|아이칠참조|I7", s.Cells(r, 1).Text & "|" & s.Cells(r, 2).Text & "|" & s.Cells(r, 17).Text)
        g.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub DrgBaseCodeHandsBackThePickedCodes()
        Seed()
        Exec("INSERT INTO dr (dr_code, dr_ymd, dr_ycode, dr_myung, dr_skcode) VALUES ('I7C1', '20200101', 'I7Y9', '아이칠기초', 'I7S9')")
        ' Registered before DRGBaseCodeLoad opens frmDRGBaseCode; the handler ticks the first row
        ' of the search result and confirms.
        WhenShown("frmDRGBaseCode", Sub(d)
                                        Ctl(d, "txtSearch").Text = "I7C1"
                                        Ctl(d, "cmdSearch").PerformClick()
                                        Ctl(d, "grdDrg").Rows(0).Cells(0).Value = True
                                        Ctl(d, "cmdOk").PerformClick()
                                    End Sub)
        Dim ys = "", sk = ""
        ' ys and sk start empty and are expected to come back as I7C1's dr_ycode and dr_skcode.
        Call New clsKicho().DRGBaseCodeLoad(WSREC, myCon, ys, sk, modStart.LoginUser)
        Assert.Equal("I7Y9|I7S9", ys & "|" & sk)
    End Sub
End Class
