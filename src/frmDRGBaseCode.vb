''' <summary>
''' Picks DRG codes (dr, current on today) by check box; on OK YsCodes and SkCodes hold the computer
''' codes and disease-group codes of the picked rows, comma separated.
''' </summary>
Public Class frmDRGBaseCode
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Public YsCodes As String
    Public SkCodes As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmDRGBaseCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmdSearch.PerformClick()
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' Each code/computer-code pair shows only its latest row dated today or earlier.
        Dim t = PQ("SELECT dr_code AS DRG코드, dr_ycode AS 전산코드, dr_skcode AS 질병군세부코드, dr_myung AS 명칭 FROM dr a
WHERE dr_ymd = (SELECT MAX(dr_ymd) FROM dr b WHERE b.dr_code = a.dr_code AND b.dr_ycode = a.dr_ycode AND b.dr_ymd <= @p0)
AND (dr_code LIKE @p1 OR dr_ycode LIKE @p1 OR dr_skcode LIKE @p1 OR dr_myung LIKE @p1) ORDER BY dr_code, dr_ycode", Format(Now, "yyyyMMdd"), "%" & Trim(txtSearch.Text) & "%")
        ' Inserting the check column at position 0 moves the data columns up by one, so r(2) is
        ' dr_ycode and r(3) is dr_skcode.
        t.Columns.Add("선택", GetType(Boolean)).SetOrdinal(0)
        For Each r As DataRow In t.Rows
            r(0) = False
        Next
        grdDrg.DataSource = t
        ' All but the check column are read-only, so ticking is the only edit.
        For i = 1 To t.Columns.Count - 1
            grdDrg.Columns(i).ReadOnly = True
        Next
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        ' Commits a pending check-box edit so the last tick is in the table.
        grdDrg.EndEdit()
        Dim picked = CType(grdDrg.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) CBool(r(0))).ToList
        ' Blank codes are dropped and repeats kept once: picked codes "A", " A" and "" give "A".
        YsCodes = String.Join(",", picked.Select(Function(r) Trim(r(2) & "")).Where(Function(s) s <> "").Distinct)
        SkCodes = String.Join(",", picked.Select(Function(r) Trim(r(3) & "")).Where(Function(s) s <> "").Distinct)
        Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
