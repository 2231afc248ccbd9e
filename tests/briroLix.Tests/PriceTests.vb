Imports DevExpressLib.ComboBoxEditL.Extensions

<Collection("db")>
Public Class PriceTests
    ''' <summary>
    ''' Looks a control up by name anywhere under f, nested containers included. First throws when
    ''' nothing matches, so a renamed control stops the test at once. The result is Object, so
    ''' callers set Checked, Text or DateTime late-bound without casts.
    ''' </summary>
    Private Shared Function C(f As Control, n As String) As Object
        Return f.Controls.Find(n, True).First()
    End Function

    ''' <summary>
    ''' True when any cell of the spread's active sheet holds code, using the trimmed match in
    ''' RowOf.
    ''' </summary>
    Private Shared Function Has(spr As Object, code As String) As Boolean
        Return RowOf(spr, code) >= 0
    End Function

    ''' <summary>
    ''' Scans rows top to bottom and, within each row, every column, and returns the first row whose
    ''' trimmed cell text equals code, or -1. Only the first 5000 rows are read, so a match further
    ''' down counts as missing.
    ''' </summary>
    Private Shared Function RowOf(spr As Object, code As String) As Integer
        Dim sv = spr.ActiveSheet
        For r = 0 To Math.Min(sv.RowCount, 5000) - 1
            For k = 0 To sv.ColumnCount - 1
                ' Appending "" turns an empty cell's Nothing into "" before Trim, so blank cells
                ' simply compare unequal.
                If Trim(sv.Cells(r, k).Value & "") = code Then Return r
            Next
        Next
        Return -1
    End Function

    ''' <summary>Picks the row of code in the next code picker (clsSeek's list dialog) that shows.</summary>
    Private Shared Sub Pick(code As String)
        ' The handler is registered before anything opens the dialog, so Pick must run before the
        ' click that shows it.
        WhenShown("SeekDialog", Sub(d)
                                    Dim g = d.Controls.OfType(Of DataGridView)().First()
                                    ' Selects the first grid row whose trimmed first cell equals
                                    ' code; First throws if the list lacks it.
                                    g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(r) Trim(r.Cells(0).Value & "") = code).Cells(0)
                                    Run(d, "Pick")
                                End Sub)
    End Sub

    ''' <summary>
    ''' h prefixes the per-screen tables: "" for the plain forms and "h" where callers open the 한방
    ''' forms.
    ''' </summary>
    Private Shared Sub Seed(h As String)
        ' Fixes the culture to ko-KR so date and number text in the forms is read and shown the
        ' same on every machine.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Start()
        For Each t In {"ys", "jk", "yj", "kt", "ysquery", "doctor", "sitelist", "br", "dp", "sung", "ysrep", "gm", "tbjbd43", "tbjbd44", "tbjbd46", "tbjbd47", "tbjbd48", "tbjbd52"}
            ' Short names get the prefix. With h = "h", "ys" becomes "hys" and "ysquery" (7
            ' letters) becomes "hysquery". "sitelist" (8 letters), "doctor" and every tbjbd table
            ' keep their plain names.
            TableCreate(myCon, "", WSREC.DBDir, If(t.Length < 8 AndAlso Not t.StartsWith("tbjbd") AndAlso t <> "doctor", h, "") & t)
        Next
        For Each t In {"ys", "yj"}
            ' In the LIKE pattern 'ZZZ9_404' the _ matches any one character, so ZZZ90404 through
            ' ZZZ93404 are cleared along with every I4 code, and the INSERTs below start with no
            ' rows for these codes.
            Exec($"DELETE FROM {h}{t} WHERE ys_code LIKE 'I4%' OR ys_code LIKE 'ZZZ9_404'")
        Next
        Exec($"DELETE FROM {h}jk WHERE jk_code LIKE 'I4%' OR jk_code LIKE 'ZZZ9_404'")
        ' Each seeded code gets a ys, yj and jk row. I4A02 alone gets ys_yakgu 1, ingredient I4S02
        ' and jk_bogu 3; every other code gets 3, I4S01 and 0.
        For Each y In {"I4A01", "I4A02", "ZZZ92404", "ZZZ90404", "ZZZ91404", "ZZZ93404"}
            Dim s = If(y = "I4A02", "I4S02", "I4S01")
            Exec($"INSERT INTO {h}ys (ys_code, ys_yakgu, ys_hmcode, ys_bunryu, ys_gmcode, ys_sungbun, ys_sutakgu, ys_etc3) VALUES ('{y}', '{If(y = "I4A02", 1, 3)}', '0301', 'I41', 'I4G', '{s}', 'I4', '001')")
            ' The claim code is "I4Y" plus the code's last two characters: I4A01 gives I4Y01,
            ' I4A02 gives I4Y02, and all four ZZZ codes share I4Y04.
            Exec($"INSERT INTO {h}yj (ys_code, jk_ycode, ys_hcode, jk_kormyung, jk_ymd, jk_bogu, ys_etc1) VALUES ('{y}', 'I4Y{Right(y, 2)}', '03', 'I4약{y}', '20200101', '{If(y = "I4A02", 3, 0)}', '1')")
            ' Every drug gets price 1000 from 20200101 and jk_age 12, the value the age-range test
            ' expects to fall inside 5 to 15.
            Exec($"INSERT INTO {h}jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_jbdanga, jk_ildanga, jk_bokdanga, jk_tejang, jk_dur, jk_age, jk_agedanwi) VALUES ('{y}', '20200101', 'I4Y{Right(y, 2)}', 'I4약{y}', '1000', '1000', '1000', '0', '0', 'Y', '12', '3')")
        Next
        Exec("REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_myung) VALUES ('I4', '20000101', '아이사')")
        Exec($"INSERT IGNORE INTO {h}kt (kt_code, kt_myung) VALUES ('0300', '주사')")
        Exec("REPLACE INTO br (br_code, br_myung) VALUES ('01I41', '아이분류')")
        Exec("REPLACE INTO dp (dp_gubun, dp_code, dp_myung) VALUES ('01', 'I4', '아이검사')")
        Exec("REPLACE INTO sung (sung_code, sung_myung) VALUES ('I4S01', '아이성분')")
        Exec("REPLACE INTO sitelist (sl_gubun, sl_code, sl_site) VALUES ('0', 'I4G', '아이제약')")
        ' Links I4A01 to I4A02 in ysrep; the rbYsRep option then looks for I4A01 in the
        ' YsRepListControl1 list.
        Exec("REPLACE INTO ysrep (yr_code, yr_ymd, yr_rcode, yr_name, yr_rname) VALUES ('I4A01', '20200101', 'I4A02', '구약', '새약')")
        ' The tbjbd rows key on the ingredient and claim codes seeded above (I4S01, I4S02, I4Y01,
        ' I4Y02) and run from 20200101 to 99991231, so they cover any test date.
        Exec("REPLACE INTO tbjbd43 VALUES ('I4S01', 'I4S02', '20200101', '99991231', '0')")
        Exec("REPLACE INTO tbjbd44 VALUES ('I4S01', '20200101', '99991231', '12', '3', '0')")
        Exec("REPLACE INTO tbjbd48 VALUES ('A', 'I4Y01', '20200101', '99991231', '0')")
        Exec("REPLACE INTO tbjbd52 VALUES ('I4Y01', 'A', '20200101', '99991231', 'T', 'I4Y02')")
    End Sub

    ''' <summary>Runs every search option ("opt|start|end", "opt|combo value", "opt|grid", "opt|code") and returns those not listing their code.</summary>
    Private Shared Function Search(f As Object, ys As Object, opts As String()) As List(Of String)
        ' Collects the names of options whose search left the code off the list; an empty result
        ' means every option passed.
        Dim bad As New List(Of String)
        For Each o In opts
            ' Every option starts out looking for I4A01 in the ys spread passed in, and the
            ' branches below change the inputs, the spread or the code. For example,
            ' "optCode|I4A|I4Z" has three parts and fills txtStart and txtEnd. "optDur|sprDur"
            ' checks sprDur instead. "optKibon1|ZZZ92404" looks for ZZZ92404.
            Dim p = o.Split("|"c), spr = ys, code = "I4A01"
            C(f, p(0)).Checked = True
            If p.Length = 3 Then
                C(f, "txtStart").Text = p(1) : C(f, "txtEnd").Text = p(2)
            ElseIf p(0) = "optHcode" OrElse p(0) = "optYakga" Then
                ComboBoxEditExtensions.SetValue(C(f, "cmbStart"), p(1)) : ComboBoxEditExtensions.SetValue(C(f, "cmbEnd"), p(1))
            ElseIf p(0) = "optChYmd" Then
                ' The date range is the single day 20200101, the date every seeded jk and yj row
                ' carries.
                C(f, "dtiSymd").DateTime = #2020-01-01# : C(f, "dtiEymd").DateTime = #2020-01-01#
            ElseIf p(0) = "optH" Then
                C(f, "chkHyang").Checked = True
            ElseIf p(0) = "rbYsRep" Then
                spr = C(C(f, "YsRepListControl1"), "sprYs")
            ElseIf p.Length = 2 AndAlso p(1).StartsWith("spr") Then
                spr = C(f, p(1))
            ElseIf p.Length = 2 Then
                code = p(1)
            End If
            C(f, "cmdOk").PerformClick()
            ' Records only the option name, so both optCode entries report under the same name.
            If Not Has(spr, code) Then bad.Add(p(0))
        Next
        Return bad
    End Function

    <Fact>
    Public Sub YsPrintListsTheDrugUnderEverySearchOption()
        Seed("")
        Dim f As frm약수가출력 = OpenFromMenu("YsPrint", "frm약수가출력")
        ' The last entry repeats the first, running the code range again after the rbYsRep option.
        Dim bad = Search(f, f.sprYs, {"optCode|I4A|I4Z", "optMyung|I4|I4힣", "optHcode|03", "optYcode|I4Y|I4Z", "optBr|I41|I41", "optYakga|3", "optChYmd",
            "optCompany|I4G|I4G", "optWitak|I4A02", "optBigub", "optSungbun|I4S01|I4S01", "optH", "optDur|sprDur", "optBesu|sprBe", "optAge|sprAge",
            "optAnjun|sprAnjun", "optKibon1|ZZZ92404", "optYakGuk|ZZZ90404", "optKibon2|ZZZ91404", "rbYsRep", "optCode|I4A|I4Z"})
        ' Deletes earlier output so the count below sees only what these three clicks write.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "i4print")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        ' With PrintFolder set here, the test expects each of the three buttons to leave one file,
        ' three in all.
        FarPoint.Win.Spread.FpSpread.PrintFolder = dir
        For Each b In {"cmdPrint", "cmdprintPreview", "cmdPrtSet"}
            C(f, b).PerformClick()
        Next
        ' Closing before the asserts means the form is closed whether or not they pass.
        f.Close()
        Assert.Equal(3, IO.Directory.GetFiles(dir).Length)
        Assert.Empty(bad)
    End Sub

    ''' <summary>An age range of 5 to 15 years lists the 12-year drug, with its class.</summary>
    <Fact>
    Public Sub AgeRangeListsTheDrugWithItsClass()
        Seed("")
        ' spr is sprAge, the spread the age option fills.
        Dim f As frm약수가출력 = OpenFromMenu("YsPrint", "frm약수가출력"), spr = C(f, "sprAge")
        C(f, "optAge").Checked = True
        C(f, "txtSage").Text = "5" : C(f, "txtEage").Text = "15"
        ComboBoxEditExtensions.SetValue(C(f, "cmbSage"), "년") : ComboBoxEditExtensions.SetValue(C(f, "cmbEage"), "년")
        C(f, "cmdOk").PerformClick()
        ' Column 14 holds the class. cls stays "" when I4A01 is missing, so the failure shows as a
        ' wrong value rather than an exception.
        Dim r = RowOf(spr, "I4A01"), cls = If(r < 0, "", spr.ActiveSheet.Cells(r, 14).Value & "")
        f.Close()
        Assert.Equal("I41", cls)
    End Sub

    <Fact>
    Public Sub StartAndEndPickersPutThePickedCodeInTheBox()
        Dim bad As New List(Of String)
        ' Each entry is "prefix|option|button|box|code". Prefix "" opens frm약수가출력, and "h" seeds
        ' the h tables and opens frm약수가출력한방. The button's picker must put the code into the box.
        For Each o In {"|optCode|cmdStart|txtStart|I4A01", "|optBr|cmdEnd|txtEnd|I41", "|optCompany|cmdStart|txtStart|I4G", "|optSungbun|cmdEnd|txtEnd|I4S01", "h|optCode|cmdEnd|txtEnd|I4A01"}
            Dim p = o.Split("|"c)
            Seed(p(0))
            Dim f = OpenFromMenu(p(0) & "YsPrint", "frm약수가출력" & If(p(0) = "", "", "한방"))
            C(f, p(1)).Checked = True
            ' Pick queues the dialog answer before the button that opens the picker is clicked.
            Pick(p(4))
            C(f, p(2)).PerformClick()
            ' The whole entry is kept, so a failure shows both the prefix and the button.
            If C(f, p(3)).Text <> p(4) Then bad.Add(o)
            f.Close()
        Next
        Assert.Empty(bad)
    End Sub

    ''' <summary>The date order heads each date's group.</summary>
    <Fact>
    Public Sub DateOrderHeadsTheDateGroup()
        Seed("")
        Dim f As frm약수가출력 = OpenFromMenu("YsPrint", "frm약수가출력")
        Search(f, f.sprYs, {"optChYmd"})
        ' The date order is expected to write a header row reading exactly "#  2020-01-01 #", with
        ' two spaces after the first #, because Has trims only the ends.
        Dim head = Has(f.sprYs, "#  2020-01-01 #")
        f.Close()
        Assert.True(head)
    End Sub

    <Fact>
    Public Sub ListsGoToExcelOpenTheDrugOnDoubleClickAndCancel()
        ' Runs once for the plain tables and forms and once for the h tables and 한방 forms.
        For Each h In {"", "h"}
            Seed(h)
            Dim f = OpenFromMenu(h & "YsPrint", "frm약수가출력" & If(h = "", "", "한방")), spr = Ctl(f, "sprYs")
            C(f, "optCode").Checked = True : C(f, "txtStart").Text = "I4A" : C(f, "txtEnd").Text = "I4Z"
            C(f, "cmdOk").PerformClick()
            ' SaveAs prepares the path cmdExcel writes to; MiniExcel then reads each row back as a
            ' dictionary of column name to value.
            Dim path = SaveAs("i4ys" & h)
            C(f, "cmdExcel").PerformClick()
            Assert.Contains(MiniExcelLibs.MiniExcel.Query(path), Function(r) CType(r, IDictionary(Of String, Object)).Values.Any(Function(v) v & "" = "I4A01"))
            Dim row = RowOf(spr, "I4A01"), opened = ""
            spr.ActiveSheet.SetActiveCell(row, 0)
            ' Registered before the double-click, so the txtCode of frm약수가등록 is read as soon as
            ' that form shows.
            WhenShown("frm약수가등록" & If(h = "", "", "한방"), Sub(d) opened = Ctl(d, "txtCode").Text)
            ' Calls the handler directly with a left-button event for I4A01's row at column 0, as
            ' a double-click would.
            Run(f, "sprYs_CellDoubleClick", spr, New FarPoint.Win.Spread.CellClickEventArgs(row, 0, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal("I4A01", opened)
            C(f, "cmdCancel").PerformClick()
            ' After cmdCancel the spread must no longer list I4A01.
            Assert.False(Has(spr, "I4A01"))
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub HanbangYsPrintListsTheDrugUnderEverySearchOption()
        Seed("h")
        Dim f As frm약수가출력한방 = OpenFromMenu("hYsPrint", "frm약수가출력한방")
        ' The 한방 form has its own option set; here optBigub carries a code, so it looks for I4A02
        ' rather than I4A01.
        Dim bad = Search(f, f.sprYs, {"optCode|I4A|I4Z", "optMyung|I4|I4힣", "optHcode|03", "optYcode|I4Y|I4Z", "optYakga|3", "optChYmd",
            "optBigub|I4A02", "optKibon|ZZZ93404", "optKibon1|ZZZ91404"})
        f.Close()
        Assert.Empty(bad)
    End Sub
    ''' <summary>The price server stand-in (suga, cpm, test on this MariaDB) holding this month's price for I4A01's claim code.</summary>
    ''' <summary>The price server stand-in (suga, cpm, test on this MariaDB) holding this month's price 800 for drug I4U01 (claim code I4YU1, 1000 now).</summary>
    Private Shared Function Server() As String
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Start()
        ' Writes JaboPer and IlbanPer as 100 for saup 00, and Start runs again straight after the
        ' write.
        Exec("REPLACE INTO setup (st_saup, st_code, st_value) VALUES ('00', 'JaboPer', '100'), ('00', 'IlbanPer', '100')")
        Start()
        ' Each entry is "database.table", split on the dot; WSREC.DBDir names the local database.
        For Each t In {"suga.yakga", "suga.jaeryo", "suga.hyakga", "cpm.yakgaupdate", "cpm.yakgaupdatenew", "test.yakga", WSREC.DBDir & ".ysch", WSREC.DBDir & ".yakga", WSREC.DBDir & ".sitelist", WSREC.DBDir & ".ys", WSREC.DBDir & ".jk", WSREC.DBDir & ".yj"}
            TableCreate(myCon, "", t.Split("."c)(0), t.Split("."c)(1))
        Next
        ' First day of the current month, so any day in March 2024 gives 20240301. The update is
        ' expected to date the new price on this day.
        Dim ymd = Format(Today, "yyyyMM01")
        ' All of suga.yakga and cpm.yakgaupdate is cleared, so I4YU1 is the only server price and
        ' the report table holds only this run's row.
        For Each q In {"DELETE FROM suga.yakga", "DELETE FROM cpm.yakgaupdate", "DELETE FROM ysch WHERE ysch_yscode = 'I4U01'", "DELETE FROM ys WHERE ys_code = 'I4U01'",
                "DELETE FROM jk WHERE jk_code = 'I4U01'", "DELETE FROM yj WHERE ys_code = 'I4U01'",
                "INSERT INTO ys (ys_code, ys_yakgu, ys_hmcode) VALUES ('I4U01', '3', '0301')",
                "INSERT INTO yj (ys_code, jk_ycode, jk_kormyung, jk_ymd, jk_bodanga) VALUES ('I4U01', 'I4YU1', '아이약', '20200101', '1000')",
                "INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_jbdanga, jk_ildanga, jk_bokdanga, jk_tejang) VALUES ('I4U01', '20200101', 'I4YU1', '아이약', '1000', '1000', '1000', '0', '0')",
                $"INSERT INTO suga.yakga (ya_code, ya_ymd, ya_danga, ya_myung, ya_bigub, ya_site) VALUES ('I4YU1', '{ymd}', 800, '아이약', '급여', '아이제약')"}
            Exec(q)
        Next
        Return ymd
    End Function

    <Fact>
    Public Sub DrugUpdateAppliesTheServerPriceListsItAndReportsBack()
        Dim ymd = Server()
        Dim f As frm약수가업데이트 = OpenFromMenu("drugAdd", "frm약수가업데이트")
        f.cmdStart.PerformClick()
        ' The update is expected to add a jk row dated ymd at the server price 800.
        Assert.Equal("800", Value($"SELECT jk_bodanga FROM jk WHERE jk_code = 'I4U01' AND jk_ymd = '{ymd}'"))
        Assert.Equal(ymd, Value("SELECT jk_ymd FROM yj WHERE ys_code = 'I4U01'"))
        Assert.True(Has(f.sprList0, "I4U01"))
        Assert.Equal("800", Value("SELECT ysch_nbodanga FROM ysch WHERE ysch_yscode = 'I4U01'"))
        Assert.Equal("12345678", Value("SELECT y_yoyangkiho FROM cpm.yakgaupdate"))
        Dim rows = -1
        ' The delegate is posted to the message queue, so it runs only when messages are pumped,
        ' such as while the form opened by cmdDrugHistory is shown. If it never runs, rows stays
        ' -1 and the assert fails.
        f.BeginInvoke(Sub()
                          Dim h As frm약수가변환내역 = Application.OpenForms("frm약수가변환내역")
                          rows = CType(h.grdList.DataSource, DataTable).Select("코드 = 'I4U01'").Length
                          h.Close()
                      End Sub)
        f.cmdDrugHistory.PerformClick()
        Assert.Equal(1, rows)
        ' Cleared first, so NotEmpty shows that cmdPrint itself wrote a file.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "i4upd")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        FarPoint.Win.Spread.FpSpread.PrintFolder = dir
        f.cmdPrint.PerformClick()
        Assert.NotEmpty(IO.Directory.GetFiles(dir))
        f.Close()
    End Sub

    ''' <summary>Materials (jaeryo into jk) and herbal drugs (hyakga into hjk) from the price server, then all three kinds from the
    ''' Local copy (database test); each run reports itself in cpm (y_etc1: 1 server, 2 Local).</summary>
    <Fact>
    Public Sub EveryKindUpdatesFromTheServerAndTheLocalCopy()
        Dim bad As New List(Of String)
        ' Each entry is "kind|database|price". Kinds 0, 1 and 2 open drugAdd, drugAdd1 and
        ' drugAdd2 and check I4U01 in jk, I4J01 in jk and I4H01 in hjk. For example, "2|test|700"
        ' chooses OptServer(1), and hjk must get 700 at ymd while cpm.yakgaupdatenew y_etc1 must
        ' read 2.
        For Each o In {"1|suga|800", "2|suga|800", "0|test|700", "1|test|700", "2|test|700"}
            ' Server runs on every pass, resetting I4U01 and the 800 in suga.yakga.
            Dim p = o.Split("|"c), k = CInt(p(0)), ymd = Server()
            WKSREC(1).SangHo = "브리로's의원"
            For Each t In {"hys", "hjk", "hyj", "test.jaeryo", "test.hyakga"}
                TableCreate(myCon, "", If(t.Contains("."), "test", WSREC.DBDir), t.Split("."c).Last())
            Next
            ' For test entries suga.yakga still holds 800 from Server, so finding 700 shows the
            ' update read database test. The jaeryo rows include one dated 20991201 at 900, and
            ' the check at ymd expects the price dated ymd instead.
            For Each q In {"DELETE FROM cpm.yakgaupdatenew", $"DELETE FROM {p(1)}.yakga", $"DELETE FROM {p(1)}.jaeryo", $"DELETE FROM {p(1)}.hyakga", "DELETE FROM ys WHERE ys_code = 'I4J01'",
                    "DELETE FROM jk WHERE jk_code = 'I4J01'", "DELETE FROM hys WHERE ys_code = 'I4H01'", "DELETE FROM hjk WHERE jk_code = 'I4H01'", "DELETE FROM hyj WHERE ys_code = 'I4H01'",
                    "INSERT INTO ys (ys_code, ys_yakgu) VALUES ('I4J01', '8')", "INSERT INTO hys (ys_code, ys_yakgu) VALUES ('I4H01', '3')",
                    "INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_jbdanga, jk_ildanga, jk_bokdanga, jk_tejang) VALUES ('I4J01', '20200101', 'I4YJ1', '아이재료', '1000', '1000', '1000', '0', '0')",
                    "INSERT INTO hjk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_jbdanga, jk_ildanga) VALUES ('I4H01', '20200101', 'I4YH1', '아이한약', '1000', '1000', '1000')",
                    "INSERT INTO hyj (ys_code, jk_ycode, jk_ymd, jk_bodanga) VALUES ('I4H01', 'I4YH1', '20200101', '1000')",
                    $"INSERT INTO {p(1)}.yakga (ya_code, ya_ymd, ya_danga, ya_myung, ya_bigub, ya_site) VALUES ('I4YU1', '{ymd}', {p(2)}, '아이약', '급여', '아이제약')",
                    $"INSERT INTO {p(1)}.jaeryo (ij_code, ij_ymd, ij_danga, ij_myung) VALUES ('I4YJ1', '{ymd}', {p(2)}, '아이재료'), ('I4YJ1', '20991201', 900, '아이재료')",
                    $"INSERT INTO {p(1)}.hyakga (ya_code, ya_ymd, ya_danga, ya_myung) VALUES ('I4YH1', '{ymd}', {p(2)}, '아이한약')"}
                Exec(q)
            Next
            Dim f As frm약수가업데이트 = OpenFromMenu({"drugAdd", "drugAdd1", "drugAdd2"}(k), "frm약수가업데이트")
            ' OptServer(0) is used for the suga entries and OptServer(1) for the test entries.
            f.OptServer(If(p(1) = "test", 1, 0)).Checked = True
            f.cmdStart.PerformClick()
            f.Close()
            Dim code = {"jk WHERE jk_code = 'I4U01'", "jk WHERE jk_code = 'I4J01'", "hjk WHERE jk_code = 'I4H01'"}(k)
            If Value($"SELECT jk_bodanga FROM {code} AND jk_ymd = '{ymd}'") <> p(2) Then bad.Add(o & " price")
            ' Kind 0 reports to cpm.yakgaupdate, while kinds 1 and 2 report to cpm.yakgaupdatenew.
            If Value($"SELECT y_etc1 FROM cpm.yakgaupdate{If(k = 0, "", "new")}") <> If(p(1) = "test", "2", "1") Then bad.Add(o & " report")
        Next
        Assert.Empty(bad)
    End Sub

    <Fact>
    Public Sub AutoUpdateFetchesThePriceMasterWhenTheServerHasNewRows()
        Server()
        ' With the local yakga emptied, 800 for I4YU1 can only come from the update copying
        ' suga.yakga.
        Exec("DELETE FROM yakga")
        OpenFromMenu("drugAutoUpdate", "")
        Assert.Equal("800", Value("SELECT ya_danga FROM yakga WHERE ya_code = 'I4YU1'"))
    End Sub

    ''' <summary>Answering No to the hospital-price question stops the drug update with the buttons usable again.</summary>
    <Fact>
    Public Sub AnsweringNoToTheHospitalPriceQuestionLeavesTheButtonsOn()
        ' No Server seeding here: the check covers only the question and the button state.
        Start()
        Dim f As frm약수가업데이트 = OpenFromMenu("drugAdd", "frm약수가업데이트")
        f.chkAdd.Checked = True
        ' Every Yes/No box is answered No and any other box OK. The hook is set before cmdStart,
        ' so the first question already gets No.
        MsgHook = Function(t, b) If(b = MessageBoxButtons.YesNo, DialogResult.No, DialogResult.OK)
        f.cmdStart.PerformClick()
        Assert.True(f.cmdStart.Enabled)
        f.Close()
    End Sub

    ''' <summary>A drug and a material update keep the names: the new jk row, yj and the screen's 명칭 column.</summary>
    <Fact>
    Public Sub DrugAndMaterialUpdatesKeepTheNames()
        Dim got As New List(Of String)
        For Each k In {0, 1}
            ' Kind 0 updates drug I4U01 through drugAdd, and kind 1 updates material I4J01 through
            ' drugAdd1.
            Dim ymd = Server(), c = {"I4U01", "I4J01"}(k)
            ' suga.jaeryo names I4YJ1 새재료, unlike the local 아이재료, and the expected result keeps
            ' the local name.
            For Each q In {"DELETE FROM suga.jaeryo", "DELETE FROM ys WHERE ys_code = 'I4J01'", "DELETE FROM jk WHERE jk_code = 'I4J01'", "DELETE FROM yj WHERE ys_code = 'I4J01'",
                    "INSERT INTO ys (ys_code, ys_yakgu) VALUES ('I4J01', '8')", "INSERT INTO yj (ys_code, jk_ycode, jk_kormyung, jk_ymd) VALUES ('I4J01', 'I4YJ1', '아이재료', '20200101')",
                    "INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_jbdanga, jk_ildanga, jk_bokdanga, jk_tejang) VALUES ('I4J01', '20200101', 'I4YJ1', '아이재료', '1000', '1000', '1000', '0', '0')",
                    $"INSERT INTO suga.jaeryo (ij_code, ij_ymd, ij_danga, ij_myung) VALUES ('I4YJ1', '{ymd}', 800, '새재료')"}
                Exec(q)
            Next
            Dim f As frm약수가업데이트 = OpenFromMenu({"drugAdd", "drugAdd1"}(k), "frm약수가업데이트")
            f.cmdStart.PerformClick()
            Dim r = RowOf(f.sprList0, c)
            ' Collects "jk name|yj name|spread column 2" for each kind; a missing spread row
            ' leaves the last part "".
            got.Add(Value($"SELECT jk_kormyung FROM jk WHERE jk_code = '{c}' AND jk_ymd = '{ymd}'") & "|" & Value($"SELECT jk_kormyung FROM yj WHERE ys_code = '{c}'") & "|" & If(r < 0, "", f.sprList0.ActiveSheet.Cells(r, 2).Value))
            f.Close()
        Next
        Assert.Equal({"아이약|아이약|아이약", "아이재료|아이재료|아이재료"}, got)
    End Sub
End Class
