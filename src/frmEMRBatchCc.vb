' EMR 증상일괄등록: the cc phrases of a section; the ticked ones are handed back as soText
Imports MySql.Data.MySqlClient

Public Class frmEMRBatchCc
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Friend Program As String, PJINCHAL As String, soText As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Lists the section's phrases common to all rooms ('' or 00) or kept for tJinchal; False when there is none.</summary>
    Friend Function ConferCCLoad(gbSection As String, tJinchal As String) As Boolean
        Dim c As New MySqlCommand("SELECT cc_code, cc_myung FROM " & KichoTb("cc") & " WHERE cc_gubun=@g AND cc_jinchal IN ('', '00', @j) ORDER BY cc_code")
        c.Parameters.AddWithValue("@g", gbSection & "")
        c.Parameters.AddWithValue("@j", tJinchal & "")
        Dim t = PRows(c)
        If t.Rows.Count = 0 Then pelnodexModCommon.modCommon.Msg("등록된 내용이 없습니다.") : Return False
        For Each r As DataRow In t.Rows : sprCc.Rows.Add(False, r(0) & "", r(1) & "") : Next
        Return True
    End Function

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        sprCc.EndEdit()
        soText = String.Join(vbCrLf, sprCc.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells(0).Value)).Select(Function(r) r.Cells(2).Value & ""))
        Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
