' Loads ward-room (bs) periods from the database into two spread sheets. The first sheet lists the
' rows in effect on the date chosen in YmdDate. The second shows the full history of one ward and
' room picked from that list. bsReadFromRs turns each DataRow into a bsRecord, which is stored in
' the Tag of column 0 of each sheet row beside display text built with gubunNameSeek, yeweNameSeek
' and helpers from elsewhere in the class. Changing YmdDate reloads the list, and double-clicking
' a data cell or pressing a key in the list clears the entry fields through Init and then loads
' that room's history.
Imports pelnodexModCommon.modCommon
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread

Partial Public Class frm병실등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One bs row with every column trimmed to a string except Bed, which is numeric, so the whole
    ''' record can travel with a sheet row in a cell Tag.
    ''' </summary>
    Private Structure bsRecord
        Dim Dong As String        'bs_dong      char   2   Y      0
        Dim Sil As String     'bs_sil      char   4   Y      0
        Dim Bed As Integer    'bs_bed      int         Y      0
        ''' <summary>
        ''' Symd and Eymd are yyyyMMdd text; because they are fixed-width digits, plain string
        ''' comparison in SQL and in historyUpdate orders them the same as the dates they hold.
        ''' </summary>
        Dim Symd As String     'bs_symd     char   8   Y      0
        Dim Eymd As String      'bs_eymd     char   8   Y      0
        Dim Sex As String     'bs_sex      int         Y      0 성별
        Dim Chamgo As String        'bs_chamgo   nvarchar 100   Y      0 참고
        Dim Username As String        'bs_username nvarchar 20    Y      0 작성자
        Dim Gubun As String    '병실구분
        Dim Yewe As String     ' 예외구분
        Dim ysCode As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Type As String
    End Structure
    ''' <summary>
    ''' Maps a trimmed room-type code to its label. "1" to "13" give an N-bed-room label and "14"
    ''' gives an at-least-14 label. "S" and "E" have their own labels, and any other value,
    ''' including an empty one, falls to the general-ward label.
    ''' </summary>
    Private Function gubunNameSeek(ByVal Gubun As String) As String
        Select Case Trim(Gubun)
            Case "1"
                gubunNameSeek = "1인실"
            Case "2"
                gubunNameSeek = "2인실"
            Case "3"
                gubunNameSeek = "3인실"
            Case "4"
                gubunNameSeek = "4인실"
            Case "5"
                gubunNameSeek = "5인실"
            Case "6"
                gubunNameSeek = "6인실"
            Case "7"
                gubunNameSeek = "7인실"
            Case "8"
                gubunNameSeek = "8인실"
            Case "9"
                gubunNameSeek = "9인실"
            Case "10"
                gubunNameSeek = "10인실"
            Case "11"
                gubunNameSeek = "11인실"
            Case "12"
                gubunNameSeek = "12인실"
            Case "13"
                gubunNameSeek = "13인실"
            Case "14"
                gubunNameSeek = "14인실이상"
            Case "S"
                gubunNameSeek = "특실"
            Case "E"
                gubunNameSeek = "응급실"
            Case Else
                gubunNameSeek = "일반병실"
        End Select
    End Function
    ''' <summary>
    ''' Maps trimmed exception codes "0" to "6" to labels; any other code yields Nothing, which
    ''' appends as empty text when the caller concatenates it.
    ''' </summary>
    Private Function yeweNameSeek(ByVal Yewe As String) As String
        Select Case Trim(Yewe)
            Case "0"
                yeweNameSeek = "일반병실"
            Case "1"
                yeweNameSeek = "ICU"
            Case "2"
                yeweNameSeek = "격리병실"
            Case "3"
                yeweNameSeek = "1인무균치료실"
            Case "4"
                yeweNameSeek = "다인무균치료실"
            Case "5"
                yeweNameSeek = "신생아실"
            Case "6"
                yeweNameSeek = "폐쇄병실(병동)"
            Case Else
                yeweNameSeek = Nothing
        End Select
    End Function

    ''' <summary>
    ''' Appending "" turns a DBNull column into an empty string before Trim, and Val turns a blank
    ''' or non-numeric bed count into 0, so " 3 " gives 3 and "" gives 0.
    ''' </summary>
    Private Function bsReadFromRs(dR As DataRow) As bsRecord
        Dim tR As New bsRecord

        With tR
            .Dong = Trim(dR!bs_dong & "")
            .Sil = Trim(dR!bs_sil & "")
            .Bed = Val(Trim(dR!bs_bed & ""))
            .Symd = Trim(dR!bs_symd & "")
            .Eymd = Trim(dR!bs_eymd & "")
            .Sex = Trim(dR!bs_sex & "")
            .Chamgo = Trim(dR!bs_chamgo & "")
            .Username = Trim(dR!bs_username & "")
            .Gubun = Trim(dR!bs_gubun & "")
            .Yewe = Trim(dR!bs_yewe & "")
            .ysCode = Trim(dR!bs_yscode & "")
            .Etc1 = Trim(dR!bs_etc1 & "")
            .Etc2 = Trim(dR!bs_etc2 & "")
            .Etc3 = Trim(dR!bs_etc3 & "")
            .Type = Trim(dR!bs_type & "")
        End With

        bsReadFromRs = tR
    End Function
    ''' <summary>
    ''' Fills sprList with every bs row whose period covers the YmdDate date (bs_symd &lt;= date
    ''' &lt;= bs_eymd as yyyyMMdd text), sorted by ward and then room. The sheet is emptied first,
    ''' so no match leaves it blank, and any exception is passed to ErrLog2 rather than thrown.
    ''' </summary>
    Private Sub bsListLoad()
        Dim dt As DataTable
        Dim sSql As String
        Dim iRow As Integer
        Dim tR As bsRecord
        Dim vDong As String = ""
        Dim sDate As String = Format(YmdDate.DateTime, "yyyyMMdd")
        ' Because vDong starts empty, the color flips before the first row with a non-empty ward,
        ' so the first ward is painted White and later wards alternate with LightCyan.
        Dim vBackcolor As Color = Color.LightCyan

        Try
            sprList.ActiveSheet.RowCount = 0
            sSql = " SELECT * FROM bs "
            sSql = sSql & " WHERE bs_symd <= '" & sDate & "' "
            sSql = sSql & " AND bs_eymd >= '" & sDate & "' "
            sSql += " ORDER BY bs_dong ASC, bs_sil ASC "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt = Nothing

                Exit Sub
            End If

            With sprList.ActiveSheet
                ' Columns are found by their tag rather than by position, so the display fields do
                ' not depend on column order.
                Dim iCol = Function(sTag As String) .GetColumnFromTag(Nothing, sTag).Index

                .RowCount = dt.Rows.Count

                Dim dr As DataRow

                For Each dr In dt.Rows
                    tR = bsReadFromRs(dr)

                    ' A change of ward starts a new color band; since rows arrive sorted by
                    ' bs_dong, each ward forms one contiguous band.
                    If Trim(vDong) <> Trim(tR.Dong) Then
                        If vBackcolor.Name.ToString = "LightCyan" Then
                            vBackcolor = Color.White
                        Else
                            vBackcolor = Color.LightCyan
                        End If

                        vDong = Trim(tR.Dong)
                    End If

                    .Cells(iRow, 0).Tag = tR
                    .Cells(iRow, iCol("병동")).Value = tR.Dong
                    .Cells(iRow, iCol("병실")).Value = tR.Sil
                    .Cells(iRow, iCol("병상수")).Value = tR.Bed
                    ' Val followed by the "0000-00-00" pattern turns an eight-digit yyyyMMdd
                    ' string into dashed yyyy-MM-dd form, and an empty value shows as 0000-00-00.
                    .Cells(iRow, iCol("시작일자")).Value = Format(Val(tR.Symd), "0000-00-00")
                    .Cells(iRow, iCol("종료일자")).Value = Format(Val(tR.Eymd), "0000-00-00")

                    ' Sex is shown only when it is numeric and above zero; blank or "0" leaves the
                    ' cell empty.
                    If Val(tR.Sex) > 0 Then
                        .Cells(iRow, iCol("성별")).Value = tR.Sex & " " & sexNameSeek(tR.Sex)
                    End If

                    ' One-character codes get an extra space so labels line up: "3" becomes "3"
                    ' plus two spaces before the label, while "12" becomes "12" plus one space.
                    .Cells(iRow, iCol("병실구분")).Value = tR.Gubun & If(Len(tR.Gubun) < 2, " ", "") & " " & gubunNameSeek(tR.Gubun)

                    ' The deferral checkbox is ticked only when Etc3 is exactly "1"; any other
                    ' value, including blank, leaves it clear.
                    .Cells(iRow, iCol("적용유예")).Value = If(Trim(tR.Etc3) = "1", True, False)

                    If Val(tR.Yewe) > 0 Then
                        .Cells(iRow, iCol("예외구분")).Value = tR.Yewe & " " & yeweNameSeek(tR.Yewe)
                    End If

                    ' The exception kind is filled only for Yewe "2", the isolation code in
                    ' yeweNameSeek; other codes leave the cell empty.
                    If tR.Yewe = "2" Then
                        .Cells(iRow, iCol("예외종류")).Value = tR.Type & " " & GetTypeString(tR.Type)
                    End If

                    .Cells(iRow, iCol("코드")).Value = tR.ysCode
                    .Cells(iRow, iCol("코드(자보)")).Value = tR.Etc1
                    .Cells(iRow, iCol("비고")).Value = tR.Chamgo
                    ' The whole row takes the color of its ward's band.
                    .Rows(iRow).BackColor = vBackcolor

                    iRow += 1
                Next
            End With

            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds cmbWard from the distinct stations in bsbase where bsb_index is '0'. Each item is
    ''' keyed by station code and displayed as "code name". The current text is saved and restored
    ''' around Clear, so rebuilding the items does not wipe what the user typed. With no rows, the
    ''' list stays empty.
    ''' </summary>
    Private Sub DongComboSet()
        Dim tR As bsRecord
        Dim dt As DataTable
        Dim sSql As String

        With cmbWard
            Dim SaveText As String = .Text
            .Properties.Items.Clear()
            .Text = SaveText
        End With

        sSql = " SELECT DISTINCT bsb_station, bsb_stationname FROM bsbase "
        sSql = sSql & " WHERE bsb_index = '0' "
        sSql += " ORDER BY bsb_station ASC "
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing

            Exit Sub
        End If

        Dim dr As DataRow

        For Each dr In dt.Rows
            tR.Dong = Trim(dr!bsb_station & "")
            cmbWard.AddItem(tR.Dong, tR.Dong & " " & Trim(dr!bsb_stationname & ""))
        Next

        dt = Nothing
    End Sub
    ''' <summary>
    ''' Resets the entry controls to defaults: the start date is today, the end date is 9999-12-31
    ''' as an open end, and chkCountInclude is unchecked and hidden. When History is True, the rows
    ''' of sprHistory are kept.
    ''' </summary>
    Private Sub Init(Optional History As Boolean = False)
        cmbWard.Text = ""
        txtRoom.Text = ""
        txtBed.Text = ""
        ' Format yields a string that is converted back to a Date, so the time of day is dropped.
        dtiSymd.DateTime = Format(Date.Now, "yyyy-MM-dd")
        EndDate.DateTime = "9999-12-31"
        SexCombo.Text = ""
        cmbGubun.Text = ""
        cmbYewe.Text = ""
        txtYsCode.Text = ""
        lblYsMyung.Text = ""
        txtYsCode2.Text = ""
        lblYsMyung2.Text = ""
        txtBigo.Text = ""
        cmbType.SetValue(Nothing)
        chkDeferBed.Checked = False
        If History = False Then
            sprHistory.ActiveSheet.RowCount = 0
        End If
        chkCountInclude.Checked = False
        chkCountInclude.Visible = False

    End Sub
    ''' <summary>
    ''' Closes the earlier periods of one ward and room before sSymd. It walks the older rows newest
    ''' first and gives each one an end date of the day before the next-newer start, but only when
    ''' its current end is later. For example, if the new start is the 10th of a month, the newest
    ''' older row ends on the 9th. If that row started on the 1st, the row before it is capped at
    ''' the last day of the prior month.
    ''' </summary>
    Private Sub historyUpdate(sDong As String, sSil As String, sSymd As String)
        Dim tR As bsRecord
        Dim dt As DataTable
        Dim sSql As String

        sSql = " SELECT * FROM bs "
        sSql = sSql & " WHERE bs_dong = '" & Replace(sDong, "'", "''") & "' "
        sSql = sSql & " AND bs_sil = '" & Replace(sSil, "'", "''") & "' "
        sSql = sSql & " AND bs_symd < '" & Replace(sSymd, "'", "''") & "' "
        sSql += " ORDER BY bs_symd DESC "
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing

            Exit Sub
        End If

        ' sSymd is dashed before DateAdd parses it, so month and year boundaries are handled, and
        ' it is formatted back to yyyyMMdd for text comparison.
        Dim vEymd As String = Format(DateAdd("d", -1, Format(Val(sSymd), "0000-00-00")), "yyyyMMdd")

        Dim dr As DataRow

        For Each dr In dt.Rows
            tR.Symd = Trim(dr!bs_symd & "")
            tR.Eymd = Trim(dr!bs_eymd & "")

            ' Both sides are eight-digit yyyyMMdd strings, so text comparison orders them
            ' correctly; an end date is only ever shortened, never extended.
            If Trim(tR.Eymd) > Trim(vEymd) Then
                sSql = " UPDATE bs SET "
                sSql = sSql & " bs_eymd = '" & vEymd & "' "
                sSql = sSql & " WHERE bs_dong = '" & Replace(sDong, "'", "''") & "' "
                sSql = sSql & " AND bs_sil = '" & Replace(sSil, "'", "''") & "' "
                sSql = sSql & " AND bs_symd = '" & Replace(tR.Symd, "'", "''") & "' "
                ' A failed update is logged and the loop continues with the next older row.
                Try
                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(ex.Message, True)
                End Try
            End If

            ' The next older row must end the day before this row's start, whether or not this row
            ' was updated.
            vEymd = Format(DateAdd("d", -1, Format(Val(tR.Symd), "0000-00-00")), "yyyyMMdd")
        Next

        dt = Nothing
    End Sub
    ''' <summary>
    ''' Any date change in YmdDate reloads the list for the new date.
    ''' </summary>
    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles YmdDate.DateTimeChanged
        bsListLoad()
    End Sub

    ''' <summary>
    ''' Fills sprHistory with every period of one ward and room, newest start first, and also shows
    ''' Etc2 under 건수포함 with no color banding. RowCount is not reset when nothing is found, so the
    ''' caller must clear the sheet first, as SprListEvent does through Init.
    ''' </summary>
    Private Sub bsHistoryLoad(sDong As String, sSil As String)
        Dim tR As bsRecord
        Dim dt As DataTable
        Dim sSql As String

        sSql = " SELECT * FROM bs "
        sSql = sSql & " WHERE bs_dong = '" & Replace(sDong, "'", "''") & "' "
        sSql = sSql & " AND bs_sil = '" & Replace(sSil, "'", "''") & "' "
        sSql += " ORDER BY bs_symd DESC "
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing

            Exit Sub
        End If

        Dim iRow As Long

        With sprHistory.ActiveSheet
            Dim iCol = Function(sTag As String) .GetColumnFromTag(Nothing, sTag).Index

            .RowCount = dt.Rows.Count

            Dim dr As DataRow

            For Each dr In dt.Rows
                tR = bsReadFromRs(dr)

                .Cells(iRow, 0).Tag = tR
                .Cells(iRow, iCol("병동")).Value = tR.Dong
                .Cells(iRow, iCol("병실")).Value = tR.Sil
                .Cells(iRow, iCol("병상수")).Value = tR.Bed
                .Cells(iRow, iCol("시작일자")).Value = Format(Val(tR.Symd), "0000-00-00")
                .Cells(iRow, iCol("종료일자")).Value = Format(Val(tR.Eymd), "0000-00-00")

                If Val(tR.Sex) > 0 Then
                    .Cells(iRow, iCol("성별")).Value = tR.Sex & " " & sexNameSeek(tR.Sex)
                End If

                .Cells(iRow, iCol("병실구분")).Value = tR.Gubun & If(Len(tR.Gubun) < 2, " ", "") & " " & gubunNameSeek(tR.Gubun)
                .Cells(iRow, iCol("적용유예")).Value = If(Trim(tR.Etc3) = "1", True, False)

                If Val(tR.Yewe) > 0 Then
                    .Cells(iRow, iCol("예외구분")).Value = tR.Yewe & " " & yeweNameSeek(tR.Yewe)
                End If

                If tR.Yewe = "2" Then
                    .Cells(iRow, iCol("예외종류")).Value = tR.Type & " " & GetTypeString(tR.Type)
                End If

                .Cells(iRow, iCol("코드")).Value = tR.ysCode
                .Cells(iRow, iCol("코드(자보)")).Value = tR.Etc1
                .Cells(iRow, iCol("비고")).Value = tR.Chamgo
                .Cells(iRow, iCol("건수포함")).Value = tR.Etc2

                iRow += 1
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Reads ward and room by position from columns 0 and 1 of the active row, not by tag. It stops
    ''' when the sheet is empty or either value is blank. Otherwise it clears the fields and the
    ''' history sheet through Init and then loads the history.
    ''' </summary>
    Private Sub SprListEvent()
        Dim tR As bsRecord
        Dim ws As SheetView

        ws = sprList.ActiveSheet

        If ws.RowCount = 0 Then
            Exit Sub
        End If

        tR.Dong = ws.Cells(ws.ActiveRowIndex, 0).Value
        tR.Sil = ws.Cells(ws.ActiveRowIndex, 1).Value

        If Trim(tR.Dong) = "" Or Trim(tR.Sil) = "" Then
            Exit Sub
        End If

        ws = Nothing

        Init()

        bsHistoryLoad(tR.Dong, tR.Sil)
    End Sub

    ''' <summary>
    ''' Double-clicks on a column header are ignored.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.ColumnHeader = True Then
            Exit Sub
        End If

        SprListEvent()
    End Sub

    ''' <summary>
    ''' Runs on every key press, not only Enter, and reloads history for whichever row is active
    ''' when the key goes down.
    ''' </summary>
    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        SprListEvent()
    End Sub

End Class
