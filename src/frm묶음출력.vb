' A filter form that checks access on load, fills its filter combo boxes from fixed lists and
' database queries, and writes a logout entry when it closes. Load must set dtiYmd before ComboSet
' fills cmbJinchal, because that query filters by the chosen day. The start and end buttons get a
' code from a search component loaded by reflection and copy either its code or its name into the
' range text boxes. The group combo boxes are filled each time they get focus, and each level
' depends on the selection in the level above it.
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions
Partial Public Class frm묶음출력
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents sprMc1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents cmbSgroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbMgroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLgroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtStart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbMc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPrint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGrpcheck As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbJungji As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optMyung As RadioButton
    Friend WithEvents cmbHcode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtiYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbPacs As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbOrder As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents sprMc As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprMc_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents bar As DevExpress.XtraEditors.ProgressBarControl

    ''' <summary>
    ''' Set to True only as the last step of Load, so it stays False when the access check disposes
    ''' the form.
    ''' </summary>
    Private FormLoadchk As Boolean
    ''' <summary>
    ''' Set to True when the form is closing and when optCode changes; nothing shown here clears it.
    ''' </summary>
    Private SearchCancel As Boolean
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Passed back to LoginLogInsert_Out when the form closes, so it must already be set when the
    ''' form is shown.
    ''' </summary>
    Friend LogAuto As Integer

    Private Sub frm묶음출력_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call LoginLogInsert_Out(LogAuto, cUsrR, "묶음출력")

    End Sub

    Private Sub frm묶음출력_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SearchCancel = True
    End Sub

    ''' <summary>
    ''' If the access check fails, the form is disposed and Load exits at once, so none of the combo
    ''' boxes are filled.
    ''' </summary>
    Private Sub frm묶음출력_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If AuthChk(cUsrR, "묶음출력", "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If

        Me.Text = SetFormText("묶음출력", cUsrR.ID)

        Call SpreadSetCursor(Me)

        Call SetTextBoxesInFormToSelectAll(Me)
        ''                  기본설정
        ''------------------------------------------------------

        dtiYmd.DateTime = Now
        Me.sprMc1.Dock = DockStyle.Fill

        ' This must stay after the dtiYmd assignment, because the doctor query in ComboSet reads
        ' that date.
        Call ComboSet(cmbJinchal)
        Call ComboSet(cmbHcode)
        Call ComboSet(cmbJungji)
        Call ComboSet(cmbGrpcheck)
        Call ComboSet(cmbPrint)
        Call ComboSet(cmbMc)
        Call ComboSet(cmbOrder)
        Call ComboSet(cmbPacs)

        FormLoadchk = True

    End Sub

    ''' <summary>
    ''' Picks the list to build by the control's Name. Each case first adds a catch-all entry ("" or
    ''' "00" or "해당없음") and selects it as the default.
    ''' </summary>
    Private Sub ComboSet(ByVal CmbOb As Object)
        Dim SQl As String
        Dim RecordSet As DataTable = Nothing
        Dim List As String()

        Select Case CmbOb.Name
            Case cmbJungji.Name
                List = New String() {"전        체", "사용가능코드", "사용중지코드"}
                Call cmbJungji.AddItem("", "전        체")
                Call cmbJungji.AddItem("사용가능코드", "사용가능코드")
                Call cmbJungji.AddItem("사용중지코드", "사용중지코드")
                Call cmbJungji.SetValue("")

            Case cmbGrpcheck.Name
                Call cmbGrpcheck.AddItem("", "전        체")
                Call cmbGrpcheck.AddItem("일반묶음", "일반묶음")
                Call cmbGrpcheck.AddItem("그룹묶음", "그룹묶음")
                Call cmbGrpcheck.SetValue("")

            Case cmbPrint.Name
                Call cmbPrint.AddItem("", "전        체")
                Call cmbPrint.AddItem("출력사용", "출력사용")
                Call cmbPrint.AddItem("출력안함", "출력안함")
                Call cmbPrint.SetValue("")

            Case cmbMc.Name
                List = New String() {"전        체", "풀림", "안풀림"}
                Call cmbMc.AddItem("", "전        체")
                Call cmbMc.AddItem("풀림", "풀림")
                Call cmbMc.AddItem("안풀림", "안풀림")
                Call cmbMc.SetValue("")

            Case cmbJinchal.Name
                ' Clearing first keeps a second call from adding the same doctors twice.
                cmbJinchal.Properties.Items.Clear()
                Call cmbJinchal.AddItem("00", "00    전    체")
                cmbJinchal.SelectedIndex = 0

                Dim mYmd As String = Format(dtiYmd.DateTime, "yyyyMMdd")

                SQl = " SELECT doctor_code, doctor_myung " &
                      " FROM doctor "
                ' A doctor row matches if it has no stop date and started on or before the chosen
                ' day, or if it has a stop date on or after that day and started on or before it.
                ' The comparison is on yyyyMMdd strings, so string order is date order.
                SQl = SQl &
                      " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & mYmd & "' ) "
                SQl = SQl &
                      " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & mYmd & "' AND doctor_jungji >= '" & mYmd & "' )) "
                ' A code with several matching rows is added once, from its newest start date.
                SQl = SQl + " ORDER BY doctor_code ASC, doctor_ymd DESC "

                RecordSet = My_SELECT(myCon, SQl, WSREC.DBDir)
                ' When no rows match, the "**" entry is not added either, and only "00" is left.
                If RecordSet.Rows.Count > 0 Then
                    Dim Jinchal As String = ""
                    With cmbJinchal
                        For Each dr As DataRow In RecordSet.Rows
                            ' Jinchal holds the previous row's code, and rows come sorted by code
                            ' and then by newest date. So for rows A (newer), A (older), B, only
                            ' the newer A and then B are added.
                            If Trim(Jinchal) <> Trim(dr(0)) Then Call .AddItem(dr(0), dr(0) & "   " & dr(1))
                            Jinchal = Trim(dr(0))
                        Next dr
                        Call .AddItem("**", "**    진료실외")
                    End With
                End If
                RecordSet = Nothing
            Case cmbHcode.Name
                cmbHcode.Properties.Items.Clear()
                Call cmbHcode.AddItem("00", "00    전   체")
                Call cmbHcode.SetValue("00")
                SQl = " SELECT * FROM kt "
                ' Only codes whose first two characters are '19' and whose third and fourth are
                ' not '00' are kept. The item value is those two middle characters, so "1903"
                ' gives the value "03".
                SQl = SQl & " WHERE LEFT(kt_code,2) ='19' "
                SQl = SQl & " AND MID(kt_code, 3, 2) <>'00' "
                RecordSet = My_SELECT(myCon, SQl, WSREC.DBDir)
                If RecordSet.Rows.Count > 0 Then
                    For Each dr As DataRow In RecordSet.Rows
                        Call cmbHcode.AddItem(Mid(CStr(dr("kt_code")), 3, 2), Mid(CStr(dr("kt_code")), 3, 2) + "    " + Trim(CStr(dr("kt_myung"))))
                    Next dr
                Else
                    ' With no matching rows, the message is shown and the method returns, leaving
                    ' only the "00" entry.
                    Call Msg("기타코드등록에서 항코드를 등록해주세요.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                RecordSet = Nothing
            Case cmbOrder.Name
                cmbOrder.Properties.Items.Clear()
                Call cmbOrder.AddItem("해당없음", "해당없음")
                Call cmbOrder.AddItem("1", "1 검진")
                Call cmbOrder.AddItem("2", "2 만성질환")
                Call cmbOrder.AddItem("3", "3 무료진찰")
                Call cmbOrder.AddItem("4", "4 기타")
                Call cmbOrder.SetValue("해당없음")
            Case cmbPacs.Name
                Call cmbPacs.AddItem("해당없음", "해당없음")
                Call cmbPacs.SetValue("해당없음")
                ' kt_code is compared as a string, so only codes strictly between '4700' and
                ' '4800' are listed. Each item's value is the first two characters of kt_kita.
                SQl = " Select Left(kt_kita, 2) As modality, kt_myung FROM kt 
                 WHERE kt_code > '4700' 
                 And kt_code < '4800' 
                 ORDER by kt_code ASC "

                RecordSet = My_SELECT(myCon, SQl, WSREC.DBDir)
                If RecordSet.Rows.Count > 0 Then
                    For Each dr As DataRow In RecordSet.Rows
                        Call cmbPacs.AddItem(Trim(CStr(dr(0))), Trim(CStr(dr(0))) + " " + Trim(CStr(dr(1))))
                    Next dr
                End If
        End Select
    End Sub

    Private Sub frm묶음출력_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Turns Enter into Tab so the user can move through the fields with the Enter key.
            SendKeys.Send("{tab}")
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and sender.Name decides which text box receives the result.
    ''' </summary>
    Private Sub cmdStartEnd_Click(sender As Object, e As EventArgs) Handles cmdStart.Click, cmdEnd.Click

        Dim objTest As Object, StartCode As String = "", JinChal As String
        Dim Buttonlook As Integer

        objTest = DllReflection("pelnodexSeek.dll", "clsSeek")

        JinChal = cmbJinchal.GetValue

        ' Late-bound call on the reflected object. StartCode comes back filled as a "^"-separated
        ' string, or empty if nothing was chosen.
        Call objTest.McSearch(WSREC, myCon, "Y", "", StartCode)

        If optMyung.Checked = True Then
            Buttonlook = 1
        Else
            Buttonlook = 0
        End If

        If StartCode <> "" Then
            If sender.Name = cmdStart.Name Then
                ' Buttonlook picks the part of the result. For "C01^Name", code mode takes "C01"
                ' (index 0) and name mode takes "Name" (index 1).
                txtStart.Text = Split(StartCode, "^")(Buttonlook)
            Else
                txtEnd.Text = Split(StartCode, "^")(Buttonlook)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the column to search with spaces on both sides, ready to join into SQL. Both modes
    ''' take the range from txtStart and txtEnd.
    ''' </summary>
    Private Sub OptKiJun(ByRef SearchField As String, ByRef StartCode As String, ByRef EndCode As String)

        Select Case optMyung.Checked
            Case True
                SearchField = " mc_myung "
                StartCode = txtStart.Text
                EndCode = txtEnd.Text
            Case False
                SearchField = " mc_code "
                StartCode = txtStart.Text
                EndCode = txtEnd.Text
        End Select
    End Sub

    Private Sub optCode_CheckedChanged(sender As Object, e As EventArgs) Handles optCode.CheckedChanged
        SearchCancel = True
    End Sub

    ''' <summary>
    ''' Fills the group combo that just got focus. The large group needs only a department. The
    ''' middle group needs a large group, and the small group needs a middle group.
    ''' </summary>
    Private Sub cmbGroup_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLgroup.Enter, cmbMgroup.Enter, cmbSgroup.Enter
        Dim Hcode As String, LCode As String = "", MCode As String = "", Jungji As Integer = 0
        Dim cmbTarget As DevExpress.XtraEditors.ComboBoxEdit = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)

        Hcode = cmbHcode.GetValue
        If Trim(Hcode) = "" Then
            Call Msg("부서를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case cmbTarget.Name
            Case cmbMgroup.Name, cmbSgroup.Name
                ' Only the first 10 characters of the parent's value are used as its code.
                LCode = Trim(Microsoft.VisualBasic.Left(cmbLgroup.GetValue, 10))
                If Trim(LCode) = "" Then
                    ' With no parent selected, the child list is emptied so it cannot show entries
                    ' left over from an earlier parent.
                    cmbTarget.Properties.Items.Clear()
                    Exit Sub
                End If
                ' Jungji is 0 for the large group, 1 for the middle group and 2 for the small
                ' group, and it is passed on as the level to load.
                Jungji = 1
        End Select
        If cmbTarget.Name = cmbSgroup.Name Then

            MCode = Trim(Microsoft.VisualBasic.Left(cmbMgroup.GetValue, 10))
            If Trim(MCode) = "" Then
                cmbTarget.Properties.Items.Clear()
                Exit Sub
            End If
            Jungji = 2
        End If

        SetGroupComboBox(cmbTarget, "00", Hcode, Jungji, LCode, MCode, False)

    End Sub

End Class
