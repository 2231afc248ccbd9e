' Registers ward rooms as dated periods in the bs table, keyed by ward, room and start date. Load
' checks view permission, makes sure the bs and bsbase tables exist, sets default dates and fills
' the code combos. Save validates the form and normalizes its codes, then shortens the end date so
' it stops before any later period of the same room. It then checks insert/update permission,
' writes one REPLACE row and reloads the list. Delete removes the row with the same three keys.
' cUsrR is read by Load, save and close, so it must be set before the form is shown.
Imports pelnodexCalculateStructure
Imports pelnodexControls
Imports pelnodexModels.Extensions
Imports pelnodexModels.Models
Imports pelnodexModels.Repositories
Imports pelnodexModels.Services
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm병실등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' txtYsCode2 is saved as bs_etc1 and txtYsCode as bs_yscode. cmbType only matters when the
    ''' room kind (cmbYewe) is 2.
    ''' </summary>
    Friend WithEvents txtYsCode2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtYsCode As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    Private Sub frm병실등록_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writes the logout record with the LogAuto value and user that the caller set on the
        ' form.
        Call LoginLogInsert_Out(LogAuto, cUsrR, "병실등록")
    End Sub

    Private Sub frm병실등록_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        '	엔터처리
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Enter is turned into Tab so the form moves focus to the next field instead of acting
            ' on Enter.
            SendKeys.Send("{tab}")
            Return
        End If
    End Sub

    '------------------------------------------------------------------------------------
    '사용되는 변수 선언
    Friend cUsrR As userRecord
    ''' <summary>
    ''' Used only when the form closes, where it is passed to LoginLogInsert_Out.
    ''' </summary>
    Friend LogAuto As Integer
    '------------------------------------------------------------------------------------
    Private Sub frm병실등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim X As Integer

        ' Needs the "s" permission. Without it the form is disposed and nothing below runs.
        If AuthChk(cUsrR, "병실등록", "s", True) = False Then
            Me.Dispose()   '종료
            Exit Sub
        End If

        Me.Text = SetFormText("병실등록", cUsrR.ID)

        '테이블 생성
        TableCreate(myCon, "", WSREC.DBDir, "bs")
        ' Both tables are ensured here because the list load reads bs and the ward check in save
        ' reads bsbase.
        TableCreate(myCon, "", WSREC.DBDir, "bsbase")

        '마우스 커서 변경
        SpreadSetCursor(Me)
        Call SetTextBoxesInFormToSelectAll(Me)

        ' Formatting and converting back drops the time of day, so both pickers hold today at
        ' midnight. The end date defaults to 9999-12-31.
        YmdDate.DateTime = CDate(Format(Now, "yyyy-MM-dd"))
        dtiSymd.DateTime = CDate(Format(Now, "yyyy-MM-dd"))
        EndDate.DateTime = CDate("9999-12-31")

        bsListLoad()
        DongComboSet()

        SetcmbSexAddItem()
        SetcmbYeweAddItem()
        SetcmbGubunAddItem()
    End Sub

    ''' <summary>
    ''' Only "1" and "2" get negative-pressure labels; every other code, "0" included, shows the
    ''' general isolation label.
    ''' </summary>
    Private Function GetTypeString(type As String) As String
        Select Case type
            Case "1"
                Return "격리(음압)-고정형"
            Case "2"
                Return "격리(음압)-이동형"
            Case Else
                Return "격리(일반)"
        End Select
    End Function

    ''' <summary>
    ''' Rebuilds the bed-type list. The current type is read before Clear so it can be reselected,
    ''' and items are added only when the room kind is "2"; for any other kind the list stays empty.
    ''' </summary>
    Private Sub AddComboBoxBedType()
        Dim type As String = cmbType.GetValue()
        Dim yewe As String = cmbYewe.GetValue()

        cmbType.Properties.Items.Clear()

        If yewe = "2" Then
            '1:격리(음압)-고정형, 2:격리(음압)-이동형, 3:격리(일반)
            For Each t As String In {"0", "1", "2"}
                cmbType.AddItem(t, $"{t} {GetTypeString(t)}")
            Next
        End If

        ' Reselects only when a type had been chosen before the list was cleared.
        If type IsNot Nothing Then
            cmbType.SetValue(type)
        End If
    End Sub

    ''' <summary>
    ''' Room-size codes 0 to 14 plus S and E. bsSave keeps at most the first two characters of the
    ''' value and stores anything unknown as "0".
    ''' </summary>
    Private Sub SetcmbGubunAddItem()
        cmbGubun.AddItem("0", "0  일반병실")
        cmbGubun.AddItem("1", "1  1인실")
        cmbGubun.AddItem("2", "2  2인실")
        cmbGubun.AddItem("3", "3  3인실")
        cmbGubun.AddItem("4", "4  4인실")
        cmbGubun.AddItem("5", "5  5인실")
        cmbGubun.AddItem("6", "6  6인실")
        cmbGubun.AddItem("7", "7  7인실")
        cmbGubun.AddItem("8", "8  8인실")
        cmbGubun.AddItem("9", "9  9인실")
        cmbGubun.AddItem("10", "10 10인실")
        cmbGubun.AddItem("11", "11 11인실")
        cmbGubun.AddItem("12", "12 12인실")
        cmbGubun.AddItem("13", "13 13인실")
        cmbGubun.AddItem("14", "14 14인실이상")
        cmbGubun.AddItem("S", "S  특실")
        cmbGubun.AddItem("E", "E  응급실")
    End Sub

    ''' <summary>
    ''' The blank first item lets the sex stay unset; bsSave stores it, and any value outside 1 to
    ''' 2, as 0.
    ''' </summary>
    Private Sub SetcmbSexAddItem()
        SexCombo.AddItem("", "")
        SexCombo.AddItem("1", "1 남자병실")
        SexCombo.AddItem("2", "2 여자병실")
    End Sub

    ''' <summary>
    ''' Room-kind codes 0 to 6. Code 2 is the only one that enables the bed type and the
    ''' count-include flag in bsSave.
    ''' </summary>
    Private Sub SetcmbYeweAddItem()
        cmbYewe.AddItem("0", "0 일반병실")
        cmbYewe.AddItem("1", "1 ICU")
        cmbYewe.AddItem("2", "2 격리병실")
        cmbYewe.AddItem("3", "3 1인무균치료실")
        cmbYewe.AddItem("4", "4 다인무균치료실")
        cmbYewe.AddItem("5", "5 신생아실")
        cmbYewe.AddItem("6", "6 폐쇄병실(병동)")
    End Sub

    '*********************************************************************************************
    'Unit 함수    : bsNextExist
    'Date         : 2014.11.19
    '---------------------------------------------------------------------------------------------
    'Argument     : sDong ......... [I/ ,Str], 코드
    'Argument     : sSil ..........  [I/ ,Str], 코드
    'Argument     : sSymd .........  [I/ ,Str], 코드
    'Argument     : Eymd ......... [I/O,Str], 종료일자
    '*********************************************************************************************
    Private Sub bsNextExist(ByVal sDong As String,
                            ByVal sSil As String,
                            ByVal sSymd As String,
                            Optional ByRef Eymd As String = "")
        ' Finds the earliest period of the same ward and room that starts after sSymd. If its
        ' day-before is earlier than Eymd, Eymd is lowered to that day; because Eymd is ByRef, the
        ' caller's end date changes. When no later period exists, Eymd is left alone.
        Dim sSql As String
        Dim dt As DataTable
        Dim nSymd As String
        Dim nEymd As String

        sSql = " SELECT * FROM bs "
        sSql = sSql + " WHERE bs_dong = '" & sDong & "' "
        sSql = sSql + " AND bs_sil = '" & sSil & "' "
        ' Comparing dates as strings works because the yyyyMMdd form sorts in date order.
        sSql = sSql + " AND bs_symd > '" & sSymd & "' "
        sSql = sSql + " ORDER BY bs_symd ASC "

        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        nSymd = Trim(dt.Rows(0).Item("bs_symd") & "")
        ' Val turns the yyyyMMdd text into a number and the "0000-00-00" mask adds dashes so it
        ' parses as a date. One day is then subtracted. A next period starting on the 1st of a
        ' month therefore gives the last day of the month before.
        nEymd = Format(DateAdd("d", -1, Format(Val(nSymd), "0000-00-00")), "yyyyMMdd")

        ' Also a yyyyMMdd string comparison. It runs after the empty-result exit, so the row read
        ' above exists.
        If Trim(Eymd) > Trim(nEymd) Then
            Eymd = nEymd
        End If

        dt = Nothing
    End Sub

    '*********************************************************************************************
    'Unit 함수    : bsbDongExist
    'Date         : 2014.11.19
    '---------------------------------------------------------------------------------------------
    'Argument     : Dong ......... [I/ ,Str], 코드
    '*********************************************************************************************
    Private Function bsbDongExist(ByVal Dong As String) As Boolean
        Dim sSql As String
        Dim dt As DataTable

        ' True only when a bsbase row with index '0' lists this ward as its station. Otherwise the
        ' user is told to register the ward first and focus goes back to the ward combo.
        sSql = "SELECT 1 FROM bsbase "
        sSql = sSql + " WHERE bsb_index = '0' "
        sSql = sSql + " AND bsb_station = '" & Dong & "' "

        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If dt.Rows.Count() > 0 Then
            bsbDongExist = True
        Else
            Call Msg("해당 병동(" & Dong & ")은 등록되지 않은 병동입니다. " &
                     "병실기초에서 병동을 등록해주세요.",
                     MessageBoxButtons.OK, 1, "")
            cmbWard.Focus()
            bsbDongExist = False
        End If
    End Function

    Private Function SqlText(ByVal value As String) As String
        ' Escapes quotes and other special characters for MySQL. Nothing is treated as an empty
        ' string.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    '*********************************************************************************************
    'Unit 함수    : bsSave
    'Date         : 2014.11.19
    '*********************************************************************************************
    Private Sub bsSave()
        ' Any failed check returns before the database is touched. The end date is clamped after
        ' the dates are validated and before the permission check and the write.
        Dim BsR As bsRecord
        Dim sSql As String
        Dim sYewe As String

        sSql = ""
        sYewe = ""

        '------------------------------------------------------------------------------------
        '변수정리
        If (Strings.Left(cmbWard.GetValue(), 3) = "") Or
                (IsNumeric(Strings.Left(cmbWard.GetValue(), 3)) = False) Then
            ' Reached when the ward value's first three characters are empty or not numeric.
            Call Msg("병동을 등록하세요.!!",
                     MessageBoxButtons.OK, 1, "")
            cmbWard.Focus()
            Exit Sub
        End If

        If Trim(txtRoom.Text) = "" Then
            Call Msg("병실을 등록하세요.!!",
                     MessageBoxButtons.OK, 1, "")
            txtRoom.Focus()
            Exit Sub
        End If

        ' Val of blank or non-numeric text is 0, so those bed counts are rejected along with zero
        ' and negatives.
        If Val(txtBed.Text) < 1 Then
            Call Msg("병상수를 등록하세요.!!",
                     MessageBoxButtons.OK, 1, "")
            txtBed.Focus()
            Exit Sub
        End If

        ' The ward is padded to three digits: a value starting "5" becomes "005".
        BsR.Dong = Format(Val(Strings.Left(cmbWard.GetValue(), 3)), "000")

        '------------------------------------------------------------------------------------
        '등록여부 체크
        If bsbDongExist(BsR.Dong) = False Then
            Exit Sub
        End If

        ' The room is padded to four digits: "12" becomes "0012". Text with no leading digits
        ' becomes "0000".
        BsR.Sil = Format(Val(txtRoom.Text), "0000")

        BsR.Bed = Val(txtBed.Text)

        BsR.Symd = Format(dtiSymd.DateTime, "yyyyMMdd")

        ' An end date shown as 9998-12-31 is moved to the 9999-12-31 default.
        If EndDate.DateTime = "9998-12-31" Then
            EndDate.DateTime = CDate("9999-12-31")
        End If

        BsR.Eymd = Format(EndDate.DateTime, "yyyyMMdd")

        ' With both dates in yyyyMMdd, string order matches date order.
        If Trim(BsR.Symd) > Trim(BsR.Eymd) Then
            Call Msg("시작일자가 종료일자보다 큽니다.!!",
                     MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        BsR.Sex = Strings.Left(SexCombo.GetValue(), 1)

        If (Val(BsR.Sex) < 1) Or
                (Val(BsR.Sex) > 2) Then
            BsR.Sex = 0
        End If

        BsR.Chamgo = GetStr(Trim(txtBigo.Text), 0)

        BsR.Username = cUsrR.ID

        ' Keeps the full combo value so the mismatch prompt can show it.
        Dim GubunName As String = Trim(cmbGubun.GetValue())

        BsR.Gubun = UCase(Trim(Strings.Left(cmbGubun.GetValue(), 2)))

        '병실 구분
        Select Case UCase(BsR.Gubun)
            ' Codes on this list pass through unchanged; anything else becomes "0".
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "S", "E"
            Case Else
                BsR.Gubun = "0"
        End Select

        ' Only the first character is kept, and values outside 1 to 6 become 0.
        BsR.Yewe = Strings.Left(cmbYewe.GetValue(), 1)

        If (Val(BsR.Yewe) < 1) Or
                (Val(BsR.Yewe) > 6) Then
            BsR.Yewe = 0
        End If

        ' The bed type is saved only for room kind "2", which is the only kind for which
        ' AddComboBoxBedType fills the list.
        BsR.Type = If(BsR.Yewe = "2", cmbType.GetValue(), "0")

        BsR.ysCode = Trim(txtYsCode.Text)
        BsR.Etc1 = Trim(txtYsCode2.Text)
        BsR.Etc2 = ""
        BsR.Etc3 = ""
        If Trim(BsR.Yewe) = "2" Then
            ' The count-include flag is saved only for room kind "2"; otherwise bs_etc2 stays
            ' empty.
            BsR.Etc2 = If(chkCountInclude.Checked, "1", "0")
        End If
        BsR.Etc3 = IIf(chkDeferBed.Checked, "1", "0")
        ' The deferral flag is kept only for numeric sizes 9 to 14. S and E have Val 0, so they
        ' always store "0".
        If (Val(BsR.Gubun) < 9 Or
                Val(BsR.Gubun) > 14) Then
            BsR.Etc3 = "0"
        End If

        '병상수가 일치하지 않을 경우
        Select Case BsR.Bed
            ' For 1 to 13 beds, a size that differs asks for confirmation, with No as the default.
            ' For example, 4 beds with size "2", or any bed count with "S", prompts. Bed counts of
            ' 14 or more are never checked.
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13
                '병상수가 같은 경우 이외
                If Val(BsR.Bed) <> Val(BsR.Gubun) Then
                    If MsgBox("병상수와 병실구분이 서로 다릅니다.!!" & vbCrLf &
                              "그래도, 계속하시겠습니까?" & vbCrLf & vbCrLf &
                              " 병상수 : " & BsR.Bed & vbCrLf &
                              " 병실구분 : " & GubunName,
                              MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "가나다시스템(주)") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
        End Select

        ' Must run after Symd and Eymd are set, so the saved period ends before the next later
        ' period of the same room starts.
        bsNextExist(BsR.Dong, BsR.Sil, BsR.Symd, BsR.Eymd)

        ' The three key values are passed so the permission check can tell an insert from an
        ' update; a false result stops the save.
        If AuthInsertUpdate(cUsrR, "병실등록", "bs",
                            New String() {"bs_dong", "bs_sil", "bs_symd"},
                            New String() {BsR.Dong, BsR.Sil, BsR.Symd}) = False Then
            Exit Sub
        End If

        ' Only the free-text fields go through SqlText. The ward, room, dates and codes were
        ' reduced to digits or fixed codes above.
        sSql = String.Format(" " & vbCrLf &
                             "REPLACE INTO bs(" & vbCrLf &
                             "  bs_dong, bs_sil, bs_symd, " & vbCrLf &
                             "  bs_eymd, bs_bed, bs_sex, " & vbCrLf &
                             "  bs_chamgo, bs_username, bs_gubun, " & vbCrLf &
                             "  bs_yewe, bs_yscode, bs_etc1, " & vbCrLf &
                             "  bs_etc2, bs_etc3, bs_type " & vbCrLf &
                             ") VALUES ( " & vbCrLf &
                             "'{0}', '{1}', '{2}', " & vbCrLf &
                             "'{3}', '{4}', '{5}'," & vbCrLf &
                             "'{6}', '{7}', '{8}'," & vbCrLf &
                             "'{9}', '{10}', '{11}'," & vbCrLf &
                             "'{12}' , '{13}', '{14}' ) ",
                             BsR.Dong, BsR.Sil, BsR.Symd,
                             BsR.Eymd, BsR.Bed, BsR.Sex,
                             SqlText(BsR.Chamgo), SqlText(BsR.Username), BsR.Gubun,
                             BsR.Yewe, SqlText(BsR.ysCode), SqlText(BsR.Etc1),
                             BsR.Etc2, BsR.Etc3, BsR.Type
        )

        ' An execution error is logged and reported and the save stops there, so historyUpdate,
        ' Init and the list reload below do not run and the input stays on the form.
        Try
            Call My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
            Call Msg("저장하지 못했습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try

        Call historyUpdate(BsR.Dong, BsR.Sil, BsR.Symd)

        ' Clears the input and reloads the list only after the write has succeeded.
        Call Init(False)
        Call bsListLoad()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        bsSave()
    End Sub

    '*********************************************************************************************
    'Unit 함수    : bsDelete
    'Date         : 2014.11.19
    '*********************************************************************************************
    Private Sub bsDelete()
        ' Needs the "d" permission. The ward and room are checked as in bsSave, but the bed count
        ' is not, and messages use MessageBox directly.
        Dim sSql As String
        Dim BsR As bsRecord

        sSql = ""

        If AuthChk(cUsrR, "병실등록", "d", True) = False Then
            Exit Sub
        End If

        '------------------------------------------------------------------------------------
        '변수정리
        If (Strings.Left(cmbWard.GetValue(), 3) = "") Or
                (IsNumeric(Strings.Left(cmbWard.GetValue(), 3)) = False) Then
            MessageBox.Show("병동을 등록하세요.!!", "가나다시스템(주)",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Trim(txtRoom.Text) = "" Then
            MessageBox.Show("병실을 등록하세요.!!", "가나다시스템(주)",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        BsR.Dong = Format(Val(Strings.Left(cmbWard.GetValue(), 3)), "000")

        BsR.Sil = Format(Val(txtRoom.Text), "0000")

        BsR.Symd = Format(dtiSymd.DateTime, "yyyyMMdd")

        ' The yyyyMMdd start date is shown through the numeric mask as year, month and day.
        ' Answering No cancels the delete.
        If Msg(Format(Val(BsR.Dong), "000") & "동 " &
               Format(Val(BsR.Sil), "0000") & "실 " &
               Format(Val(BsR.Symd), "0000년 00월 00일") &
               " 을(를) 삭제하시겠습니까?",
               MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        sSql = " DELETE FROM bs "
        sSql = sSql + " WHERE bs_dong = '" & BsR.Dong & "' "
        sSql = sSql + " AND bs_sil = '" & BsR.Sil & "' "
        sSql = sSql + " AND bs_symd = '" & BsR.Symd & "' "

        Try
            Call My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ' A failed delete is only logged: the user gets no message, and the form is still
            ' cleared and the list reloaded.
            Call ErrLog2("삭제 관련 - " & ex.Message, True)
        End Try

        Call Init(False)
        Call bsListLoad()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        bsDelete()
    End Sub


    '*********************************************************************************************
    'Unit 함수    : sexNameSeek
    'Date         : 2014.11.19
    '---------------------------------------------------------------------------------------------
    'Argument     : Sex ......... [I/ ,Str], 코드
    '*********************************************************************************************
    Private Function sexNameSeek(ByVal Sex As String) As String
        ' Returns the name for codes "1" and "2". Any other code leaves the result as Nothing.
        Select Case Trim(Sex)
            Case "1"
                sexNameSeek = "남자병실"
            Case "2"
                sexNameSeek = "여자병실"
        End Select
    End Function


    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Closing raises FormClosed, which writes the logout record.
        Call Me.Close()
    End Sub
End Class
