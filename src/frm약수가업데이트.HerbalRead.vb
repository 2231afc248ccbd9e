' Converts database rows into record structures and writes related data back, all through
' `My_SELECT`/`My_EXECUTE` on the shared `myCon` with `WSREC.DBDir`. `hjkReadFromDr` maps a row of
' `jk_` columns into an `hjkRecord` with defaults for blank or bad values. `HyakgaReadFromCode`
' picks one `hyakga` row for a code inside a date window and maps it with `hyakgaReadFromDr`.
' `HysUpdateInsert` takes fields from such an `hYakgaRecord` to upsert `sitelist` and update
' `hys`, and two copy routines turn the h-prefixed records into `YsRecord` and `JkRecord`. Every
' value placed in SQL text passes through `EscapeSqlValue`.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon
Imports pelnodexVarSetup
Imports MySql.Data.MySqlClient

Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each column is joined with "" before Trim, so a DBNull value becomes an empty string instead
    ''' of raising an error; the function's own name is the record being filled and returned.
    ''' </summary>
    Private Function hjkReadFromDr(ByVal dR As DataRow) As hjkRecord
        ' Resets the returned record first, so nothing from an earlier value of the structure
        ' survives.
        hjkReadFromDr.Initialize
        hjkReadFromDr.Code = Trim(dR.Item("jk_code") & "")
        hjkReadFromDr.Ymd = Trim(dR.Item("jk_ymd") & "")
        hjkReadFromDr.yCode = Trim(dR.Item("jk_ycode") & "")
        ' Codes with a leading "000" keep only the five characters from position 4, e.g.
        ' "000123456" becomes "12345"; characters past those five are dropped.
        If Strings.Left(hjkReadFromDr.yCode, 3) = "000" Then hjkReadFromDr.yCode = Mid(hjkReadFromDr.yCode, 4, 5)

        hjkReadFromDr.korMyung = Trim(dR.Item("jk_kormyung") & "")
        hjkReadFromDr.korMyung = GetStr(hjkReadFromDr.korMyung, 0)
        hjkReadFromDr.engMyung = Trim(dR.Item("jk_engmyung") & "")
        hjkReadFromDr.engMyung = GetStr(hjkReadFromDr.engMyung, 0)
        ' The IsNumeric guard keeps CDec from throwing, so an empty or non-numeric column leaves
        ' the field at 0; the same pattern is repeated for the Danga fields below.
        hjkReadFromDr.Tejang = 0 : If IsNumeric(Trim(dR.Item("jk_tejang") & "")) Then hjkReadFromDr.Tejang = CDec(Trim(dR.Item("jk_tejang") & ""))
        hjkReadFromDr.boGu = Trim(dR.Item("jk_bogu") & "")
        hjkReadFromDr.boGasan = GetStr(Trim(dR.Item("jk_bogasan") & ""), 1)
        hjkReadFromDr.jbGu = Trim(dR.Item("jk_jbgu") & "")
        hjkReadFromDr.jbGasan = GetStr(Trim(dR.Item("jk_jbgasan") & ""), 1)
        hjkReadFromDr.sjGu = Trim(dR.Item("jk_sjgu") & "")
        hjkReadFromDr.sjGasan = GetStr(Trim(dR.Item("jk_sjgasan") & ""), 1)
        hjkReadFromDr.GhCheck = Trim(dR.Item("jk_ghcheck") & "")
        hjkReadFromDr.SmCheck = Trim(dR.Item("jk_smcheck") & "")
        hjkReadFromDr.NaiCheck = Trim(dR.Item("jk_naicheck") & "")
        hjkReadFromDr.XrayCheck = Trim(dR.Item("jk_xraycheck") & "")
        hjkReadFromDr.MaCheck = Trim(dR.Item("jk_macheck") & "")
        hjkReadFromDr.yCodeCheck = Trim(dR.Item("jk_ycodecheck") & "")
        hjkReadFromDr.BoDanga = 0 : If IsNumeric(Trim(dR.Item("jk_bodanga") & "")) = True Then hjkReadFromDr.BoDanga = CDec(Trim(dR.Item("jk_bodanga") & ""))
        hjkReadFromDr.BoKDanga = 0 : If IsNumeric(Trim(dR.Item("jk_bokdanga") & "")) = True Then hjkReadFromDr.BoKDanga = CDec(Trim(dR.Item("jk_bokdanga") & ""))
        hjkReadFromDr.BoSDanga = 0 : If IsNumeric(Trim(dR.Item("jk_bosdanga") & "")) = True Then hjkReadFromDr.BoSDanga = CDec(Trim(dR.Item("jk_bosdanga") & ""))
        hjkReadFromDr.jbDanga = 0 : If IsNumeric(Trim(dR.Item("jk_jbdanga") & "")) = True Then hjkReadFromDr.jbDanga = CDec(Trim(dR.Item("jk_jbdanga") & ""))
        hjkReadFromDr.JbKDanga = 0 : If IsNumeric(Trim(dR.Item("jk_jbkdanga") & "")) = True Then hjkReadFromDr.JbKDanga = CDec(Trim(dR.Item("jk_jbkdanga") & ""))
        hjkReadFromDr.JbSDanga = 0 : If IsNumeric(Trim(dR.Item("jk_jbsdanga") & "")) = True Then hjkReadFromDr.JbSDanga = CDec(Trim(dR.Item("jk_jbsdanga") & ""))
        hjkReadFromDr.IlDanga = 0 : If IsNumeric(Trim(dR.Item("jk_ildanga") & "")) = True Then hjkReadFromDr.IlDanga = CDec(Trim(dR.Item("jk_ildanga") & ""))
        hjkReadFromDr.NoinCheck = Trim(dR.Item("jk_noincheck") & "")
        hjkReadFromDr.Extend = Trim(dR.Item("jk_extend") & "")
        hjkReadFromDr.Daeche = Trim(dR.Item("jk_daeche") & "")
        hjkReadFromDr.Username = Trim(dR.Item("jk_username") & "")
        hjkReadFromDr.AddPct = Trim(dR.Item("jk_addpct") & "")
        ' A blank or non-numeric percentage is replaced with 0; `MinusPct` gets the same
        ' treatment.
        If IsNumeric(hjkReadFromDr.AddPct) = False Then hjkReadFromDr.AddPct = 0
        hjkReadFromDr.MinusPct = Trim(dR.Item("jk_minuspct") & "")
        If IsNumeric(hjkReadFromDr.MinusPct) = False Then hjkReadFromDr.MinusPct = 0
        hjkReadFromDr.Dur = Trim(dR.Item("jk_dur") & "")
        hjkReadFromDr.Age = Trim(dR.Item("jk_age") & "")
        hjkReadFromDr.ageDanwi = Trim(dR.Item("jk_agedanwi") & "")
        hjkReadFromDr.Etc1 = Trim(dR.Item("jk_etc1") & "")
        hjkReadFromDr.Etc2 = Trim(dR.Item("jk_etc2") & "")
        hjkReadFromDr.Etc3 = Trim(dR.Item("jk_etc3") & "")
        ' Any code outside the accepted set, including a blank, is normalized to "0", e.g. "2"
        ' becomes "0"; `jbGu` and `sjGu` follow the same rule.
        Select Case Trim(hjkReadFromDr.boGu)
            Case "1", "3", "4", "5", "6", "A", "B"
            Case Else : hjkReadFromDr.boGu = "0"
        End Select
        Select Case Trim(hjkReadFromDr.jbGu)
            Case "1", "3", "4", "5", "6", "A", "B"
            Case Else : hjkReadFromDr.jbGu = "0"
        End Select
        Select Case Trim(hjkReadFromDr.sjGu)
            Case "1", "3", "4", "5", "6", "A", "B"
            Case Else : hjkReadFromDr.sjGu = "0"
        End Select
    End Function

    ''' <summary>
    ''' Maps Nothing to an empty string before escaping; callers place the result inside
    ''' single-quoted SQL literals.
    ''' </summary>
    Private Shared Function EscapeSqlValue(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Returns False and leaves HyaR freshly initialized when no row matches; otherwise fills HyaR
    ''' from the row with the greatest ya_ymd inside the window.
    ''' </summary>
    Private Function HyakgaReadFromCode(ByRef HyaR As hYakgaRecord, ByVal yCode As String, ByVal Ymd As String,
                                        ByVal Ym As String, Optional ysTrue As Boolean = False) As Boolean
        HyaR.Initialize()
        Dim SQL As String, dbR As DataTable
        SQL = " SELECT * FROM hyakga "
        SQL += " WHERE ya_code = '" & EscapeSqlValue(yCode) & "' "
        ' In this single-line If, both colon-joined statements after Else belong to the Else
        ' branch. With ysTrue the window is every date up to Ymd. Otherwise it is dates from Ymd
        ' onward whose first six characters do not exceed Ym.
        If ysTrue = True Then SQL += " AND ya_ymd <= '" & EscapeSqlValue(Ymd) & "' " Else SQL += " AND ya_ymd >= '" & EscapeSqlValue(Ymd) & "' " : SQL += " AND LEFT(ya_ymd, 6) <= '" & EscapeSqlValue(Ym) & "' "
        SQL += " ORDER by ya_ymd DESC "
        dbR = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' An empty result ends the call with HyaR still initialized.
        If dbR.Rows.Count = 0 Then dbR = Nothing : Return False
        Dim dR As DataRow = dbR.Rows(0)
        HyaR = hyakgaReadFromDr(dR)
        dbR = Nothing
        Return True
    End Function
    ''' <summary>
    ''' Writes nothing at all when the site code is blank. Otherwise it stores the site in sitelist
    ''' and then copies the site code and Sungbun onto the hys row for hysR.Code.
    ''' </summary>
    Private Sub HysUpdateInsert(ByVal hysR As hysRecord, ByVal hyaR As hYakgaRecord)
        Dim SQL As String
        If Trim(hyaR.siteCode) = "" Then Exit Sub
        ' REPLACE INTO overwrites any existing sitelist row with the same key, so repeated calls
        ' for one site do not add duplicates; the remaining columns are filled with a single
        ' space.
        SQL = " REPLACE INTO sitelist "
        SQL += vbLf & " ( sl_gubun, sl_code, sl_site, sl_tel, sl_etc1, sl_etc2, sl_etc3 ) "
        SQL += vbLf & " VALUES ( "
        SQL += vbLf & " '1', " & "'" & EscapeSqlValue(hyaR.siteCode) & "', '" & EscapeSqlValue(hyaR.Site) & "', ' ', ' ', ' ', ' ' ) "
        ' A failure here is shown and logged but not rethrown, so the hys update below still runs.
        Try
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Msg(ex.ToString, MessageBoxButtons.OK, 1, "") : ErrLog2("sitelist Replace - " & ex.ToString, True)
        End Try

        SQL = " UPDATE hys SET "
        SQL += vbLf & " ys_gmcode = '" & EscapeSqlValue(hyaR.siteCode) & "' "
        SQL += vbLf & " ,ys_sungbun = '" & EscapeSqlValue(hyaR.Sungbun) & "' "
        SQL += vbLf & " WHERE ys_code = '" & EscapeSqlValue(hysR.Code) & "' "
        ' The log entry is saved before the UPDATE executes, so it is written even if the update
        ' then fails.
        Call frm약수가등록.YsLogSave("C", CurrentUser.ID, hysR.Code, True)
        Try
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Msg(ex.ToString, MessageBoxButtons.OK, 1, "") : ErrLog2("ys update - " & ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new YsRecord field by field from the h-prefixed record; Etc6 has no source field
    ''' and is set to an empty string.
    ''' </summary>
    Private Sub hYsRecordToysRecord(ByRef tYsR As YsRecord, ByVal hYsR As hysRecord)
        tYsR = New YsRecord
        tYsR.Code = hYsR.Code
        tYsR.hmCode = hYsR.hmCode
        tYsR.Yakgu = hYsR.Yakgu
        tYsR.Sutakgu = hYsR.sutakGu
        tYsR.Yoyangno = hYsR.Yoyangno
        tYsR.Bunryu = hYsR.Bunryu
        tYsR.Danwi = hYsR.Danwi
        tYsR.DCode = hYsR.DCode
        tYsR.Haesu = hYsR.Haesu
        tYsR.Ilto = hYsR.Ilto
        tYsR.Day = hYsR.Day
        tYsR.buCode = hYsR.buCode
        tYsR.skCode = hYsR.skCode
        tYsR.Jungji = hYsR.Jungji
        tYsR.Yewe = hYsR.Yewe
        tYsR.gmCode = hYsR.gmCode
        tYsR.Amp = hYsR.Amp
        tYsR.DayCheck = hYsR.DayCheck
        tYsR.HaesuCheck = hYsR.HaesuCheck
        tYsR.Yongbup = hYsR.Yongbup
        tYsR.Jobang = hYsR.Jobang
        tYsR.Chamgo = hYsR.Chamgo
        tYsR.Sungbun = hYsR.Sungbun
        tYsR.UserName = hYsR.Username
        tYsR.Minwg = hYsR.Minwg
        tYsR.Maxwg = hYsR.Maxwg
        tYsR.Addwg = hYsR.Addwg
        tYsR.MinIlto = hYsR.MinIlto
        tYsR.AddIlto = hYsR.AddIlto
        tYsR.WeChk = hYsR.WeChk
        tYsR.Jinchal = hYsR.Jinchal
        tYsR.MaxIlto = hYsR.MaxIlto
        tYsR.Etc1 = hYsR.Etc1
        tYsR.Etc2 = hYsR.Etc2
        tYsR.Etc3 = hYsR.Etc3
        tYsR.Etc4 = hYsR.Etc4
        tYsR.Etc5 = hYsR.Etc5
        tYsR.Etc6 = ""
    End Sub
    ''' <summary>
    ''' Builds a new JkRecord from the h-prefixed record. The two names and JbGasan/SjGasan pass
    ''' through GetStr with 0, while BoGasan is copied as read. The rest, including the Gu codes
    ''' already normalized by hjkReadFromDr, is copied unchanged.
    ''' </summary>
    Private Sub hJkRecordToJkRecord(ByRef tjkR As JkRecord, ByVal hjkR As hjkRecord)
        tjkR = New JkRecord
        tjkR.Code = hjkR.Code
        tjkR.Ymd = hjkR.Ymd
        tjkR.yCode = hjkR.yCode
        tjkR.KorMyung = GetStr(hjkR.korMyung, 0)
        tjkR.EngMyung = GetStr(hjkR.engMyung, 0)
        tjkR.Tejang = hjkR.Tejang
        tjkR.boGu = hjkR.boGu
        tjkR.BoGasan = hjkR.boGasan
        tjkR.jbGu = hjkR.jbGu
        tjkR.JbGasan = GetStr(hjkR.jbGasan, 0)
        tjkR.sjGu = hjkR.sjGu
        tjkR.SjGasan = GetStr(hjkR.sjGasan, 0)

        tjkR.GhCheck = hjkR.GhCheck
        tjkR.Smcheck = hjkR.SmCheck
        tjkR.NaiCheck = hjkR.NaiCheck
        tjkR.Xraycheck = hjkR.XrayCheck
        tjkR.MaCheck = hjkR.MaCheck
        tjkR.yCodeCheck = hjkR.yCodeCheck
        tjkR.BoDanga = hjkR.BoDanga
        tjkR.BoKDanga = hjkR.BoKDanga
        tjkR.Bosdanga = hjkR.BoSDanga
        tjkR.jbDanga = hjkR.jbDanga
        tjkR.Jbkdanga = hjkR.JbKDanga
        tjkR.Jbsdanga = hjkR.JbSDanga
        tjkR.ilDanga = hjkR.IlDanga

        tjkR.NoinCheck = hjkR.NoinCheck
        tjkR.Extend = hjkR.Extend
        tjkR.Daeche = hjkR.Daeche
        tjkR.UserName = hjkR.Username
        tjkR.AddPct = hjkR.AddPct
        tjkR.MinusPct = hjkR.MinusPct
        tjkR.Dur = hjkR.Dur
        tjkR.Age = hjkR.Age
        tjkR.AgeDanwi = hjkR.ageDanwi
        tjkR.Etc1 = hjkR.Etc1
        tjkR.Etc2 = hjkR.Etc2
        tjkR.Etc3 = hjkR.Etc3
    End Sub

End Class
