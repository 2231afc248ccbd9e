' frm병실등록: popup item 입원환자보기 lists the patients (ipwon) admitted to the active room on the list date.
Partial Public Class frm병실등록
    Private Sub cmdItSearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdItSearch.ItemClick
        Dim ws = sprList.ActiveSheet
        If ws.RowCount = 0 Then Exit Sub
        ' Columns 0 and 1 of the active row hold ward and room; appending "" turns an empty cell
        ' into an empty string before Trim.
        Dim dong = Trim(ws.Cells(ws.ActiveRowIndex, 0).Value & ""), sil = Trim(ws.Cells(ws.ActiveRowIndex, 1).Value & "")
        If dong = "" Or sil = "" Then Exit Sub
        TableCreate(myCon, "", WSREC.DBDir, "ipwon")
        Dim ymd = Format(YmdDate.DateTime, "yyyyMMdd")
        ' A patient is listed if admitted on or before the list date and not yet discharged or
        ' discharged on or after it. The typed text t matches chart number or name anywhere within
        ' them.
        SeekDialog.Run($"입원환자 {dong}동 {sil}실", "", Function(t) PQ("SELECT ip_bed AS 병상, ip_chart AS 차트번호, ip_suname AS 성명, ip_iymd AS 입원일자 FROM ipwon WHERE ip_dong = @p0 AND ip_sil = @p1 AND ip_iymd <= @p2 AND (ip_tymd = '' OR ip_tymd >= @p2) AND (ip_chart LIKE @p3 OR ip_suname LIKE @p3) ORDER BY ip_bed, ip_chart", dong, sil, ymd, "%" & t & "%"))
    End Sub
End Class
