' Refreshes stored prices for items in hys whose ys_yakgu is above '2' and whose ys_jungji is
' empty. For each item, HyakgaInsert finds the latest hjk entry up to the end month, then looks up
' a yakga price through HyakgaReadFromCode. When that price differs from hjk's base price, the
' item is either written back to hjk and hyj or only listed in the grid through SpreadInsert.
' baseAddGasanSeek runs once before the loop and supplies the rate multipliers. The DataRow
' readers turn query rows into the record types the loop compares.
#Region ".Imports"
imports pelnodexCalculateStructure
imports pelnodexControls.ModCommon
imports pelnodexModels
imports pelnodexModCommon.modCommon
imports pelnodexVarSetup.clsVarSetup
imports DevExpress.XtraEditors
imports FarPoint.Spread
imports FarPoint.Spread.CellType
imports FarPoint.Win
#End Region

Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only if at least one hjk row was rewritten, and returns False at once when the
    ''' hys query finds no rows. Sym and Eym are compared as text with the first six characters of
    ''' stored dates. convGubun and tServer are only passed on to SpreadInsert.
    ''' </summary>
    Function HyakgaInsert(ByVal Sym As String, ByVal Eym As String, ByVal convGubun As Integer, ByVal ysAdd As Boolean, ByVal tServer As String) As Boolean
        Dim hys as hysRecord = New hysRecord
        Dim hjk as hjkRecord = New hjkRecord     
        Dim hY as hYakgaRecord = New hYakgaRecord
        Dim OHjk as hjkRecord = New hjkRecord
        Dim cnt As Long
        Dim mk As Long

        DIM ys as modStructure.YsRecord = New modStructure.YsRecord    
        Dim hjkk as modStructure.JkRecord = New modStructure.JkRecord
        Dim updated As Boolean
        Dim sql As String    
        Dim rtn As Boolean    
        Dim chkChange As Boolean
        Dim boStart as Boolean    
        Dim insertYn As Boolean
        Dim updateYn As Boolean
        ModKt.Display(ProgressBar, 0, "")
        rtn = False

        ' ys_yakgu is compared as text, so '3' qualifies but '10' does not, because '1' sorts
        ' before '2'. Rows come back in code order, and the grid fills in that order.
        sql = " SELECT * FROM hys "		
        sql += " WHERE ys_yakgu > '2' "
        sql += " AND ys_jungji = '' "
        sql += " ORDER BY ys_code ASC "		
        Dim dTable As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            dTable = Nothing            
            Return False
        End If
        cnt = dTable.Rows.Count
        mk = 0
        Dim ilI As Single
        Dim ilII As Single
        Dim jaboI As Single
        Dim jaboII As Single
        baseAddGasanSeek(ilI, ilII, jaboI, jaboII)
        For Each mRow As DataRow In dTable.Rows
            ' Pumps window messages only when input is waiting, so the progress bar stays live
            ' without handling events on every row.
            If GetInputState() <> 0 Then
                Application.DoEvents()
            End If            
            mk = mk + 1

            hys = hysReadFromDr(mRow)
            '품목코드'
            If Not HjkReadFromCode(hjk, hys.Code, Eym) Then
                'hjk테이블의 Ym 이전 마지막 레코드를 읽는다'
                GoTo NextItem
            End If

            ' insertYn is set only when the first price lookup fails and the fallback lookup (last
            ' argument True) succeeds. It changes which date comparison detects a change and keeps
            ' hjk's own date on the written row.
            insertYn = False

            If Not HyakgaReadFromCode(hY, hjk.yCode, hjk.Ymd, Eym, False) Then
                '약가코드와 약가 마지막적용일자를 비교해서 그 이전 가격을 읽는다.'
                If Not HyakgaReadFromCode(hY, hjk.yCode, hjk.Ymd, Eym, True) Then
                    '현재 적용하는 년월 데이타가 없으면'
                    '다음 품목 처리'                
                    GoTo NextItem
                End If
                ' HysUpdateInsert runs once on either branch for every item that has a price,
                ' before the boGu filter, so items skipped later still get it.
                HysUpdateInsert(hys, hY)
                ' Compares text: hjk.ymd "20230115" gives "202301", which is below Sym "202302",
                ' so that item is skipped.
                If Strings.Left(hjk.ymd, 6) < Trim(Sym) Then                
                    '"적용된 약가 변동사항이 없으면 다음 품목 처리'                                    
                    GoTo NextItem
                End If
                insertYn = True
            End If
            If Not insertYn Then
                HysUpdateInsert(hys, hY)
            End If	

            ' A boGu of "0" is treated like blank, so only "1" and "3" drop the item here.
            If Trim(hjk.boGu) = "0" Then hjk.boGu = ""
            If Trim(hjk.boGu) = "1" Or Trim(hjk.boGu) = "3" Then
                GoTo NextItem
            End If

            ' OHjk starts from hjk's values and receives the new ones, while hjk fields are still
            ' used in the comparisons below.
            OHjk = hjk
            updated = False          
            updateYn = False
            chkChange = False
            boStart = False
            ' For a fallback price, a change counts when the price date is not after the hjk date.
            ' Otherwise it counts when the price date is not before it. In both cases the unit
            ' price must differ, so chkChange always equals updated.
            If insertYn Then
                If Trim(hY.Ymd) <= Trim(hjk.Ymd) And hY.Danga <> hjk.BoDanga Then
                    updated = True
                    chkChange = True
                End If
            Else
                If Trim(hY.Ymd) >= Trim(hjk.Ymd) And hY.Danga <> hjk.BoDanga Then
                    updated = True
                    chkChange = True
                End If
            End If
            If updated Then
                ' Writing to the database needs a price drop or ysAdd. For example, with boDanga
                ' 1200, a new price of 1000 is written, while 1300 without ysAdd only appears in
                ' the grid.
                If (chkChange And hY.Danga < hjk.boDanga) Or ysAdd Then
                    boStart = True
                    updateYn = True
                End If
                OHjk.Code = hys.Code
                ' With a fallback price the hjk date stays on the row; otherwise the row takes the
                ' price's date.
                If Not insertYn Then
                    OHjk.Ymd = hY.Ymd
                End If
                OHjk.engMyung = hY.Myung
                '상한가'
                If chkChange And boStart Then
                    If hY.Danga <> hjk.boDanga Then
                        OHjk.BoDanga = hY.Danga
                    End If
                    If OHjk.IlDanga < OHjk.BoDanga Then                    
                        OHjk.IlDanga = OHjk.BoDanga * (CDbl(Strings.Left(WSREC.IlbanPer, 3)) / 100)
                    End If
                    ' Both prices are the new base price times the rates from baseAddGasanSeek,
                    ' rounded to whole units. For example, 1000 with jaboI 1.2 gives 1200.
                    OHjk.jbDanga = Round(OHjk.BoDanga * jaboI,0)
                    OHjk.IlDanga = Round(OHjk.BoDanga * ilI,0)
                    
                End If
                OHjk.BoKDanga = hY.Danga
                If hY.Danga <> hjk.BoKDanga Then
                    OHjk.BoKDanga = hY.Danga
                End If
                ' Dates compare as yyyymmdd text. When Etc1 is "1" on a row dated on or after the
                ' cutoff, BoKDanga becomes zero, and that value reaches only the grid.
                If Trim(OHjk.Ymd) >= "20110228" And Trim(OHjk.Etc1) = "1" Then
                    OHjk.BoKDanga = 0
                End If                
                If updateYn Then
                    'update'                
                    updateYn = True
                    rtn = True

                    ' REPLACE INTO overwrites any hjk row with the same unique key, or inserts a
                    ' new one. The bokdanga, bosdanga, jbkdanga and jbsdanga columns are always
                    ' written as '0'.
                    sql = " REPLACE INTO hjk "
                    sql += " ( jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_engmyung, jk_tejang, jk_bogu, jk_bogasan, jk_jbgu, jk_jbgasan, jk_sjgu, jk_sjgasan, jk_gHcheck, jk_smcheck, "
                    sql += " jk_naicheck, jk_xraycheck, jk_macheck, jk_ycodecheck, jk_bodanga, jk_bokdanga, jk_bosdanga, jk_jbdanga, jk_jbkdanga, jk_jbsdanga, jk_ildanga, "
                    sql += " jk_noincheck, jk_extend, jk_daeche, jk_username, jk_addPct, jk_minusPct, jk_dur, jk_age, jk_agedanwi, jk_etc1, jk_etc2, jk_etc3 ) "
                    sql += " VALUES ( "
                    sql += " '" & SqlText(OHjk.Code) & "', '" & SqlText(OHjk.Ymd) & "', '" & SqlText(OHjk.yCode) & "', '" & SqlText(OHjk.korMyung) & "', '" & SqlText(OHjk.engMyung) & "', '" & OHjk.Tejang & "', "
                    sql += " '" & SqlText(OHjk.boGu) & "', '" & SqlText(OHjk.boGasan) & "', "
                    sql += " '" & SqlText(OHjk.jbGu) & "', '" & SqlText(OHjk.jbGasan) & "', '" & SqlText(OHjk.sjGu) & "', '" & SqlText(OHjk.sjGasan) & "', '" & SqlText(OHjk.GhCheck) & "', '" & SqlText(OHjk.SmCheck) & "', "
                    sql += " '" & SqlText(OHjk.NaiCheck) & "', '" & SqlText(OHjk.XrayCheck) & "', '" & SqlText(OHjk.MaCheck) & "', '" & SqlText(OHjk.yCodeCheck) & "', "
                    sql += " '" & OHjk.BoDanga & "', '0', '0', "
                    sql += " '" & OHjk.jbDanga & "', '0', '0', "
                    sql += " '" & OHjk.IlDanga & "', "
                    sql += " '" & SqlText(OHjk.NoinCheck) & "', '" & SqlText(OHjk.Extend) & "', "
                    sql += " '" & SqlText(OHjk.Daeche) & "', '" & SqlText(OHjk.Username) & "', '" & SqlText(OHjk.AddPct) & "', '" & SqlText(OHjk.MinusPct) & "', "
                    sql += " '" & SqlText(OHjk.Dur) & "', '" & SqlText(OHjk.Age) & "', '" & SqlText(OHjk.ageDanwi) & "', '" & SqlText(OHjk.Etc1) & "', '" & SqlText(OHjk.Etc2) & "', '" & SqlText(OHjk.Etc3) & "' ) "
                    My_EXECUTE(myCon, sql, WSREC.DBDir)
                    ' Logs action "C" for the current user against the written code and date.
                    frm약수가등록.jkLogSave("C", CurrentUser.ID, OHjk.Code, OHjk.Ymd, True)

                    ' Copies the name, base price, boGu and boGasan onto hyj rows whose ys_code
                    ' matches the item. The date used is hY.Ymd, which for a fallback price can
                    ' differ from the date written to hjk.
                    sql = " UPDATE hyj SET "
                    sql += " jk_kormyung = '" & SqlText(OHjk.korMyung) & "', "            
                    sql += " jk_bodanga = '" & OHjk.BoDanga & "', "				
                    sql += " jk_bogu = '" & SqlText(OHjk.boGu) & "', "
                    sql += " jk_bogasan = '" & SqlText(OHjk.boGasan) & "', "            
                    sql += " jk_ymd = '" & SqlText(hY.Ymd) & "' "            
                    sql += " WHERE ys_code = '" & SqlText(hjk.Code) & "' "
                    My_EXECUTE(myCon, sql, WSREC.DBDir)
                End If
            End If

            ' Every changed item is listed, whether written or not, and updateYn tells
            ' SpreadInsert which case applies. The original hys and hjk records are converted to
            ' modStructure types and sent along with the new prices from OHjk.
            If updated Then
                hysRecordToysRecord(ys, hys)
                hjkRecordToJkRecord(hjkk, hjk)
                SpreadInsert(SprList(0), ys, hjkk, OHjk.Ymd, OHjk.BoDanga, OHjk.jbDanga, OHjk.IlDanga, OHjk.Tejang, Ohjk.BoKDanga, "", OHjk.boGu, Sym, Eym, updateYn, "1",convGubun, ysAdd, tServer)
            End If
' Skipped items jump here, so the progress value still advances. mk / cnt is a Double and is
' rounded into a Long, so 1 of 3 shows 33.
NextItem:
            Dim hmy As Long = (mk / cnt * 100)
            ModKt.Display(ProgressBar, hmy, CStr(hmy) & "%")
        Next
        dTable = Nothing
        Return rtn
    End Function
   
    ''' <summary>
    ''' Each setup string holds two percentages: the first three characters and characters five to
    ''' seven, each divided by 100. For example, "120,130" gives 1.2 and 1.3. A part that is not
    ''' numeric leaves its rate at 1.0, so prices pass through unchanged. Setup "011" fills the Il
    ''' rates and "010" the Jabo rates.
    ''' </summary>
    Sub baseAddGasanSeek(ByRef IlI As Single, ByRef IlII As Single, ByRef JaboI As Single, ByRef JaboII As Single)        
        Dim str As String        
        str = ServerSetupRead("00", "011")	
        IlI = 1.0        
        If IsNumeric(Strings.Left(str, 3)) Then
            IlI = CSng(Strings.Left(str, 3)) / 100
        End If

        IlII = 1.0
        If IsNumeric(Strings.Mid(str, 5, 3)) Then
            IlII = CSng(Strings.Mid(str, 5, 3)) / 100
        End If

        str = ServerSetupRead("00", "010")
        JaboI = 1.0
        If IsNumeric(Strings.Left(str, 3)) Then
            JaboI = CSng(Strings.Left(str, 3)) / 100
        End If
        JaboII = 1.0
        If IsNumeric(Strings.Mid(str, 5, 3)) Then
            JaboII = CSng(Strings.Mid(str, 5, 3)) / 100
        End If

    End Sub

    ''' <summary>
    ''' Text columns have "" appended so that DBNull becomes an empty string before Trim. ya_danga
    ''' goes straight through CDbl, so it must hold a number.
    ''' </summary>
    Private Function hyakgaReadFromDr(ByVal dR As DataRow) As hYakgaRecord
        Dim rtn As hYakgaRecord        
        rtn.Code = Trim(dR("ya_code") & "")
        rtn.Ymd = Trim(dR("ya_ymd") & "")
        rtn.Myung = GetStr(Trim(dR("ya_myung") & ""))               
        rtn.siteCode = Trim(dR("ya_sitecode") & "")
        rtn.Site = GetStr(Trim(dR("ya_site") & ""))           
        rtn.Danwi = Trim(dR("ya_danwi") & "")
        rtn.Content = Trim(dR("ya_content") & "")
        rtn.Danga = CDbl(dR("ya_danga"))
        rtn.oCode = Trim(dR("ya_ocode") & "")    
        rtn.Gubun = Trim(dR("ya_gubun") & "")
        rtn.Sungbun = Trim(dR("ya_sungbun") & "")    
        rtn.Etc1 = Trim(dR("ya_etc1") & "")
        rtn.Etc2 = Trim(dR("ya_etc2") & "")    
        rtn.Etc3 = Trim(dR("ya_etc3") & "")
        rtn.Etc4 = Trim(dR("ya_etc4") & "")
        rtn.Etc5 = Trim(dR("ya_etc5") & "")
        Return rtn
    End Function
    
    Private Function hysReadFromDr(ByVal dR As DataRow) As hysRecord
        Dim rtn As hysRecord = New hysRecord
        ' Initialize gives every field that is not read below its initial value.
        rtn.Initialize()
        rtn.Code = Trim(dR("ys_code") & "")
        rtn.hmCode = Trim(dR("ys_hmcode") & "")
        rtn.Yakgu = Trim(dR("ys_yakgu") & "")
    
        rtn.sutakGu = Trim(dR("ys_sutakgu") & "")
        rtn.Yoyangno = Trim(dR("ys_yoyangno") & "")
        rtn.Bunryu = Trim(dR("ys_bunryu") & "")
        rtn.Danwi = Trim(dR("ys_danwi") & "")
        rtn.DCode = Trim(dR("ys_dcode") & "")
        rtn.Haesu = Trim(dR("ys_haesu") & "")
        rtn.Ilto = Trim(dR("ys_ilto") & "")
        rtn.Day = Trim(dR("ys_day") & "")
        rtn.buCode = Trim(dR("ys_bucode") & "")
        rtn.skCode = Trim(dR("ys_skcode") & "")
        rtn.Jungji = Trim(dR("ys_jungji") & "")
        rtn.Yewe = Trim(dR("ys_yewe") & "")
        rtn.gmCode = Trim(dR("ys_gmcode") & "")
        rtn.Amp = Trim(dR("ys_amp") & "")
        rtn.DayCheck = Trim(dR("ys_daycheck") & "")
        rtn.HaesuCheck = Trim(dR("ys_haesucheck") & "")
        rtn.Yongbup = Trim(dR("ys_yongbup") & "")
        rtn.Jobang = Trim(dR("ys_jobang") & "")
        rtn.Chamgo = Trim(dR("ys_chamgo") & "")
        rtn.Sungbun = Trim(dR("ys_sungbun") & "")
        rtn.Username = Trim(dR("ys_username") & "")
        rtn.Minwg = Trim(dR("ys_minwg") & "")
        rtn.Maxwg = Trim(dR("ys_maxwg") & "")
        rtn.Addwg = Trim(dR("ys_addwg") & "")
        rtn.MinIlto = Trim(dR("ys_minilto") & "")
        rtn.AddIlto = Trim(dR("ys_addilto") & "")
        rtn.WeChk = Trim(dR("ys_wechk") & "")
        rtn.spCode = Trim(dR("ys_spcode") & "")
        rtn.hChk = Trim(dR("ys_hchk") & "")
        rtn.notLDRG = Trim(dR("ys_notldrg") & "")
        rtn.Bigup = Trim(dR("ys_bigup") & "")
        rtn.boHoon = Trim(dR("ys_bohoon") & "")
        rtn.Jinchal = Trim(dR("ys_jinchal") & "")
        ' A blank or NULL in these columns gives zero.
        rtn.MaxIlto = Val(dR("ys_maxilto") & "")
        rtn.notJumsu = Trim(dR("ys_notjumsu") & "")
        rtn.childIlto1 = Val(dR("ys_childilto1") & "")
        rtn.childIlto2 = Val(dR("ys_childilto2") & "")
        rtn.childIlto3 = Val(dR("ys_childilto3") & "")
        rtn.childIlto4 = Val(dR("ys_childilto4") & "")
        rtn.subChk = Trim(dR("ys_subchk") & "")
        rtn.Basis = Trim(dR("ys_basis") & "")
        rtn.Etc1 = Trim(dR("ys_etc1") & "")
        rtn.Etc2 = Trim(dR("ys_etc2") & "")
        rtn.Etc3 = Trim(dR("ys_etc3") & "")            
        rtn.Etc4 = Trim(dR("ys_etc4") & "")
        rtn.Etc5 = Trim(dR("ys_etc5") & "")
        hysReadFromDr = rtn        		
    End Function
    
    ''' <summary>
    ''' HjkR is initialized first, so on a False result the caller holds an initialized record. For
    ''' example, with Ym "202403", rows dated 20240315 and 20231201 both match, and descending order
    ''' returns 20240315, while a row dated 20240401 is excluded.
    ''' </summary>
    Private Function HjkReadFromCode(ByRef HjkR As hjkRecord, ByVal YsCode As String, ByVal Ym As String) As Boolean  
        HjkR.Initialize()
        Dim sql = " SELECT * FROM hjk "
        sql = sql & " WHERE jk_code = '" & SqlText(YsCode) & "' "
        sql = sql & " AND LEFT(jk_ymd, 6) <= '" & SqlText(Ym) & "' "
        sql = sql & " ORDER by jk_ymd DESC "
        Dim rTable As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If rTable.Rows.Count = 0 Then
            rTable = Nothing
            Return False
        End If
        Dim dr As DataRow = rTable.Rows(0)
        HjkR = hjkReadFromDr(dr)    
        rTable = Nothing
        Return True        
    End Function

    
End Class
