' Handles double-clicks on the monthly calendar grid, where each week is a block of six rows: a
' day cell (rows 1, 7, 13, 19, 25, 31) followed by five entry rows. Double-clicking header row 0
' sweeps every week of that weekday column, while clicking inside a block handles only that day.
' For each day handled, the handler builds a yyyyMMdd string and scans the block's entry rows. It
' calls JinCloseCheck on the first empty entry row unless a JcExistChk or JcExistChk2 check stops
' the scan first. It then replaces the day cell's Tag with the lines JinCloseCheckAll builds from
' sprJinRyoList, and a single-day click also passes that Tag to DetailShow.
Imports FarPoint.Win.Spread
Imports pelnodexModComSpread

Partial Public Class frmJinryoClose
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works on the first sheet of sprCalendar and uses e.Column as the weekday column for every
    ''' block it touches. The same five-row scan is repeated per block, differing only in the
    ''' day-cell row and the JcExistChk variant used.
    ''' </summary>
    Private Sub sprCalendar_CellDoubleClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles sprCalendar.CellDoubleClick

        Dim strDay As String
        Dim arySp() As String
        Dim arySp1() As String
        Dim hDay(5) As String

        Dim j As Integer

        ' All cell reads and Tag writes below go through this first sheet.
        Dim shMj As FarPoint.Win.Spread.SheetView = sprCalendar.Sheets(0)

        ' Characters 7 and 8 of the label are taken as the month; each label-derived date joins
        ' the label's first four characters, this month and a two-digit day.
        Dim strMonth As String = Mid(Me.CalendarLabel.Text, 7, 2)
        ' iCol is never assigned, so it stays 0 and the check below reads row 1.
        Dim iCol As Integer


        With shMj
            ' Header row: process every week of the clicked column instead of a single day.
            If e.Row = 0 Then
                ' If row 1's trimmed value is exactly one character, the sweep starts at the first
                ' week block; otherwise the Else branch starts at the row 7 block.
                If Len(Trim(.Cells(iCol + 1, e.Column).Value)) = 1 Then
                    ' Day cells drawn in red are skipped entirely, so neither entry rows nor Tag
                    ' are touched for them.
                    If .Cells(1, e.Column).ForeColor <> Color.Red Then
                        ' The day number is whatever precedes the first "/" in the day cell.
                        arySp = Split(.Cells(1, e.Column).Value, "/")
                        ' A one-digit day is zero-padded so the date string is always eight
                        ' characters.
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        ' With a label starting "2024" whose characters 7 and 8 are "05", and a
                        ' day cell "3/...", this gives "20240503".
                        hDay(0) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        ' Scans the five entry rows under the day cell from top to bottom.
                        For j = 2 To 6
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            ' The first row whose text before "/" is empty is treated as free and
                            ' handed to JinCloseCheck; the scan stops there.
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            ' A true result from JcExistChk2 stops the scan without calling
                            ' JinCloseCheck, but unlike the single-day path the sweep continues
                            ' with the next block.
                            If JcExistChk2(arySp1(0), hDay(0)) = True Then Exit For
                        Next

                        ' The Tag is rebuilt from sprJinRyoList whether or not JinCloseCheck ran,
                        ' so every processed day cell ends up with the same list lines stamped
                        ' with its own date.
                        .Cells(1, e.Column).Tag = JinCloseCheckAll(hDay(0))
                    End If

                    ' Second week block: the same steps using day row 7 and entry rows 8 to 12.
                    If .Cells(7, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(7, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        hDay(1) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        For j = 8 To 12
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            If JcExistChk2(arySp1(0), hDay(1)) = True Then Exit For
                        Next

                        .Cells(7, e.Column).Tag = JinCloseCheckAll(hDay(1))
                    End If

                    ' Third week block: day row 13, entry rows 14 to 18.
                    If .Cells(13, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(13, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        hDay(2) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        For j = 14 To 18
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            If JcExistChk2(arySp1(0), hDay(2)) = True Then Exit For
                        Next

                        .Cells(13, e.Column).Tag = JinCloseCheckAll(hDay(2))
                    End If

                    ' Fourth week block: day row 19, entry rows 20 to 24.
                    If .Cells(19, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(19, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        hDay(3) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        For j = 20 To 24
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            If JcExistChk2(arySp1(0), hDay(3)) = True Then Exit For
                        Next

                        .Cells(19, e.Column).Tag = JinCloseCheckAll(hDay(3))
                    End If

                    ' Fifth week block: day row 25, entry rows 26 to 30.
                    If .Cells(25, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(25, e.Column).Value, "/")
                        ' Here a one-character day ends the whole handler, so the sixth block is
                        ' not processed either. Only two-digit days reach the Else branch.
                        If Len(Trim(arySp(0))) = 1 Then
                            Exit Sub
                        Else
                            If Len(Trim(arySp(0))) = 1 Then
                                strDay = "0" & arySp(0)
                            Else
                                strDay = arySp(0)
                            End If
                            hDay(4) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                            For j = 26 To 30
                                arySp1 = Split(.Cells(j, e.Column).Value, "/")
                                If arySp1(0) = "" Then
                                    JinCloseCheck(j, e.Column)
                                    Exit For
                                End If
                                If JcExistChk2(arySp1(0), hDay(4)) = True Then Exit For
                            Next

                            .Cells(25, e.Column).Tag = JinCloseCheckAll(hDay(4))
                        End If
                    End If

                    ' Sixth week block: day row 31, entry rows 32 to 36, with the same
                    ' one-character stop.
                    If .Cells(31, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(31, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            Exit Sub
                        Else
                            If Len(Trim(arySp(0))) = 1 Then
                                strDay = "0" & arySp(0)
                            Else
                                strDay = arySp(0)
                            End If
                            hDay(5) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                            For j = 32 To 36
                                arySp1 = Split(.Cells(j, e.Column).Value, "/")
                                If arySp1(0) = "" Then
                                    JinCloseCheck(j, e.Column)
                                    Exit For
                                End If
                                If JcExistChk2(arySp1(0), hDay(5)) = True Then Exit For
                            Next

                            .Cells(31, e.Column).Tag = JinCloseCheckAll(hDay(5))
                        End If
                    End If
                Else
                    ' Same sweep as above but beginning at the second week block; row 1's block is
                    ' left untouched.
                    If .Cells(7, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(7, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        hDay(1) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        For j = 8 To 12
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            If JcExistChk2(arySp1(0), hDay(1)) = True Then Exit For
                        Next

                        .Cells(7, e.Column).Tag = JinCloseCheckAll(hDay(1))
                    End If

                    If .Cells(13, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(13, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        hDay(2) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        For j = 14 To 18
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            If JcExistChk2(arySp1(0), hDay(2)) = True Then Exit For
                        Next

                        .Cells(13, e.Column).Tag = JinCloseCheckAll(hDay(2))
                    End If

                    If .Cells(19, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(19, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            strDay = "0" & arySp(0)
                        Else
                            strDay = arySp(0)
                        End If
                        hDay(3) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                        For j = 20 To 24
                            arySp1 = Split(.Cells(j, e.Column).Value, "/")
                            If arySp1(0) = "" Then
                                JinCloseCheck(j, e.Column)
                                Exit For
                            End If
                            If JcExistChk2(arySp1(0), hDay(3)) = True Then Exit For
                        Next

                        .Cells(19, e.Column).Tag = JinCloseCheckAll(hDay(3))
                    End If

                    ' As in the first branch, a one-character day in this block ends the handler.
                    If .Cells(25, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(25, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            Exit Sub
                        Else
                            If Len(Trim(arySp(0))) = 1 Then
                                strDay = "0" & arySp(0)
                            Else
                                strDay = arySp(0)
                            End If
                            hDay(4) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                            For j = 26 To 30
                                arySp1 = Split(.Cells(j, e.Column).Value, "/")
                                If arySp1(0) = "" Then
                                    JinCloseCheck(j, e.Column)
                                    Exit For
                                End If
                                If JcExistChk2(arySp1(0), hDay(4)) = True Then Exit For
                            Next

                            .Cells(25, e.Column).Tag = JinCloseCheckAll(hDay(4))
                        End If

                    End If

                    ' Last block of this branch; a one-character day ends the handler.
                    If .Cells(31, e.Column).ForeColor <> Color.Red Then
                        arySp = Split(.Cells(31, e.Column).Value, "/")
                        If Len(Trim(arySp(0))) = 1 Then
                            Exit Sub
                        Else
                            If Len(Trim(arySp(0))) = 1 Then
                                strDay = "0" & arySp(0)
                            Else
                                strDay = arySp(0)
                            End If
                            hDay(5) = Strings.Left(Me.CalendarLabel.Text, 4) & strMonth & strDay

                            For j = 32 To 36
                                arySp1 = Split(.Cells(j, e.Column).Value, "/")
                                If arySp1(0) = "" Then
                                    JinCloseCheck(j, e.Column)
                                    Exit For
                                End If
                                If JcExistChk2(arySp1(0), hDay(5)) = True Then Exit For
                            Next

                            .Cells(31, e.Column).Tag = JinCloseCheckAll(hDay(5))
                        End If
                    End If


                End If
            End If


            ' Single-day handling by the clicked row's block. Row 0 falls in none of these ranges,
            ' so a header click ends after the sweep.
            If e.Row >= 1 And e.Row <= 6 Then

                ' The first row of each block (1, 7, 13, 19, 25, 31) is always used as the day
                ' cell, whichever row in the block was clicked. The rows under it keep the day's
                ' date as their Tag, so a grey day of the month before or after gets its own date.
                hDay(0) = Format(.Cells(2, e.Column).Tag, "yyyyMMdd")

                ' Unlike the sweep, a true JcExistChk result below leaves the sub, so neither the
                ' Tag update nor DetailShow happens.
                For j = 2 To 6
                    arySp1 = Split(.Cells(j, e.Column).Value, "/")
                    If arySp1(0) = "" Then
                        JinCloseCheck(j, e.Column)
                        Exit For
                    Else

                        ' Exit Sub rather than Exit For: the day keeps its previous Tag and no
                        ' detail is shown.
                        If (JcExistChk(arySp1(0), hDay(0)) = True) Then Exit Sub

                    End If
                Next

                ' The day cell's Tag holds the string array from JinCloseCheckAll, which
                ' DetailShow then receives together with the first entry row (2), the column and
                ' the date.
                .Cells(1, e.Column).Tag = JinCloseCheckAll(hDay(0))
                DetailShow(.Cells(1, e.Column).Tag, 2, e.Column, hDay(0))

            ElseIf e.Row >= 7 And e.Row <= 12 Then
                ' Middle weeks take their date from the label month plus the day cell number, as
                ' in the sweep.
                arySp = Split(.Cells(7, e.Column).Value, "/")
                If Len(Trim(arySp(0))) = 1 Then
                    strDay = "0" & arySp(0)
                Else
                    strDay = arySp(0)
                End If
                ' For example, a day cell "15/..." with the label values above gives "20240515".
                hDay(1) = Strings.Left(Me.CalendarLabel.Text, 4) + strMonth + strDay


                For j = 8 To 12
                    arySp1 = Split(.Cells(j, e.Column).Value, "/")
                    If arySp1(0) = "" Then
                        JinCloseCheck(j, e.Column)
                        Exit For
                    Else
                        If (JcExistChk(arySp1(0), hDay(1)) = True) Then Exit Sub

                    End If
                Next

                ' Same Tag refresh followed by DetailShow, with the detail rows starting at row 8.
                .Cells(7, e.Column).Tag = JinCloseCheckAll(hDay(1))
                DetailShow(.Cells(7, e.Column).Tag, 8, e.Column, hDay(1))

            ElseIf e.Row >= 13 And e.Row <= 18 Then
                arySp = Split(.Cells(13, e.Column).Value, "/")
                If Len(Trim(arySp(0))) = 1 Then
                    strDay = "0" & arySp(0)
                Else
                    strDay = arySp(0)
                End If
                hDay(2) = Strings.Left(Me.CalendarLabel.Text, 4) + strMonth + strDay

                For j = 14 To 18
                    arySp1 = Split(.Cells(j, e.Column).Value, "/")
                    If arySp1(0) = "" Then
                        JinCloseCheck(j, e.Column)
                        Exit For
                    Else
                        If (JcExistChk(arySp1(0), hDay(2)) = True) Then Exit Sub

                    End If
                Next

                ' Tag refresh and detail for the third week, detail starting at row 14.
                .Cells(13, e.Column).Tag = JinCloseCheckAll(hDay(2))
                DetailShow(.Cells(13, e.Column).Tag, 14, e.Column, hDay(2))

            ElseIf e.Row >= 19 And e.Row <= 24 Then
                arySp = Split(.Cells(19, e.Column).Value, "/")
                If Len(Trim(arySp(0))) = 1 Then
                    strDay = "0" & arySp(0)
                Else
                    strDay = arySp(0)
                End If
                hDay(3) = Strings.Left(Me.CalendarLabel.Text, 4) + strMonth + strDay


                For j = 20 To 24
                    arySp1 = Split(.Cells(j, e.Column).Value, "/")
                    If arySp1(0) = "" Then
                        JinCloseCheck(j, e.Column)
                        Exit For
                    Else
                        If JcExistChk(arySp1(0), hDay(3)) = True Then Exit Sub

                    End If
                Next

                ' Tag refresh and detail for the fourth week, detail starting at row 20.
                .Cells(19, e.Column).Tag = JinCloseCheckAll(hDay(3))
                DetailShow(.Cells(19, e.Column).Tag, 20, e.Column, hDay(3))

            ElseIf e.Row >= 25 And e.Row <= 30 Then
                ' Like the first block, this one reads its date from an entry row's Tag, here row
                ' 26.
                hDay(4) = Format(.Cells(26, e.Column).Tag, "yyyyMMdd")

                For j = 26 To 30
                    arySp1 = Split(.Cells(j, e.Column).Value, "/")
                    If arySp1(0) = "" Then
                        JinCloseCheck(j, e.Column)
                        Exit For
                    Else
                        If JcExistChk(arySp1(0), hDay(4)) = True Then Exit Sub

                    End If
                Next

                ' Tag refresh and detail for the fifth week, detail starting at row 26.
                .Cells(25, e.Column).Tag = JinCloseCheckAll(hDay(4))
                DetailShow(.Cells(25, e.Column).Tag, 26, e.Column, hDay(4))


            ElseIf e.Row >= 31 And e.Row <= 36 Then
                ' Date comes from row 32's Tag, formatted as yyyyMMdd.
                hDay(5) = Format(.Cells(32, e.Column).Tag, "yyyyMMdd")


                For j = 32 To 36
                    arySp1 = Split(.Cells(j, e.Column).Value, "/")
                    If arySp1(0) = "" Then
                        JinCloseCheck(j, e.Column)
                        Exit For
                    Else
                        If JcExistChk(arySp1(0), hDay(5)) = True Then Exit Sub

                    End If
                Next

                ' Tag refresh and detail for the sixth week, detail starting at row 32.
                .Cells(31, e.Column).Tag = JinCloseCheckAll(hDay(5))
                DetailShow(.Cells(31, e.Column).Tag, 32, e.Column, hDay(5))


            End If
        End With
    End Sub
    ''' <summary>
    ''' Builds one text line per qualifying row of sprJinRyoList, each prefixed with the given date,
    ''' for storing in a calendar day cell's Tag. The parallel arrays are all grown in step with the
    ''' shared index sjCount.
    ''' </summary>
    Private Function JinCloseCheckAll(ByVal hDay As String) As String()
        Dim sJin() As String
        Dim sName() As String
        Dim sBun() As String
        Dim sBigo() As String
        Dim cSilName() As String
        Dim bg() As Color
        Dim fg() As Color
        Dim bgS() As String
        Dim fgS() As String
        Dim sTime() As String
        Dim i As Integer

        ' Starts with one element that is Nothing, so if no row qualifies, the caller gets a
        ' one-element array holding Nothing rather than an empty array.
        Dim hDayS(0) As String

        ' sjCount is both the next slot to fill and, at the end, the number of completed lines.
        Dim sjCount As Integer

        Dim shJR As FarPoint.Win.Spread.SheetView = sprJinRyoList.Sheets(0)
        With shJR
            For i = 0 To .RowCount - 1
                ' Rows with an empty "구분" cell are ignored completely.
                If Not .Cells(i, .Columns("구분").Index).Text = "" Then
                    ' Each array is resized so slot sjCount exists. If the row is later dropped
                    ' for an empty "진료", the same slot is overwritten by the next qualifying row.
                    ReDim Preserve sJin(sjCount)
                    ReDim Preserve sName(sjCount)
                    ReDim Preserve sBun(sjCount)
                    ReDim Preserve cSilName(sjCount)
                    ReDim Preserve sBigo(sjCount)
                    ReDim Preserve hDayS(sjCount)
                    ReDim Preserve bg(sjCount)
                    ReDim Preserve fg(sjCount)
                    ReDim Preserve bgS(sjCount)
                    ReDim Preserve fgS(sjCount)
                    ReDim Preserve sTime(sjCount)
                    sName(sjCount) = .Cells(i, .Columns("의사명").Index).Value
                    sBun(sjCount) = .Cells(i, .Columns("구분").Index).Value
                    sJin(sjCount) = .Cells(i, .Columns("진료").Index).Value
                    cSilName(sjCount) = .Cells(i, .Columns("진료실명칭").Index).Value
                    sBigo(sjCount) = .Cells(i, .Columns("사유").Index).Value
                    ' The "bg" and "txt" cells are read directly as Color values.
                    bg(sjCount) = .Cells(i, .Columns("bg").Index).Value
                    fg(sjCount) = .Cells(i, .Columns("txt").Index).Value
                    ' Colors are written as "A,R,G,B" decimal text, so Color.White becomes
                    ' "255,255,255,255".
                    bgS(sjCount) = bg(sjCount).A & "," & bg(sjCount).R & "," & bg(sjCount).G & "," & bg(sjCount).B
                    fgS(sjCount) = fg(sjCount).A & "," & fg(sjCount).R & "," & fg(sjCount).G & "," & fg(sjCount).B

                    ' With KioskBool set and a "구분" value of "진료", the row's own "진료마감시간" is used;
                    ' in every other case the time comes from txtPMjEnd.
                    If KioskBool = True Then
                        If sBun(sjCount) = "진료" Then
                            ' Colons are removed, so "17:30" becomes "1730".
                            sTime(sjCount) = Replace(modComSpread.CellX(shJR, i, "진료마감시간").Value, ":", "")
                        Else
                            sTime(sjCount) = txtPMjEnd.Text
                        End If
                    Else
                        sTime(sjCount) = txtPMjEnd.Text
                    End If

                    ' Only rows with a non-empty "진료" value become lines and advance sjCount.
                    If sJin(sjCount) <> "" Then
                        ' Fields are joined with two spaces in a fixed order: date, "진료", room
                        ' name, "의사명", "구분", "사유", background, text color, time.
                        hDayS(sjCount) = hDay & "  " & sJin(sjCount) & "  " & cSilName(sjCount) & "  " & sName(sjCount) & "  " & sBun(sjCount) & "  " & sBigo(sjCount) & "  " & bgS(sjCount) & "  " & fgS(sjCount) & "  " & sTime(sjCount)
                        sjCount = sjCount + 1
                    End If
                End If
            Next
        End With
        ' Returns the line array itself; the callers store it as the day cell's Tag.
        JinCloseCheckAll = hDayS
    End Function
    ''' <summary>
    ''' Reports whether any row of sprJinRyoList with a non-empty "구분" has the given "의사명".
    ''' </summary>
    Private Function JCExistLine(jName As String) As Boolean
        With sprJinRyoList.Sheets(0)
            For i = 0 To .RowCount - 1
                If Not .Cells(i, .Columns("구분").Index).Text = "" Then
                    ' Only the cell value is trimmed, so a jName with leading or trailing spaces
                    ' never matches.
                    If jName = Trim(.Cells(i, .Columns("의사명").Index).Value) Then
                        Return True
                    End If

                End If
            Next
        End With
        ' Reached when no qualifying row matches, including when the list has no rows.
        Return False
    End Function
End Class
