' Sets up the print form when it loads and drives its per-mode controls. Load docks the
' spreadsheets and the list control, stacks the input panels in one spot, ensures the tables
' exist, checks the user's authority, and fills the combo boxes, including a doctor list filtered
' by today's date. GubunQuery turns whichever option button is checked into a mode string, and
' CmbSetting uses that string to decide which inputs to show and fill. FormLoadCheck is set only
' at the end of Load; TxtSetting and the option handlers do nothing before then. SearchCancel is
' written on closing and by optBaseBooleanValue.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm약수가출력
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Passed to LoginLogInsert_Out when the form closes.
    ''' </summary>
    Friend LogAuto As Integer

    Private Sub frmYsPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        YsRepListControl1.SetUsrR(cUsrR)

        sprBe.Dock = DockStyle.Fill
        sprDur.Dock = DockStyle.Fill
        sprAge.Dock = DockStyle.Fill
        sprAnjun.Dock = DockStyle.Fill
        YsRepListControl1.Dock = DockStyle.Fill

        ' Moves the three panels onto pnlSEtxt's position so they share one area and are switched
        ' by visibility; TxtSetting shows pnlSEtxt and hides the other three.
        pnlAge.Location = pnlSEtxt.Location
        pnlChYmd.Location = pnlSEtxt.Location
        pnlSEcmb.Location = pnlSEtxt.Location

        ' Runs before the authority check, so the tables are created even for a user who is then
        ' refused.
        YsPrtMain()

        ' On a refused check the form disposes itself and leaves Load early, so FormLoadCheck is
        ' never set by this method.
        If modCommon.AuthChk(cUsrR, "약수가출력", "s", True) = True Then
        Else
            Me.Dispose()
            Exit Sub
        End If
        Me.Text = modKt.SetFormText("약수가출력", cUsrR.ID)
        modComSpread.SpreadSetCursor(Me)
        modCommon.SetTextBoxesInFormToSelectAll(Me)

        Dim strNow As String = Format(Date.Now, "yyyyMMdd")
        ' Val turns the eight-digit yyyyMMdd text into a number, and the 0000-00-00 pattern
        ' re-inserts dashes to give yyyy-MM-dd text, which is then converted implicitly for
        ' DateTime.
        Me.dtiYmd.DateTime = Format(Val(strNow), "0000-00-00")
        optPart.Checked = True

        SetCmbYakAddItem()
        SetCmbSage_Eage_AddItem()
        SetcmbJungjiAddItem()
        SetcmbWonAddItem()
        Dim strExec As String
        Dim dTmp As DataTable
        strExec = " SELECT DISTINCT doctor_code ,  doctor_myung  FROM doctor "
        ' strNow is an eight-digit yyyyMMdd string, so these string comparisons order like dates
        ' only if doctor_ymd and doctor_jungji are stored in the same eight-digit form.
        strExec += " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" + strNow + "' ) "
        strExec += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" + strNow + "' AND doctor_jungji >= '" + strNow + "' )) "
        '정지가 있는것은 정지일 전까지, 정지가 없는거는 무조건!
        strExec = strExec + " ORDER BY doctor_code ASC "
        dTmp = modCommon.My_SELECT(modCommon.myCon, strExec, modCommon.WSREC.DBDir)

        cmbGubun.Enabled = True
        ' With no doctor rows, cmbGubun keeps whatever items it already had and gets no "00" entry
        ' or default selection.
        If dTmp.Rows.Count > 0 Then
            cmbGubun.Properties.Items.Clear()
            cmbGubun.AddItem("00", "00  전체")
            For Each R1 As DataRow In dTmp.Rows
                ' Each item uses the doctor code as its value and "code  name" as its text.
                cmbGubun.AddItem(R1(0), R1(0) & "  " & R1(1))
            Next
            cmbGubun.SetValue("00")
        End If
        dTmp = Nothing
        ' Set last so that handlers fired while the controls above were filled are ignored by
        ' their FormLoadCheck tests.
        FormLoadCheck = True
    End Sub

    Private Sub frm약수가출력_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SearchCancel = True
    End Sub

    ''' <summary>
    ''' Select Case True takes the first checked option in the listed order; if none is checked,
    ''' Gubun keeps the value the caller passed in (CmbSetting passes "").
    ''' </summary>
    Private Sub GubunQuery(ByRef Gubun As String)
        Select Case True
            Case optCode.Checked
                Gubun = "코드기준"
            Case optMyung.Checked
                Gubun = "명칭기준"
            Case optHcode.Checked
                Gubun = "항코드기준"
            Case optYcode.Checked
                Gubun = "전산코드기준"
            Case optBr.Checked
                Gubun = "분류코드기준"
            Case optYakga.Checked
                Gubun = "약가구분기준"

            Case optChYmd.Checked
                Gubun = "적용일자기준"
            Case optCompany.Checked
                Gubun = "제약회사기준"

            Case optWitak.Checked
                Gubun = "위탁검사기준"

            Case optBigub.Checked
                Gubun = "급여구분기준"

            Case optKibon1.Checked
                Gubun = "병원기본데이터"

            Case optYakGuk.Checked
                Gubun = "약국기본데이터"

            Case optDur.Checked
                Gubun = "배합금기약품"

            Case optAge.Checked
                Gubun = "연령금기약품"
            Case optH.Checked
                Gubun = "약품구분"

            Case optSungbun.Checked
                Gubun = "성분코드기준"
            Case optBesu.Checked
                Gubun = "배수처방의약품"
            Case optKibon2.Checked
                Gubun = "의원기본데이터"

        End Select
    End Sub

    ''' <summary>
    ''' Calls TableCreate for six table names, all on the same connection and database directory
    ''' with an empty second argument.
    ''' </summary>
    Public Sub YsPrtMain()

        TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "gm")
        TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "ys")
        TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "jk")
        TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "yj")
        TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "yakga")
        TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "jaeryo")

    End Sub

    ''' <summary>
    ''' Writes the logout log entry using LogAuto before disposing the form.
    ''' </summary>
    Private Sub frmYsPrint_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        modCommon.LoginLogInsert_Out(Me.LogAuto, cUsrR, "약수가출력")
        Me.Dispose()
    End Sub

    Private Sub frmYsPrint_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                ' Enter and Down move focus forward by sending Tab; Up sends Shift+Tab to move
                ' back.
                SendKeys.Send("{tab}")
            Case Keys.Up
                SendKeys.Send("+{tab}")
        End Select
    End Sub

    Private Sub SetcmbWonAddItem()
        ' Value and text are identical, including the padding spaces, so any code matching these
        ' values must use the same spacing.
        cmbWon.AddItem("전        체", "전        체")
        cmbWon.AddItem("원        외", "원        외")
        cmbWon.AddItem("원        내", "원        내")
        cmbWon.SetValue("전        체")
    End Sub

    Private Sub SetcmbJungjiAddItem()
        cmbJungji.AddItem("전        체", "전        체")
        cmbJungji.AddItem("사용가능코드", "사용가능코드")
        cmbJungji.AddItem("사용중지코드", "사용중지코드")
        cmbJungji.SetValue("전        체")
    End Sub

    Private Sub SetCmbSage_Eage_AddItem()
        ' Both unit combos start on the empty item.
        cmbSage.AddItem("", "")
        cmbSage.AddItem("주", "주")
        cmbSage.AddItem("개월", "개월")
        cmbSage.AddItem("년", "년")
        cmbSage.SetValue("")

        cmbEage.AddItem("", "")
        cmbEage.AddItem("주", "주")
        cmbEage.AddItem("개월", "개월")
        cmbEage.AddItem("년", "년")
        cmbEage.SetValue("")

    End Sub

    ''' <summary>
    ''' Uses two-digit codes "00" to "08", whereas SetcmbStart_cmbEnd_AddItem uses single digits "1"
    ''' to "8" for the same labels.
    ''' </summary>
    Private Sub SetCmbYakAddItem()
        cmbYak.AddItem("00", "00  전체")
        cmbYak.AddItem("01", "01  수가")
        cmbYak.AddItem("02", "02  준용")
        cmbYak.AddItem("03", "03  국산보험등제약")
        cmbYak.AddItem("04", "04  수입원료조제")
        cmbYak.AddItem("05", "05")
        cmbYak.AddItem("06", "06")
        cmbYak.AddItem("07", "07  협약재료대")
        cmbYak.AddItem("08", "08  일반재료대")
        cmbYak.SetValue("00")
    End Sub

    ''' <summary>
    ''' Only ever sets controls Visible to True and never hides any, so the caller must hide the
    ''' other inputs first.
    ''' </summary>
    Private Sub CmbSetting()
        Dim strSql As String
        Dim dTmp As DataTable = Nothing
        Dim tt As String = ""
        Dim itemText As String

        GubunQuery(tt)

        Select Case tt
            Case "코드기준", "명칭기준", "전산코드기준", "분류코드기준", "적용일자기준", "제약회사기준"
                txtStart.Visible = True
                txtEnd.Visible = True
            Case "항코드기준", "약가구분기준"
                cmbStart.Visible = True
                cmbEnd.Visible = True

                cmbStart.Properties.Items.Clear()
                cmbEnd.Properties.Items.Clear()
                If tt = "항코드기준" Then
                    ' Picks kt rows whose code ends in "00" and whose first two characters compare
                    ' below "16" as strings; each row contributes its two-character prefix, e.g.
                    ' kt_code "0300" gives value "03" and text "03  name".
                    strSql = " SELECT kt_code,  kt_myung FROM kt "
                    strSql = strSql + " WHERE RIGHT(kt_code, 2) = '00' "
                    strSql = strSql + " AND LEFT(kt_code,  2) <  '16'  "
                    strSql = strSql + " ORDER BY kt_code ASC"
                    dTmp = My_SELECT(myCon, strSql, WSREC.DBDir)
                    ' On an empty result both range combos are left cleared with no selection.
                    If dTmp.Rows.Count = 0 Then
                        dTmp = Nothing
                        Exit Sub
                    End If
                    Dim svTmp As String = ""
                    For Each R1 As DataRow In dTmp.Rows
                        ' Keeps the first row's prefix, which is the smallest because of the
                        ' ascending sort, as the default for both ends of the range.
                        If svTmp = "" Then svTmp = Strings.Left(R1.Item("kt_code"), 2)
                        itemText = Strings.Left(R1.Item("kt_code"), 2) + "  " + Trim(R1.Item("kt_myung"))
                        cmbStart.AddItem(Strings.Left(R1.Item("kt_code"), 2), itemText)
                        cmbEnd.AddItem(Strings.Left(R1.Item("kt_code"), 2), itemText)
                    Next
                    dTmp = Nothing
                    cmbStart.SetValue(svTmp)
                    cmbEnd.SetValue(svTmp)
                    Exit Sub

                ElseIf tt = "약가구분기준" Then
                    SetcmbStart_cmbEnd_AddItem()
                End If
            Case "위탁검사기준"
                cmbWi.Properties.Items.Clear()
                cmbWi.AddItem("전        체", "전        체")
                strSql = "SELECT dp_code,dp_myung from dp WHERE dp_gubun = '01' AND dp_code <> '00' ORDER BY dp_code ASC"
                dTmp = My_SELECT(myCon, strSql, WSREC.DBDir)

                ' With no dp rows cmbWi holds only its "전        체" item, and SelectedIndex is not
                ' set.
                If dTmp.Rows.Count = 0 Then
                    dTmp = Nothing
                    Exit Sub
                End If

                For Each R1 As DataRow In dTmp.Rows
                    itemText = Strings.Left(R1.Item("dp_code"), 2) + "  " + Trim(R1.Item("dp_myung"))
                    cmbWi.AddItem(Strings.Left(R1.Item("dp_code"), 2), itemText)
                Next
                ' Selects index 0, the "전        체" entry added first.
                cmbWi.SelectedIndex = 0
            Case "급여구분기준" '3-1.급여구분기준
                SetcmbBigubAddItem()
            Case Else

        End Select
    End Sub

    Private Sub SetcmbBigubAddItem()
        cmbBigub.Properties.Items.Clear()
        ' The codes skip 2 and C; the values are the leading code only, not the full text.
        cmbBigub.AddItem("0", "0 급여")
        cmbBigub.AddItem("1", "1 보험100%")
        cmbBigub.AddItem("3", "3 비급여")
        cmbBigub.AddItem("4", "4 100/100")
        cmbBigub.AddItem("5", "5 삭제")
        cmbBigub.AddItem("6", "6 삭제(공상제외)")

        cmbBigub.AddItem("A", "A 100/50")
        cmbBigub.AddItem("B", "B 100/80")
        cmbBigub.AddItem("D", "D 100/30")
        cmbBigub.AddItem("E", "E 100/90")
        cmbBigub.SetValue("0")
    End Sub

    Private Sub SetcmbStart_cmbEnd_AddItem()
        cmbStart.Properties.Items.Clear()
        cmbEnd.Properties.Items.Clear()
        cmbStart.AddItem("1", "1 수가")
        cmbStart.AddItem("2", "2 준용")
        cmbStart.AddItem("3", "3 국산보험등제약")
        cmbStart.AddItem("4", "4 수입원료조제")
        cmbStart.AddItem("5", "5")
        cmbStart.AddItem("6", "6")
        cmbStart.AddItem("7", "7 협약재료대")
        cmbStart.AddItem("8", "8 일반재료대")

        cmbEnd.AddItem("1", "1 수가")
        cmbEnd.AddItem("2", "2 준용")
        cmbEnd.AddItem("3", "3 국산보험등제약")
        cmbEnd.AddItem("4", "4 수입원료조제")
        cmbEnd.AddItem("5", "5")
        cmbEnd.AddItem("6", "6")
        cmbEnd.AddItem("7", "7 협약재료대")
        cmbEnd.AddItem("8", "8 일반재료대")

        cmbStart.SetValue("1")
        cmbEnd.SetValue("1")
    End Sub

    Private Sub TxtSetting()
        ' Does nothing until Load has finished; after that it resets the form to the text-range
        ' layout.
        If FormLoadCheck = False Then Exit Sub
        txtStart.ImeMode = ImeMode.Alpha
        txtEnd.ImeMode = ImeMode.Alpha
        cmdStart.Enabled = True
        cmdEnd.Enabled = True
        cmbYak.Enabled = True
        cmbWon.Enabled = True
        txtStart.Enabled = True
        txtEnd.Enabled = True

        sprYs.Visible = True

        txtStart.Text = ""
        txtEnd.Text = ""

        pnlSEtxt.Visible = True
        pnlSEcmb.Visible = False
        pnlChYmd.Visible = False
        pnlAge.Visible = False

        sprAge.Visible = False
        sprDur.Visible = False
        sprBe.Visible = False
        sprAnjun.Visible = False

        YsRepListControl1.Visible = False

        With sprYs.ActiveSheet
            ' Setting RowCount to zero and then to a large count drops existing rows and leaves a
            ' fresh empty grid; sprYs gets 999999 rows, and sprDur, sprAge and sprAnjun get 99999
            ' each.
            .RowCount = 0
            .RowCount = 999999
        End With

        With sprDur.ActiveSheet
            .RowCount = 0
            .RowCount = 99999
        End With
        With sprAge.ActiveSheet
            .RowCount = 0
            .RowCount = 99999
        End With
        With sprAnjun.ActiveSheet
            .RowCount = 0
            .RowCount = 99999
        End With
        ' sprBe is not row-reset, only cleared in place over its current size, while sprAnjun is
        ' both reset and cleared.
        With sprBe.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
        End With
        With sprAnjun.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
        End With
    End Sub

    Private Sub optAll_Part_CheckedChanged(sender As Object, e As EventArgs) Handles optAll.CheckedChanged, optPart.CheckedChanged
        ' CheckedChanged fires for both the button turning off and the one turning on; testing
        ' Checked makes cmdCancel_Click run once per switch, and only after load.
        If FormLoadCheck = True Then
            If sender.Checked <> False Then cmdCancel_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub SetpnlMenuSize(width As Integer)
        ' Only the width varies; the height stays fixed at 871.
        pnlMenu.Size = New Drawing.Size(width, 871)
    End Sub

    Private Sub optBaseBooleanValue(bool As Boolean)
        ' One flag shows the cmbWi and cmbBigub groups and, inversely, disables the range panel
        ' and its buttons, with SearchCancel set to the opposite of the flag.
        lbWi.Visible = bool
        cmbWi.Visible = bool
        cmdStart.Enabled = Not bool
        pnlSEtxt.Enabled = Not bool
        cmdEnd.Enabled = Not bool
        SearchCancel = Not bool
        optHPnl.Visible = bool
        optCodePnl.Visible = bool
        lbBogu.Visible = bool
        cmbBigub.Visible = bool
    End Sub

End Class
