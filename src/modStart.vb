Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The host's start: reads briroLix.ini, opens modCommon.myCon, loads WSREC/WKSREC from the setup table and the user
''' named by /user:ID on the command line or by [User] ID in the ini.
''' </summary>
Public Module modStart
    Public LoginUser As userRecord

    Public Function StartUp(args As IEnumerable(Of String)) As Boolean
        ' The host runs in the clinic's Korean locale; dates and numbers are read and written in it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Dim db = SetupValue("Database", "Name", "cs2002")
        myCon = New MySqlConnection($"Server={SetupValue("Database", "Host", "127.0.0.1")};Port={SetupValue("Database", "Port", "3306")};" &
                                    $"Uid={SetupValue("Database", "User", "briro")};Pwd={SetupValue("Database", "Password", "")};" &
                                    "CharSet=utf8mb4;Allow User Variables=true;Convert Zero Datetime=true")
        myCon.Open()
        SetupLoad(myCon, db)
        Dim printFolder = SetupValue("Print", "Folder", "")
        If printFolder <> "" Then FarPoint.Win.Spread.FpSpread.PrintFolder = printFolder

        Dim id = args.Where(Function(a) a.StartsWith("/user:", StringComparison.OrdinalIgnoreCase)).Select(Function(a) a.Substring(6)).FirstOrDefault()
        If id Is Nothing Then id = SetupValue("User", "ID", "")
        Dim admin = DpQueryFirst(Of String)(myCon, "SELECT us_admin FROM usr WHERE us_id = @id", New With {id}, db)
        If admin Is Nothing Then
            Msg($"[{id}] 등록되지 않은 사용자입니다.")
            Return False
        End If
        LoginUser = New userRecord With {.ID = id, .aDelete = If(admin = "Y", "1", "")}
        USERNAME = userNameSeek(id)
        Return True
    End Function
End Module
