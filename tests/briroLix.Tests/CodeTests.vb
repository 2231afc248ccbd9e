Imports System.Reflection
Imports FarPoint.Win.Spread

<Collection("db")>
Public Class CodeTests
    Private Const BF = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly

    ''' <summary>A field or property of a screen, Friend or Private.</summary>
    Private Shared Function G(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do
            Dim p = t.GetProperty(name, BF)
            If p IsNot Nothing Then Return p.GetValue(o)
            Dim f = t.GetField(name, BF)
            If f IsNot Nothing Then Return f.GetValue(o)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Runs a screen's handler or method, Friend or Private.</summary>
    Private Shared Function Run(o As Object, name As String, ParamArray a() As Object) As Object
        Dim t = o.GetType()
        Do
            Dim m = t.GetMethods(BF).FirstOrDefault(Function(x) x.Name = name AndAlso x.GetParameters.Length = a.Length)
            If m IsNot Nothing Then Return m.Invoke(o, a)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Once a dialog whose name starts with name shows, runs act on it and closes it.</summary>
    Private Shared Sub OnDialog(name As String, act As Action(Of Object))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Name.StartsWith(name) AndAlso x.Visible)
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               Try : act(d) : Finally : d.Close() : End Try
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub Click(f As Object, button As String)
        CType(G(f, button), Button).PerformClick()
    End Sub

    Private Shared Function Jung() As Form
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "cc")
        Exec("DELETE FROM cc WHERE cc_code LIKE 'I10%'")
        Exec("INSERT INTO cc (cc_gubun, cc_code, cc_myung, cc_jinchal, cc_bunryu) VALUES ('01','I10A','i10 두통','00','I1'), ('01','I10B','i10 복통','00','')")
        Dim f = OpenFromMenu("Jung", "frm증상등록")
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Rows(s As FpSpread, col As Integer) As List(Of String)
        Return Enumerable.Range(0, s.ActiveSheet.RowCount).Select(Function(r) CStr(s.ActiveSheet.Cells(r, col).Value & "")).ToList
    End Function

    <Fact>
    Public Sub JungSavesAPhraseAndListsItUnderTheFilter()
        Dim f = Jung()
        G(f, "txtCode").Text = "I10C" : G(f, "txtName").Text = "C" : G(f, "txtMyung").Text = "i10 요통"
        Click(f, "cmdSave")
        Assert.Equal("i10 요통", Value("SELECT cc_myung FROM cc WHERE cc_gubun='01' AND cc_code='I10C' AND cc_jinchal='00'"))
        Dim s As FpSpread = G(f, "GeneralSpread")
        Assert.Contains("I10C", Rows(s, 1))
        G(f, "txtJo").Text = "i10 복"
        Run(f, "txtJo_KeyDown", G(f, "txtJo"), New KeyEventArgs(Keys.Enter))
        Assert.Equal({"I10B"}, Rows(s, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungOpensAPhraseAndDeletesIt()
        Dim f = Jung()
        Dim s As FpSpread = G(f, "GeneralSpread")
        Dim r = Rows(s, 1).IndexOf("I10A")
        s.ActiveSheet.SetActiveCell(r, 1)
        Run(f, "sprJo_CellDoubleClick", s, New CellClickEventArgs(r, 1, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("i10 두통", G(f, "txtMyung").Text)
        Click(f, "cmdDelete")
        Assert.Null(Value("SELECT cc_code FROM cc WHERE cc_code='I10A'"))
        Assert.DoesNotContain("I10A", Rows(s, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungDeletesTheSelectedRows()
        Dim f = Jung()
        Dim s As FpSpread = G(f, "GeneralSpread")
        s.ActiveSheet.ClearSelection()
        s.ActiveSheet.AddSelection(Rows(s, 1).IndexOf("I10A"), 0, 1, 1)
        s.ActiveSheet.AddSelection(Rows(s, 1).IndexOf("I10B"), 0, 1, 1)
        Run(f, "cmdCodeDel_Click", Nothing, EventArgs.Empty)
        Assert.Null(Value("SELECT cc_code FROM cc WHERE cc_code LIKE 'I10%'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungGroupedViewFoldsAGroup()
        Dim f = Jung()
        Exec("REPLACE INTO groupbase (gb_section, gb_gubun, gb_index, gb_group, gb_groupname) VALUES ('01','00','0','I1','i10군')")
        G(f, "sTabCC").SelectedTabPageIndex = 1
        Dim s As SheetView = G(f, "DetailSpread").ActiveSheet
        Dim h = Enumerable.Range(0, s.RowCount).First(Function(r) TryCast(s.Cells(r, 1).CellType, CellType.CheckBoxCellType)?.Caption = "i10군")
        Dim c = Enumerable.Range(0, s.RowCount).First(Function(r) s.Cells(r, 11).Value & "" = "I10A")
        Assert.True(c > h)
        s.Cells(h, 1).Value = True
        s.SetActiveCell(h, 1)
        Run(f, "sprJo1_ButtonClicked", Nothing, Nothing)
        Assert.False(s.Rows(c).Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub JungPrintsTheList()
        Dim f = Jung(), dir = IO.Path.Combine(IO.Path.GetTempPath(), "i10print"), old = FpSpread.PrintFolder
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        FpSpread.PrintFolder = dir
        CType(G(f, "cmdPrint"), Button).PerformClick()
        FpSpread.PrintFolder = old
        Assert.NotEmpty(IO.Directory.GetFiles(dir, "증상분류 자료*.png"))
        f.Close()
    End Sub

    <Fact>
    Public Sub JungTakesSectionAndTextFromTheCaller()
        Start()
        Call New clsKicho().Jung(WSREC, myCon, modStart.LoginUser, "05", "i10 문구")
        Dim f = Application.OpenForms("frm증상등록")
        Assert.Equal("05", DevExpressLib.ComboBoxEditL.Extensions.GetValue(G(f, "cmbGbSection")))
        Assert.Equal("지 원 실", G(f, "lblJinchal").Text)
        Assert.Equal("i10 문구", G(f, "txtMyung").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub JungGroupButtonOpensGroupRegistration()
        Dim f = Jung(), title = ""
        OnDialog("frm묶음그룹등록", Sub(d) title = d.Text)
        Click(f, "cmdGroup")
        Assert.Contains("증상분류", title)
        f.Close()
    End Sub

    Private Shared Function Br(gubun As String) As Form
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "kt")
        TableCreate(myCon, "", WSREC.DBDir, "br")
        TableCreate(myCon, "", WSREC.DBDir, "sugaclassbases")
        Exec("REPLACE INTO kt (kt_code, kt_myung) VALUES ('2001','약품성분별'), ('2098','i10분류')")
        Exec("DELETE FROM br WHERE br_code LIKE '98I10%'")
        Exec("DELETE FROM sugaclassbases WHERE scb_sclass LIKE 'I1%'")
        Exec("INSERT INTO br (br_code, br_myung) VALUES ('98I10A','i10 가'), ('98I10B','i10 나')")
        Call New clsKicho().OpenClassCodeRegistration(WSREC, myCon, gubun, "Y", modStart.LoginUser, "", False)
        Application.DoEvents()
        Return Application.OpenForms("frm분류코드등록")
    End Function

    <Fact>
    Public Sub ClassCodeSavesOpensAndDeletes()
        Dim f = Br("98"), s As FpSpread = G(f, "BranchSpread")
        Assert.Equal({"I10A", "I10B"}, Rows(s, 0))
        G(f, "txtCode").Text = "I10C" : G(f, "txtMyung").Text = "i10 다"
        Click(f, "cmdSave")
        Assert.Equal("i10 다", Value("SELECT br_myung FROM br WHERE br_code='98I10C'"))
        Assert.Contains("I10C", Rows(s, 0))
        s.ActiveSheet.SetActiveCell(1, 0)
        Run(f, "sprBr_CellDoubleClick", s, New CellClickEventArgs(1, 0, 0, 0, MouseButtons.Left, False, False))
        Assert.Equal("i10 나", G(f, "txtMyung").Text)
        Click(f, "cmdDelete")
        Assert.Null(Value("SELECT br_code FROM br WHERE br_code='98I10B'"))
        Assert.Equal({"I10A", "I10C"}, Rows(s, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCode01KeepsSugaClasses()
        Dim f = Br("01"), s As FpSpread = G(f, "BranchSpread")
        G(f, "txtCode").Text = "I1X" : G(f, "txtMyung").Text = "i10 성분"
        Click(f, "cmdSave")
        Assert.Equal("i10 성분", Value("SELECT scb_sclassname FROM sugaclassbases WHERE scb_gubun='2' AND scb_lclass='00' AND scb_sclass='I1X'"))
        Assert.Contains("I1X", Rows(s, 0))
        G(f, "txtCode").Text = "I1X"
        Click(f, "cmdDelete")
        Assert.Null(Value("SELECT scb_sclass FROM sugaclassbases WHERE scb_sclass='I1X'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClassCodeHeaderSearchFindsACode()
        Dim f = Br("98"), s As FpSpread = G(f, "BranchSpread"), box = G(f, "txtScode")
        Run(f, "sprBr_CellClick", s, New CellClickEventArgs(-1, 0, 0, 0, MouseButtons.Right, True, False))
        Assert.True(box.Visible)
        box.Text = "I10B"
        Run(f, "txtScode_KeyDown", box, New KeyEventArgs(Keys.Enter))
        Assert.Equal(1, s.ActiveSheet.ActiveRowIndex)
        f.Close()
    End Sub

    <Fact>
    Public Sub CodeScreenAddsChangesAndDeletesRows()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "ed")
        Exec("DELETE FROM ed WHERE ed_code LIKE 'I10%'")
        Dim f = OpenFromMenu("OpenEdiCodeRegistration", "frmEDI코드등록"), grid As DataGridView = G(f, "Grid")
        G(f, "txtCode").Text = "I10E" : G(f, "txtMyung").Text = "i10 가"
        Click(f, "cmdSave")
        G(f, "txtMyung").Text = "i10 나"
        Click(f, "cmdSave")
        Assert.Equal("i10 나", Value("SELECT ed_myung FROM ed WHERE ed_code='I10E'"))
        Click(f, "cmdNew")
        Dim r = grid.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("ed_code").Value = "I10E").Index
        Run(f, "Grid_CellClick", grid, New DataGridViewCellEventArgs(0, r))
        Assert.Equal("i10 나", G(f, "txtMyung").Text)
        Click(f, "cmdDelete")
        Assert.Null(Value("SELECT ed_code FROM ed WHERE ed_code='I10E'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DiseaseRegistrationOfHanbangWritesHsk()
        Start()
        Exec("DELETE FROM hsk WHERE sk_code='I10H'")
        Call New clsKicho().OpenDiseaseRegistration(WSREC, myCon, "h", modStart.LoginUser)
        Dim f = Application.OpenForms("frm상병등록")
        G(f, "txtCode").Text = "I10H" : G(f, "txtYmd").Text = "20240101" : G(f, "txtKorMyung").Text = "i10 한방상병"
        Click(f, "cmdSave")
        f.Close()
        Assert.Equal("i10 한방상병", Value("SELECT sk_kormyung FROM hsk WHERE sk_code='I10H' AND sk_ymd='20240101'"))
    End Sub

    <Fact>
    Public Sub WorkplaceShowsTheCallersCodeOrPresetsItsKind()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "jh")
        Exec("REPLACE INTO jh (jh_saupkiho, jh_saupmyung, jh_gubun) VALUES ('I10W', 'i10 사업장', '04')")
        Dim k As New clsKicho
        k.OpenWorkplaceCodeRegistration(WSREC, myCon, "I10W", "07", modStart.LoginUser)
        Dim f = Application.OpenForms("frm사업장기호등록")
        Assert.Equal("i10 사업장", G(f, "txtMyung").Text)
        Assert.False(G(f, "txtFax").Enabled)
        f.Close()
        k.OpenWorkplaceCodeRegistration(WSREC, myCon, "I10X", "07", modStart.LoginUser)
        f = Application.OpenForms("frm사업장기호등록")
        Assert.StartsWith("07", G(f, "cmbGubun").Text)
        Assert.True(G(f, "txtFax").Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub PostListsTheCallersCodeOnly()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "post")
        Exec("REPLACE INTO post (pt_post, pt_seq, pt_myung) VALUES ('910101','1','i10 가'), ('910102','1','i10 나')")
        Call New clsKicho().Post(WSREC, myCon, "910101", modStart.LoginUser)
        Dim f = Application.OpenForms("frm우편번호등록"), grid As DataGridView = G(f, "Grid")
        Assert.Equal("101", G(f, "txtPost_1").Text)
        Assert.Equal({"910101"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells("pt_post").Value)))
        f.Close()
    End Sub

    <Fact>
    Public Sub AcupointKeepsItsDiagnoses()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "hhy")
        TableCreate(myCon, "", WSREC.DBDir, "hysk")
        Exec("REPLACE INTO hhy (hy_code, hy_myung) VALUES ('I10Y', 'i10 경혈')")
        Call New clsKicho().HyApp(WSREC, myCon, "I10Y", modStart.LoginUser)
        Dim f = Application.OpenForms("frm한방경혈등록")
        Assert.Equal("i10 경혈", G(f, "txtMyung").Text)
        G(f, "txtSkCodes").Text = "A01 B02"
        Click(f, "cmdSave")
        f.Close()
        Assert.Equal("B02", Value("SELECT hy_skcode FROM hysk WHERE hy_code='I10Y' AND hy_index='1' AND hy_seq=2"))
    End Sub

    <Fact>
    Public Sub PromiseCodesKeepTheCallersTextInJinOrSo()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "jin")
        Exec("DELETE FROM jin WHERE jin_code='I10J'")
        OnDialog("frmPromiseCode", Sub(d)
                                       G(d, "txtCode").Text = "I10J"
                                       Click(d, "cmdSave")
                                   End Sub)
        Call New clsKicho().Jnapp(WSREC, myCon, "i10 중단")
        Assert.Equal("i10 중단", Value("SELECT jin_myung FROM jin WHERE jin_code='I10J'"))
        OnDialog("frmPromiseCode", Sub(d) Click(d, "cmdSave"))
        Call New clsKicho().SoApp("I10S", "i10 소견")
        Assert.Equal("i10 소견", Value("SELECT so_myung FROM so WHERE so_code='I10S'"))
    End Sub

    <Fact>
    Public Sub BatchCcHandsBackTheTickedPhrases()
        Jung().Close()
        OnDialog("frmEMRBatchCc", Sub(d)
                                      Dim grid As DataGridView = G(d, "sprCc")
                                      grid.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value = "I10B").Cells(0).Value = True
                                      Click(d, "cmdOk")
                                  End Sub)
        Assert.Equal("i10 복통", New clsKicho().BatchCcAdd(WSREC, myCon, "01", modStart.LoginUser))
        Assert.Equal("", New clsKicho().BatchCcAdd(WSREC, myCon, "99", modStart.LoginUser))
    End Sub

    <Fact>
    Public Sub CodeSearchHandsBackTheChosenPhrase()
        Jung().Close()
        Dim myung = ""
        OnDialog("frmCodeSearch", Sub(d)
                                      G(d, "txtSearch").Text = "i10 복"
                                      Click(d, "cmdOk")
                                  End Sub)
        Call New clsKicho().CodeSearchApp(WSREC, myCon, modStart.LoginUser, "01", myung)
        Assert.Equal("i10 복통", myung)
    End Sub
End Class
