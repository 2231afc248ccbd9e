' Drives the history grid and edit controls of frm병실등록. Double-clicking a history row, or pressing
' any key in the grid, runs SprHistoryEvent. It clears the editor with Init(True), rebuilds a
' bsRecord from the row's cells with each field padded or clamped to an allowed range, and then
' pushes the record into the controls. Code boxes are filled from that row or from a search dialog
' loaded by reflection, and ysMyungSeek looks up each code's name in the database. The other
' handlers format numeric boxes on leave, show the count-include box and refill the bed-type combo
' when the exception combo changes, and reset or reload the list.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports MySql.Data.MySqlClient

Partial Public Class frm병실등록
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SprHistoryEvent()
        With sprHistory.ActiveSheet
            ' Finds a column by its tag, so the field reads don't depend on column positions.
            Dim ColumnIndexOf = (Function(tagStr As String) .Columns(tagStr).Index)

            Dim cBed As New bsRecord

            ' An empty grid returns before Init, so the editor keeps its current contents.
            If .RowCount = 0 Then Exit Sub
            ' Clears the editor first; any guard exit below happens before controls are filled, so
            ' they stay as Init left them.
            Init(True)

            ' The row's tag supplies the record; members not read from cells below, such as Type,
            ' keep the tag's values.
            cBed = CType(.Cells(.ActiveRowIndex, 0).Tag, bsRecord)


            ' The ward is padded to three digits: "7" gives Val 7 and then "007", and blank text
            ' gives "000".
            cBed.Dong = Format(Val(Trim(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("병동")).Value))), "000")
            If Trim(CStr(.Cells(.ActiveRowIndex, 0).Value)) = "" Then Exit Sub

            '실
            cBed.Sil = Format(Val(Trim(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("병실")).Value))), "0000")
            ' The room is padded to four digits ("12" becomes "0012"); the exit tests the raw text
            ' in column 1.
            If Trim(CStr(.Cells(.ActiveRowIndex, 1).Value)) = "" Then Exit Sub

            '병상수
            cBed.Bed = Val(.Cells(.ActiveRowIndex, ColumnIndexOf("병상수")).Value)
            ' A bed count of zero in column 2 stops the load.
            If .Cells(.ActiveRowIndex, 2).Value = 0 Then Exit Sub

            '시작일자
            cBed.Symd = Replace(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("시작일자")).Value), "-", "")
            '종료일자
            cBed.Eymd = Replace(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("종료일자")).Value), "-", "")
            '성별
            cBed.Sex = Strings.Left(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("성별")).Value), 1)
            ' Sex keeps one character; a value whose Val exceeds 2 becomes 0 ("3" becomes 0),
            ' while a non-numeric character has Val 0 and is kept.
            If Val(cBed.Sex) > 2 Then
                cBed.Sex = 0
            End If

            '병실구분
            cBed.Gubun = UCase(Trim(Strings.Left(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("병실구분")).Value), 2)))
            ' Gubun keeps up to two uppercased characters; only "1" to "14", "S" and "E" pass, so
            ' "15" or a blank becomes "0".
            Select Case UCase(cBed.Gubun)
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                Case "5"
                Case "6"
                Case "7"
                Case "8"
                Case "9"
                Case "10"
                Case "11"
                Case "12"
                Case "13"
                Case "14"
                Case "S"
                Case "E"
                Case Else
                    cBed.Gubun = "0"
            End Select


            ' The checkbox cell becomes "1" or "0"; an empty cell converts to False and gives "0".
            cBed.Etc3 = If(CBool(.Cells(.ActiveRowIndex, ColumnIndexOf("적용유예")).Value), "1", "0")

            cBed.Yewe = Strings.Left(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("예외구분")).Value), 1)
            ' As with Sex, a digit above 6 resets to 0 ("7" becomes 0), and non-numeric characters
            ' pass.
            If Val(cBed.Yewe) > 6 Then
                cBed.Yewe = 0
            End If

            cBed.ysCode = Trim(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("코드")).Value))
            cBed.Etc1 = Trim(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("코드(자보)")).Value))

            cBed.Chamgo = GetStr(Trim(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("비고")).Value)), 0)
            ' Etc2 holds the count-include flag, which is tested against "1" further down.
            cBed.Etc2 = Trim(CStr(.Cells(.ActiveRowIndex, ColumnIndexOf("건수포함")).Value))

            cmbWard.SetValue(cBed.Dong)
            txtRoom.Text = cBed.Sil
            txtBed.Text = CStr(cBed.Bed)

            Try
                ' The stored digits are masked into dashed form (eight digits become "yyyy-MM-dd"
                ' text) before assignment; a failure is swallowed, and a failure on the start date
                ' also skips the end date.
                dtiSymd.DateTime = Format(Val(cBed.Symd), "0000-00-00")
                EndDate.DateTime = Format(Val(cBed.Eymd), "0000-00-00")
            Catch
            End Try

            ' A Sex of 0 leaves the combo as Init left it.
            If Val(cBed.Sex) > 0 Then
                SexCombo.SetValue(cBed.Sex)
            End If

            cmbGubun.SetValue(cBed.Gubun)
            cmbYewe.SetValue(cBed.Yewe)
            ' Type applies only when Yewe is "2", with a blank Type shown as "0"; any other Yewe
            ' clears the combo with Nothing.
            cmbType.SetValue(If(cBed.Yewe = "2", If(cBed.Type = "", "0", cBed.Type), Nothing))
            chkCountInclude.Checked = Trim(cBed.Etc2) = "1"

            txtYsCode.Text = cBed.ysCode
            ' The name lookup runs only for a non-blank code, which saves a query; otherwise the
            ' label stays as Init left it.
            If Trim(cBed.ysCode) <> "" Then
                lblYsMyung.Text = ysMyungSeek(cBed.ysCode)
            End If

            txtYsCode2.Text = cBed.Etc1
            If Trim(cBed.Etc1) <> "" Then
                lblYsMyung2.Text = ysMyungSeek(cBed.Etc1)
            End If

            txtBigo.Text = cBed.Chamgo
            chkDeferBed.Checked = Trim(cBed.Etc3) = "1"
        End With
    End Sub

    Private Sub sprHistory_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHistory.CellDoubleClick
        ' Header double clicks are ignored.
        If Not e.ColumnHeader Then
            SprHistoryEvent()
        End If
    End Sub

    Private Sub sprHistory_KeyDown(sender As Object, e As KeyEventArgs) Handles sprHistory.KeyDown
        ' Every key reloads the editor from the active row, not only Enter.
        SprHistoryEvent()
    End Sub

    ''' <summary>
    ''' Queries hyj or yj depending on HanLocalYn. The code is escaped with
    ''' MySqlHelper.EscapeString, and Nothing is mapped to "". The function returns the trimmed
    ''' jk_kormyung of the first matching row, or "" when no row matches.
    ''' </summary>
    Function ysMyungSeek(ByVal ysCode As String) As String
        Dim SqlText As String
        Dim rs As DataTable
        SqlText = " SELECT * FROM " & IIf(WSREC.HanLocalYn, "hyj", "yj")
        SqlText = SqlText & " WHERE ys_code = '" & MySqlHelper.EscapeString(If(ysCode, "")) & "' "

        rs = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            ysMyungSeek = ""
        Else
            ysMyungSeek = Trim(rs.Rows(0).Item("jk_kormyung") & "")
        End If

        rs = Nothing
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Cancel clears the editor and reloads the list.
        Init(False)
        bsListLoad()
    End Sub

    Private Sub cmdBsbase_Click(sender As Object, e As EventArgs) Handles cmdBsbase.Click
        Dim dlg As New frm병실기초등록 With {.cUsrR = cUsrR}
        dlg.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, hence the explicit Dispose
        ' before the combo is refilled.
        dlg.Dispose()
        DongComboSet()
    End Sub

    Private Sub txtBed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRoom.KeyPress, txtBed.KeyPress
        ' The room and bed boxes share this key filter.
        CheckNum(e)
    End Sub

    Private Sub txtRoom_Leave(sender As Object, e As EventArgs) Handles txtRoom.Leave
        ' Leaving the box pads it to the same four digits as Sil: "12" becomes "0012", and
        ' non-numeric text becomes "0000".
        txtRoom.Text = Format(Val(txtRoom.Text), "0000")
    End Sub

    Private Sub txtBed_Leave(sender As Object, e As EventArgs) Handles txtBed.Leave
        ' Normalizes the bed count through Val: "03" becomes "3" and "abc" becomes "0".
        txtBed.Text = Val(txtBed.Text)
    End Sub

    Private Sub YsSearch(Optional ByVal nIndex As Integer = 0)
        ' The search class is loaded at run time and called late-bound through Object. The call
        ' fills YsCode, and a blank result means nothing was chosen.
        Dim ysSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim YsCode As String = ""
        ysSeek.YsSearch(WSREC, myCon, "항코드", "02", YsCode, IIf(WSREC.HanLocalYn, "H", "Y"))
        If Trim(YsCode) = "" Then Exit Sub
        ' nIndex 1 targets the second code box; any other value targets the first.
        Select Case nIndex
            Case 1
                txtYsCode2.Text = YsCode
                lblYsMyung2.Text = ysMyungSeek(YsCode)
            Case Else
                txtYsCode.Text = YsCode
                lblYsMyung.Text = ysMyungSeek(YsCode)
        End Select
    End Sub


    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If e.ColumnHeader Then
            SprSort(sender, e)
            Exit Sub
        End If

        If e.Button = MouseButtons.Right Then
            ' A right click first moves the active cell to the clicked one, so the popup acts on
            ' that row.
            SetActiveCell_Rclick(sender, e)
            popSearch.ShowPopup(Cursor.Position)
        End If
    End Sub

    Private Sub cmbYewe_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbYewe.KeyDown, cmbGubun.KeyDown, cmbWard.KeyDown, SexCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in any of the four combos calls GubunAuto with the combo as sender.
            GubunAuto(sender, "")
        End If
    End Sub

    Private Sub cmbYewe_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbYewe.SelectedValueChanged
        ' Only the first character is compared; "2" shows the count-include box, matching the rule
        ' that Type applies only when Yewe is "2".
        Dim nSelect = Trim(Strings.Left(cmbYewe.GetValue(), 1))
        If nSelect = "2" Then
            chkCountInclude.Visible = True
        Else
            chkCountInclude.Visible = False
        End If
    End Sub

    Private Sub ButtonEdit1_Properties_ButtonClick(sender As Object, e As EventArgs) Handles txtYsCode.ButtonClick, txtYsCode.DoubleClick, txtYsCode2.DoubleClick, txtYsCode2.ButtonClick
        ' Dispatches by the sender's control name through a late-bound call.
        Select Case sender.name
            Case "txtYsCode"
                YsSearch()
            Case "txtYsCode2"
                YsSearch(1)
        End Select
    End Sub

    Private Sub dtiEymd_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dtiSymd.ButtonClick, EndDate.ButtonClick
        Dim buttonCaption = e.Button.Caption
        Select Case buttonCaption
            Case "Today"
                ' Only the button captioned "Today" acts, setting the picker to the current date
                ' and time.
                CType(sender, DateEdit).DateTime = Now
        End Select
    End Sub

    Private Sub cmbYewe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYewe.SelectedIndexChanged
        ' Every index change refills the bed-type combo.
        AddComboBoxBedType()
    End Sub

End Class
