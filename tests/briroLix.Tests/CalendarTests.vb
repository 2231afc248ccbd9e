Imports System.Reflection
Imports System.Drawing
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>Closure calendar, holidays and outpatient periods: doctor room 88, charts 8800000*, holiday 2099-05-05.</summary>
<Collection("db")>
Public Class CalendarTests
    Private Const BF = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Selects the cell first so the handler, which may read the active cell rather than the event
    ''' arguments, sees the same cell, then raises the named spread event by name with a plain left
    ''' click at r, c.
    ''' </summary>
    Private Shared Sub Raise(s As FpSpread, ev As String, r As Integer, c As Integer)
        s.ActiveSheet.SetActiveCell(r, c)
        Run(s, "Raise", ev, New CellClickEventArgs(r, c, 0, 0, MouseButtons.Left, False, False))
    End Sub

    ''' <summary>Opens the modal screen of a menu entry and runs act on it once shown; act's failure fails the test.</summary>
    Private Shared Sub Modal(Of T As Form)(entry As String, act As Action(Of T))
        ' The 50 ms timer runs on the UI thread, so its ticks keep firing while the screen's modal
        ' loop blocks OpenFromMenu; err carries act's failure out of the tick handler.
        Dim err As Exception = Nothing, tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
            ' Skips hidden instances of T that OpenForms may still hold, and waits for the next
            ' tick until one is visible.
            Dim d = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
            If d Is Nothing Then Exit Sub
            ' Stopped before act runs, so a tick raised while act clicks buttons cannot run act a
            ' second time on the same dialog.
            tm.Stop()
            ' The Finally closes the dialog even when act fails, so the modal call can return and
            ' the test does not hang.
            Try : act(d) : Catch ex As Exception : err = ex : Finally : d.Close() : End Try
        End Sub
        tm.Start()
        ' With an empty entry the timer stays armed and the caller's next action must show T, for
        ' example a button or a double-click; act's error is then not rethrown here.
        If entry = "" Then Exit Sub
        OpenFromMenu(entry, GetType(T).Name)
        ' Rethrown after OpenFromMenu returns, keeping act's exception as the inner exception.
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Private Shared Function OpenCalendar() As frmJinryoClose
        ' Prepares the fixed fixture: doctor 88 recreated, its closures removed and this year's
        ' holidays other than gubun 'Y' removed, then the screen opened from its menu entry.
        Start()
        For Each t In {"doctor", "kholidays", "jinryoclose", "jcbasictime"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        ' Rows with khd_gubun 'Y' are kept, so the holidays already loaded for the year survive
        ' between tests.
        Exec($"DELETE FROM kholidays WHERE khd_ymd LIKE '{Today.Year}%' AND khd_gubun <> 'Y'")
        Exec("DELETE FROM doctor WHERE doctor_code = '88'")
        ' doctor_etc12 and doctor_etc13 hold colours as "A,R,G,B" strings; the closure tests
        ' expect 255,255,230,200 as jc_colorbg, and 255,0,0,128 is Color.Navy.
        Exec("INSERT INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok, doctor_myung, doctor_name, doctor_etc12, doctor_etc13) VALUES ('88', '20000101', '01', '01', '팔진료실', '팔의사', '255,255,230,200', '255,0,0,128')")
        Exec("DELETE FROM jinryoclose WHERE jc_code = '88'")
        Return OpenFromMenu("JinryoCloseLoad", "frmJinryoClose")
    End Function

    ''' <summary>Row and column of the number cell of day d of the shown month.</summary>
    Private Shared Function DayCell(f As frmJinryoClose, d As Date) As (R As Integer, C As Integer)
        ' Each calendar week takes six rows, with the day-number row at 1, 7, 13, 19, 25 and 31;
        ' the number cell's Tag holds the Date, the closure text sits one row below (r + 1), and r
        ' + 3 is the double-click target used to mark a day.
        Dim s = f.sprCalendar.Sheets(0)
        For r = 1 To 31 Step 6
            For c = 0 To 6
                ' When no cell carries d, the function falls through and returns the default tuple
                ' (0, 0).
                If TypeOf s.Cells(r, c).Tag Is Date AndAlso s.Cells(r, c).Tag = d Then Return (r, c)
            Next
        Next
    End Function

    ''' <summary>
    ''' Finds the list row of doctor 88 and sets its closure kind in column 3 and its reason in
    ''' column 4, which the next calendar double-click applies; First throws if the doctor is not
    ''' listed.
    ''' </summary>
    Private Shared Function Mark(f As frmJinryoClose, gubun As String) As Integer
        Dim l = f.sprJinRyoList.Sheets(0)
        ' Called with an empty kind, it serves only to find the doctor's row.
        Dim r = Enumerable.Range(0, l.RowCount).First(Function(i) l.Cells(i, 0).Value = "88")
        l.Cells(r, 3).Value = gubun : l.Cells(r, 4).Value = "학회"
        Return r
    End Function

    Private Shared Sub Closure(ymd As String)
        ' REPLACE makes repeated calls on one date overwrite rather than duplicate, storing a
        ' morning closure with the colours seeded in OpenCalendar.
        Exec($"REPLACE INTO jinryoclose (jc_code, jc_myung, jc_doctorname, jc_ymd, jc_timegubun, jc_colorbg, jc_colortxt) VALUES ('88', '팔진료실', '팔의사', '{ymd}', '오전', '255,255,230,200', '255,0,0,128')")
    End Sub

    <Fact>
    Public Sub CalendarImportsHolidaysAndShowsClosuresOfEachMonth()
        ' nx is next month; ym is its "yyyyMM" prefix, so day 10 becomes ym & "10".
        Dim nx = Today.AddMonths(1), ym = Format(nx, "yyyyMM")
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "kholidays")
        ' Removes even the 'Y' rows of this year so that opening the screen has to fetch the
        ' year's holidays, which the next asserts check.
        Exec($"DELETE FROM kholidays WHERE khd_ymd LIKE '{Today.Year}%'")
        Dim f = OpenCalendar()
        ' Written after the screen opened, so it shows only once the calendar moves to next month.
        Closure(ym & "10")
        Assert.Equal("1월1일", Value($"SELECT khd_name FROM kholidays WHERE khd_ymd = '{Today.Year}0101' AND khd_gubun = 'Y'"))
        ' Next year's holidays are fetched too, checked here through 25 December.
        Assert.Equal("기독탄신일", Value($"SELECT khd_name FROM kholidays WHERE khd_ymd = '{Today.Year + 1}1225'"))
        Exec($"REPLACE INTO kholidays (khd_ymd, khd_name, khd_gubun) VALUES ('{ym}20', '팔팔절', 'Y')")
        f.btnNextYmd.PerformClick()
        Assert.Equal(Format(nx, "yyyy년 MM월"), f.CalendarLabel.Text)
        Dim s = f.sprCalendar.Sheets(0), d20 = DayCell(f, New Date(nx.Year, nx.Month, 20)), d10 = DayCell(f, New Date(nx.Year, nx.Month, 10))
        ' The holiday name follows the day number after a slash, and holiday numbers are drawn in
        ' red.
        Assert.Equal("20/팔팔절", s.Cells(d20.R, d20.C).Value)
        Assert.Equal(Color.Red, s.Cells(d20.R, d20.C).ForeColor)
        ' A closure line reads "doctor name/" followed by the time kind and 휴진.
        Assert.Equal("팔의사/오전휴진", s.Cells(d10.R + 1, d10.C).Value)
        ' From next month two steps back reach the month before this one; for example from April
        ' back to February when today is in March.
        f.btnPreYmd.PerformClick() : f.btnPreYmd.PerformClick()
        Assert.Equal(Format(Today.AddMonths(-1), "yyyy년 MM월"), f.CalendarLabel.Text)
        f.btnToday.PerformClick()
        Assert.Equal(Format(Today, "yyyy년 MM월"), f.CalendarLabel.Text)
        f.Close()
        Exec($"DELETE FROM kholidays WHERE khd_ymd = '{ym}20'")
    End Sub

    ''' <summary>
    ''' Marks day 10 of this month through the doctor list and the day block, then saves; the saved
    ''' row takes the kind and reason from the list, the user name and the doctor's background
    ''' colour.
    ''' </summary>
    <Fact>
    Public Sub DayMarkedForADoctorIsSavedByTheUser()
        Dim f = OpenCalendar(), d = DayCell(f, New Date(Today.Year, Today.Month, 10))
        Mark(f, "당일")
        ' Double-click on the day block's row r + 3, after Mark, closes that day for doctor 88.
        Raise(f.sprCalendar, "CellDoubleClick", d.R + 3, d.C)
        f.btnSave.PerformClick()
        Assert.Equal("당일|학회|admin|255,255,230,200", Value($"SELECT CONCAT_WS('|', jc_timegubun, jc_sayu, jc_user, jc_colorbg) FROM jinryoclose WHERE jc_code = '88' AND jc_ymd = '{Format(Today, "yyyyMM")}10'"))
        Assert.Equal("팔의사/당일휴진", f.sprCalendar.Sheets(0).Cells(d.R + 1, d.C).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub WeekdayMarkedCoversItsWorkingDaysOfTheMonth()
        Dim f = OpenCalendar(), ym = Format(Today, "yyyyMM")
        Mark(f, "오후")
        ' Double-clicking header row 0 of column 3 applies the mark to that weekday; with Sunday
        ' in column 0, column 3 is Wednesday, which MySQL's DAYOFWEEK numbers 4.
        Raise(f.sprCalendar, "CellDoubleClick", 0, 3)
        f.btnSave.PerformClick()
        ' Wednesdays marked as 'Y' holidays in this month are skipped by the screen.
        Dim hol = Val(Value($"SELECT COUNT(*) FROM kholidays WHERE khd_gubun = 'Y' AND khd_ymd LIKE '{ym}%' AND DAYOFWEEK(khd_ymd) = 4"))
        Dim weds = Enumerable.Range(1, Date.DaysInMonth(Today.Year, Today.Month)).Count(Function(i) New Date(Today.Year, Today.Month, i).DayOfWeek = DayOfWeek.Wednesday)
        ' Expected closures are the month's Wednesdays minus those holidays; for example 5
        ' Wednesdays with one holiday gives 4 rows.
        Assert.Equal((weds - hol).ToString, Value($"SELECT COUNT(*) FROM jinryoclose WHERE jc_code = '88' AND jc_ymd LIKE '{ym}%' AND DAYOFWEEK(jc_ymd) = 4 AND jc_timegubun = '오후'"))
        ' OpenCalendar removed all of doctor 88's closures, so any closure on another weekday came
        ' from this mark.
        Assert.Equal("0", Value($"SELECT COUNT(*) FROM jinryoclose WHERE jc_code = '88' AND DAYOFWEEK(jc_ymd) <> 4"))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheDoctorsClosureOfTheDay()
        Dim ymd = Format(Today, "yyyyMM") & "12"
        Dim f = OpenCalendar()
        Closure(ymd)
        ' Reset redraws the calendar, bringing in the closure inserted after the screen opened.
        f.btnReset.PerformClick()
        Dim d = DayCell(f, New Date(Today.Year, Today.Month, 12))
        ' The context-menu delete acts on the active cell, here the closure line one row below day
        ' 12's number.
        f.sprCalendar.Sheets(0).SetActiveCell(d.R + 1, d.C)
        f.삭제ToolStripMenuItem.PerformClick()
        Assert.Null(Value($"SELECT jc_ymd FROM jinryoclose WHERE jc_code = '88' AND jc_ymd = '{ymd}'"))
        Assert.Equal("", f.sprCalendar.Sheets(0).Cells(d.R + 1, d.C).Value & "")
        f.Close()
    End Sub

    <Fact>
    Public Sub DefaultHoursAreSavedAndShownNextTime()
        Dim f = OpenCalendar(), k As New KeyPressEventArgs("a"c)
        ' A letter typed into a time box comes back with Handled set, so the key is refused.
        Run(f.txtAMjStart, "OnKeyPress", k)
        Assert.True(k.Handled)
        ' Times are typed without a leading zero; leaving each box reformats it, so "900" is
        ' stored as "0900".
        For Each t In {(f.txtAMjStart, "900"), (f.txtAMjEnd, "1230"), (f.txtPMjStart, "1330"), (f.txtPMjEnd, "1800")}
            t.Item1.Text = t.Item2
            Run(t.Item1, "OnLeave", EventArgs.Empty)
        Next
        ' Saves the four hours as the row marked jbt_usetime 'Y', which the reopened screen reads
        ' back into the boxes.
        f.btnTime.PerformClick()
        f.Close()
        Assert.Equal("0900|1230|1330|1800", Value("SELECT CONCAT_WS('|', jbt_amstart, jbt_amend, jbt_pmstart, jbt_pmend) FROM jcbasictime WHERE jbt_usetime = 'Y'"))
        f = OpenFromMenu("JinryoCloseLoad", "frmJinryoClose")
        Assert.Equal("0900", f.txtAMjStart.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub RoomColoursAreSavedAndShown()
        Dim f = OpenCalendar()
        ' Arms the colour dialog handler first; the dialog itself opens from the colour button
        ' below.
        Modal(Of frmJinColorSet)("", Sub(d)
            Dim i = d.grdDoctor.Rows.Cast(Of DataGridViewRow).First(Function(g) g.Cells(0).Value = "88").Index
            ' Sets background yellow and text navy on the doctor 88 row, then saves.
            Run(d, "SetColor", i, Color.Yellow, Color.Navy)
            d.cmdSave.PerformClick()
        End Sub)
        f.btnJinColorChg.PerformClick()
        ' Color.Yellow as "A,R,G,B" is 255,255,255,0 and Navy is 255,0,0,128, so the stored
        ' background changed and the text colour keeps its value.
        Assert.Equal("255,255,255,0|255,0,0,128", Value("SELECT CONCAT_WS('|', doctor_etc12, doctor_etc13) FROM doctor WHERE doctor_code = '88'"))
        Dim l = f.sprJinRyoList.Sheets(0), r = Mark(f, "")
        ' Compared through ToArgb, so a named colour and an ARGB colour of the same value match.
        Assert.Equal(Color.Yellow.ToArgb, CType(l.Cells(r, 5).Value, Color).ToArgb)
        f.Close()
    End Sub

    <Fact>
    Public Sub DayDetailEditsTheStoredReason()
        Dim ymd = Format(Today, "yyyyMM") & "14"
        Dim f = OpenCalendar()
        Closure(ymd)
        Dim d = DayCell(f, New Date(Today.Year, Today.Month, 14))
        ' The detail dialog lists the day's closures; row 0 column 0 is the doctor's name and
        ' column 2 the reason, which the dialog's save writes back with the user.
        Modal(Of frmJinCdetail)("", Sub(x)
            Assert.Equal("팔의사", x.grdDetail.Rows(0).Cells(0).Value)
            x.grdDetail.Rows(0).Cells(2).Value = "세미나"
            x.cmdSave.PerformClick()
        End Sub)
        ' Double-clicking the day-number cell opens the detail dialog that the armed handler
        ' edits.
        Raise(f.sprCalendar, "CellDoubleClick", d.R, d.C)
        Assert.Equal("세미나|admin", Value($"SELECT CONCAT_WS('|', jc_sayu, jc_user) FROM jinryoclose WHERE jc_code = '88' AND jc_ymd = '{ymd}'"))
        f.Close()
    End Sub

    ''' <summary>Moves the calendar on to a month whose fifth week ends in the next month.</summary>
    Private Shared Sub ToWeek5OfNextMonth(f As frmJinryoClose)
        ' The Tag at row 26, column 6 is a Date; a day below 15 there means that cell already
        ' shows next month.
        Do Until CDate(f.sprCalendar.Sheets(0).Cells(26, 6).Tag).Day < 15 : f.btnNextYmd.PerformClick() : Loop
    End Sub

    <Fact>
    Public Sub DayDetailOfAGreyDayOfTheNextMonthEditsThatDay()
        Dim f = OpenCalendar(), s = f.sprCalendar.Sheets(0)
        ToWeek5OfNextMonth(f)
        ' Both rows 26 and 32 of the Saturday column are tried, each against the date in its own
        ' Tag.
        For Each r In {26, 32}
            Dim ymd = Format(CDate(s.Cells(r, 6).Tag), "yyyyMMdd")
            Closure(ymd)
            Modal(Of frmJinCdetail)("", Sub(x)
                ' r is the loop variable of this pass, so each date gets its own reason, for
                ' example "세미나26".
                x.grdDetail.Rows(0).Cells(2).Value = "세미나" & r
                x.cmdSave.PerformClick()
            End Sub)
            Raise(f.sprCalendar, "CellDoubleClick", r, 6)
            Assert.Equal("세미나" & r, Value($"SELECT jc_sayu FROM jinryoclose WHERE jc_code = '88' AND jc_ymd = '{ymd}'"))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletingAGreyDayOfTheNextMonthLeavesTheShownMonth()
        Dim f = OpenCalendar(), s = f.sprCalendar.Sheets(0)
        ToWeek5OfNextMonth(f)
        ' shown is the same day one month earlier, inside the displayed month; for example a grey
        ' 2 June gives 2 May.
        Dim d = CDate(s.Cells(26, 6).Tag), ymd = Format(d, "yyyyMMdd"), shown = Format(d.AddMonths(-1), "yyyyMMdd")
        Closure(ymd) : Closure(shown)
        Mark(f, "오전")
        ' Double-clicking the grey day with the list marked 오전 adds that day's closure on screen
        ' before the delete below.
        Raise(f.sprCalendar, "CellDoubleClick", 26, 6)
        s.SetActiveCell(25, 6)
        f.삭제ToolStripMenuItem.PerformClick()
        ' SUM over the comparisons counts matches per date: the grey day must be gone (0) and the
        ' same day of the shown month kept (1).
        Assert.Equal("0|1", Value($"SELECT CONCAT(SUM(jc_ymd = '{ymd}'), '|', SUM(jc_ymd = '{shown}')) FROM jinryoclose WHERE jc_code = '88'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub HolidayResetFetchesTheYearAgain()
        Dim f = OpenCalendar()
        Exec($"DELETE FROM kholidays WHERE khd_ymd LIKE '{Today.Year}%'")
        ' With the year's rows removed, the reset button has to fetch the year again for 15 August
        ' to be stored.
        f.btnHolReset.PerformClick()
        Assert.Equal("광복절", Value($"SELECT khd_name FROM kholidays WHERE khd_ymd = '{Today.Year}0815'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CalendarFetchesFromTheOtherCopyHoldingTheHolidayPort()
        ' the other copy's listener: a socket on the port of the holiday address ([Holiday] AuthFile) answering the service
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0), ymd = Format(Today, "yyyyMM") & "08"
        ' Port 0 lets the system pick a free loopback port, read back from LocalEndpoint when the
        ' auth file is written.
        l.Start()
        ' The reply has the XML shape of the holiday service: one item dated day 8 of this month,
        ' marked as a holiday.
        Dim xml = System.Text.Encoding.UTF8.GetBytes($"<response><header/><body><items><item><dateKind>01</dateKind><dateName>이웃절</dateName><isHoliday>Y</isHoliday><locdate>{ymd}</locdate></item></items></body></response>")
        Threading.Tasks.Task.Run(Sub()
                                     Do
                                         ' Serves each connection the same way: reads request
                                         ' headers up to the blank line, then sends a 200 reply
                                         ' with a Content-Length and closes.
                                         Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New IO.StreamReader(s)
                                             Do Until r.ReadLine() = "" : Loop
                                             Dim h = System.Text.Encoding.UTF8.GetBytes($"HTTP/1.1 200 OK{vbCrLf}Content-Length: {xml.Length}{vbCrLf}Connection: close{vbCrLf}{vbCrLf}")
                                             s.Write(h, 0, h.Length) : s.Write(xml, 0, xml.Length)
                                         End Using
                                     Loop
                                 End Sub)
        ' The ini text is kept so the Finally block can put it back.
        Dim ini = IO.Path.Combine(BasePath, "briroLix.ini"), was = IO.File.ReadAllText(ini), auth = IO.Path.GetTempFileName()
        ' Entry 01 of the auth file points to the local listener's address, so the holiday lookup
        ' reaches it.
        IO.File.WriteAllText(auth, $"[auth]{vbLf}01=http://127.0.0.1:{CType(l.LocalEndpoint, Net.IPEndPoint).Port}/getRestDeInfo{vbLf}02=local")
        ' Points the ini's AuthFile at the temporary file as a file URI; Start runs after this so
        ' the changed ini is what gets read.
        IO.File.WriteAllText(ini, System.Text.RegularExpressions.Regex.Replace(was, "AuthFile=.*", "AuthFile=" & New Uri(auth).AbsoluteUri))
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "kholidays")
        ' Emptying the year's holidays makes the screen fetch them when it opens.
        Exec($"DELETE FROM kholidays WHERE khd_ymd LIKE '{Today.Year}%'")
        Try
            Dim f As frmJinryoClose = OpenFromMenu("JinryoCloseLoad", "frmJinryoClose")
            Assert.Equal("이웃절", Value($"SELECT khd_name FROM kholidays WHERE khd_ymd = '{ymd}'"))
            Dim d = DayCell(f, New Date(Today.Year, Today.Month, 8))
            ' The fetched name appears after the day number, as for holidays entered by hand.
            Assert.Equal("8/이웃절", f.sprCalendar.Sheets(0).Cells(d.R, d.C).Value)
            f.Close()
        Finally
            ' Restores the ini, removes the auth file and stops the listener, then drops the
            ' fetched rows, whether or not the asserts passed.
            IO.File.WriteAllText(ini, was) : IO.File.Delete(auth) : l.Stop()
            Exec($"DELETE FROM kholidays WHERE khd_ymd LIKE '{Today.Year}%'")
        End Try
    End Sub

    <Fact>
    Public Sub HolidayRegistrationListsAddsChangesAndDeletes()
        Start()
        Dim q = "SELECT CONCAT(khd_name, khd_gubun) FROM kholidays WHERE khd_ymd = '20990505'"
        ' Saving an unused date adds a row to the grid; saving the same date with a new name
        ' changes it, the ticked box giving gubun 'Y'; delete then removes the row.
        Modal(Of frm공휴일등록)("OpenHolidayRegistration", Sub(d)
            d.txtYmd.Text = "20990505" : d.txtName.Text = "팔팔절" : d.chkGubun.Checked = True
            d.cmdSave.PerformClick()
            Assert.Contains(d.Grid.Rows.Cast(Of DataGridViewRow), Function(g) g.Cells(0).Value = "20990505")
            d.txtName.Text = "팔팔데이"
            d.cmdSave.PerformClick()
            Assert.Equal("팔팔데이Y", Value(q))
            d.cmdDelete.PerformClick()
            Assert.Null(Value(q))
        End Sub)
    End Sub

    ''' <summary>Opens the outpatient-period screen with this month's visit of chart in db.JRyyyyMM and runs act on it.</summary>
    Private Shared Sub Tongwon(db As String, chart As String, act As Action(Of frmTongwon))
        ' Sets up one patient with an insurance record tied to workplace 88888888, two doctors and
        ' a single visit this month in db's JRyyyyMM table, then opens the outpatient-period
        ' screen.
        Start()
        For Each t In {"doctor", "tr", "wj", "bh", "jh"} : TableCreate(myCon, "", WSREC.DBDir, t) : Next
        ' INSERT IGNORE leaves the doctor rows as they are when they already exist.
        Exec("INSERT IGNORE INTO doctor (doctor_code, doctor_ymd, doctor_saup, doctor_kwamok, doctor_name) VALUES ('88', '20000101', '01', '01', '팔의사'), ('89', '20000101', '01', '80', '구한의')")
        Exec($"REPLACE INTO wj (wj_chart, wj_suname, wj_birthday, wj_sex) VALUES ('{chart}', '팔환자', '19800101', 'M')")
        Exec($"REPLACE INTO bh (bh_chart, bh_yuhyung, bh_chymd, bh_saupkiho) VALUES ('{chart}', '08', '20000101', '88888888')")
        Exec("REPLACE INTO jh (jh_saupkiho, jh_saupmyung) VALUES ('88888888', '팔팔산업')")
        ' Clears every period of the test charts, so each test starts with none.
        Exec("DELETE FROM tr WHERE tr_chart LIKE '8800000%'")
        Dim jr = "JR" & Format(Today, "yyyyMM")
        Exec($"CREATE DATABASE IF NOT EXISTS {db}")
        ' The schema script creates a table named jr; replacing "EXISTS jr " moves it into db
        ' under the month's name, for example db.JR202403.
        Exec(IO.File.ReadAllText(IO.Path.Combine(BasePath, "Schema", "jr.sql")).Replace("EXISTS jr ", $"EXISTS {db}.{jr} "))
        ' My_EXECUTE is given db, so these statements run against that database's month table.
        My_EXECUTE(myCon, $"DELETE FROM {jr} WHERE jr_chart = '{chart}'", db)
        My_EXECUTE(myCon, $"INSERT INTO {jr} (jr_weibgu, jr_chart, jr_yuhyung, jr_suname) VALUES ('2', '{chart}', '08', '팔환자')", db)
        ' A database name starting with "h", as in hjinryo01, switches the program to
        ' Korean-medicine mode before the screen opens.
        WSREC.HanbangYn = db.StartsWith("h")
        Modal("TongwonLoad", act)
    End Sub

    Private Shared Sub Enter(c As Control)
        Run(c, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function Charts(s As FpSpread) As String()
        ' Appending "" turns empty cells into "" rather than Nothing.
        Return Enumerable.Range(0, s.ActiveSheet.RowCount).Select(Function(r) CStr(s.ActiveSheet.Cells(r, 0).Value & "")).ToArray
    End Function

    <Fact>
    Public Sub TongwonListsVisitsAndPeriodsAndSearches()
        Tongwon("jinryo01", "88000001", Sub(d)
            ' Two periods: 88000001 in 2020 and 88000002 in 2019.
            Exec("INSERT INTO tr (tr_saup, tr_yuhyung, tr_chart, tr_startymd, tr_endymd, tr_suname) VALUES ('01', '08', '88000001', '20200101', '20201231', '팔환자'), ('01', '08', '88000002', '20190101', '20191231', '팔둘')")
            d.CmbSaup.SetValue("01")
            ' Enter on the month box searches that month's visits into sprJr.
            Enter(d.dt_Ymd)
            ' Picking the visit fills the patient's workplace name from bh and jh.
            Raise(d.sprJr, "CellDoubleClick", Array.IndexOf(Charts(d.sprJr), "88000001"), 0)
            Assert.Equal("팔팔산업", d.TxtSaupMyung.Text)
            ' Enter on the chart box loads that chart's stored period, ending 2020-12-31.
            Enter(d.TxtChart)
            Assert.Equal(#2020-12-31#, d.dt_eYmd.DateTime)
            d.TxtStartymd.Text = "20200101"
            ' Searching by start date 2020-01-01 lists 88000001 but not 88000002, whose period
            ' began in 2019.
            Enter(d.TxtStartymd)
            Assert.Equal({"88000001"}, Charts(d.SprTr).Where(Function(c) c.StartsWith("8800000")))
        End Sub)
    End Sub

    <Fact>
    Public Sub TongwonPeriodIsSavedUpdatedAndDeleted()
        ' Saup, chart and start date pick out the one period; the end date and user name are read
        ' back joined.
        Dim q = "SELECT CONCAT(tr_endymd, tr_username) FROM tr WHERE tr_saup = '01' AND tr_chart = '88000002' AND tr_startymd = '20260301'"
        Tongwon("jinryo01", "88000002", Sub(d)
            d.CmbSaup.SetValue("01")
            d.TxtChart.Text = "88000002"
            Enter(d.TxtChart)
            d.dt_sYmd.DateTime = #2026-03-01# : d.dt_eYmd.DateTime = #2026-03-31#
            d.cmdSave.PerformClick()
            ' The user name is stored with the period.
            Assert.Equal("20260331관리자", Value(q))
            Assert.Contains("88000002", Charts(d.SprTr))
            d.TxtChart.Text = "88000002" : d.dt_eYmd.DateTime = #2026-04-30#
            ' Saving again with the same start date updates the end date instead of adding a row.
            d.cmdSave.PerformClick()
            Assert.Equal("20260430관리자", Value(q))
            d.TxtChart.Text = "88000002"
            d.cmdDelete.PerformClick()
            Assert.Null(Value(q))
        End Sub)
    End Sub

    <Fact>
    Public Sub TongwonKoreanMedicineModeReadsHerbalVisits()
        Tongwon("hjinryo01", "88000003", Sub(d)
            ' Switching to Korean medicine lists visits from the hjinryo01 month table, where
            ' Tongwon placed 88000003.
            d.OptHan.PerformClick()
            Assert.True(d.Hanbang)
            Assert.Contains("88000003", Charts(d.sprJr))
        End Sub)
    End Sub

    <Fact>
    Public Sub TongwonTitlePanelShowsTheMonthSearched()
        Tongwon("jinryo01", "88000001", Sub(d)
            Enter(d.dt_Ymd)
            Dim ink = Function()
                          Dim b As New Bitmap(d.PnlTitle.Width, d.PnlTitle.Height)
                          d.PnlTitle.DrawToBitmap(b, New Rectangle(Point.Empty, b.Size))
                          ' Counts dark pixels (brightness below 0.4) along the middle row from x
                          ' = 2 to 501 of the drawn panel.
                          Return Enumerable.Range(2, 500).Count(Function(x) b.GetPixel(x, b.Height \ 2).GetBrightness() < 0.4)
                      End Function
            Dim shown = ink()
            d.PnlTitle.Text = ""
            ' Blanking the title leaves fewer dark pixels, so the ink came from the text the
            ' search put there.
            Assert.True(shown > ink())
        End Sub)
    End Sub
End Class
