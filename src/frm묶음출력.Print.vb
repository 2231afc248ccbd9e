' Prints, previews, sets up printing for and exports to Excel the bundle data shown in one of two
' spreadsheet grids, and opens a bundle for editing on double-click. A pair of option buttons
' decides which grid is visible, and that same choice picks the grid used by Print and by the
' Excel export. Every output command passes the permission check first. Print builds a header line
' from the room, code-range and date inputs, fixes column widths, then hands the grid to PrtSet.
' SearchCancel is raised when the window closes and when the grid is switched.
Imports DevExpress.XtraEditors.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports GrapeCity.Win.CalendarControl
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModels
Imports pelnodexModels.XDoctor
Imports pelnodexModels.XTab
Imports DevExpressLib.ComboBoxEditL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexCalculateStructure

Partial Public Class frm묶음출력
    Inherits DevExpress.XtraEditors.XtraForm

    '**** 사용권한 클래스변수

    Friend WithEvents cmdExcel As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrtSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents optAllPrint As RadioButton

    ''' <summary>
    ''' Responds only when the sheet holds data. On sprMc it reacts to column 0 only, and on sprMc1
    ''' to columns 0, 2 or 4. The code passed on is read from the active cell, and nothing opens if
    ''' that cell is blank.
    ''' </summary>
    Private Sub sprMc_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprMc.CellDoubleClick, sprMc1.CellDoubleClick
        Dim BunCode As String
        '** 공백 더블클릭시 미실행
        If CType(CType(sender, FarPoint.Win.Spread.FpSpread).ActiveSheet, FarPoint.Win.Spread.SheetView).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Exit Sub
        '** 클릭열 지정
        Select Case CType(sender, FarPoint.Win.Spread.FpSpread).Name
            Case sprMc.Name
                If CType(CType(sender, FarPoint.Win.Spread.FpSpread).ActiveSheet, FarPoint.Win.Spread.SheetView).ActiveColumnIndex <> 0 Then Exit Sub
            Case sprMc1.Name
                Select Case e.Column
                    Case 0, 2, 4
                    Case Else : Exit Sub
                End Select
            Case Else : Exit Sub
        End Select

        Dim xSheet As SheetView = CType(sender, FpSpread).ActiveSheet
        BunCode = xSheet.Cells(xSheet.ActiveRowIndex, xSheet.ActiveColumnIndex).Text

        If BunCode = "" Then Exit Sub

        '** 값이 있는 경우에만 수정화면 로딩
        e.Cancel = True
        ' A new edit form is created on each double-click. It is shown before Ohno loads the code
        ' and before the code box is filled.
        With New frm묶음등록
            .cUsrR = cUsrR
            .Show()
            .Ohno(BunCode, "")
            .txtCode.Text = BunCode
            .Activate()
        End With
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        '** 창종료
        Me.Close()
        '*** 종료후에 조회 실행되는 것을 막는다.
        SearchCancel = True
    End Sub

    ''' <summary>
    ''' Preview and ShowPrtDialog are passed straight through to PrtSet, which produces the output.
    ''' </summary>
    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim Jinchal As String = "", HCode As String = "", Code As String = ""
        Dim tmp As String

        Dim ColWidthStr() As String = Nothing

        Dim sprPrintStr As FarPoint.Win.Spread.FpSpread = New FarPoint.Win.Spread.FpSpread

        Jinchal = "진료실 : " & Trim(cmbJinchal.GetValue()) & Space(10)
        HCode = Trim(cmbHcode.GetValue()) & Space(10)
        Code = "코드 : " & Trim(txtStart.Text) & " ~ " & Trim(txtEnd.Text)

        '**헤드문구 지정
        If cmbJinchal.GetValue() = "00" Then
            tmp = ""
        Else
            tmp = Jinchal & HCode & Code
        End If

        If optTitlePrint.Checked = True Then
            sprPrintStr = sprMc1
            ' The title layout has six columns that alternate between 85 and 330 in width.
            ColWidthStr = {85, 330, 85, 330, 85, 330}
        Else
            sprPrintStr = sprMc
            ' The full layout copies the current widths of sprMc's named columns. They are applied
            ' by position 0 to 15, so this list must follow the grid's column order.
            ColWidthStr = {SetsprMcWidth("묶음코드"), SetsprMcWidth("묶음명칭"), SetsprMcWidth("진료구분"), SetsprMcWidth("구분"), _
                           SetsprMcWidth("코드"), SetsprMcWidth("명칭"), SetsprMcWidth("G"), SetsprMcWidth("일투"), _
                           SetsprMcWidth("총투"), SetsprMcWidth("횟수"), SetsprMcWidth("용법"), SetsprMcWidth("참고사항"), _
                           SetsprMcWidth("단가"), SetsprMcWidth("금액"), SetsprMcWidth("의뢰구분"), SetsprMcWidth("의뢰코드")}
        End If

        PrtWidth(sprPrintStr) = True

        For i As Integer = 0 To UBound(ColWidthStr)
            sprPrintStr.ActiveSheet.SetColumnWidth(i, ColWidthStr(i))
        Next

        '**출력설정을 위한 초기화
        Call PrtSet(sprPrintStr, "<  묶  음  자  료  >", tmp, "", "20,20,20,20,0.9,L", CStr(dtiYmd.DateTime), ShowPrtDialog, Preview, True)
    End Sub

    ''' <summary>
    ''' Looks up the column by its label on sheet 0 and returns its width as text to fit the string
    ''' array.
    ''' </summary>
    Private Function SetsprMcWidth(ColName As String) As String
        SetsprMcWidth = CStr(sprMc.Sheets(0).Columns(ColName).Width)
    End Function

    ''' <summary>
    ''' A single handler serves four buttons and chooses the action by the sender's name. cmdPrtSet
    ''' opens the printer dialog without previewing.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExcel.Click

        If AuthChk(cUsrR, "묶음출력", "d", True) = False Then
            Exit Sub
        End If

        Select Case CType(sender, Control).Name
            Case cmdPrint.Name
                Print()
            Case cmdPreview.Name
                Print(True)
            Case cmdPrtSet.Name
                Print(, True)
            Case cmdExcel.Name
                Dim xsp As FarPoint.Win.Spread.FpSpread = New FarPoint.Win.Spread.FpSpread
                ' Exports whichever grid the option buttons currently select.
                If optTitlePrint.Checked = True Then xsp = sprMc1 Else xsp = sprMc
                SaveExcel("묶음출력", xsp, True)
        End Select

    End Sub

    ''' <summary>
    ''' Both option buttons raise this event. The unchecked one is ignored, so the switch runs once,
    ''' and only after the form has loaded.
    ''' </summary>
    Private Sub optAllPrint_CheckedChanged(sender As Object, e As EventArgs) Handles optAllPrint.CheckedChanged, optTitlePrint.CheckedChanged

        If FormLoadchk = False Then Exit Sub
        If sender.Checked = False Then Exit Sub

        SearchCancel = True

        If optAllPrint.Checked = True Then
            ''**모두출력
            CType(sprMc1, Control).Visible = False
            CType(sprMc, Control).Visible = True

            ' Setting the row count to zero and then to 30000 clears old rows and leaves empty
            ' ones.
            sprMc.ActiveSheet.RowCount = 0 : sprMc.ActiveSheet.RowCount = 30000

        Else
            ''**제목출력
            CType(sprMc, Control).Visible = False
            CType(sprMc1, Control).Visible = True

            sprMc1.ActiveSheet.RowCount = 0 : sprMc1.ActiveSheet.RowCount = 30000

        End If

    End Sub

    ''' <summary>
    ''' Returns the myung field of the doctor record chosen for the given date and room.
    ''' </summary>
    Private Function GetDoctorMyung(ymd As String, jinchal As String) As String
        Return DoctorData.GetModel("doctor_myung", DoctorData.GetWhereSql_InDoctor(ymd, jinchal)).myung
    End Function

    Private Sub dtiYmd_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dtiYmd.ButtonClick
        Dim bName As String = e.Button.Caption
        ' Only the button captioned "Today" sets the date to now.
        If bName = "Today" Then
            dtiYmd.DateTime = DateTime.Now
        End If
    End Sub

End Class
