Option Strict Off

Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread

Partial Public Class frm묶음등록
    Inherits XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    ''' <summary>
    ''' Makes text safe to embed between single quotes in the SQL built below. It doubles
    ''' backslashes first and then single quotes, so O'Ne\l becomes O''Ne\\l, and Nothing becomes
    ''' empty text. Doing it in the other order would not change the result, because the quote pass
    ''' adds no backslashes.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal Txt As String) As String
        If Txt Is Nothing Then Return ""
        Return Replace(Replace(Txt, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Validates the form, writes the bundle header to mc, then rebuilds its item rows in mce from
    ''' three grids. Index 'A' comes from BundleItemSheet, 'C' from ItemSpreadC and 'B' from
    ''' DiagnosisSheet. It then refreshes the list and resets the form. Each early Exit Sub happens
    ''' before any write, so a rejected save leaves the database untouched.
    ''' </summary>
    Private Sub Save()
        Dim mc As New modStructure.mcRecord
        Dim mce As New modStructure.mceRecord

        Dim Code As String
        Dim Updt As Boolean = False


        Dim i As Integer
        Dim Sqlstring As String
        Dim Aua As DataTable
        Dim DumpStr As String
        Dim UpdateSql As String

        Dim gupyeoRef As Boolean

        ' The checks run in this order, so only the first missing field is reported and focused.
        If txtCode.Text = "" Then
            pelnodexModCommon.modCommon.Msg("묶음코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        ElseIf txtMyung.Text = "" Then
            pelnodexModCommon.modCommon.Msg("묶음명칭을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            txtMyung.Focus()
            Exit Sub
        ElseIf Trim(JinChal) = "" Then
            pelnodexModCommon.modCommon.Msg("진료실코드를 선택하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' A blank department is saved as "99", and HmCode then takes its first two characters.
        If Trim(DepartmentCombo.Text) = "" Then DepartmentCombo.Text = "99"


        mc.HmCode = Microsoft.VisualBasic.Left(DepartmentCombo.Text, 2)

        Code = Trim(txtCode.Text)
        mc.Myung = Trim(txtMyung.Text)


        mc.Myung = pelnodexModCommon.modCommon.GetStr(mc.Myung, 0) '입력시 문자 정리
        ' Dashes are removed from the stop date, so a dashed year-month-day text becomes 8 digits.
        ' Any other non-empty length is rejected below.
        mc.Jungji = Replace(JungjiDateEdit.Text, "-", "")

        With mc
            ' The user, form name, table and key values go to AuthInsertUpdate. Any result other
            ' than True ends the save before validation of the items.
            If pelnodexModCommon.modCommon.AuthInsertUpdate(cUsrR, "묶음등록", "mc",
                New String() {"mc_code", "mc_jinchal"},
                New String() {Code, JinChal}) = True Then
            Else
                Exit Sub
            End If
        End With

        If Trim(mc.Jungji) <> "" Then
            If Len(mc.Jungji) <> 8 Then
                pelnodexModCommon.modCommon.Msg("중지일자를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
                JungjiDateEdit.Focus()
                Exit Sub
            End If
        End If

        ' Every item row with a code needs its 일투; checked here, before anything is written or deleted.
        For Each sp In {BundleItemSheet.ActiveSheet, ItemSpreadC.ActiveSheet}
            ' GetLastNonEmptyRow returns -1 on an empty sheet, so the loop then runs no rows.
            For i = 0 To sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If Trim(sp.Cells(i, 0).Value & "") <> "" And Trim(pelnodexModCommon.modCommon.GetStr(Trim(sp.Cells(i, 1).Value & ""), 0)) <> "" And sp.Cells(i, 5).Text = "" Then ' 참고사항만 저장되는 재료일수 있으니 묶음코드만 기입할때는 참고사항만 등록가능이다
                    pelnodexModCommon.modCommon.Msg(Trim(sp.Cells(i, 0).Value & "") & " 의 일투를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next i
        Next

        ' This lookup ignores mc_jinchal, so a code already used under any 진료실 counts as an update
        ' and skips the collision checks below.
        Sqlstring = " SELECT mc_code FROM mc "
        Sqlstring = Sqlstring & " WHERE mc_code = '" & EscapeSqlText(Code) & "'"

        Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

        ' Declining the prompt ends the save with nothing written. Accepting sets Updt, which
        ' later decides between patching the list row and reloading the whole list.
        If Aua.Rows.Count > 0 Then
            If pelnodexModCommon.modCommon.Msg(Code & " 를 수정 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                txtCode.Focus()
                Exit Sub
            Else
                Updt = True
            End If
        End If

        If Updt = False Then
            With mc
                Dim yjCode As String = Code
                ' The code is normalised through NumFormat before the yj lookup, so the first
                ' assignment to yjCode is always overwritten.
                yjCode = pelnodexModCommon.modCommon.NumFormat(Code)

                Sqlstring = " SELECT ys_code FROM yj "
                Sqlstring &= " WHERE ys_code = '" & EscapeSqlText(yjCode) & "'"

                Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

                If Aua.Rows.Count > 0 Then
                    pelnodexModCommon.modCommon.Msg(Code & " 코드는 이미 약수가에 등록되있는 코드입니다. 다른 코드를 사용하세요.", MessageBoxButtons.OK, 1, "")
                    txtCode.Text = ""
                    txtCode.Focus()
                    Exit Sub
                End If

                Sqlstring = " SELECT sk_code FROM sk "
                ' Dots are stripped to match how diagnosis codes are stored (see the 'B' rows
                ' below). For example, A01.2 is looked up as A012.
                Sqlstring = Sqlstring & " WHERE sk_code = '" & EscapeSqlText(Replace(Code, ".", "")) & "'"

                Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

                If Aua.Rows.Count > 0 Then
                    pelnodexModCommon.modCommon.Msg(Code & " 코드는 이미 상병에 등록되있는 코드입니다. 다른 코드를 사용하세요.", MessageBoxButtons.OK, 1, "")
                    txtCode.Text = ""
                    txtCode.Focus()
                    Exit Sub
                End If
            End With
        End If

        With mc
            ' Finds the kt row whose code starts with "19" and whose characters 3–4 equal the
            ' department. For example, HmCode 05 matches kt_code 1905…. Only the first row's
            ' kt_kita is used.
            Sqlstring = " SELECT kt_kita FROM kt "
            Sqlstring &= " WHERE LEFT(kt_code, 2) = '19' "
            Sqlstring = Sqlstring & " AND MID(kt_code, 3, 2) = '" & EscapeSqlText(.HmCode) & "' "

            Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

            If Aua.Rows.Count > 0 Then
                DumpStr = Trim(Aua.Rows(0).Item("kt_kita") & "")
            Else
                DumpStr = ""
            End If

            ' Etc2 defaults to "  0 ". Bu, Etc1 and Etc3 are only filled when kt_kita is 05 or 09;
            ' otherwise they stay unset and EscapeSqlText writes them as empty text when Nothing.
            .Etc2 = "  0 "
            If Trim(DumpStr) = "05" Or Trim(DumpStr) = "09" Then
                ' Turns a combo or text value into exactly two characters. Numbers are
                ' zero-padded, so 3 becomes 03, and other text is padded or cut by LSet, so A
                ' becomes "A " and ABC becomes AB. That makes Etc2 and Etc3 four characters each.
                Dim Datatrans As TextFunc(Of String, String) = Function(Txt As String) _
                    As String
                        If IsNumeric(Txt) Then
                            Return Format(Val(Txt), "00") '' 숫자로 이루어진 경우는 앞에 0 추가
                        Else
                            Return LSet(Txt, 2)
                        End If
                    End Function

                .Bu = Microsoft.VisualBasic.Left(XrayCombo.Text, 2)
                .Etc1 = Microsoft.VisualBasic.Left(cmbPacs.Text, 2)
                .Etc2 = Datatrans(BodyPartCombo.Text) & Datatrans(txtMaesu.Text)
                .Etc3 = Datatrans(cmbjangbi.Text) & Datatrans(cmbSjangbi.Text)
            End If

            ' Only the first character of the category is kept. Val of a letter or of 0 is not
            ' above zero, so those are stored as empty.
            .Etc4 = Microsoft.VisualBasic.Left(EtcCategoryCombo.Text, 1)
            If Val(.Etc4) <= 0 Then .Etc4 = ""

            .Etc5 = If(chkChongtoFix.Checked, "1", "0")

            If chkMc.Checked Then
                .Chk = "1"
            Else
                .Chk = "0"
            End If

            If chkPrint.Checked Then
                .UserName = "Y"
            Else
                .UserName = ""
            End If


            ' Any value other than "1" is stored as "0". This value is only provisional:
            ' mc_grpcheck is rewritten after the 'A' rows from whether any row has coverage M.
            .grpCheck = Microsoft.VisualBasic.Left(cmbGrpCheck.Text, 1)
            If Trim(.grpCheck) <> "1" Then .grpCheck = "0"

            ' Group combo text holds a 10-character code followed by a name. For example,
            ' "AB00000001 Surgery" gives code AB00000001 and name Surgery. The middle group is
            ' read only under a large group, and the small group only under a middle group;
            ' otherwise both stay empty.
            .Lgroup = Microsoft.VisualBasic.Left(cmbLgroup.Text, 10)
            .LgroupName = Trim(Mid(cmbLgroup.Text, 11))

            .Mgroup = ""
            .MgroupName = ""

            .Sgroup = ""
            .SgroupName = ""

            If Trim(.Lgroup) <> "" Then
                .Mgroup = Microsoft.VisualBasic.Left(cmbMgroup.Text, 10)
                .MgroupName = Trim(Mid(cmbMgroup.Text, 11))

                If Trim(.Mgroup) <> "" Then
                    .Sgroup = Microsoft.VisualBasic.Left(cmbSgroup.Text, 10)
                    .SgroupName = Trim(Mid(cmbSgroup.Text, 11))
                End If
            End If

            ' Any exception from here on is logged by ErrLog2, and the method still goes on to
            ' reload and reset the form. Statements already run before the failure are not rolled
            ' back in this method.
            Try
                ' Unlike the earlier check, this one also matches mc_jinchal. It decides between
                ' updating the existing header and inserting one for this 진료실.
                Sqlstring = " SELECT mc_code FROM mc "
                Sqlstring &= " WHERE mc_code = '" & EscapeSqlText(Code) & "' "
                Sqlstring &= " AND mc_jinchal = '" & EscapeSqlText(JinChal) & "' "

                Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

                ' The UPDATE matches on code alone and leaves mc_jinchal as stored.
                If Aua.Rows.Count > 0 Then
                    UpdateSql = " UPDATE mc SET "
                    UpdateSql &= " mc_grpcheck = '" & EscapeSqlText(.grpCheck) & "', "
                    UpdateSql &= " mc_lgroup = '" & EscapeSqlText(.Lgroup) & "', "
                    UpdateSql &= " mc_lgroupname = '" & EscapeSqlText(.LgroupName) & "', "
                    UpdateSql &= " mc_mgroup = '" & EscapeSqlText(.Mgroup) & "', "
                    UpdateSql &= " mc_mgroupname = '" & EscapeSqlText(.MgroupName) & "', "
                    UpdateSql &= " mc_sgroup = '" & EscapeSqlText(.Sgroup) & "', "
                    UpdateSql &= " mc_sgroupname = '" & EscapeSqlText(.SgroupName) & "', "
                    UpdateSql &= " mc_hmcode = '" & EscapeSqlText(.HmCode) & "', "
                    UpdateSql &= " mc_jungji = '" & EscapeSqlText(.Jungji) & "', "
                    UpdateSql &= " mc_myung = '" & .Myung & "', "
                    UpdateSql &= " mc_chk = '" & .Chk & "', "
                    UpdateSql &= " mc_username = '" & .UserName & "', "
                    UpdateSql &= " mc_bu = '" & EscapeSqlText(.Bu) & "', "
                    UpdateSql &= " mc_etc1 = '" & EscapeSqlText(.Etc1) & "', "
                    UpdateSql &= " mc_etc2 = '" & EscapeSqlText(.Etc2) & "', "
                    UpdateSql &= " mc_etc3 = '" & EscapeSqlText(.Etc3) & "', "
                    UpdateSql &= " mc_etc4 = '" & EscapeSqlText(.Etc4) & "', "
                    UpdateSql &= " mc_etc5 = '" & EscapeSqlText(.Etc5) & "' "
                    UpdateSql &= " WHERE mc_code = '" & EscapeSqlText(Code) & "' "
                Else
                    ' REPLACE INTO, a MySQL form, inserts the header or overwrites a row with the
                    ' same key. mc_etc6 to mc_etc10 are written empty.
                    UpdateSql = " REPLACE INTO mc "
                    UpdateSql &= " ( mc_code, mc_jinchal, mc_hmcode, mc_jungji, mc_myung, mc_username, mc_chk, mc_bu, mc_etc1, mc_etc2, mc_etc3, mc_grpcheck, mc_lgroup, mc_lgroupname, mc_mgroup, "
                    UpdateSql &= " mc_mgroupname, mc_sgroup, mc_sgroupname, mc_etc4, mc_etc5, mc_etc6, mc_etc7, mc_etc8, mc_etc9, mc_etc10 ) "
                    UpdateSql &= " VALUES ( "
                    UpdateSql &= " '" & EscapeSqlText(Code) & "', '" & EscapeSqlText(JinChal) & "', '" & EscapeSqlText(.HmCode) & "', '" & EscapeSqlText(.Jungji) & "', '" & .Myung & "', '" & .UserName & "', '" & .Chk & "', '" & EscapeSqlText(.Bu) & "', "
                    UpdateSql &= " '" & EscapeSqlText(.Etc1) & "', '" & EscapeSqlText(.Etc2) & "', '" & EscapeSqlText(.Etc3) & "', '" & EscapeSqlText(.grpCheck) & "', '" & EscapeSqlText(.Lgroup) & "', '" & EscapeSqlText(.LgroupName) & "', '" & EscapeSqlText(.Mgroup) & "', "
                    UpdateSql &= " '" & EscapeSqlText(.MgroupName) & "', '" & EscapeSqlText(.Sgroup) & "', '" & EscapeSqlText(.SgroupName) & "', '" & EscapeSqlText(.Etc4) & "', '" & EscapeSqlText(.Etc5) & "', '', '', '', '', '' ) "
                End If

                pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)

                Sqlstring = " SELECT mce_code FROM mce "
                Sqlstring = Sqlstring & " WHERE mce_code = '" & EscapeSqlText(Code) & "' "
                Sqlstring &= " AND mce_index = 'A' "
                Sqlstring &= " ORDER BY mce_dup ASC "

                Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

                ' The existing 'A' rows are deleted so that the grid fully replaces them. The
                ' SELECT only decides whether a DELETE is needed.
                If Aua.Rows.Count > 0 Then
                    UpdateSql = " DELETE FROM mce "
                    UpdateSql = UpdateSql & " WHERE mce_code= '" & EscapeSqlText(Code) & "' "
                    UpdateSql &= " AND mce_index= 'A' "
                    pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                End If

                '//
                '// 참조아이템 안에서 사용여부 할때 규격이 M이면 묶음전체가 규격 M임 그래서 처리를 다르게 했음
                '// --------------------------------------------------------------------------------------------------
                gupyeoRef = False

                With BundleItemSheet.ActiveSheet
                    'mce_etc4 = 전체 묶음의 진료구분
                    mce = Nothing
                    ' mce was reset just above, so Dup restarts at 0 for this grid and counts only
                    ' rows actually stored. For example, if qualifying rows are 0 and 2, they get
                    ' Dup 1 and 2.
                    For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        ' Column 8 is a check cell, stored as "1" or a single space.
                        If .Cells(i, 8).Value = True Then
                            mce.Etc1 = "1"
                        Else
                            mce.Etc1 = " "
                        End If

                        mce.ysCode = Trim(.Cells(i, 0).Value & "")
                        mce.Chamgo = pelnodexModCommon.modCommon.GetStr(Trim(.Cells(i, 1).Value & ""), 0)
                        ' Because And binds tighter than Or, a row is stored if it has both a code
                        ' and column-1 text. When Setup60 is "J", a row with no code but with
                        ' column-1 text is stored as well.
                        If mce.ysCode <> "" And Trim(mce.Chamgo) <> "" Or UCase(pelnodexModCommon.modCommon.WSREC.Setup60) = "J" And mce.ysCode = "" And Trim(mce.Chamgo) <> "" Then
                            If .Cells(i, 2).Text = "" Then
                                mce.Gupyeo = " "
                            Else
                                ' Only the first character of the coverage cell is kept, so "2
                                ' 비급여" is stored as 2. The combo is editable, so typed values such
                                ' as M can also arrive here.
                                mce.Gupyeo = Microsoft.VisualBasic.Left(.Cells(i, 2).Value, 1)
                            End If

                            ' One M row anywhere in this grid makes the whole bundle's mc_grpcheck
                            ' "1" after the loop.
                            If UCase(mce.Gupyeo) = "M" Then gupyeoRef = True

                            If .Cells(i, 3).Text = "" Then
                                mce.Yewe = " "
                            Else
                                mce.Yewe = .Cells(i, 3).Value
                            End If

                            ' 일투 is read without a blank check because the validation above
                            ' already stopped the save for coded rows with an empty column 5.
                            mce.ilto = .Cells(i, 5).Value
                            If .Cells(i, 6).Text = "" Then
                                mce.Haesu = " "
                            Else
                                mce.Haesu = .Cells(i, 6).Value
                            End If

                            If .Cells(i, 7).Text = "" Then
                                mce.chongto = " "
                            Else
                                mce.chongto = .Cells(i, 7).Value
                            End If

                            If .Cells(i, 9).Text = "" Then
                                mce.Yongbup = " "
                            Else
                                mce.Yongbup = .Cells(i, 9).Value
                            End If

                            If .Cells(i, 10).Text = "" Then
                                mce.Etc2 = " "
                            Else
                                mce.Etc2 = Microsoft.VisualBasic.Left(.Cells(i, 10).Value, 2)
                            End If
                            If .Cells(i, 11).Text = "" Then
                                mce.Etc3 = " "
                            Else
                                ' This grid keeps the first space-separated word of column 11. The
                                ' 'C' grid keeps its first two characters instead.
                                mce.Etc3 = Split(Trim(.Cells(i, 11).Value), " ")(0)
                            End If

                            If .Cells(i, .Columns("jGubun").Index).Value = "" Then ' 1:처방전/2:진료의뢰서/3:수술기록지
                                mce.Etc4 = " "
                            Else
                                mce.Etc4 = .Cells(i, .Columns("jGubun").Index).Value
                            End If


                            ' Dose, interval and daily maximum are found by column tag and passed
                            ' through SqlStr. Only the 'A' rows store them.
                            Dim OneDoes As String = pelnodexModCommon.modCommon.SqlStr(Trim(.Cells(i, .Columns("1회용량").Index).Value), 0)
                            Dim interval As String = pelnodexModCommon.modCommon.SqlStr(Trim(.Cells(i, .Columns("최소투여간격").Index).Value), 0)
                            Dim maxhaesu As String = pelnodexModCommon.modCommon.SqlStr(Trim(.Cells(i, .Columns("1일최대사용량").Index).Value), 0)

                            ' For coded rows, the stored note comes from the 참고사항 column instead
                            ' of column 1. Note-only rows keep their column-1 text.
                            Dim ref1 As String = pelnodexModCommon.modCommon.GetStr(.Cells(i, .Columns("참고사항").Index).Text, 0)

                            mce.Index = "A"
                            If mce.ysCode <> "" Then
                                mce.Chamgo = ref1
                            End If

                            mce.Dup += 1

                            UpdateSql = " REPLACE INTO mce "
                            UpdateSql &= " ( mce_code, mce_index, mce_yscode, mce_dup, mce_yewe, mce_gupyeo, mce_ilto, mce_chongto, mce_haesu, mce_yongbup, mce_onedose, mce_interval, mce_maxhaesu, mce_username, mce_etc1, mce_etc2, mce_etc3, "
                            UpdateSql &= " mce_chamgo, mce_etc4, mce_etc5, mce_etc6 ) "
                            UpdateSql &= " VALUES ( "
                            UpdateSql &= " '" & EscapeSqlText(Code) & "', '" & mce.Index & "', '" & EscapeSqlText(mce.ysCode) & "', " & mce.Dup & ", '" & EscapeSqlText(mce.Yewe) & "', '" & EscapeSqlText(mce.Gupyeo) & "', '" & EscapeSqlText(mce.ilto) & "', '" & EscapeSqlText(mce.chongto) & "', "
                            ' The format slots map in order to mce_haesu through mce_etc4, and
                            ' mce_etc5 and mce_etc6 are written as single spaces.
                            UpdateSql &= String.Format(" '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '{8}', '{9}', '{10}', ' ', ' ' ) ", EscapeSqlText(mce.Haesu), EscapeSqlText(mce.Yongbup), OneDoes, interval, maxhaesu, EscapeSqlText(cUsrR.ID), mce.Etc1, EscapeSqlText(mce.Etc2), EscapeSqlText(mce.Etc3), mce.Chamgo, EscapeSqlText(mce.Etc4))

                            pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                        End If
                    Next i
                End With

                ' This overrides the group check chosen in the combo: only the 'A' rows' coverage
                ' decides it.
                If gupyeoRef Then
                    mc.grpCheck = "1"
                Else
                    mc.grpCheck = "0"
                End If

                UpdateSql = " UPDATE mc SET "
                UpdateSql = UpdateSql & " mc_grpcheck = '" & mc.grpCheck & "' "
                UpdateSql = UpdateSql & " WHERE mc_code = '" & EscapeSqlText(Code) & "' "

                pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)

                mce = Nothing

                Sqlstring = " SELECT mce_code FROM mce "
                Sqlstring = Sqlstring & " WHERE mce_code =  '" & EscapeSqlText(Code) & "'    "
                Sqlstring &= " AND mce_index = 'C' "
                Sqlstring &= " ORDER BY mce_dup ASC "

                Aua = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sqlstring, pelnodexModCommon.modCommon.WSREC.DBDir)

                If Aua.Rows.Count > 0 Then
                    UpdateSql = " DELETE FROM mce "
                    UpdateSql = UpdateSql & " WHERE mce_code= '" & EscapeSqlText(Code) & "' "
                    UpdateSql &= " AND mce_index= 'C' "
                    pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                End If

                ' The 'C' grid repeats the 'A' logic with a fresh Dup count. It differs in a few
                ' ways: there are no dose columns, Etc3 is the first two characters, coded rows
                ' get an empty note, and coverage does not affect mc_grpcheck.
                With ItemSpreadC.ActiveSheet
                    'mce_etc4 = 전체 묶음의 진료구분
                    mce = Nothing
                    For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        If .Cells(i, 8).Value = True Then
                            mce.Etc1 = "1"
                        Else
                            mce.Etc1 = " "
                        End If

                        mce.ysCode = Trim(.Cells(i, 0).Value & "")
                        mce.Chamgo = pelnodexModCommon.modCommon.GetStr(Trim(.Cells(i, 1).Value & ""), 0)
                        If mce.ysCode <> "" And Trim(mce.Chamgo) <> "" Or UCase(pelnodexModCommon.modCommon.WSREC.Setup60) = "J" And mce.ysCode = "" And Trim(mce.Chamgo) <> "" Then
                            If .Cells(i, 2).Text = "" Then
                                mce.Gupyeo = " "
                            Else
                                mce.Gupyeo = Microsoft.VisualBasic.Left(.Cells(i, 2).Value, 1)
                            End If

                            If .Cells(i, 3).Text = "" Then
                                mce.Yewe = " "
                            Else
                                mce.Yewe = .Cells(i, 3).Value
                            End If

                            mce.ilto = .Cells(i, 5).Value
                            If .Cells(i, 6).Text = "" Then
                                mce.Haesu = " "
                            Else
                                mce.Haesu = .Cells(i, 6).Value
                            End If

                            If .Cells(i, 7).Text = "" Then
                                mce.chongto = " "
                            Else
                                mce.chongto = .Cells(i, 7).Value
                            End If

                            If .Cells(i, 9).Text = "" Then
                                mce.Yongbup = " "
                            Else
                                mce.Yongbup = .Cells(i, 9).Value
                            End If

                            If .Cells(i, 10).Text = "" Then
                                mce.Etc2 = " "
                            Else
                                mce.Etc2 = Microsoft.VisualBasic.Left(.Cells(i, 10).Value, 2)
                            End If

                            If .Cells(i, 11).Text = "" Then
                                mce.Etc3 = " "
                            Else
                                mce.Etc3 = Microsoft.VisualBasic.Left(.Cells(i, 11).Value, 2)
                            End If

                            If .Cells(i, .Columns("jGubun").Index).Value = "" Then ' 1:처방전/2:진료의뢰서/3:수술기록지
                                mce.Etc4 = " "
                            Else
                                mce.Etc4 = .Cells(i, .Columns("jGubun").Index).Value
                            End If

                            mce.Index = "C"
                            If Trim(mce.ysCode) <> "" Then
                                mce.Chamgo = ""
                            End If

                            mce.Dup += 1

                            UpdateSql = " REPLACE INTO mce "
                            UpdateSql &= " ( mce_code, mce_index, mce_yscode, mce_dup, mce_yewe, mce_gupyeo, mce_ilto, mce_chongto, mce_haesu, mce_yongbup, mce_username, mce_etc1, mce_etc2, mce_etc3, "
                            UpdateSql &= " mce_chamgo, mce_etc4, mce_etc5, mce_etc6 ) "
                            UpdateSql &= " VALUES ( "
                            UpdateSql &= " '" & EscapeSqlText(Code) & "', '" & mce.Index & "', '" & EscapeSqlText(mce.ysCode) & "', " & mce.Dup & ", '" & EscapeSqlText(mce.Yewe) & "', '" & EscapeSqlText(mce.Gupyeo) & "', '" & EscapeSqlText(mce.ilto) & "', '" & EscapeSqlText(mce.chongto) & "', "
                            UpdateSql &= " '" & EscapeSqlText(mce.Haesu) & "', '" & EscapeSqlText(mce.Yongbup) & "', '" & EscapeSqlText(cUsrR.ID) & "' , '" & mce.Etc1 & "', '" & EscapeSqlText(mce.Etc2) & "', '" & EscapeSqlText(mce.Etc3) & "', '" & mce.Chamgo & "', '" & EscapeSqlText(mce.Etc4) & "', ' ', ' ' )"

                            pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                        End If
                    Next i
                End With

                mce = Nothing

                ' The 'B' rows are deleted without a prior existence check. The diagnosis grid
                ' then writes them back.
                UpdateSql = " DELETE FROM mce "
                UpdateSql = UpdateSql & " WHERE mce_code = '" & EscapeSqlText(Code) & "' "
                UpdateSql &= " AND mce_index = 'B' "
                pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)

                With DiagnosisSheet.ActiveSheet
                    For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        ' Diagnosis codes are stored without dots, the same form checked against
                        ' sk for new codes. Rows whose code cell is blank are skipped and take no
                        ' Dup number.
                        mce.ysCode = Replace(Trim(.Cells(i, 0).Value), ".", "")
                        If mce.ysCode <> "" Then
                            If .Cells(i, 2).Text = "" Then
                                mce.Yewe = " "
                            Else
                                ' Only the first two characters of column 2 are kept.
                                mce.Yewe = Microsoft.VisualBasic.Left(Trim(.Cells(i, 2).Value), 2)
                            End If

                            mce.Index = "B"
                            mce.Dup += 1

                            UpdateSql = " REPLACE INTO mce "
                            UpdateSql &= " ( mce_code, mce_index, mce_yscode, mce_dup, mce_yewe, mce_gupyeo, mce_ilto, mce_chongto, mce_haesu, mce_yongbup, mce_username, mce_etc1, mce_etc2, mce_etc3, "
                            UpdateSql &= " mce_chamgo, mce_etc4, mce_etc5, mce_etc6 ) "
                            UpdateSql &= " VALUES ( "
                            ' Diagnosis rows fill only code, index, Dup, Yewe and user; every
                            ' other column is empty.
                            UpdateSql &= " '" & EscapeSqlText(Code) & "', '" & mce.Index & "', '" & EscapeSqlText(mce.ysCode) & "', " & mce.Dup & ", '" & EscapeSqlText(mce.Yewe) & "', '', '', '', '', '', '" & EscapeSqlText(cUsrR.ID) & "', '', '', '', '', '', '', '' ) "

                            pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                        End If
                    Next i
                End With

                ' When Setup60 is "J", this bundle's mcc rows are removed. Otherwise CCSave
                ' handles them.
                If UCase(pelnodexModCommon.modCommon.WSREC.Setup60) = "J" Then
                    UpdateSql = " DELETE FROM mcc "
                    UpdateSql = UpdateSql & " WHERE cc_mccode= '" & EscapeSqlText(Code) & "' "

                    pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, UpdateSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                Else
                    'cmm 처방저장
                    CCSave()
                End If


            Catch ex As Exception
                pelnodexModCommon.modCommon.ErrLog2("저장 관련 - " & ex.Message, True)
            End Try
        End With

        Aua = Nothing

        ' The tree is reloaded and the form reinitialised even after a logged failure.
        TreeMcload()

        Init()

        ' Each grid gets cell (0,0) active and takes focus in turn, and txtCode ends with focus.
        ' DiagnosisSheet gets focus only when Local is "M" or Setup120 is "Y".
        DiagnosisSheet.ActiveSheet.SetActiveCell(0, 0)
        If UCase(pelnodexModCommon.modCommon.WSREC.Local) = "M" Or UCase(pelnodexModCommon.modCommon.WSREC.Setup120) = "Y" Then DiagnosisSheet.Focus()

        BundleItemSheet.ActiveSheet.SetActiveCell(0, 0)
        BundleItemSheet.Focus()

        ItemSpreadC.ActiveSheet.SetActiveCell(0, 0)
        ItemSpreadC.Focus()

        stab1.SelectedPageIndex = 0
        txtCode.Focus()

        ' For an update, only the first list row whose code matches case-insensitively is patched
        ' with the new name and group check, and its stop-date colour is refreshed. A new code
        ' instead reloads the whole list for the current 진료실.
        If Updt = True Then
            With BundleSpread.Sheets(0)
                For i = 0 To .RowCount - 1
                    If UCase(Code) = UCase(Trim(.Cells(i, BundleSpread.Sheets(0).Columns("묶음코드").Index).Value)) Then
                        .Cells(i, BundleSpread.Sheets(0).Columns("묶음명칭").Index).Value = mc.Myung
                        .Cells(i, BundleSpread.Sheets(0).Columns("그룹").Index).Value = mc.grpCheck

                        ChangedColorJungji(BundleSpread.Sheets(0), Code, i)
                        Exit For
                    End If
                Next i
            End With
        Else
            MuLoad(JinChal, "00", "", "", "")
        End If
    End Sub

End Class
