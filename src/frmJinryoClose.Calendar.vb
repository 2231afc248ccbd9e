' Draws a six-week, Sunday-first month calendar into sprCalendar, where each day takes a block of
' six rows in one of seven columns, and loads the doctor list into sprJinRyoList. MakeCal reads
' that year's holidays from kholidays, colours and labels the cells, and fills DicRowCol so a
' yyyyMMdd key finds its day's grid cell; MakeBorder sets the grid lines and cell types first. The
' month buttons read the year and month back out of CalendarLabel.Text, so its "yyyy년 MM월" layout
' must match what they write. DetailShow opens the frmJinCdetail dialog when its checks pass;
' JcExistChk and JcExistChk2 combine the line and table checks.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing
Imports pelnodexModels.[Interface]
Imports pelnodexModels.Entity
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports briroLix.frmJinCdetail

Partial Public Class frmJinryoClose
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' SYmd is a "yyyyMM" string; when it is empty the calendar is built around today's date.
    ''' </summary>
    Private Sub MakeCal(Optional SYmd As String = "")
        Dim jSql As String
        Dim dt As DataTable
        Dim baseDate As DateTime
        ' "202405" & "01" gives Val 20240501, which Format turns into "2024-05-01" before it
        ' becomes a date.
        baseDate = If(SYmd = "", Today(), Format(Val(SYmd & "01"), "0000-00-00"))

        ' Steps back to the Sunday that starts the grid: for 2024-05-01, a Wednesday,
        ' Weekday(vbSunday) is 4, so firstDate = May 1 - 4 + 1 = April 28.
        Dim firstDate = baseDate.AddDays(-Weekday(CType(Format(baseDate, "yyyy-MM-01"), Date), vbSunday) + 1)                                    ' 해당월 첫째주 일요일
        ' 공휴일 아니면 Black
        Dim HolidayString1() As String
        Dim HolidayString2() As String
        Dim holidayYear As String
        Dim Iloop As Integer
        Dim j As Integer
        Dim DiKey As String
        Dim holidays As New List(Of String)()
        Dim holidays2 As New Dictionary(Of String, String)()
        holidayYear = Format(baseDate, "yyyy")
        ' Holidays are fetched only for baseDate's year; adjacent-month cells from another year
        ' find no match, but those cells are not coloured anyway.
        jSql = String.Format(" SELECT * FROM kholidays WHERE khd_gubun = 'Y' AND left(khd_ymd, 4) = '{0}'", holidayYear)
        dt = modCommon.My_SELECT(modCommon.myCon, jSql, modCommon.WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            Iloop = dt.Rows.Count
            ' ReDim to Iloop gives Iloop + 1 slots, one more than the number of rows, so the last
            ' slot stays unfilled.
            ReDim Preserve HolidayString1(Iloop), HolidayString2(Iloop)
            For Each row As DataRow In dt.Rows
                HolidayString1(j) = row("khd_ymd")
                HolidayString2(j) = row("khd_name")
                j = j + 1
            Next
        Else
            ' A year two ahead of the current one gets its own message; in either case the sub
            ' exits before the grid is cleared, so the previous month stays on screen.
            If Val(holidayYear) = Val(Today.Year) + 2 Then
                modCommon.Msg("공휴일 설정은 이번년도와 다음년도까지만 설정되어 있습니다.", MessageBoxButtons.OK, 1, "")
            Else
                modCommon.Msg("공휴일 설정이 되어있지 않습니다. 공휴일갱신을 누른 후 다시 실행해 주세요!! ", MessageBoxButtons.OK, 1, "")
            End If
            Exit Sub
        End If

        ' Runs to Iloop inclusive, so the unfilled last slot is read too. Month-day keys must be
        ' unique, because Dictionary.Add throws on a repeated key.
        For i = 0 To Iloop
            ' khd_ymd is stored as yyyyMMdd; Mid(…, 5, 4) keeps "MMdd", the form the day loop
            ' looks up.
            holidays2.Add(Strings.Mid(HolidayString1(i), 5, 4), HolidayString2(i))                       ' For Holiday Names...
            holidays.Add(Strings.Mid(HolidayString1(i), 5, 4))
        Next
        ' DicRowCol is rebuilt from scratch because Add throws on a key left over from the last
        ' month.
        DicRowCol.Clear()
        With sprCalendar.Sheets(0)
            ' Row 0 is excluded, so only the day rows are cleared.
            .ClearRange(1, 0, .RowCount, .ColumnCount, False)
            MakeBorder()
            ' Rows 1, 7, 13, 19, 25 and 31 start the six weeks, so the grid always covers 42 days
            ' from firstDate.
            For i = 1 To 36 Step 6                                                                                  ' feel free to change formating and number of weeks
                For j = 0 To 6
                    DiKey = Format(firstDate, "yyyyMMdd")
                    DicRowCol.Add(DiKey, New Integer() {i, j})
                    .Cells(i, j).Value = firstDate.Day                                                             '<< The day number
                    If baseDate.Month <> firstDate.Month Then .Cells(i, j).ForeColor = Color.FromArgb(255, 200, 200, 200) ' formating...
                    ' All six rows of a day's block carry the date in Tag, so any cell of the
                    ' block maps back to its day.
                    For k = 0 To 5
                        .Cells(i + k, j).Tag = firstDate
                    Next
                    If baseDate.Month = firstDate.Month Then

                        ' Column 6 is Saturday: it turns red with the holiday name when it is a
                        ' holiday, and blue otherwise.
                        If j = 6 Then
                            If holidays.Contains(Format(firstDate, "MMdd")) Then            ' Check for special days & holidays...
                                .Cells(i, j).ForeColor = Color.Red
                                If holidays2.ContainsKey(Format(firstDate, "MMdd")) = True Then                                                                     ' output holiday names
                                    ' The cell becomes "day/name", for example "5/" followed by
                                    ' the holiday's khd_name.
                                    .Cells(i, j).Value &= "/" & holidays2.Item(Format(firstDate, "MMdd"))
                                End If
                            Else
                                .Cells(i, j).ForeColor = Color.Blue
                            End If
                        Else
                            ' Column 0 is Sunday, which is red whether or not it is a listed
                            ' holiday.
                            If holidays.Contains(Format(firstDate, "MMdd")) OrElse j = 0 Then            ' Check for special days & holidays...
                                .Cells(i, j).ForeColor = Color.Red
                                If holidays2.ContainsKey(Format(firstDate, "MMdd")) = True Then                                                                     ' output holiday names
                                    .Cells(i, j).Value &= "/" & holidays2.Item(Format(firstDate, "MMdd"))
                                End If
                            Else
                                .Cells(i, j).ForeColor = Color.Black
                            End If
                        End If
                    End If
                    ' Today's block gets a bold day number and a DeepSkyBlue frame. Each of the
                    ' six rows gets side lines; the first call also sets the second flag and the
                    ' last call the fourth, which closes the top and bottom of the block.
                    If Today.ToShortDateString = firstDate.ToShortDateString Then
                        .Cells(i, j).Font = New Font("돋움", 9, FontStyle.Bold)
                        modComSpread.BorderSet(sprCalendar.Sheets(0), i, j, i, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.DeepSkyBlue), True, True, True, False)
                        modComSpread.BorderSet(sprCalendar.Sheets(0), i + 1, j, i + 1, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.DeepSkyBlue), True, False, True, False)
                        modComSpread.BorderSet(sprCalendar.Sheets(0), i + 2, j, i + 2, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.DeepSkyBlue), True, False, True, False)
                        modComSpread.BorderSet(sprCalendar.Sheets(0), i + 3, j, i + 3, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.DeepSkyBlue), True, False, True, False)
                        modComSpread.BorderSet(sprCalendar.Sheets(0), i + 4, j, i + 4, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.DeepSkyBlue), True, False, True, False)
                        modComSpread.BorderSet(sprCalendar.Sheets(0), i + 5, j, i + 5, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.DeepSkyBlue), True, False, True, True)

                        .SetActiveCell(i, j)
                    Else
                        ' A block left pink (255, 192, 255) is reset to white over all six rows,
                        ' though only the day-number row is tested.
                        If .Cells(i, j).BackColor = Color.FromArgb(255, 192, 255) Then
                            For k = 0 To 5
                                .Cells(i + k, j).BackColor = Color.FromArgb(255, 255, 255)
                            Next
                        End If
                    End If

                    firstDate = firstDate.AddDays(1)
                Next
            Next

        End With
    End Sub

    ''' <summary>
    ''' Lays out the light grey grid. The week separators sit on each block's first row, and the
    ''' column separators run on columns 0 to 5, since column 6 is the right edge.
    ''' </summary>
    Private Sub MakeBorder()
        With sprCalendar.Sheets(0)
            For j = 1 To 36 Step 6
                modComSpread.BorderSet(sprCalendar.Sheets(0), j, 0, j, 6, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.FromArgb(234, 234, 234)), False, True, False, False)
            Next
            For j = 0 To 5
                modComSpread.BorderSet(sprCalendar.Sheets(0), 1, j, 36, j, New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.FromArgb(234, 234, 234)), False, False, True, False)
            Next
            ' One shared multiline, locked TextCellType covers rows 0 to 36, so cells can show
            ' long text with a vertical scroll bar but cannot be edited.
            Dim tcText As New FarPoint.Win.Spread.CellType.TextCellType()
            tcText.MaxLength = 10000
            tcText.Multiline = True
            tcText.WordWrap = False
            tcText.ScrollBars = ScrollBars.Vertical

            For j = 0 To 36
                For k = 0 To 6
                    .Cells(j, k).CellType = tcText
                    .Cells(j, k).Locked = True
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Handles both the previous and the next button; nothing runs until FormLoadChk is True.
    ''' </summary>
    Private Sub btnNextYmd_Click(sender As Object, e As EventArgs) Handles btnNextYmd.Click, btnPreYmd.Click

        If FormLoadChk = True Then
            Dim SelectedDate As DateTime
            Dim cYmd As String

            ' Parses "2024년 05월": characters 1 to 4 give the year, and characters 7 and 8, after
            ' "년" and a space, give the month, which yields 2024-05-01.
            SelectedDate = CDate(Format(Val(Strings.Left(Trim(CalendarLabel.Text), 4) & Strings.Mid(Trim(CalendarLabel.Text), 7, 2) & "01"), "0000-00-00"))

            ' Chooses the direction by comparing the late-bound sender name with each button's
            ' Name.
            Select Case sender.name
                Case btnPreYmd.Name
                    SelectedDate = SelectedDate.AddMonths(-1)
                Case btnNextYmd.Name
                    SelectedDate = SelectedDate.AddMonths(1)
            End Select

            ' The label is rewritten only after MakeCal has run, and ScheduleLoad runs after both.
            cYmd = Format(SelectedDate, "yyyyMM")

            MakeCal(cYmd)

            CalendarLabel.Text = Strings.Left(cYmd, 4) & "년 " & Strings.Mid(cYmd, 5, 2) & "월"
            ScheduleLoad()
        End If
    End Sub

    ''' <summary>
    ''' Writes the label in the same "yyyy년 MM월" form that btnNextYmd_Click parses.
    ''' </summary>
    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        CalendarLabel.Text = Today.Year & "년 " & Format(Today.Month, "00") & "월"
        MakeCal(Today.Year & Format(Today.Month, "00"))
        Reset()
    End Sub

    Private Sub JinryoListLoad()
        Dim jSql As String
        Dim dt As DataTable

        Dim nDay As String = System.DateTime.Now.ToString("yyyyMMdd")
        Dim BgColor() As String
        Dim TxtColor() As String

        ' Keeps doctors valid today: either there is no doctor_jungji and doctor_ymd is on or
        ' before today, or doctor_ymd ≤ today ≤ doctor_jungji. The yyyyMMdd strings compare
        ' correctly as text.
        jSql = String.Format(" SELECT doctor_code, doctor_myung, doctor_name, doctor_jungji, doctor_etc12, doctor_etc13 FROM doctor 
                     WHERE (( doctor_jungji = '' AND doctor_ymd <= '{0}' )
                     OR ( doctor_jungji <> '' AND doctor_ymd <= '{1}' AND doctor_jungji >= '{2}'))
                     ORDER BY doctor_code ASC, doctor_ymd DESC ", nDay, nDay, nDay)
        dt = modCommon.My_SELECT(modCommon.myCon, jSql, modCommon.WSREC.DBDir)

        ' When the query returns no rows, RowCount and any earlier rows are left unchanged.
        If dt.Rows.Count <> 0 Then
            With sprJinRyoList.Sheets(0)
                .RowCount = dt.Rows.Count
                Dim ctf As New FarPoint.Win.Spread.CellType.ComboBoxCellType

                ' Kiosk mode adds a fifth choice, "진료", to the 구분 combo.
                If KioskBool Then
                    ctf.Items = New String() {"", "오전", "오후", "당일", "진료"}
                Else
                    ctf.Items = New String() {"", "오전", "오후", "당일"}
                End If

                Dim r As Integer

                For Each row As DataRow In dt.Rows
                    .Cells(r, .Columns("진료").Index).Value = row("doctor_code")
                    .Cells(r, .Columns("진료실명칭").Index).Value = row("doctor_myung")
                    .Cells(r, .Columns("의사명").Index).Value = row("doctor_name")
                    .Cells(r, .Columns("구분").Index).CellType = ctf

                    ' Colour fields hold four comma-separated numbers that are read as alpha, red,
                    ' green and blue, so "255,200,230,255" gives opaque (200, 230, 255); an empty
                    ' field falls back to white.
                    If row("doctor_etc12") <> "" Then
                        BgColor = Split(row("doctor_etc12"), ",")
                        .Cells(r, .Columns("bg").Index).Value = Color.FromArgb(Val(BgColor(0)), Val(BgColor(1)), Val(BgColor(2)), Val(BgColor(3)))
                    Else
                        .Cells(r, .Columns("bg").Index).Value = Color.White
                    End If
                    If row("doctor_etc13") <> "" Then
                        TxtColor = Split(row("doctor_etc13"), ",")
                        .Cells(r, .Columns("txt").Index).Value = Color.FromArgb(Val(TxtColor(0)), Val(TxtColor(1)), Val(TxtColor(2)), Val(TxtColor(3)))
                    Else
                        .Cells(r, .Columns("txt").Index).Value = Color.Black
                    End If

                    r = r + 1
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens when every 구분 cell is blank, or otherwise when the calendar cell four rows
    ''' below the given row is not empty. With zero list rows, okToSave stays False and only the
    ''' calendar check decides.
    ''' </summary>
    Private Sub DetailShow(ByVal jcData() As String, ByVal row As Integer, ByVal col As Integer, ByVal hDay As String)
        Dim okToSave As Boolean

        With sprJinRyoList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, .Columns("구분").Index).Value <> "" Then
                    okToSave = False
                    Exit For
                Else
                    okToSave = True
                End If
            Next

            If okToSave = False Then
                If sprCalendar.Sheets(0).Cells(row + 4, col).Value <> "" Then
                    okToSave = True
                Else
                    okToSave = False
                End If
            End If

            If okToSave Then
                Dim dialog As New frmJinCdetail With {
                    .kioskbool = KioskBool,
                    .jcYmd = hDay,
                    .jcData = jcData,
                    .AMstart = txtAMjStart.Text,
                    .AMend = txtAMjEnd.Text,
                    .PMstart = txtPMjStart.Text,
                    .PMend = txtPMjEnd.Text,
                    .User = UserRecord.ID,
                    .StartPosition = FormStartPosition.CenterScreen
                }
                ' ShowDialog blocks until the dialog closes; the dialog is then disposed, and
                ' Reset runs after that.
                dialog.ShowDialog()
                dialog.Dispose()

                Reset()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True after warning when JCExistLine finds jNames or JCExistTable finds hDay; the
    ''' table is not checked once the line check matches.
    ''' </summary>
    Private Function JcExistChk(ByVal jNames As String, ByVal hDay As String) As Boolean
        JcExistChk = False

        If JCExistLine(jNames) Then
            modCommon.Msg("같은날짜에 휴진기록이 있습니다. 삭제 후 다시 적용해주세요!!", MessageBoxButtons.OK, 1, "")
            Return True
        End If

        If JCExistTable(hDay) Then
            modCommon.Msg("같은날짜에 휴진기록이 있습니다. 삭제 후 다시 적용해주세요!!", MessageBoxButtons.OK, 1, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs the same two checks as JcExistChk in the same order but shows no message, returning
    ''' False only when neither matches.
    ''' </summary>
    Private Function JcExistChk2(ByVal jNames As String, ByVal hDay As String) As Boolean
        JcExistChk2 = False

        If JCExistLine(jNames) Then
            Return True
        End If

        If JCExistTable(hDay) Then
            Return True
        End If
    End Function
End Class
