' A DevExpress form that shows a month calendar and a list in two Spread grids, and makes sure the
' kholidays table holds the current year's holidays. On Load it labels the current month and calls
' HolidaySet. It then builds the calendar from that label and loads the schedule, the list and the
' basic-time text boxes, and finally shows or hides a list column according to KioskBool.
' HolidaySet acts only when kholidays has no row for the current year. In that case FTPDownLoad
' fetches an ini file, HolidayAuthGet copies its URL and key into the HUrl and Hkey fields,
' HolidayStandIn runs, and ReadGong calls the holiday web service for this year and next and
' writes each returned item to kholidays. HUrl and Hkey must be filled before ReadGong runs, and
' the request, response, stream, reader and XML fields are reused across both years.
Partial Public Class frmJinryoClose
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CMSmain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlDate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNextYmd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPreYmd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CalendarLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprCalendar As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCalendar_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents btnToday As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJinColorChg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprJinRyoList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJinRyoList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnHolReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTime As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPMjEnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPMjStart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAMjEnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAMjStart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblexp As DevExpress.XtraEditors.LabelControl

    Public Sub New()
        InitializeComponent()

        ' Called after InitializeComponent, so every designer control already exists when it
        ' receives the form.
        pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)

    End Sub

    Private Sub ControlsLoad()
        ' Only rows flagged jbt_usetime = 'Y' are read, and only the first of them is used; with
        ' no such row the four text boxes keep their designer text.
        Dim SqlQuery As String = " SELECT * FROM jcbasictime WHERE jbt_usetime = 'Y' "
        Dim myDt As DataTable = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, SqlQuery, pelnodexModCommon.modCommon.WSREC.DBDir)

        If myDt.Rows.Count <> 0 Then
            txtAMjStart.Text = myDt.Rows(0)("jbt_amstart")
            txtAMjEnd.Text = myDt.Rows(0)("jbt_amend")
            txtPMjStart.Text = myDt.Rows(0)("jbt_pmstart")
            txtPMjEnd.Text = myDt.Rows(0)("jbt_pmend")
        End If
    End Sub

