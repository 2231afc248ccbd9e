' Moves data between a spreadsheet, the form's editors and the cc table. A double-click or Enter
' on either spread, or Enter in txtCode, runs SprEvent, which copies the active row of
' SymptomSheet's active sheet into the text boxes and the three group combos. Each group combo is
' refilled on entry by GbComboSet, using the first ten characters of its parent combos as keys,
' and picking a parent clears its children. JinchalLoad fills cmbJinchal from the doctor table,
' and Save checks the editors and writes one row with REPLACE INTO cc. Init followed by GbSec is
' called after a section change, a cancel, a code lookup and a successful save.
Option Explicit On

Imports DevExpress.XtraEditors.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frm증상등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' While False, a change in cmbGbSection neither retitles the form nor reruns Init and GbSec.
    ''' </summary>
    Private SelectBool As Boolean           '구분칸에 선택사항이 있는지 체크

    ''' <summary>
    ''' Row is used only when KeyDownChk is True, to move the active cell there and scroll it to the
    ''' top; in every case the row actually read is the sheet's active row. nTab picks the column
    ''' layout: layout 0 takes the section from the row's "구분" cell, while layout 1 takes it from
    ''' cmbGbSection and returns early, leaving the editors untouched, unless the row's "구" cell is
    ''' "C".
    ''' </summary>
    Private Sub SprEvent(Optional ByVal Row As Int32 = 0, Optional ByVal KeyDownChk As Boolean = False)
        Dim r As New ccRecord
        Dim nowTime As String = Format(Date.Now(), "yyyyMMdd")

        With SymptomSheet.ActiveSheet

            If KeyDownChk = True Then      '엔터키로 조회하면 행선택
                .SetActiveCell(Row, 1)
                SymptomSheet.SetViewportTopRow(0, .ActiveRowIndex)
            End If

            Row = .ActiveRowIndex

            Select Case nTab
                Case 0 'Class
                    r.GbSection = Trim(.CellX(Row, "구분").Value)
                    r.Code = Trim(.CellX(Row, "코드").Value)
                    r.Name = Trim(.CellX(Row, "이름").Value)
                    r.Myung = Trim(.CellX(Row, "증상내용").Value)
                    r.Myung2 = Trim(.CellX(Row, "간호활동").Value)

                    ' LSet pads or cuts to exactly 10 characters, the fixed key width the group
                    ' combos and Save use; for example "A1" becomes "A1" followed by eight spaces.
                    r.Lgroup = LSet(Trim(.CellX(Row, "분류").Value), 10)
                    r.LgroupName = Trim(.CellX(Row, "분류명칭").Value)
                    ' Only the first two characters are kept, the same width Save takes from
                    ' cmbJinchal.Text.
                    r.Jinchal = Strings.Left(Trim(.CellX(Row, "진료실").Value), 2)

                    r.Mgroup = LSet(Trim(.CellX(Row, "중분류").Value), 10)
                    r.MgroupName = Trim(.CellX(Row, "중분류명").Value)

                    r.Sgroup = LSet(Trim(.CellX(Row, "소분류").Value), 10)
                    r.SgroupName = Trim(.CellX(Row, "소분류명").Value)

                Case 1

                    r.GbSection = Strings.Left(cmbGbSection.GetValue(), 2)
                    r.Name = Trim(.CellX(Row, "이름").Value)
                    r.Myung = Trim(.CellX(Row, "증상내용").Value)
                    r.Myung2 = Trim(.CellX(Row, "간호활동").Value)
                    r.Jinchal = Strings.Left(.CellX(Row, "진료실").Value, 2)

                    r.Lgroup = LSet(Trim(.CellX(Row, "대분류1").Value), 10)
                    r.Mgroup = LSet(Trim(.CellX(Row, "중분류1").Value), 10)
                    r.Sgroup = LSet(Trim(.CellX(Row, "소분류1").Value), 10)
                    r.Code = Trim(.CellX(Row, "코드").Value)

                    ' UCase makes the check ignore case, so "c" also passes; any other value
                    ' leaves the form as it was.
                    Select Case UCase(.CellX(Row, "구").Value)
                        Case "C"
                            r.JinchalName = Trim(.CellX(Row, "진료실명").Value)
                            r.LgroupName = Trim(.CellX(Row, "대분류2").Value)
                            r.MgroupName = Trim(.CellX(Row, "중분류2").Value)
                            r.SgroupName = Trim(.CellX(Row, "소분류2").Value)
                        Case Else
                            Exit Sub
                    End Select

            End Select
        End With

        ' The section decides where the name for the two-character Jinchal code comes from. A code
        ' whose Val is 0 (blank, "00" or non-numeric) selects the "00" entry instead, and sections
        ' outside the listed values leave cmbJinchal unchanged.
        Select Case Trim(r.GbSection)
            Case "01", "02", "03", "04", "06", "08", "22"
                If Val(r.Jinchal) = 0 Then
                    cmbJinchal.SetValue("00")
                Else
                    ' Text is set directly as code, a space and the name, the same shape
                    ' JinchalLoad uses for its items.
                    cmbJinchal.Text = r.Jinchal & " " & JinchalMyungSeek(r.Jinchal, nowTime)
                End If

            Case "05"
                If Val(r.Jinchal) = 0 Then
                    cmbJinchal.SetValue("00")
                Else
                    cmbJinchal.Text = r.Jinchal & " " & ModKt.ktNameSeek("19" & r.Jinchal, "kt")
                End If

            Case "07"
                If Val(r.Jinchal) = 0 Then
                    cmbJinchal.SetValue("00")
                Else
                    cmbJinchal.Text = r.Jinchal & " " & StationNameSeek(r.Jinchal)
                End If

        End Select

        txtCode.Text = r.Code                       '코드
        txtName.Text = r.Name                       '이름
        ' Each group combo gets the 10-character key, a space and the name. For key "A1" and name
        ' "X" the text is "A1", eight spaces, " X"; Save reads back the first ten characters
        ' trimmed to "A1" and the text from character 11 on trimmed to "X".
        cmbLGroup.Text = LSet(r.Lgroup, 10) & " " & r.LgroupName    '대분류
        cmbMGroup.Text = LSet(r.Mgroup, 10) & " " & r.MgroupName    '중분류
        cmbSGroup.Text = LSet(r.Sgroup, 10) & " " & r.SgroupName    '소분류
        txtMyung.Text = r.Myung

        txtMyung2.Text = r.Myung2

    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string; other values go through MySqlHelper.EscapeString so quotes
    ''' and backslashes can sit inside the single-quoted literals built in this class.
    ''' </summary>
    Private Function EscapeSqlValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' An empty station returns "" without a query; otherwise the name comes from
    ''' BsBaseData.GetModel, filtered on bsb_index '1' and the escaped station.
    ''' </summary>
    Private Function StationNameSeek(ByVal station As String) As String
        If station = "" Then Return ""

        Dim tmpModel = pelnodexModCommon.BsBaseData.GetModel("bsb_stationname", $"AND bsb_index = '1' AND bsb_station = '{EscapeSqlValue(station)}'")
        StationNameSeek = tmpModel.stationname
    End Function

    Private Sub sprJo_CellDoubleClick(ByVal sender As System.Object, ByVal e As CellClickEventArgs) Handles GeneralSpread.CellDoubleClick, DetailSpread.CellDoubleClick
        ' Header double-clicks are ignored, so only data cells load the editors.
        If e.ColumnHeader = True Then Exit Sub
        SprEvent()
    End Sub

    Private Sub sprJo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GeneralSpread.KeyDown, DetailSpread.KeyDown
        ' Enter reruns SprEvent on whatever row is active; no row argument is passed, so the grid
        ' does not scroll.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            SprEvent()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, a blank section in cmbGbSection stops here. Otherwise the typed code is read
    ''' before Init and GbSec run, reformatted by NumFormat and written back, then searched for in
    ''' column 1 (layout 0) or column 10 (layout 1) of the active sheet.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        Dim r As New ccRecord

        If e.KeyCode = 13 Then
            r.Gubun = Strings.Left(cmbGbSection.GetValue(), 2)

            If Trim(r.Gubun) = "" Then Exit Sub
            r.Code = Trim(txtCode.Text)
            Init()
            GbSec()

            r.Code = NumFormat(r.Code)
            txtCode.Text = r.Code

            Dim ColNo As Int32
            If nTab = 0 Then
                ColNo = 1
            Else
                ColNo = 10
            End If

            With SymptomSheet.ActiveSheet
                For i As Int32 = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    ' sender.Text is txtCode, which by now holds the reformatted code; every
                    ' matching row calls SprEvent, so with duplicates the editors show the last
                    ' match.
                    If Trim(.Cells(i, ColNo).Value) = Trim(sender.Text) Then
                        SprEvent(i, True)
                    End If
                Next

                ' SendKeys moves focus to the next control whether or not a row matched.
                SendKeys.Send("{tab}")

            End With
        End If
    End Sub

    ''' <summary>
    ''' Looks up a cc row by gubun and code and returns False, with the editors untouched, if none
    ''' exists. Otherwise it reads the first row: txtName from cc_etc1, txtMyung from cc_myung, and
    ''' the three group combos selected by value from cc_bunryu, cc_etc2 and cc_etc3.
    ''' </summary>
    Private Function Display(ByVal Gubun As String, ByVal Code As String) As Boolean

        Dim SQL As String = " SELECT * FROM cc"
        SQL = SQL & " WHERE cc_gubun = '" & EscapeSqlValue(Gubun) & "'"
        SQL = SQL & " AND cc_code = '" & EscapeSqlValue(Code) & "'"

        Dim ds As DataTable
        ds = My_SELECT(myCon, SQL, WSREC.DBDir)
        If ds.Rows.Count = 0 Then
            ds = Nothing
            Return False
        End If

        With Me
            ' Appending "" turns a DBNull field into an empty string before Trim.
            .txtName.Text = Trim(ds.Rows(0)("cc_etc1") & "")
            Dim r As New ccRecord

            r.Lgroup = Trim(ds.Rows(0)("cc_bunryu") & "")               '대분류
            r.Mgroup = Trim(ds.Rows(0)("cc_etc2") & "")                 '중분류
            r.Sgroup = Trim(ds.Rows(0)("cc_etc3") & "")                 '소분류

            .txtMyung.Text = Trim(ds.Rows(0)("cc_myung") & "")          '증상내용
            ds = Nothing

            cmbLGroup.SetValue(r.Lgroup)
            cmbMGroup.SetValue(r.Mgroup)
            cmbSGroup.SetValue(r.Sgroup)

        End With

        Return True
    End Function


    Private Sub cmbGbSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGbSection.SelectedIndexChanged
        Dim r As New ccRecord

        If SelectBool = True Then
            ' Mid from character 4 skips the two-character code and its space, so "01 Name" gives
            ' the title "★ Name ★".
            lblTitle.Text = "★ " & Mid(cmbGbSection.Text, 4) & " ★"

            r.GbSection = Strings.Left(Trim(cmbGbSection.GetValue), 2)      '구분
            Init()
            GbSec()

            cmbJinchal.SetValue("00")

        End If

    End Sub

    ''' <summary>
    ''' The section is the first two characters of cmbGbSection.Text; if it is blank the user is
    ''' warned and the combo stays empty after Clear. cmbMGroup needs a non-blank large-group key
    ''' and cmbSGroup needs both the large and middle keys, each read from the first ten characters
    ''' of the parent combo; a missing key also leaves the combo empty.
    ''' </summary>
    Private Sub GbComboSet(ByVal CmbGroup As DevExpress.XtraEditors.ComboBoxEdit)
        Dim r As New ccRecord
        Dim Level As Int32
        Dim LGrp As String = ""
        Dim MGrp As String = ""
        Dim AllReading As Boolean = False

        CmbGroup.Properties.Items.Clear()

        r.Lgroup = ""
        r.Mgroup = ""

        r.GbSection = Strings.Left(cmbGbSection.Text, 2)         '구분

        If Trim(r.GbSection) = "" Then
            Msg("구분을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If CmbGroup.Name <> cmbGubun.Name And CmbGroup.Name <> cmbLGroup.Name Then
            r.Lgroup = Trim(Strings.Left(Trim(cmbLGroup.Text), 10))         '대분류
            If Trim(r.Lgroup) = "" Then Exit Sub

            If CmbGroup.Name <> cmbMGroup.Name Then
                r.Mgroup = Trim(Strings.Left(Trim(cmbMGroup.Text), 10))     '중분류
                If Trim(r.Mgroup) = "" Then Exit Sub
            End If
        End If

        ' cmbGubun and cmbLGroup load level 0 with no parent keys, and only cmbGubun sets
        ' AllReading; cmbMGroup loads level 1 under the large key, and cmbSGroup level 2 under
        ' both keys.
        Select Case CmbGroup.Name
            Case "cmbGubun"
                Level = 0
                AllReading = True
            Case "cmbLGroup"
                Level = 0
            Case "cmbMGroup"
                Level = 1
                LGrp = r.Lgroup
            Case "cmbSGroup"
                Level = 2
                LGrp = r.Lgroup
                MGrp = r.Mgroup
        End Select

        Call SetGroupComboBox(CmbGroup, r.GbSection, "00", Level, LGrp, MGrp, AllReading)

    End Sub

    Private Sub cmbGubun_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLGroup.Enter, cmbMGroup.Enter, cmbSGroup.Enter, cmbGubun.Enter
        ' cmbGubunEnterChecked is raised only while GbComboSet runs and lowered afterwards.
        cmbGubunEnterChecked = True
        GbComboSet(CType(sender, DevExpress.XtraEditors.ComboBoxEdit))
        cmbGubunEnterChecked = False
    End Sub

    Private Sub cmbLGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLGroup.SelectedIndexChanged
        ' A new large group clears the middle and small text, so those levels must be picked
        ' again, and are refilled on entry, under the new parent.
        cmbMGroup.ResetText()
        cmbSGroup.ResetText()
    End Sub

    Private Sub cmbMGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMGroup.SelectedIndexChanged
        cmbSGroup.ResetText()
    End Sub

    ''' <summary>
    ''' Fills cmbJinchal with a "00" entry and then one entry per doctor_code in effect today:
    ''' doctor_ymd on or before today, and doctor_jungji either blank or today or later.
    ''' </summary>
    Private Sub JinchalLoad()
        Dim SQL As String           '진료실 셋트
        Dim Cord As String
        Dim Myung As String
        Dim TgtDate As String = ""
        Dim nowTime As String = Format(Date.Now(), "yyyyMMdd")

        cmbJinchal.Properties.Items.Clear()

        cmbJinchal.AddItem("00", "00 전   체")

        SQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
        SQL &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & nowTime & "' ) "
        SQL &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & nowTime & "' AND doctor_jungji >= '" & nowTime & "' ))"
        SQL &= " ORDER BY doctor_code ASC, doctor_ymd DESC "


        Dim ds As DataTable
        ds = My_SELECT(myCon, SQL, WSREC.DBDir)
        If ds.Rows.Count = 0 Then
            ds = Nothing
            Exit Sub
        End If

        For Each tmpRow As DataRow In ds.Rows
            Cord = Trim(tmpRow("doctor_code") & "")
            ' Rows arrive sorted by code and then newest doctor_ymd first, so skipping a code
            ' equal to the previous one in TgtDate keeps only the newest row per code; codes A, A,
            ' B give the items A and B.
            If Trim(TgtDate) = Trim(Cord) Then Continue For

            Myung = Trim(tmpRow("doctor_myung") & "")
            Dim tmpJungji As String = Trim(tmpRow("doctor_jungji") & "")

            cmbJinchal.AddItem(Cord, Cord & " " & Myung)
            TgtDate = Trim(Cord)
        Next

        If cmbJinchal.Properties.Items.Count < 2 Then cmbJinchal.Enabled = False

        ds = Nothing

    End Sub

#Region "버튼처리부분"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel discards the edits with the same Init and GbSec pair used after a save.
        Init()
        Call GbSec()
    End Sub


#End Region

#Region "자료갱신"
    ''' <summary>
    ''' Table에 Save
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Save()
        ' The section comes from cmbGbSection and Jinchal from the first two characters of
        ' cmbJinchal.Text; any value that sorts below "01" as a string, such as blank or "00", is
        ' stored as "00".
        Dim strSQL As String = ""
        Dim r As New ccRecord

        r.Gubun = Strings.Left(cmbGbSection.GetValue(), 2)
        r.Jinchal = Strings.Left(cmbJinchal.Text, 2)
        If Trim(r.Jinchal) < "01" Then r.Jinchal = "00"

        '------------------------------------ 기본자료 체크
        If Trim(txtCode.Text) = "" Then
            Msg("코드를 입력하세요.", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If

        ' Numeric codes pass through NumFormat, as in txtCode_KeyDown; other codes are only
        ' trimmed.
        If IsNumeric(txtCode.Text) Then
            txtCode.Text = NumFormat(txtCode.Text)
        Else
            txtCode.Text = Trim(txtCode.Text)
        End If

        r.Code = txtCode.Text
        r.Name = Trim(txtName.Text)
        r.Lgroup = Trim(Strings.Left(Trim(cmbLGroup.Text), 10))
        r.LgroupName = Trim(Mid(cmbLGroup.Text, 11))

        r.Mgroup = ""
        r.MgroupName = ""
        r.Sgroup = ""
        r.SgroupName = ""

        ' A middle group is kept only under a non-blank large group, and a small group only under
        ' a non-blank middle one, so a blank parent blanks every level below it.
        If Trim(r.Lgroup) <> "" Then
            r.Mgroup = Trim(Strings.Left(cmbMGroup.Text, 10))
            r.MgroupName = Trim(Mid(cmbMGroup.Text, 11))

            If Trim(r.Mgroup) <> "" Then
                r.Sgroup = Trim(Strings.Left(cmbSGroup.Text, 10))
                r.SgroupName = Trim(Mid(cmbSGroup.Text, 11))
            End If
        End If

        ' With 병동간호묶음세트사용 set, at least one of txtMyung and txtMyung2 must have text and both pass
        ' through SqlStr; otherwise txtMyung is required and Myung2 comes from GetMyung2 for the
        ' code.
        If 병동간호묶음세트사용 Then
            If String.IsNullOrWhiteSpace(txtMyung.Text) And String.IsNullOrWhiteSpace(txtMyung2.Text) Then
                Msg("간호문제, 간호활동을 입력하세요.", MessageBoxButtons.OK, 1, "")
                txtMyung.Focus()
                Exit Sub
            Else
                r.Myung = SqlStr(txtMyung.Text, 0)   '간호문제
                r.Myung2 = SqlStr(txtMyung2.Text, 0)   '간호활동
            End If
        Else
            If String.IsNullOrWhiteSpace(txtMyung.Text) Then
                Msg("증상내용을 입력하세요.", MessageBoxButtons.OK, 1, "")
                txtMyung.Focus()
                Exit Sub
            Else
                r.Myung = SqlStr(txtMyung.Text, 0)   '간호문제

                r.Myung2 = GetMyung2(r.Code)   '간호활동

            End If
        End If

        ' The write runs only if AuthInsertUpdate returns True for the cc key made of cc_gubun,
        ' cc_code and cc_jinchal.
        If AuthInsertUpdate(CurrentUser, "증상등록", "cc", New String() {"cc_gubun", "cc_code", "cc_jinchal"}, New String() {r.Gubun, r.Code, r.Jinchal}) Then

            '기본자료
            strSQL += String.Format(" REPLACE INTO cc 
    (cc_gubun, cc_code, cc_bunryu, cc_myung, cc_myung2,
        cc_jinchal, cc_username, cc_etc1, cc_etc2, cc_etc3,
        cc_etc4, cc_etc5) 
    VALUES( 
    '{0}', '{1}', '{2}', '{3}',
    '{4}','{5}', '{6}',
    '{7}', '{8}', '{9}',
    '', '' ) ",
    EscapeSqlValue(r.Gubun), EscapeSqlValue(r.Code), EscapeSqlValue(r.Lgroup), r.Myung, r.Myung2,
    EscapeSqlValue(r.Jinchal), EscapeSqlValue(CurrentUser.ID), EscapeSqlValue(r.Name), EscapeSqlValue(r.Mgroup), EscapeSqlValue(r.Sgroup))

            '----------------------------DB Update
            Try
                ' REPLACE deletes a row with the same unique key before inserting, so cc_etc4 and
                ' cc_etc5 are always blanked. A failure is logged and reported, and the form keeps
                ' the entered data.
                My_EXECUTE(myCon, strSQL, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(ex.Message, True)
                Msg("저장하지 못했습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End Try
            '------------------------------------------------------------------------------------

            Init()
            GbSec()
        End If

    End Sub

#End Region

End Class
