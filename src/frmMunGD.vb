' Loads a stored bundle onto the form. Dagaju reads every mce row for a bundle code and appends
' each one to a sheet chosen by its index letter: A and C rows go to the two item sheets, and B
' rows go to the diagnosis sheet. Names, prices and labels come from lookup tables as of the date
' in dtiymd, and Pass then fills the header combos for that code. Double-clicking a bundle row
' calls Init, loads the bundle through Ohno with FormLoadchk held False, and then shows the code
' in txtCode. All queries share myCon and WSREC.DBDir, and rows are appended below existing data,
' so the sheets must be cleared before a second load.
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports pelnodexModCommon
Imports DevExpress.XtraEditors.TextEdit

Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    ''' <summary>
    ''' Set False just before Ohno runs from the bundle list double-click and set back to True right
    ''' after it returns.
    ''' </summary>
    Dim FormLoadchk As Boolean


    ''' <summary>
    ''' Appends each row stored under Code to the sheet chosen by its mce_index. A code that matches
    ''' nothing returns at once and leaves the sheets untouched. Coded item rows are filled from mc
    ''' or yj (with prices from jk and ys). Diagnosis rows are filled from the newest sk row on or
    ''' before the order date.
    ''' </summary>
    Sub Dagaju(Code As String)
        Dim mce As New modStructure.mceRecord
        Dim YS As New modStructure.YsRecord

        Dim strSQL As String

        Dim DT As DataTable
        Dim lastrow As Integer

        Dim s As String = ""
        ' Order date as an eight-digit yyyyMMdd string. Every date filter below compares it as
        ' text against stored values, which sorts correctly only because both sides share this
        ' fixed-width form.
        Dim s_ymd As String = Format(dtiymd.DateTime, "yyyyMMdd")

        ' Looked up once per call and reused by DangaGaesan for every item row that needs a
        ' recalculated price.
        Dim baseDanga As Double = ModKt.baseDangaSeek(s_ymd, False)

        Try
            strSQL = " SELECT * FROM mce "
            ' Comparing both sides through ucase lets a code typed in any letter case find its
            ' rows. The ORDER BY keeps rows grouped by index and then in stored order, so each
            ' sheet receives its rows in the saved sequence.
            strSQL = strSQL & " WHERE ucase(mce_code) = ucase('" & Replace(Code, "'", "''") & "') "
            strSQL = strSQL & " ORDER BY mce_index, mce_dup ASC "
            DT = My_SELECT(myCon, strSQL, WSREC.DBDir)

            ' This Exit Sub leaves before Pass and before the active-cell resets after the Try
            ' block, so an unknown code changes nothing on screen.
            If DT.Rows.Count = 0 Then
                DT = Nothing
                Exit Sub
            End If

            For Each dr As DataRow In DT.Rows
                mce.Index = Trim(dr.Item("mce_index"))
                mce.ysCode = Trim(dr.Item("mce_yscode") & "")
                mce.Chamgo = Trim(dr.Item("mce_chamgo") & "")
                mce.Gupyeo = Trim(dr.Item("mce_gupyeo") & "")
                mce.Etc1 = Trim(dr.Item("mce_etc1") & "")
                mce.Etc4 = Trim(dr.Item("mce_etc4") & "")

                ' Index letters other than A, B and C are read but skipped without error.
                If mce.Index = "A" Or mce.Index = "C" Then
                    Dim sprJKk As FarPoint.Win.Spread.FpSpread

                    If mce.Index = "A" Then
                        sprJKk = BundleItemSheet
                    Else
                        sprJKk = ItemSpreadC
                    End If

                    With sprJKk.ActiveSheet
                        ' GetLastNonEmptyRow gives -1 for an empty sheet, so the first row lands
                        ' at 0 and each later row goes just below the current data.
                        lastrow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                        ' A row with no item code is free text: only its stored note is written to
                        ' column 1, and none of the price or lookup steps run.
                        If Trim(mce.ysCode) = "" Then
                            '입력인경우
                            .Cells(lastrow, 1).Value = mce.Chamgo   '상세명을 입력
                        Else
                            '코드입력인경우는 코드세팅
                            '급여
                            If mce.Etc1 <> "" Then
                                ' Only "1" checks column 8. Any other non-blank value clears it,
                                ' and a blank value leaves the cell as it was.
                                If mce.Etc1 = "1" Then
                                    .Cells(lastrow, 8).Value = True
                                Else
                                    .Cells(lastrow, 8).Value = False
                                End If
                            End If

                            '부담율
                            Select Case mce.Gupyeo
                                ' Turns the one-character burden code into the label column 2
                                ' shows. Codes not listed here (for example "M") leave column 2
                                ' empty at this point.
                                Case "0"
                                    .Cells(lastrow, 2).Value = "0 급여"
                                Case "1"
                                    .Cells(lastrow, 2).Value = "1 보험100%"
                                Case "2"
                                    .Cells(lastrow, 2).Value = "2 비급여"
                                Case "3"
                                    .Cells(lastrow, 2).Value = "3 100/100"
                                Case "5"
                                    .Cells(lastrow, 2).Value = "5 삭제"
                                Case "6"
                                    .Cells(lastrow, 2).Value = "6 삭제(공상제외)"
                                Case "7"
                                    .Cells(lastrow, 2).Value = "7 자보환자납부액"
                                Case "8"
                                    .Cells(lastrow, 2).Value = "8 Free(지원실미전송)"
                                Case "9"
                                    .Cells(lastrow, 2).Value = "9 Free"
                                Case "A"
                                    .Cells(lastrow, 2).Value = "A 100/50"
                                Case "B"
                                    .Cells(lastrow, 2).Value = "B 100/80"
                                Case "D"
                                    .Cells(lastrow, 2).Value = "D 100/30"
                                Case "E"
                                    .Cells(lastrow, 2).Value = "E 100/90"
                            End Select

                            .Cells(lastrow, 3).Value = Trim(dr.Item("mce_yewe") & "")
                            .Cells(lastrow, 5).Value = Trim(dr.Item("mce_ilto") & "")
                            .Cells(lastrow, 6).Value = Trim(dr.Item("mce_haesu") & "")
                            .Cells(lastrow, 7).Value = Trim(dr.Item("mce_chongto") & "")
                            .Cells(lastrow, 9).Value = Trim(dr.Item("mce_yongbup") & "") '용법


                            Dim code1 As String = Trim(dr.Item("mce_etc2") & "")  '형태
                            Dim code2 As String = Trim(dr.Item("mce_etc3") & "")  '색상

                            Dim DT1 As DataTable
                            Dim DT2 As DataTable

                            ' The dp row with dp_code "00" holds the header name for the form
                            ' code, and it is shown as "gubun name". If no match is found the cell
                            ' is set to an empty string.
                            If code1 <> "" Then
                                strSQL = " SELECT * FROM dp "
                                strSQL = strSQL & " WHERE dp_gubun = '" & Replace(code1, "'", "''") & "'"
                                strSQL = strSQL & " AND dp_code = '00'"

                                DT1 = My_SELECT(myCon, strSQL, WSREC.DBDir)
                                s = ""

                                If DT1.Rows.Count > 0 Then
                                    s = Trim(DT1.Rows(0).Item("dp_gubun")) & " " & Trim(DT1.Rows(0).Item("dp_myung"))
                                End If
                                DT1 = Nothing

                                .Cells(lastrow, 10).Value = s
                            End If

                            ' The colour is looked up inside the same dp_gubun as the form code,
                            ' so it resolves only when code1 is also set.
                            If code2 <> "" Then
                                strSQL = " SELECT * FROM dp "
                                strSQL = strSQL & " WHERE dp_gubun = '" & Replace(code1, "'", "''") & "'"
                                strSQL = strSQL & " AND dp_code = '" & Replace(code2, "'", "''") & "'"

                                DT2 = My_SELECT(myCon, strSQL, WSREC.DBDir)
                                s = ""

                                If DT2.Rows.Count > 0 Then
                                    s = Trim(DT2.Rows(0).Item("dp_code")) & " " & Trim(DT2.Rows(0).Item("dp_myung"))
                                End If
                                DT2 = Nothing

                                .Cells(lastrow, 11).Value = s
                            End If

                            .Cells(lastrow, 12).Value = Trim(dr.Item("mce_username") & "")  '사용자 효능

                            .Cells(lastrow, .Columns("1회용량").Index).Value = Trim(dr.Item("mce_onedose") & "")          '1회용량
                            .Cells(lastrow, .Columns("최소투여간격").Index).Value = Trim(dr.Item("mce_interval") & "")    '최소투여간격
                            .Cells(lastrow, .Columns("1일최대사용량").Index).Value = Trim(dr.Item("mce_maxhaesu") & "")   '1일최대사용량
                            .Cells(lastrow, .Columns("참고사항").Index).Value = mce.Chamgo       '참고사항

                            ' Matches only the exact lower-case "di". The raw value is still
                            ' copied to the jGubun column either way, so the flag travels with the
                            ' row.
                            Dim isDI As Boolean = mce.Etc4 = "di"
                            .Cells(lastrow, .Columns("jGubun").Index).Value = mce.Etc4
                            If isDI Then .Cells(lastrow, .Columns("예").Index).BackColor = ClickColor.ToosukOrder

                            ' UCase makes "m" follow the mc path as well. For those rows column 2
                            ' is overwritten with the raw code and the price is forced to 0.
                            Select Case UCase(mce.Gupyeo)
                                    '항생제
                                Case "M"
                                    strSQL = " SELECT * FROM mc "
                                    strSQL = strSQL & " WHERE mc_code = '" & Replace(mce.ysCode, "'", "''") & "' "
                                    strSQL = strSQL & " AND ( mc_jungji = '' OR "
                                    ' A row is accepted only if its stop date is blank or later
                                    ' than the order date. If nothing matches, the row keeps only
                                    ' the fields set above, with no code or name.
                                    strSQL = strSQL & " mc_jungji > '" & s_ymd & "' ) "

                                    Dim pDT As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)

                                    If pDT.Rows.Count > 0 Then
                                        .Cells(lastrow, 0).Value = mce.ysCode
                                        .Cells(lastrow, 1).Value = Trim(pDT.Rows(0).Item("mc_myung") & "")
                                        .Cells(lastrow, 2).Value = mce.Gupyeo
                                        .Cells(lastrow, 4).Value = 0

                                        ' Tints the whole row so rows from this path stand out
                                        ' from yj rows.
                                        .Rows(lastrow).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0E0FF)
                                    End If

                                    pDT = Nothing

                                Case Else

                                    strSQL = " SELECT * FROM yj "
                                    ' yj supplies code, Korean name and the hcode in column 13.
                                    ' The price follows in the steps below.
                                    strSQL = strSQL & " WHERE ys_code = '" & Replace(mce.ysCode, "'", "''") & "'"

                                    Dim YSDT As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)

                                    If YSDT.Rows.Count > 0 Then
                                        .Cells(lastrow, 0).Value = Trim(YSDT.Rows(0).Item("ys_code") & "")
                                        .Cells(lastrow, 1).Value = Trim(YSDT.Rows(0).Item("jk_kormyung") & "")
                                        .Cells(lastrow, 13).Value = Trim(YSDT.Rows(0).Item("ys_hcode") & "")

                                        Dim JKDT As DataTable

                                        ' Non-covered items ("2") take the newest jk_ildanga on
                                        ' or before the order date. All other items take
                                        ' jk_bodanga from yj.
                                        If Trim(dr.Item("mce_gupyeo")) <> "2" Then
                                            .Cells(lastrow, 4).Value = Trim(YSDT.Rows(0).Item("jk_bodanga") & "")
                                        Else
                                            '비급여
                                            strSQL = " SELECT jk_ildanga FROM jk "
                                            strSQL = strSQL & " WHERE jk_code = '" & Replace(mce.ysCode, "'", "''") & "' "
                                            strSQL = strSQL & " AND jk_ymd <= '" & s_ymd & "' "
                                            ' Sorting newest first makes row 0 the price in force
                                            ' on the order date. If no jk row exists, column 4
                                            ' stays empty.
                                            strSQL = strSQL & " ORDER BY jk_ymd DESC "

                                            JKDT = My_SELECT(myCon, strSQL, WSREC.DBDir)

                                            If JKDT.Rows.Count > 0 Then
                                                .Cells(lastrow, 4).Value = Trim(JKDT.Rows(0).Item("jk_ildanga") & "")
                                            End If
                                            JKDT = Nothing
                                        End If

                                        Dim YSDT1 As DataTable

                                        strSQL = " SELECT ys_yakgu , ys_etc4 FROM ys "
                                        strSQL = strSQL & " WHERE ys_code = '" & Replace(mce.ysCode, "'", "''") & "' "

                                        ' Yakgu and Etc4 are reset before the lookup so a missing
                                        ' ys row cannot reuse values left by an earlier loop pass.
                                        YSDT1 = My_SELECT(myCon, strSQL, WSREC.DBDir)
                                        YS.Yakgu = ""
                                        YS.Etc4 = ""

                                        If YSDT1.Rows.Count > 0 Then
                                            YS.Yakgu = Trim(YSDT1.Rows(0).Item("ys_yakgu") & "")
                                            YS.Etc4 = Trim(YSDT1.Rows(0).Item("ys_etc4") & "")
                                        End If
                                        YSDT1 = Nothing

                                        '2021.01.11, 약구 고시금액
                                        If YS.Yakgu = "1" Or YS.Yakgu = "2" Then
                                            If YS.Etc4 = "" Or YS.Etc4 = "0" Then
                                                Dim ilDanga As String = Trim(.Cells(lastrow, 4).Value & "")
                                                .Cells(lastrow, 4).Value = ModKt.DangaGaesan(s_ymd, ilDanga, baseDanga)
                                            End If
                                        End If

                                    End If
                                    YSDT = Nothing

                            End Select

                            ' Runs for every coded A or C row, including mc rows and rows whose
                            ' lookup found nothing.
                            SetJungjiForeColor(sprJKk.ActiveSheet, lastrow, mce.ysCode)
                        End If
                    End With

                ElseIf mce.Index = "B" Then
                    ' Normalizes the code to a dot after the third character no matter how it was
                    ' saved: "J459" and "J45.9" both become "J45.9". Codes of three characters or
                    ' fewer stay undotted.
                    mce.ysCode = Replace(mce.ysCode, ".", "")

                    If Len(mce.ysCode) > 3 Then
                        mce.ysCode = Strings.Left(mce.ysCode, 3) & "." & Mid(mce.ysCode, 4)
                    End If

                    '수가
                    strSQL = " SELECT * FROM sk "
                    ' The sk lookup strips the dot again because sk_code is matched without it,
                    ' and the newest row on or before the order date wins.
                    strSQL = strSQL & " WHERE sk_code = '" & Replace(Replace(mce.ysCode, ".", ""), "'", "''") & "' "
                    strSQL = strSQL & " AND sk_ymd <= '" & s_ymd & "'  "
                    strSQL = strSQL & " ORDER BY sk_ymd DESC "

                    Dim SKDT As DataTable

                    Dim Jungji As String

                    SKDT = My_SELECT(myCon, strSQL, WSREC.DBDir)

                    If SKDT.Rows.Count > 0 Then
                        ' If that newest row's sk_imperfect is "1", the line at the end of this
                        ' block paints the code red. No matching sk row means no diagnosis row is
                        ' added at all.
                        Jungji = Trim(SKDT.Rows(0).Item("sk_imperfect") & "")

                        With DiagnosisSheet.ActiveSheet
                            lastrow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                            .Cells(lastrow, 0).Value = mce.ysCode
                            .Cells(lastrow, 1).Value = Trim(SKDT.Rows(0).Item("sk_kormyung") & "")
                            .Cells(lastrow, 2).Value = Trim(SKDT.Rows(0).Item("sk_kwamok") & "")
                            .Cells(lastrow, 3).Value = Trim(SKDT.Rows(0).Item("sk_engmyung") & "")
                            .Cells(lastrow, 4).Value = Trim(SKDT.Rows(0).Item("sk_chcode") & "")
                            .Cells(lastrow, 5).Value = Trim(SKDT.Rows(0).Item("sk_username") & "")

                            If Trim(Jungji) = "1" Then .Cells(lastrow, 0).ForeColor = Color.Red
                        End With

                    End If

                    SKDT = Nothing

                End If

            Next

            DT = Nothing

            '어코드 먼가??? >> 결국 원하는건, 묶음까지 다 셋팅해야되는거임.
            Pass(Code)

        Catch ex As Exception
            DT = Nothing
            ' Any failure inside the loop stops further rows. Rows already appended stay on the
            ' sheets, and Pass is skipped.
            ErrLog2("성인,소아 약수가, 상병내역 관련 - " + ex.Message, True)
        End Try
        ' Runs after both success and a caught error, moving the cursor of all three sheets back
        ' to the top-left cell.
        DiagnosisSheet.ActiveSheet.SetActiveCell(0, 0)
        BundleItemSheet.ActiveSheet.SetActiveCell(0, 0)
        ItemSpreadC.ActiveSheet.SetActiveCell(0, 0)
    End Sub

    ''' <summary>
    ''' Ignores the double-click when the bundle list has no data. Otherwise it resets the form with
    ''' Init and then reads the code and 진 values from the active row, not from the clicked cell's
    ''' event arguments.
    ''' </summary>
    Private Sub sprMu_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles BundleSpread.CellDoubleClick
        Dim Code As String
        Dim Jin As String

        With BundleSpread.ActiveSheet
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub

            Init()

            Code = Trim(.Cells(.ActiveRowIndex, .Columns("묶음코드").Index).Value)
            Jin = Trim(.Cells(.ActiveRowIndex, .Columns("진").Index).Value)

        End With

        FormLoadchk = False
        ' If Ohno throws, the flag is not restored and stays False.
        Ohno(Code, Jin)
        FormLoadchk = True

        txtCode.Text = Code

    End Sub


    ''' <summary>
    ''' Fills the header controls for a bundle code. Field values come from mcMyungSeek, and display
    ''' names come from table lookups. gubunT and DpT start empty so the related fields show blank
    ''' if mcMyungSeek leaves them unset.
    ''' </summary>
    Private Sub Pass(Code As String)
        Dim strSQL As String

        Dim mc As New modStructure.mcRecord
        Dim jDT As DataTable
        Dim gubunT, DpT As String

        gubunT = ""
        DpT = ""
        mc.Code = Code
        mcMyungSeek(mc.Code, mc.Myung, mc.HmCode, mc.Jinchal, mc.Jungji, gubunT, mc.Etc3, DpT, mc.Bu)
        ' Whatever mcMyungSeek returned for the doctor is replaced by the first two characters
        ' already in cmbJinchal, so the lookup below only re-labels the current selection. "07
        ' name" gives "07".
        mc.Jinchal = Strings.Left(cmbJinchal.Text, 2)

        strSQL = " SELECT doctor_code, doctor_myung FROM doctor "
        strSQL = strSQL & " WHERE doctor_code = '" & Replace(mc.Jinchal, "'", "''") & "'"
        ' A doctor counts if they started on or before ReferenceYmd and either have no stop date
        ' or stopped on or after it. The doctor_ymd DESC sort puts their newest record first. With
        ' no match, the combo text is left as it was.
        strSQL = strSQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & ReferenceYmd & "' ) "
        strSQL = strSQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ReferenceYmd & "' AND doctor_jungji >= '" & ReferenceYmd & "' ))"
        strSQL = strSQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "

        jDT = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If jDT.Rows.Count > 0 Then
            cmbJinchal.Text = Trim(jDT.Rows(0).Item("doctor_code")) & _
                " " & Trim(jDT.Rows(0).Item("doctor_myung"))
        End If

        DepartmentCombo.Text = mc.HmCode & " " & ModKt.ktNameSeek("19" & mc.HmCode, "kt") '진료부서

        jDT = Nothing
        ' A yyyyMMdd value becomes a hyphenated date string. A blank value becomes 0, formats to
        ' all zeros and fails IsDate, so the editor keeps its previous text.
        If IsDate(Format(Val(mc.Jungji), "0000-00-00")) Then
            JungjiDateEdit.Text = Format(Val(mc.Jungji), "0000-00-00")
        End If

        ' Each combo shows "code name". The two-digit prefix passed to MyungSeek (43 to 46)
        ' selects which lookup group the code is resolved in.
        If Trim(gubunT) <> "" Then
            BodyPartCombo.Text = gubunT & " " & MyungSeek("43" & gubunT)
        Else
            BodyPartCombo.Text = ""
        End If

        txtMaesu.Text = DpT

        If Trim(mc.Etc3) <> "" Then
            ' Etc3 packs two codes: characters 1 to 2 fill cmbjangbi and characters 3 to 4 fill
            ' cmbSjangbi. "0102" gives "01 …" and "02 …".
            cmbjangbi.Text = Strings.Left(mc.Etc3, 2) & " " & MyungSeek("44" & Strings.Left(mc.Etc3, 2))
            cmbSjangbi.Text = Mid(mc.Etc3, 3, 2) & " " & MyungSeek("45" & Mid(mc.Etc3, 3, 2))
        Else
            cmbjangbi.Text = ""
            cmbSjangbi.Text = ""
        End If

        If Trim(mc.Bu) <> "" Then
            XrayCombo.Text = mc.Bu & " " & MyungSeek("46" & mc.Bu)
        Else
            XrayCombo.Text = ""
        End If

    End Sub


End Class
