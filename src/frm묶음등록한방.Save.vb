' Saves a bundle definition from this form into the MySQL tables hmc, hmce and hmcc, and holds a
' few small button and grid handlers. Save checks the inputs and looks for code collisions in hmc
' and hyj. It then writes the header row to hmc and rebuilds the detail rows: JkSpread and
' Jk1Spread as indexes "A" and "C", and SkSpread as index "B". Unless Setup60 is "J", it also
' calls CCSave to store the free-text rows in hmcc. Each detail set is deleted for the code and
' then reinserted with sequence numbers from 1. Afterwards the form is reset, and the bundle list
' is either patched in place or reloaded through MuLoad.
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup

Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Global.pelnodexModCommon.OrderLink.IOrderLink

    ''' <summary>
    ''' Runs the whole save in a fixed order: input checks, then collision checks, then the hmc
    ''' header, then the hmce detail sets "A", "C" and "B", then the hmcc rows. Every early Exit Sub
    ''' happens before anything is written, so a rejected save leaves the tables as they were.
    ''' </summary>
    Private Sub Save()
        Dim dt As DataTable
        Dim mcR As New modStructure.mcRecord
        Dim mceR As New modStructure.mceRecord

        Dim sql, mcCode, str As String
        Dim kitaExist As Boolean = False

        If txtCode.Text = "" Then
            Msg("묶음코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If

        If txtMyung.Text = "" Then
            Msg("묶음명칭을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            txtMyung.Focus()
            Exit Sub
        End If
        ' The first two characters of the combo text are the 진찰 code, e.g. "01 …" gives "01"; a
        ' blank combo is stored as "00".
        Dim jinchal As String = Strings.Left(cmbJinchal.Text, 2)
        If Trim(jinchal) = "" Then jinchal = "00"   '진찰없는경우 00으로 셋팅

        ' The "99" default is put into the combo before HmCode is read, so a blank combo gives
        ' "99" here.
        If Trim(BuComboBox.Text) = "" Then
            BuComboBox.Text = "99"
        End If
        ' Only the first two characters are kept, so a combo text such as "03 …" becomes HmCode
        ' "03".
        mcR.HmCode = Strings.Left(BuComboBox.Text, 2)

        mcCode = Trim(txtCode.Text)
        mcR.Myung = Trim(txtMyung.Text)
        mcR.Myung = GetStr(mcR.Myung, Len(mcR.Myung))
        ' Hyphens are removed, so the length check below accepts the stop date only when exactly 8
        ' characters remain.
        mcR.Jungji = Replace(dtiJungji.Text, "-", "")

        ' The bundle code and 진찰 code are passed as the key values for hmc; a False result ends
        ' the save before any write.
        If Not AuthInsertUpdate(UserRecord, "한방묶음등록", "hmc", New String() {"mc_code", "mc_jinchal"}, New String() {mcCode, jinchal}) Then Exit Sub

        If Trim(mcR.Jungji) <> "" Then
            If Len(mcR.Jungji) <> 8 Then
                Msg("중지일자를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
                dtiJungji.Focus()
                Exit Sub
            End If
        End If

        ' Every item row with a code needs its 일투 (a free-text row does not); checked here, before
        ' anything is written or deleted.
        For Each sp In {JkSpread.ActiveSheet, Jk1Spread.ActiveSheet}
            ' Scans both item sheets up to their last row holding data.
            For k As Integer = 0 To sp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' A row that has both an item code (column 0) and column 1 text, but a blank
                ' column 9, stops the save and names the row's code; a row without a code is not
                ' checked here.
                If Trim(sp.Cells.Item(k, 0).Value) <> "" And Trim(GetStr(Trim(sp.Cells.Item(k, 1).Value), 0)) <> "" And sp.Cells.Item(k, 9).Text = "" Then
                    Msg(Trim(sp.Cells.Item(k, 0).Value) & " 의 일투를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next
        Next

        ' This lookup matches on the code alone, whatever the 진찰 value, and it is the only place
        ' that sets kitaExist; that flag later decides whether the list is patched or reloaded.
        sql = " SELECT mc_code FROM hmc "
        sql = sql & " WHERE mc_code = '" & SqlText(mcCode) & "'"
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            If Msg(mcCode & " 를 수정 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                txtCode.Focus()
                Exit Sub
            Else
                kitaExist = True
            End If
        End If

        If kitaExist = False Then
            sql = " SELECT ys_code FROM hyj "
            ' A new code is compared, after NumFormat, with the ys_code values in hyj; a match is
            ' rejected and the code box is cleared, so a bundle code cannot share an item code in
            ' hyj.
            sql = sql & " WHERE ys_code = '" & SqlText(NumFormat(mcCode)) & "'"
            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                '품목코드 같은경우 저장 못하게 수정요청
                Msg(mcCode & " 코드는 이미 약수가에 등록되있는 코드입니다. 다른 코드를 사용하세요.", MessageBoxButtons.OK, 1, "")
                txtCode.Text = ""
                txtCode.Focus()
                Exit Sub
            End If

            sql = " SELECT mc_code FROM hmc "
            sql = sql & " WHERE mc_code = '" & SqlText(mcCode) & "'"
            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                If Msg(mcCode & " 를 수정 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                    txtCode.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' The two check boxes become "1"/"0" in mc_chk and "Y"/"" in mc_username.
        If McCheckBox.Checked = True Then
            mcR.Chk = "1"
        Else
            mcR.Chk = "0"
        End If

        If chkPrint.Checked = True Then
            mcR.UserName = "Y"
        Else
            mcR.UserName = ""
        End If

        sql = " SELECT kt_kita FROM hkt "
        sql = sql & " WHERE LEFT(kt_code, 2) = '19' "
        sql = sql & " AND MID(kt_code, 3, 2) = '" & SqlText(mcR.HmCode) & "' "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            str = Trim(dt.Rows(0).Item("kt_kita") & "")
        End If

        ' Only a leading "1" is kept; anything else, including a blank combo, becomes "0". This
        ' value is replaced later by the group flag worked out from the item rows.
        mcR.grpCheck = Strings.Left(cmbGrpCheck.Text, 1)
        If Trim(mcR.grpCheck) <> "1" Then
            mcR.grpCheck = "0"
        End If

        ' Each group combo holds a 10-character code followed by its name, so Left(…, 10) gives
        ' the code and Mid from 11, trimmed, gives the name.
        mcR.Lgroup = Strings.Left(cmbLgroup.Text, 10)
        mcR.LgroupName = Trim(Mid(cmbLgroup.Text, 11))
        mcR.Mgroup = ""
        mcR.MgroupName = ""
        mcR.Sgroup = ""
        mcR.SgroupName = ""
        mcR.Etc5 = If(chkChongtoFix.Checked, "1", "0")

        ' The middle group is read only when a large group is set, and the small group only when a
        ' middle group is set; otherwise both stay empty.
        If Trim(mcR.Lgroup) <> "" Then
            mcR.Mgroup = Strings.Left(cmbMgroup.Text, 10)
            mcR.MgroupName = Trim(Mid(cmbMgroup.Text, 11))
            If Trim(mcR.Mgroup) <> "" Then
                mcR.Sgroup = Strings.Left(cmbSgroup.Text, 10)
                mcR.SgroupName = Trim(Mid(cmbSgroup.Text, 11))
            End If
        End If

        ' An exception anywhere in the writes below is logged by ErrLog2 and skips the remaining
        ' writes, but the form is still reset and the list refreshed afterwards.
        Try
            sql = " SELECT mc_code FROM hmc "
            sql = sql & " WHERE mc_code = '" & SqlText(mcCode) & "' "
            sql = sql & " AND mc_jinchal = '" & SqlText(jinchal) & "' "

            dt = My_SELECT(myCon, sql, WSREC.DBDir)

            ' The header row is updated only when both the code and the 진찰 value match; otherwise
            ' it goes through REPLACE INTO.
            If dt.Rows.Count > 0 Then
                sql = " UPDATE hmc SET "
                sql = sql & " mc_grpcheck = '" & SqlText(mcR.grpCheck) & "', "
                sql = sql & " mc_lgroup = '" & SqlText(mcR.Lgroup) & "', "
                sql = sql & " mc_lgroupname = '" & SqlText(mcR.LgroupName) & "', "
                sql = sql & " mc_mgroup = '" & SqlText(mcR.Mgroup) & "', "
                sql = sql & " mc_mgroupname = '" & SqlText(mcR.MgroupName) & "', "
                sql = sql & " mc_sgroup = '" & SqlText(mcR.Sgroup) & "', "
                sql = sql & " mc_sgroupname = '" & SqlText(mcR.SgroupName) & "', "
                sql = sql & " mc_myung = '" & SqlText(mcR.Myung) & "', "
                sql = sql & " mc_jinchal = '" & SqlText(jinchal) & "', "
                sql = sql & " mc_hmcode = '" & SqlText(mcR.HmCode) & "', "
                sql = sql & " mc_jungji = '" & SqlText(mcR.Jungji) & "', "
                sql = sql & " mc_myung = '" & SqlText(mcR.Myung) & "', "
                sql = sql & " mc_chk = '" & SqlText(mcR.Chk) & "', "
                sql = sql & " mc_username = '" & SqlText(mcR.UserName) & "', "
                sql = sql & " mc_etc5 = '" & SqlText(mcR.Etc5) & "' "
                sql = sql & " WHERE mc_code = '" & SqlText(mcCode) & "' "
                sql = sql & " AND mc_jinchal = '" & SqlText(jinchal) & "' "
                My_EXECUTE(myCon, sql, WSREC.DBDir)
            Else
                ' Columns that the form does not edit are filled with ' ' or '' so the row is
                ' complete.
                sql = " REPLACE INTO hmc( "
                sql = sql & " mc_code      , mc_jinchal , mc_hmcode    , mc_jungji    , mc_myung, "
                sql = sql & " mc_username  , mc_chk     , mc_bu        , mc_etc1      , mc_etc2, "
                sql = sql & " mc_etc3      , mc_grpcheck, mc_lgroup    , mc_lgroupname, mc_mgroup, "
                sql = sql & " mc_mgroupname, mc_sgroup  , mc_sgroupname, mc_chejil    , mc_bigo, "
                sql = sql & " mc_etc4      , mc_etc5    , mc_etc6 )  "
                sql = sql & " VALUES ( "
                sql = sql & " '" & SqlText(mcCode) & "'        , '" & SqlText(jinchal) & "'     , '" & SqlText(mcR.HmCode) & "'    , '" & SqlText(mcR.Jungji) & "'    , '" & SqlText(mcR.Myung) & "', "
                sql = sql & " '" & SqlText(mcR.UserName) & "'  , '" & SqlText(mcR.Chk) & "'     , ' '                     , ' '                     , ' ', "
                sql = sql & " ' '                     , '" & SqlText(mcR.grpCheck) & "', '" & SqlText(mcR.Lgroup) & "'    , '" & SqlText(mcR.LgroupName) & "', '" & SqlText(mcR.Mgroup) & "', "
                sql = sql & " '" & SqlText(mcR.MgroupName) & "', '" & SqlText(mcR.Sgroup) & "'  , '" & SqlText(mcR.SgroupName) & "', ''                      , '', "
                sql = sql & " ''                      , '" & SqlText(mcR.Etc5) & "'                    , '' )"
                My_EXECUTE(myCon, sql, WSREC.DBDir)
            End If

            ' SP and GB are parallel arrays: JkSpread is saved as index "A" and Jk1Spread as index
            ' "C".
            Dim SP() As FarPoint.Win.Spread.FpSpread = {JkSpread, Jk1Spread}
            Dim GB() As String = {"A", "C"}

            Dim bResult As Boolean = False
            Dim i As Integer
            For i = 0 To 1
                ' A fresh record for each sheet resets Dup to 0, so each index numbers its rows
                ' from 1.
                mceR = New modStructure.mceRecord
                sql = " SELECT mce_code FROM hmce "
                sql = sql & " WHERE mce_code = '" & SqlText(mcCode) & "' "
                sql = sql & " AND mce_index = '" & GB(i) & "' "
                sql = sql & " ORDER BY mce_dup ASC "

                dt = My_SELECT(myCon, sql, WSREC.DBDir)
                ' Every existing detail row of this code and index is deleted before the sheet is
                ' rewritten, so rows removed from the grid do not remain in hmce.
                If dt.Rows.Count > 0 Then
                    sql = " DELETE FROM hmce "
                    sql = sql & " WHERE mce_code= '" & SqlText(mcCode) & "' "
                    sql = sql & " AND mce_index= '" & GB(i) & "' "
                    My_EXECUTE(myCon, sql, WSREC.DBDir)

                End If

                With SP(i).ActiveSheet
                    '색표시 수정====================================================
                    For k As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        ' A checked column 13 (the colour mark) is stored as "1" in mce_etc1,
                        ' otherwise as " ".
                        If .Cells.Item(k, 13).Value = True Then
                            mceR.Etc1 = "1"
                        Else
                            mceR.Etc1 = " "
                        End If
                        mceR.ysCode = Trim(.Cells.Item(k, 0).Value)
                        mceR.Chamgo = GetStr(Trim(.Cells.Item(k, 1).Value), 0)

                        ' And binds tighter than Or, so a row is saved when it has both an item
                        ' code and column 1 text, or, with Setup60 "J", when it has column 1 text
                        ' and no code.
                        If Trim(mceR.ysCode) <> "" And Trim(mceR.Chamgo) <> "" Or (UCase(WSREC.Setup60) = "J" And Trim(mceR.ysCode) = "" And Trim(mceR.Chamgo) <> "") Then
                            If .Cells.Item(k, 4).Text = "" Then
                                mceR.Gupyeo = " "
                            Else
                                mceR.Gupyeo = Strings.Left(.Cells.Item(k, 4).Value, 1)
                            End If
                            ' Only sheet "A" can set bResult: any saved row there whose 구분 starts
                            ' with "M" (in either case) marks the bundle as a group.
                            If GB(i) = "A" Then
                                If UCase(mceR.Gupyeo) = "M" Then
                                    bResult = True
                                End If
                            End If

                            mceR.Yewe = "*"
                            ' Column 9 is saved as it stands; the check at the top of Save makes
                            ' sure it is filled for rows with a code.
                            mceR.ilto = .Cells.Item(k, 9).Value

                            If .Cells.Item(k, 10).Text = "" Then
                                mceR.Haesu = " "
                            Else
                                mceR.Haesu = .Cells.Item(k, 10).Value
                            End If

                            If .Cells.Item(k, 11).Text = "" Then
                                mceR.chongto = " "
                            Else
                                mceR.chongto = .Cells.Item(k, 11).Value
                            End If

                            If .Cells.Item(k, 12).Text = "" Then
                                mceR.Yongbup = " "
                            Else
                                mceR.Yongbup = .Cells.Item(k, 12).Value
                            End If

                            If .Cells.Item(k, 2).Text = "" Then
                                mceR.Basis = " "
                            Else
                                mceR.Basis = Strings.Left(.Cells.Item(k, 2).Value, 1)
                            End If

                            If .Cells.Item(k, 3).Text = "" Then
                                mceR.Secode = " "
                            Else
                                ' A numeric column 3 value is formatted with NumFormat; any other
                                ' value is kept as trimmed text.
                                If IsNumeric(.Cells.Item(k, 3).Value) Then
                                    mceR.Secode = NumFormat(.Cells.Item(k, 3).Value)
                                Else
                                    mceR.Secode = Trim(.Cells.Item(k, 3).Value)
                                End If

                            End If

                            If .Cells.Item(k, 5).Text = "" Then
                                mceR.Chim = " "
                            Else
                                mceR.Chim = Strings.Left(.Cells.Item(k, 5).Value, 1)
                            End If

                            ' In the three 혈 columns, a blank cell or a text starting with "0" is
                            ' saved as " "; otherwise the text from character 11 on is kept,
                            ' trimmed.
                            If .Cells.Item(k, 6).Text = "" Or Strings.Left(.Cells.Item(k, 6).Text, 1) = "0" Then
                                mceR.Hyul1 = " "
                            Else
                                mceR.Hyul1 = Trim(Mid(.Cells.Item(k, 6).Value, 11))
                            End If

                            If .Cells.Item(k, 7).Text = "" Or Strings.Left(.Cells.Item(k, 7).Text, 1) = "0" Then

                                mceR.Hyul2 = " "

                            Else
                                mceR.Hyul2 = Trim(Mid(.Cells.Item(k, 7).Value, 11))
                            End If

                            If .Cells.Item(k, 8).Text = "" Or Strings.Left(.Cells.Item(k, 8).Text, 1) = "0" Then
                                mceR.Hyul3 = " "
                            Else
                                mceR.Hyul3 = Trim(Mid(.Cells.Item(k, 8).Value, 11))
                            End If
                            mceR.Index = GB(i)

                            ' The column 1 text is stored in mce_chamgo only for rows without an
                            ' item code.
                            If Trim(mceR.ysCode) <> "" Then
                                mceR.Chamgo = ""
                            End If

                            ' Dup grows only for rows that are actually saved, so the numbers have
                            ' no gaps. For example, if only grid rows 0 and 2 qualify, they get 1
                            ' and 2.
                            mceR.Dup += 1

                            sql = " REPLACE INTO hmce("
                            sql = sql & " mce_code  , mce_index   , mce_yscode, mce_dup  , mce_basis, "
                            sql = sql & " mce_secode, mce_yewe    , mce_gupyeo, mce_ilto , mce_chongto, "
                            sql = sql & " mce_haesu , mce_yongbup , mce_chim  , mce_hyul1, mce_hyul2,  "
                            sql = sql & " mce_hyul3 , mce_username, mce_etc1  , mce_etc2 , mce_etc3,  "
                            sql = sql & " mce_chamgo, mce_etc4    , mce_etc5  , mce_etc6 ) "
                            sql = sql & " VALUES ( "
                            sql = sql & " '" & SqlText(mcCode) & "'     , '" & SqlText(mceR.Index) & "'  , '" & SqlText(mceR.ysCode) & "', " & mceR.Dup & "    , '" & SqlText(mceR.Basis) & "', "
                            sql = sql & " '" & SqlText(mceR.Secode) & "', '" & SqlText(mceR.Yewe) & "'   , '" & SqlText(mceR.Gupyeo) & "', '" & SqlText(mceR.ilto) & "' , '" & SqlText(mceR.chongto) & "', "
                            sql = sql & " '" & SqlText(mceR.Haesu) & "' , '" & SqlText(mceR.Yongbup) & "', '" & SqlText(mceR.Chim) & "'  , '" & SqlText(mceR.Hyul1) & "', '" & SqlText(mceR.Hyul2) & "', "
                            sql = sql & " '" & SqlText(mceR.Hyul3) & "' , '" & SqlText(UserRecord.ID) & "'    , '" & SqlText(mceR.Etc1) & "'  , ''                  , '', "
                            sql = sql & " '" & SqlText(mceR.Chamgo) & "', ''                    , ''                   , '' ) "

                            My_EXECUTE(myCon, sql, WSREC.DBDir)
                        End If
                    Next
                End With
            Next

            ' The group flag written here replaces the combo value saved above. For example, one
            ' "M" row in sheet "A" gives "1", and none gives "0".
            If bResult Then
                mcR.grpCheck = "1"
            Else
                mcR.grpCheck = "0"
            End If

            ' This update filters by code only, so every hmc row with this code gets the flag,
            ' whatever its 진찰 value.
            sql = " UPDATE hmc SET "
            sql = sql & " mc_grpcheck = '" & SqlText(mcR.grpCheck) & "' "
            sql = sql & " WHERE mc_code = '" & SqlText(mcCode) & "' "
            My_EXECUTE(myCon, sql, WSREC.DBDir)

            ' Dup and Yewe are reset before the "B" rows reuse the same record.
            mceR.Dup = 0
            mceR.Yewe = " "

            sql = " DELETE FROM hmce "
            sql = sql & " WHERE mce_code = '" & SqlText(mcCode) & "' "
            sql = sql & " AND mce_index = 'B' "
            My_EXECUTE(myCon, sql, WSREC.DBDir)

            With SkSpread.ActiveSheet
                ' The outer loop variable i is reused here as the row index of SkSpread.
                For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    mceR.ysCode = Trim(.Cells(i, 0).Value)

                    If mceR.ysCode <> "" Then

                        ' Yewe is set only when column 2 has text. A blank cell keeps the value
                        ' from the previous saved row, or " " for the first row.
                        If .Cells.Item(i, 2).Text <> "" Then
                            mceR.Yewe = Strings.Left(.Cells.Item(i, 2).Value, 2)
                        End If

                        mceR.Index = "B"
                        mceR.Dup += 1

                        sql = " REPLACE INTO hmce("
                        sql = sql & " mce_code  , mce_index   , mce_yscode, mce_dup  , mce_basis, "
                        sql = sql & " mce_secode, mce_yewe    , mce_gupyeo, mce_ilto , mce_chongto, "
                        sql = sql & " mce_haesu , mce_yongbup , mce_chim  , mce_hyul1, mce_hyul2,  "
                        sql = sql & " mce_hyul3 , mce_username, mce_etc1  , mce_etc2 , mce_etc3,  "
                        sql = sql & " mce_chamgo, mce_etc4    , mce_etc5  , mce_etc6 ) "
                        sql = sql & " VALUES ( "
                        sql = sql & " '" & SqlText(mcCode) & "', '" & SqlText(mceR.Index) & "', '" & SqlText(mceR.ysCode) & "', " & mceR.Dup & ", '' , "
                        sql = sql & " ''              , '" & SqlText(mceR.Yewe) & "' , ' '                  , ' '             , ' ', "
                        sql = sql & " ' '             , ' '                 , ''                   , ''              , '' , "
                        sql = sql & " ''              , '" & SqlText(UserRecord.ID) & "'  , ' '                  , ' '             , ' ', "
                        sql = sql & " ''              , ''                  , ''                   , '' ) "
                        My_EXECUTE(myCon, sql, WSREC.DBDir)
                    End If
                Next
            End With
            ' With Setup60 "J" the code's hmcc rows are only deleted; otherwise CCSave deletes and
            ' rebuilds them.
            If UCase(WSREC.Setup60) = "J" Then  '조제용 사용 안함
                sql = " DELETE FROM hmcc "
                sql = sql & " WHERE cc_mccode= '" & SqlText(mcCode) & "' "
                My_EXECUTE(myCon, sql, WSREC.DBDir)

            Else
                CCSave()

            End If
        Catch ex As Exception
            ErrLog2("저장 관련 - " + ex.Message, True)
        End Try

        dt = Nothing

        ' Init resets the form. The active-cell and focus calls then run in order, and txtCode
        ' gets focus last.
        Init()

        SkSpread.ActiveSheet.SetActiveCell(0, 0)

        If UCase(WSREC.Local) = "M" Or UCase(WSREC.Setup120) = "Y" Then
            SkSpread.Focus()
        End If

        JkSpread.ActiveSheet.SetActiveCell(0, 0)
        JkSpread.Focus()
        Jk1Spread.ActiveSheet.SetActiveCell(1, 1)
        Jk1Spread.Focus()
        stab1.SelectedTabIndex = 0
        txtCode.Focus()

        ' For an existing code, the matching row of the bundle list (compared without regard to
        ' case) gets the new name and group flag and is recoloured. The method returns there, so
        ' the list is not reloaded.
        If kitaExist Then
            With MuSheet.Sheets(0)
                For i As Integer = 0 To .RowCount - 1
                    If UCase(mcCode) = UCase(Trim(.Cells(i, .Columns("묶음코드").Index).Value)) Then
                        .Cells(i, .Columns("묶음명칭").Index).Value = mcR.Myung
                        .Cells(i, .Columns("그룹").Index).Value = mcR.grpCheck

                        ChangedColorJungji(MuSheet.Sheets(0), mcCode, i)
                        Exit For
                    End If
                Next
            End With

            Exit Sub
        End If


        ' A new code is shown by reloading the bundle list for the saved 진찰 value.
        MuLoad(jinchal, "00", "", "", "")
    End Sub

    ''' <summary>
    ''' Colours a bundle-list row red when the code's stop date is set and not later than Ymd, and
    ''' black otherwise. Both dates are 8-character strings, so the text comparison in SQL orders
    ''' them like dates; a stop date equal to Ymd already counts as stopped.
    ''' </summary>
    Private Sub ChangedColorJungji(sv As FarPoint.Win.Spread.SheetView, code As String, row As Integer)
        Dim dpSQL As String =
        $"SELECT 1 FROM hmc WHERE mc_code = '{SqlText(code)}' And (mc_jungji <> '' AND mc_jungji <= '{Ymd}') "

        Dim ExpiedJungji As Boolean = DpQueryFirst(Of Boolean)(myCon, dpSQL, Nothing, "cs2002")

        sv.Rows(row).ForeColor = If(ExpiedJungji, Color.Red, Color.Black)

    End Sub

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal; Convert.ToString turns Nothing
    ''' into an empty string first.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

    ''' <summary>
    ''' Rebuilds the code's hmcc rows from the rows of both item sheets that have no item code in
    ''' column 0. Column 1 is stored as the name, and any such row up to the last filled row is
    ''' written, even when column 1 is blank.
    ''' </summary>
    Private Sub CCSave()
        Dim sql As String
        '조제용 추가
        Dim mcCode As String = Trim(txtCode.Text)

        sql = " DELETE FROM hmcc "
        sql = sql & " WHERE cc_mccode = '" & SqlText(mcCode) & "'   "
        My_EXECUTE(myCon, sql, WSREC.DBDir)

        Dim SP() As FarPoint.Win.Spread.FpSpread = {JkSpread, Jk1Spread}
        Dim GB() As String = {"A", "C"}

        '조제용 추가 첨부
        Dim custCode As String

        ' jj is not reset between the two sheets, so numbering runs across both. For example, two
        ' rows in "A" and one in "C" get 1, 2 and 3.
        Dim jj As Integer = 0

        Dim i As Integer
        For i = 0 To 1

            With SP(i).ActiveSheet
                For k As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                    If Trim(.Cells.Item(k, 0).Value) = "" Then
                        custCode = Trim(.Cells.Item(k, 1).Value)
                        jj += 1
                        sql = " REPLACE INTO hmcc "
                        sql = sql & " ( cc_mccode, cc_gubun, cc_dup, cc_myung ) "
                        sql = sql & " VALUES ( "
                        sql = sql & " '" & SqlText(mcCode) & "','" & GB(i) & "', " & jj & ", '" & SqlText(custCode) & "' ) "
                        ' Each insert has its own Try, so a failed row is logged and the remaining
                        ' rows are still written.
                        Try
                            My_EXECUTE(myCon, sql, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2("mcc 저장 관련 - " + ex.Message, True)
                        End Try


                    End If
                Next
            End With
        Next


    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' A right-click on the header of search column 0 or 1 switches the search combo to "02 코드" or
    ''' "01 명칭"; other columns leave it unchanged.
    ''' </summary>
    Private Sub sprSr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SearchSpread.CellClick

        If e.Button = MouseButtons.Right Then

            If e.ColumnHeader = True Then

                Dim iSort As Integer = e.Column
                Select Case iSort
                    Case 0
                        cmbSmyung.Text = "02 코드"
                    Case 1
                        cmbSmyung.Text = "01 명칭"
                End Select

            End If

        End If
    End Sub

    Private Sub lbl_MouseEnter(sender As Object, e As EventArgs) Handles BuLabel.MouseEnter

        ' RGB returns a colour in OLE order, which ColorTranslator.FromOle reads back as light
        ' red. The color is set through the late-bound sender.
        sender.BackColor = ColorTranslator.FromOle(RGB(255, 192, 192))

    End Sub

End Class
