' Partial form logic for a drug-price listing screen, driven by a group of radio options. Checking
' an option resets the shared search controls to a baseline, then shows, hides, enables or limits
' the controls that option needs. The other routines read the same option state. They choose which
' spread sheet and print layout to use and turn the chosen criterion into a start/end code range.
' They also add position filters to SQL and reset the inputs on cancel. SearchCancel is shared
' between the cancel and OK handlers: OK clears it before a search and cancel sets it.
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexModels.ModelsTable
Imports pelnodexModels.cConstants.CodeBulyu
Imports System.Drawing.Printing
Imports DevExpress.Export
Imports pelnodexModels

Partial Public Class frm약수가출력
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub opt_CheckedChanged(sender As Object, e As EventArgs) Handles optCode.CheckedChanged,
        optMyung.CheckedChanged, optHcode.CheckedChanged, optYcode.CheckedChanged, optYakga.CheckedChanged,
        optCompany.CheckedChanged, optChYmd.CheckedChanged,
        optBr.CheckedChanged, optBigub.CheckedChanged, optSungbun.CheckedChanged, optH.CheckedChanged,
        optDur.CheckedChanged, optBesu.CheckedChanged, optAge.CheckedChanged, optAnjun.CheckedChanged,
        optImbu.CheckedChanged, optKibon1.CheckedChanged, optKibon2.CheckedChanged, optYakGuk.CheckedChanged,
        rbYsRep.CheckedChanged, optWitak.CheckedChanged
        ' CheckedChanged fires for the option being unchecked as well as the one being checked, so
        ' this guard lets only the newly checked option reconfigure the form. sender is read
        ' late-bound as Object.
        If sender.Checked = False Then Return

        ' Restore the shared baseline (text settings, option flags, menu size 232, visible search
        ' panel) first, so each branch below only sets what differs. A later branch may override
        ' the size, for example 308 for optCode or 281 for optH.
        TxtSetting()
        optBaseBooleanValue(False)
        SetpnlMenuSize(232)
        pnlSearch.Visible = True

        If optCode.Checked Then
            pnlSELb.Visible = False
            ' MaxLength caps how many characters can be typed into the start/end code boxes for
            ' this criterion.
            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            cmbYak.SetValue("00")
            SetpnlMenuSize(308)
            optCodePnl.Visible = True
        ElseIf optMyung.Checked Then
            pnlSELb.Visible = False
            ' Name searches switch the input method to Hangul, so the user does not have to toggle
            ' it before typing.
            txtStart.ImeMode = Windows.Forms.ImeMode.Hangul
            txtEnd.ImeMode = Windows.Forms.ImeMode.Hangul
            txtStart.Properties.MaxLength = 20
            txtEnd.Properties.MaxLength = 20
            cmbYak.SetValue("00")
        ElseIf optHcode.Checked Then
            ' Range selection moves from the text boxes to the start/end combos, which CmbSetting
            ' prepares.
            pnlSEtxt.Visible = False
            pnlSELb.Visible = False
            pnlSEcmb.Visible = True
            cmbYak.SetValue("00")
            CmbSetting()
        ElseIf optYcode.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 9
            txtEnd.Properties.MaxLength = 9
            cmbYak.SetValue("00")
        ElseIf optBr.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 3
            txtEnd.Properties.MaxLength = 3
        ElseIf optYakga.Checked Then
            pnlSEtxt.Visible = True
            pnlSEcmb.Visible = True
            pnlSELb.Visible = False
            cmbYak.SetValue("00")
            CmbSetting()
        ElseIf optChYmd.Checked Then
            pnlSEtxt.Visible = False
            pnlSELb.Visible = True
            pnlChYmd.Visible = True
            dtiSymd.EditValue = Nothing
            dtiEymd.EditValue = Nothing
            cmbYak.SetValue("00")
        ElseIf optCompany.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 5
            txtEnd.Properties.MaxLength = 5
            cmbYak.SetValue("03")
        ElseIf optWitak.Checked Then
            pnlSELb.Visible = False
            ' optWitak fixes cmbYak at "01" and disables it, along with the range text panel and
            ' its buttons. The cmbWi combo is shown in their place.
            cmbYak.SetValue("01")
            cmbYak.Enabled = False
            cmdStart.Enabled = False
            pnlSEtxt.Enabled = False
            cmdEnd.Enabled = False
            lbWi.Visible = True
            cmbWi.Visible = True

            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            CmbSetting()
        ElseIf optBigub.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            lbBogu.Visible = True
            cmbBigub.Visible = True
            cmbYak.SetValue("00")
            CmbSetting()
        ElseIf optSungbun.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 9
            txtEnd.Properties.MaxLength = 9
            cmbYak.SetValue("03")
        ElseIf optH.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            SetpnlMenuSize(281)
            cmbYak.SetValue("03")
            optHPnl.Visible = True
        ElseIf optDur.Checked Then
            pnlSELb.Visible = False
            ' Safety-style criteria (optDur, optBesu, optAge, optAnjun, optImbu) show their own
            ' spread sheet. Where the code range is not used, its inputs are disabled.
            sprDur.Visible = True
            txtStart.Enabled = False
            txtEnd.Enabled = False
            cmdStart.Enabled = False
            cmdEnd.Enabled = False
            cmbYak.SetValue("03")
        ElseIf optBesu.Checked Then
            pnlSELb.Visible = False
            sprBe.Visible = True
            cmbYak.Enabled = False
            cmbWon.Enabled = False
            txtStart.Enabled = False
            txtEnd.Enabled = False
            cmdStart.Enabled = False
            cmdEnd.Enabled = False
            cmbYak.SetValue("03")
        ElseIf optAge.Checked Then
            pnlSELb.Visible = False
            pnlSEtxt.Visible = False
            pnlAge.Visible = True
            sprAge.Visible = True
            cmbYak.SetValue("03")
        ElseIf optAnjun.Checked Then
            pnlSELb.Visible = False
            sprYs.Visible = False
            sprAnjun.Visible = True
            cmbYak.Enabled = False
            cmbWon.Enabled = False
            txtStart.Enabled = False
            txtEnd.Enabled = False
            cmdStart.Enabled = False
            cmdEnd.Enabled = False
            cmbYak.SetValue("03")
        ElseIf optImbu.Checked Then
            ' optImbu configures exactly as optAnjun does, including showing sprAnjun.
            pnlSELb.Visible = False
            sprYs.Visible = False
            sprAnjun.Visible = True
            cmbYak.Enabled = False
            cmbWon.Enabled = False
            txtStart.Enabled = False
            txtEnd.Enabled = False
            cmdStart.Enabled = False
            cmdEnd.Enabled = False
            cmbYak.SetValue("03")
        ElseIf optKibon1.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            cmbYak.SetValue("00")
        ElseIf optKibon2.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            cmbYak.SetValue("00")
        ElseIf optYakGuk.Checked Then
            pnlSELb.Visible = False
            txtStart.Properties.MaxLength = 8
            txtEnd.Properties.MaxLength = 8
            cmbYak.SetValue("00")

        ElseIf rbYsRep.Checked Then
            pnlSELb.Visible = False
            ' The report list replaces the search panel entirely, so it is brought to the front
            ' and made visible.
            pnlSearch.Visible = False
            YsRepListControl1.BringToFront()
            YsRepListControl1.Visible = True
            cmbYak.SetValue("00")
        End If

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Dim spr As SheetView

        ' Sets the shared flag that cmdOk_Click clears, letting a search in progress see that
        ' cancel was pressed.
        SearchCancel = True
        bar.EditValue = 0
        bar.Visible = False
        txtStart.Text = ""
        txtEnd.Text = ""
        dtiSymd.EditValue = Nothing
        dtiEymd.EditValue = Nothing
        cmbStart.Text = ""
        cmbEnd.Text = ""
        cmdOk.Enabled = True

        If cmbYak.Properties.Items.Count >= 0 Then
            cmbYak.SelectedIndex = 0
        End If
        spr = sprYs.ActiveSheet

        ' Setting RowCount to 0 and then back to a large number discards every row and leaves a
        ' blank grid. sprYs is rebuilt with 999999 rows and the other sheets with 99999.
        With spr
            .RowCount = 0
            .RowCount = 999999
        End With

        spr = sprDur.ActiveSheet

        With spr
            .RowCount = 0
            .RowCount = 99999
        End With

        spr = sprAge.ActiveSheet

        With spr
            .RowCount = 0
            .RowCount = 99999
        End With

        spr = sprBe.ActiveSheet

        With spr
            .RowCount = 0
            .RowCount = 99999
        End With

        spr = sprAnjun.ActiveSheet

        With spr
            .RowCount = 0
            .RowCount = 99999
        End With
    End Sub

    ''' <summary>
    ''' Returns the spread that matches the checked option and fills the ByRef title and
    ''' column-width array used for output. The checks run in order: optDur, optAge, optBesu,
    ''' optAnjun. Any other option falls through to sprYs. The integer widths become strings through
    ''' implicit conversion. For example, optAge yields 16 widths and sprAge.
    ''' </summary>
    Private Function FpSpread(Optional ByRef Title As String = "", Optional ByRef ColumnWidth() As String = Nothing) As FpSpread
        If optDur.Checked = True Then
            ColumnWidth = New String() {60, 200, 80, 150, 80, 220, 80, 160, 65, 65}
            Title = "<   배  합  금  기  약  가   >"
            Return sprDur
        ElseIf optAge.Checked = True Then
            ColumnWidth = New String() {35, 70, 90, 350, 24, 24, 24, 24, 80, 80, 100, 100, 100, 33, 70, 70}
            Title = "<   연  령  금  기  약  가   >"
            Return sprAge
        ElseIf optBesu.Checked = True Then
            ColumnWidth = New String() {20, 120, 85, 85, 225, 33, 50, 85, 85, 225, 33, 50, 35, 90, 90}
            Title = "<   배  수  처  방  의  약  품   >"
            Return sprBe
        ElseIf optAnjun.Checked = True Then
            ColumnWidth = New String() {90, 90, 500, 85, 85}
            Title = "<   안  전  성  정  보  의  약  품    >"
            Return sprAnjun
        Else
            ColumnWidth = New String() {70, 70, 240, 26, 26, 26, 26, 65, 65, 70, 70, 70, 50, 30, 30, 30, 30, 70, 110}
            Title = "<   약   수   가   자   료   >"
            Return sprYs
        End If

    End Function

    ''' <summary>
    ''' Returns the caption of the first checked option in the listed order. optDur, optBesu,
    ''' optWitak and rbYsRep are not listed, so with one of them checked the result is "".
    ''' </summary>
    Private Function OptTxt() As String
        Select Case True
            Case optCode.Checked = True
                Return optCode.Text
            Case optMyung.Checked = True
                Return optMyung.Text
            Case optHcode.Checked = True
                Return optHcode.Text
            Case optYcode.Checked
                Return optYcode.Text
            Case optBr.Checked
                Return optBr.Text
            Case optYakga.Checked
                Return optYakga.Text
            Case optChYmd.Checked
                Return optChYmd.Text
            Case optCompany.Checked
                Return optCompany.Text
            Case optBigub.Checked
                Return optBigub.Text
            Case optSungbun.Checked
                Return optSungbun.Text
            Case optH.Checked
                Return optH.Text
            Case optAge.Checked
                Return optAge.Text
            Case optAnjun.Checked
                Return optAnjun.Text
            Case optImbu.Checked
                Return optImbu.Text
            Case optKibon1.Checked
                Return optKibon1.Text
            Case optKibon2.Checked
                Return optKibon2.Text
            Case optYakGuk.Checked
                Return optYakGuk.Text
            Case Else
                Return ""
        End Select
    End Function
    Private Sub sprYs_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles _
                                    sprAnjun.CellDoubleClick,
                                    sprDur.CellDoubleClick,
                                    sprBe.CellDoubleClick,
                                    sprAge.CellDoubleClick,
                                    sprYs.CellDoubleClick
        ' One handler serves all five sheets; sender tells which sheet was double-clicked.
        Dim spr As FpSpread = sender
        Dim sp As SheetView = spr.ActiveSheet
        Dim YrCD As String
        Dim ysCode As Integer

        ' Header double-clicks do not select a data row, so they are ignored.
        If e.ColumnHeader = True Then Exit Sub

        ' A sheet with no data in any row has nothing to open.
        If sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub
        ' Rows painted with the RGB(192,255,255) back colour are skipped. RGB yields an OLE
        ' colour, which FromOle converts before comparing.
        If sp.Rows(sp.ActiveRowIndex).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255)) Then Exit Sub

        With spr
            Select Case .Name
                ' The code sits in column 0 of sprYs, sprDur and sprAnjun but in column 2 of
                ' sprAge and sprBe.
                Case sprYs.Name,
                         sprDur.Name, sprAnjun.Name
                    ysCode = 0
                Case sprAge.Name,
                         sprBe.Name
                    ysCode = 2
            End Select

            ' The code comes from the active row, not from e.Row. Trim turns an empty cell into
            ' "", which is caught on the next line.
            YrCD = Trim(CStr(sp.Cells(sp.ActiveRowIndex, ysCode).Value))
            If YrCD = "" Then Exit Sub

            Call FormUtils.Show약수가등록(cUsrR, YrCD)
            sp = Nothing
        End With
    End Sub

    Private Sub txtStart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStart.KeyDown, txtEnd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only code-based criteria (optCode, optBigub, optDur) pass the typed text through
            ' NumFormat when Enter is pressed.
            If optCode.Checked = True Or
                optBigub.Checked = True Or
                optDur.Checked = True Then
                sender.Text = NumFormat(sender.text)
            End If
        End If
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        SearchCancel = False

        ' The button stays disabled while CmdOkClick runs, so repeated clicks cannot start a
        ' second search.
        cmdOk.Enabled = False
        CmdOkClick()
        cmdOk.Enabled = True
    End Sub

    ''' <summary>
    ''' Converts the criterion label into the ByRef start/end range. Free-text criteria take the
    ''' trimmed boxes, date criteria take the pickers, and combo criteria take a prefix of the combo
    ''' value. The fixed-data labels get hard-coded ZZZ blocks. A label matching no branch leaves
    ''' both ByRef values unchanged.
    ''' </summary>
    Private Sub GubunCodeQuery(Gubun As String, ByRef StartCode As String, ByRef EndCode As String)
        If Gubun = "코드기준" Or Gubun = "명칭기준" Or
       Gubun = "전산코드기준" Or Gubun = "분류코드기준" Or
       Gubun = "제약회사기준" Or Gubun = "급여구분기준" Or
         Gubun = "12" Or Gubun = "배합금기약품" Or Gubun = "연령금기약품" Or
       Gubun = "약품구분" Or Trim(Gubun) = "성분코드기준" Or Gubun = "위탁검사기준" Then
            StartCode = Trim(txtStart.Text)
            EndCode = Trim(txtEnd.Text)

            If Trim(StartCode) = "" Then StartCode = ""
            ' A blank end becomes "ZZZZZZZZ", which leaves the range open at the top. For example,
            ' start "A" with a blank end gives "A" to "ZZZZZZZZ".
            If Trim(EndCode) = "" Then EndCode = "ZZZZZZZZ"
        ElseIf Gubun = "적용일자기준" Then
            ' Removing "-" from the short date string assumes a yyyy-MM-dd style culture format,
            ' which yields an eight-digit value.
            StartCode = Replace(dtiSymd.DateTime.ToShortDateString, "-", "")
            EndCode = Replace(dtiEymd.DateTime.ToShortDateString, "-", "")
        ElseIf Gubun = "항코드기준" Then
            ' Only the first two characters of the combo value form the range bound. The branch
            ' below uses just the first character.
            StartCode = Strings.Left(cmbStart.GetValue, 2)
            EndCode = Strings.Left(cmbEnd.GetValue, 2)
        ElseIf Gubun = "약가구분기준" Then
            StartCode = Strings.Left(cmbStart.GetValue, 1)
            EndCode = Strings.Left(cmbEnd.GetValue, 1)
        ElseIf Gubun = "병원기본데이터" Then
            ' When WSREC.Local is "M" and CityYn is False the 93000–93999 block is used. Every
            ' other case uses 92000–92999.
            If WSREC.Local = "M" Then
                If WSREC.CityYn = False Then
                    StartCode = "ZZZ93000"
                    EndCode = "ZZZ93999"
                Else
                    StartCode = "ZZZ92000"
                    EndCode = "ZZZ92999"
                End If
            Else
                StartCode = "ZZZ92000"
                EndCode = "ZZZ92999"
            End If
        ElseIf Gubun = "약국기본데이터" Then
            StartCode = "ZZZ90000"
            EndCode = "ZZZ90999"
        ElseIf Gubun = "의원기본데이터" Then
            StartCode = "ZZZ91000"
            EndCode = "ZZZ91999"
        End If

    End Sub
    ''' <summary>
    ''' Looks up sl_site for the given code in sitelist and writes it to GmMyung. With an empty
    ''' code, no matching row, or a NULL site, GmMyung is left as the caller passed it.
    ''' </summary>
    Private Sub GmQuery(gmCode As String, ByRef GmMyung As String)

        If gmCode <> "" Then

            Dim sql = $" SELECT sl_site FROM sitelist 
    WHERE sl_code = '{MySqlHelper.EscapeString(gmCode)}'"

            Using rs = MyReader(myCon, sql, WSREC.DBDir)
                If rs.Read() Then
                    If Not IsDBNull(rs("sl_site")) Then
                        GmMyung = Trim(rs("sl_site"))
                    End If
                End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Collects every ys_code whose ys_jinchal equals the argument. For "00" no query runs and an
    ''' empty array is returned.
    ''' </summary>
    Private Function GetYscodesFromJinchal(Jinchal As String) As String()
        Dim yscodes As New List(Of String)
        If Jinchal <> "00" Then
            Dim sql = $"
            SELECT ys_code FROM ysquery 
            WHERE ys_jinchal = '{MySqlHelper.EscapeString(Jinchal)}' "

            Dim dt = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                For Each r As DataRow In dt.Rows
                    yscodes.Add(r("ys_code"))
                Next
            End If
            ' The DataTable is disposed once its codes have been copied into the list.
            dt.Dispose()
        End If
        Return yscodes.ToArray
    End Function
    Private Sub BarShow(bool As Boolean)
        bar.EditValue = 0
        bar.Visible = bool
        ' Refresh repaints the form at once, so the reset progress bar shows before any long work
        ' starts on the UI thread.
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Appends one filter to sql for the checked sub-option. In LIKE, each "_" matches any single
    ''' character, so the number of underscores picks which position of ys_etc3 must be '1'. For
    ''' example, '__1%' tests the third character and '1%' the first.
    ''' </summary>
    Private Function oPtCodeSubBtn(sql As String) As String
        If optCodeBoHeom.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '__1%'"
        ElseIf optCodeBoHoon.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '_____1%'"
        ElseIf optCodeLaw.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '_1%'"
        ElseIf optCodeYak.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '_________1%'"
        ElseIf optCodeJeong.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '____________1%'"
        ElseIf optCodewan.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '___1%'"
        ElseIf optCodeJang.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '1%'"
        ElseIf optCodeHyul.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '_____________1%'"
        ElseIf optCodeHeng.Checked Then
            ' optCodeHeng and optCodeChi test the separate ys_etc12 and ys_etc13 columns instead
            ' of a position in ys_etc3.
            sql &= vbCrLf & "AND ys.ys_etc12 = '1'"
        ElseIf optCodeChi.Checked Then
            sql &= vbCrLf & "AND ys.ys_etc13 = '1'"
        ElseIf optCodeWi.Checked Then
            sql &= vbCrLf & "and ys.ys_etc3 like '______________1%'"
        ElseIf optCodeAll.Checked Then

        End If
        Return sql
    End Function

End Class
