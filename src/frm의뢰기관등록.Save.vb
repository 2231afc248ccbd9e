' Maintains the rows of the dp table that belong to the current DpGubun, keyed by dp_gubun and
' dp_code, together with a read-only grid of labsite quality rows. Save turns the editors into one
' normalized record and upserts it. DataQuery loads one record back into the editors. SprDataQuery
' refills the list spread. DpDelete removes a record. After a successful write or delete, init
' clears every editor and SprDataQuery reloads the list. dp_chamgo holds either one two-digit
' value (gubun 01) or five two-digit slots (gubun 04, 05 and 06), which DataQuery splits back by
' position. The key handlers move focus by sending Tab or Shift+Tab keystrokes.
Option Explicit On
Imports pelnodexModels.Cs2002
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports pelnodexModels
Imports pelnodexJego
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm의뢰기관등록
    Inherits XtraForm


    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal by doubling each backslash and then each
    ''' single quote, so O'K\ becomes O''K\\. Appending "" turns Nothing into an empty string before
    ''' the replacements run.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(Replace(value & "", "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Reads the editors into a new dpRecord and validates the code and, for gubun 04/05/06, the
    ''' hospital type. It builds one INSERT … ON DUPLICATE KEY UPDATE statement and runs it only
    ''' when AuthInsertUpdate returns True. Every early exit leaves the editors untouched.
    ''' </summary>
    Private Sub Save()
        Dim Dp As New dpRecord
        Dim OraSql As String = ""

        Dp.Code = Trim(txtCode.Text)

        ' A numeric code below 100 is padded to two digits, so "7" becomes "07" and "0" becomes
        ' "00". A code such as "150" or "A1" is kept as typed.
        If IsNumeric(Dp.Code) = True AndAlso Val(Dp.Code) < 100 Then
            Dp.Code = Format(Val(Dp.Code), "00")
        End If

        ' Runs after padding, so an input of "0" is rejected here too. SprDataQuery and DpDelete
        ' also exclude the code "00".
        If Dp.Code = "00" Or Dp.Code = "" Then
            Msg("코드를 확인해주세요", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If

        Dp.Kiho = Trim(RegistrationNumberTextBox.Text)
        Dp.Myung = Trim(txtMyung.Text)
        Dp.Chamgo = Trim(txtChamgo.Text)
        ' Only the first character of the selected item is stored. DataQuery turns it back into a
        ' position with CInt(...) as SelectedIndex, so the round trip holds when that character is
        ' the digit of the item's index.
        Dp.AutoSeek = Strings.Left(cmbResult.GetValue(), 1)
        Dp.HomePage = Trim(txtHomePage.Text)
        Dp.Port = Trim(txtPort.Text)
        Dp.uID = Trim(txtID.Text)
        Dp.uPassword = Trim(txtPassword.Text)
        Dp.subMethod = Strings.Left(cmbMethod.GetValue, 1)
        Dp.hosType = cmbHosType.GetValue()
        ' Stored in dp_etc4 as "1" or "0". DataQuery ticks the box only for "1", and only for
        ' gubun 01.
        Dp.Etc4 = IIf(chkJumin.Checked, "1", "0")

        ' For gubun 01, dp_chamgo is a single two-digit number. A blank or non-numeric entry
        ' becomes "00" and "3" becomes "03". For gubuns other than 01/04/05/06, the trimmed text
        ' is saved as typed.
        If Trim(DpGubun) = "01" Then
            If Trim(Dp.Chamgo) = "" Or IsNumeric(Dp.Chamgo) = False Then
                Dp.Chamgo = "00"
            Else
                Dp.Chamgo = Format(Val(Dp.Chamgo), "00")
            End If

        ElseIf Trim(DpGubun) = "04" Or Trim(DpGubun) = "05" Or Trim(DpGubun) = "06" Then
            ' Mid returns an empty string when the registration number is shorter than three
            ' characters, so the hospital-type check applies only when a third character "0" or
            ' "1" is present.
            Dim g = Mid(Dp.Kiho, 3, 1)
            If Trim(g) = "0" OrElse Trim(g) = "1" Then
                If String.IsNullOrWhiteSpace(Dp.hosType) Then
                    Msg("병원종류를 선택하세요..!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            End If
            ' Each of the five fields is normalized the same way: blank or non-numeric becomes
            ' "00", and any other value is formatted with "00", so 5 becomes "05".
            Dp.J04 = Trim(Field04TextBox.Text)
            Dp.J05 = Trim(txt05.Text)
            Dp.J06 = Trim(txt06.Text)
            Dp.J07 = Trim(txt07.Text)
            Dp.J08 = Trim(Field08TextBox.Text)

            If Trim(Dp.J04) = "" Or IsNumeric(Dp.J04) = False Then
                Dp.J04 = "00"
            Else
                Dp.J04 = Format(Val(Dp.J04), "00")
            End If

            If Trim(Dp.J05) = "" Or IsNumeric(Dp.J05) = False Then
                Dp.J05 = "00"
            Else
                Dp.J05 = Format(Val(Dp.J05), "00")
            End If

            If Trim(Dp.J06) = "" Or IsNumeric(Dp.J06) = False Then
                Dp.J06 = "00"
            Else
                Dp.J06 = Format(Val(Dp.J06), "00")
            End If

            If Trim(Dp.J07) = "" Or IsNumeric(Dp.J07) = False Then
                Dp.J07 = "00"
            Else
                Dp.J07 = Format(Val(Dp.J07), "00")
            End If

            If Trim(Dp.J08) = "" Or IsNumeric(Dp.J08) = False Then
                Dp.J08 = "00"
            Else
                Dp.J08 = Format(Val(Dp.J08), "00")
            End If


            ' Forms the fixed-slot value that DataQuery splits at positions 1, 3, 5, 7 and 9. For
            ' example, 1, blank, 12, blank, 5 gives "0100120005". Each slot stays two characters
            ' only while every field is below 100.
            Dp.Chamgo = Dp.J04 & Dp.J05 & Dp.J06 & Dp.J07 & Dp.J08

        End If

        ' Receives the table name and the key columns with their values. Nothing is written when
        ' it returns False.
        If AuthInsertUpdate(cUsrR, "의뢰기관등록", "dp", {"dp_gubun", "dp_code"}, {DpGubun, Dp.Code}) = True Then

            ' Fourteen values fill placeholders {0}–{13}. Port is stored in dp_etc1 and subMethod
            ' in dp_etc2. Etc3 is not assigned in this method, so it carries whatever a new
            ' dpRecord holds. The update clause comes from DuplicateStringSeek_ds for "dp" and is
            ' appended after the trailing "ON DUPLICATE KEY UPDATE ".
            OraSql = String.Format(" " & vbCrLf &
                     "INSERT INTO dp(" & vbCrLf &
                     "dp_gubun, dp_code, dp_yoyangkiho, dp_myung, dp_chamgo, dp_autoseek, " & vbCrLf &
                     "dp_homepage, dp_id, dp_password,dp_etc1, dp_etc2, dp_etc3, dp_hostype , dp_etc4 " & vbCrLf &
                     ") VALUES ( " & vbCrLf &
                     "'{0}', '{1}', '{2}', '{3}', '{4}', '{5}', " & vbCrLf &
                     "'{6}', '{7}', '{8}', '{9}', '{10}', '{11}', '{12}','{13}' " & vbCrLf &
                     ") " & vbCrLf &
                     "ON DUPLICATE KEY UPDATE ",
                     SqlText(DpGubun), SqlText(Dp.Code), SqlText(Dp.Kiho), SqlText(Dp.Myung), SqlText(Dp.Chamgo), SqlText(Dp.AutoSeek),
                     SqlText(Dp.HomePage), SqlText(Dp.uID), SqlText(Dp.uPassword), SqlText(Dp.Port), SqlText(Dp.subMethod), SqlText(Dp.Etc3), SqlText(Dp.hosType), SqlText(Dp.Etc4)) &
                     DuplicateStringSeek_ds(myCon, WSREC.DBDir, "dp")

            My_EXECUTE(myCon, OraSql, WSREC.DBDir)

            ' Clearing the editors before the reload leaves the form ready for a new entry, with
            ' the caret back in the code box.
            init()
            SprDataQuery()
            txtCode.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch for DpGubun. Rows are ordered by the numeric value of
    ''' dp_code, so "100" sorts after "99" rather than after "10".
    ''' </summary>
    Sub SprDataQuery() '스프레드에 의뢰기관 정보를 조회한다.
        Dim Spr As SheetView = DpSpread.ActiveSheet
        Dim Row As Integer = -1
        Dim strSql As String

        Spr.RowCount = 0

        strSql = String.Format(vbCrLf &
            "    SELECT dp_code, dp_yoyangkiho, dp_myung FROM dp" & vbCrLf &
            "     WHERE dp_gubun = '{0}'  " & vbCrLf &
            "     AND dp_code <> '00' " & vbCrLf &
            "     ORDER BY cast(dp_code as unsigned) ", SqlText(DpGubun))
        ' Row starts at -1 and RowCount grows by one per record, so the first record lands at row
        ' 0. Columns 0–2 hold code, registration number and name; the double-click and
        ' right-delete handlers read column 0.
        For Each dpRow In DpQuery(Of Dp)(myCon, strSql, Nothing, "cs2002")
            Row += 1
            With Spr
                .RowCount += 1
                .Cells(Row, 0).Value = dpRow.Code
                .Cells(Row, 1).Value = dpRow.Yoyangkiho
                .Cells(Row, 2).Value = dpRow.Myung
            End With
        Next

    End Sub

    ''' <summary>
    ''' Loads one record into the editors. Gubun comes from the caller, so the Enter handler can
    ''' pass the combo's current value rather than DpGubun.
    ''' </summary>
    Sub DataQuery(Gubun As String, Code As String)
        Dim DP As New dpRecord
        Dim OraSql As String
        Dim OraDynaset As DataTable

        ' init also calls QualityClear, which calls QualityLoad, while the registration number is
        ' still empty. The quality grid is therefore refilled only by the QualityLoad call at the
        ' end.
        init()

        ' Restores the code that init cleared, so it stays visible when no record matches.
        txtCode.Text = Code
        OraSql = vbCrLf &
            "SELECT " & vbCrLf &
            "dp_yoyangkiho, dp_code, dp_myung, dp_chamgo, dp_autoseek, " & vbCrLf &
            "dp_homepage, dp_id, dp_password,dp_etc1, dp_etc2, " & vbCrLf &
            "dp_etc3, dp_hostype, dp_etc4 FROM dp "
        OraSql = OraSql & " WHERE dp_gubun = '" & SqlText(Gubun) & "' "
        OraSql = OraSql & " AND dp_code = '" & SqlText(Code) & "' "
        OraDynaset = My_SELECT(myCon, OraSql, WSREC.DBDir)
        If OraDynaset.Rows.Count > 0 Then
            With OraDynaset.Rows(0)
                RegistrationNumberTextBox.Text = Trim(.Item("dp_yoyangkiho") & "")
                txtMyung.Text = Trim(.Item("dp_myung") & "")
                DP.Chamgo = Trim(.Item("dp_chamgo") & "")
                DP.AutoSeek = Trim(.Item("dp_autoseek") & "")
                DP.HomePage = Trim(.Item("dp_homepage") & "")
                DP.uID = Trim(.Item("dp_id") & "")
                DP.uPassword = Trim(.Item("dp_password") & "")
                DP.Port = Trim(.Item("dp_etc1") & "")
                DP.subMethod = Trim(.Item("dp_etc2") & "")
                DP.Etc3 = Trim(.Item("dp_etc3") & "")
                DP.hosType = Trim(.Item("dp_hostype") & "")
                ' hosType is then pushed into cmbHosType for every gubun, whereas the remaining
                ' fields are shown only in the gubun-specific branches below.
                DP.hosType = Trim(.Item("dp_hostype") & "")
                DP.Etc4 = Trim(.Item("dp_etc4") & "")

                txtCode.Text = .Item("dp_code") & ""
                cmbHosType.SetValue(DP.hosType)

                If Trim(Gubun) = "01" Then
                    ' Only the first two characters of dp_chamgo are shown for gubun 01.
                    txtChamgo.Text = Strings.Left(DP.Chamgo, 2)
                    ' A blank value becomes "0" so that CInt has a number to convert.
                    If Trim(DP.AutoSeek) = "" Then DP.AutoSeek = "0"
                    cmbResult.SelectedIndex = CInt(DP.AutoSeek)
                    txtHomePage.Text = Trim(DP.HomePage)
                    txtPort.Text = Trim(DP.Port)
                    txtID.Text = Trim(DP.uID)
                    txtPassword.Text = Trim(DP.uPassword)
                    chkJumin.Checked = DP.Etc4 = "1"
                    ' Val makes a non-numeric method 0. An index at or past the item count falls
                    ' back to 0, so SelectedIndex is never set out of range.
                    If Val(DP.subMethod) >= cmbMethod.Properties.Items.Count Then DP.subMethod = "0"
                    If cmbMethod.Properties.Items.Count > 0 Then cmbMethod.SelectedIndex = CInt(Val(DP.subMethod))
                ElseIf Trim(Gubun) = "04" Or
                    Trim(Gubun) = "05" Or
                    Trim(Gubun) = "06" Then
                    ' Splits the ten-character value back into its two-character slots.
                    ' "0100120005" gives "01", "00", "12", "00", "05". Mid yields an empty string
                    ' for any slot past the end of a shorter value.
                    DP.J04 = Strings.Left(DP.Chamgo, 2)
                    DP.J05 = Mid(DP.Chamgo, 3, 2)
                    DP.J06 = Mid(DP.Chamgo, 5, 2)
                    DP.J07 = Mid(DP.Chamgo, 7, 2)
                    DP.J08 = Mid(DP.Chamgo, 9, 2)

                    Field04TextBox.Text = DP.J04
                    txt05.Text = DP.J05
                    txt06.Text = DP.J06
                    txt07.Text = DP.J07
                    Field08TextBox.Text = DP.J08

                Else
                    ' Other gubuns show dp_chamgo whole. The homepage, port, ID, password and
                    ' method editors keep the values init gave them.
                    txtChamgo.Text = Trim(DP.Chamgo)

                End If
            End With
        End If

        OraDynaset = Nothing

        ' Runs whether or not a record was found, using the registration number just loaded.
        QualityLoad() '품질정보 출력
    End Sub

    ''' <summary>
    ''' Resets every editor to its empty or first-item state. The registration number is cleared
    ''' before QualityClear runs, so the QualityLoad call inside it exits at its blank check and the
    ''' quality grid stays empty.
    ''' </summary>
    Private Sub init()
        txtCode.Text = ""
        txtMyung.Text = ""
        txtChamgo.Text = ""
        RegistrationNumberTextBox.Text = ""

        Field04TextBox.Text = ""
        txt05.Text = ""
        txt06.Text = ""
        txt07.Text = ""
        Field08TextBox.Text = ""

        cmbResult.SelectedIndex = 0

        txtHomePage.Text = ""
        txtPort.Text = ""
        txtID.Text = ""
        txtPassword.Text = ""
        cmbMethod.SelectedIndex = 0
        cmbHosType.SelectedIndex = 0

        chkJumin.Checked = False

        '품질관리
        sprQuality.Sheets(0).RowCount = 0
        QualityClear()

    End Sub

    Private Sub sprDp_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles DpSpread.CellDoubleClick
        Dim Dp As New dpRecord
        _doubleclick = True '엔터 이벤트 이후로 더블클릭 이벤트 실행을 막는다.

        ' The code is taken from column 0 of the active row as shown, without padding.
        Dp.Code = DpSpread.ActiveSheet.Cells(DpSpread.ActiveSheet.ActiveRowIndex, 0).Value

        DataQuery(DpGubun, Dp.Code)

        _doubleclick = False
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.DoubleBuffered = True
        init()
    End Sub

    Private Sub DpDelete(dpCode As String)
        ' Requires the "d" right. The blank-code check, the confirmation, and the "00" guard
        ' (which follows the confirmation) each exit without deleting.
        If AuthChk(cUsrR, "의뢰기관등록", "d", True) = False Then
            Exit Sub
        End If

        If Trim(dpCode) = "" Then
            Msg("코드를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("구분(" & DpGubun & ") 코드(" & dpCode & ")를 삭제 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        If dpCode = "00" Then Exit Sub

        Dim sqlstri As String
        sqlstri = " DELETE FROM dp  "
        ' Deletes only within the current DpGubun.
        sqlstri = sqlstri & " WHERE dp_code = '" & SqlText(dpCode) & "'  "
        sqlstri = sqlstri & " AND dp_gubun = '" & SqlText(DpGubun) & "'   "

        ' The statement runs only when ModKt.SafeDelete returns True. An exception during
        ' execution is logged with ErrLog2, and the editors and list are still refreshed
        ' afterwards.
        If ModKt.SafeDelete(sqlstri) Then
            Try
                My_EXECUTE(myCon, sqlstri, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2("dp 삭제 관련 - " & ex.Message, True)
            End Try

            init()
            SprDataQuery()
            txtCode.Focus()
        End If


    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        DpDelete(Trim(txtCode.Text))
    End Sub

    Private Sub cmdRightDelete_Click(sender As Object, e As EventArgs) Handles cmdRightDelete.ItemClick
        Dim dp As New dpRecord

        With DpSpread.ActiveSheet
            ' A numeric cell is padded the same way as in Save, so 7 becomes "07". For a
            ' non-numeric cell dp.Code is never assigned, and DpDelete receives whatever a new
            ' dpRecord holds.
            If IsNumeric(.Cells(.ActiveRowIndex, 0).Value) Then
                dp.Code = Format(Val(.Cells(.ActiveRowIndex, 0).Value), "00")
            End If
        End With

        DpDelete(dp.Code)

    End Sub

    Private Sub cmbGubun_keydown(sender As Object, e As KeyEventArgs) Handles cmbGubun.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' GubunAuto also runs when the combo loses focus, in cmbGubun_Leave.
            GubunAuto(cmbGubun, "")
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' The gubun is the first two characters of the combo value, and the code is padded
                ' as in Save. The padded code is written back to the text box before loading.
                Dim Gubun = Strings.Left(cmbGubun.GetValue(), 2)
                Dim Code As String = Trim(txtCode.Text)

                If IsNumeric(Code) Then
                    If Val(Code) < 100 Then
                        Code = Format(Val(Code), "00")
                    End If
                    txtCode.Text = Code
                End If

                DataQuery(Gubun, Code)
                SendKeys.Send("{tab}")
            Case Keys.Up
                SendKeys.Send("+{tab}")
            Case Keys.Down
                SendKeys.Send("{tab}")
        End Select

    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back. Field08TextBox, txtPort and
    ''' txtChamgo are handled in txtChamgo_KeyDown instead.
    ''' </summary>
    Private Sub KeyDownEvent(sender As Object, e As KeyEventArgs) Handles txtMyung.KeyDown, RegistrationNumberTextBox.KeyDown, txtHomePage.KeyDown, txtPassword.KeyDown, txtID.KeyDown, txt05.KeyDown, txt06.KeyDown, txt07.KeyDown, Field04TextBox.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SendKeys.Send("{tab}")
            Case Keys.Up
                SendKeys.Send("+{tab}")
        End Select
    End Sub

    Private Sub cmbResult_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbResult.KeyDown, cmbMethod.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{tab}")
        End Select
    End Sub

    Private Sub txt04_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Field04TextBox.KeyPress, txt05.KeyPress, txt06.KeyPress, txt07.KeyPress, Field08TextBox.KeyPress
        ' Shared by the five slot fields that Save later packs into dp_chamgo.
        CheckNum(e)
    End Sub

    Private Sub TextChangedEvent(sender As Object, e As EventArgs) Handles txt05.TextChanged, Field04TextBox.TextChanged, txt06.TextChanged, txt07.TextChanged
        ' Advances focus as soon as a slot holds two characters. Field08TextBox is not wired here;
        ' its Enter key is handled in txtChamgo_KeyDown.
        If Len(sender.Text) = 2 Then SendKeys.Send("{tab}")
    End Sub

    Private Sub txtChamgo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPort.KeyDown, Field08TextBox.KeyDown, txtChamgo.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                ' For gubun 01, focus moves on to the connection fields that follow. For every
                ' other gubun, it jumps straight to the Save button.
                If DpGubun = "01" Then
                    SendKeys.Send("{tab}")
                Else
                    cmdSave.Focus()
                End If

            Case Keys.Up
                SendKeys.Send("+{tab}")
        End Select
    End Sub

    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        PrtWidth(DpSpread) = True
        Dim Spr As SheetView = DpSpread.ActiveSheet

        ' Column widths are set on the on-screen sheet and stay changed after printing.
        Spr.SetColumnWidth(0, 70)
        Spr.SetColumnWidth(1, 100)
        Spr.SetColumnWidth(2, 570)
        Call PrtSet(DpSpread, "의 뢰 기 관 등 록", cmbGubun.GetValue(), "", "40,40,50,50,1.0,P", "", ShowPrtDialog, Preview, False)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExcel.Click
        If AuthChk(cUsrR, "의뢰기관등록", "p", True) = False Then Exit Sub

        ' One handler serves four buttons and dispatches on the sender's name. All four, Excel
        ' export included, require the "p" right.
        Select Case sender.Name
            Case cmdPrint.Name
                Print()
            Case cmdPreview.Name
                Print(True)
            Case cmdExcel.Name
                SaveExcel("의뢰기관등록(" & cmbGubun.GetValue & ")", DpSpread, True)
            Case cmdPrtSet.Name
                Print(, True)
        End Select
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub sprDp_CellClick(sender As Object, e As CellClickEventArgs) Handles DpSpread.CellClick
        ' Sorting and the active-cell helper run before the popup is shown. The popup's delete
        ' item reads the code from ActiveRowIndex.
        SpreadSort(sender, e)
        SetActiveCell_Rclick(sender, e)
        If e.ColumnHeader And e.Button = MouseButtons.Right Then
            SprSearchShow(DpSpread, DpSpread.ActiveSheetIndex, e.Column, 1)
        ElseIf e.ColumnHeader = False And e.Button = MouseButtons.Right Then
            popDeleteCode.ShowPopup(Cursor.Position)
        End If
    End Sub

    Private Sub cmbGubun_Leave(sender As Object, e As EventArgs) Handles cmbGubun.Leave
        GubunAuto(cmbGubun, "")
    End Sub


#Region " 품질관리 "

    ''' <summary>
    ''' Uses the registration number text as ls_site and shows rows newest first by ls_ymd. A blank
    ''' number exits before the grid is cleared, which is why init clears it separately.
    ''' </summary>
    Private Sub QualityLoad()
        Dim dtTmp As DataTable
        Dim strSql As String

        Dim Mok As String = Trim(RegistrationNumberTextBox.Text)
        If Trim(Mok) = "" Then Exit Sub

        sprQuality.Sheets(0).RowCount = 0

        strSql = " SELECT ls_ymd, ls_grade1, ls_grade2, ls_grade3 FROM labsite"
        strSql = strSql & " WHERE ls_site = '" & SqlText(Mok) & "' "
        strSql = strSql & " ORDER BY ls_ymd DESC "
        dtTmp = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dtTmp.Rows.Count = 0 Then
            dtTmp = Nothing
            Exit Sub
        End If

        With sprQuality.Sheets(0)
            .RowCount = dtTmp.Rows.Count

            Dim I As Integer
            For Each dr As DataRow In dtTmp.Rows
                ' Val drops non-digit characters, and the "0000-00-00" mask inserts hyphens after
                ' the fourth and sixth digits of an eight-digit value.
                .Cells(I, 0).Value = Format(Val(Trim(dr.Item("ls_ymd") & "")), "0000-00-00")

                .Cells(I, 1).Value = QualityNameSeek(CInt(dr.Item("ls_grade1")), Trim(dr.Item("ls_ymd") & ""))

                ' Only a value of 1 ticks the box. Any other value leaves the cell as it is.
                If dr.Item("ls_grade2") = 1 Then
                    .Cells(I, 2).Value = True
                End If

                If dr.Item("ls_grade3") = 1 Then
                    .Cells(I, 3).Value = True
                End If

                I += 1
            Next

        End With

        dtTmp = Nothing

    End Sub


    ''' <summary>
    ''' Resets the quality input controls to today's date, an empty grade and unticked boxes, then
    ''' reloads the grid for the current registration number.
    ''' </summary>
    Private Sub QualityClear()
        dtiYmd.DateTime = Date.Now
        cmbQuality1.SetValue("")
        chkQuality2.Checked = False
        chkQuality3.Checked = False

        QualityLoad()

    End Sub

#End Region

End Class
