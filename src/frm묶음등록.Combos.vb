Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic

Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports pelnodexModCommon.OrderLink
Imports FarPoint.Win.Spread.Model
Imports pelnodexModels
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports System.Data.SqlClient

Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills one combo, chosen by matching Cmb.Name against each known combo's name. Query cases
    ''' only build strSql and fall through to the shared loop after the Select, while the doctor and
    ''' fixed-list cases return early. Code is read only by cmbSjangbi, and the cmbYmok case
    ''' overwrites it. An unknown combo returns untouched, and any error is logged and not rethrown,
    ''' which can leave a list cleared.
    ''' </summary>
    Private Sub ComboSet(Cmb As ComboBoxEdit, Optional Code As String = "")
        Dim strSql As String = ""
        Dim dt As DataTable
        Dim Idx As Integer = 0
        Dim blnIndex As Boolean = True
        Try
            Select Case Cmb.Name
                Case cmbJinchal.Name

                    Dim Jinchal As String = ""
                    cmbJinchal.Properties.Items.Clear()
                    cmbJinchal.Properties.Items.Add("00 전   체")

                    strSql = " SELECT doctor_code, doctor_myung FROM doctor "
                    ' A doctor qualifies when started on or before ReferenceYmd and either not
                    ' suspended or suspended on or after it, so the suspension day itself still
                    ' counts.
                    strSql &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & ReferenceYmd & "' ) "
                    strSql &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ReferenceYmd & "' AND doctor_jungji >= '" & ReferenceYmd & "' ))"
                    ' Only this list drops kwamok codes of '80' and above; the consult list below
                    ' has no such filter.
                    strSql &= " AND doctor_kwamok < '80'"
                    ' Within each code the newest doctor_ymd comes first, and the dedupe loop
                    ' relies on that.
                    strSql &= " ORDER BY doctor_code ASC, doctor_ymd DESC "
                    dt = My_SELECT(myCon, strSql, WSREC.DBDir)

                    If dt.Rows.Count > 0 Then
                        For Each DtRow As DataRow In dt.Rows
                            ' Adds only the first row of each code, which is its newest entry:
                            ' rows (01, newer name A) and (01, older name B) yield only "01 A".
                            If Trim(Jinchal) <> Trim(DtRow(0)) Then
                                cmbJinchal.Properties.Items.Add(Trim(DtRow(0)) & " " & Trim(DtRow(1)))
                                Jinchal = Trim(DtRow(0))
                            End If
                        Next
                    End If
                    dt = Nothing
                    ' Index 0 is the "00 전   체" entry, which TreeMcload and MuLoad read as no
                    ' single doctor.
                    cmbJinchal.SelectedIndex = 0
                    Exit Sub

                Case ConsultDoctorCombo.Name

                    Dim Consult As String = ""
                    ConsultDoctorCombo.Properties.Items.Clear()
                    ConsultDoctorCombo.Properties.Items.Add("00 전   체")
                    strSql = " SELECT doctor_code, doctor_myung FROM doctor "
                    strSql &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & ReferenceYmd & "' ) "
                    strSql &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ReferenceYmd & "' AND doctor_jungji >= '" & ReferenceYmd & "' ))"
                    strSql &= " ORDER BY doctor_code ASC, doctor_ymd DESC "
                    dt = My_SELECT(myCon, strSql, WSREC.DBDir)
                    If dt.Rows.Count > 0 Then
                        For Each DtRow As DataRow In dt.Rows
                            If Trim(Consult) <> Trim(DtRow(0)) Then
                                ConsultDoctorCombo.Properties.Items.Add(Trim(DtRow(0)) & " " & Trim(DtRow(1)))
                                Consult = Trim(DtRow(0))
                            End If
                        Next
                    End If
                    dt = Nothing

                    Idx = ConsultDoctorCombo.Properties.Items.Count
                    ' Selected by text; it equals the first item added.
                    ConsultDoctorCombo.Text = "00 전   체"
                    Exit Sub

                Case cmbYmok.Name

                    ' The items depend on cmbYhang's two-digit group; with cmbYhang empty the
                    ' method returns before clearing, so the old items stay.
                    Code = Strings.Left(cmbYhang.Text, 2)
                    If Code = "" Then Exit Sub

                    cmbYmok.Properties.Items.Clear()
                    cmbYmok.Properties.Items.Add("   ")
                    strSql = " SELECT MID(kt_code, 3, 2), kt_myung FROM kt "
                    ' Lists the codes inside that group and skips its xx00 name row: with group
                    ' "03", row 0305 becomes item "05 name".
                    strSql &= " WHERE LEFT(kt_code,2) = '" & Code & "'"
                    strSql &= " AND RIGHT(kt_code, 2) <> '00' "
                    strSql &= " ORDER BY RIGHT(kt_code,2) ASC "

                Case DepartmentCombo.Name

                    DepartmentCombo.Properties.Items.Clear()
                    strSql = " SELECT MID(kt_code, 3, 2) AS code, kt_myung FROM kt "
                    strSql &= " WHERE LEFT(kt_code, 2) = '19' "
                    strSql &= " AND MID(kt_code, 3, 2) <> '00' "
                    ' Same group 19 that TreeMcload and Ohno use for department names. There is no
                    ' blank entry, and descending order puts the highest code first, which the
                    ' shared tail then selects.
                    strSql &= " ORDER BY kt_code DESC"

                Case cmbYhang.Name

                    cmbYhang.Properties.Items.Clear()
                    cmbYhang.Properties.Items.Add("00 전 체")
                    strSql = "SELECT LEFT(kt_code, 2), kt_myung FROM kt "
                    ' Takes only group name rows, where the rest of the code is exactly "00", for
                    ' groups up to "15", behind an "00 전 체" entry.
                    strSql &= " WHERE MID(kt_code, 3) ='00'"
                    strSql &= " AND LEFT(kt_code, 2) <= '15' "
                    strSql &= " ORDER BY kt_code ASC "

                Case BodyPartCombo.Name, cmbjangbi.Name, cmbSjangbi.Name, XrayCombo.Name

                    Dim Kind As String = ""
                    Select Case Cmb.Name
                        ' Each of these combos reads its own kt group: 43, 44, 45 or 46.
                        Case BodyPartCombo.Name
                            Kind = "43"
                        Case cmbjangbi.Name
                            Kind = "44"
                        Case cmbSjangbi.Name
                            Kind = "45"
                        Case XrayCombo.Name
                            Kind = "46"
                    End Select

                    Cmb.Properties.Items.Clear()

                    ' These combos are left with no selected item after filling.
                    blnIndex = False
                    strSql = " SELECT MID(kt_code, 3, 2), kt_myung FROM kt "
                    strSql &= " WHERE LEFT(kt_code, 2) = '" & Kind & "' "
                    strSql &= " AND MID(kt_code, 3, 2) <> '00' "
                    '만약에 장비분류시 초음파이면
                    If Cmb.Name = cmbSjangbi.Name Then
                        ' Only rows whose kt_kita equals Code; called without Code, only rows with
                        ' an empty kt_kita match.
                        strSql &= "  AND  kt_kita = '" & Code & "' "
                    End If
                    strSql &= " ORDER BY kt_code ASC "

                Case cmbPacs.Name
                    cmbPacs.Properties.Items.Clear()
                    cmbPacs.Properties.Items.Add("")
                    ' The item shows the first two characters of kt_kita instead of the code, and
                    ' the string range excludes '4700' itself and stops before group 48.
                    strSql = " SELECT LEFT(kt_kita, 2) AS modality, kt_myung FROM kt "
                    strSql &= " WHERE kt_code > '4700' "
                    strSql &= " AND kt_code < '4800' "
                    strSql &= " ORDER BY kt_code ASC "
                Case cmbMmyung.Name
                    cmbMmyung.Properties.Items.Clear()
                    cmbMmyung.Properties.Items.AddRange(New String() {"01 명칭", "02 코드", "03 약수가명칭", "04 약수가코드"})
                    cmbMmyung.SelectedIndex = 0
                    Exit Sub
                Case cmbYmyung.Name
                    cmbYmyung.Properties.Items.Clear()
                    cmbYmyung.Properties.Items.AddRange(New String() {"01 명칭", "02 코드", "03 전산코드"})
                    cmbYmyung.SelectedIndex = 0
                    Exit Sub
                Case cmbYran.Name
                    cmbYran.Properties.Items.Clear()
                    ' These labels use the stored codes directly ("3 비급여", "4 100/100"), unlike
                    ' the relabelled text MdTriangle writes into the item sheet.
                    cmbYran.Properties.Items.AddRange(New String() {"0 전체", "1 보험100%", "3 비급여", "4 100/100", "5 삭제", "6 삭제(공상제외)", "9 Free",
                                                                    "A 100/50", "B 100/80", "D 100/30", "E 100/90"})

                    cmbYran.SelectedIndex = 0
                    Exit Sub
                Case cmbSmyung.Name
                    cmbSmyung.Properties.Items.Clear()
                    cmbSmyung.Properties.Items.AddRange(New String() {"01 명칭", "02 코드"})
                    cmbSmyung.SelectedIndex = 0
                    Exit Sub
                Case cmbGrpCheck.Name
                    cmbGrpCheck.Properties.Items.Clear()
                    ' cmbGrpCheck and EtcCategoryCombo get no selected index after filling.
                    cmbGrpCheck.Properties.Items.AddRange(New String() {"0 일반묶음", "1 그룹묶음"})
                    Exit Sub
                Case EtcCategoryCombo.Name
                    EtcCategoryCombo.Properties.Items.Clear()
                    EtcCategoryCombo.Properties.Items.AddRange(New String() {"  해당없음", "1 검진", "2 만성질환", "3 무료진찰", "4 기타"})
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

            ' Shared tail for the query cases: each row becomes the first column, a space, then
            ' the second column.
            dt = My_SELECT(myCon, strSql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For Each DtRow As DataRow In dt.Rows
                    Cmb.Properties.Items.Add(Trim(DtRow(0)) & " " & Trim(DtRow(1)))
                Next

            End If

            dt = Nothing

            If Cmb.Properties.Items.Count > 0 Then
                If blnIndex Then
                    ' TabClickCheck is True only for the duration of this selection and is reset
                    ' right after.
                    TabClickCheck = True
                    Cmb.SelectedIndex = 0
                    TabClickCheck = False
                End If
            End If
        Catch ex As Exception
            ErrLog2("콤보박스 아이템 생성 - " & ex.Message, True) ' 오류작성
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds CategoryTree as 전체, then one node per department code, then large, middle and small
    ''' group levels beneath it. Each node's ImageKey carries its path as "m" + department + "^" +
    ''' large + "^" + middle + "^" + small, which Tv_AfterSelect splits and passes to MuLoad. hKey,
    ''' lKey and mKey hold the index of the last node added at each level, and they stay correct
    ''' only because the rows come sorted by those same four columns.
    ''' </summary>
    Public Sub TreeMcload()
        Dim mc As New mcRecord
        Dim dt As DataTable
        Dim strSql, strKey As String
        Dim OldKey As String = ""
        Dim oldLgroup As String = ""
        Dim oldMgroup As String = ""
        Dim oldSgroup As String = ""
        Dim kText As String
        Dim hKey As Integer
        Dim lKey As Integer = -1
        Dim mKey As Integer = -1

        Me.CategoryTree.Nodes.Clear()

        mc.Jinchal = Strings.Left(cmbJinchal.Text, 2)
        ' Anything below "01" as a string, such as "" or the "00" of "00 전   체", becomes "00",
        ' meaning no single doctor.
        If Trim(mc.Jinchal) < "01" Then mc.Jinchal = "00"

        Try
            strSql = " SELECT DISTINCT mc_code, " & _
                                      " mc_hmcode," & _
                                      " mc_lgroup," & _
                                      " mc_mgroup," & _
                                      " mc_sgroup FROM mc "
            If Trim(mc.Jinchal) <> "00" Then
                strSql &= " WHERE mc_jinchal = '" & mc.Jinchal & "' "
            Else
                ' The 00 case also takes bundles whose mc_jinchal is blank.
                strSql &= " WHERE ( mc_jinchal = '' OR mc_jinchal = '00' ) "
            End If
            ' 사용 keeps bundles not suspended or suspended after today, 중지 keeps those suspended on
            ' or before today, and any other mode adds no filter.
            If SearchButton1.SearchGubun = SearchKind.사용 Then
                strSql &= String.Format(" AND (mc_jungji = '' OR mc_jungji > '{0}')", TodayYmd)
            ElseIf SearchButton1.SearchGubun = SearchKind.중지 Then
                strSql &= String.Format(" AND mc_jungji <> '' AND mc_jungji <= '{0}'", TodayYmd)
            End If
            strSql &= " ORDER BY mc_hmcode ASC, mc_lgroup ASC, mc_mgroup ASC, mc_sgroup ASC "

            dt = My_SELECT(myCon, strSql, WSREC.DBDir)
            ' With no rows the tree stays empty, without even the 전체 node.
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            '전체 추가
            Me.CategoryTree.Nodes.Add("전체").ImageKey = "m" & "00" & "^" & "^" & "^"
            ' Node 0 is the 전체 node added just above; its key "m00^^^" makes Tv_AfterSelect call
            ' MuLoad with no department or group filter.
            For Each Dtrow As DataRow In dt.Rows

                ' Only the first two characters of mc_hmcode form the department key, and rows
                ' where it is blank are skipped.
                strKey = Strings.Left(Trim(Dtrow("mc_hmcode") & ""), 2)

                mc.Lgroup = Trim(Dtrow("mc_lgroup") & "")
                mc.Mgroup = Trim(Dtrow("mc_mgroup") & "")
                mc.Sgroup = Trim(Dtrow("mc_sgroup") & "")

                If Trim(strKey) <> "" Then

                    With CategoryTree
                        '-- Mid키가 바뀌면
                        If Trim(OldKey) <> Trim(strKey) Then
                            ' hKey starts at 0, so the first heading becomes node 1, after 전체.
                            hKey = hKey + 1
                            lKey = -1
                            ' The heading name comes from kt group 19, and code 99 is labelled
                            ' 일반묶음 instead.
                            kText = ktNameSeek("19" & strKey, "kt")
                            If strKey = "99" Then kText = "일반묶음"
                            .Nodes.Add(kText).ImageKey = "m" & strKey & "^" & "^" & "^"

                            OldKey = Trim(strKey)
                            ' A new heading clears the remembered group codes, so the same group
                            ' code under another department still gets its own node.
                            oldLgroup = ""
                            oldMgroup = ""
                            oldSgroup = ""
                        End If

                        If Trim(oldLgroup) <> Trim(mc.Lgroup) Then
                            lKey = lKey + 1
                            mKey = -1
                            ' The level argument 0, 1 or 2 matches the values 묶음그룹등록 writes to
                            ' gb_index for large, middle and small groups; the middle and small
                            ' lookups also pass their parent codes.
                            mc.LgroupName = groupNameSeek("00", strKey, 0, mc.Lgroup, "", "", False)
                            .Nodes(hKey).Nodes.Add(mc.LgroupName).ImageKey = "m" & strKey & "^" & mc.Lgroup & "^" & "^"
                            oldLgroup = Trim(mc.Lgroup)
                            oldMgroup = ""
                            oldSgroup = ""
                        End If

                        If Trim(oldMgroup) <> Trim(mc.Mgroup) Then
                            mKey = mKey + 1
                            mc.MgroupName = groupNameSeek("00", strKey, 1, mc.Mgroup, mc.Lgroup, "", False)
                            .Nodes(hKey).Nodes(lKey).Nodes.Add(mc.MgroupName).ImageKey = "m" & strKey & "^" & mc.Lgroup & "^" & mc.Mgroup & "^"
                            oldMgroup = Trim(mc.Mgroup)
                            oldSgroup = ""
                        End If

                        ' Small groups are leaves, so no counter is kept for them.
                        If Trim(oldSgroup) <> Trim(mc.Sgroup) Then
                            mc.SgroupName = groupNameSeek("00", strKey, 2, mc.Sgroup, mc.Lgroup, mc.Mgroup, False)
                            .Nodes(hKey).Nodes(lKey).Nodes(mKey).Nodes.Add(mc.SgroupName).ImageKey = "m" & strKey & "^" & mc.Lgroup & "^" & mc.Mgroup & "^" & mc.Sgroup
                            oldSgroup = Trim(mc.Sgroup)
                        End If
                    End With

                End If
            Next

            dt = Nothing
        Catch err As Exception
            dt = Nothing
            ErrLog2("treeview 관련 - " & err.Message, True) ' 오류작성
        End Try

    End Sub

    Private Sub Tv_AfterSelect(ByVal sender As Object,
                               ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles CategoryTree.AfterSelect
        Dim mc As New mcRecord
        Dim Buser As String
        Dim tKey As String
        Dim parts() As String

        ' The key is parsed by position: "m19^A^B^C" gives Buser "19" and groups A, B and C.
        tKey = CategoryTree.SelectedNode.ImageKey

        If Strings.Left(tKey, 1) = "m" Then
            parts = Split(tKey, "^")
            Buser = Mid(parts(0), 2, 2)
            mc.Lgroup = parts(1)
            mc.Mgroup = parts(2)
            mc.Sgroup = parts(3)

            If Trim(Buser) <> "" Then
                ' The key carries no doctor, so the current cmbJinchal choice is read again with
                ' the same "00" rule as TreeMcload.
                mc.Jinchal = Strings.Left(Trim(cmbJinchal.Text), 2)
                If Trim(mc.Jinchal) < "01" Then mc.Jinchal = "00"
                MuLoad(mc.Jinchal, Buser, mc.Lgroup, mc.Mgroup, mc.Sgroup)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads matching bundles into BundleSpread, narrowing by doctor, by department and by each
    ''' non-blank group level, plus the same 사용/중지 filter as the tree. With all defaults it lists
    ''' bundles of every department whose mc_jinchal is "00" or blank.
    ''' </summary>
    Private Sub MuLoad(Optional Jinchal As String = "00", Optional Buser As String = "00", Optional lGroup As String = "", Optional mGroup As String = "", Optional sGroup As String = "")
        Dim dt As DataTable
        Dim Idx As Long
        Dim strSql As String = " SELECT mc_code, mc_myung, mc_jinchal, mc_grpcheck, mc_jungji FROM mc WHERE 1=1 "

        If Jinchal <> "00" Then
            strSql &= $" AND mc_jinchal = '{Jinchal}' "
        Else
            strSql &= " AND mc_jinchal IN ('00', '') "
        End If

        If Buser <> "00" Then
            strSql &= " AND mc_hmcode = '" & Buser & "'"
        End If

        If Trim(lGroup) <> "" Then
            strSql &= " AND mc_lgroup = '" & lGroup & "' "
        End If

        If Trim(mGroup) <> "" Then
            strSql &= " AND mc_mgroup = '" & mGroup & "' "
        End If

        If Trim(sGroup) <> "" Then
            strSql &= " AND mc_sgroup = '" & sGroup & "' "
        End If

        If SearchButton1.SearchGubun = SearchKind.사용 Then
            strSql &= $" AND (mc_jungji = '' OR mc_jungji > '{TodayYmd}')"
        ElseIf SearchButton1.SearchGubun = SearchKind.중지 Then
            strSql &= $" AND mc_jungji <> '' AND mc_jungji <= '{TodayYmd}'"
        End If

        strSql &= " ORDER BY mc_code ASC, mc_jinchal "

        dt = My_SELECT(myCon, strSql, WSREC.DBDir)

        With BundleSpread.ActiveSheet
            ' Rows are cleared before the result is checked, so an empty result leaves an empty
            ' sheet.
            .RowCount = 0
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            ' One row per result; Idx, a Long starting at 0, walks them in query order.
            .RowCount = dt.Rows.Count

            For Each DtRow As DataRow In dt.Rows
                Dim mcJungji As String = Trim(DtRow("mc_jungji") & "")

                .Cells(Idx, .Columns("묶음코드").Index).Value = Trim(DtRow("mc_code"))
                .Cells(Idx, .Columns("묶음명칭").Index).Value = Trim(DtRow("mc_myung") & "")
                .Cells(Idx, .Columns("진").Index).Value = Trim(DtRow("mc_jinchal") & "")
                .Cells(Idx, .Columns("그룹").Index).Value = Trim(DtRow("mc_grpcheck") & "")

                ' A suspended bundle turns red only outside 사용 mode and only once its suspension
                ' date has arrived; in 사용 mode such rows are already filtered out.
                If Not String.IsNullOrWhiteSpace(mcJungji) Then
                    If SearchButton1.SearchGubun <> SearchKind.사용 Then
                        If mcJungji <= TodayYmd Then
                            .Rows(Idx).ForeColor = Color.Red
                        End If
                    End If
                End If

                Idx = Idx + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Appends the mcc name rows of one bundle code, ordered by cc_gubun then cc_dup, each into the
    ''' first empty row after the target sheet's last data row. Gubun 0 sends 'A' rows to
    ''' DetailSpread column 2; any other Gubun sends 'A' rows to BundleItemSheet and 'C' rows to
    ''' ItemSpreadC, both in column 1. Other cc_gubun values are ignored, and the letter match
    ''' ignores case.
    ''' </summary>
    Private Sub Denjang(ByVal Code As String, Optional Gubun As Integer = 0)
        Dim strSql As String
        Dim dt As DataTable
        Dim Idx As Integer

        strSql = " SELECT cc_gubun, cc_myung FROM mcc "
        strSql += " WHERE cc_mccode = '" & Code & "' "
        strSql += " ORDER BY cc_gubun ASC, cc_dup ASC "
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each DtRow As DataRow In dt.Rows
            If Gubun = 0 Then
                If UCase(DtRow("cc_gubun")) = "A" Then
                    With DetailSpread.ActiveSheet
                        Idx = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        .Cells(Idx, 2).Value = Trim(DtRow("cc_myung") & "")
                    End With
                End If
            Else
                If UCase(DtRow("cc_gubun")) = "A" Then
                    ' Ohno calls this with 1 right after MdLoad, so these names land below
                    ' whatever data the item sheet holds at that point.
                    With BundleItemSheet.ActiveSheet
                        Idx = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        .Cells(Idx, 1).Value = Trim(DtRow("cc_myung") & "")
                    End With
                ElseIf UCase(DtRow("cc_gubun")) = "C" Then
                    With ItemSpreadC.ActiveSheet
                        Idx = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        .Cells(Idx, 1).Value = Trim(DtRow("cc_myung") & "")
                    End With
                End If
            End If
        Next

        dt = Nothing

    End Sub
End Class
