' Loads doctor records through DoctorRepository into the edit controls and into the SprDC history
' sheet, and fills the subject combo from the kt table and the sub-subject combo from the br
' table. It also looks up postal addresses, checks the history's end dates, drives keyboard
' navigation, and handles printing and Excel export. A typical load runs Init, then DcQuery for
' the current record, then DcQuery with history set to list every period in the sheet. The
' isLoaded flag is shared state: it is False while controls are filled, so
' cmbCode_SelectedIndexChanged ignores the changes made by code. RECODE carries the postal code
' from txtPost_1_KeyDown into PTresult.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports pelnodexControls.cControl
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar.Rendering
Imports pelnodexModels
Imports pelnodexModels.Interfaces
Imports System.Linq
Imports pelnodexModels.Cs2002
Imports pelnodexModels.option
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports briroLix.ModKt
Imports pelnodexJego
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm의사등록
    Inherits DevExpress.XtraEditors.XtraForm


#Region " 변수 정의 "



#End Region

#Region " 메소드 정의 "

    ''' <summary>
    ''' With history False, the first record found fills the edit controls. With history True, every
    ''' record is written as one sheet row and the edit controls are left alone.
    ''' </summary>
    Private Sub DcQuery(ByVal code As String, ByVal Ymd As String, Optional ByVal history As Boolean = False)
        Dim row As Integer
        ' Cleared so that setting cmbCode.EditValue below does not re-enter cmbCodeValue through
        ' the SelectedIndexChanged handler.
        isLoaded = False

        If String.IsNullOrWhiteSpace(code) Then
            If Me.Visible Then
                cmbCode.Focus()
                Exit Sub
            End If
        End If

        Dim doctorInfos = DoctorRepository.FindByCode(code, Ymd)

        ' No match keeps the typed date, code and business values (YmdClear True), clears the
        ' other fields and clears the sheet (SprDcClear False).
        If doctorInfos.Count = 0 Then
            cmbSaup.Enabled = True
            Init(True, False)
        Else
            If Not history Then
                Dim result = doctorInfos.FirstOrDefault()
                imgReset(pbSign)
                imgReset(_pbSeal)
                cmbSaup.EditValue = $"{result.Saup} 사업자"
                Me.txtMyung.Text = result.Myung

                ' Only a two-character code is shown back in the combo, in its "code name" item
                ' format.
                If Len(code) = 2 Then cmbCode.EditValue = $"{code} {result.Myung}"
                If result.Ymd = "" Then
                Else
                    ' Dates are stored as eight digits; for example "20230101" is formatted as
                    ' "2023-01-01" before it is assigned.
                    dtiYmd.DateTime = Format(Val(result.Ymd), "0000-00-00")
                End If

                If result.Jungji = "" Then
                Else
                    dtiJungji.DateTime = Format(Val(result.Jungji), "0000-00-00")

                End If
                txtMeonheo.Text = result.Meonheo
                txtName.Text = result.Name

                result.Kwamok = result.Kwamok
                cmbKwamok.EditValue = $"{result.Kwamok} {ktNameSeek($"16{result.Kwamok}", "kt")}"
                txtJong.Text = result.Jong
                txtJinryogye.Text = result.Jinryogye
                txtTel.Text = result.Tel
                txtHptel.Text = result.HpTel
                txtEmail.Text = result.Email
                ' The six-digit postal code is split into two boxes; for example "123456" becomes
                ' "123" and "456".
                txtPost.Text = Strings.Left(result.Post, 3)
                _txtPostSecond.Text = Mid(result.Post, 4, 3)
                txtPostAddress.Text = result.Bunji
                txtUniversity.Text = result.University
                txtHakbun.Text = result.Hakbun
                txtDrugkey.Text = result.Drugkey
                txtDrugenckey.Text = result.Drugenckey
                txtEtc1.Text = result.Etc1
                ' Etc2 is split into a 6-character part and the following 7 characters, matching
                ' the two numeric-only boxes.
                txtEtc2.Text = Strings.Left(result.Etc2, 6)
                txtEtc2_1.Text = Mid(result.Etc2, 7, 7)
                txtEtc4.Text = result.Etc4
                txtEtc5.Text = result.Etc5
                If result.Etc3 = "1" Then
                    cbEtc3.Checked = True
                Else
                    cbEtc3.Checked = False
                End If
                ' A blank or zero sub-subject becomes "00". The br key then reads "10" + subject +
                ' sub-subject; for example subject "01" gives "100100", the same layout
                ' sKwamokComboSet reads with MID.
                If Val(result.Skwamok) = 0 Then result.Skwamok = "00"
                cmbSkwamok.EditValue = $"{result.Skwamok} {brNameSeek($"10{result.Kwamok}{result.Skwamok}")}"
                cmbKind.SetValue(result.Kind)
                Me.lblEtc6.Text = result.Etc6

                Dim Etc8, Etc9, Bubcode, Etc14 As String
                Etc8 = result.Etc8
                Etc9 = result.Etc9
                chkGumjin.Checked = result.Gumjin


                ' Values other than 0, 1 or 2 leave cmbType as it was, so callers clear it first
                ' (Init or dtiYmd_KeyDown).
                Select Case Trim(Etc8)
                    Case "0"
                        cmbType.EditValue = "0 상근"
                    Case "1"
                        cmbType.EditValue = "1 격일제"
                    Case "2"
                        cmbType.EditValue = "2 시간제"
                End Select

                ' Only ever set to True here, so an earlier reset is what leaves it unchecked for
                ' other records.
                If Trim(Etc9) = "1" Then
                    chkChuna.Checked = True
                End If

                txtEtc10.Text = result.Etc10

                Bubcode = result.Bubcode
                Etc14 = result.Etc14

                cmbBuBCode.SetValue(Bubcode)

                ' The dialysis-only box is checked only when Bubcode starts with "20" and Etc14 is
                ' "1".
                If Strings.Left(Trim(Bubcode), 2) = "20" Then
                    If Trim(Etc14) = "1" Then
                        chkOnlyDialysis.Checked = True
                    End If
                End If

                ' Only a byte array counts as a stored image; anything else shows an empty picture
                ' box.
                If TypeOf result.Sign Is Byte() Then
                    pbSign.Image = ImgLoad(result.Sign)
                    SignExist = True
                Else
                    pbSign.Image = Nothing
                End If

                If TypeOf result.Jik Is Byte() Then
                    _pbSeal.Image = ImgLoad(result.Jik)
                    JikExist = True
                Else
                    _pbSeal.Image = Nothing
                End If
            Else
                With SprDC.ActiveSheet
                    For Each item In doctorInfos
                        ' The sheet grows 100 rows at a time whenever the write position reaches
                        ' its row count.
                        If .RowCount <= row Then .RowCount += 100

                        .Cells(row, 0).Value = item.Saup
                        ' The doctor code is kept in the first cell's Tag so SprEvent can reload
                        ' this row.
                        .Cells(row, 0).Tag = item.Code
                        .Cells(row, 1).Value = item.Ymd
                        .Cells(row, 2).Value = item.Myung
                        .Cells(row, 3).Value = item.Name
                        .Cells(row, 4).Value = item.Meonheo
                        ' Passing item.Myung ByRef copies the looked-up subject name back into it,
                        ' so column 2 holds the value from before the call and column 5 the
                        ' subject name.
                        KwamokQuery(item.Kwamok, item.Myung)
                        .Cells(row, 5).Value = item.Myung
                        .Cells(row, 6).Value = item.Jong
                        .Cells(row, 7).Value = item.Jinryogye
                        .Cells(row, 8).Value = item.Jungji
                        .Cells(row, 9).Value = item.Tel
                        .Cells(row, 10).Value = item.HpTel
                        .Cells(row, 11).Value = item.Email
                        .Cells(row, 12).Value = item.Post
                        .Cells(row, 13).Value = item.Bunji
                        .Cells(row, 14).Value = item.University
                        .Cells(row, 15).Value = item.Hakbun
                        row += 1
                    Next
                End With
            End If
        End If
        isLoaded = True
    End Sub

    ''' <summary>
    ''' Returns through the ByRef argument: the trimmed kt name whose code starts with "16" and ends
    ''' with the two-digit subject, or "" when none matches.
    ''' </summary>
    Private Sub KwamokQuery(ByVal Kwamok As String, ByRef KwamokMyung As String)
        Dim sql As String
        Dim dt As DataTable

        sql = "SELECT kt_myung FROM kt "
        sql = sql & " WHERE LEFT(kt_code,  2)='16' "
        ' Backslashes and single quotes in the subject are doubled before it is placed inside the
        ' SQL literal.
        sql = sql & " AND RIGHT(kt_code,  2) = '" & Replace(Replace(Kwamok, "\", "\\"), "'", "''") & "'  "

        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            KwamokMyung = ""
        Else
            With dt
                KwamokMyung = Trim(.Rows(0).Item("kt_myung") & "")
            End With
        End If

        dt = Nothing
    End Sub


    ''' <summary>
    ''' YmdClear True leaves the date, code and business combos untouched. SprDcClear True leaves
    ''' the history sheet untouched. Both are False by default, which clears everything.
    ''' </summary>
    Private Sub Init(Optional ByVal YmdClear As Boolean = False, Optional ByVal SprDcClear As Boolean = False)
        isLoaded = False
        If Not YmdClear Then
            dtiYmd.EditValue = Nothing
            cmbCode.EditValue = Nothing

            cmbSaup.EditValue = Nothing
        End If

        dtiJungji.EditValue = Nothing
        txtMyung.Text = ""
        txtName.Text = ""
        txtMeonheo.Text = ""
        cmbKwamok.EditValue = Nothing
        txtJong.Text = ""
        txtJinryogye.Text = ""
        txtTel.Text = ""
        txtHptel.Text = ""
        txtEmail.Text = ""

        txtPost.Text = ""
        _txtPostSecond.Text = ""
        txtPostAddress.Text = ""
        txtUniversity.Text = ""
        txtHakbun.Text = ""
        txtDrugkey.Text = ""
        txtDrugenckey.Text = ""
        txtEtc1.Text = ""
        txtEtc2.Text = ""
        txtEtc2_1.Text = ""
        cbEtc3.Checked = False

        imgReset(pbSign)
        imgReset(_pbSeal)
        txtEtc4.Text = ""
        txtEtc5.Text = ""
        cmbKind.EditValue = Nothing

        cmbSkwamok.EditValue = Nothing
        txtEtc10.Text = ""

        cmbType.EditValue = Nothing
        chkChuna.Checked = False

        chkChuna.Visible = False

        ' ClearRange with True clears the data only, so the sheet keeps its row count and
        ' formatting.
        If Not SprDcClear Then SprDC.ActiveSheet.ClearRange(0, 0, SprDC.ActiveSheet.RowCount, SprDC.ActiveSheet.ColumnCount, True)

        chkOnlyDialysis.Checked = False
        chkGumjin.Checked = False

        cmbBuBCode.Text = ""
        isLoaded = True
    End Sub

    Private Sub cmbCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCode.GotFocus
        lblinfo.Text = "진찰실을 선택하세요.!!!"
    End Sub

    Private Sub cmbCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCode.LostFocus
        lblinfo.Text = ""
    End Sub

    ''' <summary>
    ''' On Enter, a code that matches a combo item loads that doctor. Any other code resets the form
    ''' but puts back the typed business and code text.
    ''' </summary>
    Private Sub cmbCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' An item matches when its first two characters equal DoctorCode, the code part of
                ' the "code name" items.
                If cmbCode.Properties.Items.Cast(Of Object)().Where(Function(item)
                                                                         Return Strings.Left(item.ToString(), 2) = DoctorCode
                                                                     End Function).Count > 0 Then
                    cmbCodeValue()
                    Exit Sub
                End If


                Dim saup = cmbSaup.Text
                Dim code = cmbCode.Text

                Init()

                cmbSaup.Text = saup
                cmbCode.Text = code

                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' The code is read before Init clears the combos. The first query fills the edit controls and
    ''' the second fills the history sheet; load True skips the end-date check.
    ''' </summary>
    Private Sub cmbCodeValue(Optional ByVal load As Boolean = False)
        Dim code As String = DoctorCode
        Init()

        DcQuery(code, "")
        DcQuery(code, "", True)
        If Not load Then ShowErrormsg()
    End Sub

    ''' <summary>
    ''' Returns False after the first message. Rows are checked from the last filled row upward, so
    ''' the lowest invalid row is reported, one-based (row index 2 is reported as the 3rd doctor).
    ''' </summary>
    Private Function ShowErrormsg() As Boolean
        Dim sheet = SprDC.ActiveSheet
        ' This value is not used; the loop below calls GetLastNonEmptyRow again.
        Dim lastRow = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        ' When checkEymd finds three or more open-ended rows, no per-row check is done and the
        ' result is True.
        If checkEymd() Then
            Return True
        Else
            For row As Integer = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) To 0 Step -1
                ' jeongji takes the start date from column 1 and jijung the end date from column
                ' 8; the first row (index 0) is exempt from both checks.
                Dim jeongji As String = sheet.Cells(row, 1).Value
                Dim jijung As String = sheet.Cells(row, 8).Value

                If row <> 0 AndAlso String.IsNullOrWhiteSpace(jijung) Then
                    Msg($"{row + 1}번째 의사의 종료일자를 확인해주세요..!")
                    Return False
                End If

                ' Eight-digit dates compare correctly as strings; for example "20230301" >
                ' "20230131" reports an end date earlier than the start date.
                If row <> 0 AndAlso jeongji > jijung Then
                    Msg($"종료일자가 시작일자보다 작습니다, {row + 1}번째 의사 종료일자를 확인해주세요..!")
                    Return False
                End If
            Next
            Return True
        End If
    End Function

    ''' <summary>
    ''' Counts rows from the top to the last filled row whose end date (column 8) is blank; True
    ''' only when the count exceeds 2.
    ''' </summary>
    Private Function checkEymd() As Boolean
        Dim sheet = SprDC.ActiveSheet
        Dim count As Integer = 0
        Dim last = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        For row As Integer = 0 To last
            Dim Eymd = sheet.Cells(row, 8).Value
            If String.IsNullOrWhiteSpace(Eymd) Then count += 1
        Next
        If count > 2 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Adds one "code name" item per kt row from "1600" up to, but not including, "1700", taking
    ''' the two digits after "16" as the subject code.
    ''' </summary>
    Private Sub kwamokComboSet()
        Dim mystring As String
        Dim dt As DataTable

        mystring = " SELECT MID(kt_code, 3, 2) AS kwamok, kt_myung FROM kt "
        mystring = mystring & " WHERE kt_code > '1600' "
        mystring = mystring & " AND kt_code < '1700' "
        mystring = mystring & " ORDER BY kt_code ASC "

        dt = My_SELECT(myCon, mystring, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each dsRow As DataRow In dt.Rows
                cmbKwamok.Properties.Items.Add(Trim(dsRow("Kwamok") & "") _
                                                & " " _
                                                 & Trim(dsRow("kt_myung") & ""))
            Next dsRow
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Appends the br rows for this subject, keyed "10" + subject + sub-subject, in code order. If
    ''' nothing is selected afterwards, the first item is selected.
    ''' </summary>
    Private Sub sKwamokComboSet(ByVal Kwamok As String)
        Dim mystring As String
        Dim dt As DataTable

        mystring = " SELECT MID(br_code, 5, 2) AS skwamok, br_myung FROM br "
        mystring = mystring & " WHERE LEFT(br_code, 2) = '10' "
        mystring = mystring & " AND MID(br_code, 3,2 ) = '" & Replace(Replace(Kwamok, "\", "\\"), "'", "''") & "' "
        mystring = mystring & " ORDER BY br_code ASC "

        dt = My_SELECT(myCon, mystring, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each dsRow As DataRow In dt.Rows
                cmbSkwamok.Properties.Items.Add(Trim(dsRow("sKwamok") & "") _
                                                & " " _
                                                 & Trim(dsRow("br_myung") & ""))
            Next dsRow
        End If
        dt = Nothing

        With cmbSkwamok
            If Trim(.EditValue) = "" And .Properties.Items.Count <> 0 Then  '콤보는 맨 앞에 것 자동 출력
                .EditValue = .Properties.Items(0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Emptied on entry so that the Leave handler rebuilds the list for the newly chosen subject
    ''' instead of appending to old items.
    ''' </summary>
    Private Sub cmbKwamok_GotFocus(sender As Object, e As EventArgs) Handles cmbKwamok.GotFocus
        cmbSkwamok.Properties.Items.Clear()
    End Sub

    ''' <summary>
    ''' The first two characters of the selected "code name" item, which is the subject code.
    ''' </summary>
    Private Function Kwamok()
        Dim str As String
        str = Strings.Left(cmbKwamok.EditValue, 2)

        Kwamok = str
    End Function

    Private Sub cmbKwamok_Leave(ByVal sender As Object, e As EventArgs) Handles cmbKwamok.Leave
        Try
            sKwamokComboSet(Kwamok)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' Ignored while the form is filling itself or when nothing is selected. Otherwise it reloads
    ''' the doctor and rebuilds the sub-subject list for the loaded subject.
    ''' </summary>
    Private Sub cmbCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCode.SelectedIndexChanged
        If isLoaded = False Then Exit Sub
        If cmbCode.SelectedIndex = -1 Then Exit Sub

        Try
            cmbCodeValue()

            cmbSkwamok.Properties.Items.Clear()
            sKwamokComboSet(Kwamok)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' On Enter, loads the record in force at the entered date and then refreshes the history.
    ''' Focus moves on with Tab even when no code is chosen.
    ''' </summary>
    Private Sub dtiYmd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtiYmd.KeyDown
        Dim DoctorRec As DoctorRecord

        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    With DoctorRec
                        .Code = Strings.Left(cmbCode.EditValue, 2)
                        If .Code <> "" Then
                            ' These four controls are only set by DcQuery for certain values, so
                            ' they are reset first to avoid keeping the previous period's
                            ' settings.
                            chkChuna.Checked = False
                            chkOnlyDialysis.Checked = False
                            cmbType.EditValue = Nothing
                            dtiJungji.EditValue = Nothing
                            ' The date's string form with dashes removed gives the eight-digit
                            ' key; for example 2023-01-01 becomes 20230101 under a dash-separated
                            ' date format.
                            .Ymd = Replace(dtiYmd.DateTime, "-", "")
                            DcQuery(.Code, .Ymd)
                            DcQuery(.Code, "", True)
                        End If
                    End With
                    SendKeys.Send("{Tab}")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the postal code from RECODE and clears RECODE on both paths. When nothing matches, it
    ''' shows a message and leaves the address fields as they were.
    ''' </summary>
    Private Sub PTresult(Optional ByVal SpDisplay As Boolean = False, Optional ByVal PostMyung As String = "")
        Dim sql As String
        Dim dt As DataTable
        Dim PtBank As DoctorRecord

        sql = "SELECT * FROM post WHERE pt_post = '" & Replace(Replace(RECODE, "\", "\\"), "'", "''") & "'"

        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            RECODE = ""
            Msg("일치하는 데이터가 없습니다.")
            Exit Sub
        End If

        If SpDisplay = False Then
            With PtBank
                .Post = RECODE
                txtPost.Text = Strings.Left(.Post, 3)
                _txtPostSecond.Text = Mid(.Post, 4, 3)

                If dt.Rows(0).IsNull("pt_myung") = False Then
                    ' A line break is appended after the base address so that the caret, placed at
                    ' the end by the caller, starts the detail address on a new line.
                    txtPostAddress.Text = Trim(dt.Rows(0).Item("pt_myung") & "") & vbCrLf
                End If
            End With
        Else
            PostMyung = Trim(dt.Rows(0).Item("pt_myung") & "")
        End If

        dt = Nothing
        RECODE = ""
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back across all these text boxes.
    ''' </summary>
    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtHakbun.KeyDown, txtHptel.KeyDown, txtTel.KeyDown, txtJong.KeyDown, txtMeonheo.KeyDown, txtName.KeyDown, txtMyung.KeyDown, txtJinryogye.KeyDown, txtEtc4.KeyDown, txtEtc2_1.KeyDown, txtEtc2.KeyDown, txtEtc1.KeyDown, txtUniversity.KeyDown, txtEmail.KeyDown, txtPost.KeyDown, txtEtc5.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter 'Return
                SendKeys.Send("{Tab}")
            Case Keys.Down
                SendKeys.Send("{Tab}")
            Case Keys.Up
                SendKeys.Send("+{Tab}")
        End Select
    End Sub

    Private Sub cmb_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtiJungji.KeyDown, cmbSkwamok.KeyDown, cmbKind.KeyDown, cmbSaup.KeyDown, cmbKwamok.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                GubunAuto(Me.cmbSaup, "")
                SendKeys.Send("{tab}")
        End Select
    End Sub

    ''' <summary>
    ''' On Enter, the two postal boxes are combined and looked up, and the caret is moved to the end
    ''' of the address.
    ''' </summary>
    Private Sub txtPost_1_KeyDown(sender As Object, e As KeyEventArgs) Handles _txtPostSecond.KeyDown
        Dim PtBank As DoctorRecord

        Try
            If e.KeyCode = Keys.Enter Then
                With PtBank
                    ' Each part is zero-padded to three digits; for example "12" and "5" give
                    ' "012005". Empty boxes give "000000", which skips the lookup.
                    .Post = Format(Val(txtPost.Text), "000") & Format(Val(_txtPostSecond.Text), "000")
                    If .Post <> "000000" Then
                        RECODE = .Post
                        PTresult()
                        txtPostAddress.Select(Len(txtPostAddress.Text), 0)
                    End If
                End With
                txtPostAddress.Focus()
                txtPostAddress.SelectionStart = Len(txtPostAddress.Text)

            ElseIf e.KeyCode = Keys.Down Then
                SendKeys.Send("{Tab}")

            ElseIf e.KeyCode = Keys.Up Then
                SendKeys.Send("+{Tab}")

            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHptel.KeyPress, txtPost.KeyPress, _txtPostSecond.KeyPress, txtEtc2.KeyPress, txtEtc2_1.KeyPress
        CheckNum(e) '숫자만 입력

    End Sub

    ''' <summary>
    ''' Reloads the double-clicked or Enter-selected history row into the edit controls. The sheet
    ''' is kept (SprDcClear True), and rows with no start date are ignored.
    ''' </summary>
    Private Sub SprEvent()
        Dim code, Ymd As String

        With SprDC.ActiveSheet
            code = .Cells(.ActiveRowIndex, 0).Tag
            Ymd = .Cells(.ActiveRowIndex, 1).Value
        End With

        If Ymd = "" Then Exit Sub


        Try
            Init(, True)


            DcQuery(code, Ymd)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    Private Sub SprDC_CellDoubleClick(sender As Object, e As EventArgs) Handles SprDC.CellDoubleClick
        SprEvent()
    End Sub

    Private Sub SprDC_KeyDown(sender As Object, e As KeyEventArgs) Handles SprDC.KeyDown
        If e.KeyCode = Keys.Enter Then SprEvent()
    End Sub
    ''' <summary>
    ''' Fixes column widths for all 16 data columns before handing the sheet to PrtSet.
    ''' </summary>
    Private Sub Print(Optional ByVal Preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)
        SetSprHearder((SprDC))

        With SprDC.ActiveSheet
            .SetColumnWidth(0, 23)
            .SetColumnWidth(1, 72)
            .SetColumnWidth(2, 80)
            .SetColumnWidth(3, 80)
            .SetColumnWidth(4, 65)
            .SetColumnWidth(5, 70)
            .SetColumnWidth(6, 35)
            .SetColumnWidth(7, 20)
            .SetColumnWidth(8, 72)
            .SetColumnWidth(9, 105)
            .SetColumnWidth(10, 105)
            .SetColumnWidth(11, 145)
            .SetColumnWidth(12, 55)
            .SetColumnWidth(13, 200)
            .SetColumnWidth(14, 42)
            .SetColumnWidth(15, 42)
        End With

        PrtSet(SprDC, "의    사    정    보", "", "", "0,0,50,50,0.9,L", "", ShowPrtDialog, Preview)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPreview.Click, cmdPrint.Click, cmdPrtSet.Click, cmdExcel.Click
        ' Any output action is allowed only when AuthChk passes the "p" permission for this
        ' screen.
        If AuthChk(_currentUser, "처방전내용등록", "p", True) = False Then Exit Sub

        ' The four buttons share one handler and are told apart by control name; Print(, True)
        ' opens the print settings dialog.
        Select Case sender.Name
            Case cmdPrint.Name
                Print()

            Case cmdPreview.Name
                Print(True)
            Case cmdExcel.Name
                SaveExcel("의사등록_" & cmbSaup.EditValue & "(" & cmbCode.EditValue & ")", SprDC, True)

            Case cmdPrtSet.Name
                Print(, True)
        End Select
    End Sub

    Private Sub cmbKwamok_TextChanged(sender As Object, e As EventArgs) Handles cmbKwamok.TextChanged
        ' The chuna checkbox is shown only for subject codes "80" and above, compared as strings;
        ' for example "81" shows it.
        If Strings.Left(cmbKwamok.EditValue, 2) >= "80" Then
            chkChuna.Visible = True
        Else
            chkChuna.Visible = False
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Creates a new clsKicho for each click and passes it the shared workstation record,
    ''' connection and current user.
    ''' </summary>
    Private Sub cmdJC_Click(sender As Object, e As EventArgs) Handles _cmdJikCall2.Click

        Dim clsKicho = New clsKicho()

        clsKicho.JinryoCloseLoad(WSREC, myCon, _currentUser)
    End Sub
End Class
