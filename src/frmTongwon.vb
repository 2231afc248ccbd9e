Imports VB = Microsoft.VisualBasic
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Partial Public Class frmTongwon
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TxtTrChart As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Stays False while the form loads so that CherbangLoad does not show its "no data" message
    ''' during FirstSetting; frmChungTong_Load sets it to True once setup is finished.
    ''' </summary>
    Dim MsgChk As Boolean

    ''' <summary>
    ''' Load order matters: the tr table is prepared, FirstSetting fills the combo, options, column
    ''' indexes and both grids, and then the header search boxes are positioned. The three handlers
    ''' below reposition every search box, including the SprTr ones, but they are attached only to
    ''' sprJr events.
    ''' </summary>
    Private Sub frmChungTong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before FirstSetting because TongwonLoad → ListLoad selects from tr in WSREC.DBDir.
        TableCreate(myCon, "", WSREC.DBDir, "tr")
        MsgChk = False
        FirstSetting()

        SprJrTrSearchLoaction()
        SetTextBoxesInFormToSelectAll(Me)

        AddHandler sprJr.Resize, Sub(a, b)
                                      SprJrTrSearchLoaction()
                                  End Sub

        AddHandler sprJr.LeftChange, Sub(a, b)
                                         SprJrTrSearchLoaction()
                                     End Sub

        AddHandler sprJr.ColumnWidthChanged, Sub(a, b)
                                                 SprJrTrSearchLoaction()
                                             End Sub

        MsgChk = True
    End Sub
    ''' <summary>
    ''' Fills CmbSaup with one item per doctor_saup whose doctor is active on Ymd: either
    ''' doctor_jungji is blank and doctor_ymd &lt;= Ymd, or doctor_ymd &lt;= Ymd &lt;=
    ''' doctor_jungji. The yyyyMMdd strings are fixed width, so plain string comparison orders them
    ''' correctly.
    ''' </summary>
    Private Sub SetComboSet_Saup(ByVal Ymd As String, ByVal Hanbang As Boolean)
        Dim sql As String, strSaup As String
        Dim My_dt As DataTable
        Dim My_Row As DataRow

        With CmbSaup

            ' The current selection is captured before Clear so that it can be restored after the
            ' reload.
            strSaup = .GetValue

            If (Ymd = "") Then Ymd = Format(Date.Now, "yyyyMMdd")

            .Properties.Items.Clear()

            sql = " SELECT doctor_saup, doctor_kwamok FROM doctor"
            sql = sql + " WHERE ((doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
            sql = sql + " OR (doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' ))"
            ' This is a string comparison: kwamok '79' goes to the non-Hanbang list and '80' to
            ' the Hanbang list.
            sql = sql & " AND doctor_kwamok " & IIf(Hanbang, ">=", "<") & " '80' "
            sql = sql + " GROUP BY doctor_saup "
            sql = sql + " ORDER BY doctor_saup "

            My_dt = My_SELECT(myCon, sql, WSREC.DBDir)

            If My_dt.Rows.Count > 0 Then
                For Each My_Row In My_dt.Rows
                    Dim strSaup_gubun As String = Trim(My_Row.Item("doctor_saup") & "")

                    ' The item value is the bare saup code, and the display text appends " 사업자".
                    .AddItem(strSaup_gubun, strSaup_gubun & " 사업자")
                Next
            End If
            My_dt.Dispose()
            My_dt = Nothing

            ' The earlier selection is restored only when one existed; on the first load it is
            ' blank and nothing is set.
            If strSaup <> "" Then .SetValue(strSaup)
        End With
    End Sub
    ''' <summary>
    ''' GetCTRecordTag must run before CherbangLoad and TongwonLoad, because both fill cells through
    ''' the CTRecord column indexes. Tr.Saup and Tr.Ym must also be set first, because ListLoad and
    ''' jnQuery read them.
    ''' </summary>
    Private Sub FirstSetting()
        SetComboSet_Saup(Format(Date.Now, "yyyyMMdd"), Hanbang)

        ' With fewer than two businesses, the first item is selected and the combo is locked.
        If CmbSaup.Properties.Items.Count < 2 Then
            CmbSaup.SelectedIndex = 0
            CmbSaup.Enabled = False
        End If
        If CmbSaup.SelectedIndex < 0 Then CmbSaup.SelectedIndex = 0

        ' ListLoad filters tr rows by this Tr.Yuhyung value.
        Tr.Yuhyung = "08"

        YmdSet()

        ' Setup4 = "Y" makes CherbangLoad use the CJN path; otherwise it uses JN. The opposite
        ' option is disabled so the path cannot be switched.
        If Trim(WSREC.Setup4) = "Y" Then
            OptChung.Checked = True
            OptJin.Enabled = False
        Else
            OptJin.Checked = True
            OptChung.Enabled = False
        End If

        If Hanbang Then
            OptHan.Checked = True
        Else
            OptYang.Checked = True
        End If

        ' The first two characters of the selected saup become the tr_saup filter.
        Tr.Saup = VB.Left(CmbSaup.EditValue.ToString, 2)

        ' This yyyyMM value is later appended to JR/CJR to name the monthly table that jinryoList
        ' reads.
        Tr.Ym = Format(Me.dt_Ymd.DateTime, "yyyyMM")

        GetCTRecordTag()

        CherbangLoad()
        TongwonLoad()

        TxtDate.Text = Format(Me.dt_Ymd.DateTime, "yyyyMM")
    End Sub
    Private Sub GumYmdSet()
        Me.dt_Ymd.DateTime = Format(Date.Now, "yyyy-MM-dd")
    End Sub
    ''' <summary>
    ''' Both ends of the range start at today; dt_eYmd is the cutoff date that SaupDataQuery uses.
    ''' </summary>
    Private Sub YmdSet()
        Me.dt_sYmd.DateTime = Format(Date.Now, "yyyy-MM-dd")
        Me.dt_eYmd.DateTime = Format(Date.Now, "yyyy-MM-dd")
    End Sub
    ''' <summary>
    ''' Queries outpatient ("2") rows of the Tr.Ym table, starting from an empty code so that all
    ''' charts are listed. The yuhyung filter is "08" only when OptSanJae is checked. A returned
    ''' code is split into an 8-character chart and a 2-character yuhyung, e.g. "12345678" &amp;
    ''' "08".
    ''' </summary>
    Private Sub CherbangLoad()
        Dim gubun, code, yuhyung As String

        gubun = ""
        code = ""

        If OptJin.Checked Then
            gubun = "JN"
        ElseIf OptChung.Checked Then
            gubun = "CJN"
        End If

        yuhyung = ""
        If OptSanJae.Checked Then yuhyung = "08"
        '------------------------------------------------------------------------------------------------------
        If jnQuery(gubun, Tr.Ym, "2", code, yuhyung) = False Then
            ' The message appears only after load has finished, because MsgChk is False during
            ' FirstSetting.
            If MsgChk Then Msg("자료가 없습니다.!!!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        Else
            If Trim(code) <> "" Then
                Tr.Chart = VB.Left(code, 8)
                Tr.Yuhyung = VB.Mid(code, 9, 2)
                JnSeek(code)
            End If
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Stores the query parameters in jrChart, mapping JN→JR and CJN→CJR; any other jItem is passed
    ''' through unchanged. It returns CherBangfirstSetting's result and hands back jrChart.jnChart
    ''' through sCode; jnChart is cleared first, so it stays blank unless something sets it.
    ''' </summary>
    Private Function jnQuery(ByVal jItem As String, ByVal sYm As String, ByVal sWeibgu As String, ByRef sCode As String, Optional ByVal sYuhyung As String = "") As Boolean
        Dim TF As Boolean
        Dim vCode As String

        TF = False

        With jrChart
            .jnChart = ""

            .jItem = jItem '“JN” 또는 "CJN"

            ' UCase lets lowercase "jn"/"cjn" map the same way.
            Select Case UCase(jItem)
                Case "JN" : .jItem = "JR" '// 환자창은 있어야 한다.!!!!
                Case "CJN" : .jItem = "CJR"
            End Select

            .sWeibgu = sWeibgu
            .sYuhyung = sYuhyung
            .sYm = sYm
        End With

        vCode = sCode
        If CherBangfirstSetting(vCode) Then TF = True
        sCode = jrChart.jnChart

        jnQuery = TF
    End Function
    ''' <summary>
    ''' Builds jrTbl as the item prefix followed by the six-digit month, e.g. "CJR" plus yyyyMM, and
    ''' titles the panel. firstTrue remains True whenever jinryoList fails.
    ''' </summary>
    Private Function CherBangfirstSetting(ByVal sCode As String) As Boolean
        Dim gubun As String

        With jrChart
            .firstTrue = True
            .jrTbl = .jItem & .sYm

            gubun = "입원"
            ' "2" means 외래 (outpatient); any other value is shown as 입원 (inpatient).
            If Trim(.sWeibgu) = "2" Then
                gubun = "외래"
            End If

            ' Val plus the "0000년 00월" mask splits the six month digits into a four-digit year and
            ' a two-digit month.
            Me.PnlTitle.Text = " " & Format(Val(.sYm), "0000년 00월") & " (" & gubun & ") 진료환자조회..."

            If jinryoList(sCode) = False Then
                CherBangfirstSetting = False
            Else
                .firstTrue = False
                CherBangfirstSetting = True
            End If
        End With
    End Function
    '///---------------------------------------------------------------------------     Function
    Private Function jinryoList(ByVal sCode As String) As Boolean
        ' Empties sprJr, checks that the monthly table exists in the per-business directory, and
        ' fills one grid row per chart/yuhyung/jinchal group. It returns False, leaving the grid
        ' empty, when the table is missing or no rows match.
        Dim My_Row As DataRow
        Dim My_dt As DataTable
        Dim Sql, tbl As String

        With sprJr.Sheets(0)
            If .RowCount > 0 Then .ClearRange(0, 0, .RowCount - 1, .ColumnCount - 1, True)
            .RowCount = 0
        End With
        '//-------------------------------------------------------------------          첫번째 테이블
        If Hanbang = False Then
            ' The business code is padded to two digits, so "1" becomes "01" and is appended to
            ' the directory.
            tbl = WSREC.JinryoDir & VB.Left(Format(Val(Me.CmbSaup.Text), "00"), 2)
            ' A CJR query checks against the "chung"/"hchung" layout; JR checks against
            ' "jinryo"/"hjinryo".
            If TableExist(myCon, IIf(jrChart.jItem = "CJR", "chung", "jinryo"), tbl, jrChart.jrTbl, False) = False Then Return False
        Else
            tbl = WSREC.MisDir & VB.Left(Format(Val(Me.CmbSaup.Text), "00"), 2)
            If TableExist(myCon, IIf(jrChart.jItem = "CJR", "hchung", "hjinryo"), tbl, jrChart.jrTbl, False) = False Then Return False
        End If

        With jrChart
            Sql = " SELECT jr_chart, jr_yuhyung, jr_suname, " & Decryptsql("jr_jumin", "jr_jumin") & ", jr_jinchal, jr_piboname, jr_jongbl, jr_saupkiho, jr_jungno, jr_enctype, jr_birthday, jr_age, jr_sex FROM " & .jrTbl & " "
            Sql = Sql & vbCrLf & " WHERE jr_weibgu = '" & .sWeibgu & "' "
            If Trim(.sYuhyung) <> "" Then Sql = Sql & vbCrLf & " AND jr_yuhyung = '" & .sYuhyung & "' "
            ' With an empty sCode, every chart satisfies >= '', so the whole month is listed.
            Sql = Sql & vbCrLf & " AND jr_chart >=  '" & sCode & "' "
            Sql = Sql & vbCrLf & " AND jr_dc <> '1' "

            ' Grouping by jinchal as well as chart means one patient can appear on several rows.
            Sql = Sql & vbCrLf & " GROUP BY jr_chart, jr_yuhyung, jr_jinchal "
            Sql = Sql & vbCrLf & " ORDER BY jr_chart ASC "
        End With
        My_dt = My_SELECT(myCon, Sql, tbl)

        If My_dt.Rows.Count = 0 Then My_dt = Nothing : Return False

        Dim i As Integer = 0

        With sprJr.Sheets(0)
            .RowCount = My_dt.Rows.Count

            For Each My_Row In My_dt.Rows
                DoEvents(100)
                .Cells(i, CTRecord.CbChart.Index).Value = Trim(My_Row.Item("jr_chart") & "")
                .Cells(i, CTRecord.CbYuhyung.Index).Value = Trim(My_Row.Item("jr_yuhyung") & "")
                .Cells(i, CTRecord.CbSuname.Index).Value = Trim(My_Row.Item("jr_suname") & "")
                ' An 8-digit birthday such as 12345678 is shown as "1234-56-78".
                .Cells(i, CTRecord.CbBirthday.Index).Value = Format(Val(Trim(My_Row.Item("jr_birthday") & "")), "0000-00-00")
                .Cells(i, CTRecord.CbSex.Index).Value = Trim(My_Row.Item("jr_sex") & "")
                .Cells(i, CTRecord.CbAge.Index).Value = Trim(My_Row.Item("jr_age") & "")
                .Cells(i, CTRecord.CbJinchal.Index).Value = Trim(My_Row.Item("jr_jinchal") & "")
                .Cells(i, CTRecord.CbPiboname.Index).Value = Trim(My_Row.Item("jr_piboname") & "")
                .Cells(i, CTRecord.CbJongbl.Index).Value = Trim(My_Row.Item("jr_jongbl") & "")
                .Cells(i, CTRecord.CbSaupkiho.Index).Value = Trim(My_Row.Item("jr_saupkiho") & "")
                .Cells(i, CTRecord.CbJungNo.Index).Value = Trim(My_Row.Item("jr_jungno") & "")

                i = i + 1
            Next
        End With
        My_dt.Dispose()
        My_dt = Nothing

        Return True
    End Function
    ''' <summary>
    ''' Columns are located by Tag text, so the designer order can change freely as long as the tags
    ''' stay the same. Every grid fill and the double-click handler read these indexes.
    ''' </summary>
    Private Sub GetCTRecordTag()
        With sprJr.Sheets(0)   ''
            '//순서 신경쓰지 말고 tag명만 맞추면 된다.
            CTRecord.CbChart = .GetColumnFromTag(Nothing, "차트번호")
            CTRecord.CbYuhyung = .GetColumnFromTag(Nothing, "유형")
            CTRecord.CbSuname = .GetColumnFromTag(Nothing, "수진자명")
            CTRecord.CbBirthday = .GetColumnFromTag(Nothing, "생년월일")
            CTRecord.CbSex = .GetColumnFromTag(Nothing, "성별")
            CTRecord.CbAge = .GetColumnFromTag(Nothing, "나이")
            CTRecord.CbJinchal = .GetColumnFromTag(Nothing, "진")
            CTRecord.CbPiboname = .GetColumnFromTag(Nothing, "피보성명")
            CTRecord.CbJongbl = .GetColumnFromTag(Nothing, "종별")
            CTRecord.CbSaupkiho = .GetColumnFromTag(Nothing, "사업장기호")
            CTRecord.CbJungNo = .GetColumnFromTag(Nothing, "증번호")
        End With

        With SprTr.Sheets(0)   ''
            '//순서 신경쓰지 말고 tag명만 맞추면 된다.
            CTRecord.TrChart = .GetColumnFromTag(Nothing, "차트번호")
            CTRecord.TrSuname = .GetColumnFromTag(Nothing, "수진자명")
            CTRecord.TrBirthday = .GetColumnFromTag(Nothing, "생년월일")
            CTRecord.TrSex = .GetColumnFromTag(Nothing, "성별")
            CTRecord.TrStartymd = .GetColumnFromTag(Nothing, "시작일자")
            CTRecord.TrEndymd = .GetColumnFromTag(Nothing, "종료일자")
        End With
    End Sub
    '///----------------------------------------------------------------------     jnSeek(Code)
    Private Sub JnSeek(ByVal Code As String)
        ' The code is expected to be an 8-character chart followed by a 2-character yuhyung.
        WjQuery(Code)
    End Sub
    '///----------------------------------------------------------------------     WjQuery()
    Private Sub WjQuery(ByVal RECODE As String)
        ' Fills the patient panel from wj using the first 8 characters, then loads business
        ' details through SaupDataQuery with the full code.
        Dim My_dt As DataTable
        Dim Sql As String

        '//진료환자
        Me.TxtChart.Text = VB.Left(RECODE, 8)
        '//--------------------------------------------------------------------------------- 환자정보
        Sql = " SELECT wj_suname, wj_birthday, wj_sex, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype FROM wj "
        Sql = Sql & vbCrLf & " WHERE wj_chart = '" & VB.Left(RECODE, 8) & "' "

        My_dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If My_dt.Rows.Count <> 0 Then
            Me.TxtSuname.Text = Trim(My_dt.Rows(0).Item("wj_suname"))
            ' The birthday digits are rendered as "0000년00월00일".
            Me.TxtBirthday.Text = Format(Val(Trim(My_dt.Rows(0).Item("wj_birthday"))), "0000년00월00일")
            Me.TxtSex.Text = Trim(My_dt.Rows(0).Item("wj_sex"))
        End If
        My_dt = Nothing
        '//주사업장기호가져오기
        SaupDataQuery(RECODE)
    End Sub
    ''' <summary>
    ''' Picks the most recent bh row for the chart and yuhyung dated on or before dt_eYmd; the DESC
    ''' order puts it at row 0. It then looks up the business name in jh by trimmed saupkiho. When
    ''' no bh row exists, both text boxes keep their previous values.
    ''' </summary>
    Public Sub SaupDataQuery(ByVal RECODE As String)
        Dim Sql, vSql, vSaup, ymd As String
        Dim My_dt, vMy_dt As DataTable

        ymd = Format(Me.dt_eYmd.DateTime, "yyyyMMdd")

        Sql = " SELECT bh_saupkiho FROM bh "
        Sql = Sql & vbCrLf & " WHERE bh_chart = '" & VB.Left(RECODE, 8) & "' "
        ' Right(…, 2) is the yuhyung only when RECODE is the 10-character chart+yuhyung form.
        Sql = Sql & vbCrLf & " AND bh_yuhyung = '" & VB.Right(RECODE, 2) & "' "
        Sql = Sql & vbCrLf & " AND bh_chymd <=  '" & ymd & "' "
        Sql = Sql & vbCrLf & " ORDER BY bh_chymd DESC "

        My_dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If My_dt.Rows.Count <> 0 Then
            Me.TxtSaup.Text = Trim(My_dt.Rows(0).Item("bh_saupkiho"))
            vSaup = Trim(My_dt.Rows(0).Item("bh_saupkiho"))

            vSql = "SELECT jh_saupmyung FROM jh WHERE TRIM(jh_saupkiho) = '" & vSaup & "' "
            vMy_dt = My_SELECT(myCon, vSql, WSREC.DBDir)

            If vMy_dt.Rows.Count <> 0 Then
                Me.TxtSaupMyung.Text = Trim(vMy_dt.Rows(0).Item("jh_saupmyung"))
            End If
            vMy_dt = Nothing
        End If
        My_dt = Nothing
    End Sub
    ''' <summary>
    ''' Overlays search boxes on fixed column positions through SprHeader_Ctrl: sprJr columns 0–2
    ''' and SprTr columns 0, 1, 4 and 5. Unlike the tag lookup, these numbers must be changed if the
    ''' columns move.
    ''' </summary>
    Private Sub SprJrTrSearchLoaction()
        SprHeader_Ctrl(sprJr, 0, Me.TxtJrChart, 0, -1)
        SprHeader_Ctrl(sprJr, 1, Me.TxtJrYuhyung, 0, -1)
        SprHeader_Ctrl(sprJr, 2, Me.TxtJrSuname, 0, -1)

        SprHeader_Ctrl(SprTr, 0, Me.TxtTrChart, 0, -1)
        SprHeader_Ctrl(SprTr, 1, Me.TxtTrSuname, 0, -1)
        SprHeader_Ctrl(SprTr, 4, Me.TxtStartymd, 0, -1)
        SprHeader_Ctrl(SprTr, 5, Me.TxtEndymd, 0, -1)
    End Sub
    '///----------------------------------------------------------------- 특정질환자
    Private Sub TongwonLoad()
        ' A blank Gubun falls into Case Else with an empty code, so every tr row for the current
        ' saup and yuhyung is listed in chart order.
        TongwonFirstSetting("")
    End Sub
    Private Function TongwonFirstSetting(ByVal Gubun As String) As Boolean
        TongwonFirstSetting = ListLoad(Gubun, "")
    End Function
    ''' <summary>
    ''' Gubun chooses the filter column and sort order, and sCode is its value. For each tr row,
    ''' birthday and sex come from a separate wj query. It returns False with an empty grid when
    ''' nothing matches.
    ''' </summary>
    Private Function ListLoad(ByVal Gubun As String, Optional ByVal sCode As String = "") As Boolean
        Dim My_Row As DataRow
        Dim My_dt, vMy_dt As DataTable
        Dim Sql, vSql As String
        Dim i As Long

        With SprTr.Sheets(0)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With
        Sql = " SELECT * FROM tr "
        Sql = Sql & vbCrLf & " WHERE tr_saup = '" & Tr.Saup & "' "
        Sql = Sql & vbCrLf & " AND tr_yuhyung = '" & Tr.Yuhyung & "' "


        Select Case Trim(Gubun)
            Case "차트", "차트번호"
                ' Lists charts from sCode upward, e.g. "0005" starts at chart 0005.
                Sql = Sql & vbCrLf & " AND tr_chart >= '" & sCode & "' "
                Sql = Sql & vbCrLf & " ORDER BY tr_chart ASC "

            Case "수진자명"
                ' Prefix match: "김" lists every name starting with 김.
                Sql = Sql & vbCrLf & " AND tr_suname LIKE '" & sCode & "%' "
                Sql = Sql & vbCrLf & " ORDER BY tr_suname ASC, tr_chart ASC "

            Case "시작일자"
                Sql = Sql & vbCrLf & " AND tr_startymd >= '" & sCode & "' "
                Sql = Sql & vbCrLf & " ORDER BY tr_startymd ASC, tr_suname ASC, tr_chart ASC "

            Case "종료일자"
                ' End dates are listed newest first.
                Sql = Sql & vbCrLf & " AND tr_endymd <= '" & sCode & "%' "
                Sql = Sql & vbCrLf & " ORDER BY tr_endymd DESC, tr_suname ASC, tr_chart ASC "

            Case Else
                Sql = Sql & vbCrLf & " AND tr_chart >= '" & sCode & "' "
                Sql = Sql & vbCrLf & " ORDER BY tr_chart ASC "

        End Select

        My_dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If My_dt.Rows.Count = 0 Then My_dt = Nothing : Return False
        With SprTr.Sheets(0)
            .RowCount = My_dt.Rows.Count

            For Each My_Row In My_dt.Rows
                ' i starts at 0 as a Long default and tracks the grid row for each data row.
                .Cells(i, CTRecord.TrChart.Index).Value = Trim(My_Row.Item("tr_chart") & "")
                .Cells(i, CTRecord.TrSuname.Index).Value = Trim(My_Row.Item("tr_suname") & "")

                vSql = "Select wj_birthday, wj_sex FROM wj WHERE wj_chart = '" & Trim(My_Row.Item("tr_chart") & "' ")
                vMy_dt = My_SELECT(myCon, vSql, WSREC.DBDir)
                If vMy_dt.Rows.Count <> 0 Then
                    ' Only the first 8 characters of wj_birthday are formatted.
                    .Cells(i, CTRecord.TrBirthday.Index).Value = Format(Val(VB.Left(vMy_dt.Rows(0).Item("wj_birthday"), 8)), "0000-00-00")
                    .Cells(i, CTRecord.TrSex.Index).Value = vMy_dt.Rows(0).Item("wj_sex")
                End If
                vMy_dt = Nothing

                ' The blank check keeps empty dates blank; otherwise Val("") = 0 would display
                ' "0000-00-00".
                If My_Row.Item("tr_startymd") <> "" Then .Cells(i, CTRecord.TrStartymd.Index).Value = Format(Val(Trim(My_Row.Item("tr_startymd") & "")), "0000-00-00")
                If My_Row.Item("tr_endymd") <> "" Then .Cells(i, CTRecord.TrEndymd.Index).Value = Format(Val(Trim(My_Row.Item("tr_endymd") & "")), "0000-00-00")
                i = i + 1
            Next
        End With

        My_dt = Nothing
        Return True
    End Function
    ''' <summary>
    ''' Rebuilds the 10-character chart+yuhyung code from the active row and loads that patient. It
    ''' exits when no row is active or the chart cell is blank.
    ''' </summary>
    Private Sub sprJr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprJr.CellDoubleClick
        Dim key, yuhyung As String
        With sprJr.Sheets(0)

            If .ActiveRowIndex < 0 Then Exit Sub
            key = .Cells(.ActiveRowIndex, CTRecord.CbChart.Index).Value
            If Trim(key) = "" Then Exit Sub

            yuhyung = .Cells(.ActiveRowIndex, CTRecord.CbYuhyung.Index).Value

        End With

        JnSeek(key & yuhyung)
    End Sub
End Class
