Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>Order bundle screens (issue 3): codes I3*, department 93.</summary>
<Collection("db")>
Public Class BundleTests
    Private Shared Sub Run(f As Object, name As String, ParamArray a() As Object)
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, a)
    End Sub

    Private Shared Function C(f As Object, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Function Cell(s As FpSpread, r As Integer, c As Integer) As String
        Return s.ActiveSheet.Cells(r, c).Text
    End Function

    ''' <summary>Runs act on the dialog of type name once it shows, then closes it.</summary>
    Private Shared Sub WhenShown(name As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = name AndAlso x.Visible)
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               act(d)
                               d.Close()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Drug I3D1 (score 1000, converted), diagnosis I3S1, bundle I3B1 (rooms 00 and 01) of department 93 with both.</summary>
    Private Shared Sub Seed(Optional h As String = "")
        Start()
        For Each t In {"mc", "mce", "mcc", "yj", "jk", "ys", "sk", "kt", "groupbase", "doctor", "jumdanga"}
            TableCreate(myCon, "", WSREC.DBDir, If(t.Length > 4, "", h) & t)
        Next
        Exec($"DELETE FROM {h}mc WHERE mc_code LIKE 'I3%'")
        Exec($"DELETE FROM {h}mce WHERE mce_code LIKE 'I3%'")
        Exec($"DELETE FROM groupbase WHERE gb_group LIKE 'I3%'")
        Exec($"REPLACE INTO {h}kt (kt_code, kt_myung) VALUES ('1993', 'I3과')")
        Exec($"REPLACE INTO {h}yj (ys_code, jk_ycode, jk_kormyung, jk_ymd, jk_bogu, jk_bodanga, ys_yakgu) VALUES ('I3D1', 'I3Y1', '아이삼정', '20000101', '0', '1000', '1')")
        Exec($"REPLACE INTO {h}jk (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bodanga, jk_bogu) VALUES ('I3D1', '20000101', 'I3Y1', '아이삼정', '1000', '0')")
        Exec($"REPLACE INTO {h}ys (ys_code, ys_yakgu, ys_ilto, ys_day) VALUES ('I3D1', '1', '1', '1')")
        Exec($"REPLACE INTO {h}sk (sk_code, sk_ymd, sk_kormyung) VALUES ('I3S1', '20000101', '아이삼병')")
        Exec("INSERT IGNORE INTO jumdanga (jd_saup, jd_hanbang, jd_kind, jd_ymd, jd_danga) VALUES ('00', '0', '04', '20000101', 80), ('00', '1', '04', '20000101', 90)")
        Exec($"INSERT INTO {h}mc (mc_code, mc_jinchal, mc_myung, mc_hmcode, mc_grpcheck) VALUES ('I3B1', '00', '아이삼묶음', '93', '0'), ('I3B1', '01', '아이삼묶음', '93', '0')")
        Exec($"INSERT INTO {h}mce (mce_code, mce_index, mce_dup, mce_yscode, mce_ilto, mce_chongto) VALUES ('I3B1', 'A', 1, 'I3D1', '2', '3'), ('I3B1', 'B', 1, 'I3S1', '', '')")
    End Sub

    <Fact>
    Public Sub BundleIsBuiltFromTheCandidateListAndSaved()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        C(f, "DepartmentCombo").Text = "93 I3과"
        C(f, "txtCode").Text = "I3B2"
        Run(f, "txtCode_KeyDown", C(f, "txtCode"), New KeyEventArgs(Keys.Enter))
        C(f, "txtMyung").Text = "새묶음"
        C(f, "stab1").SelectedPageIndex = 1
        C(f, "txtYmyung").Text = "아이삼"
        Run(f, "txtYmyung_KeyDown", C(f, "txtYmyung"), New KeyEventArgs(Keys.Enter))
        Assert.Equal("I3D1", Cell(C(f, "CandidateSheet"), 0, 0))
        Run(f, "sprYr_CellDoubleClick", C(f, "CandidateSheet"), New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        C(f, "BundleItemSheet").ActiveSheet.Cells(0, 5).Value = "2"
        C(f, "cmdSave").PerformClick()
        Assert.Equal("새묶음", Value("SELECT mc_myung FROM mc WHERE mc_code = 'I3B2'"))
        Assert.Equal("93", Value("SELECT mc_hmcode FROM mc WHERE mc_code = 'I3B2'"))
        Assert.Equal("", String.Join("|", Said) & "#" & Cell(C(f, "BundleItemSheet"), 0, 0) & "#" & Cell(C(f, "BundleItemSheet"), 0, 1) & "#" & Cell(C(f, "BundleItemSheet"), 0, 5))
        Assert.Equal("I3D1", Value("SELECT mce_yscode FROM mce WHERE mce_code = 'I3B2' AND mce_index = 'A'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub BundleIsFoundByItsDrugOpenedAndDeleted()
        Seed()
        Dim f As Form = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        C(f, "cmbMmyung").Text = "03 약수가명칭"
        C(f, "txtMmyung").Text = "아이삼정"
        Run(f, "txtMmyung_KeyDown", C(f, "txtMmyung"), New KeyEventArgs(Keys.Enter))
        Assert.Equal("I3B1", Cell(C(f, "BundleSpread"), 0, 0))
        C(f, "BundleSpread").ActiveSheet.SetActiveCell(0, 0)
        Run(f, "sprMu_CellDoubleClick", C(f, "BundleSpread"), New CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("아이삼묶음", C(f, "txtMyung").Text)
        Assert.Equal("I3D1", Cell(C(f, "BundleItemSheet"), 0, 0))
        Assert.Equal(2, C(C(f, "mcJinList"), "spr").ActiveSheet.RowCount)
        C(f, "cmdDelete").PerformClick()
        Assert.Equal("0", Value("SELECT COUNT(*) FROM mc WHERE mc_code = 'I3B1'"))
        Assert.Equal("0", Value("SELECT COUNT(*) FROM mce WHERE mce_code = 'I3B1'"))
        Assert.Equal("", C(f, "txtCode").Text)
        f.Close()
    End Sub
End Class
