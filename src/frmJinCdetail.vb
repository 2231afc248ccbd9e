''' <summary>
''' The closures of one day on the calendar: its stored rows and each new entry of jcData ("  "-separated:
''' 0 date, 1 code, 2 room name, 3 doctor, 4 type, 5 reason, 6 background, 7 text colour, 8 closing
''' time), lets the reason (and in kiosk mode the closing time) be edited and saves them to jinryoclose.
''' </summary>
Public Class frmJinCdetail
    Public kioskbool As Boolean
    Public jcYmd As String
    Public jcData As String()
    Public AMstart As String
    Public AMend As String
    Public PMstart As String
    Public PMend As String
    Public User As String
    Private _rows As New List(Of String())

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmJinCdetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblYmd.Text = " " & Format(Val(jcYmd), "0000-00-00")
        grdDetail.Columns(3).Visible = kioskbool
        Dim all = PQ("SELECT jc_ymd, jc_code, jc_myung, jc_doctorname, jc_timegubun, jc_sayu, jc_colorbg, jc_colortxt, jc_pmtimeend FROM jinryoclose WHERE jc_ymd = @p0 ORDER BY jc_code", jcYmd).
            Rows.Cast(Of DataRow).Select(Function(r) String.Join("  ", r.ItemArray)).Concat(If(jcData, New String() {}))
        For Each s In all
            Dim f = Split(s & "", "  ")
            If f.Length < 8 OrElse _rows.Any(Function(x) x(1) = f(1)) Then Continue For
            If f.Length < 9 Then ReDim Preserve f(8) : f(8) = PMend
            _rows.Add(f)
            grdDetail.Rows.Add(f(3), f(4), f(5), f(8))
        Next
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        grdDetail.EndEdit()
        For i = 0 To _rows.Count - 1
            Dim f = _rows(i)
            PX("REPLACE INTO jinryoclose (jc_code, jc_myung, jc_doctorname, jc_ymd, jc_sayu, jc_timegubun, jc_colorbg, jc_colortxt, jc_user,
jc_amtimestart, jc_amtimesend, jc_pmtimestart, jc_pmtimeend, jc_etc1, jc_etc2, jc_etc3, jc_etc4, jc_etc5)
VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, '', '', '', '', '')",
               f(1), f(2), f(3), If(f(0) = "", jcYmd, f(0)), grdDetail.Rows(i).Cells(2).Value & "", f(4), f(6), f(7), User,
               AMstart, AMend, PMstart, If(kioskbool, grdDetail.Rows(i).Cells(3).Value & "", f(8)))
        Next
        DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
