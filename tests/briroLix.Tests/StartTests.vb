''' <summary>
''' Checks start-up and menu access against the database: login of a known and an unknown user,
''' refusals for missing rights, and screens opened by menu entry. Each test calls Start before
''' touching the database, and refusals are checked through the messages gathered in Said. The
''' largest test rebuilds the databases from setup.sql through the mariadb client and seeds one row
''' per list. It then clicks every item of the main menu's first drop-down and drives each form that
''' appears through FirstAction, collecting every exception instead of stopping at the first.
''' </summary>
<Collection("db")>
Public Class StartTests
    <Fact>
    Public Sub KnownUserStartsWithSetupRecords()
        Start("admin")
        Assert.Equal("admin", modStart.LoginUser.ID)
        Assert.Equal("cs2002", WSREC.DBDir)
        Assert.Equal("12345678", WKSREC(1).Yoyangno)
    End Sub

    <Fact>
    Public Sub UnknownUserIsRefused()
        Start()
        ' StartUp returns False for a user missing from usr, and the refusal message names the
        ' user.
        Assert.False(modStart.StartUp({"/user:nobody"}))
        Assert.Contains(Said, Function(s) s.Contains("nobody"))
    End Sub

    <Fact>
    Public Sub UserWithoutTheRightIsRefusedAScreen()
        Start()
        Exec("INSERT IGNORE INTO usr (us_id, us_name, us_admin) VALUES ('guest', '손님', 'N')")
        Start("guest")
        Assert.Null(OpenFromMenu("OpenBundleRegistration", "frm묶음등록"))
        Assert.Contains(Said, Function(s) s.Contains("권한"))
    End Sub

    <Fact>
    Public Sub ScreenRefusedWhileOpeningOpensOnceTheRightIsGiven()
        Start()
        Exec("INSERT IGNORE INTO usr (us_id, us_name, us_admin) VALUES ('guest', '손님', 'N')")
        ' The doctor screen also needs 처방전내용등록, whose right is deleted so reruns start without it;
        ' once an S right is added, the same entry opens.
        Exec("REPLACE INTO usrauth (ua_id, ua_prog, ua_auth) VALUES ('guest', '의사등록', 'R')")
        Exec("DELETE FROM usrauth WHERE ua_id = 'guest' AND ua_prog = '처방전내용등록'")
        Start("guest")
        Assert.Null(OpenFromMenu("Doctor", "frm의사등록"))
        Assert.Contains("[처방전내용등록] 조회 권한이 없습니다.", Said)
        Exec("INSERT INTO usrauth (ua_id, ua_prog, ua_auth) VALUES ('guest', '처방전내용등록', 'S')")
        Dim f = OpenFromMenu("Doctor", "frm의사등록")
        Assert.NotNull(f)
        f.Close()
    End Sub

    <Fact>
    Public Sub MenuOpensBundleRegistrationFromTheDatabase()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "mc")
        Exec("DELETE FROM mc WHERE mc_code = 'T1'")
        Exec("INSERT INTO mc (mc_code, mc_jinchal, mc_myung) VALUES ('T1', '01', '감기묶음')")
        Dim f = OpenFromMenu("OpenBundleRegistration", "frm묶음등록")
        Assert.NotNull(f)
        f.Close()
    End Sub

    <Fact>
    Public Sub MenuOpensHospitalSettings()
        Start()
        Dim f = OpenFromMenu("Hospital", "Frm병원관련등록")
        Assert.NotNull(f)
        f.Close()
    End Sub

    <Fact>
    Public Sub EveryMenuEntryRunsItsFirstActionOnADatabaseMadeBySetup()
        Start()
        Dim top = AppDomain.CurrentDomain.BaseDirectory, ini = IO.Path.Combine(BasePath, "briroLix.ini")
        ' Climbs to the first folder holding setup.sql; past the root GetDirectoryName gives
        ' Nothing and Path.Combine throws.
        Do Until IO.File.Exists(IO.Path.Combine(top, "setup.sql")) : top = IO.Path.GetDirectoryName(top) : Loop
        My_EXECUTE(myCon, "DROP DATABASE IF EXISTS cs2002log; DROP DATABASE IF EXISTS cs2002; DROP DATABASE IF EXISTS suga; DROP DATABASE IF EXISTS test", "")
        Dim s = Function(k As String) IniFile_Read(ini, "Database", k)
        ' Credentials come from the ini's Database section; the password follows -p without a
        ' space, as the client requires.
        Dim p = Process.Start(New ProcessStartInfo("mariadb", $"-h {s("Host")} -P {s("Port")} -u {s("User")} -p{s("Password")}") With {.WorkingDirectory = top, .UseShellExecute = False, .RedirectStandardInput = True})
        ' Closing standard input ends the script, so the client exits and its code can be checked.
        p.StandardInput.Write(IO.File.ReadAllText(IO.Path.Combine(top, "setup.sql"))) : p.StandardInput.Close() : p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        ' Starts again to work on the rebuilt databases.
        Start()
        ' one row to open in the lists of drugs, referral institutions and suppliers; a doctor for the site lists
        For Each t In {"ys", "yj", "jk", "dp", "gm", "doctor"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        Exec("INSERT INTO ys (ys_code, ys_yakgu) VALUES ('I17A', '3')")
        Exec("INSERT INTO yj (ys_code, jk_ycode, jk_kormyung, jk_ymd) VALUES ('I17A', 'I17Y', 'I17약', '20200101')")
        Exec("INSERT INTO jk (jk_code, jk_ymd, jk_ycode, jk_kormyung) VALUES ('I17A', '20200101', 'I17Y', 'I17약')")
        Exec("INSERT INTO dp (dp_gubun, dp_code, dp_yoyangkiho, dp_myung) VALUES ('01', '00', '', '위탁검사기관'), ('01', '01', '17171717', 'I17검사')")
        Exec("INSERT INTO gm (gm_code, gm_myung) VALUES ('10017', 'I17상사')")
        Exec("INSERT INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok) VALUES ('17', '20000101', '1', '01')")
        ' Forms already open are in seen, so they are never driven; seen.Add is False for a known
        ' form, so each form is driven at most once.
        Dim errs As New List(Of String), seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)), cur = ""
        ' The handler captures cur, so a late error names the entry being clicked at that moment.
        Dim th As Threading.ThreadExceptionEventHandler = Sub(o, e) errs.Add(cur & ": " & e.Exception.GetBaseException().Message)
        AddHandler Application.ThreadException, th
        ' Every 100 ms reaches forms shown modally while PerformClick has not yet returned; only
        ' visible forms count there.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso seen.Add(x)).ToList()
                                    FirstAction(d, errs, cur)
                                Next
                            End Sub
        tm.Start()
        For Each it As ToolStripMenuItem In CType(New frmMain().MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems
            cur = it.Name
            Try
                it.PerformClick()
            Catch ex As Exception
                errs.Add(cur & ": " & ex.GetBaseException().Message)
            End Try
            ' After the click returns, the remaining new forms, shown or hidden, get their first
            ' action.
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) seen.Add(x)).ToList()
                FirstAction(f, errs, cur)
            Next
        Next
        tm.Stop()
        RemoveHandler Application.ThreadException, th
        Assert.True(errs.Count = 0, String.Join(vbLf, errs))
        Assert.DoesNotContain(Said, Function(m) m.StartsWith("서버에 연결할 수 없습니다"))
    End Sub

    ''' <summary>Picks the first category if none is chosen, presses the screen's list/search button, opens the first filled row of each list, then closes the screen.</summary>
    Private Shared Sub FirstAction(f As Form, errs As List(Of String), cur As String)
        Try
            ' Lets the form finish its load work before it is driven.
            Application.DoEvents()
            For Each c In All(f).OfType(Of ComboBox).Where(Function(x) x.Name = "cmbGubun" AndAlso x.SelectedIndex < 0 AndAlso x.Items.Count > 0)
                c.SelectedIndex = 0
            Next
            For Each b In {"cmdOk", "cmdShow", "cmdSearch", "cmdSiteAdd"}
                Dim c = f.Controls.Find(b, True)
                If c.Length > 0 AndAlso TypeOf c(0) Is Button Then CType(c(0), Button).PerformClick()
            Next
            ' Only spreads with text in the first cell, so the double-click hits a filled row.
            For Each g In All(f).OfType(Of FarPoint.Win.Spread.FpSpread).Where(Function(x) x.ActiveSheet.RowCount > 0 AndAlso x.ActiveSheet.Cells(0, 0).Text <> "")
                g.ActiveSheet.SetActiveCell(0, 0)
                Run(g, "Raise", "CellDoubleClick", New FarPoint.Win.Spread.CellClickEventArgs(0, 0, 0, 0, MouseButtons.Left, False, False))
            Next
            For Each g In All(f).OfType(Of DataGridView).Where(Function(x) x.Rows.Count > 0)
                Run(g, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
            Next
        Catch ex As Exception
            errs.Add(cur & " " & f.Name & ": " & ex.GetBaseException().Message)
        End Try
        ' A handler may already have closed the form, so Close runs only when it is not disposed.
        If Not f.IsDisposed Then f.Close()
    End Sub
End Class
