Imports FarPoint.Win.Spread

''' <summary>Hospital settings: Frm병원관련등록 on business units 1 and 2 (doctor codes i11*), table foodstaff.</summary>
<Collection("db")>
Public Class HospitalTests
    ''' <summary>
    ''' The screen under test; Open sets it, and every helper below reads it, so Open must run
    ''' first.
    ''' </summary>
    Private f As Frm병원관련등록

    ''' <summary>The control named name on the open page, else on the form.</summary>
    Private Function C(name As String) As Object
        ' Controls on the selected page are listed before those of the whole form, so a name found
        ' on the page wins; First throws when the name is found nowhere, and the result is an
        ' Object used late-bound (Text, Checked, SelectedIndex).
        Return CType(f.SelectedControl, Control).Controls.Find(name, True).Concat(f.Controls.Find(name, True)).First()
    End Function

    ''' <summary>Opens the screen from the menu on business unit 1 at the page of tag g (units 1 and 2 without rows).</summary>
    Private Sub Open(g As String, Optional k4 As String = "", Optional k10 As String = "")
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "doctor")
        ' INSERT IGNORE lets reruns go on when the doctor rows already exist.
        Exec("INSERT IGNORE INTO doctor (doctor_code, doctor_ymd, doctor_saup) VALUES ('i11', '20000101', '1'), ('i11b', '20000101', '2')")
        TableCreate(myCon, "", WSREC.DBDir, "foodstaff")
        ' Units 1 and 2 start with no foodstaff rows, so each page's history holds only what the
        ' test saves.
        Exec("DELETE FROM foodstaff WHERE fs_saup IN ('1', '2')")
        ' The two setup flags of unit 1 are set before the screen opens; tests pass "Y" or "M" and
        ' otherwise leave them empty.
        WKSREC(1).kSetup4 = k4 : WKSREC(1).kSetup10 = k10
        f = OpenFromMenu("Hospital", "Frm병원관련등록")
        C("cmbSaup").Text = "1 사업자"
        Go(g)
    End Sub

    Private Sub Go(g As String)
        Dim nav = C("NavigationPane1")
        ' Pages are found by their Tag; First throws when no page carries g.
        nav.SelectedPage = CType(nav.Pages, IEnumerable(Of Object)).First(Function(p) p.Tag = g)
    End Sub

    ''' <summary>Saves the page's entry on ymd with the save button; returns the stored row's cols joined by "|".</summary>
    Private Function Save(ymd As String, cols As String, Optional gubun As String = "%") As String
        f.Ymd = ymd
        C("btnSave").PerformClick()
        ' The gubun default "%" makes LIKE match any fs_gubun; the result is Nothing when no row
        ' was stored, which Refused relies on, and CONCAT_WS skips NULL columns, so an empty slot
        ' such as the first one in "|0" means an empty string.
        Return Value($"SELECT CONCAT_WS('|', {cols}) FROM foodstaff WHERE fs_saup = '1' AND fs_ymd = '{ymd}' AND fs_gubun LIKE '{gubun}'")
    End Function

    ''' <summary>Opens the combo's list and picks item i.</summary>
    Private Sub Pick(name As String, i As Integer)
        ' The list is dropped down before the index is set and closed afterwards, in the order a
        ' user's pick follows.
        C(name).DroppedDown = True
        C(name).SelectedIndex = i
        C(name).DroppedDown = False
    End Sub

    Private ReadOnly Property Sheet As SheetView
        Get
            ' The history list of the open page is taken as the first spread under it, sheet 0.
            Return All(f.SelectedControl).OfType(Of FpSpread).First().Sheets(0)
        End Get
    End Property

    ''' <summary>Double-clicks history row 0 of the page; it must open the entry of ymd.</summary>
    Private Sub History(ymd As String)
        Sheet.SetActiveCell(0, 0)
        ' Row 0 is expected to hold the newest entry, so a double-click on it must load that
        ' entry's date into f.Ymd.
        Run(All(f.SelectedControl).OfType(Of FpSpread).First(), "Raise", "CellDoubleClick", New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal(ymd, f.Ymd)
    End Sub

    ''' <summary>Deletes the opened entry with the delete button and checks it is gone.</summary>
    Private Sub Delete()
        ' The date is read before the click, since the check after it needs the date of the entry
        ' that was open.
        Dim ymd = f.Ymd
        C("btnDelete").PerformClick()
        Assert.Null(Value($"SELECT fs_ymd FROM foodstaff WHERE fs_saup = '1' AND fs_ymd = '{ymd}'"))
        f.Close()
    End Sub

    ''' <summary>Save refused: nothing stored, the message said text.</summary>
    Private Sub Refused(ymd As String, text As String)
        Assert.Null(Save(ymd, "fs_ymd"))
        ' Said holds the messages shown; one of them must contain text.
        Assert.Contains(Said, Function(s) s.Contains(text))
        f.Close()
    End Sub

    <Fact>
    Public Sub BusinessUnitChoosesTheHistory()
        Open("A")
        C("txtYongYang").Text = "3"
        Save("20240301", "fs_ymd")
        ' One saved entry shows one history row for unit 1, while unit 2, emptied by Open, shows
        ' none.
        Assert.Equal(1, Sheet.RowCount)
        C("cmbSaup").Text = "2 사업자"
        Assert.Equal(0, Sheet.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub GuideTextFollowsPageAndDate()
        Open("E", k10:="M")
        f.Ymd = "20240301"
        ' The same page shows different guide text for 20240301 and for 20190101.
        Assert.Contains("A등급", C("lblInfo").Text)
        f.Ymd = "20190101"
        Assert.Contains("1~7등급", C("lblInfo").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CancelClearsThePage()
        Open("G")
        f.Ymd = "20200101" : C("txtDoctorGrade").Text = "3"
        C("btnCancel").PerformClick()
        Assert.Equal("", C("txtDoctorGrade").Text)
        ' Cancel clears the entry and resets the date to today in yyyyMMdd form.
        Assert.Equal(Today.ToString("yyyyMMdd"), f.Ymd)
        f.Close()
    End Sub

    <Fact>
    Public Sub Dietitian()
        Open("A")
        C("txtYongYang").Text = "12" : C("chkFoodAdd").Checked = True
        ' No grade is entered on this page, so the 2 in fs_grade comes from the screen itself.
        Assert.Equal("12|2|1", Save("20240301", "fs_inwon, fs_grade, fs_yes"))
        ' The confirmation repeats the entry date written out as year, month and day.
        Assert.Contains("2024년 03월 01일 병원관련정보를 저장하시겠습니까?", Said)
        History("20240301")
        Assert.Equal("12", C("txtYongYang").Text)
        Delete()
        ' The newest entry of the log table, by log_auto, for page A must record the delete.
        Assert.Equal("Delete", Value("SELECT log_kind FROM cs2002log.foodstafflog WHERE fs_saup = '1' AND fs_gubun = 'A' ORDER BY log_auto DESC LIMIT 1"))
    End Sub

    <Fact>
    Public Sub Cook()
        Open("B")
        C("txtJori").Text = "4"
        Assert.Equal("4|2", Save("20240301", "fs_inwon, fs_grade"))
        History("20240301")
        Assert.Equal("4", C("txtJori").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub SelectiveMenu()
        Open("C")
        C("chkFoodAdd").Checked = True
        ' A save on 20150901 is accepted, while the next test shows one on 20151001 refused.
        Assert.Equal("1", Save("20150901", "fs_yes"))
        History("20150901")
        Assert.True(C("chkFoodAdd").Checked)
        Delete()
    End Sub

    <Fact>
    Public Sub SelectiveMenuEndsOctober2015()
        Open("C")
        Refused("20151001", "2015년 10월 01일부터")
    End Sub

    <Fact>
    Public Sub DirectOperation()
        Open("D")
        C("cmbJikyoung").Text = "2 병원직영(즉시적용)"
        Assert.Equal("2", Save("20240301", "fs_yes"))
        History("20240301")
        Assert.StartsWith("2 ", C("cmbJikyoung").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub NurseGrade()
        Open("E", k10:="M")
        C("txtGrade").Text = "a" : C("cmbNightOnlyNurse").Text = "3 15%이상~20%미만" : C("chkNightNursing").Checked = True
        ' The grade typed as lowercase "a" is stored and shown as "A".
        Assert.Equal("A|3|1", Save("20240301", "fs_value1, fs_etc2, fs_etc3"))
        History("20240301")
        Assert.Equal("A", C("txtGrade").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub NurseGradeOfLongTermCareStopsAt6()
        Open("E", k4:="Y")
        C("txtGrade").Text = "7"
        ' With kSetup4 set to "Y", grade 7 is refused.
        Refused("20240301", "간호등급 입력이 잘 못")
    End Sub

    <Fact>
    Public Sub Radiology()
        Open("F")
        C("PanDokCheck").Checked = True : C("MriCombo").Text = "3 1.5테슬라이상 ~ 3테슬라미만" : C("chkMRITest").Checked = True
        Assert.Equal("1|3|1", Save("20240301", "fs_yes, fs_etc1, fs_etc2"))
        ' A second entry on 20240201 with nothing set stores an empty fs_yes and a 0 fs_etc2; its
        ' row lies below the 20240301 one in the history.
        Assert.Equal("|0", Save("20240201", "fs_yes, fs_etc2"))
        ' row 0 (flags set) must be drawn checked, row 1 not: more dark pixels in its check cells
        Dim g = All(All(f.SelectedControl).OfType(Of FpSpread).First()).OfType(Of DataGridView).First()
        ' The grid is painted before its pixels are read.
        Application.DoEvents()
        Dim ink = Function(r As Integer, c As Integer) Dark(g, g.GetCellDisplayRectangle(c, r, False))
        Assert.True(ink(0, 1) > ink(1, 1) AndAlso ink(0, 3) > ink(1, 3))
        History("20240301")
        Assert.StartsWith("3 ", C("MriCombo").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub DoctorGrade()
        Open("G", k4:="Y")
        C("txtDoctorGrade").Text = "1" : C("chkDoctorPer").Checked = True
        Assert.Equal("1|0", Save("20240301", "fs_grade, fs_yes"))
        History("20240301")
        Assert.Equal("1", C("txtDoctorGrade").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub SpecialistShareOnlyWithDoctorGrade1()
        Open("G", k4:="Y")
        C("txtDoctorGrade").Text = "2" : C("chkDoctorPer").Checked = True
        ' On 20240301 grade 2 is saved with fs_yes 0 although the box was ticked.
        Assert.Equal("2|0", Save("20240301", "fs_grade, fs_yes"))
        ' The same values are entered again before the earlier date's save, which must be refused.
        C("txtDoctorGrade").Text = "2" : C("chkDoctorPer").Checked = True
        Refused("20200301", "1등급인 경우만")
    End Sub

    <Fact>
    Public Sub IntensiveCareByWardKind()
        Open("H")
        C("cmbICU").Text = "P 소아중환자실" : C("txtICUGrade").Text = "3" : C("chkICUdoctor").Checked = True
        ' The ward kind picked in cmbICU is stored as fs_gubun "P", so the lookup filters on it.
        Assert.Equal("3|1", Save("20240301", "fs_value1, fs_yes", "P"))
        History("20240301")
        Assert.Equal("3", C("txtICUGrade").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub PsychiatricGrade()
        Open("I")
        C("txtNPgrade").Text = "5"
        Assert.Equal("5", Save("20240301", "fs_grade"))
        History("20240301")
        Assert.Equal("5", C("txtNPgrade").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub PsychiatricGradeOfClinicIs4Or5()
        Open("I")
        C("txtNPgrade").Text = "3"
        ' Grade 3 is refused, and the message names grades 4 to 5.
        Refused("20240301", "4~5등급")
    End Sub

    <Fact>
    Public Sub GradeButtonShowsTheQuartersFigures()
        Start()
        For Each m In {"201103", "201104"}
            TableCreate(myCon, "", "jinryo1", "jr" & m) : TableCreate(myCon, "", "jinryo1", "js" & m)
            ' Rows of charts starting with i11 are removed from the March and April 2011 tables,
            ' so only the rows inserted below are counted.
            Exec($"DELETE FROM jinryo1.jr{m} WHERE jr_chart LIKE 'i11%'") : Exec($"DELETE FROM jinryo1.js{m} WHERE js_chart LIKE 'i11%'")
        Next
        ' Chart i11a has a March visit (yuhyung 04) with a js line, and chart i11b has an April
        ' visit (yuhyung 05).
        Exec("INSERT INTO jinryo1.jr201103 (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_kwamok) VALUES ('1', '1', 'i11a', '04', '01', '20110320', '03')")
        Exec("INSERT INTO jinryo1.jr201104 (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_kwamok) VALUES ('1', '1', 'i11b', '05', '01', '20110420', '03')")
        Exec("INSERT INTO jinryo1.js201103 (js_saup, js_weibgu, js_chart, js_yuhyung, js_ymd, js_skcode) VALUES ('1', '1', 'i11a', '04', '20110320', 'F200')")
        Open("A")
        ' Setup191 is changed after Open and before moving to page I, whose grade button opens the
        ' calculation form.
        WSREC.Setup191 = "3"
        Go("I")
        C("btnGrade").PerformClick()
        Dim g As Form = Application.OpenForms("frmGradeCalculate")
        g.Controls.Find("cmbSaup", True)(0).Text = "1"
        CType(g.Controls.Find("numYear", True)(0), NumericUpDown).Value = 2011
        g.Controls.Find("cmbQuarter", True)(0).Text = "2"
        CType(g.Controls.Find("cmdCalc", True)(0), Button).PerformClick()
        Dim r = CType(g.Controls.Find("grdResult", True)(0), DataGridView).Rows
        ' Row 2 is left out; cells 2 to 4 of the other rows are joined by "|" and the rows by
        ' spaces.
        Assert.Equal("1|1|1 1|0|0 2|1|1", String.Join(" ", r.Cast(Of DataGridViewRow).Where(Function(x) x.Index <> 2).Select(Function(x) $"{x.Cells(2).Value}|{x.Cells(3).Value}|{x.Cells(4).Value}")))
        g.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub GradeKeepsTheVisitsOfAnOpenStay()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "doctor") : TableCreate(myCon, "", WSREC.DBDir, "ich") : TableCreate(myCon, "", "jinryo1", "jr201104")
        Exec("INSERT IGNORE INTO doctor (doctor_code, doctor_ymd, doctor_saup) VALUES ('i11', '20000101', '1')")
        Exec("DELETE FROM ich WHERE ch_saup = '1'") : Exec("DELETE FROM jinryo1.jr201104 WHERE jr_chart LIKE 'i11%'")
        ' One stay closed on 20110401 and one open stay started on 20110410 with an empty end
        ' date.
        Exec("INSERT INTO ich (ch_saup, ch_yuhyung, ch_kwamok, ch_jabo, ch_startymd, ch_endymd) VALUES ('1', '04', '03', '0', '20110301', '20110401'), ('1', '05', '03', '0', '20110410', '')")
        Exec("INSERT INTO jinryo1.jr201104 (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_kwamok) VALUES ('1', '1', 'i11b', '05', '01', '20110420', '03')")
        Dim g As Form = OpenFromMenu("gradeCalculateLoad", "frmGradeCalculate")
        g.Controls.Find("cmbSaup", True)(0).Text = "1"
        CType(g.Controls.Find("numYear", True)(0), NumericUpDown).Value = 2011
        g.Controls.Find("cmbQuarter", True)(0).Text = "2"
        CType(g.Controls.Find("cmdCalc", True)(0), Button).PerformClick()
        ' The April visit of the open stay must count as 1; appending "" turns a Nothing cell into
        ' an empty string.
        Assert.Equal("1", CType(g.Controls.Find("grdResult", True)(0), DataGridView).Rows(1).Cells(2).Value & "")
        g.Close()
        Exec("DELETE FROM ich WHERE ch_saup = '1'")
    End Sub

    <Fact>
    Public Sub Region()
        Open("J")
        C("cmbRegion").Text = "1 의료취약지역" : C("chkObgy").Checked = True
        ' The region code stored in fs_grade is the number that starts the combo text.
        Assert.Equal("1|1", Save("20240301", "fs_grade, fs_yes"))
        History("20240301")
        Assert.StartsWith("1 ", C("cmbRegion").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub Pharmacist()
        Open("K", k4:="Y")
        C("chkYaksa").Checked = True : C("chkIncentive").Checked = True
        ' Ticking only chkYaksa and chkIncentive gives 1 in fs_yes and fs_etc2 and 0 in the other
        ' two columns.
        Assert.Equal("1|0|1|0", Save("20240301", "fs_yes, fs_etc1, fs_etc2, fs_etc3"))
        History("20240301")
        Assert.True(C("chkIncentive").Checked)
        Delete()
    End Sub

    <Fact>
    Public Sub PharmacistWorkInjuryBoxStaysChecked()
        Open("K", k4:="Y")
        C("chkYaksa").Checked = True : C("chkNotSanJae").Checked = True
        Assert.Equal("1|1", Save("20240301", "fs_yes, fs_etc1"))
        History("20240301")
        Assert.True(C("chkNotSanJae").Checked)
        Delete()
    End Sub

    <Fact>
    Public Sub PalliativeCare()
        Open("L")
        ' Both setup values are changed after the screen is opened.
        WSREC.Setup238 = "Y" : WSREC.Setup239 = "20150101"
        C("txtWGrade").Text = "2" : C("chkSocial").Checked = True : C("txtSocialGrade").Text = "1"
        Assert.Equal("2|1|1", Save("20240301", "fs_grade, fs_yes, fs_etc1"))
        History("20240301")
        Assert.Equal("1", C("txtSocialGrade").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub PalliativeSocialWorkerNeedsAGrade()
        Open("L")
        WSREC.Setup238 = "Y" : WSREC.Setup239 = "20150101"
        C("txtWGrade").Text = "2" : C("chkSocial").Checked = True
        Refused("20240301", "사회복지사 등급")
    End Sub

    <Fact>
    Public Sub QualityRate()
        Open("M")
        Pick("cmbQuality0", 5) : C("chkQuality1").Checked = True
        Assert.Equal("5|1|0", Save("20240301", "fs_grade, fs_yes, fs_etc1"))
        History("20240301")
        Assert.StartsWith("5 ", C("cmbQuality0").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub QualityGrade5IsNoneBefore2024()
        Open("M")
        Pick("cmbQuality0", 5)
        ' The same pick saved on 20231201 stores grade 0.
        Assert.Equal("0", Save("20231201", "fs_grade"))
        f.Close()
    End Sub

    <Fact>
    Public Sub HospitalInfo()
        Open("N")
        C("chkInfect").Checked = True : C("cmbInfect").Text = "2 2등급" : C("chkLockWardManage").Checked = True
        Assert.Equal("1|2|1", Save("20240301", "fs_etc2, fs_inwon, fs_value3"))
        History("20240301")
        Assert.StartsWith("2 ", C("cmbInfect").Text)
        Delete()
    End Sub

    <Fact>
    Public Sub HospitalInfoII()
        Open("Q")
        C("cmbNightTreat").Text = "2 주당 40시간이상 ~ 50시간미만" : C("chkMonday").Checked = True : C("dptTime").EditValue = #18:30#
        ' The picked time 18:30 is stored as "1830" in fs_etc1, and the weekday boxes as a
        ' seven-character string in fs_value1.
        Assert.Equal("2|0100000|1830", Save("20240301", "fs_yes, fs_value1, fs_etc1"))
        History("20240301")
        Assert.True(C("chkMonday").Checked)
        Delete()
    End Sub

    <Fact>
    Public Sub NightCareNeedsADay()
        Open("Q")
        C("cmbNightTreat").Text = "2 주당 40시간이상 ~ 50시간미만"
        ' Without a chosen weekday, the save is refused.
        Refused("20240301", "지정요일")
    End Sub
End Class
