Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>Grids of the screens as a user meets them: drug I16D*, supplier 11616, bundle I16B, DRG I16*, closure room 88, class codes 96I22*.</summary>
<Collection("db")>
Public Class GridTests
    ''' <summary>
    ''' Gives the message loop ten rounds of DoEvents, each followed by a 10 ms sleep (about 100 ms
    ''' in all), so paint, layout and editor messages queued by a grid are handled before the test
    ''' looks at its controls.
    ''' </summary>
    Private Shared Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>The program started anew with no screen open.</summary>
    Private Shared Sub Fresh()
        Start()
        ' ToList copies the open forms first, because closing a form removes it from
        ' Application.OpenForms, and changing a collection while it is enumerated throws.
        For Each o In Application.OpenForms.Cast(Of Form).ToList() : o.Close() : Next
    End Sub

    Private Shared Function View(s As FpSpread) As DataGridView
        ' Each spread here is expected to host a DataGridView among its child controls; First
        ' throws when there is none, so the test stops at this point.
        Return s.Controls.OfType(Of DataGridView).First()
    End Function

    ''' <summary>Opens the combo cell (r, c) as a click or F2 does and returns the list laid over it.</summary>
    Private Shared Function OpenCombo(s As FpSpread, r As Integer, c As Integer) As ComboBox
        s.ActiveSheet.SetActiveCell(r, c)
        s.StartCellEditing(Nothing, False)
        ' Pump runs before the lookup so an editor shown through queued messages is already in
        ' place; Single then fails when no combo, or more than one, lies over the grid.
        Pump()
        Return View(s).Controls.OfType(Of ComboBox).Single()
    End Function

    Private Shared Function Purchase() As Form
        ' Korean culture is set on the test thread so that any culture-dependent parsing or
        ' formatting in the screen is the same on every machine.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Fresh()
        For Each t In {"doctor", "ys", "jk", "yakga", "gm", "drugin", "druginlist", "yj"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        ' Rows of business unit 16 left by earlier runs are removed, so the purchase list and the
        ' save check at the end see only this run's line.
        Exec("DELETE FROM drugin WHERE di_saup = '16'")
        Exec("DELETE FROM druginlist WHERE dil_saup = '16'")
        ' jk gets a plain INSERT below rather than a REPLACE, so its old row is deleted first.
        Exec("DELETE FROM jk WHERE jk_code = 'I16D1'")
        Exec("REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok) VALUES ('I16', '20000101', '16', '01')")
        ' The seeded rows chain the drug I16D1 through yj to price code I16Y1, whose jk row gives
        ' it a name and a price of 1000; gm adds supplier 11616.
        Exec("REPLACE INTO ys (ys_code, ys_yakgu, ys_hmcode) VALUES ('I16D1', '3', '0301')")
        Exec("REPLACE INTO yj (ys_code, jk_ycode) VALUES ('I16D1', 'I16Y1')")
        Exec("INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_bogu) VALUES ('I16D1', '20000101', 'I16Y1', '일육정', '1000', '0')")
        Exec("REPLACE INTO gm (gm_code, gm_myung, gm_sanum) VALUES ('11616', '일육약품', '1234567890')")
        Dim f As Form = OpenFromMenu("DrugInList", "frmDrug구입내역")
        ' Unit 16 is chosen before the code is typed, since every row seeded above carries that
        ' unit.
        CType(Ctl(f, "cmbSaup"), DevExpress.XtraEditors.ComboBoxEdit).SetValue("16")
        Dim sp As FpSpread = Ctl(f, "sprDrugList")
        sp.ActiveSheet.SetActiveCell(0, 0) : sp.ActiveSheet.Cells(0, 0).Text = "I16D1"
        ' The code typed into cell (0, 0) is confirmed by raising the Enter dialog key, the way
        ' the screen receives a user's Enter.
        Run(sp, "Raise", "DialogKey", New DialogKeyEventArgs(Keys.Enter))
        Pump()
        Return f
    End Function

    <Fact>
    Public Sub GridRowsAreTallEnoughForTheirTextToShow()
        Dim f = Purchase()
        Dim g = View(Ctl(f, "sprDrugList"))
        Assert.Equal("I16D1", g.Rows(0).Cells(0).FormattedValue)
        ' Code and name together must fit, plus 4 pixels, in the grid's default font; on failure
        ' the message carries the actual row height.
        Assert.True(g.Rows(0).Height >= TextRenderer.MeasureText("I16D1 일육정", g.DefaultCellStyle.Font).Height + 4, "row " & g.Rows(0).Height)
        f.Close()
    End Sub

    <Fact>
    Public Sub SupplierPickedInALineIsSaved()
        Dim f = Purchase()
        Dim sp As FpSpread = Ctl(f, "sprDrugList"), s = sp.ActiveSheet
        s.Cells(0, 2).Value = "1. 최초 구입"
        s.Cells(0, 5).Value = "9000" : s.Cells(0, 6).Value = "10" : s.Cells(0, 7).Value = "900"
        Dim cb = OpenCombo(sp, 0, 4)
        ' The item is matched by its ending, because the saved site is expected as 1616 while the
        ' seeded supplier code is 11616.
        cb.SelectedIndex = Enumerable.Range(0, cb.Items.Count).First(Function(i) cb.Items(i).ToString().EndsWith("1616"))
        ' In WinForms, setting SelectedIndex from code does not raise SelectionChangeCommitted, so
        ' the commit a user's pick would make is invoked by name.
        Run(cb, "OnSelectionChangeCommitted", EventArgs.Empty)
        cb.DroppedDown = False
        Pump()
        ' After the commit and close, no combo editor may remain laid over the grid.
        Assert.Empty(View(sp).Controls.OfType(Of ComboBox))
        Ctl(f, "cmdSave").PerformClick()
        ' Site and amount are joined by "|" so that a single value checks both columns.
        Assert.Equal("1616|10", Value("SELECT CONCAT(dil_site, '|', dil_amount) FROM druginlist WHERE dil_saup = '16'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InsertAndCtrlDeleteKeysAddAndRemoveDrgLines()
        Fresh()
        TableCreate(myCon, "", WSREC.DBDir, "dr")
        Dim f As Form = OpenFromMenu("DRG", "frmDRG코드등록")
        Dim sp As FpSpread = Ctl(f, "sprDrg"), s = sp.ActiveSheet
        s.Cells(0, 1).Value = "I16Y1" : s.Cells(1, 1).Value = "I16Y2"
        Pump()
        s.SetActiveCell(1, 1)
        sp.StartCellEditing(Nothing, False)
        ' Insert is pressed while row 1 is being edited; the expected "I16Y1||I16Y2" shows a blank
        ' line inserted at the active row, pushing I16Y2 down to row 2.
        Press(View(sp), Keys.Insert)
        Assert.Equal("I16Y1||I16Y2", s.Cells(0, 1).Text & "|" & s.Cells(1, 1).Text & "|" & s.Cells(2, 1).Text)
        s.SetActiveCell(0, 1)
        sp.StartCellEditing(Nothing, False)
        ' From rows I16Y1, blank, I16Y2, Ctrl+Delete on row 0 removes that line, so the blank
        ' moves up and the check reads "|I16Y2".
        Press(View(sp), Keys.Delete Or Keys.Control)
        Assert.Equal("|I16Y2", s.Cells(0, 1).Text & "|" & s.Cells(1, 1).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub BundleLineDeletedWhileItsCellIsEditedLeavesTheOtherLine()
        Fresh()
        For Each t In {"mc", "mce", "mcc", "yj", "jk", "ys", "sk", "kt", "doctor", "jumdanga"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        Exec("DELETE FROM mc WHERE mc_code = 'I16B'")
        Exec("DELETE FROM mce WHERE mce_code = 'I16B'")
        For Each d In {"I16D1|일육일정|1000", "I16D2|일육이정|2000"}
            ' Each entry is "code|name|price", for example I16D1, 일육일정 and 1000; the code is used
            ' both as ys_code and as jk_ycode.
            Dim p = d.Split("|"c)
            Exec($"REPLACE INTO yj (ys_code, jk_ycode, jk_kormyung, jk_ymd, jk_bogu, jk_bodanga, ys_yakgu) VALUES ('{p(0)}', '{p(0)}', '{p(1)}', '20000101', '0', '{p(2)}', '1')")
            Exec($"REPLACE INTO ys (ys_code, ys_yakgu, ys_ilto, ys_day) VALUES ('{p(0)}', '1', '1', '1')")
        Next
        Exec("INSERT INTO mc (mc_code, mc_jinchal, mc_myung, mc_hmcode, mc_grpcheck) VALUES ('I16B', '00', '일육묶음', '16', '0')")
        Exec("INSERT INTO mce (mce_code, mce_index, mce_dup, mce_yscode, mce_ilto, mce_chongto) VALUES ('I16B', 'A', 1, 'I16D2', '2', '2'), ('I16B', 'A', 2, 'I16D1', '3', '3')")
        Dim f As Object = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        ' f is declared as Object, so this call on the form is bound late; it loads bundle I16B.
        f.Ohno("I16B", "")
        Dim jk As FpSpread = Ctl(f, "BundleItemSheet")
        Assert.Equal("I16D2", jk.ActiveSheet.Cells(0, 0).Text)
        jk.ActiveSheet.SetActiveCell(0, 0)
        ' Editing of the first line's cell is started before the right-click and the delete item,
        ' which is the case the test name describes.
        jk.StartCellEditing(Nothing, False)
        Run(f, "sprJk_CellClick", jk, New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Right, False, False))
        jk.ContextMenuStrip.Show(jk, Drawing.Point.Empty)
        jk.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = "약수가삭제").PerformClick()
        jk.ContextMenuStrip.Close()
        Ctl(f, "cmdSave").PerformClick()
        ' Only I16D1 may remain after saving, with its mce_ilto of 3 trimmed.
        Assert.Equal("I16D1:3", Value("SELECT GROUP_CONCAT(mce_yscode, ':', TRIM(mce_ilto)) FROM mce WHERE mce_code = 'I16B'"))
        f.Close()
        Exec("DELETE FROM mc WHERE mc_code = 'I16B'")
    End Sub

    <Fact>
    Public Sub ClosureTypeEditorGoesWhenSaveOrCancelEmptiesTheCell()
        Fresh()
        For Each t In {"doctor", "kholidays", "jinryoclose", "jcbasictime"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        Exec("DELETE FROM doctor WHERE doctor_code = '88'")
        Exec("INSERT INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok, doctor_myung, doctor_name, doctor_etc12, doctor_etc13) VALUES ('88', '20000101', '01', '01', '팔진료실', '팔의사', '255,255,230,200', '255,0,0,128')")
        Dim f As frmJinryoClose = OpenFromMenu("JinryoCloseLoad", "frmJinryoClose")
        ' r is the row whose first column holds the seeded room 88.
        Dim l = f.sprJinRyoList.Sheets(0), r = Enumerable.Range(0, l.RowCount).First(Function(i) l.Cells(i, 0).Value = "88")
        For Each b In {f.btnSave, f.btnReset}
            ' The same steps run once for the save button and once for the reset button, each on a
            ' freshly opened combo.
            Dim cb = OpenCombo(f.sprJinRyoList, r, 3)
            cb.SelectedIndex = cb.FindStringExact("오전")
            Run(cb, "OnSelectionChangeCommitted", EventArgs.Empty)
            b.PerformClick()
            Pump()
            Assert.Empty(View(f.sprJinRyoList).Controls.OfType(Of ComboBox))
            f.sprJinRyoList.StopCellEditing()
            ' After either button, no editor combo may remain and the type cell (column 3) must
            ' read empty.
            Assert.Equal("", l.Cells(r, 3).Text)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCodeHeaderSortsOnALeftClickAndOpensItsSearchBoxOnARightClick()
        Fresh()
        For Each t In {"kt", "br"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        Exec("REPLACE INTO kt (kt_code, kt_myung) VALUES ('2096', 'i22분류')")
        Exec("DELETE FROM br WHERE br_code LIKE '96I22%'")
        ' Name order in Hangul (가, 나, 다) differs from code order, so sorting by name shows B, C,
        ' A.
        Exec("INSERT INTO br (br_code, br_myung) VALUES ('96I22A', 'i22 다'), ('96I22B', 'i22 가'), ('96I22C', 'i22 나')")
        Dim sorted = "", boxes = ""
        WhenShown("frm분류코드등록", Sub(x)
                                     Dim f As frm분류코드등록 = x, s = f.BranchSpread.ActiveSheet
                                     f.cmbGubun.SetValue("96")
                                     Pump()
                                     For i = 1 To 2
                                         ' Both passes send the same input to column 1 at row -1;
                                         ' the expected strings show ascending order on the first
                                         ' pass, descending on the second, and codes without their
                                         ' 96 prefix.
                                         MouseOn(View(f.BranchSpread), 1, -1, &H201, &H202)
                                         sorted &= String.Join(",", Enumerable.Range(0, 3).Select(Function(r) s.Cells(r, 0).Text)) & ";"
                                     Next
                                     MouseOn(View(f.BranchSpread), 1, -1, &H204, &H205)
                                     ' Records the visibility of the name and code search boxes;
                                     ' only the name box is expected to show.
                                     boxes = f.txtSmyung.Visible & "," & f.txtScode.Visible
                                 End Sub)
        OpenFromMenu("OpenClassCodeRegistration", "frm분류코드등록")
        Assert.Equal("I22B,I22C,I22A;I22A,I22C,I22B;", sorted)
        Assert.Equal("True,False", boxes)
    End Sub

    <Fact>
    Public Sub ClosureTypeHeaderDoubleClickedClearsTypeAndReasonOfEveryRow()
        Fresh()
        For Each t In {"doctor", "kholidays", "jinryoclose", "jcbasictime"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        Exec("DELETE FROM doctor WHERE doctor_code = '88'")
        Exec("INSERT INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok, doctor_myung, doctor_name) VALUES ('88', '20000101', '01', '01', '팔진료실', '팔의사')")
        Dim f As frmJinryoClose = OpenFromMenu("JinryoCloseLoad", "frmJinryoClose"), l = f.sprJinRyoList.Sheets(0)
        For r = 0 To l.RowCount - 1
            l.Cells(r, 3).Text = "오전" : l.Cells(r, 4).Text = "휴가"
        Next
        Pump()
        ' The input goes to column 3 at row -1; afterwards every row must have empty type (column
        ' 3) and reason (column 4) cells.
        MouseOn(View(f.sprJinRyoList), 3, -1, &H201, &H202, &H203, &H202)
        Assert.Equal("", String.Concat(Enumerable.Range(0, l.RowCount).Select(Function(r) l.Cells(r, 3).Text & l.Cells(r, 4).Text)))
        f.Close()
    End Sub

    <Fact>
    Public Sub PeriodTabShowsItsSheetInsideTheTab()
        Fresh()
        Dim got = ""
        WhenShown("frmTongwon", Sub(x)
                                    Dim d As frmTongwon = x
                                    d.TabChungTong.SelectedIndex = 1
                                    Pump()
                                    got = (d.SprTr.PointToScreen(Drawing.Point.Empty) - CType(d.TabPage2.PointToScreen(Drawing.Point.Empty), Drawing.Size)).ToString() & "=" & d.SprTr.Location.ToString()
                                End Sub)
        OpenFromMenu("TongwonLoad", "frmTongwon")
        Assert.Matches("^(.+)=\1$", got)
    End Sub
End Class
