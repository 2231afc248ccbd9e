' Lets the user browse, print and export bundled prescription data held in two grids. _sprMc holds
' the detailed layout and _sprMc1 the title layout, and the optAllPrint/optTitlePrint pair decides
' which grid is shown, printed or exported. The shared SearchCancel flag is set by Cancel and by
' switching options, and cleared just before a search runs. Double-clicking a code opens frm묶음등록한방
' for that code. Print uses the combo values, the code range and the date in _dtiYmd to build its
' header.
Imports DevExpress.XtraBars.Alerter
Imports pelnodexVarSetup
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm묶음출력한방
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cmdExcel As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrtSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents optAllPrint As System.Windows.Forms.RadioButton
    Friend WithEvents cmdStart As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Shared by both grids. The cell text is read from the active row and column, not from e.Row.
    ''' _sprMc reacts only in column 0, and _sprMc1 only in columns 0, 2 and 4.
    ''' </summary>
    Private Sub sprMc_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles _sprMc.CellDoubleClick, _sprMc1.CellDoubleClick
        Dim CodeStr As String
        Dim ActSht = sender.ActiveSheet

        ' GetLastNonEmptyRow returns -1 when no cell holds data, so a double-click on an empty
        ' grid does nothing.
        If ActSht.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Exit Sub

        Select Case sender.Name
            Case _sprMc.Name
                If ActSht.ActiveColumnIndex <> 0 Then Exit Sub
            Case _sprMc1.Name
                Select Case e.Column
                    Case 0, 2, 4
                    Case Else
                        Exit Sub
                End Select
            Case Else
                Exit Sub
        End Select
        CodeStr = ActSht.Cells(ActSht.ActiveRowIndex, ActSht.ActiveColumnIndex).Text

        If CodeStr = "" Then Exit Sub
        ' Setting Cancel stops the grid's own double-click handling once the click has been
        ' accepted.
        e.Cancel = True

        ' The editor opens at the top-left corner. Show runs before Ohno(CodeStr), and txtCode is
        ' filled after Ohno.
        With New frm묶음등록한방
            .UserRecord = _currentUser
            .Location = New Point(0, 0)
            .StartPosition = FormStartPosition.Manual
            .Show()
            .Ohno(CodeStr)
            .txtCode.Text = CodeStr
            .Activate()
        End With
        ActSht = Nothing
    End Sub

    ''' <summary>
    ''' Shared by the Start and End buttons. Only the sender's name decides which text box receives
    ''' the result.
    ''' </summary>
    Private Sub cmdStartEnd_Click(sender As Object, e As System.EventArgs) Handles cmdStart.Click, cmdEnd.Click
        Dim 처방Code As Object = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim SeekStr As String = ""
        Dim SeekType As Integer
        Dim Jin As String = Strings.Left(cmbJinchal.GetValue, 2)

        처방Code.McSearch(WSREC, myCon, "H", "", SeekStr)

        ' SeekStr is split on "^" and field SeekType is taken. For example, with optMyung checked,
        ' "A01^X" yields "X"; otherwise it yields "A01".
        If optMyung.Checked Then SeekType = 1 Else SeekType = 0
        ' An empty SeekStr after the search leaves both text boxes unchanged.
        If SeekStr = "" Then Exit Sub

        If sender.Name = cmdStart.Name Then
            txtStart.Text = Strings.Split(SeekStr, "^")(SeekType)
        Else
            txtEnd.Text = Strings.Split(SeekStr, "^")(SeekType)
        End If
    End Sub

    ''' <summary>
    ''' Setting RowCount to 0 first discards every row and its contents. Restoring 30000 rows then
    ''' leaves each grid blank but still sized for data.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        SearchCancel = True
        ProgressBar.Position = 0
        ProgressBar.Visible = False
        txtStart.Text = ""
        txtEnd.Text = ""
        _sprMc.ActiveSheet.RowCount = 0
        _sprMc.ActiveSheet.RowCount = 30000

        _sprMc1.ActiveSheet.RowCount = 0
        _sprMc1.ActiveSheet.RowCount = 30000
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdShow_Click(sender As System.Object, e As System.EventArgs) Handles cmdShow.Click
        ' The flag is cleared first so that an earlier cancel does not stop the search started by
        ' the parameterless overload.
        SearchCancel = False
        CmdShow_Click()
    End Sub

    Private Sub optAllPrint_CheckedChanged(sender As Object, e As EventArgs) Handles optAllPrint.CheckedChanged, optTitlePrint.CheckedChanged
        ' The handler skips the option being unchecked and any change made while FormLoadchk is
        ' False, so it acts once per switch.
        If FormLoadchk = False OrElse sender.Checked = False Then Exit Sub
        SearchCancel = True

        If optAllPrint.Checked Then
            _sprMc1.Visible = False
            _sprMc.Visible = True
            _sprMc.ActiveSheet.RowCount = 0
            _sprMc.ActiveSheet.RowCount = 30000
        Else
            _sprMc.Visible = False
            _sprMc1.Visible = True

            _sprMc1.ActiveSheet.RowCount = 0
            _sprMc1.ActiveSheet.RowCount = 30000

        End If
    End Sub

    ''' <summary>
    ''' Chooses the grid from the print option, fixes its column widths for paper, and hands it to
    ''' PrtSet. Preview and ShowPrtDialog are passed through unchanged.
    ''' </summary>
    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)

        Dim 진료실 As String = ""
        Dim 구분 As String = ""
        Dim 코드 As String = ""
        Dim 인쇄Head As String
        Dim PrintArr() As String = Nothing

        Dim tmpSpread As New FarPoint.Win.Spread.FpSpread

        진료실 = "진료실 : " & Trim(cmbJinchal.GetValue) & Space(10)
        구분 = Trim(cmbHcode.GetValue) & Space(10)
        코드 = "코드 : " & Microsoft.VisualBasic.Trim(txtStart.Text) & " ~ " & Microsoft.VisualBasic.Trim(txtEnd.Text)

        ' When the first combo entry is selected the header is empty; otherwise it combines the
        ' room, the category and the code range.
        If cmbJinchal.SelectedIndex = 0 Then
            인쇄Head = ""
        Else
            인쇄Head = 진료실 & 구분 & 코드
        End If

        ' The title layout prints three column pairs of widths 85 and 330.
        If optTitlePrint.Checked Then
            tmpSpread = _sprMc1
            ReDim PrintArr(5)
            PrintArr(0) = 85
            PrintArr(1) = 330
            PrintArr(2) = 85
            PrintArr(3) = 330
            PrintArr(4) = 85
            PrintArr(5) = 330
        Else
            tmpSpread = _sprMc
            ' The detailed layout copies the widths of 20 named columns and applies them by index
            ' 0 to 19, so the sheet's column order must match this list.
            ReDim PrintArr(19)
            PrintArr(0) = SetsprMcWidth("묶음코드")
            PrintArr(1) = SetsprMcWidth("묶음명칭")
            PrintArr(2) = SetsprMcWidth("진료구분")
            PrintArr(3) = SetsprMcWidth("구분")
            PrintArr(4) = SetsprMcWidth("코드")
            PrintArr(5) = SetsprMcWidth("명칭")
            PrintArr(6) = SetsprMcWidth("G")
            PrintArr(7) = SetsprMcWidth("일투")
            PrintArr(8) = SetsprMcWidth("총투")
            PrintArr(9) = SetsprMcWidth("횟수")
            PrintArr(10) = SetsprMcWidth("용법")
            PrintArr(11) = SetsprMcWidth("참고사항")
            PrintArr(12) = SetsprMcWidth("가감")
            PrintArr(13) = SetsprMcWidth("가감코드")
            PrintArr(14) = SetsprMcWidth("침술")
            PrintArr(15) = SetsprMcWidth("혈1")
            PrintArr(16) = SetsprMcWidth("혈2")
            PrintArr(17) = SetsprMcWidth("혈3")
            PrintArr(18) = SetsprMcWidth("단가")
            PrintArr(19) = SetsprMcWidth("금액")
        End If

        ' The PrtWidth flag is set before the widths are applied and before PrtSet is called.
        modComSpread.PrtWidth(tmpSpread) = True
        For i As Integer = 0 To UBound(PrintArr)
            tmpSpread.ActiveSheet.SetColumnWidth(i, PrintArr(i))
        Next
        modComSpread.PrtSet(tmpSpread, "<  한 방  묶  음  자  료  >", 인쇄Head, "",
                                       "20,20,20,20,0.9,L", _dtiYmd.DateTime, ShowPrtDialog, Preview, True)

    End Sub

    ''' <summary>
    ''' Looks up the column by name on sheet 0 of _sprMc. The width is returned as a String and is
    ''' converted back when SetColumnWidth uses it.
    ''' </summary>
    Private Function SetsprMcWidth(ColName As String) As String
        Return _sprMc.Sheets(0).Columns(ColName).Width
    End Function

    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExcel.Click
        ' The permission check for "한방묶음출력" with "p" runs before any print or export.
        If AuthChk(_currentUser, "한방묶음출력", "p", True) = False Then Exit Sub

        Select Case sender.Name
            Case cmdPrint.Name
                ' Print() prints directly, Print(True) previews, and Print(, True) opens the
                ' printer dialog.
                Print()
            Case cmdPreview.Name
                Print(True)
            Case cmdPrtSet.Name
                Print(, True)
            Case cmdExcel.Name
                Dim tmpSpread As New FarPoint.Win.Spread.FpSpread

                ' Excel export uses the same grid that Print would use for the current option.
                If optTitlePrint.Checked Then
                    tmpSpread = _sprMc1
                Else
                    tmpSpread = _sprMc
                End If

                SaveExcel("한방묶음출력", tmpSpread, True)


        End Select
    End Sub

    Private Sub dtiYmd_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles _dtiYmd.ButtonClick
        Dim btnCaption As String = e.Button.Caption
        ' Only the button captioned "Today" is handled. It sets the date that Print puts on the
        ' page.
        If btnCaption = "Today" Then
            _dtiYmd.DateTime = Now
        End If
    End Sub
End Class
