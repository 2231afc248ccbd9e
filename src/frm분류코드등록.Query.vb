' Loads code-registration records into the form's editors and shows the editor panel that fits the
' chosen category. BranchTable names the table ("br" or "hbr") and BrGubun the two-digit category,
' and both steer every method here. GubunSelected switches panels when the category changes.
' sprEvent turns the active spread row into a full code and passes it to brDataQuery. brDataQuery
' clears the editors with init, reads the record, and unpacks its fields into the category's
' controls. mCodeQuery and kwamokComboSet fill combos from the kt/hkt code table, and the "hbr"
' table follows its own, narrower rules in each method.
Imports briroLix.ModKt
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevExpressLib.MessageBoxL
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL.Extensions


Partial Public Class frm분류코드등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Hides every category panel and then shows only the one that fits BranchTable and BrGubun. If
    ''' BranchTable is neither "br" nor "hbr", both branches are skipped and all these panels stay
    ''' hidden.
    ''' </summary>
    Private Sub GubunSelected()
        VisiblePanels()

        Panel06.Visible = False
        FormatPanel.Visible = False
        Panel13.Visible = False
        McodePanel.Visible = False
        AccountPanel.Visible = False
        pnlNation.Visible = False

        lblinfo.Text = "구분을 먼저 선택 후, 좌측 목록을 DoubleClick 하세요."

        ' Case 50 relabels the name field as the bank name, and Case Else restores the generic
        ' label. Other listed cases leave the label as it already was.
        If BranchTable = "br" Then
            Select Case Trim(BrGubun)
                Case "06"   '복용횟수
                    Panel06.Visible = True
                Case "07"
                    FormatPanel.Visible = True
                Case "10"   '과목코드
                    pnlMain1.Visible = True
                    Call kwamokComboSet()
                Case "13"  'ACTING 투약시간
                    Panel13.Visible = True
                    ' The hint spans three lines and explains the T1 to T4 time boxes that
                    ' brDataQuery fills from Etc2.
                    lblinfo.Text = "T1~T4 항목을 체크 후 " & vbCrLf & _
                        " - 시간 입력 시 액팅시간이 해당시간으로 고정됩니다." & vbCrLf & _
                        " - 시간 미입력 시 기타코드등록 25번 시간 설정이 적용됩니다."
                Case "14"   'acting24- 액팅지시시간
                    McodePanel.Visible = True
                    Call mCodeQuery("")
                Case "50"
                    AccountPanel.Visible = True
                    lblMyung.Text = "은행명"
                Case "54"
                    pnlNation.Visible = True

                Case Else
                    lblMyung.Text = "명칭"

            End Select

        ElseIf BranchTable = "hbr" Then

            ' For "hbr", category 06 fills the mCode combo from three fixed entries instead of
            ' querying kt. Category 07 hides the format and content inputs. Unlisted categories
            ' only empty the combo's list.
            Select Case Trim(BrGubun)
                Case "06"
                    McodePanel.Visible = True
                    cmbMcode.Properties.Items.Clear()   'mCode
                    cmbMcode.AddItem("00 보     험")
                    cmbMcode.AddItem("01 보험+급여")
                    cmbMcode.AddItem("02 의료 급여")
                Case "07"
                    FormatPanel.Visible = True
                    lblFormat.Visible = False
                    txtFormat.Visible = False
                    lblNeyong.Visible = False
                    txtNeyong.Visible = False
                Case "13"
                    Panel13.Visible = True
                Case "14"
                    McodePanel.Visible = True
                    Call mCodeQuery("")
                Case "54"
                    pnlNation.Visible = True
                Case Else
                    cmbMcode.Properties.Items.Clear()   'mCode

            End Select

        End If


    End Sub

    Private Sub cmbGubun_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGubun.GotFocus
        lblinfo.Text = "구분을 번저 선택하시고, 오른쪽버튼을 Click하여 조회하세요.!!!"

    End Sub

    ''' <summary>
    ''' Fills cmbMcode from kt (or hkt for "hbr") rows whose code starts with "04", skipping
    ''' sub-code "00". Each item is the two-character sub-code, two spaces, then the name, so code
    ''' "0403" becomes "03  name". If Code is not blank, a second query sets the combo text to that
    ''' entry, or clears it when no row matches.
    ''' </summary>
    Private Sub mCodeQuery(ByVal Code As String)
        Dim ds As DataTable
        Dim strSql As String
        Dim tblName As String = "kt"
        If BranchTable = "hbr" Then tblName = "hkt"

        cmbMcode.Properties.Items.Clear()   'mCode

        strSql = " SELECT MID(kt_code, 3, 2) AS mcode, kt_myung FROM " & tblName
        strSql = strSql & " WHERE LEFT(kt_code, 2) = '04' "
        strSql = strSql & " AND MID(kt_code, 3, 2) <> '00' "
        strSql = strSql & " ORDER BY kt_code ASC "

        ds = My_SELECT(myCon, strSql, WSREC.DBDir)

        If ds.Rows.Count > 0 Then
            For Each objRow As DataRow In ds.Rows
                cmbMcode.AddItem(Trim(objRow("mCode") & "") & "  " & Trim(objRow("kt_myung") & ""))
            Next

            ' Selects the first item only when rows came back. With no rows the list stays empty
            ' and the text is left as it was.
            cmbMcode.Text = cmbMcode.Properties.Items.Item(0).ToString()

        End If

        ds = Nothing

        If Trim(Code) <> "" Then
            strSql = String.Format(" SELECT MID(kt_code, 3, 2) AS mcode, kt_myung FROM {0}", tblName)
            strSql = strSql & " WHERE LEFT(kt_code, 2) = '04' "
            ' Doubles backslashes and single quotes so the code stays inside the quoted SQL
            ' literal.
            strSql = strSql & String.Format(" AND MID(kt_code, 3, 2) = '{0}' ", Replace(Replace(Code, "\", "\\"), "'", "''"))
            ds = My_SELECT(myCon, strSql, WSREC.DBDir)

            If ds.Rows.Count > 0 Then
                cmbMcode.Text = Trim(ds.Rows(0)("mCode") & "") & "  " & Trim(ds.Rows(0)("kt_myung") & "")

                Exit Sub
            Else
                cmbMcode.Text = ""

            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the editors, then loads the record for brCode, whose first two characters are the
    ''' category. Returns False when nothing matches the code. Category-specific fields are unpacked
    ''' afterwards by BranchTable and category.
    ''' </summary>
    Private Function brDataQuery(ByVal brCode As String) As Boolean

        Dim br As brRecord
        init(True)

        ' Category 01 is read from the suga class repository instead of the branch table, using
        ' the part after the prefix. For example, "01ABC" looks up class "ABC" and yields the code
        ' "01ABC". The unused fields are blanked.
        If BrGubun = "01" Then
            Dim sClass As String = Mid(brCode, 3)
            Dim sugaClassBase As pelnodexModels.Cs2002.SugaClassBases = SugaClassBaseRepository.FindBySClass(sClass)

            If IsNothing(sugaClassBase) Then
                Return False
            End If

            br.Gubun = BrGubun
            brCode = br.Gubun & sClass

            br.Myung = sugaClassBase.SClassName

            br.toGubun = ""
            br.mCode = ""
            br.Toyak = ""
            br.Etc1 = ""
            br.Etc2 = ""
            br.Etc3 = ""
            br.notUsed = ""

            br.Code = sClass
            txtCode.Text = br.Code
            txtMyung.Text = br.Myung
        Else
            Dim strSql As String
            ' Matches br_code against the full code, prefix included, in the table named by
            ' BranchTable.
            strSql = String.Format(" SELECT * FROM {0}", BranchTable)
            strSql = strSql & String.Format(" WHERE br_code= '{0}' ", Replace(Replace(brCode, "\", "\\"), "'", "''"))
            Dim ds As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)

            If ds.Rows.Count = 0 Then
                ds = Nothing
                Return False
            End If

            brDataQuery = True
            brCode = Trim(ds.Rows(0)("br_code") & "")
            ' The category for the unpacking below comes from the stored code's first two
            ' characters, not from BrGubun.
            br.Gubun = Strings.Left(brCode, 2)
            br.Myung = Trim(ds.Rows(0)("br_myung") & "")
            br.toGubun = Trim(ds.Rows(0)("br_username") & "")     'toGubun
            br.mCode = Trim(ds.Rows(0)("br_mcode") & "")           'mCode
            br.Toyak = Trim(ds.Rows(0)("br_toyak") & "")           'toyak
            br.Etc1 = Trim(ds.Rows(0)("br_etc1") & "")
            br.Etc2 = Trim(ds.Rows(0)("br_etc2") & "")
            br.Etc3 = Trim(ds.Rows(0)("br_etc3") & "")
            br.notUsed = Trim(ds.Rows(0)("br_notused") & "")
            br.Etc4 = Trim(ds.Rows(0)("br_etc4") & "")
            br.Etc5 = Trim(ds.Rows(0)("br_etc5") & "")

            ' Shows the code without its category prefix, so "06123" displays as "123".
            txtCode.Text = Mid(brCode, 3)
            txtMyung.Text = br.Myung     '명칭
            ds = Nothing
        End If

        '6 복용횟수
        '10 과목코드
        '13 ACTING
        '14 액팅시간
        '50 은행코드

        If BranchTable <> "hbr" Then
            Select Case Trim(br.Gubun)
                Case "06"
                    ' Category 06 packs two values into Etc2: the first character is the sequence
                    ' and characters 2 to 3 are the percentage. For example, "315" gives Seq 3 and
                    ' Per 15. A part that is not numeric becomes 0.
                    br.Seq = Strings.Left(br.Etc2, 1)
                    If (IsNumeric(br.Seq) = False) Then br.Seq = 0

                    br.Per = Mid(br.Etc2, 2, 2)
                    If (IsNumeric(br.Per) = False) Then br.Per = 0

                    Select Case Trim(br.mCode)
                        Case "01"
                            CodeCombo.Text = "01 보험+급여"
                        Case "02"
                            CodeCombo.Text = "02 의료 급여"
                        Case Else
                            CodeCombo.Text = "00 보     험"
                    End Select

                    Select Case Trim(br.toGubun)
                        Case "1"
                            SecondCodeCombo.Text = "1 입원"
                        Case "2"
                            SecondCodeCombo.Text = "2 외래"
                        Case Else
                            SecondCodeCombo.Text = "0 전체"
                    End Select

                    ' Only sets checks to True, because init has already cleared them. chkNotUsed
                    ' is set outright below.
                    If Trim(br.Toyak) = "1" Then
                        chkSanjung.Checked = True
                    End If

                    If Trim(br.Etc1) = "1" Then
                        chkSebu.Checked = True
                    End If

                    If Trim(br.Etc3) = "1" Then
                        chkSang.Checked = True
                    End If

                    txtSeq.Text = br.Seq
                    txtPer.Text = br.Per

                    chkNotUsed.Checked = If(Trim(br.notUsed) = "1", True, False)
                Case "07"
                    If Trim(br.mCode) = "1" Then chkAuto.Checked = True
                    txtFormat.Text = Trim(br.Etc1)
                    txtNeyong.Text = Trim(br.Etc2)

                Case "10"
                    '과목코드
                    cmbKwamok.Text = Mid(brCode, 3, 2) & " " & ktNameSeek("16" & Mid(brCode, 3, 2), "kt")
                    txtSKwamok.Text = Mid(brCode, 5, 2)
                    txtKwaMyung.Text = br.Myung
                    txtKwaEngMyung.Text = br.Etc1
                    txtExtend.Text = br.Toyak
                Case "13"
                    Select Case Trim(br.toGubun)
                        Case "1"
                            KtCombo.Text = "1  식    전"
                        Case "2"
                            KtCombo.Text = "2  식    후"
                        Case "3"
                            KtCombo.Text = "3  식    간"
                    End Select

                    ' Toyak holds four one-character flags in the order morning, afternoon,
                    ' evening, night. "1010" checks morning and evening.
                    br.toM = Strings.Left(br.Toyak, 1)
                    br.toA = Mid(br.Toyak, 2, 1)
                    br.toE = Mid(br.Toyak, 3, 1)
                    br.toN = Mid(br.Toyak, 4, 1)

                    If Trim(br.toM) = "1" Then TimeMorningCheck.Checked = True
                    If Trim(br.toA) = "1" Then TimeAfternoonCheck.Checked = True
                    If Trim(br.toE) = "1" Then TimeEveningCheck.Checked = True
                    If Trim(br.toN) = "1" Then TimeNightCheck.Checked = True

                    chkCBAuto.Checked = IIf(br.Etc1 = "1", True, False)

                    ' Etc2 holds four comma-separated times. Any other count returns early and
                    ' leaves the mask boxes as init blanked them.
                    Dim arrDate() As String = Split(br.Etc2, ",")
                    If arrDate.Length <> 4 Then Exit Function

                    TypeMaskBox1.Text = arrDate(0)
                    TypeMaskBox2.Text = arrDate(1)
                    TypeMaskBox3.Text = arrDate(2)
                    TypeMaskBox4.Text = arrDate(3)

                Case "14"
                    ' Reloads the mCode list and selects the stored sub-code.
                    Call mCodeQuery(br.mCode)

                Case "50"
                    txtMyung.Text = br.Myung
                    txtAccName.Text = br.toGubun
                    txtAccount.Text = br.Toyak

                Case "54"
                    txtEngName.Text = br.Etc1
            End Select
        Else
            ' The "hbr" branch sets each check both ways and gives the combos fixed defaults when
            ' no stored value matches.
            cmbMcode.Text = ""
            Select Case Trim(br.Gubun)
                Case "06"
                    If br.mCode = "01" Then
                        cmbMcode.Text = "01 보험+급여"
                    ElseIf br.mCode = "02" Then
                        cmbMcode.Text = "02 의료 급여"
                    Else
                        cmbMcode.Text = "00 보     험"
                    End If
                Case "07"
                    If br.mCode = "1" Then
                        chkAuto.Checked = True
                    Else
                        chkAuto.Checked = False
                    End If

                Case "13"
                    If br.toGubun = "1" Then
                        KtCombo.Text = "1  식    전"
                    Else
                        KtCombo.Text = "2  식    후"
                    End If

                    br.toM = Strings.Left(br.Toyak, 1)
                    br.toA = Mid(br.Toyak, 2, 1)
                    br.toE = Mid(br.Toyak, 3, 1)
                    br.toN = Mid(br.Toyak, 4, 1)

                    If Trim(br.toM) = "1" Then
                        TimeMorningCheck.Checked = True
                    Else
                        TimeMorningCheck.Checked = False
                    End If

                    If Trim(br.toA) = "1" Then
                        TimeAfternoonCheck.Checked = True
                    Else
                        TimeAfternoonCheck.Checked = False
                    End If

                    If Trim(br.toE) = "1" Then
                        TimeEveningCheck.Checked = True
                    Else
                        TimeEveningCheck.Checked = False
                    End If

                    If Trim(br.toN) = "1" Then
                        TimeNightCheck.Checked = True
                    Else
                        TimeNightCheck.Checked = False
                    End If

                Case "14"
                    If Trim(cmbMcode.Text) = "" Then Exit Function
                    Call mCodeQuery(Strings.Left(cmbMcode.Text, 2))

                Case "54"
                    txtEngName.Text = br.Etc1

                ' Unlisted "hbr" categories put the raw mCode straight into the combo text.
                Case Else
                    KtCombo.Text = ""
                    cmbMcode.Text = br.mCode

            End Select
        End If

    End Function

    ''' <summary>
    ''' Blanks every editor that brDataQuery may fill, and resets Seq and Per to 0. Only when Focus
    ''' is True does it move focus (to txtCode if MainVisible, else txtSKwamok) and clear
    ''' chkNotUsed.
    ''' </summary>
    Private Sub init(Optional ByVal Focus As Boolean = True)
        txtCode.Text = ""
        txtMyung.Text = ""

        cmbMcode.Text = ""
        KtCombo.Text = ""
        CodeCombo.Text = ""
        SecondCodeCombo.Text = ""
        chkSanjung.Checked = False
        chkSebu.Checked = False
        chkAuto.Checked = False
        TimeMorningCheck.Checked = False
        TimeAfternoonCheck.Checked = False
        TimeEveningCheck.Checked = False
        TimeNightCheck.Checked = False
        TypeMaskBox1.Text = ""
        TypeMaskBox2.Text = ""
        TypeMaskBox3.Text = ""
        TypeMaskBox4.Text = ""
        chkCBAuto.Checked = False
        txtFormat.Text = ""
        txtNeyong.Text = ""
        txtAccount.Text = ""
        txtAccName.Text = ""
        chkSang.Checked = False
        txtSeq.Text = 0
        txtPer.Text = 0


        txtSKwamok.Text = ""
        txtKwaMyung.Text = ""
        txtKwaEngMyung.Text = ""
        txtExtend.Text = ""
        txtEngName.Text = ""

        If Focus = True Then
            If MainVisible = True Then
                txtCode.Focus()
            Else
                txtSKwamok.Focus()
            End If
            chkNotUsed.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Loads subject entries for "br" only. The typed text is saved and restored so clearing the
    ''' item list does not wipe it.
    ''' </summary>
    Private Sub kwamokComboSet()
        If BranchTable = "hbr" Then Exit Sub
        With cmbKwamok

            Dim nowValue As String = .Text
            .Properties.Items.Clear()
            .Text = nowValue

            Dim strSql As String
            Dim ds As DataTable

            strSql = " SELECT MID(kt_code, 3, 2) AS kwamok, kt_myung FROM kt "
            ' The bounds are compared as strings, so rows in the "16" group above "1600" are
            ' loaded. For example, "1603" becomes the item "03 name".
            strSql = strSql & " WHERE kt_code > '1600' "
            strSql = strSql & " AND kt_code < '1700' "
            strSql = strSql & " ORDER BY kt_code ASC "

            ds = My_SELECT(myCon, strSql, WSREC.DBDir)

            For Each objRow As DataRow In ds.Rows
                cmbKwamok.Properties.Items.Add(Trim(objRow("Kwamok") & "") & " " & Trim(objRow("kt_myung") & ""))
            Next


            ds = Nothing

        End With

    End Sub

    Private Sub txtCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.GotFocus

        ' Category 01 codes are three characters, and every other category allows six.
        If BrGubun = "01" Then
            txtCode.Properties.MaxLength = 3
        Else
            txtCode.Properties.MaxLength = 6
        End If
    End Sub

    ''' <summary>
    ''' Builds the full code from the first two characters of the category combo and the first cell
    ''' of the active row. For example, a category starting "06" and cell "123" give "06123". The
    ''' result of brDataQuery is not used.
    ''' </summary>
    Private Sub sprEvent()
        Dim br As brRecord
        With BranchSpread.ActiveSheet
            br.Code = Strings.Left(cmbGubun.Text, 2) & .Cells(.ActiveRowIndex, 0).Value
        End With

        brDataQuery(br.Code)
    End Sub
End Class
