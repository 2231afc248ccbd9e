Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>Doctors, staff, wards and referral institutions (issue 9): codes I9*, wards 9xx.</summary>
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

    ''' <summary>Runs act on the visible form whose Name or Text starts with name once it shows, then closes it.</summary>
    Private Shared Sub WhenShown(name As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso (x.Name = name OrElse x.Text.StartsWith(name)))
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               Try
                                   act(d)
                               Finally
                                   d.Close()
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Raises a key on a control as the user's key press would.</summary>
    Private Shared Sub Key(c As Control, k As Keys)
        c.GetType().GetMethod("OnKeyDown", BF).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Private Shared Function Doctor(ParamArray rows() As String) As Form
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "doctor")
        Exec("DELETE FROM doctor WHERE doctor_code = '99'")
        For Each r In rows
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_myung, doctor_ymd, doctor_jungji, doctor_name) VALUES ('99', '1', '아이구실', " & r & ")")
        Next
        Dim f = OpenFromMenu("Doctor", "frm의사등록")
        Application.DoEvents()
        Return f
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
    Public Sub Explore()
        Start()
        For Each p In {({"Doctor", "frm의사등록"}), ({"ByungLoad", "frm병실등록"}), ({"OpenReferralOrgRegistration", "frm의뢰기관등록"})}
            Dim f = OpenFromMenu(p(0), p(1))
            Console.WriteLine(p(1) & " " & (f IsNot Nothing) & " " & String.Join("|", Said))
            f?.Close()
        Next
        Dim seen = ""
        WhenShown("frmEMREmployee", Sub(d) seen = d.Text)
        OpenFromMenu("employeeInsert", "x")
        Console.WriteLine("emp " & seen & " " & String.Join("|", Said))
        WhenShown("frmEMRRequest", Sub(d) seen = d.Text)
        OpenFromMenu("ShowEMRRequest", "x")
        Console.WriteLine("emr " & seen & " " & String.Join("|", Said))
    End Sub
End Class
