Imports pelnodexModCommon.modCommon

''' <summary>
''' Quarter figures for the psychiatric medical-aid grade: per review month (15th to 14th) the
''' psychiatric medical-aid visits (jr) and those with a psychiatric diagnosis (js F00-F99, G40, G41).
''' </summary>
Public Class frmGradeCalculate
    Friend gusrR As pelnodexVarSetup.clsVarSetup.userRecord

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the site list from distinct non-empty doctor_saup values and returns False with a
    ''' message when there are none, leaving year and quarter unset.
    ''' </summary>
    Public Function firstSetting() As Boolean
        For Each r As DataRow In PQ("SELECT DISTINCT doctor_saup FROM doctor WHERE doctor_saup <> '' ORDER BY doctor_saup").Rows
            cmbSaup.Items.Add(Trim(r(0) & ""))
        Next
        If cmbSaup.Items.Count = 0 Then
            Msg("등록된 사업장(의사등록)이 없습니다.")
            Return False
        End If
        cmbSaup.SelectedIndex = 0
        numYear.Value = Today.Year
        ' Maps the month to a quarter index, e.g. August gives (8 - 1) \ 3 = 2, the third item.
        cmbQuarter.SelectedIndex = (Today.Month - 1) \ 3
        Return True
    End Function

    Private Sub cmdCalc_Click(sender As Object, e As EventArgs) Handles cmdCalc.Click
        Dim saup = cmbSaup.Text, y = CStr(numYear.Value), q = cmbQuarter.Text
        ' qS and qE span the first to third month of the quarter; ibwonTermSeek is then given s
        ' and en, which are used as the query range.
        Dim qS = quarterSymdSeek(y, q, 1), qE = quarterEymdSeek(y, q, 3), s = "", en = ""
        ibwonTermSeek(saup, qS, qE, s, en)
        If jrTableUnion(saup, s, en) = "" Then Msg("해당 기간의 진료자료가 없습니다.") : Exit Sub
        Dim ds As New DataSet
        Try
            jrDataSetSetting(ds, saup, s, en)
            ' Without js data an empty js table is added, so the column check below skips
            ' diagnosis matching and k stays 0.
            If jsTableUnion(saup, s, en) <> "" Then jsDataSetSetting(ds, saup, s, en) Else ds.Tables.Add(New DataTable("js"))
        Catch ex As Exception
            Msg(ex.Message) : Exit Sub
        End Try
        grdResult.Rows.Clear()
        ' tc and tk are sums of the monthly counts, but tp is a set union, so a chart seen in
        ' several months counts once in the total.
        Dim tc = 0, tk = 0, tp As New HashSet(Of String)
        For m = 1 To 3
            Dim ms = quarterSymdSeek(y, q, m), me_ = quarterEymdSeek(y, q, m), c = 0, k = 0, pts As New HashSet(Of String)
            For Each r As DataRow In ds.Tables("jr").Rows
                Dim ymd = Trim(r!jr_ymd & "")
                ' Dates compare as yyyymmdd text, so only rows inside this month's range count.
                If ymd < ms OrElse ymd > me_ Then Continue For
                c += 1
                If ds.Tables("js").Columns.Count > 0 AndAlso jsExist(ds, saup, Trim(r!jr_weibgu & ""), Trim(r!jr_chart & ""), Trim(r!jr_yuhyung & ""), Trim(r!jr_jinchal & ""), ymd) Then
                    ' k counts visits, while pts counts distinct charts.
                    k += 1 : pts.Add(Trim(r!jr_chart & ""))
                End If
            Next
            ' Val and Format turn 20240115 into 2024-01-15.
            grdResult.Rows.Add($"{m}월차", $"{Format(Val(ms), "0000-00-00")} ~ {Format(Val(me_), "0000-00-00")}", c, k, pts.Count)
            tc += c : tk += k : tp.UnionWith(pts)
        Next
        grdResult.Rows.Add("계", $"{Format(Val(qS), "0000-00-00")} ~ {Format(Val(qE), "0000-00-00")}", tc, tk, tp.Count)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
