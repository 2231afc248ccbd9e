' Event handlers for a form that keeps records in the tr table, keyed by tr_saup, tr_chart,
' tr_yuhyung and tr_startymd, and lets the user search two FarPoint spreads. Entering a chart
' number in TxtChart runs TbQuery, which fills the edit fields and date pickers from the first
' matching row; cmdSave and cmdDelete then rebuild the same key from the combo box, chart box and
' date pickers. The Tr structure is the shared state: each handler writes key fields into it
' before building SQL, and Tr.Yuhyung is set to "08" only when OptSanJae is checked, otherwise
' keeping its earlier value. After a save or delete the form clears its fields through
' cmdCancel_Click and then calls TongwonFirstSetting.
Option Explicit On
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmTongwon
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public flag toggled by OptYang and OptHan; FirstSetting runs only when the flag actually
    ''' changes.
    ''' </summary>
    Public Hanbang As Boolean
    ''' <summary>
    ''' Current record key and values; handlers overwrite single fields in place, so a field not set
    ''' by the current handler keeps the value from an earlier call.
    ''' </summary>
    Private Tr As TrData
    Private Structure TrData
        Dim Saup As String
        Dim Ym As String
        Dim Yuhyung As String
        Dim Chart As String
        Dim StartYmd As String
        Dim EndYmd As String
        Dim Username As String
        Dim encType As String
        Dim Check As String
        Dim Simsa As String
        Dim upUser As String
        Dim inDate As String
        Dim upDate As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        ''' <summary>
        ''' 변수 초기화
        ''' </summary>
        Sub Initialize()
            Saup = ""
            Ym = ""
            Yuhyung = ""
            Chart = ""
            StartYmd = ""
            EndYmd = ""
            Username = ""
            encType = ""
            Check = ""
            Simsa = ""
            upUser = ""
            inDate = ""
            upDate = ""
            Etc1 = ""
            Etc2 = ""
            Etc3 = ""
            Etc4 = ""
            Etc5 = ""
        End Sub
    End Structure

    Private jrChart As jinryoChart
    ''' <summary>
    ''' sYm and sWeibgu are read by the tab handler to build the panel title.
    ''' </summary>
    Private Structure jinryoChart
        Public jnChart As String
        Public jItem As String
        Public sYm As String
        Public sWeibgu As String
        Public sYuhyung As String
        Public firstTrue As Boolean
        Public jrTbl As String
    End Structure

    ''' <summary>
    ''' Column objects whose Index values address cells; TrChart, TrStartymd and TrEndymd must be
    ''' assigned before sprTr_CellDoubleClick reads a row.
    ''' </summary>
    Private Structure ChungTongRecord
        Dim CbChart As Column
        Dim CbYuhyung As Column
        Dim CbSuname As Column
        Dim CbBirthday As Column
        Dim CbSex As Column
        Dim CbAge As Column
        Dim CbJinchal As Column
        Dim CbPiboname As Column
        Dim CbJongbl As Column
        Dim CbSaupkiho As Column
        Dim CbJungNo As Column
        Dim TrChart As Column
        Dim TrSuname As Column
        Dim TrBirthday As Column
        Dim TrSex As Column
        Dim TrStartymd As Column
        Dim TrEndymd As Column
    End Structure
    Private CTRecord As ChungTongRecord

    ''' <summary>
    ''' Loads the double-clicked row's dates into the pickers and calls WjQuery with the chart
    ''' number followed by the current Tr.Yuhyung code as one string.
    ''' </summary>
    Private Sub sprTr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles SprTr.CellDoubleClick

        Dim strWhere As String
        Dim sp As SheetView = SprTr.Sheets(0)

        ' An empty chart cell, or one holding Nothing, which VB compares equal to "", ends the
        ' handler before any picker is touched.
        If sp.Cells(sp.ActiveRowIndex, CTRecord.TrChart.Index).Value = "" Then Exit Sub

        strWhere = sp.Cells(sp.ActiveRowIndex, CTRecord.TrChart.Index).Value & Tr.Yuhyung
        dt_sYmd.DateTime = sp.Cells(sp.ActiveRowIndex, CTRecord.TrStartymd.Index).Value
        dt_eYmd.DateTime = sp.Cells(sp.ActiveRowIndex, CTRecord.TrEndymd.Index).Value
        sp = Nothing

        WjQuery(strWhere)

    End Sub

    Private Sub sprJr_CellClick(sender As Object, e As CellClickEventArgs) Handles sprJr.CellClick

        ' Right-click on a column header of the first sheet opens one search box per column (0, 1,
        ' 2); the other two boxes are hidden so only one is visible at a time.
        If e.Button = MouseButtons.Right Then
            If sprJr.ActiveSheetIndex = 0 Then
                If e.ColumnHeader = True Then
                    Select Case e.Column
                        Case 0
                            TxtJrChart.Visible = True
                            TxtJrChart.Text = ""
                            TxtJrChart.Focus()
                            TxtJrYuhyung.Visible = False
                            TxtJrSuname.Visible = False
                            Exit Sub
                        Case 1
                            TxtJrYuhyung.Visible = True
                            TxtJrYuhyung.Text = ""
                            TxtJrYuhyung.Focus()
                            TxtJrChart.Visible = False
                            TxtJrSuname.Visible = False
                            Exit Sub
                        Case 2
                            TxtJrSuname.Visible = True
                            TxtJrSuname.Text = ""
                            TxtJrSuname.Focus()
                            TxtJrChart.Visible = False
                            TxtJrYuhyung.Visible = False
                            Exit Sub
                    End Select
                End If
            End If
        End If

    End Sub

    Private Sub TxtJrChart_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtJrChart.KeyDown

        ' Enter searches spread column 0 for the trimmed text and hides the box; the box stays
        ' open for other keys.
        If e.KeyCode = Keys.Enter Then
            SpreadSeek(sprJr, 0, Trim(TxtJrChart.Text), False, False)
            TxtJrChart.Visible = False
        End If

    End Sub

    Private Sub TxtJrYuhyung_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtJrYuhyung.KeyDown

        ' Same as the chart box, but searches column 1.
        If e.KeyCode = Keys.Enter Then
            SpreadSeek(sprJr, 1, Trim(TxtJrYuhyung.Text), False, False)
            TxtJrYuhyung.Visible = False
        End If

    End Sub

    Private Sub TxtJrSuname_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtJrSuname.KeyDown

        ' Same as the chart box, but searches column 2.
        If e.KeyCode = Keys.Enter Then
            SpreadSeek(sprJr, 2, Trim(TxtJrSuname.Text), False, False)
            TxtJrSuname.Visible = False
        End If

    End Sub

    Private Sub SprTr_CellClick(sender As Object, e As CellClickEventArgs) Handles SprTr.CellClick

        ' Columns 0 and 1 search the spread directly, while columns 4 and 5 open date boxes whose
        ' text is handed to ListLoad; right-clicks on other headers do nothing.
        If e.Button = MouseButtons.Right And e.ColumnHeader = True Then
            If SprTr.ActiveSheetIndex = 0 Then
                If e.ColumnHeader = True Then
                    Select Case e.Column
                        Case 0
                            TxtTrChart.Visible = True
                            TxtTrChart.Text = ""
                            TxtTrChart.Focus()
                            TxtTrSuname.Visible = False
                            TxtStartymd.Visible = False
                            TxtEndymd.Visible = False
                            Exit Sub
                        Case 1
                            TxtTrSuname.Visible = True
                            TxtTrSuname.Text = ""
                            TxtTrSuname.Focus()
                            TxtTrChart.Visible = False
                            TxtStartymd.Visible = False
                            TxtEndymd.Visible = False
                            Exit Sub
                        Case 4
                            TxtStartymd.Visible = True
                            TxtStartymd.Text = ""
                            TxtStartymd.Focus()
                            TxtTrChart.Visible = False
                            TxtTrSuname.Visible = False
                            TxtEndymd.Visible = False
                            Exit Sub
                        Case 5
                            TxtEndymd.Visible = True
                            TxtEndymd.Text = ""
                            TxtEndymd.Focus()
                            TxtTrChart.Visible = False
                            TxtTrSuname.Visible = False
                            TxtStartymd.Visible = False
                            Exit Sub
                    End Select
                End If
            End If
        End If

    End Sub

    Private Sub TxtTrChart_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtTrChart.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter searches column 0 of SprTr for the trimmed text, then hides the box.
            SpreadSeek(SprTr, 0, Trim(TxtTrChart.Text), False, False)
            TxtTrChart.Visible = False
        End If

    End Sub

    Private Sub TxtTrSuname_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtTrSuname.KeyDown

        If e.KeyCode = Keys.Enter Then
            SpreadSeek(SprTr, 1, Trim(TxtTrSuname.Text), False, False)
            TxtTrSuname.Visible = False
        End If

    End Sub

    Private Sub TxtStartymd_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtStartymd.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' The date box text goes to ListLoad untrimmed, together with a fixed label string
            ' naming the field.
            ListLoad("시작일자", TxtStartymd.Text)
            TxtStartymd.Visible = False
        End If

    End Sub

    Private Sub TxtEndymd_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtEndymd.KeyDown

        If e.KeyCode = Keys.Enter Then
            ListLoad("종료일자", TxtEndymd.Text)
            TxtEndymd.Visible = False
        End If

    End Sub

    Private Sub TabChungTong_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabChungTong.SelectedIndexChanged

        ' Tab 0 shows the month and visit type from jrChart; any other index leaves the title as
        ' it is.
        Dim iG As Integer = TabChungTong.SelectedIndex
        Dim title As String

        With jrChart
            Select Case iG
                Case 0
                    title = "입원"
                    If Trim(.sWeibgu) = "2" Then
                        title = "외래"
                    End If
                    ' Val strips the string to a number and the pattern inserts the unit text, so
                    ' sYm "123456" becomes "1234년 56월".
                    PnlTitle.Text = " " & Format(Val(.sYm), "0000년 00월") & " (" & title & ") 진료환자조회"
                Case 1
                    title = "입원"
                    If Trim(.sWeibgu) = "2" Then
                        title = "외래"
                    End If
                    PnlTitle.Text = " " & "통원종료일조회"
            End Select
        End With

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Dim Sql As String
        Dim dt As DataTable
        Dim Suname As String

        ' Builds the key from the first two characters of the combo text, the optional "08" type
        ' and the NumFormat-normalised chart number, then validates the dates before any SQL runs.
        Tr.Saup = Strings.Left(CmbSaup.Text, 2)
        If OptSanJae.Checked = True Then Tr.Yuhyung = "08"

        If TxtChart.Text = "" Then
            MsgBox("차트번호를 확인하세요.!!!", vbInformation)
            TxtChart.Focus()
            Exit Sub
        End If
        Tr.Chart = NumFormat(TxtChart.Text)

        Suname = Trim(TxtSuname.Text)

        Call TrYmdset()

        If Tr.StartYmd = "" Then
            Call pelnodexModCommon.modCommon.Msg("시작일자를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            dt_sYmd.Focus()
            Exit Sub
        End If

        If Tr.EndYmd = "" Then
            Call pelnodexModCommon.modCommon.Msg("종료일자를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            dt_eYmd.Focus()
            Exit Sub
        End If

        ' Both dates are fixed-width yyyyMMdd strings from TrYmdset, so plain string comparison
        ' matches date order.
        If Tr.StartYmd > Tr.EndYmd Then
            Call pelnodexModCommon.modCommon.Msg("시작일자가 종료일자보다 앞날짜여야 합니다.!!!", MessageBoxButtons.OK, 1, "")
            dt_sYmd.Focus()
            Exit Sub
        End If

        Call pelnodexModCommon.modCommon.wjJuminSeek(Tr.Chart, "")

        ' Looks for an existing row with the same four-part key to decide between inserting and
        ' updating.
        Sql = " SELECT * FROM tr "
        Sql = Sql & " WHERE tr_saup = '" & SqlText(Tr.Saup) & "' "
        Sql = Sql & " AND tr_chart = '" & SqlText(Tr.Chart) & "' "
        Sql = Sql & " AND tr_yuhyung = '" & SqlText(Tr.Yuhyung) & "' "
        Sql = Sql & " AND tr_startymd = '" & SqlText(Tr.StartYmd) & "' "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count < 1 Then

            ' No match: inserts a new row with an empty tr_jumin and a 14-digit yyyyMMddHHmmss
            ' creation stamp from the server clock.
            Sql = " REPLACE INTO tr "
            Sql = Sql & vbCrLf & " ( tr_saup, tr_yuhyung, tr_chart, tr_startymd, tr_endymd, tr_suname, tr_jumin, tr_username, tr_indate ) "
            Sql = Sql & vbCrLf & " VALUES ( "
            Sql = Sql & vbCrLf & " '" & SqlText(Tr.Saup) & "', "
            Sql = Sql & "'" & SqlText(Tr.Yuhyung) & "', "
            Sql = Sql & "'" & SqlText(Tr.Chart) & "', "
            Sql = Sql & "'" & SqlText(Tr.StartYmd) & "', "
            Sql = Sql & "'" & SqlText(Tr.EndYmd) & "', "
            Sql = Sql & "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Suname) & "', "
            Sql = Sql & "'', "
            Sql = Sql & "'" & SqlText(USERNAME) & "', "
            Sql = Sql & "DATE_FORMAT(now(),'%Y%m%d%H%i%s') ) "

            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        Else
            ' Match found: only the end date, updater and update stamp change; the start date
            ' stays part of the key.
            Sql = " UPDATE tr SET "
            Sql = Sql & " tr_endymd = '" & SqlText(Tr.EndYmd) & "', "
            Sql = Sql & " tr_upuser = '" & SqlText(USERNAME) & "', "
            Sql = Sql & " tr_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
            Sql = Sql & " WHERE tr_saup = '" & SqlText(Tr.Saup) & "' "
            Sql = Sql & " AND tr_chart = '" & SqlText(Tr.Chart) & "' "
            Sql = Sql & " AND tr_yuhyung = '" & SqlText(Tr.Yuhyung) & "' "
            Sql = Sql & " AND tr_startymd = '" & SqlText(Tr.StartYmd) & "' "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        End If
        dt.Dispose()
        dt = Nothing

        ' Clearing the fields first and then calling TongwonFirstSetting puts the form back into
        ' its entry state after the write.
        Call cmdCancel_Click(cmdCancel, Nothing)
        Call TongwonFirstSetting("")

    End Sub

    ''' <summary>
    ''' An empty picker (EditValue Nothing) yields "", which cmdSave reports as a missing date;
    ''' otherwise the date becomes an 8-digit yyyyMMdd string.
    ''' </summary>
    Private Sub TrYmdset()
        Tr.StartYmd = If(dt_sYmd.EditValue Is Nothing, "", Format(dt_sYmd.DateTime, "yyyyMMdd"))
        Tr.EndYmd = If(dt_eYmd.EditValue Is Nothing, "", Format(dt_eYmd.DateTime, "yyyyMMdd"))
    End Sub

    ''' <summary>
    ''' Turns Nothing into "" before escaping, so every value built into the SQL text is an escaped
    ''' string placed inside single quotes.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Dim Sql As String

        ' Unlike cmdSave, this also requires the chart text to be numeric and asks for
        ' confirmation before deleting.
        If TxtChart.Text = "" Or Not IsNumeric(TxtChart.Text) Then
            MsgBox("차트번호를 확인하세요.!!!", vbInformation)
            TxtChart.Focus()
            Exit Sub
        End If

        If Msg("삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = DialogResult.Cancel Then Exit Sub

        Tr.Saup = Strings.Left(CmbSaup.Text, 2)
        If OptSanJae.Checked = True Then Tr.Yuhyung = "08"
        Tr.Chart = NumFormat(TxtChart.Text)

        Call TrYmdset()

        ' Deletes by the same four-part key that cmdSave uses, so the start picker must hold the
        ' record's start date for the row to match.
        Sql = " DELETE FROM tr "
        Sql = Sql & vbCrLf & " WHERE tr_saup = '" & SqlText(Tr.Saup) & "' "
        Sql = Sql & vbCrLf & " AND tr_yuhyung = '" & SqlText(Tr.Yuhyung) & "' "
        Sql = Sql & vbCrLf & " AND tr_chart = '" & SqlText(Tr.Chart) & "' "
        Sql = Sql & vbCrLf & " AND tr_startymd = '" & SqlText(Tr.StartYmd) & "' "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        Call cmdCancel_Click(cmdCancel, Nothing)
        Call TongwonFirstSetting("")

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Clear()
    End Sub

    ''' <summary>
    ''' Empties the patient fields; the date pickers are reset through YmdSet and GumYmdSet only
    ''' when the start picker is empty, so dates already entered carry over to the next entry.
    ''' </summary>
    Private Sub Clear()

        TxtChart.Text = ""
        TxtSuname.Text = ""
        TxtBirthday.Text = ""
        TxtSex.Text = ""
        TxtSaup.Text = ""
        TxtSaupMyung.Text = ""
        If dt_sYmd.EditValue = Nothing Then
            YmdSet()
            GumYmdSet()
        End If

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the already selected option does nothing, so FirstSetting does not run again.
    ''' </summary>
    Private Sub OptYang_Click(sender As Object, e As EventArgs) Handles OptYang.Click
        If Hanbang = True Then
            Hanbang = False
            Call FirstSetting()
        End If
    End Sub

    Private Sub OptHan_Click(sender As Object, e As EventArgs) Handles OptHan.Click
        If Hanbang = False Then
            Hanbang = True
            Call FirstSetting()
        End If
    End Sub

    Private Sub TxtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtChart.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Only numeric, non-empty input is looked up; the text is replaced by its NumFormat
            ' form first, so TbQuery queries the normalised number.
            If TxtChart.Text <> "" And IsNumeric(TxtChart.Text) Then
                TxtChart.Text = NumFormat(TxtChart.Text)

                If TbQuery() = False Then

                    ' With no tr row, WjQuery receives the chart number with the fixed suffix
                    ' "08", not the current Tr.Yuhyung.
                    WjQuery(TxtChart.Text & "08")
                    Msg("등록된 데이터가 아닙니다.", MessageBoxButtons.OK, 1, "")
                    dt_sYmd.Focus()
                    Exit Sub
                End If

                dt_sYmd.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when a tr row exists for the combo, type and chart, filling the name, dates,
    ''' birthday, sex and related fields from it; on False it blanks those fields and resets the
    ''' dates.
    ''' </summary>
    Private Function TbQuery() As Boolean

        Dim Sql As String
        Dim dt, dtChart As DataTable

        Tr.Saup = Strings.Left(CmbSaup.Text, 2)
        If OptSanJae.Checked = True Then Tr.Yuhyung = "08"
        Tr.Chart = TxtChart.Text

        Sql = " SELECT * FROM tr "
        Sql = Sql & vbCrLf & " WHERE tr_saup = '" & SqlText(Tr.Saup) & "'  "
        Sql = Sql & vbCrLf & " and tr_yuhyung = '" & SqlText(Tr.Yuhyung) & "'    "
        Sql = Sql & vbCrLf & " and  tr_chart = '" & SqlText(Tr.Chart) & "'   "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then

            dt = Nothing
            TxtSuname.Text = ""
            TxtBirthday.Text = ""
            TxtSex.Text = ""
            TxtSaup.Text = ""
            TxtSaupMyung.Text = ""
            Call YmdSet()
            Call GumYmdSet()

            Return False
        Else
            ' Only the first returned row is used; empty columns leave the existing field text
            ' unchanged.
            If dt.Rows(0).Item("tr_suname") <> "" Then
                TxtSuname.Text = Trim(dt.Rows(0).Item("tr_suname"))
            End If

            If dt.Rows(0).Item("tr_startymd") <> "" Then
                ' Stored dates are digit strings; Val and the "0000-00-00" pattern insert dashes,
                ' for example 12345678 becomes "1234-56-78", which is then assigned to DateTime.
                dt_sYmd.DateTime = Format(Val(dt.Rows(0).Item("tr_startymd")), "0000-00-00")
            End If

            If dt.Rows(0).Item("tr_endymd") <> "" Then
                dt_eYmd.DateTime = Format(Val(dt.Rows(0).Item("tr_endymd")), "0000-00-00")
            End If

            Sql = "SELECT wj_birthday, wj_sex FROM wj WHERE wj_chart = '" & SqlText(TxtChart.Text) & "' "
            dtChart = My_SELECT(myCon, Sql, WSREC.DBDir)
            If dtChart.Rows.Count <> 0 Then
                ' Uses only the first 8 characters of wj_birthday, formatted with dashes the same
                ' way as the dates.
                TxtBirthday.Text = Format(Val(Strings.Left(dtChart.Rows(0).Item("wj_birthday"), 8)), "0000-00-00")
                TxtSex.Text = dtChart.Rows(0).Item("wj_sex")
            End If
            dtChart = Nothing

            ' Passes chart number and type code joined into one string, the same form as the
            ' double-click handler.
            Call SaupDataQuery(Tr.Chart & Tr.Yuhyung)
            dt = Nothing
            Return True
        End If

    End Function

    Private Sub CmbSaup_KeyDown(sender As Object, e As KeyEventArgs) Handles CmbSaup.KeyDown
        If e.KeyCode = Keys.Enter Then
            TxtChart.Focus()
        End If
    End Sub

    Private Sub dt_ymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dt_Ymd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter always reloads the month; TxtDate records the month that was loaded.
            Tr.Ym = Format(dt_Ymd.DateTime, "yyyyMM")
            Call CherbangLoad()
            TxtDate.Text = Format(dt_Ymd.DateTime, "yyyyMM")
        End If
    End Sub

    Private Sub dt_Ymd_Leave(sender As Object, e As EventArgs) Handles dt_Ymd.Leave
        ' Leaving the picker reloads only when the month differs from TxtDate, so Enter followed
        ' by leaving does not load twice.
        If TxtDate.Text <> Format(dt_Ymd.DateTime, "yyyyMM") Then
            Tr.Ym = Format(dt_Ymd.DateTime, "yyyyMM")
            Call CherbangLoad()
            TxtDate.Text = Format(dt_Ymd.DateTime, "yyyyMM")
        End If
    End Sub

    ''' <summary>
    ''' Shared by both date pickers; the button caption picks the action and other captions are
    ''' ignored.
    ''' </summary>
    Private Sub dt_sYmd_Properties_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dt_eYmd.ButtonClick, dt_sYmd.ButtonClick
        Dim dateEdit As DevExpress.XtraEditors.DateEdit = sender
        Select Case e.Button.Caption
            Case "Clear"
                dateEdit.EditValue = Nothing
            Case "Today"
                dateEdit.DateTime = Now
        End Select
    End Sub

End Class
