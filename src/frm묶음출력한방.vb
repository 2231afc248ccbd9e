' Gates the form on the user's right to this screen and fills its filter combo boxes. Some lists
' are fixed, the doctor list comes from the doctor table for the chosen date, and the department
' list comes from hkt. The large, middle and small group combos are refilled through
' SetGroupComboBox each time one gets focus, using the chosen department and the higher groups.
' Option handlers set SearchCancel, and helpers look up an hy name and turn the name/code radio
' choice into a search field and range.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient

Partial Public Class frm묶음출력한방
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stays False until Load has filled every combo, so optAll_CheckedChanged ignores changes
    ''' raised during setup.
    ''' </summary>
    Dim FormLoadchk As Boolean
    Dim SearchCancel As Boolean
    Friend _currentUser As pelnodexVarSetup.clsVarSetup.userRecord
    Friend LogAuto As Integer

    Friend WithEvents _sprMc1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents _sprMc As FarPoint.Win.Spread.FpSpread
    Friend WithEvents _dtiYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbHcode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optMyung As System.Windows.Forms.RadioButton
    Friend WithEvents _cmbMc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPrint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGrpcheck As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _cmbJungji As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtStart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSgroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbMgroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLgroup As DevExpress.XtraEditors.ComboBoxEdit

    Private Sub frm묶음출력_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without the "s" right for this screen the form is disposed and Load returns before any
        ' control is set up.
        If AuthChk(_currentUser, "한방묶음출력", "s", True) = False Then
            Me.Dispose()
            Return
        End If

        Text = SetFormText("한방묶음출력", _currentUser.ID)

        SpreadSetCursor(Me)
        SetTextBoxesInFormToSelectAll(Me)

        ' Must be set before ComboSet(cmbJinchal), because the doctor query reads this date as the
        ' day the doctors must be active.
        _dtiYmd.DateTime = DateTime.Now
        _sprMc1.Dock = DockStyle.Fill

        ComboSet(cmbJinchal)
        ComboSet(cmbHcode)
        ComboSet(_cmbJungji) '수진상태

        ComboSet(cmbGrpcheck)
        ComboSet(cmbPrint) '출력유무
        ComboSet(_cmbMc) 'MC상태

        FormLoadchk = True
    End Sub

    ''' <summary>
    ''' Chooses a branch by the control's Name. Items are added as value then display text, and each
    ''' list starts on its "all" entry, which is "" for the fixed lists and "00" for the database
    ''' lists.
    ''' </summary>
    Private Sub ComboSet(CmbOb As Object)
        Dim SQL As String
        Dim DT As DataTable
        Dim cmbName As Object

        cmbName = CmbOb.Name
        '콤보박스에 자료 보여주기
        If cmbName = _cmbJungji.Name Then
            Dim COMBO As String() = {"전        체", "사용가능코드", "사용중지코드"}
            _cmbJungji.AddItem("", "전        체")
            _cmbJungji.AddItem("사용가능코드", "사용가능코드")
            _cmbJungji.AddItem("사용중지코드", "사용중지코드")
            _cmbJungji.SetValue("")
        ElseIf cmbName = cmbGrpcheck.Name Then
            Dim COMBO As String() = {"전        체", "일반묶음", "그룹묶음"}
            cmbGrpcheck.AddItem("", "전        체")
            cmbGrpcheck.AddItem("일반묶음", "일반묶음")
            cmbGrpcheck.AddItem("그룹묶음", "그룹묶음")
            cmbGrpcheck.SetValue("")
        ElseIf cmbName = cmbPrint.Name Then
            Dim COMBO As String() = {"전        체", "출력사용", "출력안함"}
            cmbPrint.AddItem("", "전        체")
            cmbPrint.AddItem("출력사용", "출력사용")
            cmbPrint.AddItem("출력안함", "출력안함")
            cmbPrint.SetValue("")
        ElseIf cmbName = _cmbMc.Name Then
            Dim COMBO As String() = {"전        체", "풀림", "안풀림"}
            _cmbMc.AddItem("", "전        체")
            _cmbMc.AddItem("풀림", "풀림")
            _cmbMc.AddItem("안풀림", "안풀림")
            _cmbMc.SetValue("")
        ElseIf cmbName = cmbJinchal.Name Then
            Dim myYMD As String
            Dim MyRow As DataRow

            ' Clearing first lets the doctor list be rebuilt without piling up duplicate entries.
            cmbJinchal.Properties.Items.Clear()

            cmbJinchal.AddItem("00", "00    전    체")
            cmbJinchal.SetValue("00")

            ' Eight-digit yyyyMMdd strings compare character by character in date order, so the
            ' text comparisons on doctor_ymd and doctor_jungji below act as date comparisons.
            myYMD = Format(CType(_dtiYmd.DateTime, System.DateTime), "yyyyMMdd")

            SQL = " SELECT doctor_code, doctor_myung  FROM doctor "
            ' A doctor counts if it started on or before the date and either has no stop value or
            ' stops on or after the date.
            SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & myYMD & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & myYMD & "' AND doctor_jungji >= '" & myYMD & "' )) "
            SQL = SQL & " AND doctor_kwamok >= '80'"
            ' A doctor code with several rows adds one item, from its newest doctor_ymd.
            SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)

            If DT.Rows.Count > 0 Then
                Dim Jinchal As String = ""
                With cmbJinchal
                    For Each MyRow In DT.Rows
                        ' Jinchal holds the previous row's code, trimmed like the current one so
                        ' padding cannot split a code. Because rows arrive sorted by code, later
                        ' rows of a code already added are skipped.
                        If Trim(Jinchal) <> Trim(MyRow.Item(0)) Then .AddItem(MyRow.Item(0), MyRow.Item(0) & "   " & MyRow.Item(1))
                        Jinchal = Trim(MyRow.Item(0))
                    Next


                    ' The outside-room entry "**" is added after the doctors and only when the
                    ' query returned at least one row.
                    .AddItem("**", "**    진료실외")

                End With
            End If
            DT = Nothing
        ElseIf cmbName = cmbHcode.Name Then

            '부서명 콤보
            cmbHcode.Properties.Items.Clear()

            cmbHcode.AddItem("00", "00    전   체")
            cmbHcode.SetValue("00")

            SQL = " SELECT * FROM hkt "
            ' Departments are kt_code values starting with "19" whose third and fourth characters
            ' are not "00". Those two characters become the item value, so a code beginning "1903"
            ' is stored as "03".
            SQL = SQL & " WHERE LEFT(kt_code,2) ='19' "
            SQL = SQL & " AND MID(kt_code, 3, 2) <>'00' "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)

            If DT.Rows.Count > 0 Then

                For Each MyRow As DataRow In DT.Rows
                    cmbHcode.AddItem(Mid(MyRow("kt_code"), 3, 2), Mid(MyRow("kt_code"), 3, 2) & "    " & Trim(MyRow("kt_myung")))
                Next

            Else
                ' With no department rows the message is shown and the combo is left with only its
                ' "00" entry.
                Msg("기타코드등록에서 항코드를 등록해주세요.!!!", MessageBoxButtons.OK, 1, "")
                Return
            End If
            DT = Nothing

        End If
    End Sub

    Private Sub optCode_CheckedChanged(sender As Object, e As EventArgs) Handles optCode.CheckedChanged
        SearchCancel = True
    End Sub

    ''' <summary>
    ''' The search level is 0 for the large group, 1 for the middle group, which needs a large
    ''' group, and 2 for the small group, which needs both higher groups. If a required higher group
    ''' is blank, the entered combo is emptied instead of filled.
    ''' </summary>
    Private Sub cmbGroup_Enter(sender As Object, e As EventArgs) Handles cmbLgroup.Enter, cmbMgroup.Enter, cmbSgroup.Enter
        Dim myBuCode As String
        Dim myLGubun As String = ""
        Dim mMGubun As String = ""
        Dim myCurSearch As Integer = 0

        Dim cmb As DevExpress.XtraEditors.ComboBoxEdit
        cmb = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)

        ' The initial "00" value passes this blank check, so the message only appears when no
        ' department value is set at all.
        myBuCode = Strings.Left(cmbHcode.GetValue, 2)

        If Trim(myBuCode) = "" Then
            Msg("부서를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        If (cmb.Name = cmbMgroup.Name) OrElse
           (cmb.Name = cmbSgroup.Name) Then
            myLGubun = Trim(Strings.Left(cmbLgroup.GetValue, 10))
            If Trim(myLGubun) = "" Then
                cmb.Properties.Items.Clear()
                Return
            End If
            myCurSearch = 1
        End If

        If cmb.Name = cmbSgroup.Name Then
            mMGubun = Trim(Strings.Left(cmbMgroup.GetValue, 10))
            If Trim(mMGubun) = "" Then
                cmb.Properties.Items.Clear()
                Return
            End If
            myCurSearch = 2
        End If

        SetGroupComboBox(cmb, "80", myBuCode, myCurSearch, myLGubun, mMGubun, False)

    End Sub


    Private Sub optAll_CheckedChanged(sender As Object, e As EventArgs)
        If FormLoadchk = False Then Return

        ' Checked is read late-bound from sender. Only the option becoming checked acts, not the
        ' one being unchecked.
        If sender.Checked = False Then Return

        SearchCancel = True

        ' Dropping to zero rows first removes every existing row, then the sheet is reopened as
        ' 999999 empty rows.
        _sprMc.ActiveSheet.RowCount = 0
        _sprMc.ActiveSheet.RowCount = 999999
    End Sub

    ''' <summary>
    ''' The name is returned through HyulHan, which is reset to "" first so a blank code or an
    ''' unmatched code both leave it empty. The code is escaped before being placed in the SQL text.
    ''' </summary>
    Private Sub LoadHyulName(Hyul As String, ByRef HyulHan As String)
        Dim SQL As String
        Dim DT As DataTable

        HyulHan = ""
        If Trim(Hyul) = "" Then Return

        SQL = " SELECT * FROM  hhy "
        SQL = SQL & " WHERE hy_code = '" & MySqlHelper.EscapeString(Hyul) & "' "

        DT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            ' Appending "" turns a DBNull hy_myung into an empty string instead of failing.
            HyulHan = DT.Rows(0)("hy_myung") & ""
        End If

        DT = Nothing

    End Sub

    ''' <summary>
    ''' MyungName is always True, so the name field is chosen exactly when optMyung is checked. Both
    ''' branches copy the same two text boxes, and the field name keeps surrounding spaces so it can
    ''' be spliced into SQL.
    ''' </summary>
    Private Sub OptKiJun(ByRef SearchField As String, ByRef StartCode As String, ByRef EndCode As String)
        Dim MyungName As Boolean
        '명칭
        MyungName = True

        '명칭
        If MyungName = optMyung.Checked Then
            SearchField = " mc_myung "
            StartCode = txtStart.Text
            EndCode = txtEnd.Text
        Else
            SearchField = " mc_code "
            StartCode = txtStart.Text
            EndCode = txtEnd.Text
        End If
    End Sub

End Class
