''' <summary>
''' Checks what one run of the maintenance update through the MainUpdateCall menu entry does to
''' existing data: item codes moved to new hm codes, coverage and prices reset, a table rebuilt,
''' missing columns added and database grants given and revoked. Seed writes a fresh ys/jk/yj set,
''' or the h-prefixed tables, for one I12 item before the update runs, and each test reads the
''' result back with SQL. Tests that create their own databases or users drop them in Finally, so
''' later runs start from the same state.
''' </summary>
<Collection("db")>
Public Class MaintenanceTests
    ''' <summary>Fresh rows of item code (prefix I12) linked to price code ycode in ys/jk/yj (or the h-tables).</summary>
    Private Sub Seed(code As String, ycode As String, Optional h As String = "", Optional jkExtra As String = "", Optional jkVals As String = "")
        For Each t In {"ys", "jk", "yj"}
            TableCreate(myCon, "", WSREC.DBDir, h & t)
        Next
        ' The three deletes go in one Exec as a single multi-statement string.
        Exec($"DELETE FROM {h}ys WHERE ys_code = '{code}'; DELETE FROM {h}jk WHERE jk_code = '{code}'; DELETE FROM {h}yj WHERE ys_code = '{code}'")
        Exec($"INSERT INTO {h}ys (ys_code, ys_hmcode) VALUES ('{code}', '0100')")
        ' jkExtra and jkVals each begin with a comma and must name the same number of columns and
        ' values, as in ", jk_bogu, jk_jbgu, jk_sjgu" with ", '3', '3', '3'".
        Exec($"INSERT INTO {h}jk (jk_code, jk_ymd, jk_ycode{jkExtra}) VALUES ('{code}', '20250101', '{ycode}'{jkVals})")
        Exec($"INSERT INTO {h}yj (ys_code, jk_ycode, ys_hcode, ys_mcode, jk_bogu, jk_bodanga) VALUES ('{code}', '{ycode}', '01', '00', '3', '1000')")
    End Sub

    Private Sub RunUpdate()
        OpenFromMenu("MainUpdateCall", "")
    End Sub

    <Fact>
    Public Sub HmChange20240101MovesJA200ItemsTo0144()
        Start()
        Seed("I12A", "JA200")
        RunUpdate()
        Assert.Equal("0144", Value("SELECT ys_hmcode FROM ys WHERE ys_code = 'I12A'"))
        ' In yj the new code is split across ys_hcode and ys_mcode, so their concatenation must
        ' equal ys_hmcode.
        Assert.Equal("0144", Value("SELECT CONCAT(ys_hcode, ys_mcode) FROM yj WHERE ys_code = 'I12A'"))
        Assert.Equal("눈의계측검사[편측]-초음파이용", Value("SELECT ml_myung FROM medilist WHERE ml_code = 'E7800'"))
    End Sub

    <Fact>
    Public Sub GuChange20250101ClearsCoverageOfAB900()
        Start()
        Seed("I12B", "AB900", "", ", jk_bogu, jk_jbgu, jk_sjgu", ", '3', '3', '3'")
        RunUpdate()
        Assert.Equal("000", Value("SELECT CONCAT(jk_bogu, jk_jbgu, jk_sjgu) FROM jk WHERE jk_code = 'I12B'"))
        Assert.Equal("0", Value("SELECT jk_bogu FROM yj WHERE ys_code = 'I12B'"))
    End Sub

    <Fact>
    Public Sub DangaResetFoldsAddPctIntoHanbangPrices()
        Start()
        Seed("I12C", "40012002", "h", ", jk_bodanga, jk_addpct", ", '1000', '20'")
        ' HanbangYn is on only while the update runs and is turned off before the checks.
        WSREC.HanbangYn = True
        RunUpdate()
        WSREC.HanbangYn = False
        ' A price of 1000 with jk_addpct 20 becomes 1200 in all three price columns, and the
        ' percentage drops to 0.
        Assert.Equal("1200|1200|1200|0", Value("SELECT CONCAT_WS('|', jk_bodanga, jk_jbdanga, jk_ildanga, jk_addpct) FROM hjk WHERE jk_code = 'I12C'"))
        Assert.Equal("1200", Value("SELECT jk_bodanga FROM hyj WHERE ys_code = 'I12C'"))
    End Sub

    <Fact>
    Public Sub JyreduceWithAutoColumnIsRecreated()
        Start()
        Exec("CREATE DATABASE IF NOT EXISTS jinryo_i12; CREATE TABLE IF NOT EXISTS jinryo_i12.jyreduce (jy_auto INT)")
        Try
            RunUpdate()
            ' After the update the column jy_auto is gone while the table jyreduce exists again.
            Assert.Equal("0", Value("SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = 'jinryo_i12' AND column_name = 'jy_auto'"))
            Assert.Equal("1", Value("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'jinryo_i12' AND table_name = 'jyreduce'"))
        Finally
            Exec("DROP DATABASE jinryo_i12")
        End Try
    End Sub

    <Fact>
    Public Sub HmChangeBaseMovesIA027AndAddsItsKtRow()
        Start()
        Seed("I12E", "IA027")
        RunUpdate()
        Assert.Equal("0146", Value("SELECT ys_hmcode FROM ys WHERE ys_code = 'I12E'"))
        Assert.Equal("0146", Value("SELECT CONCAT(ys_hcode, ys_mcode) FROM yj WHERE ys_code = 'I12E'"))
        Assert.Equal("진료의뢰료(환자요청)", Value("SELECT kt_myung FROM kt WHERE kt_code = '0146'"))
    End Sub

    <Fact>
    Public Sub OlderTableGetsItsMissingColumns()
        Start()
        Exec("CREATE DATABASE IF NOT EXISTS i12old; CREATE TABLE IF NOT EXISTS i12old.labsite (ls_site VARCHAR(20))")
        ' DBDir points at the old database while LabSiteInsert runs and is set back to cs2002 in
        ' Finally.
        WSREC.DBDir = "i12old"
        Try
            Call New TableInsert().LabSiteInsert()
            Assert.Equal("1", Value("SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = 'i12old' AND table_name = 'labsite' AND column_name = 'ls_grade1'"))
        Finally
            WSREC.DBDir = "cs2002"
            Exec("DROP DATABASE i12old")
        End Try
    End Sub

    <Fact>
    Public Sub PacsAndB2nGrantsAreGivenCheckedAndRevoked()
        Start()
        Try
            MysqlRepository.GrantToPacsTables()
            Assert.True(MysqlRepository.ExistGrantInTables("pacs", "cs2002", "resordertab"))
            MysqlRepository.RevokeAllFromPacsTables()
            Assert.False(MysqlRepository.ExistGrantInTables("pacs", "cs2002", "resordertab"))
            Assert.False(MysqlRepository.ExistGrantInTables("pacs", "cs2002", "tb_hie_up_table"))
            Exec("GRANT SELECT ON cs2002.* TO 'pacs'@'%'")
            Assert.True(MysqlRepository.ExistGrantInDb("pacs", "cs2002"))
            MysqlRepository.RevokeAllFromPacs()
            Assert.False(MysqlRepository.ExistGrantInDb("pacs", "cs2002"))
            ' GrantB2nTables is private and shared, so it is reached through reflection with no
            ' instance and no arguments.
            GetType(MysqlRepository).GetMethod("GrantB2nTables", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
            Assert.True(MysqlRepository.ExistGrantInTables("b2n", "b2n", "database_intrfc_work_tbl"))
        Finally
            Exec("DROP USER IF EXISTS 'pacs'@'%', 'b2n'@'%'; DROP DATABASE IF EXISTS b2n")
        End Try
    End Sub
End Class
