' Holds the editing side of a form that maintains rows of the MySQL gm table: looking up a code,
' filling the address from a postal code, saving, deleting, printing and exporting the list. Every
' path that touches a code trims it, pads a numeric code to four digits and prefixes "1" to build
' gm_code, so "12" is read and written as "10012". Saving runs ControlToType to copy the controls
' into a gmRecord, then siteSave builds one REPLACE statement from that record. After a successful
' save, or any delete or cancel, ClearInputs and ListLoad(-1, "") are called in that order.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexVarSetup
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports MySql.Data.MySqlClient

Partial Public Class frmDrug거래처등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Carries one row's values between the input controls and the SQL in siteSave; ControlToType
    ''' fills it with trimmed text.
    ''' </summary>
    Private Structure gmRecord
        Dim Code As String      'CODE
        Dim siteName As String     '이름
        Dim Representative As String       '대표자
        Dim siteNO As String       '사업자번호
        Dim BusinessType As String      '업태
        Dim upJong As String      '업종
        Dim Post As String      '우편번호
        Dim Juso As String      '주소
        Dim Bunji As String      '주소(번지)
        Dim Phone As String      '전화번호
        Dim Fax As String      'FAX번호
        Dim Damdang As String   '담당자
        Dim StartDate As String      '등록일
        Dim Lymd As String      '최종거래처일
        Dim addName As String   '추가코드
        Dim Bigo As String      '비고
        Dim USERNAME As String      '거래처입력사용자
        ''' <summary>
        ''' IndutyCd, BsshSeqNo and HospitalNumber are stored as-is in gm_induty_cd, gm_bssh_seq_no
        ''' and gm_hptl_no.
        ''' </summary>
        Dim IndutyCd As String
        Dim BsshSeqNo As String
        Dim HospitalNumber As String
    End Structure

    ''' <summary>
    ''' Enter runs a lookup by code; a blank code does nothing, and other keys are ignored here.
    ''' </summary>
    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim xstrSite As String
        Dim gmR As gmRecord = Nothing

        Select Case e.KeyCode
            Case Keys.Enter
                xstrSite = Trim(txtCode.Text)

                If (Trim(xstrSite) <> "") Then
                    If IsNumeric(xstrSite) Then
                        ' Val then Format pads a numeric entry, so "7" or "007" both become
                        ' "0007"; a non-numeric code is kept unchanged.
                        xstrSite = Format(Val(xstrSite), "0000")
                    End If

                    ClearInputs()

                    ' When siteReadFromCode returns False, the normalized code is written back to
                    ' txtCode and siteDisplay is skipped.
                    If Not siteReadFromCode(gmR, xstrSite) Then
                        txtCode.Text = xstrSite

                        Return
                    End If

                    siteDisplay(gmR)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter, Down and Up are turned into Tab or Shift+Tab to move between fields; Enter is left
    ''' alone in txtBigo so that field keeps the key.
    ''' </summary>
    Private Sub frmDrugSite_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If txtBigo.Focused Then Exit Sub
                SendKeys.Send("{tab}")
            Case Keys.Down
                SendKeys.Send("{tab}")
            Case Keys.Up
                SendKeys.Send("+{tab}")
        End Select
    End Sub

    Private Sub MaskedTextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles mskPost.KeyDown
        Dim Post As String
        Dim Juso As String
        Dim Extra As String
        Dim Docmy As String
        Dim strJuso As String

        If e.KeyCode = Keys.Enter Then
            ' Dashes are removed before the length check, so "123-456" passes as "123456" while a
            ' five-digit entry is rejected and focus stays on mskPost.
            Docmy = Trim(Replace(mskPost.Text, "-", ""))
            If Len(Docmy) <> 6 Then
                Msg("우편번호를 잘 못 입력하셨습니다.!!", MessageBoxButtons.OK, 1, "")
                mskPost.Focus()
                Exit Sub
            End If
            Post = Docmy
            Juso = ""
            Extra = ""
            ' Juso and Extra start empty and are passed to postNameSeek; only its return value is
            ' put into txtJuso.
            strJuso = postNameSeek(Post, Juso, Extra)

            mskPost.Text = Docmy
            txtJuso.Text = strJuso

            txtBunji.Focus()
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        siteSave()
    End Sub

    Private Sub ControlToType(ByRef gmR As gmRecord)
        With gmR
            .Code = Trim(txtCode.Text)
            If IsNumeric(.Code) Then
                .Code = Format(Val(.Code), "0000")
            End If
            ' Free-text fields go through GetStr(..., 0) after trimming, while masked and date
            ' fields only have dashes removed.
            .siteName = GetStr(Trim(txtName.Text), 0)
            .Representative = GetStr(Trim(txtDaepyo.Text), 0)
            .siteNO = Trim(Replace(mskSiteNo.Text, "-", ""))
            .BusinessType = GetStr(Trim(txtUptae.Text), 0)
            .upJong = GetStr(Trim(txtUpjong.Text), 0)
            .Post = Trim(Replace(mskPost.Text, "-", ""))
            .Juso = GetStr(Trim(txtJuso.Text), 0)
            .Bunji = GetStr(Trim(txtBunji.Text), 0)
            .Phone = GetStr(Trim(txtTel.Text), 0)
            .Fax = GetStr(Trim(txtFax.Text), 0)
            .Damdang = GetStr(Trim(txtDamdang.Text), 0)
            ' Dashes are stripped from the date editors' text, so a dash-separated date is stored
            ' as a plain digit string and an empty editor gives an empty string.
            .StartDate = Trim(Replace(OpenDate.Text, "-", ""))
            .Lymd = Trim(Replace(dtiLymd.Text, "-", ""))
            .addName = GetStr(Trim(txtAddname.Text), 0)
            .Bigo = GetStr(Trim(txtBigo.Text), 0)

            .USERNAME = Trim(txtUserName.Text)
            ' A blank user name falls back to the ID of _currentUser, so every saved row records a
            ' user.
            If Trim(.USERNAME) = "" Then
                .USERNAME = _currentUser.ID
            End If
            .IndutyCd = Trim(txtIndutyCd.Text)
            .BsshSeqNo = Trim(txtBsshSeqNo.Text)
            .HospitalNumber = Trim(txtHptlNo.Text)
        End With
    End Sub

    Private Sub siteSave()
        Dim gmR As gmRecord = Nothing
        Dim xSQL As String

        ' The check runs before ControlToType, so a blank code never reaches the permission check
        ' or the database.
        If Trim(Trim(txtCode.Text)) = "" Then
            Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If

        ControlToType(gmR)

        ' The permission check receives the same "1"-prefixed key that is written to gm_code, and
        ' a False result ends the save with nothing written.
        If AuthInsertUpdate(_currentUser, "약수가등록", "gm", New String() {"gm_code"}, New String() {"1" + gmR.Code}) = False Then Exit Sub

        Try
            ' With MySQL REPLACE, a row whose unique key matches is deleted and a new row is
            ' inserted, so saving an existing code overwrites all listed columns rather than
            ' merging.
            xSQL = " REPLACE INTO gm "
            xSQL = xSQL & " (gm_code    , gm_myung    , gm_onername   , gm_sanum     , gm_upte, "
            xSQL = xSQL & "  gm_upjong  , gm_tel      , gm_fax        , gm_post      , gm_bunji, "
            xSQL = xSQL & "  gm_damdang , gm_fymd     , gm_lymd       , gm_chungmyung, gm_memo, "
            xSQL = xSQL & "  gm_username, gm_induty_cd, gm_bssh_seq_no, gm_hptl_no ) "
            xSQL = xSQL & " VALUES ( "
            ' Every value goes through MySqlHelper.EscapeString before it is placed inside single
            ' quotes, so a quote in a name does not end the string literal.
            xSQL = xSQL & " '" & "1" & MySqlHelper.EscapeString(gmR.Code) & "', '" & MySqlHelper.EscapeString(gmR.siteName) & "', '" & MySqlHelper.EscapeString(gmR.Representative) & "'   , '" & MySqlHelper.EscapeString(gmR.siteNO) & "' , '" & MySqlHelper.EscapeString(gmR.BusinessType) & "', "
            xSQL = xSQL & " '" & MySqlHelper.EscapeString(gmR.upJong) & "'    , '" & MySqlHelper.EscapeString(gmR.Phone) & "'     , '" & MySqlHelper.EscapeString(gmR.Fax) & "'      , '" & MySqlHelper.EscapeString(gmR.Post) & "'   , '" & MySqlHelper.EscapeString(gmR.Bunji) & "', "
            xSQL = xSQL & " '" & MySqlHelper.EscapeString(gmR.Damdang) & "'   , '" & MySqlHelper.EscapeString(gmR.StartDate) & "'    , '" & MySqlHelper.EscapeString(gmR.Lymd) & "'     , '" & MySqlHelper.EscapeString(gmR.addName) & "', '" & MySqlHelper.EscapeString(gmR.Bigo) & "', "
            xSQL = xSQL & " '" & MySqlHelper.EscapeString(gmR.USERNAME) & "'  , '" & MySqlHelper.EscapeString(gmR.IndutyCd) & "', '" & MySqlHelper.EscapeString(gmR.BsshSeqNo) & "', '" & MySqlHelper.EscapeString(gmR.HospitalNumber) & "' ) "

            My_EXECUTE(myCon, xSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2("저장 관련 - " & ex.Message, True)
            ' On failure the method exits before ClearInputs, so the entered values stay on screen
            ' for another attempt.
            Exit Sub
        End Try

        ClearInputs()
        ListLoad(-1, "")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ClearInputs()
        ListLoad(-1, "")
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' Requires the "d" right; ClearInputs and ListLoad run after siteDelete whether or not a
        ' row was deleted, including when the user answers No or the code is blank.
        If AuthChk(_currentUser, "약수가등록", "d", True) = False Then Exit Sub

        siteDelete()
        ClearInputs()
        ListLoad(-1, "")
    End Sub

    Private Sub siteDelete()
        Dim xstrSite As String
        Dim xSQL As String

        xstrSite = Trim(txtCode.Text)
        If Trim(xstrSite) = "" Then
            Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If

        If IsNumeric(xstrSite) Then
            xstrSite = Format(Val(xstrSite), "0000")
        End If

        ' The confirmation shows the padded code, but the DELETE matches the key with the "1"
        ' prefix.
        If Msg("거래처코드(" & xstrSite & ")를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Try
            xSQL = " DELETE FROM gm "
            xSQL = xSQL + " WHERE gm_code = '" & "1" & MySqlHelper.EscapeString(xstrSite) & "' "

            My_EXECUTE(myCon, xSQL, WSREC.DBDir)
        Catch ex As Exception
            ' A database error is logged, and control then returns to cmdDelete_Click, which still
            ' resets the form.
            ErrLog2("삭제 관련 - " & ex.Message, True)
        End Try
    End Sub

    Private Sub txtCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCode.KeyPress
        CheckNum(e)
    End Sub

    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        ' Each entry sets the width of one column, starting at column 0, so only the first seven
        ' columns of sprSiteList are resized before printing.
        Dim LM As Integer() = New Integer() {55, 200, 80, 100, 80, 80, 80}

        Dim i As Integer

        PrtWidth(sprSiteList) = True
        With sprSiteList.ActiveSheet
            For i = 0 To UBound(LM)
                .SetColumnWidth(i, LM(i))
            Next i
        End With

        PrtSet(sprSiteList, "거 래 처 현 황", "", "", "40,40,50,50,1.0,P", "", ShowPrtDialog, Preview, False)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click, cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click
        ' One "p" right covers all four buttons, including the Excel export.
        If AuthChk(_currentUser, "약수가등록", "p", True) = False Then Exit Sub

        ' The button is picked by comparing the late-bound Name of sender with each control's
        ' name; Print(, True) leaves Preview at False and asks for the print dialog.
        Select Case sender.Name
            Case cmdPrint.Name
                Print()
            Case cmdPreview.Name
                Print(True)
            Case cmdPrtSet.Name
                Print(, True)
            Case cmdExcel.Name
                SaveExcel("거래처현황", sprSiteList, True)
        End Select
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shared by both date editors; the button caption picks the action, so buttons captioned other
    ''' than "Today" or "Clear" do nothing here, and "Clear" sets EditValue to Nothing.
    ''' </summary>
    Private Sub dtiFymd_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles OpenDate.ButtonClick, dtiLymd.ButtonClick
        Dim tmpDate As String
        tmpDate = e.Button.Caption

        Select Case tmpDate
            Case "Today"
                CType(sender, DateEdit).DateTime = Now
            Case "Clear"
                CType(sender, DateEdit).EditValue = Nothing
        End Select
    End Sub

End Class
