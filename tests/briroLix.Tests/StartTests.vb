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
End Class
