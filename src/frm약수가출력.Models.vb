' Loads drug-interaction (DUR) pair rules and the DUR-flagged product list from MySQL, using
' filter settings read from the form. DurRepository builds a CheckKind snapshot of the form's
' start and end codes, stop-status choice, in/out-patient choice and selected date when it is
' created. SetDataTable_TbjbdData loads every rule pair for a set of ingredient codes into one
' cached DataTable, and GetDurList then filters that cache in memory. For that reason
' SetDataTable_TbjbdData must run before GetDurList, or the cache is still Nothing.
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Partial Public Class frm약수가출력
    Inherits XtraForm

    Private Class DurRepository
        Private durDataTable As DataTable
        ''' <summary>
        ''' Copied once in the constructor, so later edits on the form are not seen until a new
        ''' repository is built.
        ''' </summary>
        Friend ReadOnly ck As CheckKind
        Private ReadOnly frm As frm약수가출력
        Sub New(frm As frm약수가출력)
            Me.frm = frm
            ck = New CheckKind(frm)
        End Sub
        Function GetDurList(sungBun As String) As List(Of DurModel)
            GetDurList = New List(Of DurModel)
            '현재날짜로 검색하지말고 일단 전부다 찾아오자
            Dim foundRows As DataRow() = durDataTable.Select(String.Format("dur_cd_a = '{0}'", Replace(sungBun, "'", "''")), "dur_cd_b, jk_code, jk_ymd DESC")

            If foundRows.Length > 0 Then
                For Each row As DataRow In foundRows
                    Dim d As New DurModel(row)
                    GetDurList.Add(d)
                Next
            End If
        End Function

        Function GetYsJkList() As List(Of YsJkModel)
            GetYsJkList = New List(Of YsJkModel)
            Dim sql As String = " " & vbCrLf & "SELECT DISTINCT jk.jk_code, jk.jk_kormyung, ys.ys_sungbun, jk.jk_dur, ys.ys_jungji, jk.jk_ymd " & vbCrLf & "FROM jk " & vbCrLf & "INNER JOIN ys ON ys.ys_code = jk.jk_code " & vbCrLf & "WHERE ys.ys_sungbun <> '' AND jk.jk_dur = 'Y'"

            ' The inclusive range is added only when the partial option is checked and both ends
            ' are non-blank; otherwise every code is scanned.
            If frm.optPart.Checked And ck.startCode <> "" And ck.endCode <> "" Then
                sql += String.Format(" " & vbCrLf & "AND ys_code >= '{0}' AND ys_code <='{1}' ", MySqlHelper.EscapeString(ck.startCode), MySqlHelper.EscapeString(ck.endCode))
            End If

            ' If the combo text matched neither case, yewe is left unset and no in/out-patient
            ' filter is added. "1" keeps products whose ys_hmcode starts with 03 or 04 and whose
            ' ys_yewe is blank.
            Select Case ck.yewe
                Case "1"
                    sql += vbCrLf & "                                              AND ((LEFT(ys_hmcode , 2)  = '03' OR LEFT(ys_hmcode , 2)  = '04') AND ys_yewe = '' )"
                Case "2"
                    sql += " " & vbCrLf & "AND ((LEFT(ys_hmcode , 2)  = '03' OR LEFT(ys_hmcode , 2)  = '04') AND ys_yewe <> '' )"
            End Select

            Select Case ck.jungji
                Case "1"
                    ' ck.ymd is in yyyyMMdd form, so string comparison follows date order. "1"
                    ' keeps codes that have no stop date or stop after the chosen day.
                    sql += String.Format(vbCrLf & "AND ( ys_jungji = '' OR ys_jungji > '{0}'   ) ", ck.ymd)
                Case "2"
                    sql += String.Format(vbCrLf & "AND  ( ys_jungji  <='{0}' AND ys_jungji <> '') ", ck.ymd)
            End Select
            sql += " " & vbCrLf & "ORDER BY jk_code asc, jk_ymd DESC "


            Dim ysJkDt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)

            If ysJkDt.Rows.Count > 0 Then
                For Each dR As DataRow In ysJkDt.Rows
                    Dim ysjk As New YsJkModel(dR)
                    GetYsJkList.Add(ysjk)
                Next
            End If
            ' Every row has already been copied into the models, so the table is not needed after
            ' this point.
            ysJkDt.Dispose()
        End Function


        Function SetDataTable_TbjbdData(sungbunList As List(Of String)) As Boolean

            ' The codes are escaped and joined with "','" inside the quotes, so a list of A and B
            ' becomes IN ('A','B'), and a Nothing entry becomes ''. Only pairs whose validity
            ' period contains ck.ymd are loaded. Because the joins are LEFT joins, medc_cd and the
            ' product columns can come back null.
            Dim tbjbdSql As String = String.Format(vbCrLf & "SELECT t43.dur_cd_a, t43.dur_cd_b, t43.adpt_fr_dt, medc_cd, jk_code, jk_kormyung, jk_ymd" & vbCrLf &
"FROM tbjbd43 t43" & vbCrLf &
"LEFT JOIN tbjbd46 t46" & vbCrLf &
"ON t43.dur_cd_a = t46.dur_cd_a " & vbCrLf &
"AND t43.dur_cd_b = t46.dur_cd_b " & vbCrLf &
"LEFT JOIN (SELECT DISTINCT jk_code, jk_kormyung, ys_sungbun, jk_ymd " & vbCrLf &
"           FROM jk" & vbCrLf &
"           INNER JOIN ys" & vbCrLf &
"           WHERE ys_code = jk_code AND jk_dur = 'Y' ) AS js " & vbCrLf &
"ON js.ys_sungbun = t43.dur_cd_b" & vbCrLf &
"WHERE t43.dur_cd_a IN ('{0}') " & vbCrLf &
"AND '{1}' BETWEEN t43.adpt_fr_dt AND t43.adpt_to_dt " & vbCrLf &
"AND t43.adpt_type = '0' ", Join(sungbunList.Select(Function(s) MySqlHelper.EscapeString(If(s, ""))).ToArray, "','"), ck.ymd)
            ' Each call replaces the cached table. The return value tells the caller whether any
            ' pair was found.
            durDataTable = My_SELECT(myCon, tbjbdSql, WSREC.DBDir)
            Return durDataTable.Rows.Count > 0
        End Function

        Friend Structure YsJkModel
            Dim jkCode, jkKormyung, ysSungbun, ysJungji As String
            Sub New(dR As DataRow)
                jkCode = Trim(dR("jk_code") & "")
                jkKormyung = Trim(dR("jk_kormyung") & "")
                ysSungbun = Trim(dR("ys_sungbun") & "")
                ysJungji = Trim(dR("ys_Jungji") & "")
            End Sub
        End Structure

        Friend Structure DurModel
            Dim TaYmd, TaSungbun, tbjYsCode, jkCode, jkKorMyung As String
            Sub New(dR As DataRow)
                TaYmd = dR("adpt_fr_dt")
                TaSungbun = dR("dur_cd_b")
                ' Appending "" turns a null from the LEFT joins into an empty string before Trim.
                tbjYsCode = Trim(dR("medc_cd") & "")
                jkCode = Trim(dR("jk_code") & "")
                jkKorMyung = Trim(dR("jk_kormyung") & "")
            End Sub
        End Structure
    End Class
    Partial Private Structure CheckKind
        Sub New(frm As frm약수가출력)

            startCode = Trim(frm.txtStart.Text)
            endCode = Trim(frm.txtEnd.Text)

            Select Case frm.cmbJungji.GetValue()
                Case "사용가능코드" : jungji = "1"
                Case "사용중지코드" : jungji = "2"
            End Select


            Select Case frm.cmbWon.GetValue()
                Case "원        외" : yewe = "1"
                Case "원        내" : yewe = "2"
            End Select

            ' Blank or unmatched combo values leave jungji and yewe unset, which turns off those
            ' filters in GetYsJkList.
            ymd = Format(frm.dtiYmd.DateTime, "yyyyMMdd")
        End Sub
    End Structure


End Class
