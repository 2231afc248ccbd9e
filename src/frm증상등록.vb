' Manages the cc table's entries for one section at a time. The section comes from cmbGbSection,
' and the matching choices for cmbJinchal come from stations, kt codes, labbase rows or
' JinchalLoad. Load checks the user's rights, sets up both spreads and calls GbSec. GbSec fills
' cmbJinchal for the chosen section and then calls ListLoad. ListLoad sends tab 0 to List, which
' rebuilds GeneralSpread from a query, and sends tab 1 to ListOfBunryu. Enter in txtJo and a
' change in cmbGubun re-run ListLoad with filters, and every text placed into SQL passes through
' EscapeSqlText first.
Imports briroLix.modStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports briroLix.ModKt
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm증상등록
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblJinchal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents User가나다1 As user가나다
    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents txtMyung2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlMyung2 As Panel

    ''' <summary>
    ''' Load uses this for the rights check and the window title, and FormClosed passes it to the
    ''' logout log, so it must be filled before the form loads.
    ''' </summary>
    Friend CurrentUser As New userRecord

    ''' <summary>
    ''' Passed unchanged to LoginLogInsert_Out when the form closes.
    ''' </summary>
    Friend LogAuto As Integer

    ''' <summary>
    ''' While True, a selection change in cmbGubun does not reload the list or clear txtJo.
    ''' </summary>
    Private cmbGubunEnterChecked As Boolean

    ''' <summary>
    ''' Picks the spread for the current tab: tab index 0 gives GeneralSpread, and any other index
    ''' gives DetailSpread.
    ''' </summary>
    Private ReadOnly Property SymptomSheet As FpSpread
        Get
            If sTabCC.SelectedTabPageIndex = 0 Then
                SymptomSheet = GeneralSpread
            Else
                SymptomSheet = DetailSpread
            End If
        End Get
    End Property

    Private ReadOnly Property nTab As Integer
        Get
            nTab = sTabCC.SelectedTabPageIndex
        End Get
    End Property

    ''' <summary>
    ''' Takes the first two characters of the trimmed combo key, which is one of the two-digit keys
    ''' added in AddComboBoxItemsOfGbSection, e.g. "07".
    ''' </summary>
    Private ReadOnly Property GbSection As String
        Get
            GbSection = Strings.Left(Trim$(cmbGbSection.GetValue), 2)
        End Get
    End Property


    ''' <summary>
    ''' True only for section "07" (listed as 간호기록) when the ward setting flag is also on. And does
    ''' not short-circuit, so the flag is read for every section.
    ''' </summary>
    Private ReadOnly Property 병동간호묶음세트사용 As Boolean
        Get
            병동간호묶음세트사용 = GbSection = "07" And BaseListR.병동.간호묶음세트사용
        End Get
    End Property

    ''' <summary>
    ''' Section "22" is the one listed as 외래 간호기록.
    ''' </summary>
    Private ReadOnly Property 외래간호기록 As Boolean
        Get
            외래간호기록 = GbSection = "22"
        End Get
    End Property


    Private Sub frm증상등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        LoginLogInsert_Out(LogAuto, CurrentUser, "증상등록")
    End Sub

    ''' <summary>
    ''' The items are added here, before Load, so cmbGbSection already holds "01" when Load reaches
    ''' GbSec.
    ''' </summary>
    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        AddComboBoxItemsOfGbSection()
    End Sub

    Private Sub frm증상등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GeneralSpread.Tag = "-a"
        TableCreate(myCon, "", WSREC.DBDir, "cc")
        TableCreate(myCon, "", WSREC.DBDir, "groupbase")

        ' If the check fails, the form is disposed and the rest of Load is skipped, so no spread
        ' set-up or list load happens.
        If AuthChk(CurrentUser, "증상등록", "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If

        ' Hidden by default; List shows 간호활동 again only in the ward nursing set mode.
        With GeneralSpread.ActiveSheet
            .Columns(0).Visible = False
            .Columns("간호활동").Visible = False
        End With

        With DetailSpread.ActiveSheet
            .RowHeader.Visible = False
            .ColumnHeader.Visible = False
            ' Hides columns 6 through 20 of the detail sheet along with both headers.
            .Columns(6, 20).Visible = False
        End With

        Me.Text = SetFormText("증상등록", CurrentUser.ID)
        SpreadSetCursor(Me)

        sprJo1SprWidth()

        ' Fills cmbJinchal for the default section and loads the first list.
        GbSec()

        SetTextBoxesInFormToSelectAll(Me)
    End Sub


    Private Sub AddComboBoxItemsOfGbSection()
        cmbGbSection.AddItem("01", "01 증상분류")
        cmbGbSection.AddItem("02", "02 차트증상분류")
        cmbGbSection.AddItem("03", "03 경과기록분류")
        cmbGbSection.AddItem("04", "04 의사지시기록")
        cmbGbSection.AddItem("05", "05 PT 경과기록")
        cmbGbSection.AddItem("06", "06 PT 지시오더")
        cmbGbSection.AddItem("07", "07 간호기록")
        cmbGbSection.AddItem("08", "08 예약상세사유")
        cmbGbSection.AddItem("09", "09 사회사업 상담")
        cmbGbSection.AddItem("10", "10 차트 P/I 분류")
        cmbGbSection.AddItem("11", "11 차트 P/Hx 분류")
        cmbGbSection.AddItem("12", "12 차트 S/Hx 분류")
        cmbGbSection.AddItem("13", "13 차트 F/Hx 분류")
        cmbGbSection.AddItem("14", "14 차트 ROS 분류")
        cmbGbSection.AddItem("15", "15 수술경과기록")
        cmbGbSection.AddItem("16", "16 수술간호기록")
        cmbGbSection.AddItem("17", "17 검안실경과기록")
        cmbGbSection.AddItem("18", "18 차트 PLAN 분류")
        cmbGbSection.AddItem("19", "19 차트 SE 분류")
        cmbGbSection.AddItem("20", "20 차트 LAB 분류")
        cmbGbSection.AddItem("21", "21 차트 DIAG 분류")
        cmbGbSection.AddItem("22", "22 외래 간호기록")
        ' Selecting "01" here means GbSection reads "01" until the user changes it.
        cmbGbSection.SetValue("01")
    End Sub
    ''' <summary>
    ''' EventGubun "" applies no group or name filter. "0" filters by the group taken from the first
    ''' 10 characters of cmbGubun's value. "1" also adds txtJo's text as a name filter. Schar and
    ''' Echar are passed through to List as a first-letter range.
    ''' </summary>
    Private Sub ListLoad(Optional EventGubun As String = "", Optional Schar As String = "", Optional Echar As String = "")
        Dim ccR As New ccRecord

        ccR.GbSection = Strings.Left(Trim$(cmbGbSection.GetValue), 2)

        ' An empty section does nothing at all, leaving the panel and spread as they were.
        If Trim$(ccR.GbSection) <> "" Then
            If 병동간호묶음세트사용 Then
                pnlMyung2.Visible = True
            Else
                pnlMyung2.Visible = False
            End If

            ' Tab 0 gets the filtered general list, and tab 1 is reloaded by section only.
            Select Case nTab
                Case 0
                    If EventGubun <> "" Then
                        ccR.Lgroup = Trim$(Strings.Left(cmbGubun.GetValue, 10))
                    End If
                    If EventGubun = "1" Then
                        ccR.Myung = Trim$(txtJo.Text)
                    End If

                    If 병동간호묶음세트사용 Then
                        sprJo0SprWidthNum07()
                    Else
                        sprJo0SprWidthBasic()
                    End If

                    List(ccR.GbSection, ccR.Lgroup, ccR.Myung, Schar, Echar)
                Case 1
                    ListOfBunryu(ccR.GbSection)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Enter runs the group-plus-name search, e.g. txtJo "두통" keeps only rows whose cc_myung
    ''' contains that text.
    ''' </summary>
    Private Sub txtJo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJo.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ListLoad("1")
        End Select
    End Sub
    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        If cmbGubunEnterChecked = False Then
            ' ListLoad("0") does not read txtJo, so clearing it afterwards does not affect this
            ' load.
            ListLoad("0")
            txtJo.Text = ""
            txtJo.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Empties GeneralSpread and sets the column 3 header and LabelControl9 by mode: 간호문제 for the
    ''' ward set or section "22", 증상내용 otherwise. It then queries cc and fills one spread row per
    ''' result.
    ''' </summary>
    Private Sub List(GbSection As String, Optional Bunryu As String = "", Optional Myung As String = "", Optional sChar As String = "", Optional eChar As String = "")
        Dim ccR As New ccRecord

        Dim myYmd As String = Format$(Date.Now, "yyyyMMdd")

        With GeneralSpread.ActiveSheet
            .RowCount = 0
            If 병동간호묶음세트사용 Then
                .Columns("간호활동").Visible = True
                .ColumnHeader.Cells(0, 3).Text = "간호문제"
                LabelControl9.Text = "간호문제"
            Else
                If 외래간호기록 Then
                    .ColumnHeader.Cells(0, 3).Text = "간호문제"
                    .Columns("간호활동").Visible = False
                    LabelControl9.Text = "간호문제"
                Else
                    If Not 병동간호묶음세트사용 Then
                        .Columns("간호활동").Visible = False
                    End If
                    .ColumnHeader.Cells(0, 3).Text = "증상내용"
                    LabelControl9.Text = "증상내용"
                End If
            End If
        End With

        ' Group "00" means all groups, so no cc_bunryu condition is added.
        If Trim(Bunryu) = "00" Then Bunryu = ""

        Dim ccDt As DataTable = Nothing

        Try
            Dim sQry As String = " SELECT * FROM cc "
            sQry &= " WHERE cc_gubun = '" & EscapeSqlText(GbSection) & "'"
            If Trim(Bunryu) <> "" Then
                sQry &= " AND cc_bunryu = '" & EscapeSqlText(Bunryu) & "' "
            End If

            ' A first-letter range and a name search exclude each other. With both bounds, the
            ' first character of cc_myung must be at least sChar and below eChar. For sChar "하"
            ' the upper bound is dropped, so that range stays open at the top.
            If sChar <> "" And eChar <> "" Then
                sQry &= " AND LEFT(cc_myung, 1) >= '" & EscapeSqlText(sChar) & "' "
                If sChar <> "하" Then
                    sQry &= " AND LEFT(cc_myung, 1) < '" & EscapeSqlText(eChar) & "' "
                End If
            Else
                If Trim$(Myung) <> "" Then
                    sQry &= " AND cc_myung LIKE  '%" & EscapeSqlText(Myung) & "%' "
                End If
            End If
            sQry &= " ORDER BY cc_code ASC "

            ccDt = My_SELECT(myCon, sQry, WSREC.DBDir)

            Dim i As Integer

            ' With no rows the method returns with the spread already emptied at the top.
            If ccDt.Rows.Count = 0 Then
                ccDt = Nothing
                Exit Sub
            End If

            With GeneralSpread.ActiveSheet
                ' Rows are sized first, then written in query order through the counter i.
                .RowCount = ccDt.Rows.Count
                For Each dr As DataRow In ccDt.Rows
                    ccR.Code = Trim$(dr("cc_code") & "")
                    ccR.Name = Trim$(dr("cc_etc1") & "")
                    ccR.Myung = Trim$(dr("cc_myung") & "")
                    ccR.Myung2 = Trim$(dr("cc_myung2") & "")
                    ccR.Jinchal = Trim$(dr("cc_jinchal") & "")
                    ccR.Lgroup = Trim$(dr("cc_bunryu") & "")
                    ccR.Mgroup = Trim$(dr("cc_etc2") & "")
                    ccR.Sgroup = Trim$(dr("cc_etc3") & "")

                    CellX(GeneralSpread.ActiveSheet, i, "구분").Value = GbSection
                    CellX(GeneralSpread.ActiveSheet, i, "코드").Value = ccR.Code
                    CellX(GeneralSpread.ActiveSheet, i, "이름").Value = ccR.Name
                    CellX(GeneralSpread.ActiveSheet, i, "증상내용").Value = ccR.Myung
                    ' 간호활동 is written only in the ward nursing set mode, matching the column's
                    ' visibility set above.
                    If 병동간호묶음세트사용 Then CellX(GeneralSpread.ActiveSheet, i, "간호활동").Value = ccR.Myung2
                    CellX(GeneralSpread.ActiveSheet, i, "분류").Value = ccR.Lgroup
                    If Trim$(ccR.Lgroup) <> "" Then
                        ' Group names are looked up at levels 0, 1 and 2 for the large, medium and
                        ' small group codes, and only when the code is not blank.
                        CellX(GeneralSpread.ActiveSheet, i, "분류명칭").Value = groupNameSeek(GbSection, "00", 0, ccR.Lgroup, "", "", False)
                    End If

                    ' Val returns 0 for blank, "00" or non-numeric text, which shows as all rooms.
                    ' Otherwise the code is joined with today's name, e.g. "03" becomes "03 " plus
                    ' the JinchalMyungSeek result.
                    If Val(ccR.Jinchal) = 0 Then
                        CellX(GeneralSpread.ActiveSheet, i, "진료실").Value = "00 전   체"
                    Else
                        CellX(GeneralSpread.ActiveSheet, i, "진료실").Value = ccR.Jinchal & " " & JinchalMyungSeek(ccR.Jinchal, myYmd)
                    End If
                    CellX(GeneralSpread.ActiveSheet, i, "UserName").Value = Trim$(dr("cc_username") & "")

                    CellX(GeneralSpread.ActiveSheet, i, "중분류").Value = ccR.Mgroup
                    If Trim$(ccR.Mgroup) <> "" Then
                        CellX(GeneralSpread.ActiveSheet, i, "중분류명").Value = groupNameSeek(GbSection, "00", 1, ccR.Mgroup, "", "", False)
                    End If

                    CellX(GeneralSpread.ActiveSheet, i, "소분류").Value = ccR.Sgroup
                    If Trim$(ccR.Sgroup) <> "" Then
                        CellX(GeneralSpread.ActiveSheet, i, "소분류명").Value = groupNameSeek(GbSection, "00", 2, ccR.Sgroup, "", "", False)
                    End If


                    i += 1
                Next
            End With
            ccDt = Nothing

        Catch ex As Exception
            ccDt = Nothing
            ' On an error the message is logged, and any rows already written stay in the spread.
            ErrLog2(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Matches the doctor code and keeps rows active on Ymd. A row with no stop date counts once
    ''' doctor_ymd ≤ Ymd, and a row with a stop date counts only when doctor_ymd ≤ Ymd ≤
    ''' doctor_jungji. These are string comparisons, which order yyyyMMdd dates correctly. The
    ''' newest start date comes first, and its name is returned, or "" when no row matches.
    ''' </summary>
    Public Function JinchalMyungSeek(Jinchal As String, Ymd As String) As String
        Dim sQry As String = " SELECT doctor_myung FROM doctor "
        sQry &= " WHERE doctor_code = '" & EscapeSqlText(Jinchal) & "' "
        sQry &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' ) "
        sQry &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlText(Ymd) & "' )) "

        sQry &= " ORDER BY doctor_ymd DESC "
        Dim doctorDt As DataTable = My_SELECT(myCon, sQry, WSREC.DBDir)


        If doctorDt.Rows.Count = 0 Then
            JinchalMyungSeek = ""
        Else
            JinchalMyungSeek = Trim$(doctorDt.Rows(0)("doctor_myung") & "")
        End If

        doctorDt = Nothing

    End Function

    Private Sub StationComboSet()
        ' Only stations with bsb_index '1' are added, in station order.
        Dim 병동목록 = BsBaseData.GetList("bsb_station, bsb_stationname", "AND bsb_index = '1' ORDER BY bsb_station")
        If 병동목록.Count > 0 Then
            For Each item In 병동목록
                cmbJinchal.AddItem(item.station, item.station & " " & item.stationname)
            Next
        End If
        ' When only the "00" entry exists, it is selected and the combo is locked.
        If cmbJinchal.Properties.Items.Count < 2 Then : cmbJinchal.SelectedIndex = 0 : cmbJinchal.Enabled = False : End If
    End Sub

    ''' <summary>
    ''' Keeps kt codes starting with "19" whose third and fourth characters are not "00" and whose
    ''' kt_kita matches. Those two characters become the key, e.g. "1903" gives key "03".
    ''' </summary>
    Private Sub JiwonComboSet(ByVal ktKita As String)
        Dim 지원실목록 = KtData.GetList("kt_code, kt_myung", $"
AND LEFT(kt_code, 2) = '19' 
AND MID(kt_code, 3, 2) <> '00' 
AND kt_kita = '{EscapeSqlText(ktKita)}' 
ORDER BY kt_code ASC", False)
        If Not (지원실목록.Count = 0) Then
            For Each item In 지원실목록
                Dim 지원실코드 As String = Mid(item.code, 3, 2)
                cmbJinchal.AddItem(지원실코드, 지원실코드 & " " & item.myung)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Clears the combo and always adds "00 전   체" first. Kita "11" (used for section 07) takes the
    ''' station list, and any other kita (GbSec passes "04") takes the kt list.
    ''' </summary>
    Private Sub JiwonLoad(ByVal ktKita As String)
        cmbJinchal.Properties.Items.Clear()
        cmbJinchal.AddItem("00", "00 전   체")
        If ktKita = "11" Then
            StationComboSet()
        Else
            JiwonComboSet(ktKita)
        End If
        If cmbJinchal.Properties.Items.Count < 2 Then : cmbJinchal.SelectedIndex = 0 : cmbJinchal.Enabled = False : End If

    End Sub

    ''' <summary>
    ''' Fills the combo from labbase rows with lb_index 'S', after the "00" all entry.
    ''' </summary>
    Private Sub ykLoad()
        Dim sQry As String

        cmbJinchal.Properties.Items.Clear()
        cmbJinchal.AddItem("00", "00 전   체")

        sQry = " SELECT * FROM labbase "
        sQry &= " WHERE lb_index ='S' "
        sQry &= " ORDER BY lb_code "
        Dim ykDt As DataTable = My_SELECT(myCon, sQry, WSREC.DBDir)
        ' Returning here skips the lock at the end, so the combo stays enabled holding only the
        ' "00" entry.
        If ykDt.Rows.Count = 0 Then
            ykDt = Nothing
            Exit Sub
        End If

        Dim ykCode As String
        Dim ykMyung As String

        For Each dr As DataRow In ykDt.Rows
            ykCode = Trim$(dr("lb_Code") & "")
            ykMyung = Trim$(dr("lb_myung") & "")

            cmbJinchal.AddItem(ykCode, ykCode & " " & ykMyung)

        Next
        ykDt = Nothing
        If cmbJinchal.Properties.Items.Count < 2 Then : cmbJinchal.SelectedIndex = 0 : cmbJinchal.Enabled = False : End If

    End Sub
    ''' <summary>
    ''' Clears the search and edit fields only; the section and room combos keep their selections.
    ''' </summary>
    Private Sub Init()
        txtJo.Text = ""
        txtCode.Text = ""
        txtName.Text = ""
        cmbLGroup.Text = ""
        cmbMGroup.Text = ""
        cmbSGroup.Text = ""
        txtName.Text = ""
        txtMyung.Text = ""
        txtMyung2.Text = ""
    End Sub

    Private Sub GbSec()
        Dim ccR As New ccRecord
        ' Unlike the GbSection property this does not trim before taking two characters; the
        ' Select then trims the result.
        ccR.GbSection = Strings.Left(cmbGbSection.GetValue, 2)
        ' Re-enabled first because each loader may disable the combo when it ends up with a single
        ' entry.
        cmbJinchal.Enabled = True
        Select Case Trim$(ccR.GbSection)
            Case "05"
                lblJinchal.Text = "지 원 실"
                JiwonLoad("04")
            Case "07"
                lblJinchal.Text = "병    동"
                JiwonLoad("11")
            Case "08"
                lblJinchal.Text = "예약구분"
                ykLoad()
            Case Else
                lblJinchal.Text = "진 료 실"
                JinchalLoad()
        End Select
        If Trim$(ccR.GbSection) <> "" Then
            ' Loads with no group, name or letter filter.
            ListLoad()
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing and doubles backslashes and single quotes, e.g. a'b\c becomes
    ''' a''b\\c, so the value stays inside the quoted SQL literal.
    ''' </summary>
    Private Shared Function EscapeSqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
