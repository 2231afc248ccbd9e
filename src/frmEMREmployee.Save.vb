' Handles saving, loading, soft-deleting and clearing employee periods, each keyed by department
' code, employee code and start date (emp_bcode, emp_code, emp_ymd), together with a signature
' image. employeeSave checks the editors and then either updates an exact-key row or inserts a new
' period, refusing a start date that falls inside an existing active period. A click on sprList1
' fills sprList2 with every active period for that department and code. A click on sprList2 loads
' one period into the editors through oneEmployeeLoad and employeeDisplay. Signature handling
' shares img.bit and img.Canvas: imageClear and cmdSign_Click replace them, and imgSign_MouseMove
' draws onto them.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread

Imports MySql.Data.MySqlClient
Imports System.IO
Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frmEMREmployee
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when a check fails or the user answers No, and True once the statement has
    ''' run. The key date is taken from the class field Ymd, not read here from dtpYmd, so Ymd must
    ''' already hold the period being edited as yyyyMMdd.
    ''' </summary>
    Private Function employeeSave() As Boolean

        Dim empR As New employeeRecord
        Dim SqlStmt As String
        Dim img1() As Byte

        ' Fields not filled from the form below, such as Jumin, Sex, birthDay and Dc, are written
        ' with whatever empRecordClear leaves in them.
        empRecordClear(empR)

        ' The department code is the first two characters of the combo text. Val gives 0 for an
        ' empty or non-numeric prefix, so that case fails the check, while text starting with "20"
        ' gives 20 and passes.
        empR.bCode = Strings.Left(cmbBCode.Text, 2)
        If Val(empR.bCode) < 1 Then
            Msg("부서를 선택하세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        empR.Code = Trim(txtCode.Text)
        If Trim(empR.Code) = "" Then
            Msg("코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        empR.Ymd = Ymd
        empR.Eymd = dtpEymd.DateTime.ToString("yyyyMMdd")
        ' Both dates are yyyyMMdd strings, so string order matches date order; for example
        ' "20240301" > "20231231" rejects a start date that comes after the end date.
        If Trim(empR.Ymd) > Trim(empR.Eymd) Then
            Msg("적용일자자 종료일자보다 큽니다!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        empR.Name = Trim(txtName.Text)
        If Trim(empR.Name) = "" Then
            Msg("이름을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        empR.eName = Trim(txtEName.Text)
        empR.userID = Trim(cmbUser.GetValue())

        ' A blank user ID is accepted only when the user confirms with Yes.
        If Trim(empR.userID) = "" Then
            If MsgBox("아이디를 선택하지 않았습니다.!!" & vbCrLf & vbCrLf &
                      "그래도, 계속하시겠습니까?",
                      MsgBoxStyle.YesNo, "가 나 다 시 스 템") = vbNo Then
                Return False
            End If
        End If

        ' Only the first 10 characters of the position text are stored.
        empR.Position = Strings.Left(cmbPosition.Text, 10)
        empR.Tel = Trim(txtTel.Text)
        empR.hpTel = Trim(txtHpTel.Text)

        empR.Email = Trim(txtEmail.Text)
        empR.Meonheo = Trim(txtMeonheo.Text)

        If Trim(empR.Meonheo) = "" Then
            ' DefaultButton2 makes No the default, so pressing Enter at this prompt stops the
            ' save.
            If MsgBox("면허번호를 입력하지 않았습니다.!!" & vbCrLf & vbCrLf &
                      "그래도, 계속하시겠습니까?",
                      MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "가 나 다 시 스 템") = vbNo Then
                Return False
            End If
        End If

        empR.Post = Trim(txtPost.Text)
        empR.Juso = Trim(txtJuso.Text)
        empR.University = Trim(txtUniversity.Text)
        empR.Hakbun = Trim(txtHakbun.Text)
        empR.Chamgo = Trim(txtChamgo.Text)
        ' The flag is taken from the checkbox only for department "20". Every other department
        ' stores "0", and employeeDisplay shows the checkbox only for "20".
        empR.onlyDialysis = "0"

        If Trim(empR.bCode) = "20" Then
            empR.onlyDialysis = If(chkOnlyDialysis.Checked = True, "1", "0")
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The picture box content is re-encoded as JPEG. With no image, img1 stays Nothing and
        ' Blob_To_Str receives Nothing.
        If imgSign.Image IsNot Nothing Then
            img1 = ImageToBytes(New Bitmap(imgSign.Image), ImageFormat.Jpeg)
        End If

        ' The exact-key test ignores soft-deleted rows, so saving a key whose only row has emp_dc
        ' = '1' goes down the insert path.
        If employeeExist(empR.bCode, empR.Code, empR.Ymd) Then
            ' Key columns and the insert-time fields (emp_inuser, emp_indate, emp_dc) are left as
            ' they are; emp_upuser and emp_update record the current user and a yyyyMMddHHmmss
            ' timestamp.
            SqlStmt = " UPDATE employee SET "
            SqlStmt += " emp_etc1 = '" & SqlText(empR.onlyDialysis) & "', "

            SqlStmt += " emp_eymd = '" & SqlText(empR.Eymd) & "', "

            SqlStmt += " emp_userid = '" & SqlText(empR.userID) & "', "
            SqlStmt += " emp_name = '" & SqlText(empR.Name) & "', "
            SqlStmt += " emp_ename = '" & SqlText(empR.eName) & "', "
            SqlStmt += " emp_position = '" & SqlText(empR.Position) & "', "
            SqlStmt += " emp_meonheo = '" & SqlText(empR.Meonheo) & "', "
            SqlStmt += " emp_jumin = '" & SqlText(empR.Jumin) & "', "
            SqlStmt += " emp_sex = '" & SqlText(empR.Sex) & "', "
            SqlStmt += " emp_birthday = '" & SqlText(empR.birthDay) & "', "
            SqlStmt += " emp_tel = '" & SqlText(empR.Tel) & "', "
            SqlStmt += " emp_hptel = '" & SqlText(empR.hpTel) & "', "
            SqlStmt += " emp_email = '" & SqlText(empR.Email) & "', "

            SqlStmt += " emp_post = '" & SqlText(empR.Post) & "', "
            SqlStmt += " emp_juso = '" & SqlText(empR.Juso) & "', "
            SqlStmt += " emp_university = '" & SqlText(empR.University) & "', "
            SqlStmt += " emp_hakbun = '" & SqlText(empR.Hakbun) & "', "
            SqlStmt += " emp_chamgo = '" & SqlText(empR.Chamgo) & "', "

            SqlStmt += " emp_upuser = '" & SqlText(cUsrR.ID) & "', "
            SqlStmt += " emp_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "

            ' The result of Blob_To_Str is placed without quotes, so it has to be a complete SQL
            ' literal already.
            SqlStmt += " emp_sign = " & Blob_To_Str(img1) & " "

            SqlStmt += " WHERE emp_bcode = '" & SqlText(empR.bCode) & "' "
            SqlStmt += " AND emp_code = '" & SqlText(empR.Code) & "' "
            SqlStmt += " AND emp_ymd = '" & SqlText(empR.Ymd) & "' "

            My_EXECUTE(myCon, SqlStmt, WSREC.DBDir)

        Else
            ' employeeValidate shows its own message, so only the cursor is restored here. For
            ' example, an existing period 20240101–99991231 blocks a new period starting 20240601.
            If employeeValidate(empR.bCode, empR.Code, empR.Ymd) Then
                Me.Cursor = Cursors.Default
                Return False
            End If

            ' The value list below must stay in the same order as this column list.
            SqlStmt = " REPLACE INTO employee "
            SqlStmt += " ( emp_bcode, emp_code, emp_ymd, emp_eymd, emp_userid, emp_name, emp_ename, emp_position, emp_meonheo, emp_jumin, emp_sex, emp_birthday, emp_tel, emp_hptel, emp_email, emp_post, emp_juso, "
            SqlStmt += " emp_university, emp_hakbun, emp_chamgo, emp_sign, emp_dc, emp_inuser, emp_upuser, emp_dcuser, emp_indate, emp_update, emp_dcdate, emp_etc1, emp_etc2, emp_etc3, emp_etc4, emp_etc5 ) "

            SqlStmt += " VALUES ( "
            SqlStmt += " '" & SqlText(empR.bCode) & "', '" & SqlText(empR.Code) & "', '" & SqlText(empR.Ymd) & "', '" & SqlText(empR.Eymd) & "', '" & SqlText(empR.userID) & "', '" & SqlText(empR.Name) & "', '" & SqlText(empR.eName) & "', '" & SqlText(empR.Position) & "', '" & SqlText(empR.Meonheo) & "', '" & SqlText(empR.Jumin) & "', "
            SqlStmt += " '" & SqlText(empR.Sex) & "', '" & SqlText(empR.birthDay) & "', '" & SqlText(empR.Tel) & "', '" & SqlText(empR.hpTel) & "', '" & SqlText(empR.Email) & "', '" & SqlText(empR.Post) & "', '" & SqlText(empR.Juso) & "', '" & SqlText(empR.University) & "', '" & SqlText(empR.Hakbun) & "', '" & SqlText(empR.Chamgo) & "', "

            ' emp_inuser and emp_indate take the current user and time, emp_dcuser, emp_update,
            ' emp_dcdate and emp_etc2 to emp_etc5 stay blank, and emp_etc1 carries the dialysis
            ' flag.
            SqlStmt += " " & Blob_To_Str(img1) & ", '" & SqlText(empR.Dc) & "', '" & SqlText(cUsrR.ID) & "', '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(empR.onlyDialysis) & "', '', '', '', '' ) "

            My_EXECUTE(myCon, SqlStmt, WSREC.DBDir)

        End If

        Me.Cursor = Cursors.Default
        Return True

    End Function

    ''' <summary>
    ''' Encodes the bitmap into a fresh memory stream in the given format and returns the bytes. The
    ''' bitmap itself is not disposed here.
    ''' </summary>
    Private Shared Function ImageToBytes(ByVal bmp As Bitmap, ByVal imgFormat As ImageFormat) As Byte()
        Using memStr As New MemoryStream
            bmp.Save(memStr, imgFormat)
            Return memStr.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Escapes a value for use between single quotes; Nothing becomes an empty string, so the
    ''' concatenated statement never receives a null.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' True when an active row has exactly this department, code and start date. Save uses it to
    ''' choose update or insert, and delete uses it as a precondition.
    ''' </summary>
    Private Function employeeExist(ByVal bCode As String, ByVal Code As String, ByVal Ymd As String) As Boolean

        Dim SqlStmt As String = " SELECT * FROM employee "

        SqlStmt += vbCrLf & " WHERE emp_bcode = '" & SqlText(bCode) & "' "
        SqlStmt += vbCrLf & " AND emp_code = '" & SqlText(Code) & "' "
        SqlStmt += vbCrLf & " AND emp_ymd = '" & SqlText(Ymd) & "' "
        SqlStmt += vbCrLf & " AND emp_dc <> '1' "

        If My_SELECT(myCon, SqlStmt, "").Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Overlap check: looks for active rows whose emp_ymd–emp_eymd range contains Ymd, comparing
    ''' yyyyMMdd strings. On a hit it shows a message and returns True, meaning the caller must
    ''' stop.
    ''' </summary>
    Private Function employeeValidate(ByVal bCode As String, ByVal Code As String, ByVal Ymd As String) As Boolean

        Dim SqlStmt As String = " SELECT * FROM employee "

        SqlStmt += vbCrLf & " WHERE emp_bcode = '" & SqlText(bCode) & "' "
        SqlStmt += vbCrLf & " AND emp_code = '" & SqlText(Code) & "' "
        SqlStmt += vbCrLf & " AND emp_ymd <= '" & SqlText(Ymd) & "' "
        SqlStmt += vbCrLf & " AND emp_eymd >= '" & SqlText(Ymd) & "' "
        SqlStmt += vbCrLf & " AND emp_dc <> '1' "

        If My_SELECT(myCon, SqlStmt, "").Rows.Count = 0 Then
            Return False
        Else
            MsgBox("해당코드는 이미 등록되어 있습니다.!!")
            Return True
        End If

    End Function

    ''' <summary>
    ''' Soft-deletes the period named by the department combo, the code box and the Ymd field after
    ''' confirmation. Returns False without a message when no active row matches.
    ''' </summary>
    Private Function employeeDelete() As Boolean

        Dim SqlStmt As String

        Dim bCode As String = Strings.Left(cmbBCode.Text, 2)
        If Val(bCode) < 1 Then
            MsgBox("부서를 선택하세요!!")
            Return False
        End If

        Dim Code As String = Trim(txtCode.Text)
        If Trim(Code) = "" Then
            MsgBox("코드를 입력하세요.!!")
            Return False
        End If

        If Not employeeExist(bCode, Code, Ymd) Then
            Return False
        End If

        If MsgBox("삭제하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "가 나 다 시 스 템") = vbNo Then
            Return False
        End If

        ' The row stays in the table. emp_dc = '1' hides it from every query in this class, since
        ' each one filters on emp_dc <> '1'.
        SqlStmt = " UPDATE employee SET "
        SqlStmt += " emp_dc = '1', "
        SqlStmt += " emp_dcuser = '" & SqlText(cUsrR.ID) & "', "
        SqlStmt += " emp_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        SqlStmt += " WHERE emp_bcode = '" & SqlText(bCode) & "' "
        SqlStmt += " AND emp_code = '" & SqlText(Code) & "' "
        SqlStmt += " AND emp_ymd = '" & SqlText(Ymd) & "' "

        My_EXECUTE(myCon, SqlStmt, "")

        Return True

    End Function

    ''' <summary>
    ''' Swaps in a blank white bitmap the size of the picture box as the drawing surface. Exceptions
    ''' are swallowed, so a failure leaves the earlier state partly torn down.
    ''' </summary>
    Private Sub imageClear()

        Try
            Dim oldImage As System.Drawing.Image = imgSign.Image
            imgSign.Image = Nothing
            ' The displayed image is often img.bit itself (see cmdSign_Click and
            ' imgSign_MouseMove). It is skipped here because the next lines dispose img.bit.
            If oldImage IsNot Nothing AndAlso oldImage IsNot img.bit Then oldImage.Dispose()
            If img.Canvas IsNot Nothing Then img.Canvas.Dispose()
            If img.bit IsNot Nothing Then img.bit.Dispose()
            img.bit = Nothing
            ' The new bitmap is not assigned to imgSign.Image here; it is shown on the first mouse
            ' move with the left button held.
            img.bit = New Bitmap(imgSign.Width, imgSign.Height)
            img.Canvas = Graphics.FromImage(img.bit)
            img.Canvas.Clear(Color.White)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Resets the editors for a new entry: the start date becomes today, and 9999-12-31 serves as
    ''' an open-ended end date.
    ''' </summary>
    Private Sub employeeClear()
        txtCode.Text = ""
        txtName.Text = ""
        txtEName.Text = ""
        dtpYmd.EditValue = Format(Today, "yyyy-MM-dd")
        dtpEymd.Text = "9999-12-31"
        cmbUser.Text = ""
        cmbPosition.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtEmail.Text = ""
        txtPost.Text = ""
        txtJuso.Text = ""
        txtUniversity.Text = ""
        txtHakbun.Text = ""
        txtChamgo.Text = ""
        txtMeonheo.Text = ""

        chkOnlyDialysis.Checked = False

        imageClear()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPost_Click(sender As Object, e As EventArgs) Handles cmdPost.Click
        ' pelnodexSeek.dll is loaded by reflection and PTSearch is called late-bound. The text
        ' boxes change only when post or juso1 come back non-blank.
        Dim objSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim post As String = ""
        Dim juso1 As String = ""
        Dim juso2 As String = ""

        objSeek.PTSearch(WSREC, myCon, "", post, "2", , juso1, juso2)

        If Trim(post) <> "" Then
            txtPost.Text = post
        End If

        If Trim(juso1) <> "" Then
            ' The two address parts are joined with a space. Focusing the box triggers
            ' txtJuso_Enter, which moves the caret to the end of the text.
            txtJuso.Text = juso1 & " " & juso2
            txtJuso.Focus()
        End If
    End Sub

    Private Sub cmdSeek_Click(sender As Object, e As EventArgs) Handles cmdSeek.Click
        listLoad()
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. If no file is chosen, FileName still holds the prompt
    ''' text, Image.FromFile raises, and the empty Catch leaves the current signature unchanged.
    ''' </summary>
    Private Sub cmdSign_Click(sender As Object, e As EventArgs) Handles cmdSign.Click

        Using opnDlg As New OpenFileDialog

        Try
            With opnDlg
                .Title = "사인 등록"
                .Filter = "Picture (*.jpg)|*.jpg"
                .FileName = "등록할 사인을 선택하세요.!!"
                .ShowDialog()

                Using fileImg As System.Drawing.Image = System.Drawing.Image.FromFile(.FileName)
                    Dim oldImage As System.Drawing.Image = imgSign.Image
                    ' The copy keeps the picture independent of fileImg, which is disposed at End
                    ' Using.
                    imgSign.Image = New Bitmap(fileImg)
                    If oldImage IsNot Nothing AndAlso oldImage IsNot img.bit Then oldImage.Dispose()
                    ' The loaded signature becomes the drawing canvas, so strokes land on it.
                    If img.Canvas IsNot Nothing Then img.Canvas.Dispose()
                    If img.bit IsNot Nothing Then img.bit.Dispose()
                    ' From here the loaded picture is also the drawing canvas, so img.bit and
                    ' imgSign.Image are the same object.
                    img.bit = imgSign.Image : img.Canvas = Graphics.FromImage(img.bit)
                End Using
                imgSign.SizeMode = PictureBoxSizeMode.StretchImage
                imgSign.Refresh()

            End With
        Catch ex As Exception

        End Try
        End Using

    End Sub

    Private Sub cmdSignClear_Click(sender As Object, e As EventArgs) Handles cmdSignClear.Click
        imageClear()
    End Sub

    Private Sub frmEMREmployee_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
    End Sub

    ''' <summary>
    ''' Return and Down move focus forward, and Up moves it back, by sending Tab or Shift+Tab.
    ''' </summary>
    Private Sub frmEMREmployee_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Fills sprList2 with every active period for one department and code, newest start date
    ''' first. The grid is emptied first, so no match leaves it empty.
    ''' </summary>
    Private Sub employeeLoadFromCode(ByVal bCode As String, ByVal Code As String)

        Dim dataTable1 As DataTable
        Dim SqlStmt As String
        Dim ii As Long
        Dim empR As New employeeRecord

        With sprList2.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        '-----------------------------------------------------------------------
        SqlStmt = " SELECT emp_name, emp_userid, emp_position, emp_ymd, emp_eymd, emp_ename, emp_bcode, emp_code FROM employee "

        SqlStmt += vbCrLf & " WHERE emp_bcode = '" & SqlText(bCode) & "' "
        SqlStmt += vbCrLf & " AND emp_code = '" & SqlText(Code) & "' "
        SqlStmt += vbCrLf & " AND emp_dc <> '1' "
        SqlStmt += vbCrLf & " ORDER BY emp_code ASC, emp_ymd DESC "
        dataTable1 = My_SELECT(myCon, SqlStmt, "")

        '-----------------------------------------------------------------------

        If dataTable1.Rows.Count = 0 Then
            dataTable1 = Nothing
            Exit Sub
        End If

        ii = 0
        With sprList2.Sheets(0)
            .RowCount = dataTable1.Rows.Count

            For Each Row As DataRow In dataTable1.Rows
                ' DoEvents runs once per row, which lets other UI events be handled while the grid
                ' is still filling.
                Application.DoEvents()

                empR.Name = Trim(Row("emp_name") & "")
                empR.userID = Trim(Row("emp_userid") & "")
                empR.Position = Trim(Row("emp_position") & "")
                empR.Ymd = Trim(Row("emp_ymd") & "")
                empR.Eymd = Trim(Row("emp_eymd") & "")
                empR.eName = Trim(Row("emp_ename") & "")
                empR.bCode = Trim(Row("emp_bcode") & "")
                empR.Code = Trim(Row("emp_code") & "")

                ' The record in the Tag of column 0 is what sprList2_CellClick reads back to load
                ' this period.
                .Cells(ii, 0).Tag = empR
                .Cells(ii, 0).Text = empR.Name
                .Cells(ii, 1).Text = empR.userID
                .Cells(ii, 2).Text = Dtrim(empR.Ymd)
                .Cells(ii, 3).Text = Dtrim(empR.Eymd)
                .Cells(ii, 4).Text = empR.eName
                .Cells(ii, 5).Text = empR.Position
                .Cells(ii, 6).Text = empR.bCode
                .Cells(ii, 7).Text = empR.Code

                ii += 1
            Next
        End With

        dataTable1 = Nothing

    End Sub

    ''' <summary>
    ''' Rows without an employeeRecord tag leave empR blank, and the key check below then exits.
    ''' </summary>
    Private Sub sprList1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList1.CellClick
        Dim empR As New employeeRecord

        With sprList1.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If TypeOf .Cells(e.Row, 0).Tag Is employeeRecord Then
                empR = CType(.Cells(e.Row, 0).Tag, employeeRecord)
            End If
        End With

        If empR.bCode = "" Or empR.Code = "" Then Exit Sub

        '-----------------------------------------------------------------------
        Call employeeLoadFromCode(empR.bCode, empR.Code)
        '-----------------------------------------------------------------------

    End Sub

    Private Sub sprList2_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList2.CellClick
        Dim empR As New employeeRecord

        With sprList2.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If TypeOf .Cells(e.Row, 0).Tag Is employeeRecord Then
                empR = CType(.Cells(e.Row, 0).Tag, employeeRecord)
            End If
        End With

        ' All three key parts are needed to identify one period.
        If empR.Ymd = "" Or empR.bCode = "" Or empR.Code = "" Then Exit Sub

        '-----------------------------------------------------------------------
        Call oneEmployeeLoad(empR.bCode, empR.Code, empR.Ymd)
        '-----------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' The editors are cleared first, so a lookup that finds nothing leaves a blank form. With
    ''' getLatestCode the newest period starting on or before Ymd is used; for example, with periods
    ''' starting 20230101 and 20240101 and Ymd 20231015, the DESC order puts 20230101 first.
    ''' Otherwise Ymd must match exactly. Only the first row is used.
    ''' </summary>
    Private Function oneEmployeeLoad(ByVal bCode As String, ByVal Code As String, ByVal Ymd As String, Optional ByVal getLatestCode As Boolean = False) As Boolean

        employeeClear()

        Dim SqlStmt As String = String.Format(" 
SELECT * FROM employee
WHERE emp_bcode = '{0}' 
AND emp_code = '{1}' 
AND emp_dc <> '1' ", SqlText(bCode), SqlText(Code))

        If getLatestCode = True Then
            '주어진 날짜 이하인 가장 최신의 항목 검색
            SqlStmt += String.Format("
AND emp_ymd <= '{0}' ", SqlText(Ymd))
        Else
            SqlStmt += String.Format("
AND emp_ymd = '{0}' ", SqlText(Ymd))
        End If

        SqlStmt += "
ORDER BY emp_code ASC, emp_ymd DESC "

        Dim dataTable1 As DataTable = My_SELECT(myCon, SqlStmt, "")
        If dataTable1.Rows.Count = 0 Then
            dataTable1 = Nothing
            Return False
        End If

        Dim empR As employeeRecord
        Dim row0 As DataRow = dataTable1.Rows(0)

        empR = empReadFromRs(row0)

        employeeDisplay(empR)

        ' A null sign resets the canvas. Otherwise the stored picture is shown while img.bit
        ' remains the blank canvas from employeeClear, so a later mouse stroke switches the
        ' display to that canvas.
        If Not row0.IsNull("emp_sign") Then
            Dim imagine As System.Drawing.Image
            imagine = ImgLoad(row0.Item("emp_sign"))
            imgSign.Image = imagine
        Else
            imageClear()
        End If

        dataTable1 = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Returns a bitmap detached from the byte array, or Nothing for an empty array. On a decode
    ''' error it shows the exception and also returns Nothing.
    ''' </summary>
    Private Function ImgLoad(ByVal ImageByteArray As Byte()) As System.Drawing.Image

        Dim byteImg As System.Drawing.Image = Nothing

        Try
            If ImageByteArray.Length > 0 Then
                Dim ms As New MemoryStream(ImageByteArray, True)
                ms.Write(ImageByteArray, 0, ImageByteArray.Length)
                Using streamBmp As New Bitmap(ms)
                    ' Copying into a new Bitmap cuts the link to the stream, so the stream can be
                    ' closed afterwards.
                    byteImg = New Bitmap(streamBmp)
                End Using
                ms.Close()
            End If
        Catch ex As Exception
            Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
        End Try

        Return byteImg

    End Function

    ''' <summary>
    ''' Copies a record into the editors. userComboSet runs before SetValue so that the combo holds
    ''' that department's users. A date that Dtrim does not turn into a valid date leaves the
    ''' editor's previous value in place.
    ''' </summary>
    Private Sub employeeDisplay(ByVal empR As employeeRecord)

        userNameSeek(empR.userID)

        txtCode.Text = empR.Code
        txtName.Text = empR.Name
        txtEName.Text = empR.eName

        empR.Ymd = Dtrim(empR.Ymd)
        If IsDate(empR.Ymd) Then
            dtpYmd.EditValue = empR.Ymd
        End If

        empR.Eymd = Dtrim(empR.Eymd)
        If IsDate(empR.Eymd) Then
            dtpEymd.EditValue = empR.Eymd
        End If

        Call userComboSet(empR.bCode)
        cmbUser.SetValue(empR.userID)

        cmbPosition.Text = empR.Position
        txtTel.Text = empR.Tel
        txtHpTel.Text = empR.hpTel
        txtEmail.Text = empR.Email
        txtMeonheo.Text = empR.Meonheo
        txtPost.Text = empR.Post
        txtJuso.Text = empR.Juso
        txtUniversity.Text = empR.University
        txtHakbun.Text = empR.Hakbun
        txtChamgo.Text = empR.Chamgo

        chkOnlyDialysis.Visible = False

        ' Matches employeeSave: the checkbox is shown only for department "20", and its state
        ' comes from Etc1, which is stored as emp_etc1.
        If Trim(empR.bCode) = "20" Then
            chkOnlyDialysis.Visible = True
            chkOnlyDialysis.CheckState = If(Trim(empR.Etc1) = "1", CheckState.Checked, CheckState.Unchecked)
        End If

    End Sub

    Private Sub txtJuso_Enter(sender As Object, e As EventArgs) Handles txtJuso.Enter
        ' Moves the caret to the end, so an address filled in by cmdPost_Click can be continued
        ' directly.
        SendKeys.Send("{END}")
    End Sub

    ''' <summary>
    ''' While the left button is held, each move draws a 2-pixel, round-capped, anti-aliased black
    ''' line from the previous point to the current one on img.Canvas, and shows img.bit. Without
    ''' the button pressed, only the position is tracked, so the first segment of a stroke starts at
    ''' the last hover point. Errors, such as a missing canvas, are swallowed.
    ''' </summary>
    Private Sub imgSign_MouseMove(sender As Object, e As MouseEventArgs) Handles imgSign.MouseMove

        Dim p As New Pen(Brushes.Black, 2)

        If e.Button = MouseButtons.Left Then
            Try
                img.point1 = img.point2
                img.point2 = e.Location
                imgSign.Image = img.bit

                p.EndCap = System.Drawing.Drawing2D.LineCap.Round
                img.Canvas.SmoothingMode = SmoothingMode.AntiAlias
                img.Canvas.PixelOffsetMode = PixelOffsetMode.HighQuality

                img.Canvas.DrawLine(p, img.point1, img.point2)
            Catch

            End Try
        Else
            img.point2 = e.Location
        End If

        p.Dispose()

    End Sub

End Class
