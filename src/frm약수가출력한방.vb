' Runs a lookup form where the user picks one search basis from a group of option buttons, enters
' a start and end range, and presses start. Load checks authorization, calls TableCreate for six
' table names, fills the fixed combos and loads the doctor combo; FormLoadCheck stays False until
' Load ends. Each option change raises SearchCancel, resets the inputs through TxtSetting, maps
' the checked button to a Gubun string through GubunQuery and shows the matching panel, filling
' range combos through CmbSetting. GubunCodeQuery turns the current basis and inputs into a
' StartCode/EndCode pair. SearchCancel is raised by closing, by any option change and by the
' cancel button.
Imports pelnodexCalculateStructure
Imports pelnodexCalculateStructure.frmVariables
Imports pelnodexCalculateStructure.modCalculateStructure
Imports pelnodexCalculateStructure.modFunction
Imports pelnodexCalculateStructure.modFunctionKtAge
Imports pelnodexControls.clsHakCode
Imports briroLix.frmMessage
Imports briroLix.ModCombo
Imports briroLix.ModCommon
Imports briroLix.ModFunction
Imports briroLix.modKiSetting
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports DevComponents.DotNetBar.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports DevExpressLib.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm약수가출력한방
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtEnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdEnd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbYak As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbWon As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJungji As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents bar As DevExpress.XtraEditors.ProgressBarControl

    Dim SearchCancel As Boolean = False
    ''' <summary>
    ''' User record used by the authorization check, the form title and the logout log. Load reads
    ''' cUsrR.ID once authorization passes, so it must be assigned before the form is shown.
    ''' </summary>
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord = Nothing
    ''' <summary>
    ''' Passed unchanged to LoginLogInsert_Out when the form closes.
    ''' </summary>
    Friend LogAuto As Integer

    Public Sub New()
        InitializeComponent()
        ' The progress bar's display text is produced by the shared ModKt handler instead of the
        ' control's default text.
        AddHandler bar.CustomDisplayText, AddressOf ModKt.Bar_CustomDisplayText
    End Sub

    Private Sub frm약수가출력한방_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        LoginLogInsert_Out(LogAuto, cUsrR, "한방약수가출력")
    End Sub

    Private Sub frm약수가출력한방_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Raising the flag here lets any loop that polls SearchCancel stop while the form is
        ' closing.
        Me.SearchCancel = True
    End Sub
    ''' <summary>
    ''' False until Load finishes. TxtSetting returns early while it is False, so option events
    ''' fired during initialization do not reset the controls.
    ''' </summary>
    Dim FormLoadCheck As Boolean
    Private Sub frm약수가출력한방_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The three alternative range panels are stacked on pnlSEtxt's position, so changing
        ' Visible swaps which range input appears in the same place.
        pnlAge.Location = pnlSEtxt.Location
        pnlChYmd.Location = pnlSEtxt.Location
        pnlSEcmb.Location = pnlSEtxt.Location


        ' If authorization fails, the form is disposed and nothing else in Load runs.
        If Not AuthChk(cUsrR, "한방약수가출력", "s", True) Then
            Me.Dispose()
            Return
        End If

        Me.Text = SetFormText("한방약수가출력", cUsrR.ID)
        SpreadSetCursor(Me)
        FocusHighLight(Me)
        YsPrtMain()
        Dim ymd As String = Format(Date.Now, "yyyyMMdd")

        ' Val turns the eight-digit yyyyMMdd string into a number, and the "0000-00-00" mask puts
        ' in dashes, so yyyy-MM-dd text is assigned to DateTime.
        dtiYmd.DateTime = Format(Val(ymd), "0000-00-00")
        optPart.Checked = True

        SetcmbYakAddItem()
        SetcmbSageAddItem()

        SetcmbJungjiAddItem()

        SetcmbWonAddItem()

        Dim Sql = ""
        Sql = " SELECT DISTINCT doctor_code ,  doctor_myung "
        Sql = Sql & " FROM doctor "
        ' AND binds tighter than OR, so doctor_kwamok >= '80' applies only to doctors with an
        ' empty doctor_jungji. A doctor with a doctor_jungji on or after today is listed whatever
        ' its doctor_kwamok. Every comparison is a string comparison on yyyyMMdd text.
        Sql = Sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & ymd & "' ) "
        Sql = Sql & " AND doctor_kwamok >= '80' "
        Sql = Sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ymd & "' AND doctor_jungji >= '" & ymd & "' )) "
        Sql = Sql & " ORDER BY doctor_code ASC "

        Dim myDt = My_SELECT(myCon, Sql, WSREC.DBDir)
        cmbGubun.Enabled = True


        ' The combo is cleared and refilled only when rows come back; with no rows it keeps its
        ' earlier items. Each entry's value is doctor_code, its text is code, two spaces, then
        ' name, and "00" is placed first and selected.
        If myDt.Rows.Count > 0 Then
            cmbGubun.Properties.Items.Clear()
            cmbGubun.AddItem("00", "00  전체")
            For Each myDr As DataRow In myDt.Rows
                cmbGubun.AddItem(myDr(0), myDr(0) & "  " & myDr(1))
            Next
            cmbGubun.SetValue("00")
        End If


        myDt = Nothing
        Me.FormLoadCheck = True
    End Sub
    Private Sub SetcmbWonAddItem()
        ' Value and display text are the same padded string, so GetValue returns the text with its
        ' inner spaces.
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

    Private Sub SetcmbSageAddItem()
        cmbSage.AddItem("", "")
        cmbSage.AddItem("주", "주")
        cmbSage.AddItem("개월", "개월")
        cmbSage.AddItem("년", "년")
        cmbSage.SetValue("")


        ' cmbEage receives the same four units as cmbSage, also with the empty unit as default.
        cmbEage.AddItem("", "")
        cmbEage.AddItem("주", "주")
        cmbEage.AddItem("개월", "개월")
        cmbEage.AddItem("년", "년")
        cmbEage.SetValue("")

    End Sub
    Private Sub SetcmbYakAddItem()
        ' Values are two-digit codes. SetYakkaAdditem uses one-digit codes for the same labels.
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

    Private Sub YsPrtMain()
        TableCreate(myCon, "", WSREC.DBDir, "gm")  '한방약가백업파일
        TableCreate(myCon, "", WSREC.DBDir, "ys")  '일반약가백업파일

        TableCreate(myCon, "", WSREC.DBDir, "jk") '한방코드파일
        TableCreate(myCon, "", WSREC.DBDir, "yj") '일반코드파일

        TableCreate(myCon, "", WSREC.DBDir, "yakga") '재료대약가파일
        TableCreate(myCon, "", WSREC.DBDir, "jaeryo") '재료대파일
    End Sub
    Private Sub GubunQuery(ByRef Gubun As String)
        ' The buttons are tested in this order and the first checked one wins. If none is checked,
        ' Gubun keeps the value the caller passed, which is "" at both call sites.
        If optCode.Checked Then
            Gubun = "코드기준"

        ElseIf optMyung.Checked Then
            Gubun = "명칭기준"

        ElseIf optHcode.Checked Then
            Gubun = "항코드기준"

        ElseIf optYcode.Checked Then
            Gubun = "전산코드기준"

        ElseIf optYakga.Checked Then
            Gubun = "약가구분기준"

        ElseIf optChYmd.Checked Then
            Gubun = "적용일자기준"

        ElseIf optBigub.Checked Then
            Gubun = "비급여의약품"

        ElseIf optKibon.Checked Then
            Gubun = "병원기본데이터"

        ElseIf optKibon1.Checked Then
            Gubun = "의원기본데이터"

        End If
    End Sub

    Private Sub CmbSetting()
        Dim Gubun As String = ""
        Dim Start As String
        Dim Last As String
        Dim Sql As String
        Dim myDt As DataTable

        Call Me.GubunQuery(Gubun)

        ' Text bases only show the text boxes. Combo bases clear both combos first, so switching
        ' back and forth does not duplicate items. Any other basis returns here.
        If Gubun = "코드기준" Or Gubun = "명칭기준" Or Gubun = "전산코드기준" Then
            txtStart.Visible = True
            txtEnd.Visible = True
        ElseIf Gubun = "항코드기준" Or Gubun = "약가구분기준" Then
            cmbStart.Visible = True
            cmbEnd.Visible = True
            cmbStart.Properties.Items.Clear()
            cmbEnd.Properties.Items.Clear()
        Else
            Return
        End If
        If Gubun = "항코드기준" Then
            ' Only hkt rows whose code ends in "00" and whose first two characters sort below '16'
            ' are loaded. Each combo item's value is those two characters. For example, kt_code
            ' "0300" gives value "03" and text "03  " plus the trimmed name.
            Sql = " SELECT kt_code,  kt_myung FROM hkt "
            Sql = Sql & " WHERE RIGHT(kt_code, 2) = '00' "
            Sql = Sql & " AND LEFT(kt_code,  2) <  '16'  "
            Sql = Sql & " ORDER BY kt_code ASC"

            myDt = My_SELECT(myCon, Sql, WSREC.DBDir)
            ' With no rows, both combos stay empty and nothing is selected.
            If myDt.Rows.Count = 0 Then
                myDt = Nothing
                Return
            End If

            Start = ""
            For Each myDr As DataRow In myDt.Rows

                ' Start keeps the prefix of the first row in kt_code order, so both combos default
                ' to the lowest code.
                If Start = "" Then
                    Start = Strings.Left(myDr("kt_code"), 2)
                End If
                Last = Strings.Left(myDr("kt_code"), 2) + "  " + Trim(myDr("kt_myung"))
                cmbStart.AddItem(Strings.Left(myDr("kt_code"), 2), Last)
                cmbEnd.AddItem(Strings.Left(myDr("kt_code"), 2), Last)
            Next
            myDt = Nothing

            cmbStart.SetValue(Start)
            cmbEnd.SetValue(Start)

            Return
        End If
        If Gubun = "약가구분기준" Then
            SetYakkaAdditem()
        End If
    End Sub
    ''' <summary>
    ''' Fills both range combos with one-digit codes 1 to 8 and selects "1" in each; GubunCodeQuery
    ''' later takes the first character of each value.
    ''' </summary>
    Private Sub SetYakkaAdditem()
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
    Private Sub GubunCodeQuery(ByVal Gubun As String, ByRef StartCode As String, ByRef EndCode As String)
        If Gubun = "코드기준" Or Gubun = "명칭기준" Or Gubun = "전산코드기준" Or Gubun = "비급여의약품" Then
            StartCode = Trim(txtStart.Text)
            EndCode = Trim(txtEnd.Text)
            If Trim(StartCode) = "" Then StartCode = ""
            ' An empty end becomes "ZZZZZZZZ", which sorts above ordinary codes, so a blank end
            ' acts as an open upper bound. The text bases and 비급여의약품 all share this rule.
            If Trim(EndCode) = "" Then EndCode = "ZZZZZZZZ"

        ElseIf Gubun = "적용일자기준" Then
            ' ToShortDateString follows the current culture. Only when that pattern is yyyy-MM-dd
            ' does removing dashes give an eight-digit yyyyMMdd code.
            StartCode = Replace(dtiSymd.DateTime.ToShortDateString, "-", "")
            EndCode = Replace(dtiEymd.DateTime.ToShortDateString, "-", "")

        ElseIf Gubun = "항코드기준" Then
            ' Takes the two-character prefix stored as the combo value by CmbSetting.
            StartCode = Strings.Left(cmbStart.GetValue(), 2)
            EndCode = Strings.Left(cmbEnd.GetValue(), 2)

        ElseIf Gubun = "약가구분기준" Then
            StartCode = Strings.Left(cmbStart.GetValue(), 1)
            EndCode = Strings.Left(cmbEnd.GetValue(), 1)

        ElseIf Gubun = "병원기본데이터" Then
            ' The hospital block depends on WSREC.HanLocalYn: the ZZZ92 range when True, otherwise
            ' ZZZ93. The clinic block below is always ZZZ91. For a Gubun that matches no branch,
            ' both ByRef arguments are left as passed.
            If WSREC.HanLocalYn Then
                StartCode = "ZZZ92000"
                EndCode = "ZZZ92999"
            Else
                StartCode = "ZZZ93000"
                EndCode = "ZZZ93999"
            End If

        ElseIf Gubun = "의원기본데이터" Then
            StartCode = "ZZZ91000"
            EndCode = "ZZZ91999"
        End If
    End Sub

    Private Sub optCode_CheckedChanged(sender As Object, e As EventArgs) Handles optCode.CheckedChanged, optMyung.CheckedChanged, optHcode.CheckedChanged, optYcode.CheckedChanged, optYakga.CheckedChanged, optChYmd.CheckedChanged, optBigub.CheckedChanged, optKibon.CheckedChanged, optKibon1.CheckedChanged
        Dim Gubun As String = ""
        ' CheckedChanged also fires on the button being unchecked. This return skips that call, so
        ' each switch is handled once.
        If sender.Checked = False Then Return

        Me.SearchCancel = True

        ' TxtSetting must run first because it shows pnlSEtxt and hides the other panels. The
        ' cases below then hide it again for the combo and date bases, and set Hangul input after
        ' TxtSetting has put back Alpha.
        Call Me.TxtSetting()
        Call Me.GubunQuery(Gubun)

        Select Case Gubun
            Case "코드기준", "비급여의약품", "병원기본데이터", "의원기본데이터"
                txtStart.Properties.MaxLength = 8
                txtEnd.Properties.MaxLength = 8

            Case "명칭기준"
                txtStart.ImeMode = Windows.Forms.ImeMode.Hangul
                txtEnd.ImeMode = Windows.Forms.ImeMode.Hangul
                txtStart.Properties.MaxLength = 20
                txtEnd.Properties.MaxLength = 20

            Case "항코드기준", "약가구분기준"
                pnlSEtxt.Visible = False
                pnlSEcmb.Visible = True
                Call CmbSetting()

            Case "전산코드기준"
                txtStart.Properties.MaxLength = 9
                txtEnd.Properties.MaxLength = 9

            Case "적용일자기준"
                pnlSEtxt.Visible = False
                pnlChYmd.Visible = True
                dtiSymd.EditValue = Nothing
                dtiEymd.EditValue = Nothing
        End Select
    End Sub

    Private Sub TxtSetting()
        ' Returns before Load has finished, yet the caller's Select Case still runs and sets
        ' lengths and panels.
        If Me.FormLoadCheck = False Then Return

        txtStart.ImeMode = Windows.Forms.ImeMode.Alpha
        txtEnd.ImeMode = Windows.Forms.ImeMode.Alpha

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


        ' Setting RowCount to 0 drops every row before 999999 empty rows are restored, so no data
        ' from an earlier search remains.
        With sprYs.ActiveSheet
            .RowCount = 0
            .RowCount = 999999
        End With
    End Sub
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Besides raising the cancel flag, this hides and zeroes the progress bar and clears every
        ' range input. The selected search basis is left unchanged.
        Me.SearchCancel = True
        bar.EditValue = 0
        bar.Visible = False

        txtStart.Text = ""
        txtEnd.Text = ""

        dtiSymd.EditValue = Nothing
        dtiEymd.EditValue = Nothing

        cmbStart.SelectedIndex = -1
        cmbStart.Text = ""
        cmbEnd.SelectedIndex = -1
        cmbEnd.Text = ""
        If cmbYak.Properties.Items.Count >= 0 Then
            cmbYak.SelectedIndex = 0 ' Item = "00  전체"
        End If

        ' Same clear-and-restore of the sheet rows as in TxtSetting.
        With sprYs.ActiveSheet
            .RowCount = 0
            .RowCount = 999999
        End With
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ' Sets lblSize's text before the search runs.
        lblSize.Text = "시작"
        SearchJogun()
    End Sub

End Class
