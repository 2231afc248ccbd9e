''' <summary>Price conversions written by the price update (ysch): before and after values per code over a date range.</summary>
Public Class frm약수가변환내역
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Chooses the window title. Values are clamped to 0-2, so 5 acts as 2 and -1 acts as 0.
    ''' </summary>
    Public DrugGubun As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm약수가변환내역_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = {"약가", "재료대", "한약제제"}(Math.Min(Math.Max(DrugGubun, 0), 2)) & " 변환내역"
        ' Defaults to the last month up to today and searches at once.
        dtpSymd.Value = Today.AddMonths(-1)
        dtpEymd.Value = Today
        cmdSearch.PerformClick()
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' The dates are compared as inclusive yyyyMMdd strings. The search text matches the code,
        ' computer code or name as a substring, and an empty box matches every row in the range.
        grdList.DataSource = PQ("SELECT ysch_cymd AS 변환일자, ysch_yscode AS 코드, ysch_ycode AS 전산코드, ysch_kormyung AS 명칭,
ysch_ymd AS 이전적용일, ysch_bogu AS 이전구분, ysch_bodanga AS 이전보험가, ysch_jbdanga AS 이전자보가, ysch_ildanga AS 이전일반가,
ysch_nymd AS 적용일, ysch_nbogu AS 구분, ysch_nbodanga AS 보험가, ysch_njbdanga AS 자보가, ysch_nildanga AS 일반가, ysch_startym AS 시작월, ysch_endym AS 종료월
FROM ysch WHERE ysch_cymd >= @p0 AND ysch_cymd <= @p1 AND (ysch_yscode LIKE @p2 OR ysch_ycode LIKE @p2 OR ysch_kormyung LIKE @p2)
ORDER BY ysch_cymd DESC, ysch_yscode", Format(dtpSymd.Value, "yyyyMMdd"), Format(dtpEymd.Value, "yyyyMMdd"), "%" & Trim(txtSearch.Text) & "%")
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
