' Loads one saved bundle, the hmce rows whose code matches case-insensitively, into the form's
' three spreads: index A rows go to JkSpread, index C rows to Jk1Spread and index B rows to
' SkSpread. For A and C rows, Dagaju first copies the bundle's own fields into the next empty row,
' then looks up the item master (hmc for Gupyeo "M", otherwise hyj) to fill code, name and unit
' price. For items whose ys_hcode is "04" it installs the acupuncture combos through ChimsulSet
' and HyulSet. Prices may be recomputed from the day's base unit price for the date in DateInput.
' After every row is placed, Pass is called with the bundle code and each spread's active cell is
' reset.
Option Explicit On
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win

Imports ktfunction
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon

Imports pelnodexModels

Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    ''' <summary>
    ''' Turns one cell into a combo box with four fixed choices, each a one-digit code, a space and
    ''' a label. Dagaju expands mce_chim into exactly these strings, so a loaded value matches a
    ''' list entry. Editable lets the user type text that is not in the list.
    ''' </summary>
    Public Sub ChimsulSet(ByVal sprObj As FpSpread, ByVal Row As Long, ByVal Col As Integer)
        Dim cb As New ComboBoxCellType

        cb.ListWidth = 300
        sprObj.ActiveSheet.Cells(Row, Col).CellType = cb

        cb.Items = Nothing
        cb.Items = {"0 적용안함", "1 자락술,도침술,산침술(산자법)", "2 사암침법,오행침법,체질침법", "3 화침,온침"}
        cb.Editable = True

    End Sub

    ''' <summary>
    ''' Builds the acupoint choices for one item and applies the same combo to columns 6, 7 and 8 of
    ''' the given row. If hyh has no rows for the item, it exits before touching any cell, so those
    ''' cells keep whatever type they had.
    ''' </summary>
    Public Sub HyulSet(ByVal sprObj As FpSpread, ByVal YsCode As String, ByVal Row As Integer)

        '혈위 세팅

        Dim cb As New ComboBoxCellType
        cb.ListWidth = 300
        cb.Editable = True

        Dim list As New List(Of String)

        Dim Query As String
        Dim dt As DataTable
        Dim hc As String

        Query = " SELECT yh_hcode, yh_hmyung FROM hyh "
        ' Single quotes are doubled so a code containing one cannot end the SQL literal early. The
        ' same escaping is used for every query built below.
        Query = Query & " WHERE yh_code = '" & Replace(YsCode, "'", "''") & "' "
        Query = Query & " AND yh_gubun = 'A' "
        Query = Query & " ORDER BY yh_hmyung "
        dt = My_SELECT(myCon, Query, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If
        With sprObj.ActiveSheet
            cb.Items = Nothing
            ' "0 적용안함" always comes first, ahead of the name-sorted entries from the query.
            list.Add("0 적용안함")
            For Each dr As DataRow In dt.Rows
                ' LSet pads or cuts the name to exactly 10 characters, so codes line up in the
                ' list. For example, name "AB" and code "X1" give "AB" plus 8 spaces followed by
                ' "X1".
                hc = LSet(Trim(dr("yh_hmyung") & ""), 10)
                list.Add(hc & Trim(dr("yh_hcode") & ""))
            Next

            cb.Items = list.ToArray
            cb.Editable = True

            .Cells(Row, 6).CellType = cb
            .Cells(Row, 7).CellType = cb
            .Cells(Row, 8).CellType = cb

        End With
        dt = Nothing


    End Sub

    ''' <summary>
    ''' Appends every record of bundle Code to the matching spread. Each record lands after the last
    ''' row holding data, so repeated calls keep adding below earlier rows rather than replacing
    ''' them.
    ''' </summary>
    Sub Dagaju(ByVal Code As String)

        Dim Jmce As New modStructure.mceRecord()
        Dim Ys As New modStructure.YsRecord()

        Dim Query As String
        Dim dt As DataTable

        Dim YsCode As String
        Dim Row As Integer
        Dim rdeIsu As String
        Dim SearchName As String = ""
        Dim Ymd As String
        Dim Dang As Single

        ' Both values depend only on the date, so they are computed once. Dang is passed to
        ' DangaGaesan whenever a row's unit price needs recalculating.
        Ymd = Format(DateInput.Value, "yyyyMMdd")
        Dang = baseDangaSeek(Ymd, True)

        Try
            Query = " SELECT * FROM hmce "
            Query = Query & " WHERE ucase(mce_code) = ucase('" & Replace(Code, "'", "''") & "') "
            ' Sorting by index, then by mce_dup, keeps each spread's rows in their saved order.
            Query = Query & " ORDER BY mce_index, mce_dup ASC "
            dt = My_SELECT(myCon, Query, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows

                    YsCode = Trim(dr("mce_yscode") & "")

                    Jmce.Index = Trim(dr("mce_index") & "")
                    Jmce.Chamgo = Trim(dr("mce_chamgo") & "")
                    Jmce.Etc1 = Trim(dr("mce_etc1") & "")

                    Jmce.Gupyeo = Trim(dr("mce_gupyeo") & "")

                    ' A and C rows share one column layout and differ only in the target spread.
                    ' Any index other than A, B or C is skipped.
                    If Jmce.Index = "A" Or Jmce.Index = "C" Then

                        Dim sp As FpSpread

                        If Jmce.Index = "A" Then sp = JkSpread Else sp = Jk1Spread

                        With sp.ActiveSheet

                            ' GetLastNonEmptyRow gives -1 on a sheet with no data, so an empty
                            ' spread starts at row 0.
                            Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                            ' A record with no item code is placed by its text alone, from
                            ' mce_chamgo. No lookup or coloring is done for it.
                            If Trim(YsCode) = "" Then
                                .Cells(Row, 1).Value = Jmce.Chamgo      '------2014-11-20 처방코드 없이  이름만으로도..
                            Else
                                ' A blank Etc1 leaves the checkbox in column 13 untouched. "1"
                                ' checks it and any other value clears it.
                                If Jmce.Etc1 <> "" Then
                                    If Jmce.Etc1 = "1" Then
                                        .Cells(Row, 13).Value = True    '---- 구급환자 체크
                                    Else
                                        .Cells(Row, 13).Value = False
                                    End If

                                End If
                                '---구급여부 체크
                                Select Case Jmce.Gupyeo
                                    ' Expands the coverage code into its display text. Codes not
                                    ' listed here, such as "M", leave column 4 unchanged at this
                                    ' point; "M" is written in its bare form further down.
                                    Case "0" : .Cells(Row, 4).Value = "0 급여"
                                    Case "1" : .Cells(Row, 4).Value = "1 보험100%"
                                    Case "2" : .Cells(Row, 4).Value = "2 비급여"
                                    Case "3" : .Cells(Row, 4).Value = "3 100/100"

                                    Case "5" : .Cells(Row, 4).Value = "5 삭제"
                                    Case "6" : .Cells(Row, 4).Value = "6 삭제(공상제외)"
                                    Case "7" : .Cells(Row, 4).Value = "7 자보환자납부액" ' 1이면 자보수가
                                    Case "8" : .Cells(Row, 4).Value = "8 Free(지원실미전송)"
                                    Case "9" : .Cells(Row, 4).Value = "9 Free"
                                    Case "A" : .Cells(Row, 4).Value = "A 100/50"
                                    Case "B" : .Cells(Row, 4).Value = "B 100/80"
                                    Case "D" : .Cells(Row, 4).Value = "D 100/30"
                                    Case "E" : .Cells(Row, 4).Value = "E 100/90"

                                End Select

                                .Cells(Row, 15).Value = Trim(dr("mce_yewe") & "")
                                .Cells(Row, 9).Value = Trim(dr("mce_ilto") & "")
                                .Cells(Row, 10).Value = Trim(dr("mce_haesu") & "")
                                .Cells(Row, 11).Value = Trim(dr("mce_chongto") & "")
                                .Cells(Row, 12).Value = Trim(dr("mce_yongbup") & "")

                                '-----------------------------------------------------------------기준처방/가산제/감삼제
                                .Cells(Row, 2).Value = Trim(dr("mce_basis") & "")
                                Select Case Trim(.Cells(Row, 2).Value)
                                    ' A blank basis is stored as a single space rather than an
                                    ' empty string.
                                    Case ""
                                        .Cells(Row, 2).Value = " "
                                    Case "B" : .Cells(Row, 2).Value = "B 기준처방"
                                    Case "H" : .Cells(Row, 2).Value = "H 임의처방,단미제"
                                    Case "A" : .Cells(Row, 2).Value = "A 가미제"
                                    Case "S" : .Cells(Row, 2).Value = "S 감미제"
                                End Select

                                .Cells(Row, 3).Value = Trim(dr("mce_secode") & "")
                                '------------------------------------------------------------------------------------

                                '침술
                                '------------------------------------------------------------------------------------------------------------------
                                .Cells(Row, 5).Value = Trim(dr("mce_chim") & "")
                                ' Only codes 0 to 3 are expanded, to the same text ChimsulSet
                                ' lists. Any other value is kept as read.
                                If Trim(.Cells(Row, 5).Value) <> "" Then
                                    Select Case Trim(.Cells(Row, 5).Value)
                                        Case "0" : .Cells(Row, 5).Value = "0 적용안함"
                                        Case "1" : .Cells(Row, 5).Value = "1 자락술,도침술,산침술(산자법)"
                                        Case "2" : .Cells(Row, 5).Value = "2 사암침법,오행침법,체질침법"
                                        Case "3" : .Cells(Row, 5).Value = "3 화침,온침"
                                    End Select
                                End If

                                ' Each of the three acupoint columns is handled the same way, with
                                ' its position passed as "1", "2" or "3". When SearchName comes
                                ' back non-empty, the cell shows the name padded to 10 characters,
                                ' a space, and then the code.
                                .Cells(Row, 6).Value = Trim(dr("mce_hyul1") & "")
                                If Trim(.Cells(Row, 6).Value) <> "" Then
                                    HyulS(YsCode, Trim(.Cells(Row, 6).Value), "1", SearchName)
                                    If SearchName <> "" Then
                                        .Cells(Row, 6).Value = LSet(SearchName, 10) & " " & .Cells(Row, 6).Value
                                    End If
                                End If
                                .Cells(Row, 7).Value = Trim(dr("mce_hyul2") & "")
                                If Trim(.Cells(Row, 7).Value) <> "" Then
                                    HyulS(YsCode, Trim(.Cells(Row, 7).Value), "2", SearchName)
                                    If SearchName <> "" Then
                                        .Cells(Row, 7).Value = LSet(SearchName, 10) & " " & .Cells(Row, 7).Value
                                    End If
                                End If
                                .Cells(Row, 8).Value = Trim(dr("mce_hyul3") & "")
                                If Trim(.Cells(Row, 8).Value) <> "" Then
                                    HyulS(YsCode, Trim(.Cells(Row, 8).Value), "3", SearchName)
                                    If SearchName <> "" Then
                                        .Cells(Row, 8).Value = LSet(SearchName, 10) & " " & .Cells(Row, 8).Value
                                    End If
                                End If
                                '------------------------------------------------------------------------------------------------------------------

                                Select Case UCase(Jmce.Gupyeo)
                                    ' UCase makes "m" take the same path as "M". Every other
                                    ' coverage code takes the hyj path.
                                    Case "M"

                                        ' Reusing dt does not disturb the outer For Each, because
                                        ' that loop already holds the first table's row
                                        ' collection.
                                        Query = " SELECT * FROM hmc "
                                        Query = Query & " WHERE mc_code = '" & Replace(YsCode, "'", "''") & "' "
                                        ' Keeps only items with no stop date, or with a stop date
                                        ' after the entry date. For example, on 20240105 a stop
                                        ' date of 20240110 still qualifies, but 20240105 does not.
                                        Query = Query & " AND ( mc_jungji = '' OR "
                                        Query = Query & " mc_jungji > '" & Ymd & "' ) "
                                        dt = My_SELECT(myCon, Query, WSREC.DBDir)
                                        If dt.Rows.Count > 0 Then
                                            .Cells(Row, 0).Value = YsCode
                                            .Cells(Row, 1).Value = Trim(dt.Rows(0)("mc_myung") & "")
                                            .Cells(Row, 4).Value = Jmce.Gupyeo
                                            .Rows(Row).BackColor = ColorTranslator.FromOle(&HC0E0FF)

                                        End If
                                        dt = Nothing

                                    Case Else
                                        Query = " SELECT * FROM hyj "
                                        Query = Query & " WHERE ys_code = '" & Replace(YsCode, "'", "''") & "'"
                                        dt = My_SELECT(myCon, Query, WSREC.DBDir)
                                        ' If hyj has no row for the code, only the bundle fields
                                        ' written above remain and column 14 stays empty.
                                        If dt.Rows.Count > 0 Then
                                            .Cells(Row, 0).Value = Trim(dt.Rows(0)("ys_code") & "")
                                            ' YsCode is re-read from the master row, so every
                                            ' later query and SetJungjiForeColor use the stored
                                            ' form of the code.
                                            YsCode = Trim(.Cells(Row, 0).Value)
                                            .Cells(Row, 1).Value = Trim(dt.Rows(0)("jk_kormyung") & "")


                                            .Cells(Row, 17).Value = Trim(dt.Rows(0)("ys_hcode") & "")
                                            If Trim(.Cells(Row, 17).Value) <> "" Then
                                                rdeIsu = Trim(.Cells(Row, 17).Value)
                                                ' Item type "03" gets the basis combo on column 2,
                                                ' and "04" gets the acupuncture combos on columns 5
                                                ' to 8. These run after the values were written, so
                                                ' the combo types are laid over existing text.
                                                If rdeIsu = "03" Then
                                                    Call BasisSet(sp, Row, 2)
                                                ElseIf Trim(rdeIsu) = "04" Then
                                                    Call ChimsulSet(sp, Row, 5)
                                                    Call HyulSet(sp, YsCode, Row)
                                                End If
                                            End If
                                            Dim dt2 As DataTable
                                            ' Coverage "2" takes its price from hjk rather than
                                            ' hyj. Ordering by jk_ymd descending makes the first
                                            ' row the newest price. If no row is found, column 14
                                            ' is left blank.
                                            If Jmce.Gupyeo <> "2" Then
                                                .Cells(Row, 14).Value = Trim(dt.Rows(0)("jk_bodanga") & "")
                                            Else
                                                Query = " SELECT jk_ildanga FROM hjk "
                                                Query = Query & " WHERE jk_code = '" & Replace(YsCode, "'", "''") & "' "
                                                Query = Query & " ORDER BY jk_ymd DESC "
                                                dt2 = My_SELECT(myCon, Query, WSREC.DBDir)
                                                If dt2.Rows.Count > 0 Then
                                                    .Cells(Row, 14).Value = Trim(dt2.Rows(0)("jk_ildanga") & "")
                                                End If
                                                dt2 = Nothing
                                            End If

                                            Query = " SELECT ys_yakgu , ys_notjumsu FROM hys "
                                            Query = Query & " WHERE ys_code = '" & Replace(YsCode, "'", "''") & "' "
                                            dt2 = My_SELECT(myCon, Query, WSREC.DBDir)
                                            ' A missing hys row is treated as blank Yakgu and
                                            ' Notjumsu, which fails the recalculation test below.
                                            If dt2.Rows.Count > 0 Then
                                                Ys.Yakgu = Trim(dt2.Rows(0)("ys_yakgu") & "")
                                                Ys.Notjumsu = Trim(dt2.Rows(0)("ys_notjumsu") & "")
                                            Else
                                                Ys.Yakgu = ""
                                                Ys.Notjumsu = ""
                                            End If
                                            dt2 = Nothing

                                            ' The price is recalculated only when Yakgu is "1" or
                                            ' "2" and Notjumsu is blank or "0". In that case the
                                            ' column 14 value read above becomes the base passed
                                            ' to DangaGaesan with the date and the day's base unit
                                            ' price.
                                            If (Ys.Yakgu = "1" Or Ys.Yakgu = "2") AndAlso (Ys.Notjumsu = "" Or Ys.Notjumsu = "0") Then

                                                Dim baseDanga As String

                                                baseDanga = Trim(.Cells(Row, 14).Value & "")

                                                .Cells(Row, 14).Value = DangaGaesan(Ymd, baseDanga, Dang)

                                            End If   '----일단가 계산 약구,비유량 부분

                                        End If
                                        dt = Nothing

                                End Select


                                ' Runs for every A or C record that has a code, whichever branch
                                ' ran and even if its lookup found nothing.
                                Call SetJungjiForeColor(sp.ActiveSheet, Row, YsCode)

                            End If      '---- YsCode = "" 일때
                        End With

                    ElseIf Jmce.Index = "B" Then

                        Query = " SELECT * FROM hsk "
                        ' Dots are removed for the lookup, so "J06.9" is searched as "J069".
                        ' sk_ymd <= Ymd with descending order picks the newest version in force on
                        ' the entry date.
                        Query = Query & " WHERE sk_code = '" & Replace(Replace(YsCode, ".", ""), "'", "''") & "'"
                        Query = Query & " AND sk_ymd <= '" & Ymd & "' "
                        Query = Query & " ORDER BY sk_ymd DESC "
                        dt = My_SELECT(myCon, Query, WSREC.DBDir)
                        If dt.Rows.Count > 0 Then
                            With SkSpread.ActiveSheet

                                Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                                ' Re-inserts a single dot after the third character for display.
                                ' For example, "M5456" becomes "M54.56", while "J06" stays "J06".
                                YsCode = Replace(YsCode, ".", "")
                                If Len(YsCode) > 3 Then
                                    YsCode = Strings.Left(YsCode, 3) & "." & Mid(YsCode, 4)
                                End If

                                .Cells(Row, 0).Value = Trim(YsCode)
                                .Cells(Row, 1).Value = Trim(dt.Rows(0)("sk_kormyung") & "")
                                .Cells(Row, 2).Value = Trim(dt.Rows(0)("sk_kwamok") & "")
                                .Cells(Row, 3).Value = Trim(dt.Rows(0)("sk_engmyung") & "")
                                .Cells(Row, 4).Value = Trim(dt.Rows(0)("sk_chcode") & "")
                                .Cells(Row, 5).Value = Trim(dt.Rows(0)("sk_username") & "")
                            End With

                        End If
                        dt = Nothing
                    End If

                Next

                ' Reached only when the bundle had at least one record, and only after every
                ' record has been placed.
                Call Pass(Code)
            End If
            dt = Nothing
        Catch ex As Exception
            ' Any exception ends the loop and is logged with a fixed prefix. Rows appended before
            ' the failure stay on the spreads, and Pass is not called.
            ErrLog2("성인,소아 약수가, 상병내역 관련 - " & ex.Message, True)
        End Try

        ' Runs on both the success and the failure path, leaving each spread's cursor on its
        ' top-left cell.
        SkSpread.ActiveSheet.SetActiveCell(0, 0)
        JkSpread.ActiveSheet.SetActiveCell(0, 0)
        Jk1Spread.ActiveSheet.SetActiveCell(0, 0)

    End Sub

End Class