#Region " Holidays_Variables_Declaration "

    Friend UserRecord As pelnodexVarSetup.clsVarSetup.userRecord           '// 사용자 변수

    Private FormLoadChk As Boolean = False

    ''' <summary>
    ''' Recreated empty on every Load, before MakeCal is called.
    ''' </summary>
    Private DicRowCol As Dictionary(Of String, Integer())

#End Region

#Region " Form_Load "

    Private Sub frmJinryoClose_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormLoadChk = True
        DicRowCol = New Dictionary(Of String, Integer())

        ' The label has the form "yyyy년 MM월", with the month zero-padded to two digits.
        CalendarLabel.Text = Today.Year & "년 " & Format(Today.Month, "00") & "월"
        Call HolidaySet()
        ' MakeCal gets "yyyyMM" cut back out of the label: characters 1–4 are the year, 5 is 년, 6
        ' is the space, and 7–8 are the month.
        Call MakeCal(Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2))

        Call ScheduleLoad()
        Call JinryoListLoad()
        Call ControlsLoad()

        ' KioskBool is only read here, so it must be set before the form loads for the 진료마감시간
        ' column to appear.
        With sprJinRyoList.Sheets(0)
            If KioskBool = True Then
                .Columns(.Columns("진료마감시간").Index).Visible = True
            Else
                .Columns(.Columns("진료마감시간").Index).Visible = False
            End If
        End With

    End Sub
    Private Sub HolidaySet()
        ''HOliday get test

        Dim getCntSql As String
        Dim BaseYear As String = Date.Now.ToString("yyyy")
        Dim getCount As Integer

        ' Any row whose khd_ymd starts with the four-digit year counts. The web fetch below runs
        ' only when the count is zero, so once a year has any row it is never refreshed here.
        getCntSql = String.Format(" SELECT * FROM kholidays WHERE substring(khd_ymd, 1, 4) = '{0}' ", BaseYear)

        getCount = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, getCntSql, pelnodexModCommon.modCommon.WSREC.DBDir).Rows.Count
        If getCount = 0 Then
            Dim Filename As String = "HolidayAuth1.ini"
            Call FTPDownLoad(Filename)
            Dim SetupFile As String = pelnodexModCommon.modCommon.BasePath & "\HolidayAuth1.ini"
            ' HUrl and Hkey are passed ByRef and are the class fields, so this call fills the
            ' values ReadGong later uses to build its request.
            Call HolidayAuthGet(SetupFile, HUrl, Hkey)
            Call HolidayStandIn()
            Call ReadGong()
        End If
    End Sub
#End Region

#Region " Insert_Holidays "
    Private Sub FTPDownLoad(Filename As String)
        '// HolidayAuth.ini base db folder
        If System.IO.File.Exists(pelnodexModCommon.modCommon.BasePath & "\" & Filename) = False Then
            My.Computer.Network.DownloadFile(HolidayAuthUrl(), pelnodexModCommon.modCommon.BasePath & "\" & Filename, "ftpuser", "FTP_PASSWORD")
        Else
            System.IO.File.Delete(pelnodexModCommon.modCommon.BasePath & "\" & Filename)
            My.Computer.Network.DownloadFile(HolidayAuthUrl(), pelnodexModCommon.modCommon.BasePath & "\" & Filename, "ftpuser", "FTP_PASSWORD")
        End If
    End Sub
    Private Sub HolidayAuthGet(SetupFile As String, ByRef HUrl As String, ByRef Hkey As String)
        '// 한국천문연구원 특일 URL, Authenc 가져오기
        Dim HKeyno As String
        ' Key "01" of section "auth" gives the service URL and key "02" gives the service key,
        ' both from the ini file just downloaded.
        For ii As Integer = 1 To 2
            HKeyno = Format(ii, "00")

            If ii = 1 Then
                HUrl = pelnodexModCommon.modCommon.IniFile_Read(SetupFile, "auth", HKeyno)
            Else
                Hkey = pelnodexModCommon.modCommon.IniFile_Read(SetupFile, "auth", HKeyno)
            End If
        Next

    End Sub
    Private Sub ReadGong()

        '// 한국천문연구원 특일정보제공
        '// http://apis.data.go.kr/B090041/openapi/service/SpcdeInfoService/getRestDeInfo?ServiceKey={1}&numOfRows=6&solYear={2}&solMonth={3}
        '// 공휴일 정보조회 
        Dim solYear As String = String.Format("solYear={0}", Trim(Today.Year))
        ' solMonth is sent with no value, so each request names only a year.
        Dim solMonth As String = "solMonth="
        Dim numOfRows As String = "numOfRows=25"
        Dim serviceKR As String                         '// 요청주소
        Dim MyServicekey As String = String.Format("serviceKey={0}", Hkey)     '// 서비스키

        Dim ItemNode As Int32
        Dim DayIndex As String()        '// 날짜
        Dim DateName As String()        '// 공휴일명
        Dim DateKind As String()        '// 종류
        Dim sSql As String
        Dim iSOL As String

        ' The second pass (ii = 1) asks for the following year, so both the current and the next
        ' year are stored in one run.
        iSOL = String.Format("solYear={0}", Trim(Today.Year + 1))

        For ii As Integer = 0 To 1

            If ii = 0 Then
                serviceKR = String.Format("{0}?{1}&{2}&{3}&{4}&", HUrl, solYear, solMonth, numOfRows, MyServicekey)
            Else
                serviceKR = String.Format("{0}?{1}&{2}&{3}&{4}&", HUrl, iSOL, solMonth, numOfRows, MyServicekey)
            End If

            Request = System.Net.WebRequest.Create(serviceKR)
            Response = Request.GetResponse()
            ' The response is read only when the status name is "OK"; otherwise that year is
            ' skipped without a message.
            If Response.StatusCode.ToString = "OK" Then
                Stream = Response.GetResponseStream         '// 읽은 정보 담기
                Reader = New IO.StreamReader(Stream)

                '// response 읽어서 xml데이터로 담기
                Try
                    DocumentXml.LoadXml(Reader.ReadToEnd)
                    ' The item count is the number of children of the first child of the document
                    ' element's second child. A parse or path failure shows the message and leaves
                    ' the whole Sub, so the second year is not fetched either.
                    ItemNode = DocumentXml.DocumentElement.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Count
                Catch ex As Exception
                    ItemNode = 0
                    pelnodexModCommon.modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End Try

                '// xml데이터에서 읽으려고하는 종류에 맞는 데이터 뽑아서 변수에 담기

                ReDim Preserve DayIndex(ItemNode - 1)
                ReDim Preserve DateName(ItemNode - 1)
                ReDim Preserve DateKind(ItemNode - 1)
                Dim Index As Integer

                For Index = 0 To ItemNode - 1
                    ' Within each item, child 3 supplies the date, child 1 the holiday name and
                    ' child 2 the kind; these are stored in khd_ymd, khd_name and khd_gubun.
                    DayIndex(Index) = DocumentXml.DocumentElement.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(Index).ChildNodes.Item(3).InnerText
                    DateName(Index) = DocumentXml.DocumentElement.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(Index).ChildNodes.Item(1).InnerText
                    DateKind(Index) = DocumentXml.DocumentElement.ChildNodes.Item(1).ChildNodes.Item(0).ChildNodes.Item(Index).ChildNodes.Item(2).InnerText

                    ' Each value is escaped with MySqlHelper.EscapeString before it is placed
                    ' inside quotes. REPLACE INTO removes any row that clashes on a unique key of
                    ' kholidays before inserting, so repeated runs do not add duplicates on that
                    ' key.
                    sSql = String.Format(" REPLACE INTO kholidays(
                         khd_ymd, khd_name, khd_gubun, khd_etc1, khd_etc2, khd_etc3) VALUES (
                         '{0}', '{1}', '{2}', '', '', '' ) ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(DayIndex(Index)), MySql.Data.MySqlClient.MySqlHelper.EscapeString(DateName(Index)), MySql.Data.MySqlClient.MySqlHelper.EscapeString(DateKind(Index)))

                    Call pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, sSql, pelnodexModCommon.modCommon.WSREC.DBDir)
                Next

                ' The response, stream and reader are closed at the end of each year's pass,
                ' before the next request reuses the same fields.
                Response.Close()
                Stream.Close()
                Reader.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Written by HolidayAuthGet and read by ReadGong, so their values stay set for the life of the
    ''' form.
    ''' </summary>
    Private Hkey As String
    Private HUrl As String
    Private Request As System.Net.HttpWebRequest
    Private Response As System.Net.HttpWebResponse
    ''' <summary>
    ''' One XmlDocument serves both passes; LoadXml replaces its previous content each time.
    ''' </summary>
    Private DocumentXml As New Xml.XmlDocument

    Private Stream As IO.Stream
    Private Reader As IO.StreamReader

#End Region

    ''' <summary>
    ''' Public so the caller can set it before showing the form; frmJinryoClose_Load reads it to set
    ''' the column's visibility.
    ''' </summary>
    Public KioskBool As Boolean

End Class
