' Drives a form that copies drug price data from a server into the local database for a month
' range. The start button checks rights, then drugAdd reads the options and opens a server
' connection, either ODBC or MySQL. By DrugGubun it runs YakgaAdd, jaeryoAdd or HyakgaAdd.
' YakgaAdd first runs yakgaUpdate, which clears the local yakga table and refills it in batches of
' multi-row REPLACE statements, along with sitelist rows. The command buttons stay disabled while
' the chosen routine runs, and the server connection is closed afterwards.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModels
Imports pelnodexModels.modStructure
Imports pelnodexVarSetup
Imports DevExpress.XtraEditors
Imports GrapeCity.Spreadsheet

Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Chooses the routine drugAdd runs: 0 for YakgaAdd, 1 for jaeryoAdd, 2 for HyakgaAdd; any
    ''' other value runs none of them.
    ''' </summary>
    Public DrugGubun As Integer
    ''' <summary>
    ''' Program name that cmdStart_Click passes to AuthChk.
    ''' </summary>
    Private ProgNm As String

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdPrtSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents cmdPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDrugHistory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpEymd As DateTimePicker
    Friend WithEvents dtpSymd As DateTimePicker
    Friend WithEvents chkSiteInit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUpdateMyung As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted MySQL
    ''' literal, for example O'Neil becomes O''Neil; Nothing gives an empty string.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        If value Is Nothing Then Return ""
        Return value.ToString().Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills jaR with the jaeryo row for yCode dated from Ymd through the month Ym; jaR is cleared
    ''' first, so it stays cleared when False is returned.
    ''' </summary>
    Private Function jaeryoReadFromCode(ByRef jaR As JaeryoRecord, ByVal yCode As String, ByVal Ymd As String, ByVal Ym As String) As Boolean
        Dim SqlStr As String
        Dim reader As DataTable

        JaeryoRecordClear(jaR)

        SqlStr = " SELECT * FROM jaeryo "
        SqlStr = SqlStr + " WHERE ij_code = '" + SqlText(yCode) + "' "
        SqlStr = SqlStr + " AND ij_ymd >= '" + SqlText(Ymd) + "' "
        SqlStr = SqlStr + " AND LEFT(ij_ymd, 6) <= '" + SqlText(Ym) + "' "
        SqlStr = SqlStr + " ORDER by ij_ymd DESC "

        reader = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If reader.Rows.Count() = 0 Then
            reader = Nothing
            Return False
        End If

        With reader.Rows(0)
            ' Rows are sorted by ij_ymd descending, so this is the newest entry dated from Ymd
            ' through the month Ym.
            jaR = JaeryoRead(reader.Rows(0))

            ' Sets jbDanga from the first three characters of WSREC.JaboPer read as a percent, for
            ' example "030" with Danga 1000 gives 300; CDbl throws if those characters are not
            ' numeric.
            jaR.jbDanga = jaR.Danga * (CDbl(Microsoft.VisualBasic.Left(WSREC.JaboPer, 3)) / 100)

            ' Appends the trimmed site in parentheses, for example Myung "A" and Site " B " give
            ' "A(B)".
            jaR.Myung = jaR.Myung + "(" + Trim(jaR.Site) + ")"
        End With
        reader = Nothing

        Return True
    End Function
    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ' Stops before any work if AuthChk refuses this user the "iu" right for ProgNm.
        If Not AuthChk(CurrentUser, ProgNm, "iu", True) Then Exit Sub

        drugAdd()
    End Sub
    Private Sub drugAdd()
        Dim SvCon As Object = New OdbcConnection

        Dim convGubun As Integer
        Dim ysAdd As Boolean
        Dim tServer As String
        Dim updateMyung As Boolean

        updateMyung = chkUpdateMyung.Checked

        If OptAdd(0).Checked = True Then
            convGubun = 1
        ElseIf OptAdd(1).Checked = True Then
            convGubun = 2
        Else
            convGubun = 3
        End If

        ysAdd = False
        If chkAdd.Checked = True Then
            ysAdd = True
        End If

        ' Both months are fixed-width yyyyMM strings, so the string comparison below matches date
        ' order: "202403" > "202312" rejects the range.
        Dim sDate As String = Format(dtpSymd.Value, "yyyyMM")
        Dim eDate As String = Format(dtpEymd.Value, "yyyyMM")

        If Trim(sDate) > Trim(eDate) Then
            Msg("시작월 종료월보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If OptServer(0).Checked = True Then
            If ServerConnect(SvCon, "3306", "") <> "Y" Then Exit Sub
            tServer = 1
        Else
            tbLoad(SvCon)
            tServer = 2
        End If

        ButtonEnable(False)

        ' Clears the rows of both lists before a new run.
        For ii As Integer = 0 To 1
            SprList(ii).ActiveSheet.RowCount = 0
        Next ii

        Select Case DrugGubun
            Case 0
                ' The price option needs a Yes here; answering No leaves the Select, so nothing is
                ' added, but buttons are still re-enabled and the connection closed.
                If ysAdd = True Then
                    If Msg("단가적용을 체크하면 병원단가가 적용됩니다.!!" + vbCrLf +
                                   vbCrLf +
                                   "구입내역에 등록한 가중 평균가와 달라질수 있습니다.!!" + vbCrLf +
                                   vbCrLf +
                                   " 그래도, 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Select
                End If

                ' When chosen and confirmed, deletes the sitelist rows with gubun '0' before
                ' YakgaAdd rebuilds them.
                If chkSiteInit.Checked = True Then
                    If MsgBox("제약회사코드를 초기화 하시겠습니까?", vbYesNo, "가 람 시 스 템 (주)") = vbNo Then
                        Exit Select
                    Else
                        siteListInit()
                    End If
                End If

                YakgaAdd(SvCon, sDate, eDate, convGubun, ysAdd, tServer, updateMyung:=updateMyung)
            Case 1
                jaeryoAdd(SvCon, sDate, eDate, convGubun, ysAdd, tServer, updateMyung)
            Case 2
                HyakgaAdd(SvCon, sDate, eDate, convGubun, ysAdd, tServer)
        End Select

        ButtonEnable(True)

        ' A State of 1 is ConnectionState.Open, so only an open connection is closed.
        If SvCon.State = 1 Then
            SvCon.Close()
        End If
        SvCon = Nothing
    End Sub
    ''' <summary>
    ''' Removes only gubun '0' site rows, which are the rows yakgaUpdate writes.
    ''' </summary>
    Private Sub siteListInit()
        Dim SqlStr As String = " DELETE FROM sitelist "
        SqlStr = SqlStr & " WHERE sl_gubun = '0' "
        My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
    End Sub
    Private Sub ButtonEnable(Enabled As Boolean)
        cmdStart.Enabled = Enabled
        cmdDrugHistory.Enabled = Enabled
        cmdPrint.Enabled = Enabled
        cmdPreview.Enabled = Enabled
        cmdPrtSet.Enabled = Enabled
    End Sub


    ''' <summary>
    ''' yakgaUpdate always runs; onlyYakga stops after it, otherwise yakgaInsert runs with the top
    ''' panel disabled and ServerSend runs only when yakgaInsert returns True.
    ''' </summary>
    Public Sub YakgaAdd(ByVal svCon As Object, ByVal Sym As String, ByVal Eym As String, ByVal convGubun As Integer, ByVal ysAdd As Boolean, ByVal tServer As String, Optional ByVal onlyYakga As Boolean = False, Optional ByVal updateMyung As Boolean = False)
        yakgaUpdate(svCon, Sym, Eym, tServer)

        If onlyYakga = True Then Exit Sub

        pnlTop.Enabled = False
        If yakgaInsert(Sym, Eym, convGubun, ysAdd, tServer, updateMyung) Then ServerSend(svCon, Sym, Eym, convGubun, ysAdd, tServer)

        pnlTop.Enabled = True
    End Sub
    ''' <summary>
    ''' Removes and returns the first replaceCount items, so repeated calls drain the list in
    ''' batches: 120000 items give 50000, 50000 and 20000.
    ''' </summary>
    Private Function ListTake(listData As List(Of String), Optional replaceCount As Integer = 50000) As List(Of String)
        Dim result As List(Of String) = listData.Take(replaceCount).ToList
        Dim listCount = listData.Count

        listData.RemoveRange(0, If(listCount < replaceCount, listCount, replaceCount))

        Return result
    End Function


    Public Function yakgaUpdate(ByVal svCon As Object, ByVal Sym As String, ByVal Eym As String, ByVal tServer As String) As Boolean
        Dim YakR As New YakgaRecord
        Dim SqlStr As String
        Dim recordCount As Long
        Dim nowRecord As Long
        Dim nowRate As Long
        Dim Reader As DataTable
        Dim beSiteCode As String = ""
        Dim insertStrList As List(Of String)
        Dim sitelistStr As List(Of String)
        ' The local yakga table is emptied before the server rows are read, so it stays empty if
        ' the server returns none.
        SqlStr = " DELETE FROM yakga "
        My_EXECUTE(myCon, SqlStr, WSREC.DBDir)

        Display(ProgressBar, 0, "약가 업데이트 준비 중입니다. 다소 시간이 소요됩니다.")

        SqlStr = " SELECT * FROM yakga "
        SqlStr = SqlStr & " ORDER BY ya_code ASC, ya_ymd DESC "

        ' tServer 1 reads through ODBC from "suga"; any other value reads through MySQL from
        ' "test".
        If tServer = 1 Then
            svCon = CType(svCon, OdbcConnection)
            Reader = ODBC_SELECT(svCon, SqlStr, "suga")
        Else
            svCon = CType(svCon, MySqlConnection)
            Reader = My_SELECT(svCon, SqlStr, "test")
        End If

        If Reader.Rows.Count() = 0 Then
            Msg("업데이트할 데이타가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            Reader = Nothing
            Return False
        End If

        recordCount = Reader.Rows.Count()
        nowRecord = 0
        '별도 테이블에서 저장
        insertStrList = New List(Of String)
        sitelistStr = New List(Of String)
        ' Builds one VALUES tuple per row in memory; the rows are written only after the loop, in
        ' batches.
        For Each row As DataRow In Reader.Rows
            ' Lets the form repaint and the progress bar move during a long loop.
            System.Windows.Forms.Application.DoEvents()

            nowRecord = nowRecord + 1

            yakgaRecordClear(YakR)
            YakR = YakgaRead(row)
            ' The site code is the first four characters of the drug code.
            YakR.siteCode = Microsoft.VisualBasic.Left(YakR.Code, 4)
            insertStrList.Add($"(
'{SqlText(YakR.Code)}', '{SqlText(YakR.Ymd)}', '{SqlText(YakR.delGu)}', {YakR.Danga}, {YakR.Tejang}, '{SqlText(YakR.Toyeo)}', '{SqlText(YakR.Myung)}',
'{SqlText(YakR.Fixed)}', '{SqlText(YakR.Danwi)}', '{SqlText(YakR.Site)}', '{SqlText(YakR.Bunryu)}', '{SqlText(YakR.Sungbun)}', '{SqlText(YakR.Junmun)}', '{SqlText(YakR.TejangGu)}',
'{SqlText(YakR.Dongdeung)}', '{SqlText(YakR.Daeche)}', '{SqlText(YakR.Yewe1)}', '{SqlText(YakR.Yewe2)}', '{SqlText(YakR.Yewe3)}', '{SqlText(YakR.Jojegu)}', '{SqlText(YakR.Bigub)}',
'{SqlText(YakR.Dur)}', '{SqlText(YakR.Age)}', '{SqlText(YakR.ageDanwi)}', '{SqlText(YakR.Cymd)}', '{SqlText(YakR.Etc1)}', '{SqlText(YakR.Etc2)}', '{SqlText(YakR.Etc3)}',
'{SqlText(YakR.Rarity)}', '{SqlText(YakR._Not)}', '{SqlText(YakR.Etc4)}', '{SqlText(YakR.Etc5)}', '{SqlText(YakR.Etc6)}', '{SqlText(YakR.equalCode)}', '{SqlText(YakR.cfixed)}', 
'{SqlText(YakR.Bigo)}', '{SqlText(YakR.Etc7)}', '{SqlText(YakR.Etc8)}', '{SqlText(YakR.Etc9)}', '{SqlText(YakR.Etc10)}', '{SqlText(YakR.Multiple)}', '{SqlText(YakR.Gupyeo)}' 
) ")
            ' Rows come sorted by ya_code, so equal four-character prefixes are adjacent and each
            ' run of a prefix adds one sitelist tuple, taken from its first row.
            If Trim(beSiteCode) <> Trim(YakR.siteCode) Then
                sitelistStr.Add($"('0', '{SqlText(YakR.siteCode)}', '{SqlText(YakR.Site)}', ' ', ' ', ' ', ' ')")
                beSiteCode = Trim(YakR.siteCode)
            End If

            ' Percentage done, truncated: row 3 of 200 gives 1; the bar is redrawn only when this
            ' whole number changes.
            nowRate = Int(nowRecord / recordCount * 100)

            If nowRate <> ProgressBar.Position Then
                Display(ProgressBar, nowRate, nowRate & "%")
            End If
        Next

        If insertStrList.Count > 0 Then
            ' Each pass writes up to 50000 tuples in one REPLACE and stops once ListTake has
            ' emptied the list.
            Do
                Dim sqlList = ListTake(insertStrList)
                SqlStr = $"
REPLACE INTO yakga(
  ya_code, ya_ymd, ya_delgu, ya_danga, ya_tejang, ya_toyeo, ya_myung,
  ya_fixed, ya_danwi, ya_site, ya_bunryu, ya_sungbun, ya_junmun, ya_tejanggu,
  ya_dongdeung, ya_daeche, ya_yewe1, ya_yewe2, ya_yewe3, ya_jojegu, ya_bigub, 
  ya_dur, ya_age, ya_agedanwi, ya_cymd, ya_etc1, ya_etc2, ya_etc3,
  ya_rarity, ya_not, ya_etc4, ya_etc5, ya_etc6, ya_equalcode, ya_cfixed, 
  ya_bigo, ya_etc7, ya_etc8, ya_etc9, ya_etc10, ya_multiple, ya_gupyeo 
) VALUES " + Join(sqlList.ToArray(), ",")
                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
            Loop While insertStrList.Count <> 0
        End If

        If sitelistStr.Count > 0 Then
            ' Same batching for the site tuples, each written with empty tel and etc columns.
            Do
                Dim sqlList = ListTake(sitelistStr)
                SqlStr = " 
REPLACE INTO sitelist(
sl_gubun, sl_code, sl_site, sl_tel, sl_etc1, sl_etc2, sl_etc3 
) VALUES " + Join(sqlList.ToArray(), ",")
                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
            Loop While sitelistStr.Count <> 0
        End If
        Reader = Nothing
        Return True
    End Function


End Class
