Imports System.Reflection
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>Doctors, staff, wards and referral institutions (issue 9): doctor room 99, department 99, ward 991, codes I9*.</summary>
<Collection("db")>
Public Class StaffTests
    Private Const BF = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Private Shared Function G(o As Object, name As String) As Object
        Dim p = o.GetType().GetProperty(name, BF)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, BF).GetValue(o))
    End Function

    Private Shared Function Run(o As Object, name As String, ParamArray a() As Object) As Object
        Return o.GetType().GetMethod(name, BF).Invoke(o, a)
    End Function

    ''' <summary>Runs act on the visible form named name (or titled name...) once it shows, then closes it.</summary>
    Private Shared Sub WhenShown(name As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso (x.Name = name OrElse x.Text.StartsWith(name)))
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               Try
                                   act(d)
                               Catch ex As Exception
                                   Console.WriteLine(ex)
                               Finally
                                   If d.DialogResult = DialogResult.None Then d.Close()
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next real message box with Yes.</summary>
    Private Shared Sub AnswerYes()
        WhenShown("가", Sub(d) d.DialogResult = DialogResult.Yes)
    End Sub

    ''' <summary>Raises a key on a control as the user's key press would.</summary>
    Private Shared Sub Key(c As Control, k As Keys)
        c.GetType().GetMethod("OnKeyDown", BF).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Private Shared Sub Fire(s As FpSpread, ev As String, r As Integer)
        s.ActiveSheet.SetActiveCell(r, 0)
        s.GetType().GetMethod("Raise", BF).Invoke(s, {ev, New CellClickEventArgs(r, 0, 0, 0, MouseButtons.Left, False, False)})
    End Sub

    ''' <summary>Picks the row whose first cell is v in an open code picker.</summary>
    Private Shared Sub Pick(d As Form, v As String)
        Dim g = d.Controls.OfType(Of DataGridView).First()
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value & "" = v).Cells(0)
        Run(d, "Pick")
    End Sub

    Private Shared Sub Post()
        TableCreate(myCon, "", WSREC.DBDir, "post")
        Exec("REPLACE INTO post (pt_post, pt_seq, pt_myung, pt_apt) VALUES ('999001', '1', 'I9시 아이구동', '')")
    End Sub

    Private Shared Function Open(entry As String, name As String) As Form
        Dim f = OpenFromMenu(entry, name)
        Application.DoEvents()
        Return f
    End Function

    ' ---- 의사등록
    Private Shared Function Doctor(ParamArray rows() As String) As Form
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "doctor")
        Exec("DELETE FROM doctor WHERE doctor_code = '99'")
        For Each r In rows
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_myung, doctor_ymd, doctor_jungji, doctor_name) VALUES ('99', '1', '아이구실', " & r & ")")
        Next
        Return Open("Doctor", "frm의사등록")
    End Function

    <Fact>
    Public Sub DoctorSaveStoresTheRoomWithADrawnSignature()
        Dim f = Doctor()
        G(f, "cmbSaup").EditValue = "1 사업자"
        G(f, "cmbCode").Text = "99"
        G(f, "dtiYmd").EditValue = #2020-01-01#
        G(f, "txtMyung").Text = "아이구실"
        G(f, "txtName").Text = "아이구"
        Dim pb As PictureBox = G(f, "pbSign")
        Run(f, "pbSign_MouseMove", pb, New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Run(f, "pbSign_MouseMove", pb, New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0))
        G(f, "cmdSave").PerformClick()
        Assert.Equal("아이구|의사|1", Value("SELECT CONCAT(doctor_name, '|', doctor_jong, '|', doctor_sign IS NOT NULL) FROM doctor WHERE doctor_code = '99' AND doctor_ymd = '20200101'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorRoomListsItsHistoryAndOpensARow()
        Dim f = Doctor("'20200101', '20201231', '옛의사'", "'20210101', '', '새의사'")
        Dim c As ComboBox = G(f, "cmbCode")
        c.SelectedIndex = c.Items.IndexOf("99 아이구실")
        Assert.Equal("새의사", G(f, "txtName").Text)
        Dim s As FpSpread = G(f, "SprDC")
        Assert.Equal("20200101", s.ActiveSheet.Cells(1, 1).Text)
        s.ActiveSheet.SetActiveCell(1, 0)
        Key(s, Keys.Enter)
        Assert.Equal("옛의사", G(f, "txtName").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorDeleteRemovesThePeriod()
        Dim f = Doctor("'20200101', '', '아이구'")
        G(f, "cmbCode").Text = "99"
        G(f, "dtiYmd").EditValue = #2020-01-01#
        G(f, "cmdDelete").PerformClick()
        Assert.Null(Value("SELECT 1 FROM doctor WHERE doctor_code = '99'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorPostcodeButtonFillsTheAddress()
        Dim f = Doctor()
        Post()
        WhenShown("우편번호", Sub(d) Pick(d, "999001"))
        G(f, "cmdSearch").PerformClick()
        Assert.Equal("999|001", G(f, "txtPost").Text & "|" & G(f, "_txtPostSecond").Text)
        Assert.StartsWith("I9시 아이구동", G(f, "txtPostAddress").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorPrintWritesThePages()
        Dim f = Doctor("'20200101', '', '아이구'")
        Dim n = IO.Directory.CreateDirectory(FpSpread.PrintFolder).GetFiles().Length
        G(f, "cmdPrint").PerformClick()
        Assert.True(IO.Directory.GetFiles(FpSpread.PrintFolder).Length > n)
        f.Close()
    End Sub

    <Fact>
    Public Sub DoctorClosureButtonOpensTheClosureCalendar()
        Dim f = Doctor()
        TableCreate(myCon, "", WSREC.DBDir, "kholidays")
        Exec($"INSERT IGNORE INTO kholidays (khd_ymd, khd_name) VALUES ('{Now.Year}0101', '신정')")
        Dim b As Control = G(f, "_cmdJikCall2")
        b.Visible = True
        CType(b, Button).PerformClick()
        Dim j = Application.OpenForms("frmJinryoClose")
        Assert.NotNull(j)
        j.Close()
        f.Close()
    End Sub

    ' ---- EMREmployee
    Private Shared Sub Employees(ParamArray rows() As String)
        Start()
        For Each t In {"employee", "kt", "member"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        Exec("REPLACE INTO kt (kt_code, kt_myung) VALUES ('1899', 'I9부서')")
        Exec("REPLACE INTO member (user_id, user_name, user_bu) VALUES ('i9u', '아이구', '99')")
        Exec("DELETE FROM employee WHERE emp_bcode = '99'")
        For Each r In rows
            Exec("INSERT INTO employee (emp_bcode, emp_code, emp_ymd, emp_eymd, emp_dc, emp_name) VALUES ('99', 'I9E1', " & r & ", '0', '새직원')")
        Next
    End Sub

    Private Shared Sub Employee(act As Action(Of Form))
        Console.WriteLine("OPEN " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name & ":" & x.Text & ":" & x.Visible)))
        WhenShown("frmEMREmployee", Sub(d)
                                        Console.WriteLine("ACT " & d.Text)
                                        SetValue(G(d, "cmbBCode"), "99")
                                        G(d, "cmdSeek").PerformClick()
                                        act(d)
                                    End Sub)
        OpenFromMenu("employeeInsert", "")
        Console.WriteLine("DONE " & String.Join("|", Said))
    End Sub

    <Fact>
    Public Sub EmployeeSaveListsTheStaffWithSignature()
        Employees()
        Dim listed = ""
        Employee(Sub(d)
                     G(d, "txtCode").Text = "I9E1"
                     G(d, "txtName").Text = "아이구직원"
                     G(d, "txtMeonheo").Text = "M9"
                     Run(d, "userComboSet", "99")
                     SetValue(G(d, "cmbUser"), "i9u")
                     Dim pb As PictureBox = G(d, "imgSign")
                     Run(d, "imgSign_MouseMove", pb, New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                     Run(d, "imgSign_MouseMove", pb, New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0))
                     G(d, "cmdSave").PerformClick()
                     listed = CType(G(d, "sprList1"), FpSpread).ActiveSheet.Cells(0, 2).Text
                 End Sub)
        Assert.Equal("아이구직원", listed)
        Assert.Equal("i9u|1", Value("SELECT CONCAT(emp_userid, '|', emp_sign IS NOT NULL) FROM employee WHERE emp_bcode = '99' AND emp_code = 'I9E1'"))
    End Sub

    <Fact>
    Public Sub EmployeeSearchOpensAVersionFromTheHistory()
        Employees("'20200101', '20201231'", "'20210101', '99991231'")
        Exec("UPDATE employee SET emp_name = '옛직원' WHERE emp_bcode = '99' AND emp_ymd = '20200101'")
        Dim name = ""
        Employee(Sub(d)
                     G(d, "txtSeek").Text = "새직원"
                     Key(G(d, "txtSeek"), Keys.Enter)
                     Dim l As FpSpread = G(d, "sprList1")
                     Fire(l, "CellClick", l.ActiveSheet.ActiveRowIndex)
                     Console.WriteLine("S " & l.ActiveSheet.RowCount & " " & l.ActiveSheet.ActiveRowIndex & " " & CType(G(d, "sprList2"), FpSpread).ActiveSheet.RowCount)
                     Fire(G(d, "sprList2"), "CellClick", 1)
                     name = G(d, "txtName").Text
                 End Sub)
        Assert.Equal("옛직원", name)
    End Sub

    <Fact>
    Public Sub EmployeeDeleteMarksTheVersionDeleted()
        Employees("'20200101', '99991231'")
        Employee(Sub(d)
                     G(d, "txtCode").Text = "I9E1"
                     Key(G(d, "txtCode"), Keys.Enter)
                     Console.WriteLine("D " & G(d, "txtName").Text & " " & G(d, "dtpYmd").Text)
                     AnswerYes()
                     G(d, "cmdDelete").PerformClick()
                 End Sub)
        Assert.Equal("1", Value("SELECT emp_dc FROM employee WHERE emp_bcode = '99'"))
    End Sub

    <Fact>
    Public Sub EmployeePostcodeButtonFillsTheAddress()
        Employees()
        Post()
        Dim juso = ""
        Employee(Sub(d)
                     WhenShown("우편번호", Sub(p) Pick(p, "999001"))
                     Console.WriteLine("POST " & CType(G(d, "cmdPost"), Control).CanSelect & CType(G(d, "cmdPost"), Control).Visible & CType(G(d, "cmdPost"), Control).Enabled)
                     G(d, "cmdPost").PerformClick()
                     juso = G(d, "txtPost").Text & " " & G(d, "txtJuso").Text
                 End Sub)
        Assert.StartsWith("999001 I9시 아이구동", juso)
    End Sub

    ' ---- 병실등록
    Private Shared Function Ward(ParamArray rows() As String) As Form
        Start()
        For Each t In {"bs", "bsbase", "ipwon"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        Exec("DELETE FROM bsbase WHERE bsb_station IN ('991', '992')")
        Exec("INSERT INTO bsbase (bsb_index, bsb_station, bsb_stationname) VALUES ('0', '991', 'I9병동')")
        Exec("DELETE FROM bs WHERE bs_dong = '991'")
        For Each r In rows
            Exec("INSERT INTO bs (bs_dong, bs_sil, bs_symd, bs_eymd, bs_bed, bs_gubun, bs_chamgo) VALUES ('991', '0001', " & r & ")")
        Next
        Return Open("ByungLoad", "frm병실등록")
    End Function

    Private Shared Function WardRow(f As Form) As FpSpread
        Dim s As FpSpread = G(f, "sprList")
        s.ActiveSheet.SetActiveCell(Enumerable.Range(0, s.ActiveSheet.RowCount).First(Function(r) s.ActiveSheet.Cells(r, 0).Text = "991"), 0)
        Return s
    End Function

    <Fact>
    Public Sub WardSaveEndsTheEarlierPeriod()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''")
        SetValue(G(f, "cmbWard"), "991")
        G(f, "txtRoom").Text = "1"
        G(f, "txtBed").Text = "2"
        G(f, "dtiSymd").EditValue = #2021-01-01#
        SetValue(G(f, "cmbGubun"), "2")
        G(f, "cmdSave").PerformClick()
        Assert.Equal("20200101-20201231,20210101-99991231", Value("SELECT GROUP_CONCAT(bs_symd, '-', bs_eymd ORDER BY bs_symd) FROM bs WHERE bs_dong = '991'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub WardListOpensTheRoomHistoryAndAPeriod()
        Dim f = Ward("'20200101', '20201231', '1', '1', '옛병실'", "'20210101', '99991231', '2', '2', ''")
        Dim s = WardRow(f)
        Fire(s, "CellDoubleClick", s.ActiveSheet.ActiveRowIndex)
        Dim h As FpSpread = G(f, "sprHistory")
        Assert.Equal(2, h.ActiveSheet.RowCount)
        Fire(h, "CellDoubleClick", 1)
        Assert.Equal("0001|1|옛병실|2020-01-01", G(f, "txtRoom").Text & "|" & G(f, "txtBed").Text & "|" & G(f, "txtBigo").Text & "|" & G(f, "dtiSymd").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub WardDeleteRemovesThePeriod()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''")
        SetValue(G(f, "cmbWard"), "991")
        G(f, "txtRoom").Text = "1"
        G(f, "dtiSymd").EditValue = #2020-01-01#
        G(f, "cmdDelete").PerformClick()
        Assert.Null(Value("SELECT 1 FROM bs WHERE bs_dong = '991'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub WardPopupListsThePatientsOfTheRoom()
        Dim f = Ward("'20200101', '99991231', '2', '2', ''")
        Exec("REPLACE INTO ipwon (ip_chart, ip_iymd, ip_suname, ip_dong, ip_sil, ip_bed) VALUES ('I9P1', '20200101', '아이구환자', '991', '0001', '1')")
        WardRow(f)
        Dim seen = ""
        WhenShown("입원환자", Sub(d) seen = d.Controls.OfType(Of DataGridView).First().Rows(0).Cells(2).Value)
        CType(G(f, "cmdItSearch"), DevExpress.XtraBars.BarItem).PerformClick()
        Assert.Equal("아이구환자", seen)
        f.Close()
    End Sub

    <Fact>
    Public Sub WardCodePickerFillsTheRoomFee()
        Dim f = Ward()
        TableCreate(myCon, "", WSREC.DBDir, "yj")
        Exec("REPLACE INTO yj (ys_code, jk_ycode, jk_kormyung, ys_hcode) VALUES ('I9R1', 'I9R1', '아이구병실료', '02')")
        WhenShown("약수가", Sub(d) Pick(d, "I9R1"))
        Dim b = G(f, "txtYsCode")
        b.PerformButtonClick(b.Properties.Buttons(0))
        Assert.Equal("I9R1 아이구병실료", G(f, "txtYsCode").Text & " " & G(f, "lblYsMyung").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub WardBaseButtonAddsAWard()
        Dim f = Ward()
        WhenShown("frm병실기초등록", Sub(d)
                                    CType(G(d, "_t"), DataTable).Rows.Add("0", "992", "I9둘째")
                                    G(d, "cmdSave").PerformClick()
                                End Sub)
        G(f, "cmdBsbase").PerformClick()
        Assert.Contains("992 I9둘째", CType(G(f, "cmbWard"), ComboBox).Items.Cast(Of Object).Select(Function(x) x.ToString()))
        f.Close()
    End Sub

    ' ---- 의뢰기관등록, EMRRequest
    Private Shared Function Referral(ParamArray rows() As String) As Form
        Start()
        For Each t In {"dp", "labsite"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        Exec("INSERT IGNORE INTO dp (dp_gubun, dp_code, dp_myung) VALUES ('01', '00', '위탁검사기관')")
        Exec("DELETE FROM dp WHERE dp_code LIKE 'I9%' OR dp_yoyangkiho LIKE '999999%'")
        Exec("DELETE FROM labsite WHERE ls_site = '99999901'")
        For Each r In rows
            Exec("INSERT INTO dp (dp_gubun, dp_code, dp_yoyangkiho, dp_myung, dp_chamgo) VALUES ('01', " & r & ")")
        Next
        Dim f = Open("OpenReferralOrgRegistration", "frm의뢰기관등록")
        SetValue(G(f, "cmbGubun"), "01")
        Return f
    End Function

    <Fact>
    Public Sub ReferralSaveListsTheInstitution()
        Dim f = Referral()
        G(f, "txtCode").Text = "I9A"
        G(f, "RegistrationNumberTextBox").Text = "99999901"
        G(f, "txtMyung").Text = "아이구검사"
        G(f, "txtChamgo").Text = "7"
        G(f, "cmdSave").PerformClick()
        Assert.Equal("아이구검사|07", Value("SELECT CONCAT(dp_myung, '|', dp_chamgo) FROM dp WHERE dp_gubun = '01' AND dp_code = 'I9A'"))
        Dim s As FpSpread = G(f, "DpSpread")
        Assert.Contains("I9A", Enumerable.Range(0, s.ActiveSheet.RowCount).Select(Function(r) s.ActiveSheet.Cells(r, 0).Text))
        f.Close()
    End Sub

    Private Shared Function ReferralRow(f As Form) As Integer
        Dim s As FpSpread = G(f, "DpSpread")
        Return Enumerable.Range(0, s.ActiveSheet.RowCount).First(Function(r) s.ActiveSheet.Cells(r, 0).Text = "I9A")
    End Function

    <Fact>
    Public Sub ReferralListOpensTheInstitution()
        Dim f = Referral("'I9A', '99999901', '아이구검사', '07'")
        Fire(G(f, "DpSpread"), "CellDoubleClick", ReferralRow(f))
        Assert.Equal("99999901|아이구검사|07", G(f, "RegistrationNumberTextBox").Text & "|" & G(f, "txtMyung").Text & "|" & G(f, "txtChamgo").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferralDeleteRemovesTheInstitution()
        Dim f = Referral("'I9A', '99999901', '아이구검사', '07'")
        G(f, "txtCode").Text = "I9A"
        G(f, "cmdDelete").PerformClick()
        Assert.Null(Value("SELECT 1 FROM dp WHERE dp_code = 'I9A'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferralQualityRowIsAddedAndListed()
        Dim f = Referral()
        G(f, "RegistrationNumberTextBox").Text = "99999901"
        G(f, "txtMyung").Text = "아이구검사"
        G(f, "dtiYmd").EditValue = #2024-01-01#
        Dim q As ComboBox = G(f, "cmbQuality1")
        q.GetType().GetMethod("OnDropDown", BF).Invoke(q, {EventArgs.Empty})
        SetValue(q, "2")
        G(f, "chkQuality2").Checked = True
        G(f, "cmdAdd").PerformClick()
        Assert.Equal("2|1|0", Value("SELECT CONCAT(ls_grade1, '|', ls_grade2, '|', ls_grade3) FROM labsite WHERE ls_site = '99999901' AND ls_ymd = '20240101'"))
        Assert.Equal("2024-01-01", CType(G(f, "sprQuality"), FpSpread).ActiveSheet.Cells(0, 0).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferralPrintWritesThePages()
        Dim f = Referral("'I9A', '99999901', '아이구검사', '07'")
        Dim n = IO.Directory.CreateDirectory(FpSpread.PrintFolder).GetFiles().Length
        G(f, "cmdPrint").PerformClick()
        Assert.True(IO.Directory.GetFiles(FpSpread.PrintFolder).Length > n)
        f.Close()
    End Sub

    <Fact>
    Public Sub EMRRequestSavesANewInstitutionOfKind07()
        Referral().Close()
        WhenShown("frmEMRRequest", Sub(d)
                                       G(d, "txtYKiho").Text = "99999907"
                                       G(d, "txtMyung").Text = "아이구의뢰"
                                       G(d, "cmdOk").PerformClick()
                                   End Sub)
        OpenFromMenu("ShowEMRRequest", "")
        Assert.Equal("아이구의뢰", Value("SELECT dp_myung FROM dp WHERE dp_gubun = '07' AND dp_yoyangkiho = '99999907'"))
    End Sub
End Class
