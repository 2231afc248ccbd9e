' Edit-side handlers of the symptom registration form, all working against the `cc` table. One
' delete path removes a single record keyed by section, code and 진료실. The other collects the rows
' selected in whichever sheet `nTab` points at, asks for confirmation, then removes them in one
' parameterized batch. Both delete paths finish by calling Init and GbSec to reset and reload the
' form. ListOfBunryu rebuilds DetailSpread as a collapsible tree of J/L/M/S header rows over code
' rows, and the checkbox handlers use the back-reference columns it writes to hide and show each
' block.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModels.Cs2002
Imports pelnodexVarSetup
Imports DevExpress.XtraEditors.Repository
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Partial Public Class frm증상등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Looks up cc_myung2 for a code in section '07'; a null code is queried as "", and when no row
    ''' matches the result is "".
    ''' </summary>
    Private Function GetMyung2(ByVal Code As String) As Object
        'CC테이블에서 사용자 코드 리턴
        Dim SQL As String = String.Format(" SELECT cc_myung2 FROM cc  
    WHERE cc_gubun = '07' 
    AND cc_code = '{0}'", MySqlHelper.EscapeString(If(Code, "")))


        ' The Using block closes the reader even if Read or the field access throws.
        Using MyReader As MySqlDataReader = modCommon.MyReader(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
            If MyReader.Read() Then
                ' Appending "" turns a DBNull field into an empty string before Trim.
                GetMyung2 = Trim(MyReader("cc_myung2") & "")
            Else
                GetMyung2 = ""
            End If
        End Using
    End Function

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub Delete(ccrList As List(Of Cc))
        Try
            ' GetSelectedRecords returns Nothing when the user answers No and an empty list when
            ' nothing usable was selected; either way this exit also skips the Init/GbSec refresh.
            If ccrList Is Nothing OrElse ccrList.Count = 0 Then Exit Sub
            Dim SQL As String = " DELETE FROM cc 
      WHERE cc_gubun = @Gubun
      AND cc_code = @Code
      AND cc_jinchal = @Jinchal
      "
            modCommon.DpExecute(modCommon.myCon, SQL, ccrList, "cs2002")
            modCommon.Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
        Catch ex As Exception
            modCommon.ErrLog2(ex.Message, True)
        End Try

        ' The refresh runs after success and after a logged failure alike.
        Init()
        GbSec()
    End Sub

    ''' <summary>
    ''' Single-record delete; isAllDelete suppresses both the Yes/No prompt and the completion
    ''' message so callers can loop without dialogs.
    ''' </summary>
    Private Sub Delete(ByVal Gubun As String, ByVal Code As String, ByVal Jinchal As String, Optional isAllDelete As Boolean = False)
        If modCommon.AuthChk(CurrentUser, "증상등록", "d", True) = False Then Exit Sub

        ' String comparison: a blank room, or any value sorting below "01" such as "0", becomes
        ' "00"; "1" sorts above "01" and is kept as is.
        If Trim(Jinchal) < "01" Then Jinchal = "00"

        If isAllDelete = False AndAlso modCommon.Msg(" '" & Code & "' 을(를) 삭제 하시겠습니까? ", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Dim SQL As String = " DELETE FROM cc "
        ' Every value is escaped and a Nothing argument is treated as "", so the WHERE clause
        ' always has three quoted terms.
        SQL &= $" WHERE cc_gubun = '{MySqlHelper.EscapeString(If(Gubun, ""))}' "
        SQL &= $" AND cc_code = '{MySqlHelper.EscapeString(If(Code, ""))}' "
        SQL &= $" AND cc_jinchal = '{MySqlHelper.EscapeString(If(Jinchal, ""))}' "

        Try
            modCommon.My_EXECUTE(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
            If isAllDelete = False Then
                modCommon.Msg("삭제되었습니다. ", MessageBoxButtons.OK, 1, "")
            End If

        Catch ex As Exception
            modCommon.ErrLog2(ex.Message, True)
        End Try

        ' Like the batch overload, the form is reset and reloaded whether or not the DELETE
        ' succeeded.
        Init()
        GbSec()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click

        Dim ccr As New ccRecord

        ' Only the first two characters of the section value and of the room text are used as
        ' keys, so both combos are expected to start with a two-character code.
        ccr.Gubun = Strings.Left(Trim(cmbGbSection.GetValue()), 2)
        ccr.Code = Trim(txtCode.Text)
        ccr.Jinchal = Strings.Left(Trim(cmbJinchal.Text), 2)

        ' An empty code is rejected here before Delete's permission check and confirmation are
        ' reached.
        If ccr.Code = "" Then
            modCommon.Msg("코드를 입력하세요.", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If

        Delete(ccr.Gubun, ccr.Code, ccr.Jinchal, False)
    End Sub

    ''' <summary>
    ''' Builds one Cc per selected row of the sheet for the current tab and asks once for
    ''' confirmation; rows with an empty code are dropped, which excludes the J/L/M/S header rows
    ''' ListOfBunryu writes without a 코드 value.
    ''' </summary>
    Private Function GetSelectedRecords() As List(Of Cc)

        Dim ccrList As New List(Of Cc)
        ' Tab 0 reads SymptomSheet; any other tab reads the grouped DetailSpread.
        Dim shMaster As SheetView = If(nTab = 0, SymptomSheet.ActiveSheet, DetailSpread.ActiveSheet)
        Dim selectedCodes As New List(Of String)

        With shMaster
            Dim selections = .GetSelections
            ' With no selection the empty list is returned without showing the prompt.
            If selections Is Nothing OrElse selections.Length = 0 Then Return ccrList

            ' Selection ranges and the rows inside each range are walked from last to first.
            For idx As Integer = UBound(selections) To LBound(selections) Step -1
                For Row As Integer = selections(idx).Row + selections(idx).RowCount - 1 To selections(idx).Row Step -1
                    Dim ccr = New Cc
                    Select Case nTab
                        Case 0
                            ccr.Gubun = Strings.Left(Trim(cmbGbSection.GetValue()), 2)
                            ' On tab 0 the code is read from column 1 by index, while the room
                            ' goes through the named 진료실 column.
                            ccr.Code = Trim(.Cells(Row, 1).Value)
                            ccr.Jinchal = Strings.Left(Trim(modComSpread.CellX(shMaster, Row, "진료실").Value), 2)
                        Case Else
                            ' On the detail tab both code and room are located by column name, so
                            ' reordering columns there does not break this path.
                            ccr.Code = Trim(.Cells(Row, .Columns("코드").Index).Value)
                            ccr.Gubun = Strings.Left(cmbGbSection.GetValue(), 2)
                            ccr.Jinchal = Strings.Left(.Cells(Row, .Columns("진료실").Index).Value, 2)
                    End Select

                    If Not String.IsNullOrEmpty(ccr.Code) Then
                        ccrList.Add(ccr)
                        selectedCodes.Add(ccr.Code)
                    End If
                Next
            Next
        End With

        ' The prompt shows each code once, sorted, but ccrList keeps every selected row, so one
        ' code under two rooms still yields two deletes.
        Dim uniqueCodes As List(Of String) = selectedCodes.Distinct().OrderBy(Function(c) c).ToList()
        Dim codeListText As String = ""

        ' Example: seven distinct codes show the first five as [code] lines followed by "...".
        If uniqueCodes.Count > 5 Then
            codeListText = String.Join(Environment.NewLine, uniqueCodes.Take(5).Select(Function(c) $"[{c}]")) & Environment.NewLine & "..."
        Else
            codeListText = String.Join(Environment.NewLine, uniqueCodes.Select(Function(c) $"[{c}]"))
        End If

        ' If the selection held only header rows, the prompt still appears with an empty list and
        ' the batch Delete then exits on the empty list.
        If modCommon.Msg($"----------------삭제목록----------------
{codeListText}
선택한 코드를 삭제 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Return Nothing
        End If

        Return ccrList

    End Function

    ''' <summary>
    ''' Permission is checked before any prompt, so a user without delete rights never sees the
    ''' confirmation list.
    ''' </summary>
    Private Sub RightDel()
        If modCommon.AuthChk(CurrentUser, "증상등록", "d", True) = False Then Exit Sub
        Dim ccrList = GetSelectedRecords()

        Delete(ccrList)


    End Sub
    ''' <summary>
    ''' Popup menu item shown by the right-click handler on the spreads.
    ''' </summary>
    Private Sub cmdCodeDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCodeDel.ItemClick
        RightDel()

    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds DetailSpread for one section as a tree: a J row per room, then L, M and S header
    ''' rows for large, middle and small groups, then one C row per code.
    ''' </summary>
    Private Sub ListOfBunryu(ByVal sectionCode As String)
        Dim JGubun = ""
        Dim LGubun = ""
        Dim MGubun = ""
        Dim SGubun = ""
        Dim ccr As ccRecord
        Dim dt As DataTable
        Dim SQL As String

        Dim GbName = Strings.Left(cmbGbSection.GetValue(), 2)

        ccr.LgroupName = ""
        ccr.MgroupName = ""
        ccr.SgroupName = ""
        ccr.JinchalName = ""


        ' Header text, the label and the 간호활동 column depend on which nursing mode flag is set;
        ' only 병동간호묶음세트사용 shows 간호활동.
        With DetailSpread.ActiveSheet
            .RowCount = 0
            If 병동간호묶음세트사용 Then '병동간호묶음세트 사용중
                .Columns("간호활동").Visible = True
                .ColumnHeader.Cells(0, 3).Text = "간호문제"
                Me.LabelControl9.Text = "간호문제"
            ElseIf 외래간호기록 Then '외래간호기록 사용중
                .ColumnHeader.Cells(0, 3).Text = "간호문제"
                .Columns("간호활동").Visible = False
                LabelControl9.Text = "간호문제"
            Else
                .Columns("간호활동").Visible = False
                .ColumnHeader.Cells(0, 3).Text = "증상내용"
                LabelControl9.Text = "증상내용"
            End If


        End With
        ' Today's date is passed to JinchalMyungSeek when room names are resolved below.
        Dim xToday = Format(Date.Now, "yyyyMMdd")

        SQL = " SELECT cc_jinchal, cc_bunryu, cc_etc2, cc_etc3, cc_code, cc_etc1, cc_myung, cc_myung2 FROM cc "
        SQL &= " WHERE cc_gubun = '" & MySqlHelper.EscapeString(If(sectionCode, "")) & "' "
        ' The sort order is required: headers are inserted only when a key differs from the
        ' previous row's, so each room and group must be contiguous or its header would repeat.
        SQL &= " ORDER BY cc_jinchal ASC, cc_bunryu ASC, cc_etc2 ASC, cc_etc3 ASC, cc_code ASC "

        dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        ' With no rows the sheet stays empty because RowCount was already reset to 0.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' i is the next row to write; m1 to m4 hold the row index of the latest J, L, M and S
        ' header, written into R to R3 of later rows as back-references.
        Dim i As Integer
        Dim m1 As Integer
        Dim m2 As Integer
        Dim m3 As Integer
        Dim m4 As Integer
        With DetailSpread.ActiveSheet
            For Each Dr As DataRow In dt.Rows
                ccr.Jinchal = Trim(Dr("cc_jinchal") & "")
                ccr.Lgroup = Trim(Dr("cc_bunryu") & "")
                ccr.Mgroup = Trim(Dr("cc_etc2") & "")
                ccr.Sgroup = Trim(Dr("cc_etc3") & "")

                ccr.Code = Trim(Dr("cc_code") & "")
                ccr.Name = Trim(Dr("cc_etc1") & "")
                ccr.Myung = Trim(Dr("cc_myung") & "")

                If 병동간호묶음세트사용 Then
                    ccr.Myung2 = Trim(Dr("cc_myung2") & "")
                End If

                ' i = 0 forces a J header for the first record; a room whose value is 0 under Val,
                ' such as "00", is captioned 전체.
                If i = 0 OrElse Trim(JGubun) <> Trim(ccr.Jinchal) Then
                    If Val(ccr.Jinchal) = 0 Then
                        ccr.JinchalName = "전체"
                    Else
                        ccr.JinchalName = JinchalMyungSeek(ccr.Jinchal, xToday)
                    End If

                    .RowCount = i + 1
                    ChkSetting(ccr.JinchalName, i, 0)
                    ' A J header spans all six visible columns and resets the lower group keys so
                    ' the levels below restart under the new room.
                    .AddSpanCell(i, 0, 1, 6)

                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "구").Value = "J"
                    JGubun = Trim(ccr.Jinchal)
                    LGubun = ""
                    MGubun = ""
                    SGubun = ""
                    ccr.LgroupName = ""
                    ccr.MgroupName = ""
                    ccr.SgroupName = ""
                    m1 = i
                    i = i + 1
                End If

                ' i = m1 + 1 holds right after a J header, forcing an L header even when the
                ' large-group key equals the one ending the previous room, e.g. records (01, A)
                ' then (02, A).
                If i = m1 + 1 OrElse Trim(LGubun) <> Trim(ccr.Lgroup) Then
                    If Trim(ccr.Lgroup) = "" Then
                        ccr.LgroupName = "미등록"
                    Else
                        ccr.LgroupName = groupNameSeek(sectionCode, "00", 0, ccr.Lgroup, "", "", False)
                    End If

                    .RowCount = i + 1
                    ChkSetting(ccr.LgroupName, i, 1)
                    .AddSpanCell(i, 1, 1, 5)
                    ' L rows point back to their room header through R.
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "R").Value = m1
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "구").Value = "L"
                    LGubun = Trim(ccr.Lgroup)
                    MGubun = ""
                    SGubun = ""
                    ccr.MgroupName = ""
                    ccr.SgroupName = ""
                    m2 = i
                    i = i + 1
                End If


                ' An M header appears whenever the middle key differs from the last one seen; J
                ' and L headers reset that key to "".
                If Trim(MGubun) <> Trim(ccr.Mgroup) Then
                    If Trim(ccr.Mgroup) = "" Then
                        ccr.MgroupName = "미등록"
                    Else
                        ccr.MgroupName = groupNameSeek(sectionCode, "00", 1, ccr.Mgroup, "", "", False)
                    End If

                    .RowCount = i + 1
                    ChkSetting(ccr.MgroupName, i, 2)
                    ' Columns 0–1 are merged so the caption starts at column 2, one step deeper
                    ' than the L row.
                    .AddSpanCell(i, 0, 1, 2)
                    .AddSpanCell(i, 2, 1, 4)
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "R").Value = m1
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "R1").Value = m2
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "구").Value = "M"
                    MGubun = Trim(ccr.Mgroup)
                    SGubun = ""
                    ccr.SgroupName = ""
                    m3 = i
                    i = i + 1
                End If

                If Trim(SGubun) <> Trim(ccr.Sgroup) Then
                    If Trim(ccr.Sgroup) = "" Then
                        ccr.SgroupName = "미등록"
                    Else
                        ccr.SgroupName = groupNameSeek(sectionCode, "00", 2, ccr.Sgroup, "", "", False)
                    End If
                    ' S headers store all three ancestor rows so any level can collapse them.
                    .RowCount = i + 1
                    ChkSetting(ccr.SgroupName, i, 3)
                    .AddSpanCell(i, 0, 1, 3)
                    .AddSpanCell(i, 3, 1, 3)
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "R").Value = m1
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "R1").Value = m2
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "R2").Value = m3
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "구").Value = "S"
                    SGubun = Trim(ccr.Sgroup)
                    m4 = i
                    i = i + 1
                End If
                ' Code row: columns 0–3 are merged, and the raw keys, resolved names and all four
                ' back-references are stored in its cells for later lookups.
                .RowCount = i + 1
                .AddSpanCell(i, 0, 1, 4)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "이름").Value = Trim(ccr.Name)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "증상내용").Value = Trim(ccr.Myung)
                If 병동간호묶음세트사용 Then
                    modComSpread.CellX(DetailSpread.ActiveSheet, i, "간호활동").Value = Trim(ccr.Myung2)
                End If
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "진료실").Value = ccr.Jinchal
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "대분류1").Value = ccr.Lgroup
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "중분류1").Value = ccr.Mgroup
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "소분류1").Value = ccr.Sgroup
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "코드").Value = Trim(ccr.Code)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "구").Value = "C"

                modComSpread.CellX(DetailSpread.ActiveSheet, i, "진료실명").Value = Trim(ccr.JinchalName)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "대분류2").Value = Trim(ccr.LgroupName)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "중분류2").Value = Trim(ccr.MgroupName)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "소분류2").Value = Trim(ccr.SgroupName)
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "R").Value = m1
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "R1").Value = m2
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "R2").Value = m3
                modComSpread.CellX(DetailSpread.ActiveSheet, i, "R3").Value = m4

                ' Row height is the preferred height for the wrapped content plus 7.
                .Rows(i).Height = .GetPreferredRowHeight(i) + 7
                i = i + 1
            Next
        End With
        dt = Nothing

    End Sub
    ''' <summary>
    ''' Turns a header cell into a checkbox showing GroupName, with the minus image for the checked
    ''' state and the plus image for unchecked.
    ''' </summary>
    Private Sub ChkSetting(ByVal GroupName As String, ByVal i As Integer, ByVal Idx As Integer)
        Dim Chk As New CheckBoxCellType

        Chk.Caption = GroupName

        Chk.Picture(FarPoint.Win.CheckBoxPictureIndex.[True]) = My.Resources.out_minuscol
        Chk.Picture(FarPoint.Win.CheckBoxPictureIndex.TruePressed) = My.Resources.out_minuscol
        Chk.Picture(FarPoint.Win.CheckBoxPictureIndex.[False]) = My.Resources.out_pluscol
        Chk.Picture(FarPoint.Win.CheckBoxPictureIndex.FalsePressed) = My.Resources.out_pluscol

        DetailSpread.ActiveSheet.Cells(i, Idx).CellType = Chk
    End Sub

    ''' <summary>
    ''' A value of True after the click hides the block, False shows it; the Gubun 0 pass updates
    ''' column 21 before the Gubun 1 pass sets visibility, and that order is needed.
    ''' </summary>
    Private Sub sprJo1_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles DetailSpread.ButtonClicked
        Dim bVisible As Boolean
        With DetailSpread.ActiveSheet
            If .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = True Then
                bVisible = False
            Else
                bVisible = True
            End If

            ChkVisible(bVisible, 0)
            ChkVisible(bVisible, 1)

        End With

    End Sub
    ''' <summary>
    ''' Scans rows below the active header, reading the column 17 to the right of the clicked one as
    ''' a row index; column 21 records which header collapsed a row.
    ''' </summary>
    Private Sub ChkVisible(ByVal nVisible As Boolean, Optional ByVal Gubun As Integer = 0)
        With DetailSpread.ActiveSheet


            For i = .ActiveRowIndex + 1 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' The scan ends at the first row without a numeric value there, limiting it to the
                ' clicked header's block.
                If Not IsNumeric(.Cells(i, .ActiveColumnIndex + 17).Value) Then Exit For
                If Gubun Then '소분류 // 숨김
                    If CInt(.Cells(i, .ActiveColumnIndex + 17).Value) = .ActiveRowIndex Then
                        ' Only rows whose back-reference is the clicked header and that are not
                        ' held by another collapse (column 21 empty or equal to this header)
                        ' change visibility.
                        If Val(.Cells(i, 21).Value) = 0 Or Val(.Cells(i, 21).Value) = .ActiveRowIndex Then
                            .Rows(i).Visible = nVisible

                        End If
                    End If
                Else
                    ' When hiding, column 21 takes the clicked row if empty or smaller, so the
                    ' nearest collapsing header wins; when showing, it is cleared only if this
                    ' header set it.
                    If nVisible = False Then
                        If Trim(.Cells(i, 21).Value) = "" Or Val(.Cells(i, 21).Value) < .ActiveRowIndex Then
                            .Cells(i, 21).Value = .ActiveRowIndex
                        End If
                    Else
                        If .ActiveRowIndex = Val(.Cells(i, 21).Value) Then
                            .Cells(i, 21).Value = ""
                        End If

                    End If

                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Entry point for callers: selects the section, switches the room label and its loader per
    ''' section code, and pre-fills the name fields.
    ''' </summary>
    Public Sub InputData(Optional ByVal Gubun As String = "",
                         Optional ByVal Myung As String = "",
                         Optional ByVal Myung2 As String = "")
        ' A blank Gubun leaves the section combo as it is.
        If Trim(Gubun) <> "" Then
            cmbGbSection.SetValue(If(Gubun = "", "01", Gubun))
        End If

        Select Case Trim(Gubun)
            Case "05"
                Me.lblJinchal.Text = "지 원 실"
                JiwonLoad("04")
            Case "07"
                Me.lblJinchal.Text = "병    동"
                JiwonLoad("11")
            Case "08"
                Me.lblJinchal.Text = "예약구분"
                ykLoad()
        End Select

        ' The title drops the first three characters of the combo text.
        lblTitle.Text = Mid(Me.cmbGbSection.Text, 4)

        If Trim(Myung) <> "" Then
            txtMyung.Text = Trim(Myung)
        End If

        If (병동간호묶음세트사용 = False) And Trim(Myung) <> "" Then
            txtMyung.Text = Trim(Myung)
        End If

        ' With 병동간호묶음세트사용 set, both fields are overwritten, even with blank values.
        If 병동간호묶음세트사용 = True Then
            txtMyung.Text = Trim(Myung)
            txtMyung2.Text = Trim(Myung2)
        End If

    End Sub

    Private Sub sTabCC_SelectedTabChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles sTabCC.SelectedPageChanged
        If SelectBool Then
            ListLoad("", "", "")
        End If


        ' Excel, print, preview and print-setup buttons are enabled only on tab 0.
        If nTab = 0 Then
            cmdExcel.Enabled = True
            cmdPrint.Enabled = True
            cmdPreview.Enabled = True
            cmdPrtSet.Enabled = True
        Else
            cmdExcel.Enabled = False
            cmdPrint.Enabled = False
            cmdPreview.Enabled = False
            cmdPrtSet.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' A left click on a column header sorts; SetActiveCell_Rclick runs before the delete popup,
    ''' which is shown only for right clicks on cells.
    ''' </summary>
    Private Sub sprJo_CellClick(sender As Object, e As CellClickEventArgs) Handles GeneralSpread.CellClick, DetailSpread.CellClick
        If e.ColumnHeader And e.Button = MouseButtons.Left Then
            modComSpread.SpreadSort(sender, e)
        End If
        SetActiveCell_Rclick(sender, e)
        If e.ColumnHeader = False And e.Button = MouseButtons.Right Then
            popDeleteCode.ShowPopup(Cursor.Position)
        End If
    End Sub
    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave
        ' The code is normalized through NumFormat whenever the field loses focus.
        txtCode.Text = modCommon.NumFormat(txtCode.Text)
    End Sub

    Private Sub cmdGroup_Click(sender As Object, e As EventArgs) Handles cmdGroup.Click
        ' Nothing is opened if frm묶음그룹등록 is already active.
        If modCommon.FormActing("frm묶음그룹등록") Then Exit Sub

        Dim f = New frm묶음그룹등록
        With f
            .cUsrR = CurrentUser
            ' The group form gets the two-character section code and the combo text from the third
            ' character on, trimmed.
            .GbSection = Strings.Left(cmbGbSection.GetValue, 2)
            .GbSectionName = Trim(Mid(cmbGbSection.Text, 3))
            .firstSetting()
            .ProMyung = "증상등록"
            ' ShowDialog blocks until the group form closes, after which it is disposed here.
            .ShowDialog()
            .Dispose()

        End With

    End Sub

    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        ' Enter in the name field moves focus to the next control like Tab.
        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{tab}")
        End If
    End Sub

End Class
