' Deletes closure records picked on the sprCalendar sheet and saves the default morning and
' afternoon hours. The sheet is laid out in week blocks of six rows starting at rows 1, 7, 13, 19,
' 25 and 31. The delete menu reads the active cell's text before "/" to choose a scope. A weekday
' header clears that weekday across the month, and a day-number cell clears the whole date. Other
' non-numeric text is treated as a doctor name, resolved to a code by jinCodeSeek, and cleared for
' that date only. Each confirmed delete runs through My_EXECUTE and is followed by Reset.
Imports pelnodexCalculateStructure.JTCalculateStructure
Imports pelnodexControls
Imports pelnodexModCommon.modCommon
Imports DevExpress.XtraEditors

Partial Public Class frmJinryoClose
    Inherits DevExpress.XtraEditors.XtraForm

#Region "메뉴 설정"
    ''' <summary>
    ''' Year and month come from CalendarLabel.Text, characters 1-4 and 7-8. Nothing is deleted when
    ''' the active cell is empty or the user answers No.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
        Dim sSelDate As String                                  '선택한 일자
        Dim sSelName As String
        Dim sSelCode As String
        Dim Temp1() As String                                    '// 첫번째 행의 데이타
        Dim Temp() As String
        Dim sSQL As String
        Dim tmpDay(5) As String
        Dim iTmpColIndex As Integer
        With sprCalendar.Sheets(0)
            Temp = Split(.Cells(.ActiveRowIndex, .ActiveColumnIndex).Value, "/")
            If Temp(0) <> "" Then
                If Temp(0) = "월" Or Temp(0) = "화" Or Temp(0) = "수" Or Temp(0) = "목" Or Temp(0) = "금" Or Temp(0) = "토" Or Temp(0) = "일" Then
                    If Msg(Strings.Left(Trim(CalendarLabel.Text), 4) & "년 " & Mid(Trim(CalendarLabel.Text), 7, 2) & "월의 " & Temp(0) & "요일 기록을 전부 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.Yes Then

                        ' The cell right under a weekday header holds that column's first day
                        ' number.
                        Temp1 = Split(.Cells(.ActiveRowIndex + 1, .ActiveColumnIndex).Value, "/")
                        tmpDay(0) = Temp1(0)

                        For i As Integer = 0 To 5
                            If i = 0 Then
                                ' A one-character day is kept as is. A longer one is replaced by
                                ' the day number seven rows down, in the next week block.
                                If Len(Trim(tmpDay(i))) = 1 Then
                                    tmpDay(i) = tmpDay(i)
                                Else
                                    Temp1 = Split(.Cells(.ActiveRowIndex + 7, .ActiveColumnIndex).Value, "/")
                                    tmpDay(i) = Temp1(0)
                                End If
                            ElseIf i >= 4 Then
                                ' Only the fifth and sixth dates are checked against the month
                                ' length, ending the loop before their DELETE. For example, a
                                ' first day of 3 in a 31-day month gives 3, 10, 17, 24 and 31, and
                                ' then 38 > 31 stops the loop.
                                If Val(Trim(tmpDay(i - 1))) + 7 > DateTime.DaysInMonth(CInt(Strings.Left(Trim(CalendarLabel.Text), 4)), CInt(Mid(Trim(CalendarLabel.Text), 7, 2))) Then
                                    Exit For
                                Else
                                    tmpDay(i) = Val(tmpDay(i - 1)) + 7
                                End If
                            Else
                                tmpDay(i) = Val(tmpDay(i - 1)) + 7
                            End If
                            ' The day is left-padded to two digits, so year 2024, month 03 and day
                            ' 3 give jc_ymd '20240303'.
                            sSQL = String.Format(" DELETE FROM jinryoclose WHERE jc_ymd = '{0}' ", Strings.Left(Trim(CalendarLabel.Text), 4) & Mid(Trim(CalendarLabel.Text), 7, 2) & IIf(Trim(Len(tmpDay(i))) = 1, "0" & tmpDay(i), tmpDay(i)))
                            My_EXECUTE(myCon, sSQL, WSREC.DBDir)
                        Next
                    Else
                        Exit Sub
                    End If
                    Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
                    Reset()
                    Exit Sub
                ElseIf IsNumeric(Temp(0)) And (.ActiveRowIndex = 1 Or .ActiveRowIndex = 7 _
                    Or .ActiveRowIndex = 13 Or .ActiveRowIndex = 19 Or .ActiveRowIndex = 25 _
                    Or .ActiveRowIndex = 31) AndAlso .Cells(.ActiveRowIndex + 1, .ActiveColumnIndex).Value <> "" Then
                    ' The rows under the day number keep the day's date as their Tag, so a grey day of
                    ' the month before or after is deleted on its own date.
                    sSelDate = Format(.Cells(.ActiveRowIndex + 1, .ActiveColumnIndex).Tag, "yyyyMMdd")
                    ' The prompt takes its year and month from the Tag date but its day from the
                    ' cell text.
                    If Msg(Strings.Left(sSelDate, 4) & "년 " & Mid(sSelDate, 5, 2) & "월 " & Temp(0) & "일 기록을 전부 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.Yes Then
                        sSQL = String.Format(" DELETE FROM jinryoclose WHERE jc_ymd = '{0}'", sSelDate)
                        My_EXECUTE(myCon, sSQL, WSREC.DBDir)
                        Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
                        Reset()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                Else
                    ' Any row inside a week block is mapped to that block's first row, which is
                    ' stored in iTmpColIndex. For example, row 15 gives 13.
                    If (.ActiveRowIndex >= 1) And (.ActiveRowIndex <= 6) Then
                        iTmpColIndex = 1
                    ElseIf (.ActiveRowIndex >= 7) And (.ActiveRowIndex <= 12) Then
                        iTmpColIndex = 7
                    ElseIf (.ActiveRowIndex >= 13) And (.ActiveRowIndex <= 18) Then
                        iTmpColIndex = 13
                    ElseIf (.ActiveRowIndex >= 19) And (.ActiveRowIndex <= 24) Then
                        iTmpColIndex = 19
                    ElseIf (.ActiveRowIndex >= 25) And (.ActiveRowIndex <= 30) Then
                        iTmpColIndex = 25
                    ElseIf (.ActiveRowIndex >= 31) And (.ActiveRowIndex <= 36) Then
                        iTmpColIndex = 31
                    End If
                    ' The date comes from the Tag of the row below the block's first row. Every
                    ' name cell in a week therefore uses its column's day; for example, row 15
                    ' reads the Tag of row 14.
                    sSelDate = Format(.Cells(iTmpColIndex + 1, .ActiveColumnIndex).Tag, "yyyyMMdd")
                    sSelName = Temp(0)
                    ' The lookup runs before the numeric check. A name with no matching doctor
                    ' yields Nothing for the code.
                    sSelCode = jinCodeSeek(sSelName, sSelDate)
                    If IsNumeric(sSelName) = False Then
                        If Msg(Strings.Left(sSelDate, 4) & "년 " & Mid(sSelDate, 5, 2) & "월 " & Mid(sSelDate, 7, 2) & "일의 " & sSelName & "님의 휴진기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = System.Windows.Forms.DialogResult.Yes Then
                            ' Both code and date must match, so other doctors' records on that day
                            ' remain.
                            sSQL = String.Format(" DELETE FROM jinryoclose WHERE jc_code = '{0}' AND jc_ymd = '{1}' ", SqlText(sSelCode), SqlText(Strings.Left(sSelDate, 8)))
                            My_EXECUTE(myCon, sSQL, WSREC.DBDir)
                            Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
                            Reset()
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the code of a doctor with the given name who was active on Ymd.
    ''' </summary>
    Private Function jinCodeSeek(ByVal DocName As String, ByVal Ymd As String) As String
        Dim sSQL As String = ""
        Dim mt As DataTable

        ' A doctor counts as active when doctor_ymd is on or before Ymd and doctor_jungji is
        ' either empty or on or after Ymd. These are string comparisons, so the dates must share
        ' one fixed-width format. Sorting by doctor_code makes the lowest code win when two
        ' doctors share a name.
        sSQL = String.Format(" SELECT  doctor_code, doctor_myung, doctor_name, doctor_etc12  FROM doctor 
                     WHERE (( doctor_jungji = '' AND doctor_ymd <= '{0}' )
                     OR ( doctor_jungji <> '' AND doctor_ymd <= '{1}' AND doctor_jungji >= '{2}'))
                     AND doctor_name = '{3}' 
                     ORDER BY doctor_code ASC, doctor_ymd DESC ", SqlText(Ymd), SqlText(Ymd), SqlText(Ymd), SqlText(DocName))
        mt = My_SELECT(myCon, sSQL, WSREC.DBDir)

        ' An empty result returns Nothing rather than an empty string.
        If mt.Rows.Count <> 0 Then
            jinCodeSeek = mt.Rows(0).Item("doctor_code")
        Else
            jinCodeSeek = Nothing
        End If
    End Function


    ''' <summary>
    ''' Dispose closes the form along with its controls.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Val reads the leading digits and Format pads them to four places, so "900" becomes "0900"
    ''' and non-numeric text becomes "0000".
    ''' </summary>
    Private Sub txtAMjStart_Leave(sender As Object, e As EventArgs) Handles txtAMjStart.Leave
        '19.1028.001 기본진료 시간 설정에 앞자리 0 포함하기 추가
        txtAMjStart.Text = Format(Val(txtAMjStart.Text), "0000")
    End Sub
    Private Sub txtAMjEnd_Leave(sender As Object, e As EventArgs) Handles txtAMjEnd.Leave
        '19.1028.001 기본진료 시간 설정에 앞자리 0 포함하기 추가
        txtAMjEnd.Text = Format(Val(txtAMjEnd.Text), "0000")
    End Sub
    Private Sub txtPMjStart_Leave(sender As Object, e As EventArgs) Handles txtPMjStart.Leave
        '19.1028.001 기본진료 시간 설정에 앞자리 0 포함하기 추가
        txtPMjStart.Text = Format(Val(txtPMjStart.Text), "0000")
    End Sub
    Private Sub txtPMjEnd_Leave(sender As Object, e As EventArgs) Handles txtPMjEnd.Leave
        '19.1028.001 기본진료 시간 설정에 앞자리 0 포함하기 추가
        txtPMjEnd.Text = Format(Val(txtPMjEnd.Text), "0000")
    End Sub


    Private Sub btnTime_Click(sender As Object, e As EventArgs) Handles btnTime.Click
        ' Only the morning start and the afternoon end are required. The morning end and afternoon
        ' start may be saved empty.
        If txtAMjStart.Text = "" Or txtPMjEnd.Text = "" Then
            Msg("진료 시작시간과 종료시간은 필수 입력 사항입니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sSQL As String = ""
        Dim sAMstart As String
        Dim sAMend As String
        Dim sPMstart As String
        Dim sPMend As String

        sAMstart = txtAMjStart.Text
        sAMend = txtAMjEnd.Text
        sPMstart = txtPMjStart.Text
        sPMend = txtPMjEnd.Text

        ' REPLACE INTO inserts the row, or deletes and re-inserts it when a row with the same
        ' primary or unique key exists. jbt_usetime is always 'Y' and the three extra columns are
        ' always empty.
        sSQL = String.Format(" REPLACE INTO jcbasictime 
                     (jbt_usetime, jbt_amstart, jbt_amend, jbt_pmstart, jbt_pmend, jbt_etc1, jbt_etc2, jbt_etc3)
                     VALUES(
                     'Y', '{0}', '{1}', '{2}', '{3}', '', '', '') ", SqlText(sAMstart), SqlText(sAMend), SqlText(sPMstart), SqlText(sPMend))
        My_EXECUTE(myCon, sSQL, WSREC.DBDir)
        Msg("기본진료시간이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub txtAMjStart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAMjStart.KeyPress
        ' Characters between "/" and ":" are the digits 0-9, so only digits and backspace reach
        ' txtAMjStart. The other three time boxes have no filter here.
        If Not ((e.KeyChar > "/" And e.KeyChar < ":") Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub
#End Region
End Class
