' Fills and searches the grids of the bundle-registration form. jkDataIN turns a drug code typed
' into the active row of a given spread into a full row. It checks the code against hys, takes the
' newest price row from hjk, fills name, coverage, unit price and dosage columns, and then calls
' row helpers chosen by the item group. The other handlers drive the search lists: the Command1
' buttons, Enter in txtYmyung and the filter combos call yj_List or sk_List, while Enter in
' txtMmyung queries hmc straight into MuSheet. The shared flags FormLoadChk and TabClickCheck stop
' the combo handlers from reloading while the code itself is changing controls.
Imports ConvenientLib
Imports briroLix.modMain
Imports FarPoint.Win.Spread
Imports briroLix.ModuleKicho
Imports briroLix.ModuleBas
Imports briroLix.DataGridViewForm
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.CommanModule
Imports briroLix.ModuleSprScar
Imports pelnodexModCommon.OrderLink
Imports briroLix.modSprCommon

Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    Private Sub jkDataIN(ByVal SprJkCommon As FarPoint.Win.Spread.FpSpread)
        Dim RecSet As DataTable
        Dim strSql As String
        Dim YakCode As String

        Dim YakBogu As String
        Dim DangaType As String
        Dim ShowDanga As Single
        Dim Yujul As String
        Dim notJumsu As String

        Dim HmCode2 As String
        Dim strymd As String

        ' The date is kept as yyyyMMdd text so it can be compared as a string against ys_jungji in
        ' the query below and passed to the price helpers.
        strymd = Format(DateInput.Value, "yyyyMMdd")

        ' 조제료가 단가인지 아니면 계산식인지 체크한다.
        ShowDanga = baseDangaSeek(strymd, True)
        With SprJkCommon.ActiveSheet
            ' 현재 행에서 약품코드 체크
            YakCode = .Cells(.ActiveRowIndex, 0).Value
            ' 숫자타입체크
            YakCode = NumFormat(YakCode)

            ' The normalized code is written back, so the grid shows the same value the queries
            ' search for.
            .Cells(.ActiveRowIndex, 0).Value = YakCode

            ' A bundle code must exist before rows can be filled; leaving here keeps the typed
            ' code in the cell.
            If Trim(txtCode.Text) = "" Then
                Msg("묶음코드부터 입력하세요!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            ElseIf Trim(YakCode) = "" Then
                ' An empty code does not query anything and only moves the cursor to the name
                ' column.
                .SetActiveCell(.ActiveRowIndex, 1)
                Exit Sub
            End If


            '약품코드로 약품의 정보 찾기
            strSql = " SELECT ys_yakgu, ys_yewe, ys_ilto, ys_day, ys_yongbup, ys_haesu, ys_hmcode, ys_notjumsu "
            strSql += " FROM hys WHERE ys_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(YakCode) & "'  "
            ' A drug counts as usable when ys_jungji is blank or sorts after the entry date in a
            ' plain text comparison.
            strSql += " AND (RTRIM(ys_jungji) = '' OR RTRIM(ys_jungji) > '" & strymd & "' ) "

            RecSet = My_SELECT(myCon, strSql, WSREC.DBDir)
            If RecSet.Rows.Count = 0 Then
                RecSet = Nothing
                ' An unknown or suspended code is cleared, so the row is not left holding it.
                .Cells(.ActiveRowIndex, 0).Value = ""
                Msg("등록된 약품이 아니거나  사용중지된 약품입니다!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' The hys row is kept in recRow because RecSet is reused below for the hjk query.
            Dim recRow As DataRow = RecSet.Rows(0)

            Yujul = Trim(recRow("ys_yakgu") & "")
            notJumsu = Trim(recRow("ys_notjumsu") & "")


            .Cells(.ActiveRowIndex, 0).Value = Trim(YakCode)

            strSql = " SELECT jk_kormyung, jk_bogasan, jk_bodanga, jk_ildanga, jk_bogu FROM hjk WHERE jk_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(YakCode) & "'  "
            ' Sorting by jk_ymd descending makes Rows(0) the newest price entry.
            strSql += " ORDER BY jk_ymd DESC "

            RecSet = My_SELECT(myCon, strSql, WSREC.DBDir)

            If RecSet.Rows.Count > 0 Then
                ' Coverage code "3" takes jk_ildanga, and every other code takes jk_bodanga.
                If (RecSet.Rows(0)("jk_bogu") & "") <> "3" Then       '비급여
                    .Cells(.ActiveRowIndex, 14).Value = RecSet.Rows(0)("jk_bodanga")
                Else
                    .Cells(.ActiveRowIndex, 14).Value = RecSet.Rows(0)("jk_ildanga")
                End If

                ' 산출타입단가이고 유제삽입이 아니거나, 약담글인경우
                If (Yujul = "1" Or Yujul = "2") AndAlso (notJumsu = "" Or notJumsu = "0") Then
                    DangaType = Trim(.Cells(.ActiveRowIndex, 14).Value & "")
                    .Cells(.ActiveRowIndex, 14).Value = DangaGaesan(strymd, DangaType, ShowDanga)
                End If


                If Not IsDBNull(RecSet.Rows(0)("jk_kormyung")) Then .Cells(.ActiveRowIndex, 1).Value = Trim(RecSet.Rows(0)("jk_kormyung")) & ""

                If Not IsDBNull(RecSet.Rows(0)("jk_bogu")) Then
                    YakBogu = RecSet.Rows(0)("jk_bogu")
                    .Cells(.ActiveRowIndex, 4).Value = YakBogu

                    ' The stored code and the shown prefix differ for two cases: "3" shows as "2
                    ' 비급여" and "4" as "3 100/100". A code not listed here keeps the raw value
                    ' written just above.
                    Select Case UCase(YakBogu)
                        Case "0"
                            .Cells(.ActiveRowIndex, 4).Value = "0 급여"
                        Case "1"
                            .Cells(.ActiveRowIndex, 4).Value = "1 보험100%"
                        Case "3"
                            .Cells(.ActiveRowIndex, 4).Value = "2 비급여"
                        Case "4"
                            .Cells(.ActiveRowIndex, 4).Value = "3 100/100"

                        Case "5"
                            .Cells(.ActiveRowIndex, 4).Value = "5 삭제"
                        Case "6"
                            .Cells(.ActiveRowIndex, 4).Value = "6 삭제(공상제외)"
                        Case "A"
                            .Cells(.ActiveRowIndex, 4).Value = "A 100/50"
                        Case "B"
                            .Cells(.ActiveRowIndex, 4).Value = "B 100/80"
                        Case "D"
                            .Cells(.ActiveRowIndex, 4).Value = "D 100/30"
                        Case "E"
                            .Cells(.ActiveRowIndex, 4).Value = "E 100/90"
                    End Select
                End If
            End If
            RecSet = Nothing

            ' These dosage fields come from the hys row even when hjk returned no rows. ys_ilto is
            ' formatted with two decimals, so 1.5 becomes "1.50" and 1234 becomes "1,234.00".
            If Not IsDBNull(recRow("ys_yewe")) Then .Cells(.ActiveRowIndex, 15).Value = Trim(recRow("ys_yewe"))
            If Not IsDBNull(recRow("ys_ilto")) Then .Cells(.ActiveRowIndex, 9).Value = Format(Val(recRow("ys_ilto")), "##,##0.00")
            If Not IsDBNull(recRow("ys_haesu")) Then .Cells(.ActiveRowIndex, 10).Value = Trim(recRow("ys_haesu"))
            If Not IsDBNull(recRow("ys_day")) Then .Cells(.ActiveRowIndex, 11).Value = Trim(recRow("ys_day"))
            If Not IsDBNull(recRow("ys_yongbup")) Then .Cells(.ActiveRowIndex, 12).Value = Trim(recRow("ys_yongbup"))
            If Not IsDBNull(recRow("ys_hmcode")) Then
                ' Only the first two characters of ys_hmcode are kept as the item group. "03"
                ' fills column 2 through BasisSet, and "04" fills column 5 and the related rows
                ' through ChimsulSet and HyulSet.
                .Cells(.ActiveRowIndex, 17).Value = Microsoft.VisualBasic.Left(recRow("ys_hmcode"), 2)
                If Trim(.Cells(.ActiveRowIndex, 17).Value) <> "" Then  '항목이 있으면
                    HmCode2 = Trim(.Cells(.ActiveRowIndex, 17).Value)
                    If HmCode2 = "03" Then      '인후두안과
                        BasisSet(SprJkCommon, .ActiveRowIndex, 2)    '기초항목자동거입
                    ElseIf HmCode2 = "04" Then   '침술
                        ChimsulSet(SprJkCommon, .ActiveRowIndex, 5)
                        HyulSet(SprJkCommon, YakCode, .ActiveRowIndex)

                    End If
                End If
            End If
            RecSet = Nothing
        End With

    End Sub

    Private Sub Command1_Executed(sender As Object, e As EventArgs) Handles Command1.Executed
        Dim cmmd As DevComponents.DotNetBar.ICommandSource
        cmmd = CType(sender, DevComponents.DotNetBar.ICommandSource)
        Dim xtext As String
        Dim xvl As String = ""
        xtext = Trim(sender.text)

        ' The "하" button sends no parameter, so xvl stays "" for it.
        If xtext <> "하" Then
            xvl = Trim(cmmd.CommandParameter)
        End If
        If stab1.SelectedTabIndex = 1 Then
            ' The combo is set before the text box because this class's combo change handler
            ' clears the paired text box.
            cmbYmyung.Text = "01 명칭"
            txtYmyung.Text = xtext
            txtYmyung.Focus()
            If Not yj_List("", xtext, xvl, False) Then
                Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        ElseIf stab1.SelectedTabIndex = 2 Then
            ' TabClickCheck is raised while the checkbox is cleared, so handlers that test it, as
            ' cmbYjin_SelectedIndexChanged does, skip their reload.
            TabClickCheck = True
            chkSeng.Checked = False
            TabClickCheck = False
            cmbSmyung.Text = "01 명칭"
            txtSmyung.Text = xtext
            txtSmyung.Focus()
            If Not sk_List("", xtext, xvl) Then
                Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If
    End Sub


    Private Sub cmbMmyung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYmyung.SelectedIndexChanged, cmbSmyung.SelectedIndexChanged, cmbMmyung.SelectedIndexChanged
        Dim xTxt As Object = New Object
        ' The combo that fired is matched by Name to its paired search text box.
        Select Case sender.Name
            Case Is = cmbMmyung.Name
                xTxt = txtMmyung
            Case Is = cmbYmyung.Name
                xTxt = txtYmyung
            Case Is = cmbSmyung.Name
                xTxt = txtSmyung
        End Select
        xTxt.Text = ""
        Dim strTmp As String
        strTmp = Microsoft.VisualBasic.Right(sender.Text, 2)
        ' A mode ending in "명칭" switches the box to Hangul input, so "01 명칭" gets Hangul and any
        ' other mode gets Alpha.
        If strTmp = "명칭" Then
            xTxt.ImeMode = ImeMode.Hangul
        Else
            xTxt.ImeMode = ImeMode.Alpha
        End If
        xTxt.Focus()
    End Sub

    Private Sub txtMmyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMmyung.KeyDown
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If

        Dim rsMyung As DataTable
        Dim strSql As String
        Dim strRate As Integer
        Dim strGbn As String, strTxt As String
        Dim strMyung As String = ""
        Dim sheet As SheetView
        sheet = MuSheet.ActiveSheet

        ' The first two characters of the combo text choose the search mode.
        strGbn = Microsoft.VisualBasic.Left(cmbMmyung.Text, 2)
        strTxt = txtMmyung.Text

        strSql = " SELECT mc_code, mc_myung, mc_username FROM hmc "
        ' Modes "03" and "04" search through the hmce link table instead of hmc's own columns.
        If strGbn = "03" OrElse strGbn = "04" Then
            strSql = strSql & " INNER JOIN hmce "
            strSql = strSql & " ON mc_code = mce_code "
            If strGbn = "04" Then
                ' Mode "04" needs an exact match on the normalized drug code.
                strTxt = NumFormat(strTxt)
                strSql = strSql & " WHERE mce_yscode = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strTxt & "") & "' "
            Else
                ' Mode "03" also joins hyj and matches the typed text anywhere in the drug name.
                strSql = strSql & " INNER JOIN hyj "
                strSql = strSql & " ON mce_yscode = ys_code "
                strSql = strSql & " WHERE jk_kormyung LIKE '%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strTxt & "") & "%' "
            End If
        Else
            ' Mode "02" matches inside mc_code and every other mode matches inside mc_myung. For
            ' example, "02" with text "12" gives mc_code LIKE '%12%'.
            strMyung = If(strGbn = "02", "mc_code", "mc_myung")
            strSql = strSql & " WHERE " & strMyung & " LIKE '%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strTxt & "") & "%' "
        End If
        strSql = strSql & " GROUP BY mc_code, mc_jinchal "
        strSql = strSql & " ORDER BY mc_myung "

        rsMyung = My_SELECT(myCon, strSql, WSREC.DBDir)

        If rsMyung.Rows.Count > 0 Then

            ' Setting RowCount to 0 first drops the old rows before the sheet is resized to the
            ' result.
            sheet.RowCount = 0
            sheet.RowCount = rsMyung.Rows.Count
            For Each recRow As DataRow In rsMyung.Rows
                ' strRate starts at 0 and serves as the sheet row index for each result row.
                sheet.Cells(strRate, 0).Value = Trim(recRow("mc_code"))
                sheet.Cells(strRate, 1).Value = Trim(recRow("mc_myung") & "")
                sheet.Cells(strRate, 2).Value = Trim(recRow("mc_username") & "")

                strRate = strRate + 1
            Next
        Else
            Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            sheet.RowCount = 0
        End If

        rsMyung = Nothing
        sheet = Nothing
    End Sub

    Private Sub cmbYjin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chkYwon.CheckedChanged, cmbYran.SelectedIndexChanged, cmbYmok.SelectedIndexChanged, cmbYhang.SelectedIndexChanged, YearTreatmentCombo.SelectedIndexChanged
        ' The handler does nothing until FormLoadChk is set, so the combos filled during loading
        ' do not run queries.
        If FormLoadChk = False Then
            Exit Sub
        End If
        If TabClickCheck = True Then Exit Sub
        ' A change of cmbYhang resets cmbYmok through ComboSet before the list reloads.
        If (sender.Name = cmbYhang.Name) Then
            ComboSet(cmbYmok, "")
        End If
        ' All text arguments are blank, unlike the name search, which passes the typed text.
        If Not yj_List("", "", "", False) Then
            Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
    End Sub

    Private Sub txtYmyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYmyung.KeyDown
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If

        Dim sMyung As String

        sMyung = Trim(txtYmyung.Text)


        ' The trimmed name is passed even when it is empty, so Enter on a blank box still reloads
        ' the list.
        If Not yj_List(sMyung, "", "", False) Then
            Msg(" 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
    End Sub

End Class
