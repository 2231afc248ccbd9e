' Records doctors' closing and day-off entries on a month calendar grid and stores them in the
' jinryoclose table. Rows marked in the doctor list (구분 set) are written into a calendar day's
' entry cells by JinCloseCheck, colored with the doctor's stored colors from JinColorGet. A day
' cell's Tag holds either a Date or an array of entry strings whose fields are separated by two
' spaces. JCsave walks the calendar from the day-1 cell, skips days that already have stored
' entries, writes the rest, then rebuilds the calendar and redraws stored records with
' ScheduleLoad. Every scan assumes week blocks of six rows, a date row and five entry rows, across
' seven columns.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmJinryoClose
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Escapes a value for use inside single-quoted MySQL literals; Nothing is treated as an empty
    ''' string, so callers can pass cell values directly.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Reports whether any doctor marked in the list (non-empty 구분 and 의사명) already has a
    ''' jinryoclose record on hDay. The query does not depend on the row, so the first marked row
    ''' finds a day with no records and returns False at once. Otherwise names are compared with
    ''' each record's trimmed jc_doctorname, and the first match returns True.
    ''' </summary>
    Private Function JCExistTable(ByVal hDay As String) As Boolean
        Dim DrName() As String
        With sprJinRyoList.Sheets(0)

            ' Sized to the list's row count so DrName can be indexed by sheet row.
            ReDim Preserve DrName(.RowCount - 1)

            For r As Integer = 0 To .RowCount - 1
                If Not .Cells(r, .Columns("구분").Index).Text = "" Then
                    DrName(r) = .Cells(r, .Columns("의사명").Index).Value
                    If Not DrName(r) = "" Then
                        Dim sSql As String = String.Format(" SELECT * FROM jinryoclose WHERE jc_ymd = '{0}'", SqlText(hDay))

                        Dim MyTable As DataTable
                        MyTable = modCommon.My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)
                        If MyTable.Rows.Count > 0 Then
                            For Each MyRow As DataRow In MyTable.Rows
                                If DrName(r) = Trim(MyRow("jc_doctorname")) Then
                                    Return True
                                End If
                            Next
                        Else
                            Return False
                        End If
                    End If
                End If
            Next

            ' Reached when no row is marked or no marked name matches a record.
            Return False
        End With
    End Function
    ''' <summary>
    ''' Writes each marked doctor into consecutive entry cells of the calendar, starting at (row,
    ''' col). The text is "name/구분마감" for 진료 and "name/구분휴진" otherwise, colored with the doctor's
    ''' stored back and font colors. The walk stops at the last entry row of the week block, so it
    ''' never reaches the next week's date row.
    ''' </summary>
    Private Sub JinCloseCheck(ByVal row As Integer, ByVal col As Integer)
        Dim DrName() As String
        Dim DrGubun() As String
        Dim DrJinryo() As String
        Dim JinCloseTime() As String
        ' Set once row reaches a block's last entry row (6, 12, ... 36), so the next marked doctor
        ' is written there and the loop exits.
        Dim Lp As Boolean = False

        Dim JinColor, JinFColor As String()


        With sprJinRyoList.Sheets(0)
            ReDim Preserve DrName(.RowCount - 1)
            ReDim Preserve DrGubun(.RowCount - 1)
            ReDim Preserve DrJinryo(.RowCount - 1)
            ReDim Preserve JinCloseTime(.RowCount - 1)
            For r As Integer = 0 To .RowCount - 1
                If Not .Cells(r, .Columns("구분").Index).Text = "" Then
                    DrJinryo(r) = .Cells(r, .Columns("진료").Index).Value
                    DrName(r) = .Cells(r, .Columns("의사명").Index).Value
                    DrGubun(r) = .Cells(r, .Columns("구분").Index).Value
                    ' Closing time is read only in kiosk mode; it is kept in JinCloseTime but not
                    ' written to the calendar here.
                    If KioskBool Then
                        JinCloseTime(r) = .Cells(r, .Columns("진료마감시간").Index).Value
                    End If
                    With sprCalendar.Sheets(0)
                        If DrGubun(r) = "진료" Then
                            .Cells(row, col).Value = DrName(r) & "/" & DrGubun(r) & "마감"
                        Else
                            .Cells(row, col).Value = DrName(r) & "/" & DrGubun(r) & "휴진"
                        End If
                        ' JinColorGet returns "A,R,G,B/A,R,G,B". For an unregistered doctor it
                        ' returns False, which has no "/" and splits to one element, so the method
                        ' stops without coloring and writes no further doctors.
                        JinColor = Split(JinColorGet(DrJinryo(r)), "/")
                        If JinColor.Length < 2 Then
                            Exit Sub
                        End If
                        JinFColor = Split(JinColor(0), ",")

                        Dim Fcolors As String() = Split(JinColor(1), ",")
                        ' Each part is parsed with Val, so a missing or non-numeric component
                        ' becomes 0; for example, "255,255,255,255" gives opaque white.
                        .Cells(row, col).BackColor = Color.FromArgb(Val(JinFColor(0)), Val(JinFColor(1)), Val(JinFColor(2)), Val(JinFColor(3)))
                        .Cells(row, col).ForeColor = Color.FromArgb(Val(Fcolors(0)), Val(Fcolors(1)), Val(Fcolors(2)), Val(Fcolors(3)))

                    End With

                    ' Lp was set on the previous pass, or this row is itself a last entry row, so
                    ' this exits right after writing the block's last entry row.
                    If Lp OrElse row Mod 6 = 0 Then
                        Exit Sub
                    End If
                    row = row + 1

                    ' Rows 1-6 form the first week block (row 1 is its date row), 7-12 the second,
                    ' and so on up to 31-36 for the sixth week.
                    If row >= 1 And row <= 6 Then
                        If row = 6 Then
                            Lp = True
                        End If
                    ElseIf row >= 7 And row <= 12 Then
                        If row = 12 Then
                            Lp = True
                        End If
                    ElseIf row >= 13 And row <= 18 Then
                        If row = 18 Then
                            Lp = True
                        End If
                    ElseIf row >= 19 And row <= 24 Then
                        If row = 24 Then
                            Lp = True
                        End If
                    ElseIf row >= 25 And row <= 30 Then
                        If row = 30 Then
                            Lp = True
                        End If
                    ElseIf row >= 31 And row <= 36 Then
                        If row = 36 Then
                            Lp = True
                        End If
                    End If

                End If

            Next
        End With
    End Sub

    ''' <summary>
    ''' Looks up the colors of the doctor whose code is Jincode and who is active today. That means
    ''' either no stop date and a start date on or before today, or a stop date not yet passed.
    ''' Blank stored colors fall back to opaque white background and opaque black text. With several
    ''' matching rows, the last one wins.
    ''' </summary>
    Private Function JinColorGet(ByVal Jincode As String)
        Dim JinBackColor, JinFontColor As String
        JinBackColor = ""
        JinFontColor = ""

        ' Dates are compared as yyyyMMdd strings, which sort in the same order as the dates
        ' themselves.
        Dim CurDate As String = Date.Now.ToString("yyyyMMdd")
        Dim sSql As String = String.Format(" SELECT doctor_etc12, doctor_etc13 FROM doctor 
                     WHERE (( doctor_jungji = '' AND doctor_ymd <= '{0}' )
                     OR ( doctor_jungji <> '' AND doctor_ymd <= '{1}' AND doctor_jungji >= '{2}'))
                     AND doctor_code = '{3}' ", CurDate, CurDate, CurDate, SqlText(Jincode))

        Dim MyTable As DataTable
        MyTable = modCommon.My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)
        If MyTable.Rows.Count > 0 Then
            For Each MyRow As DataRow In MyTable.Rows
                If Not MyRow("doctor_etc12") = "" Then
                    JinBackColor = MyRow("doctor_etc12")
                Else
                    JinBackColor = "255,255,255,255"
                End If
                If Not MyRow("doctor_etc13") = "" Then
                    JinFontColor = MyRow("doctor_etc13")
                Else
                    JinFontColor = "255,0,0,0"
                End If
            Next
        Else
            ' The return type is undeclared, so this Boolean and the string below both come back
            ' as Object.
            Msg("의사등록을 먼저 해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Return JinBackColor & "/" & JinFontColor
    End Function

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        JCsave()
    End Sub
    ''' <summary>
    ''' Returns True as soon as any entry in jcdayData already has a jinryoclose record with the
    ''' same code and day. Each non-blank entry is split on two spaces: field 0 is the jc_ymd day
    ''' and field 1 the code. Blank entries and entries without a record leave the result False.
    ''' </summary>
    Private Function JCdaySeek(ByVal jcdayData As String()) As Boolean
        Dim sSql As String
        Dim MyTable As DataTable
        Dim DayC, CodeC As String
        Dim Found As Boolean

        Dim Tag() As String
        For i As Integer = 0 To jcdayData.Length - 1
            If Not Trim(jcdayData(i)) = "" Then
                Tag = Split(jcdayData(i), "  ")
                DayC = Tag(0)
                CodeC = Tag(1)


                sSql = String.Format(" SELECT * FROM jinryoclose WHERE jc_code = '{0}' AND jc_ymd = '{1}' ", SqlText(CodeC), SqlText(DayC))
                MyTable = modCommon.My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)

                If MyTable.Rows.Count > 0 Then
                    Found = True
                    Return True
                Else
                    Found = False
                End If
            Else
                Found = False
            End If
        Next
        Return Found
    End Function
    ''' <summary>
    ''' Saves calendar entries for the displayed month. A day whose Tag is still a Date has nothing
    ''' to save. A day whose entry array contains any entry already stored is skipped whole, so
    ''' stored days are not rewritten. PlusSave True skips reloading the list, calendar and
    ''' schedule, but the list marks are cleared either way.
    ''' </summary>
    Private Sub JCsave(Optional ByVal PlusSave As Boolean = False)
        Dim Plc As Integer = sprJinRyoList.Sheets(0).RowCount - 1
        ' Holds 32 slots, one per day counted from day 1; only indices 0 to 30 are written to the
        ' database below.
        Dim JinSaveList(31)() As String '배열

        Dim c, r As Integer
        Dim TagDetail() As String
        Dim sSql As String
        Dim daysave As Boolean = False

        Dim jcdate() As String
        Dim Lp As Integer = 1

        ' First scan: walks date cells left to right from block row 1, jumping six rows after
        ' column 6, until it finds the cell whose day part is "1". r starts at 0 because Integer
        ' locals default to zero.
        With sprCalendar.Sheets(0)
            Do
                jcdate = Split(.Cells(Lp, r).Value, "/")
                If jcdate(0) = "1" Then
                    Exit Do
                Else
                    If r = 6 Then
                        Lp = Lp + 6
                        r = -1
                    End If
                    r = r + 1
                End If
            Loop

            ' Second scan: collects one slot per day from day 1 and stops when the next cell reads
            ' day "1" again, which is the first day of the following month.
            Do
                ' TypeName returns "Date" for a Date tag, which marks a day with no added entries.
                If TypeName(sprCalendar.Sheets(0).Cells(Lp, r).Tag).ToString = "Date" Then
                    JinSaveList(c) = Nothing
                Else
                    If JCdaySeek(sprCalendar.Sheets(0).Cells(Lp, r).Tag) = False Then
                        JinSaveList(c) = sprCalendar.Sheets(0).Cells(Lp, r).Tag
                    Else
                        JinSaveList(c) = Nothing
                    End If
                End If

                c = c + 1

                If r = 6 Then
                    Lp = Lp + 6
                    r = -1
                End If
                r = r + 1
                jcdate = Split(.Cells(Lp, r).Value, "/")

            Loop Until jcdate(0) = "1"

            For z As Integer = 0 To 30
                If Not JinSaveList(z) Is Nothing Then
                    For i As Integer = 0 To JinSaveList(z).Length - 1
                        ' Entry fields by position: 0 day, 1 code, 2 jc_myung, 3 doctor name, 4
                        ' time kind, 5 reason, 6 background color, 7 text color, 8 afternoon end
                        ' time. The other three times come from the form's text boxes, and the
                        ' user from UserRecord.ID.
                        TagDetail = Split(JinSaveList(z)(i), "  ")
                        If TagDetail.Length > 1 Then

                            ' MySQL REPLACE INTO deletes any row with the same primary or unique
                            ' key before inserting, so a repeated key overwrites the row instead
                            ' of failing.
                            sSql = String.Format(" REPLACE INTO jinryoclose (
                                             jc_code, jc_myung, jc_doctorname, jc_ymd, jc_sayu, 
                                             jc_timegubun, jc_colorbg, jc_colortxt, jc_user, 
                                             jc_amtimestart, jc_amtimesend, jc_pmtimestart, jc_pmtimeend, jc_etc1 , jc_etc2, jc_etc3, jc_etc4, jc_etc5) VALUES (
                                             '{0}', '{1}', '{2}', '{3}', '{4}', 
                                             '{5}', '{6}', '{7}', '{8}',
                                             '{9}', '{10}', '{11}', '{12}', '', '', '', '', '' ) ", SqlText(TagDetail(1)), SqlText(TagDetail(2)), SqlText(TagDetail(3)), SqlText(TagDetail(0)), SqlText(TagDetail(5)), SqlText(TagDetail(4)), SqlText(TagDetail(6)), SqlText(TagDetail(7)), SqlText(UserRecord.ID), SqlText(txtAMjStart.Text), SqlText(txtAMjEnd.Text), SqlText(txtPMjStart.Text), SqlText(TagDetail(8)))

                            modCommon.My_EXECUTE(modCommon.myCon, sSql, modCommon.WSREC.DBDir)

                            daysave = True
                        End If
                    Next
                End If
            Next
        End With
        If PlusSave = False Then
            JinryoListLoad()
            ' The label's first four characters are the year and characters 7-8 the two-digit
            ' month, giving yyyyMM.
            MakeCal(Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2))
            ScheduleLoad()
        End If

        With sprJinRyoList.Sheets(0)

            For i As Integer = 0 To .RowCount - 1
                .Cells(i, .Columns("구분").Index).Value = ""
                .Cells(i, .Columns("사유").Index).Value = ""
                If KioskBool = True Then
                    CellX(sprJinRyoList.Sheets(0), i, "진료마감시간").Value = ""
                End If
            Next

        End With

        ' daysave is True only if at least one entry with more than one field was written.
        If daysave Then
            Msg("저장이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Msg("구분을 지정한 후 달력을 더블클릭하여 추가한 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
        End If

    End Sub

    ''' <summary>
    ''' Draws every stored record of the displayed month into the calendar. Records come sorted by
    ''' day, so the scan position (r, c) only moves forward. For each record it advances from the
    ''' current cell to the matching day, then fills the first empty one of that day's five entry
    ''' rows. A record whose day has all rows full is not shown. Reaching the next month's day "1"
    ''' ends the whole method.
    ''' </summary>
    Private Sub ScheduleLoad()
        Dim sSql As String
        Dim CalBlock() As String
        Dim MyTable As DataTable
        Dim MyRow As DataRow

        Dim StartD As String = Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2) & "01"
        ' DaysInMonth supplies the last day, for example 30, so the range runs from day 01 through
        ' day 30.
        Dim EndD As String = Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2) & Date.DaysInMonth(Strings.Left(Trim(CalendarLabel.Text), 4), Mid(Trim(CalendarLabel.Text), 7, 2))


        Dim r, c As Integer
        Dim sbc(), fbg() As String

        r = 1

        sSql = String.Format(" SELECT * FROM jinryoclose WHERE jc_ymd >= '{0}' And jc_ymd <= '{1}' ORDER BY jc_ymd, jc_code ", StartD, EndD)

        MyTable = modCommon.My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)

        If MyTable.Rows.Count > 0 Then

            With sprCalendar.Sheets(0)
                Do
                    CalBlock = Split(.Cells(r, c).Value, "/")
                    If CalBlock(0) = "1" Then
                        Exit Do
                    Else
                        If c = 6 Then
                            r = r + 6
                            c = -1
                        End If
                        c = c + 1
                    End If
                Loop

                For Each MyRow In MyTable.Rows
                    sbc = Split(MyRow("jc_colorbg"), ",")
                    fbg = Split(MyRow("jc_colortxt"), ",")

                    Do
                        CalBlock = Split(.Cells(r, c).Value, "/")
                        ' Single-digit days are zero-padded, so "5" becomes "05", to match the
                        ' last two characters of jc_ymd.
                        If Len(CalBlock(0)) = 1 Then
                            CalBlock(0) = "0" & CalBlock(0)
                        Else
                            CalBlock(0) = CalBlock(0)
                        End If

                        If CalBlock(0) = Strings.Right(MyRow("jc_ymd"), 2) Then
                            ' i runs from r to r+4, so the cells tried are rows r+1 to r+5, the
                            ' entry rows under the date row.
                            For i As Integer = r To r + 4

                                If .Cells(i + 1, c).Value = "" Then
                                    If MyRow("jc_timegubun") = "진료" Then
                                        .Cells(i + 1, c).Value = MyRow("jc_doctorname") & "/" & MyRow("jc_timegubun") & "마감"
                                    Else
                                        .Cells(i + 1, c).Value = MyRow("jc_doctorname") & "/" & MyRow("jc_timegubun") & "휴진"
                                    End If

                                    .Cells(i + 1, c).BackColor = Color.FromArgb(Val(sbc(0)), Val(sbc(1)), Val(sbc(2)), Val(sbc(3)))
                                    .Cells(i + 1, c).ForeColor = Color.FromArgb(Val(fbg(0)), Val(fbg(1)), Val(fbg(2)), Val(fbg(3)))
                                    Exit For
                                Else
                                    If i = r + 4 Then
                                        Exit For
                                    End If
                                End If
                            Next
                            ' Leaves the position on the matched day, so the next record for the
                            ' same day fills the next empty row.
                            Exit Do
                        Else
                            If c = 6 Then
                                r = r + 6
                                c = -1
                            End If
                            c = c + 1
                            ' A non-matching cell reading "1" belongs to the following month, so
                            ' no remaining record can match.
                            CalBlock = Split(.Cells(r, c).Value, "/")
                            If CalBlock(0) = "1" Then
                                Exit Sub
                            End If
                        End If
                    Loop
                Next


            End With

        End If
    End Sub
    ''' <summary>
    ''' Asks the user to confirm the calendar's holidays are wrong before calling HolidaySet.
    ''' </summary>
    Private Sub btnHolReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHolReset.Click
        Dim Yn As DialogResult = Msg("달력의 공휴일이 맞지 않습니까?", MessageBoxButtons.YesNo, 1, "")
        If Yn = Windows.Forms.DialogResult.Yes Then
            HolidaySet()
        End If
    End Sub

    ''' <summary>
    ''' Opens the color dialog modally. Only when it reports EndPoint are the list, calendar and
    ''' stored schedule reloaded, so the new colors appear. The dialog is disposed afterwards
    ''' because closing a form shown with ShowDialog does not dispose it.
    ''' </summary>
    Private Sub btnJinColorChg_Click(sender As Object, e As EventArgs) Handles btnJinColorChg.Click
        Dim frm As New frmJinColorSet With {.StartPosition = FormStartPosition.CenterScreen}
        frm.ShowDialog()
        If frm.EndPoint Then
            JinryoListLoad()
            MakeCal(Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2))
            ScheduleLoad()
        End If
        frm.Dispose()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Reset()
    End Sub
    ''' <summary>
    ''' Clears 구분, 사유 and, in kiosk mode, the closing time in every list row. It then rebuilds the
    ''' displayed month with MakeCal and redraws the stored records.
    ''' </summary>
    Private Sub Reset()

        With sprJinRyoList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1

                .Cells(i, .Columns("구분").Index).Value = ""
                .Cells(i, .Columns("사유").Index).Value = ""
                If KioskBool Then
                    .Cells(i, .Columns("진료마감시간").Index).Value = ""
                End If
            Next
            MakeCal(Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2))
            ScheduleLoad()
        End With
    End Sub

    ''' <summary>
    ''' Double-clicking the 구분 column header clears 구분 and 사유 in every row, leaving the kiosk
    ''' closing-time column as is. And evaluates both operands, but only a header double-click on
    ''' that column matches.
    ''' </summary>
    Private Sub sprJinRyoList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprJinRyoList.CellDoubleClick

        With sprJinRyoList.Sheets(0)
            If e.ColumnHeader And e.Column = .Columns("구분").Index Then
                For i As Integer = 0 To .RowCount - 1

                    .Cells(i, .Columns("구분").Index).Value = ""
                    .Cells(i, .Columns("사유").Index).Value = ""
                Next
            End If
        End With
    End Sub
End Class
