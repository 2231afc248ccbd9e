Imports pelnodexModCommon.modCommon

''' <summary>
''' Drug/fee master: a code in ys (hys) with its dated prices in jk (hjk), the summary row in yj (hyj),
''' and every change logged in yslog/jklog (hyslog/hjklog). The Shared members are the log helpers
''' the price update and purchase screens call.
''' </summary>
Public Class frm약수가등록
    ''' <summary>
    ''' Supplies the window title, the permission checks and the user ID on every log entry and
    ''' saved row.
    ''' </summary>
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Passed to LoginLogInsert_Out when the form closes.
    ''' </summary>
    Friend LogAuto As Integer
    ''' <summary>
    ''' When True, a successful save closes the form instead of reloading the list and the code.
    ''' </summary>
    Public OrderLoadChk As Boolean
    ''' <summary>
    ''' Selects the h-prefixed tables through Tb and the herbal program name. It also skips the
    ''' permission checks in save and delete.
    ''' </summary>
    Protected Han As Boolean
    ''' <summary>
    ''' Guards FirstSetting so it runs only once.
    ''' </summary>
    Private _set As Boolean
    ''' <summary>
    ''' Apply dates loaded by CodeLoad. Save deletes those no longer in the grid, and Delete logs
    ''' each of them.
    ''' </summary>
    Private _ymds As New List(Of String)

    Public Sub New()
        For Each t In {"br", "hbr", "sugaclassbases", "sknames"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' For example, Tb(True, "jk") gives "hjk" and Tb(False, "jk") gives "jk".
    ''' </summary>
    Private Shared Function Tb(han As Boolean, name As String) As String
        Return If(han, "h", "") & name
    End Function

    Private ReadOnly Property ProgNm As String
        Get
            Return If(Han, "한방약수가등록", "약수가등록")
        End Get
    End Property

#Region "Log helpers"
    Private Shared Function RowsText(t As DataTable) As String
        ' Values in each row are trimmed and joined with "|", and rows are joined with line feeds.
        ' An empty table gives "", which callers read as "row does not exist".
        Return String.Join(vbLf, t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) Trim(v & "")))))
    End Function

    Public Shared Function ysDataToString(code As String, han As Boolean) As String
        Return RowsText(PQ($"SELECT * FROM {Tb(han, "ys")} WHERE ys_code = @p0", code))
    End Function

    Public Shared Function JkDataToString(code As String, ymd As String, han As Boolean) As String
        Return RowsText(PQ($"SELECT * FROM {Tb(han, "jk")} WHERE jk_code = @p0 AND jk_ymd = @p1 ORDER BY jk_ycode", code, ymd))
    End Function

    Public Shared Function JkExists(code As String, ymd As String, han As Boolean) As Boolean
        Return PQ($"SELECT 1 FROM {Tb(han, "jk")} WHERE jk_code = @p0 AND jk_ymd = @p1 LIMIT 1", code, ymd).Rows.Count > 0
    End Function

    Public Shared Function YsLogExists(code As String, han As Boolean) As Boolean
        Return PQ($"SELECT 1 FROM {Tb(han, "yslog")} WHERE ys_code = @p0 LIMIT 1", code).Rows.Count > 0
    End Function

    Public Shared Function JkLogExists(code As String, ymd As String, han As Boolean) As Boolean
        Return PQ($"SELECT 1 FROM {Tb(han, "jklog")} WHERE jk_code = @p0 AND jk_ymd = @p1 LIMIT 1", code, ymd).Rows.Count > 0
    End Function

    ''' <summary>Logs the row as it is now. gubun: A first state, C/U change, D before delete.</summary>
    Public Shared Sub YsLogSave(gubun As String, userId As String, code As String, han As Boolean)
        ' log_date is the database server's time as a 14-digit string. log_data is the row as it
        ' is at the moment of the call, so calling before a write records the old state and
        ' calling after records the new one.
        PX($"INSERT INTO {Tb(han, "yslog")} (log_gubun, log_user, log_date, ys_code, log_data) VALUES (@p0, @p1, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), @p2, @p3)",
           gubun, userId, code, ysDataToString(code, han))
    End Sub

    Public Shared Sub jkLogSave(gubun As String, userId As String, code As String, ymd As String, han As Boolean)
        PX($"INSERT INTO {Tb(han, "jklog")} (log_gubun, log_user, log_date, jk_code, jk_ymd, log_data) VALUES (@p0, @p1, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), @p2, @p3, @p4)",
           gubun, userId, code, ymd, JkDataToString(code, ymd, han))
    End Sub
#End Region

    Public Sub FirstSetting()
        If _set Then Exit Sub
        _set = True
        ' FirstSetting is called from Form_Load and from YakgaQuery_SugaQuery_JaeQuery, so an
        ' outside caller can open a code before the form is shown.
        Text = SetFormText(ProgNm, cUsrR.ID)
        txtCode.MaxLength = 8 : txtHmcode.MaxLength = 4 : txtJungji.MaxLength = 8
        PanelsSetting()
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FirstSetting()
        ' If a caller already opened a code, the list it loaded is kept.
        If txtCode.Text = "" Then ListLoad()
    End Sub

    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        LoginLogInsert_Out(LogAuto, cUsrR, ProgNm)
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>Opens the given code (or the first code whose computer code / name matches) on the screen.</summary>
    Public Sub YakgaQuery_SugaQuery_JaeQuery(code As String, yCode As String, myung As String, gubun As String)
        FirstSetting()
        If code = "" AndAlso (yCode & myung) <> "" Then
            ' Each condition applies only when its parameter is non-empty. For example, yCode ""
            ' and myung "abc" search names LIKE "%abc%" and take the lowest matching jk_code.
            code = PV($"SELECT jk_code FROM {Tb(Han, "jk")} WHERE (@p0 <> '' AND jk_ycode = @p0) OR (@p1 <> '' AND jk_kormyung LIKE @p1) ORDER BY jk_code LIMIT 1", yCode, If(myung = "", "", "%" & myung & "%"))
        End If
        ' Putting the code in the search box filters the list to that code.
        txtSearch.Text = code
        ListLoad()
        CodeLoad(code)
    End Sub

    Private Sub ListLoad()
        Dim ys = Tb(Han, "ys"), jk = Tb(Han, "jk")
        ' Each ys code is joined to its latest-dated jk row. Codes with no jk row are still
        ' listed, with empty price columns. The search text matches as a substring, and at most
        ' 2000 rows are shown.
        grdList.DataSource = PQ($"SELECT y.ys_code AS 코드, j.jk_ycode AS 전산코드, j.jk_kormyung AS 명칭, y.ys_jungji AS 정지 FROM {ys} y
LEFT JOIN {jk} j ON j.jk_code = y.ys_code AND j.jk_ymd = (SELECT MAX(jk_ymd) FROM {jk} WHERE jk_code = y.ys_code)
WHERE y.ys_code LIKE @p0 OR j.jk_ycode LIKE @p0 OR j.jk_kormyung LIKE @p0 ORDER BY y.ys_code LIMIT 2000", "%" & Trim(txtSearch.Text) & "%")
    End Sub

    Private Sub Clear(Optional code As String = "")
        For Each t In {txtCode, txtYcode, txtMyung, txtHmcode, txtBunryu, txtYakgu, txtDanwi, txtSungbun, txtJungji}
            t.Text = ""
        Next
        ' The optional code is kept in txtCode, so CodeLoad can clear the screen without losing
        ' it.
        txtCode.Text = code
        grdJk.Rows.Clear()
        _ymds.Clear()
        PanelsClear()
    End Sub

    Private Sub CodeLoad(code As String)
        Clear(code)
        If code = "" Then Exit Sub
        Dim y = PQ($"SELECT * FROM {Tb(Han, "ys")} WHERE ys_code = @p0", code)
        If y.Rows.Count > 0 Then
            With y.Rows(0)
                txtHmcode.Text = Trim(!ys_hmcode & "") : txtBunryu.Text = Trim(!ys_bunryu & "") : txtYakgu.Text = Trim(!ys_yakgu & "")
                txtDanwi.Text = Trim(!ys_danwi & "") : txtSungbun.Text = Trim(!ys_sungbun & "") : txtJungji.Text = Trim(!ys_jungji & "")
            End With
        End If
        PanelsLoad(code, y)
        For Each r As DataRow In PQ($"SELECT * FROM {Tb(Han, "jk")} WHERE jk_code = @p0 ORDER BY jk_ymd DESC", code).Rows
            ' Rows arrive newest first, so the computer code and name come from the newest row
            ' where each is non-empty.
            txtYcode.Text = If(txtYcode.Text = "", Trim(r!jk_ycode & ""), txtYcode.Text)
            txtMyung.Text = If(txtMyung.Text = "", Trim(r!jk_kormyung & ""), txtMyung.Text)
            ' Val turns blank or NULL prices into 0.
            grdJk.Rows.Add(Trim(r!jk_ymd & ""), Trim(r!jk_bogu & ""), Val(r!jk_bodanga & ""), Val(r!jk_jbdanga & ""), Val(r!jk_ildanga & ""))
            _ymds.Add(Trim(r!jk_ymd & ""))
        Next
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ListLoad()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then ListLoad() : e.SuppressKeyPress = True
    End Sub

    Private Sub grdList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdList.CellClick
        ' Column 0 of the list is the code.
        If e.RowIndex >= 0 Then CodeLoad(GV(grdList, e.RowIndex, 0))
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Clear()
        ' A new code starts with one price row for today, with kind "1" and all three prices at 0.
        grdJk.Rows.Add(Format(Now, "yyyyMMdd"), "1", 0, 0, 0)
        txtCode.Focus()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim code = Trim(txtCode.Text)
        ' Commits any cell still being edited, so the values read below include it.
        grdJk.EndEdit()
        ' Grid rows with an empty date are ignored rather than rejected.
        Dim rows = grdJk.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Trim(r.Cells(0).Value & "") <> "").ToList
        If code = "" OrElse Trim(txtMyung.Text) = "" Then Msg("코드와 명칭을 입력하세요.") : Exit Sub
        ' Each kept date must be 8 characters and numeric. For example, "2401" is rejected.
        If rows.Count = 0 OrElse rows.Any(Function(r) Not (Len(Trim(r.Cells(0).Value & "")) = 8 AndAlso IsNumeric(r.Cells(0).Value))) Then
            Msg("적용일자(yyyyMMdd)와 단가를 입력하세요.") : Exit Sub
        End If
        If Not Han AndAlso AuthInsertUpdate(cUsrR, ProgNm, "ys", New String() {"ys_code"}, New String() {code}) = False Then Exit Sub
        Dim uid = cUsrR.ID, ys = Tb(Han, "ys"), jk = Tb(Han, "jk")

        Dim before = ysDataToString(code, Han)
        ' An existing row that has never been logged first gets an "A" entry holding its current
        ' state, so the log has a starting point before the change.
        If before <> "" AndAlso Not YsLogExists(code, Han) Then YsLogSave("A", uid, code, Han)
        Dim sc = UserSugaClassBases1.Save(), bg As Bigeubyeo = User비급여보고1.BigeubyeoSave()
        ' This is an upsert on ys_code. ys_etc25 stores the report subject, kind and name
        ' concatenated.
        PX($"INSERT INTO {ys} (ys_code, ys_hmcode, ys_bunryu, ys_yakgu, ys_danwi, ys_sungbun, ys_jungji, ys_username, ys_class, ys_lclass, ys_mclass, ys_sclass, ys_etc23, ys_etc24, ys_etc25)
VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14)
ON DUPLICATE KEY UPDATE ys_hmcode = @p1, ys_bunryu = @p2, ys_yakgu = @p3, ys_danwi = @p4, ys_sungbun = @p5, ys_jungji = @p6, ys_username = @p7,
ys_class = @p8, ys_lclass = @p9, ys_mclass = @p10, ys_sclass = @p11, ys_etc23 = @p12, ys_etc24 = @p13, ys_etc25 = @p14",
           code, Trim(txtHmcode.Text), Trim(txtBunryu.Text), Trim(txtYakgu.Text), Trim(txtDanwi.Text), Trim(txtSungbun.Text), Trim(txtJungji.Text), uid,
           Trim(sc.YsClass & ""), sc.Lclass & "", sc.Mclass & "", Trim(sc.Sclass & ""), bg.exGubun, bg.nhicCode, bg.nhicSubject & bg.nhicGubun & bg.nhicName)
        ' A new row is logged as "A". A changed row is logged as "U". An unchanged row is not
        ' logged.
        If before = "" Then
            YsLogSave("A", uid, code, Han)
        ElseIf before <> ysDataToString(code, Han) Then
            YsLogSave("U", uid, code, Han)
        End If

        Dim ymds = rows.Select(Function(r) Trim(r.Cells(0).Value & "")).ToList
        ' Dates that were loaded but are no longer in the grid are logged as "D" before their jk
        ' rows are deleted.
        For Each y In _ymds.Where(Function(d) Not ymds.Contains(d))
            jkLogSave("D", uid, code, y, Han)
            PX($"DELETE FROM {jk} WHERE jk_code = @p0 AND jk_ymd = @p1", code, y)
        Next
        For Each r In rows
            Dim ymd = Trim(r.Cells(0).Value & "")
            Dim p As Object() = {code, ymd, Trim(txtYcode.Text), Trim(txtMyung.Text), Trim(r.Cells(1).Value & ""), Val(r.Cells(2).Value & ""), Val(r.Cells(3).Value & ""), Val(r.Cells(4).Value & ""), uid}
            If JkExists(code, ymd, Han) Then
                Dim b = JkDataToString(code, ymd, Han)
                ' As with ys, an unlogged existing price row gets a baseline "A" entry, and a "U"
                ' entry is added only if the update changed it.
                If Not JkLogExists(code, ymd, Han) Then jkLogSave("A", uid, code, ymd, Han)
                PX($"UPDATE {jk} SET jk_ycode = @p2, jk_kormyung = @p3, jk_bogu = @p4, jk_bodanga = @p5, jk_jbdanga = @p6, jk_ildanga = @p7, jk_username = @p8 WHERE jk_code = @p0 AND jk_ymd = @p1", p)
                If b <> JkDataToString(code, ymd, Han) Then jkLogSave("U", uid, code, ymd, Han)
            Else
                PX($"INSERT INTO {jk} (jk_code, jk_ymd, jk_ycode, jk_kormyung, jk_bogu, jk_bodanga, jk_jbdanga, jk_ildanga, jk_username) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", p)
                jkLogSave("A", uid, code, ymd, Han)
            End If
        Next
        ' Runs after all jk writes, so the summary takes the latest price date just saved.
        YjRefresh(code)
        PanelsSave(code, uid)
        Msg("저장되었습니다.")
        If OrderLoadChk Then Close() : Exit Sub
        ListLoad()
        CodeLoad(code)
    End Sub

    ''' <summary>Rebuilds the code's yj summary row from ys and its latest jk price.</summary>
    Private Sub YjRefresh(code As String)
        ' The delete and insert rebuild the row. A code with no jk rows leaves no yj row, because
        ' the JOIN finds nothing.
        Dim yj = Tb(Han, "yj")
        PX($"DELETE FROM {yj} WHERE ys_code = @p0", code)
        ' ys_hmcode is split into characters 1-2 and 3-4. For example, "AB12" gives "AB" and "12".
        PX($"INSERT INTO {yj} (ys_code, ys_hcode, ys_mcode, ys_jungji, ys_etc1, ys_yewe, ys_yakgu, ys_wechk, ys_jinchal, jk_ycode, jk_kormyung, jk_ymd, jk_bogu, jk_bodanga, jk_tejang, jk_bogasan)
SELECT y.ys_code, LEFT(y.ys_hmcode, 2), MID(y.ys_hmcode, 3, 2), y.ys_jungji, y.ys_etc1, y.ys_yewe, y.ys_yakgu, y.ys_wechk, y.ys_jinchal, j.jk_ycode, j.jk_kormyung, j.jk_ymd, j.jk_bogu, j.jk_bodanga, j.jk_tejang, j.jk_bogasan
FROM {Tb(Han, "ys")} y JOIN {Tb(Han, "jk")} j ON j.jk_code = y.ys_code
WHERE y.ys_code = @p0 ORDER BY j.jk_ymd DESC LIMIT 1", code)
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim code = Trim(txtCode.Text)
        ' Nothing happens unless a ys row exists for the code.
        If code = "" OrElse ysDataToString(code, Han) = "" Then Exit Sub
        If Not Han AndAlso AuthChk(cUsrR, ProgNm, "d", True) = False Then Exit Sub
        If Msg($"{code} {txtMyung.Text} 을(를) 삭제하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        ' Logs are written before the deletes, so they hold the data. The jk logs cover only the
        ' dates loaded on screen.
        YsLogSave("D", cUsrR.ID, code, Han)
        For Each y In _ymds
            jkLogSave("D", cUsrR.ID, code, y, Han)
        Next
        ' ys and yj both key on ys_code, so one statement form serves both tables.
        For Each t In {"ys", "yj"}
            PX($"DELETE FROM {Tb(Han, t)} WHERE ys_code = @p0", code)
        Next
        PX($"DELETE FROM {Tb(Han, "jk")} WHERE jk_code = @p0", code)
        ' The panels' info, image and KCD data for the code are removed too.
        PanelsDelete(code, cUsrR.ID)
        Clear()
        ListLoad()
    End Sub
End Class
