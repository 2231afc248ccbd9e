Imports System.Reflection
Imports System.Runtime.InteropServices
Imports briroLix.modStructure
Imports pelnodexModCommon
Imports pelnodexModels
Imports pelnodexModels.DatabaseModels.Kicho.Groupbases
Imports pelnodexRefInterface
Imports DevComponents.DotNetBar.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>
''' Shared WinForms helpers that attach select-all and byte-length limits to text controls, look up
''' display names with SQL run through modCommon.My_SELECT, refill combo boxes from
''' GroupBaseRepository and KtRepository, map fixed codes to labels, filter numeric key presses, and
''' drive progress bars. The wiring subs walk a control tree once, so they only reach controls that
''' already exist when they are called. The select-all handlers share the FocusCheck flag. Display
''' and Bar_CustomDisplayText work as a pair through the bar's Tag.
''' </summary>
Module ModKt

    ''' <summary>
    ''' One module-wide flag shared by every control wired through SelectAll_OnFocus. MouseUp sets
    ''' it after its first select-all and Leave clears it, so only the first click after entering
    ''' selects everything and later clicks can place the caret.
    ''' </summary>
    Dim FocusCheck As Boolean = False
    Public LotNoRecord As IRLotNoRecord
    Dim SelectAllNameStr As String

    ''' <summary>
    ''' Recurses through the whole child tree and attaches Enter, MouseUp and Leave to each matching
    ''' text control. AddHandler does not remove duplicates, so calling this twice on the same
    ''' container makes each handler run twice per event.
    ''' </summary>
    Public Sub SelectAll_OnFocus(myCtrl As Control)

        For Each txt As Control In myCtrl.Controls
            If TypeOf txt Is TextBox Or TypeOf txt Is TextBoxX Or TypeOf txt Is MaskedTextBox Or TypeOf txt Is MaskedTextBoxAdv Or TypeOf txt Is RichTextBox Or TypeOf txt Is RichTextBoxEx Then
                AddHandler txt.Enter, AddressOf SelectAll_Enter
                AddHandler txt.MouseUp, AddressOf SelectAll_MouseUp
                AddHandler txt.Leave, AddressOf SelectAll_Leave
            End If
            ' A container is searched even if it matched the type test itself, so text controls
            ' nested in panels or group boxes are reached at any depth.
            If txt.HasChildren Then
                SelectAll_OnFocus(txt)
            End If

        Next
    End Sub
    ''' <summary>
    ''' A mouse click that gives focus places the caret and clears the selection made in Enter.
    ''' Selecting all again here restores it, but only once per visit because of FocusCheck.
    ''' </summary>
    Private Sub SelectAll_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        If sender.SelectionLength = 0 Then   '선택된 문자열이 없을 때 전체 선택
            If Not FocusCheck Then
                FocusCheck = True
                sender.SelectAll()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Covers focus arriving by keyboard (Tab). sender is late-bound, so it must expose SelectAll.
    ''' </summary>
    Private Sub SelectAll_Enter(sender As Object, e As System.EventArgs)
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' Resetting the flag lets the next entry by mouse select all again.
    ''' </summary>
    Private Sub SelectAll_Leave(sender As Object, e As System.EventArgs)
        FocusCheck = False
    End Sub
    ''' <summary>
    ''' Attaches MaxLength_Byte to TextChanged so each box's MaxLength is enforced as a byte count
    ''' under Encoding.Default rather than a character count. Masked boxes are not included. The
    ''' recursion is the same as in SelectAll_OnFocus.
    ''' </summary>
    Public Sub MaxLength_ToByte(myCtrl As Control)

        For Each txt As Control In myCtrl.Controls
            If TypeOf txt Is TextBox Or TypeOf txt Is TextBoxX Or TypeOf txt Is RichTextBox Or TypeOf txt Is RichTextBoxEx Then
                AddHandler txt.TextChanged, AddressOf MaxLength_Byte
            End If
            If txt.HasChildren Then
                MaxLength_ToByte(txt)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only acts while the control has focus, so text assigned in code to an unfocused box is not
    ''' cut. Setting Text here raises TextChanged again, and that second pass finds the text within
    ''' the limit and stops.
    ''' </summary>
    Private Sub MaxLength_Byte(sender As Object, e As System.EventArgs)

        If sender.Focused <> False Then
            Dim Length As Integer = sender.MaxLength
            ' Measures growing prefixes and cuts at the first one that exceeds the limit.
            ' Everything from that character onward is dropped, including text after it. Example:
            ' MaxLength 4, text "a가나", two bytes per Hangul character: prefixes measure 1, 3 and 5
            ' bytes, so i=3 leaves "a가" with the caret at 2.
            For i = 1 To sender.TextLength
                If System.Text.Encoding.Default.GetBytes(sender.Text.Substring(0, i)).Length.ToString > Length Then
                    sender.Text = sender.Text.Substring(0, i - 1)
                    sender.Select(i - 1, 0)
                    Exit For
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal by doubling backslashes and
    ''' single quotes. Example: a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function SqlValue(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' tableNm is concatenated into the SQL as-is, so it must be a table name chosen in code. The
    ''' lookup returns the trimmed kt_myung of the first row, or "" when no row matches. The &amp;
    ''' "" turns a DBNull value into "".
    ''' </summary>
    Public Function ktNameSeek(KtCode As String, Optional tableNm As String = "kt") As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT kt_myung FROM " & tableNm
        SQL = SQL & " WHERE kt_code =  '" & SqlValue(KtCode) & "' "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            ktNameSeek = ""
        Else
            ktNameSeek = Trim(ReDr.Rows(0).Item("kt_myung") & "")
        End If

        ReDr = Nothing
    End Function

    ''' <summary>
    ''' Uses the same pattern as ktNameSeek on the fixed br table, keyed on br_code alone.
    ''' </summary>
    Public Function brNameSeek(brCode As String) As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT br_myung FROM br "
        SQL = SQL & " WHERE br_code = '" & SqlValue(brCode) & "' "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            brNameSeek = ""
        Else
            brNameSeek = Trim(ReDr.Rows(0).Item("br_myung") & "")
        End If

        ReDr = Nothing

    End Function

    ''' <summary>
    ''' Both dp_gubun and dp_code must match. The same code under another gubun is a different row.
    ''' </summary>
    Public Function dpNameSeek(dpGubun As String, dpCode As String) As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT dp_myung FROM dp "
        SQL = SQL & " WHERE dp_gubun = '" & SqlValue(dpGubun) & "' "
        SQL = SQL & " AND dp_code = '" & SqlValue(dpCode) & "' "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            dpNameSeek = ""
        Else
            dpNameSeek = Trim(ReDr.Rows(0).Item("dp_myung") & "")
        End If

        ReDr = Nothing

    End Function
    ''' <summary>
    ''' The input is trimmed first. "2" to "5" have their own labels, and any other value, including
    ''' blank, falls to the default label.
    ''' </summary>
    Public Function kindNameSeek(Kind As String) As String

        Select Case Trim(Kind)
            Case "2"
                Return "치과의사"
            Case "3"
                Return "한의사"
            Case "4"
                Return "약사"
            Case "5"
                Return "한약사"
            Case Else
                Return "의사"
        End Select

    End Function

    ''' <summary>
    ''' The labels contain padding spaces for fixed-width display, and the "06" label also has a
    ''' trailing space, so callers that compare against the returned text must match it exactly.
    ''' Unknown codes give "".
    ''' </summary>
    Public Function yuhyungNameSeek(Yuhyung As String) As String

        Select Case Trim(Yuhyung)
            Case "04"
                Return "보    험"
            Case "05"
                Return "의료급여"
            Case "06"
                Return "일    반 "
            Case "07"
                Return "자    보"
            Case "08"
                Return "산    재"
            Case "09"
                Return "보험100%"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Saves the current value, rebuilds the list, then restores that value. Each item's text pads
    ''' the code to 10 characters with LSet, which also cuts longer codes, then adds a space and the
    ''' name. Example: code "A1" shows as "A1" followed by nine spaces and the name.
    ''' </summary>
    Public Sub SetGroupComboBox(cmb As DevExpress.XtraEditors.ComboBoxEdit, gbSection As String, gbGubun As String, gIndex As Integer, Optional lGroup As String = "", Optional mGroup As String = "", Optional allAdd As Boolean = False)
        Dim sGroup As String = cmb.GetValue
        cmb.Properties.Items.Clear()
        If allAdd Then cmb.AddItem("00", "00 전체")

        Dim groups As List(Of (String, String)) = GroupBaseRepository.GetGroups(gbSection, gbGubun, gIndex, lGroup, mGroup)

        ' With no groups the method returns before the restore, so the earlier selection is lost
        ' and only the optional "00" item remains.
        If groups.Count = 0 Then Return
        For Each group As (Code As String, Name As String) In groups
            cmb.AddItem(group.Code, LSet(group.Code, 10) & " " & group.Name)
        Next

        If sGroup <> "" Then cmb.SetValue(sGroup)
    End Sub
    ''' <summary>
    ''' The late-bound overload for plain combo boxes. The typed text is put back right after
    ''' clearing. The hard-coded "00" entry has nine spaces, which equals LSet("00",10) plus one
    ''' space, so it lines up with the generated items.
    ''' </summary>
    Public Sub groupComboSet(cmbObj As Object, gbSection As String, gbGubun As String, gIndex As Integer, Optional lGroup As String = "", Optional mGroup As String = "", Optional allAdd As Boolean = False)

        Dim sGroup As String = cmbObj.Text
        cmbObj.items.clear
        If Trim(sGroup) <> "" Then
            cmbObj.Text = sGroup
        End If

        If allAdd Then
            cmbObj.items.add("00         전체")
        End If

        Dim groups As List(Of (String, String)) = GroupBaseRepository.GetGroups(gbSection, gbGubun, gIndex, lGroup, mGroup)

        If groups.Count = 0 Then Return
        For Each group As (Code As String, Name As String) In groups
            cmbObj.items.add(LSet(group.Code, 10) & " " & group.Name)
        Next

    End Sub
    ''' <summary>
    ''' Extra parent filters depend on gIndex. Index 1 adds gb_lgroup, index 2 adds gb_lgroup and
    ''' gb_mgroup, and other indexes add none. notSub=True skips all of them, and a blank parent
    ''' value skips its own filter. When several rows match, the first row's trimmed gb_groupname is
    ''' returned.
    ''' </summary>
    Public Function groupNameSeek(gbSection As String, gbGubun As String, gIndex As Integer, nGroup As String, Optional lGroup As String = "", Optional mGroup As String = "", Optional notSub As Boolean = False) As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT * FROM groupbase "
        SQL = SQL & " WHERE gb_section = '" & SqlValue(gbSection) & "' "
        SQL = SQL & " AND gb_gubun = '" & SqlValue(gbGubun) & "' "
        SQL = SQL & " AND gb_index = '" & gIndex & "' "
        SQL = SQL & " AND gb_group = '" & SqlValue(nGroup) & "' "
        If notSub = False Then
            Select Case gIndex
                Case 1
                    If Trim(lGroup) <> "" Then
                        SQL = SQL & " AND gb_lgroup = '" & SqlValue(lGroup) & "' "
                    End If
                Case 2
                    If Trim(lGroup) <> "" Then
                        SQL = SQL & " AND gb_lgroup = '" & SqlValue(lGroup) & "' "
                    End If
                    If Trim(mGroup) <> "" Then
                        SQL = SQL & " AND gb_mgroup = '" & SqlValue(mGroup) & "' "
                    End If

            End Select
        End If

        SQL = SQL & " ORDER BY gb_group ASC "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            groupNameSeek = ""
        Else
            groupNameSeek = Trim(ReDr.Rows(0).Item("gb_groupname") & "")
        End If

        ReDr = Nothing

    End Function

    ''' <summary>
    ''' Performs the same prefix-by-prefix byte truncation as MaxLength_Byte, but it can be called
    ''' directly and has no focus check. A limit of -1 means the control's own MaxLength is used.
    ''' </summary>
    Public Sub MaxLength(TxtBox As Object, Optional MaxLengthToByte As Integer = -1)
        If MaxLengthToByte = -1 Then
            MaxLengthToByte = TxtBox.MaxLength
        End If

        For i = 1 To TxtBox.TextLength

            If System.Text.Encoding.Default.GetBytes(TxtBox.Text.Substring(0, i)).Length.ToString > MaxLengthToByte Then
                TxtBox.Text = TxtBox.Text.Substring(0, i - 1)  '최대 길이 초과 시 아쉬지만 마지막문자 지워주기..-_-;;
                TxtBox.Select(i - 1, 0)
                Exit For
            End If

        Next
    End Sub

    ''' <summary>
    ''' Returns the trimmed hy_myung from hhy, or "" when the code is not found.
    ''' </summary>
    Public Function hyNameSeek(hyCode As String) As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT hy_myung FROM hhy "
        SQL = SQL & " WHERE hy_code = '" & SqlValue(hyCode) & "' "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            ReDr = Nothing
            Return ""
        Else
            hyNameSeek = Trim(ReDr.Rows(0).Item("hy_myung") & "")
            ReDr = Nothing
        End If

    End Function

    ''' <summary>
    ''' Dots are removed from the code before matching, so "A01.2" is looked up as "A012". Rows are
    ''' filtered to sk_ymd &lt;= Ymd and sorted newest first, which returns the name in force on
    ''' that day. Because the comparison is on strings, Ymd must use the same digit format as
    ''' sk_ymd.
    ''' </summary>
    Public Function skNameSeek(SkCode As String, Ymd As String) As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT sk_kormyung FROM hsk "
        SQL = SQL & " WHERE sk_code = '" & SqlValue(Replace(SkCode, ".", "")) & "' "
        SQL = SQL & " AND sk_ymd <= '" & SqlValue(Ymd) & "' "
        SQL = SQL & " ORDER BY sk_ymd DESC "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            ReDr = Nothing
            Return ""
        Else
            skNameSeek = Trim(ReDr.Rows(0).Item("sk_kormyung") & "")
            ReDr = Nothing
        End If


    End Function

    ''' <summary>
    ''' Returns jk_kormyung from the newest jk_ymd row for the code, with no date limit. It returns
    ''' "" when nothing matches.
    ''' </summary>
    Public Function ysMyungSeek(ysCode As String) As String

        Dim SQL As String
        Dim ReDr As DataTable

        SQL = " SELECT * FROM jk "
        SQL = SQL & " WHERE jk_code = '" & SqlValue(ysCode) & "' "
        SQL = SQL & " ORDER BY jk_ymd DESC "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            ysMyungSeek = ""
        Else
            ysMyungSeek = Trim(ReDr.Rows(0).Item("jk_kormyung") & "")
        End If

        ReDr = Nothing

    End Function

    ''' <summary>
    ''' On a right-click outside the column header, the active cell moves to the clicked cell only
    ''' when nothing is selected or the single selection spans one row. Multi-row and multi-range
    ''' selections are left untouched.
    ''' </summary>
    Public Sub SetActiveCell_Rclick(Spread As FarPoint.Win.Spread.FpSpread, e As FarPoint.Win.Spread.CellClickEventArgs)

        If (e.Button = Windows.Forms.MouseButtons.Right) And (e.ColumnHeader = False) Then
            With Spread.ActiveSheet
                If .GetSelections.Count <= 1 Then
                    If .SelectionCount = 0 Then
                        .SetActiveCell(e.Row, e.Column)
                    Else
                        If .GetSelection(0).RowCount = 1 Then
                            .SetActiveCell(e.Row, e.Column)
                        End If
                    End If

                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Only checks and never deletes. Every "DELETE" in the statement is replaced, ignoring case,
    ''' with "SELECT * ", so "DELETE FROM t WHERE k='1'" becomes a SELECT over the same rows. It
    ''' returns True only when exactly one row matches. Zero or several rows produce a message
    ''' through Msg and a False result.
    ''' </summary>
    Public Function SafeDelete(D_Str As String) As Boolean

        Dim ReDr As DataTable
        Dim SQL As String

        SafeDelete = False

        SQL = Replace(D_Str, "DELETE", "SELECT * ", , , CompareMethod.Text)
        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            Msg("삭제할 데이터가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
        ElseIf ReDr.Rows.Count = 1 Then
            SafeDelete = True
        Else
            Msg("삭제할 데이터가 2개 이상 존재합니다..", MessageBoxButtons.OK, 1, "")
        End If

        ReDr = Nothing

    End Function

    ''' <summary>
    ''' A KeyPress filter for signed decimal input, where Sosu is the maximum number of decimal
    ''' places and 0 means unlimited. Digits and Backspace fall through to the checks below. "-" and
    ''' "." are handled by rewriting Text, and every other key is suppressed.
    ''' </summary>
    Public Sub CheckNum_Formula(sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs, Optional Sosu As Integer = 0)
        Dim ChangePos As Integer

        ChangePos = sender.SelectionStart

        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Convert.ToChar(Keys.Back) Then

        ElseIf e.KeyChar = "-" Then

            ' The minus key is never inserted as typed. It toggles a leading sign instead: an
            ' existing "-" is removed and the caret moves back one (not below 0), otherwise "-" is
            ' prepended and the caret moves forward one.
            e.Handled = True

            For Each asd As Char In sender.Text
                If asd = "-" Then
                    sender.Text = Replace(sender.Text, "-", "")
                    If ChangePos = 0 Then
                        ChangePos = 1
                    End If
                    sender.SelectionStart = ChangePos - 1
                    Exit Sub

                End If
            Next

            sender.Text = e.KeyChar & sender.Text
            sender.SelectionStart = ChangePos + 1
            Exit Sub

        ElseIf e.KeyChar = "." Then
            '소수점이 이미 입력되어 있음 면 입력금지
            For Each asd As Char In sender.Text
                If asd = "." Then
                    e.Handled = True
                    Exit Sub
                End If
            Next

            '첫째자리면서 마이너스 부호면 뒤로 들어감
            If sender.SelectionStart = 0 Then
                ' A point typed at the very start removes the sign, because a "-" cannot follow
                ' the point.
                sender.Text = Replace(sender.Text, "-", "")
            End If

            ' Cuts the text to Sosu characters after the caret so the point lands with at most
            ' Sosu decimals behind it. Example: "12345" with the caret at 2 and Sosu 2 becomes
            ' "1234", and the point then gives "12.34". SelectionStart is reset because assigning
            ' Text moves the caret.
            If Sosu <> 0 Then
                sender.Text = Left(sender.Text, ChangePos + Sosu)
                sender.SelectionStart = ChangePos
            End If
            Exit Sub
        Else
            e.Handled = True
            Exit Sub
        End If

        ' Skipped when the whole text is selected, since the typed key will replace all of it.
        If sender.SelectionLength <> Len(sender.Text) Then

            If sender.SelectionStart = 0 Then
                sender.Text = Replace(sender.Text, "-", "")
            End If

            ' Blocks zeros that would create a leading zero. Example: for "0.5" with the caret at
            ' 1, the character at the caret is "." and the first character is "0", so "00.5" is
            ' refused. A typed "0" is also refused when the text is just "0", or after "-" in
            ' front of the integer part.
            If e.KeyChar = "0" Then
                If sender.Text.IndexOf(".") <> -1 And ChangePos < InStrRev(sender.Text, ".") Then
                    If sender.Text.Chars(ChangePos) <> "." And ChangePos = 0 Then
                        e.Handled = True
                    ElseIf sender.Text.Chars(ChangePos) = "." And sender.Text.Chars(0) = "0" Then
                        e.Handled = True
                    ElseIf sender.Text.Chars(0) = "-" Then
                        If sender.Text.Chars(ChangePos - 1) = "-" And sender.Text.Chars(ChangePos) <> "." Then
                            e.Handled = True

                        ElseIf Left(sender.Text, 2) = "-0" Then
                            e.Handled = True

                        End If
                    End If
                ElseIf sender.Text = "0" Then
                    e.Handled = True
                End If
            End If

            ' Enforces the decimal limit for digits typed after the point. With Sosu 2 and "1.23",
            ' a caret at 4 equals InStr (2) plus 2 and is refused. A caret at 3 cuts the text to
            ' Left(…, 3) = "1.2", so the new digit becomes the second decimal.
            If ((Sosu <> 0) And (e.KeyChar <> Convert.ToChar(Keys.Back))) Then
                If (sender.Text.IndexOf(".") <> -1) And (ChangePos >= InStrRev(sender.Text, ".")) Then
                    If ChangePos = (InStr(sender.Text, ".") + Sosu) Then
                        e.Handled = True
                        Exit Sub
                    Else
                        sender.Text = Left(sender.Text, InStrRev(sender.Text, ".") + Sosu - 1)
                        sender.SelectionStart = ChangePos
                    End If

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' LAST_INSERT_ID() is tracked per MySQL connection, so the insert must have run on the
    ''' connection My_SELECT uses here. Selecting it FROM the table with LIMIT 1 returns one row
    ''' only if the table has rows, otherwise the result is 0.
    ''' </summary>
    Public Function LastAutoIncrement(Connection As MySql.Data.MySqlClient.MySqlConnection, SeekTable As String) As Double

        Dim SQL As String = ""
        Dim ReDr As DataTable

        SQL = " SELECT LAST_INSERT_ID() AS auto FROM " & SeekTable & " "
        SQL = SQL & " LIMIT 1 "

        ReDr = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If ReDr.Rows.Count = 0 Then
            LastAutoIncrement = 0
        Else
            LastAutoIncrement = ReDr.Rows(0).Item("Auto")
        End If

        ReDr = Nothing

    End Function

    Public Function baseDangaSeek(ymd As String, Optional tHanbang As Boolean = False) As Double
        ' Passes ymd twice: first to clsCalcModule.getBaseSaup to choose a base, then to
        ' getJumdanga together with that base.
        Return clsCalcModule.getJumdanga(clsCalcModule.getBaseSaup(ymd, tHanbang), ymd, "04", 0, tHanbang)
    End Function

    ''' <summary>
    ''' Returns Nothing when pelnodexLogin.dll is not in the startup folder. The array index is
    ''' late-bound, so Gubun must be a numeric string such as "0", and the result depends on the
    ''' order of the exported types.
    ''' </summary>
    Public Function LoginSeek(Gubun As String)
        Dim MyPath As String = ""
        MyPath = Application.StartupPath & "\pelnodexLogin.dll"
        If System.IO.File.Exists(MyPath) = False Then
            Return Nothing
        Else

            Dim AsmVariable As Assembly = Assembly.LoadFile(MyPath)

            If AsmVariable Is Nothing Then Return Nothing

            Return Activator.CreateInstance(AsmVariable.GetExportedTypes()(Gubun))
        End If


    End Function
    ''' <summary>
    ''' An unparsable JumsuStr becomes 0 through TryParse. The "###,###,###" format rounds to whole
    ''' numbers, so 12345.6 gives "12,346", and a zero result gives an empty string.
    ''' </summary>
    Public Function DangaGaesan(Ymd As String, JumsuStr As String, Jumdanga As Double) As String
        Dim ClsObject = DllReflection("pelnodexCalculate.dll", "clsCalculate")
        Dim Jumsu As Double

        Double.TryParse(JumsuStr, Jumsu)

        Return Format(CDbl(ClsObject.JumsuDangGaesan(Ymd, Jumsu, Jumdanga)), "###,###,###")

    End Function

    ''' <summary>
    ''' Compares the row count of the newest ya_cymd batch on a second server with the local
    ''' cs2002.yakga copy. When the counts differ, it prepares tables and reloads through
    ''' frm약수가업데이트.YakgaAdd over the previous month to the current month in yyyyMM form. DateAdd
    ''' carries January back to the previous year's December.
    ''' </summary>
    Public Sub autoDrugUpdate()

        Dim Cymd1 As String = Format(DateAdd(DateInterval.Month, -1, Date.Now()), "yyyyMM")
        Dim Cymd2 As String = Format(Date.Now(), "yyyyMM")
        Dim Gno1 As String = 1
        Dim otherConn As New Odbc.OdbcConnection()

        If ServerConnect(otherConn, "test", "") = "Y" Then

            ' Runs through ODBC or through My_SELECT depending on the connection type. It returns
            ' the trimmed first column of the first row, or "" when there are no rows.
            Dim SeekData = Function(Con As Object, Sql As String) As String
                               Dim RtnStr As String = ""
                               Dim ReDr As DataTable
                               If TypeOf Con Is Odbc.OdbcConnection Then
                                   ReDr = modCommon.ODBC_SELECT(Con, Sql, "mysql")
                               Else
                                   ReDr = modCommon.My_SELECT(Con, Sql, "mysql")
                               End If
                               If ReDr.Rows.Count > 0 Then
                                   RtnStr = Trim(ReDr.Rows(0).Item(0) & "")
                               End If
                               ReDr.Dispose()

                               Return RtnStr
                           End Function

            Dim SugaMax As String = SeekData(otherConn, " SELECT MAX(ya_cymd) FROM suga.yakga ")
            Dim SugaCnt As Integer = SeekData(otherConn, $" SELECT COUNT(1) FROM suga.yakga WHERE ya_cymd = '{SugaMax}'")
            Dim DbCnt As Integer = SeekData(myCon, $" SELECT COUNT(1) FROM cs2002.yakga WHERE ya_cymd = '{SugaMax}'")

            If SugaCnt <> DbCnt Then
                TableCreate(myCon, "", WSREC.DBDir, "ysch")
                Dim frm = New frm약수가업데이트()
                frm.YakgaAdd(otherConn, Cymd1, Cymd2, 3, False, Gno1, True, False)
                frm.Dispose()

                If otherConn.State = ConnectionState.Open Then
                    otherConn.Close()

                End If

                If otherConn IsNot Nothing Then
                    otherConn.Dispose()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Maps the trimmed codes "01" to "14" to fixed category labels. Any other code gives "".
    ''' </summary>
    Public Function ccGubunNameSeek(Gubun As String) As String

        Select Case Trim(Gubun)
            Case "01"
                Return "증상분류"
            Case "02"
                Return "차트증상분류"
            Case "03"
                Return "경과기록분류"
            Case "04"
                Return "의사지시기록"
            Case "05"
                Return "PT 경과기록"
            Case "06"
                Return "PT 지시오더"
            Case "07"
                Return "간호기록"
            Case "08"
                Return "예약상세사유"
            Case "09"
                Return "사회사업 상담"
            Case "10"
                Return "차트 P/I 분류"
            Case "11"
                Return "차트 P/Hx 분류"
            Case "12"
                Return "차트 S/Hx 분류"
            Case "13"
                Return "차트 F/Hx 분류"
            Case "14"
                Return "차트 ROS 분류"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' A standard Win32 message: wParam 0 stops a window from repainting and 1 lets it repaint
    ''' again.
    ''' </summary>
    Const WM_SETREDRAW As Integer = &HB 'Redraw를 위한 메세지 번호

    '그리기 가능 상태로 만듦
    Public Sub ResumeDrawing(ByVal Target As Control, ByVal Redraw As Boolean)

        '5. 요청한 컨트롤에 WM_SETREDRAW 메시지를 날림 w_parameter return value =  1 혹은 0 (ex: 1=>True, 0=>False) - SendMessage의 w_parameter 에는 Pointer값이 와서 0,1이 아님. '

        Dim RetValue As Integer = SendMessage(Target.Handle, WM_SETREDRAW, 1, 0)

        '6. 그리기가 완료 되었으므로 Refresh() 수행'

        If Redraw Then Target.Refresh()
    End Sub


    '지정한 컨트롤의 그리기 기능을 0 으로 만듦 
    Public Sub SuspendDrawing(ByVal Target As Control)

        '1. RetValue 를  SendMessage에 WM_SETREDRAW, 0, 0으로 요청, MSDN 설명은 SendMessage 참조 URL : http://www.pinvoke.net/default.aspx/user32/SendMessage.html'

        Dim RetValue As Integer = SendMessage(Target.Handle, WM_SETREDRAW, 0, 0)
    End Sub
    '지정한 컨트롤의 그리기 기능을 1 로 만듦 
    Public Sub ResumeDrawing(ByVal Target As Control)

        '4. Parameter인 Target 에 1을 넣어 주어서 SetRedrawOn 함수 호출'

        ResumeDrawing(Target, True)

    End Sub

    ''' <summary>
    ''' The percentage uses integer division: 37 of 120 gives 3700 \ 120 = 30. A LoopCount of 1 or
    ''' less resets and shows the bar first. MaxCount 0 returns early, which avoids dividing by
    ''' zero. The bar is updated only when the rate changes, and it is hidden at 100. DoEvents lets
    ''' the form repaint during long loops.
    ''' </summary>
    Public Sub BarSeek(Bar As Object, MaxCount As Integer, LoopCount As Integer)
        If MaxCount = 0 Then Exit Sub

        Application.DoEvents()

        If LoopCount <= 1 Then
            Bar.Visible = True
            Bar.TextVisible = True
            Bar.Maximum = 100
            Bar.Value = 0
            Bar.Text = "0%"
        End If

        Dim Rate As Integer = (LoopCount * 100) \ MaxCount

        If Bar.Value <> Rate Then
            Bar.Value = Rate
            Bar.Text = Rate & "%"
            If Rate = 100 Then
                Bar.Visible = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' Compares without regard to case, but Str is not trimmed for the comparison, so " Y" does not
    ''' match "Y". A blank Str is always False, even when Gubun is blank too.
    ''' </summary>
    Public Function CheckSeek(Str As String, Gubun As String) As Boolean
        If Trim(Str) <> "" Then
            If UCase(Str) = UCase(Gubun) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Appends the user in brackets, for example "Orders" and "u1" give "Orders[u1]". This happens
    ''' only when WSREC.PassYn is True and UserID is not blank.
    ''' </summary>
    Friend Function SetFormText(FormText As String, UserID As String)
        If WSREC.PassYn = True And Trim(UserID) <> "" Then
            Return FormText & "[" & UserID & "]"
        Else
            Return FormText
        End If
    End Function

    Public Function QualityNameSeek(quality As Integer, ymd As String) As String

        ' ymd is compared as a string against a yyyyMMdd cutoff. From the cutoff onward there are
        ' six grades, and before it there are four grades with smaller percentages. Grade 2 gives
        ' "2등급(6%)" in the first case and "2등급(3%)" in the second. Any other grade gives "해당없음".
        If Trim(ymd) >= "20240101" Then
            Select Case quality
                Case 1
                    Return quality & "등급(8%)"
                Case 2
                    Return quality & "등급(6%)"
                Case 3
                    Return quality & "등급(4%)"
                Case 4
                    Return quality & "등급(3%)"
                Case 5
                    Return quality & "등급(2%)"
                Case 6
                    Return quality & "등급(1%)"
                Case Else
                    Return "해당없음"
            End Select
        Else
            Select Case quality
                Case 1
                    Return quality & "등급(4%)"
                Case 2
                    Return quality & "등급(3%)"
                Case 3
                    Return quality & "등급(2%)"
                Case 4
                    Return quality & "등급(1%)"
                Case Else
                    Return "해당없음"
            End Select
        End If

    End Function

    ''' <summary>
    ''' The "all" item has an empty value. In VB an empty string equals Nothing, so a saved empty
    ''' selection is not restored and only a real code is reselected.
    ''' </summary>
    Friend Sub HCodeComboSet(cmb As DevExpress.XtraEditors.ComboBoxEdit, Optional NotALL As Boolean = False, Optional TableName As String = "kt")
        Dim sCode As String = cmb.GetValue
        cmb.Properties.Items.Clear()
        If Not NotALL Then cmb.AddItem("", "   전체")

        Dim codes As List(Of (String, String)) = KtRepository.GetHCodes(TableName)

        For Each item As (Code As String, Name As String) In codes
            cmb.AddItem(item.Code, $"{item.Code} {item.Name}")
        Next

        If sCode <> Nothing Then cmb.SetValue(sCode)
    End Sub

    ''' <summary>
    ''' This ComboBoxEx overload does not keep the previous selection. Each item is a single string
    ''' with the code and the name separated by a space.
    ''' </summary>
    Friend Sub HCodeComboSet(cmbObj As ComboBoxEx, Optional NotALL As Boolean = False, Optional TableName As String = "kt")
        cmbObj.SelectedIndex = -1
        cmbObj.Text = ""
        cmbObj.Items.Clear()
        If Not NotALL Then cmbObj.Items.Add("   전체")

        Dim codes As List(Of (String, String)) = KtRepository.GetHCodes(TableName)

        For Each item As (Code As String, Name As String) In codes
            cmbObj.Items.Add($"{item.Code} {item.Name}")
        Next
    End Sub

    ''' <summary>
    ''' The list depends on hCode. A blank hCode leaves only the optional "all" item and drops the
    ''' earlier selection, because the restore happens only inside the branch.
    ''' </summary>
    Friend Sub mCodeComboSet(cmb As DevExpress.XtraEditors.ComboBoxEdit, hCode As String, Optional NotALL As Boolean = False, Optional TableName As String = "kt")
        Dim sCode As String = cmb.GetValue
        cmb.Properties.Items.Clear()
        If Not NotALL Then cmb.AddItem("", "   전체")

        If Trim(hCode) <> "" Then
            Dim codes As List(Of (String, String)) = KtRepository.GetMCodes(TableName, hCode)

            For Each item As (Code As String, Name As String) In codes
                cmb.AddItem(item.Code, $"{item.Code} {item.Name}")
            Next

            If sCode <> Nothing Then cmb.SetValue(sCode)
        End If
    End Sub

    ''' <summary>
    ''' The same as the DevExpress overload above, but the earlier selection and text are always
    ''' cleared.
    ''' </summary>
    Friend Sub mCodeComboSet(cmbObj As ComboBoxEx, hCode As String, Optional NotALL As Boolean = False, Optional TableName As String = "kt")
        cmbObj.SelectedIndex = -1
        cmbObj.Text = ""
        cmbObj.Items.Clear()
        If Not NotALL Then cmbObj.Items.Add("   전체")

        If Trim(hCode) <> "" Then
            Dim codes As List(Of (String, String)) = KtRepository.GetMCodes(TableName, hCode)

            For Each item As (Code As String, Name As String) In codes
                cmbObj.Items.Add($"{item.Code} {item.Name}")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Integer division maps months to quarters: 1 to 3 give 1, and 8 gives (7 \ 3) + 1 = 3.
    ''' </summary>
    Public Function GetBungi(month As Integer) As Integer
        Return (month - 1) \ 3 + 1
    End Function

    ''' <summary>
    ''' For a date in August the quarter is 3, so the months run from 7 to 9. The result is July 1
    ''' and September 30 of that year as yyyyMMdd strings, and DaysInMonth supplies the last day.
    ''' </summary>
    Public Function GetYmdRangeOfBungi(dte As Date) As (String, String)
        Dim endMonth As Integer = GetBungi(dte.Month) * 3
        Dim startMonth As Integer = endMonth - 2
        Dim startDate As New Date(dte.Year, startMonth, 1)
        Dim endDate As New Date(dte.Year, endMonth, Date.DaysInMonth(dte.Year, endMonth))
        Return ($"{startDate:yyyyMMdd}", $"{endDate:yyyyMMdd}")
    End Function

    ''' <summary>
    ''' The text goes into Tag so Bar_CustomDisplayText can show it. For a value of 0, jumping to
    ''' 100 first makes the assignment of 0 a real change even when the bar already sits at 0. CInt
    ''' uses banker's rounding, so 50.5 becomes 50.
    ''' </summary>
    Friend Sub Display(ByVal bar As ProgressBarControl, value As Single, text As String)
        bar.Tag = text
        If value = 0 Then bar.Position = 100
        bar.Position = CInt(value)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Strips "%" from the default text and, when what remains equals EditValue, shows the Tag text
    ''' instead. Example: after Display(bar, 40, "Loading"), "40%" becomes "40", which matches, so
    ''' "Loading" is shown.
    ''' </summary>
    Friend Sub Bar_CustomDisplayText(ByVal sender As Object, ByVal e As CustomDisplayTextEventArgs)
        Dim barControl As ProgressBarControl = CType(sender, ProgressBarControl)
        Dim displayText As String = e.Value.ToString()

        If displayText.Contains("%") Then
            displayText = displayText.Replace("%", "")
        End If

        If displayText = barControl.EditValue Then
            e.DisplayText = barControl.Tag?.ToString()
        End If
    End Sub

End Module
