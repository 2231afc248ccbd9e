Imports System.Reflection
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>Doctors, staff, wards, referral institutions: doctor room 99, department 99, ward 991, codes I9*.</summary>
<Collection("db")>
Public Class StaffTests
    ''' <summary>
    ''' Lets G reach private as well as public instance members, so tests can read a form's controls
    ''' and flags.
    ''' </summary>
    Private Const BF = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' Tries a property first, then a field; a name that is neither makes GetField return Nothing
    ''' and GetValue throw. The result is Object, so callers use its members late-bound.
    ''' </summary>
    Private Shared Function G(o As Object, name As String) As Object
        Dim p = o.GetType().GetProperty(name, BF)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, BF).GetValue(o))
    End Function

    ''' <summary>
    ''' Takes name/value pairs, e.g. SetT(f, "txtName", "x", "txtCode", "y") sets two boxes; an odd
    ''' count makes nv(i + 1) run out of range.
    ''' </summary>
    Private Shared Sub SetT(f As Object, ParamArray nv() As String)
        For i = 0 To nv.Length - 1 Step 2
            G(f, nv(i)).Text = nv(i + 1)
        Next
    End Sub

    ''' <summary>
    ''' Joins the named boxes' Text with "|", so one assertion checks several boxes, e.g.
    ''' "0001|1|옛병실|2020-01-01".
    ''' </summary>
    Private Shared Function T(f As Object, ParamArray names() As String) As String
        Return String.Join("|", names.Select(Function(n) G(f, n).Text))
    End Function

    Private Shared Sub Click(f As Object, name As String)
        G(f, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Passes the protected OnKeyDown by name to Run, so the key reaches the control's handlers
    ''' without focus.
    ''' </summary>
    Private Shared Sub Key(c As Control, k As Keys)
        Run(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' Making row r active before raising the event lets handlers that read the active row and
    ''' handlers that read the event arguments see the same row.
    ''' </summary>
    Private Shared Sub Fire(s As FpSpread, ev As String, r As Integer)
        s.ActiveSheet.SetActiveCell(r, 0)
        Run(s, "Raise", ev, New CellClickEventArgs(r, 0, 0, 0, MouseButtons.Left, False, False))
    End Sub

    ''' <summary>
    ''' First throws when no row's first column holds v, so a bare Row call also asserts that the
    ''' value is listed.
    ''' </summary>
    Private Shared Function Row(s As FpSpread, v As String) As Integer
        Return Enumerable.Range(0, s.ActiveSheet.RowCount).First(Function(r) s.ActiveSheet.Cells(r, 0).Text = v)
    End Function

    Private Shared Sub Pick(d As Form, v As String)
        Dim g = d.Controls.OfType(Of DataGridView).First()
        ' & "" turns an empty cell into "", so the comparison never meets Nothing; the matched
        ' row's column 0 becomes the current cell that the dialog's Pick acts on.
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value & "" = v).Cells(0)
        Run(d, "Pick")
    End Sub

    Private Shared Sub Draw(f As Form, box As String)
        ' A move without a button at (5, 5) sets the start, then a left-button move draws to (40,
        ' 30), the dark point Signed later reads.
        For Each e In {New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0), New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0)}
            Run(f, box & "_MouseMove", G(f, box), e)
        Next
    End Sub

    Private Shared Function Post(f As Form, button As String) As String
        ' REPLACE keeps a single postcode row across reruns; the dialog handler is registered
        ' before the click that opens it.
        TableCreate(myCon, "", WSREC.DBDir, "post")
        Exec("REPLACE INTO post (pt_post, pt_seq, pt_myung, pt_apt) VALUES ('999001', '1', 'I9시 아이구동', '')")
        WhenShown("우편번호", Sub(d) Pick(d, "999001"))
        Click(f, button)
        Return T(f, "txtPost")
    End Function

    Private Shared Sub Prints(f As Form)
        ' CreateDirectory makes sure the folder exists before counting; only an increase is
        ' required, so earlier prints don't matter. The form is closed afterwards, so callers must
        ' not use it again.
        Dim n = IO.Directory.CreateDirectory(FpSpread.PrintFolder).GetFiles().Length
        Click(f, "cmdPrint")
        Assert.True(IO.Directory.GetFiles(FpSpread.PrintFolder).Length > n)
        f.Close()
    End Sub

    Private Shared Function Xls(f As Form, name As String) As String
        Dim p = SaveAs(name)
        Click(f, "cmdExcel")
        ' Every cell of every row is flattened into one "|"-joined string, so callers check it
        ' with Contains.
        Return String.Join("|", MiniExcelLibs.MiniExcel.Query(p).Cast(Of IDictionary(Of String, Object)).SelectMany(Function(r) r.Values))
    End Function

    ' The signature pad stand-in: a stroke drawn in its window, then OK.
    Private Shared Sub Pad(f As Form)
        ' Registered before btnSignPad is clicked: presses at (5, 5), drags to (60, 40), then
        ' confirms through the dialog's AcceptButton.
        WhenShown("서명", Sub(d)
            Dim pb = d.Controls.OfType(Of PictureBox).First()
            Run(pb, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Run(pb, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 40, 0))
            d.AcceptButton.PerformClick()
        End Sub)
        Click(f, "btnSignPad")
    End Sub

    ' A picture file of one colour.
    Private Shared Function Png(c As Drawing.Color) As String
        Dim p = IO.Path.GetTempFileName()
        ' A single colour fills all 60 by 40 pixels, so any pixel, such as Signed's (55, 3), reads
        ' back that colour.
        Using b As New Drawing.Bitmap(60, 40), g = Drawing.Graphics.FromImage(b)
            g.Clear(c)
            b.Save(p, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return p
    End Function

    ' Answers the next file dialog of that title with the file (its name box, then Open). The
    ' dialog first gets a second to list its folder: Mono deadlocks on Open while it still makes
    ' the pictures' thumbnails there.
    Private Shared Sub Choose(title As String, file As String)
        WhenShown(title, Sub(d)
            ' Pumps messages with DoEvents rather than sleeping, so the dialog keeps doing its own
            ' work during the wait.
            Dim listed = Now.AddSeconds(1)
            Do While Now < listed
                Application.DoEvents()
            Loop
            ' The first editable combo box (DropDown style) is taken as the name box.
            d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
            d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
        End Sub)
    End Sub

    ' The box's picture: its file colour at a corner and the drawn stroke dark.
    Private Shared Function Signed(pb As PictureBox, c As Drawing.Color) As Boolean
        Dim b As Drawing.Bitmap = pb.Image
        ' The cast needs pb.Image to be a Bitmap. (55, 3) lies away from the stroke Draw ends at
        ' (40, 30), so the corner must keep the file's colour while the stroke's end must have
        ' brightness under 0.3.
        Return b.GetPixel(55, 3).ToArgb() = c.ToArgb() AndAlso b.GetPixel(40, 30).GetBrightness() < 0.3
    End Function

    Private Shared Function Open(entry As String, name As String, ParamArray tables() As String) As Form
        ' An empty entry stops after creating the tables, so a fixture can seed rows and only then
        ' open the form with a second call; DoEvents lets the form finish work queued while
        ' opening.
        Start()
        For Each tb In tables
            TableCreate(myCon, "", WSREC.DBDir, tb)
        Next
        If entry = "" Then Return Nothing
        Dim f = OpenFromMenu(entry, name)
        Application.DoEvents()
        Return f
    End Function

    ' ---- 의사등록
    Private Shared Function Doctor(ParamArray rows() As String) As Form
        ' Creates the tables only, so room 99's rows are replaced before the form loads them.
        Open("", "", "doctor", "kholidays")
        Exec("DELETE FROM doctor WHERE doctor_code = '99'")
        For Each r In rows
            ' Each row string supplies doctor_ymd, doctor_jungji and doctor_name, e.g.
            ' "'20200101', '20201231', '옛의사'" is a period ended on 20201231.
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_myung, doctor_ymd, doctor_jungji, doctor_name) VALUES ('99', '1', '아이구실', " & r & ")")
        Next
        Return Open("Doctor", "frm의사등록")
    End Function

    ''' <summary>
    ''' A new 2020-01-01 period with a drawn signature and a white seal file; CONCAT_WS renders both
    ''' IS NOT NULL checks as 1 beside the name and kind.
    ''' </summary>
    <Fact>
    Public Sub DoctorSaveStoresTheRoomWithDrawnSignatureAndSealFromAFile()
        Dim f = Doctor(), seal = Png(Drawing.Color.White)
        G(f, "cmbSaup").EditValue = "1 사업자"
        G(f, "dtiYmd").EditValue = #2020-01-01#
        G(f, "cmbCode").EditValue = "99"
        SetT(f, "txtMyung", "아이구실", "txtName", "아이구")
        Draw(f, "pbSign")
        Choose("불러올", seal)
        Click(f, "cmdJikCall")
        Click(f, "cmdSave")
        Assert.Equal("아이구|의사|1|1", Value("SELECT CONCAT_WS('|', doctor_name, doctor_jong, doctor_sign IS NOT NULL, doctor_jik IS NOT NULL) FROM doctor WHERE doctor_code = '99' AND doctor_ymd = '20200101'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' The signature dialog gets a picture, the seal dialog is closed without one, so the seal must
    ''' stay empty and JikExist false.
    ''' </summary>
    <Fact>
    Public Sub DoctorSealDialogCancelledAfterASignatureFileLeavesTheSealEmpty()
        Dim f = Doctor()
        Choose("불러올", Png(Drawing.Color.Blue))
        Click(f, "cmdSignCall")
        WhenShown("불러올", Sub(d) d.Close())
        Click(f, "cmdJikCall")
        Assert.Null(CType(G(f, "_pbSeal"), PictureBox).Image)
        Assert.False(G(f, "JikExist"))
        f.Close()
    End Sub

    ''' <summary>
    ''' With blue loaded as signature and red as seal, Signed with blue passes only if the second
    ''' stroke is drawn onto the signature picture.
    ''' </summary>
    <Fact>
    Public Sub DoctorStrokesAfterLoadingASignatureAndASealLandOnTheSignature()
        Dim f = Doctor()
        Draw(f, "pbSign") ' the first stroke after the form's resize rebuilds the canvas
        Choose("불러올", Png(Drawing.Color.Blue))
        Click(f, "cmdSignCall")
        Choose("불러올", Png(Drawing.Color.Red))
        Click(f, "cmdJikCall")
        Draw(f, "pbSign")
        Assert.True(Signed(G(f, "pbSign"), Drawing.Color.Blue))
        f.Close()
    End Sub

    ''' <summary>
    ''' Choosing the room loads the open-ended 2021 period; history row 1 holds 20200101, and Enter
    ''' there loads the ended period's name.
    ''' </summary>
    <Fact>
    Public Sub DoctorRoomListsItsHistoryAndOpensARow()
        Dim f = Doctor("'20200101', '20201231', '옛의사'", "'20210101', '', '새의사'")
        Dim c As ComboBox = G(f, "cmbCode")
        c.SelectedIndex = c.Items.IndexOf("99 아이구실")
        Assert.Equal("새의사", T(f, "txtName"))
        Dim s As FpSpread = G(f, "SprDC")
        Assert.Equal("20200101", s.ActiveSheet.Cells(1, 1).Text)
        s.ActiveSheet.SetActiveCell(1, 0)
        Key(s, Keys.Enter)
        Assert.Equal("옛의사", T(f, "txtName"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorDeleteRemovesThePeriod()
        Dim f = Doctor("'20200101', '', '아이구'")
        G(f, "cmbCode").EditValue = "99 아이구실"
        Click(f, "cmdDelete")
        ' Value gives Nothing when the query finds no row.
        Assert.Null(Value("SELECT 1 FROM doctor WHERE doctor_code = '99'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorPostcodeButtonFillsTheAddress()
        Dim f = Doctor()
        Post(f, "cmdSearch")
        ' 999001 is expected split as 999 and 001 across the two postcode boxes, then the address;
        ' StartsWith allows more text after it.
        Assert.StartsWith("999|001|I9시 아이구동", T(f, "txtPost", "_txtPostSecond", "txtPostAddress"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorPrintAndExcelWriteTheRoom()
        Dim f = Doctor("'20200101', '', '아이구'")
        G(f, "cmbCode").EditValue = "99 아이구실"
        ' Export runs first because Prints closes the form.
        Assert.Contains("아이구", Xls(f, "i9doctor"))
        Prints(f)
    End Sub

    <Fact>
    Public Sub DoctorSignPadShowsThePadSignature()
        Dim f = Doctor()
        Pad(f)
        ' Width 400 is the pad's picture, unlike the 60 by 40 test files.
        Assert.Equal(400, CType(G(f, "pbSign"), PictureBox).Image.Width)
        Assert.True(G(f, "SignExist"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorClosureButtonOpensTheClosureCalendar()
        Dim f = Doctor()
        ' Gives the calendar a day of the current year; INSERT IGNORE keeps a rerun from failing
        ' on that day.
        Exec($"INSERT IGNORE INTO kholidays (khd_ymd, khd_name) VALUES ('{Now.Year}0101', '신정')")
        ' PerformClick raises Click only on a control that can be selected, which a hidden button
        ' can't.
        G(f, "_cmdJikCall2").Visible = True
        Click(f, "_cmdJikCall2")
        ' OpenForms gives Nothing for an unknown name, so this line also fails the test if the
        ' calendar never opened.
        Application.OpenForms("frmJinryoClose").Close()
        f.Close()
    End Sub

    ' ---- EMREmployee (shown modally: driven from its Shown timer)
    Private Shared Sub Employee(act As Action(Of Form), ParamArray rows() As String)
        Open("", "", "employee", "kt", "member")
        Exec("REPLACE INTO kt (kt_code, kt_myung) VALUES ('1899', 'I9부서')")
        Exec("REPLACE INTO member (user_id, user_name, user_bu) VALUES ('i9u', '아이구', '99')")
        Exec("DELETE FROM employee WHERE emp_bcode = '99'")
        For Each r In rows
            ' Each row string supplies emp_ymd and emp_eymd of the single code I9E1.
            Exec("INSERT INTO employee (emp_bcode, emp_code, emp_ymd, emp_eymd, emp_dc, emp_name) VALUES ('99', 'I9E1', " & r & ", '0', '새직원')")
        Next
        ' Registered before OpenFromMenu, which returns only after the dialog closes; tests keep
        ' findings in locals and assert them afterwards.
        WhenShown("frmEMREmployee", Sub(d)
            SetValue(G(d, "cmbBCode"), "99")
            Click(d, "cmdSeek")
            act(d)
        End Sub)
        OpenFromMenu("employeeInsert", "")
    End Sub

    <Fact>
    Public Sub EmployeeSaveListsTheStaffWithSignature()
        Dim listed = ""
        Employee(Sub(d)
            SetT(d, "txtCode", "I9E1", "txtName", "아이구직원", "txtMeonheo", "M9")
            Run(d, "userComboSet", "99")
            SetValue(G(d, "cmbUser"), "i9u")
            Draw(d, "imgSign")
            G(d, "dtpYmd").PerformButtonClick(G(d, "dtpYmd").Properties.Buttons(0))
            Click(d, "cmdSave")
            ' Read inside the handler, because the dialog is gone once OpenFromMenu returns.
            listed = CType(G(d, "sprList1"), FpSpread).ActiveSheet.Cells(0, 2).Text
        End Sub)
        Assert.Equal("아이구직원", listed)
        Assert.Equal("i9u|1", Value("SELECT CONCAT_WS('|', emp_userid, emp_sign IS NOT NULL) FROM employee WHERE emp_bcode = '99' AND emp_code = 'I9E1'"))
        ' Pressing the date button is expected to give today as start and 99991231 as end.
        Assert.Equal(Format(Today, "yyyyMMdd") & "99991231", Value("SELECT CONCAT(emp_ymd, emp_eymd) FROM employee WHERE emp_bcode = '99' AND emp_code = 'I9E1'"))
    End Sub

    <Fact>
    Public Sub EmployeeStrokesAfterLoadingASignatureLandOnIt()
        Dim landed = False
        Employee(Sub(d)
            Choose("사인 등록", Png(Drawing.Color.Blue))
            Click(d, "cmdSign")
            Draw(d, "imgSign")
            landed = Signed(G(d, "imgSign"), Drawing.Color.Blue)
        End Sub)
        Assert.True(landed)
    End Sub

    <Fact>
    Public Sub EmployeeDepartmentListsItsStaffAndSignPadSigns()
        Dim seen = ""
        Employee(Sub(d)
            Dim l As FpSpread = G(d, "sprList1")
            Pad(d)
            seen = l.ActiveSheet.RowCount & "|" & l.ActiveSheet.Cells(0, 0).Text & "|" & CType(G(d, "imgSign"), PictureBox).Image.Width
        End Sub, "'20200101', '99991231'")
        Assert.Equal("1|99 I9부서|400", seen)
    End Sub

    ''' <summary>
    ''' The 2020 version is renamed after listing, so 옛직원 can only come from the history: the search
    ''' finds the current 새직원, its list row opens the history, history row 1 the 2020 version.
    ''' </summary>
    <Fact>
    Public Sub EmployeeSearchOpensAVersionFromTheHistory()
        Dim seen = ""
        Employee(Sub(d)
            Exec("UPDATE employee SET emp_name = '옛직원' WHERE emp_bcode = '99' AND emp_ymd = '20200101'")
            SetT(d, "txtSeek", "새직원")
            Key(G(d, "txtSeek"), Keys.Enter)
            Dim l As FpSpread = G(d, "sprList1")
            Fire(l, "CellClick", l.ActiveSheet.ActiveRowIndex)
            Fire(G(d, "sprList2"), "CellClick", 1)
            seen = T(d, "txtName", "dtpYmd")
        End Sub, "'20200101', '20201231'", "'20210101', '99991231'")
        Assert.Equal("옛직원|2020-01-01", seen)
    End Sub

    <Fact>
    Public Sub EmployeeDeleteMarksTheVersionDeleted()
        Employee(Sub(d)
            SetT(d, "txtCode", "I9E1")
            Key(G(d, "txtCode"), Keys.Enter)
            ' Setting DialogResult closes the confirmation with Yes; the row stays with emp_dc set
            ' to 1.
            WhenShown("가", Sub(m) m.DialogResult = DialogResult.Yes)
            Click(d, "cmdDelete")
        End Sub, "'20200101', '99991231'")
        Assert.Equal("1", Value("SELECT emp_dc FROM employee WHERE emp_bcode = '99'"))
    End Sub

    <Fact>
    Public Sub EmployeePostcodeButtonFillsTheAddress()
        Dim juso = ""
        ' txtPost and txtJuso are joined without separator, so 999001 is followed directly by the
        ' address.
        Employee(Sub(d) juso = Post(d, "cmdPost") & T(d, "txtJuso"))
        Assert.StartsWith("999001I9시 아이구동", juso)
    End Sub

    ' ---- 병실등록
    Private Shared Function Ward(ParamArray rows() As String) As Form
        Open("", "", "bs", "bsbase", "ipwon", "yj")
        ' 992 and 993 are removed too, because the ward base test adds them.
        Exec("DELETE FROM bsbase WHERE bsb_station IN ('991', '992', '993')")
        Exec("INSERT INTO bsbase (bsb_index, bsb_station, bsb_stationname) VALUES ('0', '991', 'I9병동')")
        Exec("DELETE FROM bs WHERE bs_dong = '991'")
        For Each r In rows
            ' Each row string supplies start, end, bed, kind and note of room 0001.
            Exec("INSERT INTO bs (bs_dong, bs_sil, bs_symd, bs_eymd, bs_bed, bs_gubun, bs_chamgo) VALUES ('991', '0001', " & r & ")")
        Next
        Return Open("ByungLoad", "frm병실등록")
    End Function

    Private Shared Function WardRow(f As Form) As FpSpread
        Dim s As FpSpread = G(f, "sprList")
        ' Row throws if ward 991 is not listed.
        s.ActiveSheet.SetActiveCell(Row(s, "991"), 0)
        Return s
    End Function

    <Fact>
    Public Sub WardSaveEndsTheEarlierPeriod()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''")
        SetValue(G(f, "cmbWard"), "991")
        SetValue(G(f, "cmbGubun"), "2")
        SetT(f, "txtRoom", "1", "txtBed", "2")
        G(f, "dtiSymd").EditValue = #2021-01-01#
        Click(f, "cmdSave")
        ' Saving from 20210101 must end the open 2020 period on 20201231, the day before.
        Assert.Equal("20200101-20201231,20210101-99991231", Value("SELECT GROUP_CONCAT(bs_symd, '-', bs_eymd ORDER BY bs_symd) FROM bs WHERE bs_dong = '991'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub WardListOpensTheRoomHistoryAndAPeriod()
        Dim f = Ward("'20200101', '20201231', '1', '1', '옛병실'", "'20210101', '99991231', '2', '2', ''")
        Dim s = WardRow(f), h As FpSpread = G(f, "sprHistory")
        Fire(s, "CellDoubleClick", s.ActiveSheet.ActiveRowIndex)
        Assert.Equal(2, h.ActiveSheet.RowCount)
        Fire(h, "CellDoubleClick", 1)
        ' Row 1 of the history is the 2020 period; the room comes back padded to 0001.
        Assert.Equal("0001|1|옛병실|2020-01-01", T(f, "txtRoom", "txtBed", "txtBigo", "dtiSymd"))
        f.Close()
    End Sub

    <Fact>
    Public Sub WardListOfADateWithoutRoomsIsEmpty()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''"), s As FpSpread = G(f, "sprList")
        ' Checks the ward is listed for the current date before a 1990 date, earlier than the only
        ' period, must empty the list.
        Row(s, "991")
        G(f, "YmdDate").EditValue = #1990-01-01#
        Assert.Equal(0, s.ActiveSheet.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub WardHistoryKeepsAClosedWard()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''")
        ' Changed after the form loaded, so cmbYewe can only get 6 from the history double-click.
        Exec("UPDATE bs SET bs_yewe = '6' WHERE bs_dong = '991'")
        Dim s = WardRow(f), h As FpSpread = G(f, "sprHistory")
        Fire(s, "CellDoubleClick", s.ActiveSheet.ActiveRowIndex)
        Fire(h, "CellDoubleClick", 0)
        Assert.Equal("6", GetValue(G(f, "cmbYewe")))
        f.Close()
    End Sub

    <Fact>
    Public Sub WardDeleteRemovesThePeriod()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''")
        SetValue(G(f, "cmbWard"), "991")
        SetT(f, "txtRoom", "1")
        G(f, "dtiSymd").EditValue = #2020-01-01#
        Click(f, "cmdDelete")
        Assert.Null(Value("SELECT 1 FROM bs WHERE bs_dong = '991'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub WardPopupListsThePatientsOfTheRoom()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''"), seen = ""
        ' REPLACE keeps one patient row across reruns, in ward 991, room 0001.
        Exec("REPLACE INTO ipwon (ip_chart, ip_iymd, ip_suname, ip_dong, ip_sil, ip_bed) VALUES ('I9P1', '20200101', '아이구환자', '991', '0001', '1')")
        WardRow(f)
        WhenShown("입원환자", Sub(d) seen = d.Controls.OfType(Of DataGridView).First().Rows(0).Cells(2).Value)
        Click(f, "cmdItSearch")
        Assert.Equal("아이구환자", seen)
        f.Close()
    End Sub

    <Fact>
    Public Sub WardCodePickerFillsTheRoomFee()
        Dim f = Ward()
        Exec("REPLACE INTO yj (ys_code, jk_ycode, jk_kormyung, ys_hcode) VALUES ('I9R1', 'I9R1', '아이구병실료', '02')")
        ' One handler is registered before each of the two openings of the picker.
        WhenShown("약수가", Sub(d) Pick(d, "I9R1"))
        Dim b = G(f, "txtYsCode")
        b.PerformButtonClick(b.Properties.Buttons(0))
        WhenShown("약수가", Sub(d) Pick(d, "I9R1"))
        Run(G(f, "txtYsCode2"), "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("I9R1|아이구병실료|I9R1|아이구병실료", T(f, "txtYsCode", "lblYsMyung", "txtYsCode2", "lblYsMyung2"))
        f.Close()
    End Sub

    ''' <summary>Input as the grid's window gets it: (column, row) clicks that cell (column -1: the row header), Keys presses a key, a string types its characters.</summary>
    Private Shared Sub UserInput(g As DataGridView, ParamArray input() As Object)
        For Each x In input
            If TypeOf x Is ValueTuple(Of Integer, Integer) Then
                ' The tuple is sent to MouseOn as WM_LBUTTONDOWN and WM_LBUTTONUP.
                MouseOn(g, x.Item1, x.Item2, &H201, &H202)
            ElseIf TypeOf x Is Keys Then
                Press(g, x)
            Else
                For Each ch In CStr(x)
                    ' Looked up per character: the first WM_CHAR can start cell editing, after
                    ' which the editing control takes the rest.
                    Dim c As Control = If(g.EditingControl, g)
                    Run(c, "WndProc", Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero))
                Next
            End If
        Next
    End Sub

    <Fact>
    Public Sub WardBaseStoresTypedChangedAndDeletedWards()
        ' wards rereads the combo on each call, so it sees what the form reloads after each visit.
        Dim f = Ward(), wards = Function() CType(G(f, "cmbWard"), ComboBox).Items.Cast(Of Object).Select(Function(x) x.ToString()).ToList()
        WhenShown("frm병실기초등록", Sub(d)
            Dim grid As DataGridView = G(d, "grdBase")
            ' Up leaves the last typed row before saving.
            UserInput(grid, (1, grid.NewRowIndex), "992", Keys.Tab, "I9둘째", Keys.Tab, "0", Keys.Tab, "993", Keys.Tab, "I9셋째", Keys.Up)
            Click(d, "cmdSave")
        End Sub)
        Click(f, "cmdBsbase")
        Assert.Contains("992 I9둘째", wards())
        Assert.Contains("993 I9셋째", wards())
        WhenShown("frm병실기초등록", Sub(d)
            Dim grid As DataGridView = G(d, "grdBase"), at = Function(v As String) grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value & "" = v).Index
            ' Typing into 992's name cell replaces its text, so the exact item becomes "992 I9둘";
            ' column -1 selects 993's row header so Delete removes that row.
            UserInput(grid, (2, at("992")), "I9둘", Keys.Enter, (-1, at("993")), Keys.Delete)
            Click(d, "cmdSave")
        End Sub)
        Click(f, "cmdBsbase")
        Assert.Contains("992 I9둘", wards())
        Assert.DoesNotContain("993 I9셋째", wards())
        f.Close()
    End Sub

    ' ---- 의뢰기관등록, EMRRequest
    Private Shared Function Referral(ParamArray rows() As String) As Form
        Open("", "", "dp", "labsite")
        ' Both 00 rows are added only when missing; the deletes clear earlier I9 codes and
        ' registration numbers starting 999999.
        Exec("INSERT IGNORE INTO dp (dp_gubun, dp_code, dp_myung) VALUES ('01', '00', '위탁검사기관'), ('03', '00', '의뢰의사')")
        Exec("DELETE FROM dp WHERE dp_code LIKE 'I9%' OR dp_yoyangkiho LIKE '999999%'")
        Exec("DELETE FROM labsite WHERE ls_site = '99999901'")
        ' Only the number of strings matters: each inserts the same institution I9A, so
        ' Referral("") gives one.
        For Each r In rows
            Exec("INSERT INTO dp (dp_gubun, dp_code, dp_yoyangkiho, dp_myung, dp_chamgo) VALUES ('01', 'I9A', '99999901', '아이구검사', '07')")
        Next
        Dim f = Open("OpenReferralOrgRegistration", "frm의뢰기관등록")
        SetValue(G(f, "cmbGubun"), "01")
        Return f
    End Function

    <Fact>
    Public Sub ReferralSaveListsTheInstitution()
        Dim f = Referral()
        SetT(f, "txtCode", "0", "RegistrationNumberTextBox", "99999901", "txtMyung", "아이구검사", "txtChamgo", "7")
        Click(f, "cmdSave")
        ' Saving code 0 must leave the 00 row's name unchanged.
        Assert.Equal("위탁검사기관", Value("SELECT dp_myung FROM dp WHERE dp_gubun = '01' AND dp_code = '00'"))
        SetT(f, "txtCode", "I9A")
        Click(f, "cmdSave")
        ' Note 7 is expected stored as 07.
        Assert.Equal("아이구검사|07", Value("SELECT CONCAT_WS('|', dp_myung, dp_chamgo) FROM dp WHERE dp_gubun = '01' AND dp_code = 'I9A'"))
        Row(G(f, "DpSpread"), "I9A")
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferralListOpensTheInstitution()
        Dim f = Referral("")
        Fire(G(f, "DpSpread"), "CellDoubleClick", Row(G(f, "DpSpread"), "I9A"))
        Assert.Equal("99999901|아이구검사|07", T(f, "RegistrationNumberTextBox", "txtMyung", "txtChamgo"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferralCategoryListsItsRowsPrintsAndExports()
        Dim f = Referral("")
        Exec("INSERT INTO dp (dp_gubun, dp_code, dp_yoyangkiho, dp_myung) VALUES ('03', 'I9D', 'M9', '아이구의사')")
        ' Category 03 relabels column 1 and lists only 03 rows, so I9A of category 01 must be
        ' absent.
        SetValue(G(f, "cmbGubun"), "03")
        Dim s As FpSpread = G(f, "DpSpread")
        Assert.Equal("면허번호|M9|아이구의사", s.ActiveSheet.ColumnHeader.Columns(1).Label & "|" & s.ActiveSheet.Cells(Row(s, "I9D"), 1).Text & "|" & s.ActiveSheet.Cells(Row(s, "I9D"), 2).Text)
        Assert.DoesNotContain("I9A", Enumerable.Range(0, s.ActiveSheet.RowCount).Select(Function(r) s.ActiveSheet.Cells(r, 0).Text))
        Assert.Contains("아이구의사", Xls(f, "i9referral"))
        Prints(f)
    End Sub

    <Fact>
    Public Sub ReferralDeleteRemovesTheInstitution()
        Dim f = Referral("")
        SetT(f, "txtCode", "I9A")
        Click(f, "cmdDelete")
        Assert.Null(Value("SELECT 1 FROM dp WHERE dp_code = 'I9A'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferralQualityRowIsAddedAndListed()
        Dim f = Referral(), q As ComboBox = G(f, "cmbQuality1")
        SetT(f, "RegistrationNumberTextBox", "99999901", "txtMyung", "아이구검사")
        G(f, "dtiYmd").EditValue = #2024-01-01#
        ' OnDropDown fills the combo before SetValue picks 2; with the second check box on, grades
        ' read 2, 1, 0.
        Run(q, "OnDropDown", EventArgs.Empty)
        SetValue(q, "2")
        G(f, "chkQuality2").Checked = True
        Click(f, "cmdAdd")
        Assert.Equal("2|1|0", Value("SELECT CONCAT_WS('|', ls_grade1, ls_grade2, ls_grade3) FROM labsite WHERE ls_site = '99999901' AND ls_ymd = '20240101'"))
        Assert.Equal("2024-01-01", CType(G(f, "sprQuality"), FpSpread).ActiveSheet.Cells(0, 0).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EMRRequestSavesANewInstitutionOfKind07()
        ' Opened and closed only to seed the tables.
        Referral().Close()
        WhenShown("frmEMRRequest", Sub(d)
            SetT(d, "txtYKiho", "99999907", "txtMyung", "아이구의뢰")
            Click(d, "cmdOk")
        End Sub)
        OpenFromMenu("ShowEMRRequest", "")
        Assert.Equal("아이구의뢰", Value("SELECT dp_myung FROM dp WHERE dp_gubun = '07' AND dp_yoyangkiho = '99999907'"))
    End Sub

    <Fact>
    Public Sub EmployeeClearedAfterASaveAsksForTheIdOfTheNext()
        Dim asked = False
        Employee(Sub(d)
            SetT(d, "txtCode", "I9E1", "txtName", "아이구직원", "txtMeonheo", "M9")
            Run(d, "userComboSet", "99")
            SetValue(G(d, "cmbUser"), "i9u")
            Click(d, "cmdSave")
            SetT(d, "txtCode", "I9E2", "txtName", "둘째직원", "txtMeonheo", "M9")
            ' The question raised on the second save is answered Yes; I9E2 must then carry an
            ' empty user id.
            WhenShown("가 나 다", Sub(m)
                                  asked = True
                                  m.DialogResult = DialogResult.Yes
                              End Sub)
            Click(d, "cmdSave")
        End Sub)
        Assert.True(asked)
        Assert.Equal("", Value("SELECT emp_userid FROM employee WHERE emp_bcode = '99' AND emp_code = 'I9E2'"))
    End Sub
End Class
