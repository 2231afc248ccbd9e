' Edits and saves doctor rows in the doctor table, keyed by clinic code plus start date. Shown
' fills the business and clinic combos from existing rows. On save, GetDoctor builds a record from
' the controls and derives several fields, Vaildate checks it against the next later row for the
' same code, and DC_Save writes it and refreshes the form. A signature can be drawn or loaded into
' pbSign through the shared img canvas, and a seal can be loaded into _pbSeal. SignExist and
' JikExist decide whether their images are stored as JPEG bytes.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModels
Imports pelnodexModels.Cs2002
Imports pelnodexVarSetup
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm의사등록
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ofdSignSearch As OpenFileDialog
    Friend WithEvents pbSign As PictureBox
    Friend WithEvents _cmdJikCall2 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents txtTel As TextEdit
    Friend WithEvents cmbSaup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbEtc3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtiJungji As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtiYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtJong As TextEdit
    Friend WithEvents txtMeonheo As TextEdit
    Friend WithEvents txtName As TextEdit
    Friend WithEvents txtMyung As TextEdit
    Friend WithEvents chkChuna As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSkwamok As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKwamok As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKind As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtJinryogye As TextEdit
    Friend WithEvents txtEtc4 As TextEdit
    Friend WithEvents txtEtc2_1 As TextEdit
    Friend WithEvents txtEtc2 As TextEdit
    Friend WithEvents txtEtc10 As TextEdit
    Friend WithEvents txtEtc1 As TextEdit
    Friend WithEvents txtUniversity As TextEdit
    Friend WithEvents txtEmail As TextEdit
    Friend WithEvents txtPost As TextEdit
    Friend WithEvents txtEtc5 As TextEdit
    Friend WithEvents txtHptel As TextEdit
    Friend WithEvents _txtPostSecond As TextEdit
    Friend WithEvents txtPostAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtHakbun As TextEdit
    Friend WithEvents cmbBuBCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _pbSeal As PictureBox
    Friend WithEvents chkOnlyDialysis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGumjin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDrugenckey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDrugkey As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Drawing state for the signature pad: the bitmap shown in pbSign, a Graphics on it, and the
    ''' last two mouse points. It is rebuilt by imgReset and by loading a signature file.
    ''' </summary>
    Dim img As Bit
    Dim isLoaded As Boolean
    ''' <summary>
    ''' Set on every resize so that the next drag on the pad starts from a canvas matching the new
    ''' box size.
    ''' </summary>
    Dim ResizeChk As Boolean

    Private Sub frmCheobangDrok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without the "s" right for this menu, the form is disposed before anything is loaded.
        If Not AuthChk(_currentUser, "처방전내용등록", "s", True) Then
            Dispose()
            Exit Sub
        End If
        Text = ModKt.SetFormText("의사등록", _currentUser.ID)
        SpreadSetCursor(Me)
        SetTextBoxesInFormToSelectAll(Me)

        ' Makes sure the doctor table exists before any query in this form runs against it.
        TableCreate(myCon, "", WSREC.DBDir, "doctor")

        chkGumjin.Visible = BaseListR.검진실.검진사용
    End Sub

    Private Sub frm의사등록_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Starting canvas only; imgReset and PbImgLoad later replace it with one sized to pbSign
        ' or made from a loaded image.
        img.bit = New Drawing.Bitmap(100, 100)          '저장할 이미지 크기를 100,100으로 설정
        img.Canvas = Graphics.FromImage(img.bit)        '이미지를 그림저장
        img.Canvas.Clear(Color.White)                   '배경색 White로 설정

        SetcmbKindAddItem()                         '의사종류
        Saup_JinCode_add("")

        kwamokComboSet()
        cmbCodeValue(False)

        If BaseListR.실손보험청구.CIcorpName <> "" Or WSREC.Kiosk Then _cmdJikCall2.Visible = True

        ' Set last, after the combos are filled.
        isLoaded = True
    End Sub

    Private Sub SetcmbKindAddItem()
        '의사종류
        cmbKind.AddItem("1", "1 의사")
        cmbKind.AddItem("2", "2 치과의사")
        cmbKind.AddItem("3", "3 한의사")

    End Sub

    Private Function GetDoctorModels(doc As pelnodexModels.Cs2002.Doctor) As pelnodexModels.Cs2002.Doctor
        Dim sToday As String = Format(Date.Now, "yyyyMMdd")
        Dim sQry As String

        sQry = vbCrLf & "SELECT * " & vbCrLf &
                "FROM doctor" & vbCrLf &
                "WHERE doctor_code = @Code" & vbCrLf &
                "AND doctor_ymd > @Ymd" & vbCrLf &
                "ORDER BY doctor_code ASC, doctor_ymd LIMIT 1"

        Return DpQueryFirst(Of pelnodexModels.Cs2002.Doctor)(myCon, sQry, doc, "cs2002")
    End Function

    Private Function GetDoctor() As pelnodexModels.Cs2002.Doctor
        Dim doc As New pelnodexModels.Cs2002.Doctor
        doc.Code = Strings.Left(RTrim(cmbCode.EditValue), 2)              '보건기관코드 2
        doc.Ymd = Replace(dtiYmd.Text, "-", "")                   '변경일자
        doc.Saup = Strings.Left(RTrim(cmbSaup.EditValue), 2)              '사업자 2
        doc.Jungji = Trim(Replace(dtiJungji.Text, "-", ""))       '정지일자
        doc.Myung = Trim(txtMyung.Text)                           '사용명칭
        doc.Name = Trim(txtName.Text)                             '의료인성명
        doc.Meonheo = Trim(txtMeonheo.Text)                       '면허번호
        doc.Kwamok = Strings.Left(RTrim(cmbKwamok.EditValue), 2)          '진료과목
        doc.Jong = Trim(txtJong.Text)                             '전문과목
        ' Val turns blank or non-numeric text into 0, so "abc" gives "0" and the next line stores
        ' "1".
        doc.Jinryogye = Val(txtJinryogye.Text).ToString           '진료개시일
        If Val(doc.Jinryogye) < 1 Then doc.Jinryogye = "1"        '진료개시일
        doc.Tel = Trim(txtTel.Text)                               '전화번호
        doc.HpTel = Trim(txtHptel.Text)                           '핸드폰
        doc.Email = Trim(txtEmail.Text)                           '이메일
        doc.Post = txtPost.Text + _txtPostSecond.Text             '우편번호
        doc.Bunji = Trim(txtPostAddress.Text)                     '주소
        doc.University = Trim(txtUniversity.Text)                 '대학교
        doc.Hakbun = Trim(txtHakbun.Text)                 '학번

        doc.Drugkey = Trim(txtDrugkey.Text)                 '약물 활용을 위한 API key
        doc.Drugenckey = Trim(txtDrugenckey.Text)                 '약물암호화키


        doc.Etc1 = Trim(txtEtc1.Text)                             '분과
        doc.Etc2 = txtEtc2.Text + txtEtc2_1.Text                  '의사 자격 검증 정보
        'DB Value Update -------- '진료과목지도전문의/약
        If cbEtc3.Checked Then
            doc.Etc3 = "1"
        Else
            doc.Etc3 = "0"
        End If
        doc.Etc4 = Trim(txtEtc4.Text)                             '주민번호
        doc.Etc5 = Trim(txtEtc5.Text)                             '전공의
        doc.Etc6 = ""
        ' The kind picked here and the text from txtJong are replaced below by values derived from
        ' the subject code.
        doc.Kind = Strings.Left(cmbKind.GetValue, 1)                      '의사종류
        doc.Skwamok = Strings.Left(cmbSkwamok.EditValue, 2)               '건강보험진료과목
        doc.Etc7 = ""
        doc.Etc8 = Strings.Left(cmbType.EditValue, 1)                     '1:기관, 2:의사
        ' Only "1" or "2" survive; anything else, including an empty selection, is stored as "0".
        If Val(doc.Etc8) < 1 Or Val(doc.Etc8) > 2 Then doc.Etc8 = "0"
        doc.Etc9 = "0"                                           '치과겸 한방유무   
        If chkChuna.Checked Then doc.Etc9 = "1"
        ' Even with chkChuna checked, the flag is forced back to "0" when Kwamok() gives a value
        ' that sorts below "80".
        If Trim(Kwamok()) < "80" Then doc.Etc9 = "0"
        doc.Etc10 = Trim(txtEtc10.Text)                           'cis출력에 대한 비고사항
        doc.Bubcode = cmbBuBCode.GetValue                         'BuB 처방코드
        doc.Gumjin = chkGumjin.Checked               '검진실 등록 유무

        With doc
            ' Subject codes are compared as strings. For example, "85" gives kind 3, "52" gives
            ' kind 2 and "12" gives kind 1; Jong is then set from the kind.
            If Trim(.Kwamok) >= "80" Then
                .Kind = "3"
            ElseIf Trim(.Kwamok) >= "49" And Trim(.Kwamok) < "80" Then
                .Kind = "2"
            Else
                .Kind = "1"
            End If

            Select Case Trim(.Kind)
                Case "1"
                    .Jong = "의사"
                Case "2"
                    .Jong = "치과의사"
                Case "3"
                    .Jong = "한의사"
                Case Else
                    .Jong = "의사"
                    .Kind = "1"
            End Select
        End With

        doc.Etc14 = "0" '투석전용
        ' The dialysis-only flag is stored only when the BuB code is "20" and the box is checked.
        ' Otherwise it is "0" even if the box is checked.
        If Trim(doc.Bubcode) = "20" And chkOnlyDialysis.Checked Then doc.Etc14 = "1"


        If SignExist Then
            ' Encodes a copy of the displayed image as JPEG. Without a drawn or loaded signature,
            ' Sign is stored as Nothing rather than as the blank canvas.
            Dim SignBytes As Byte() = ImageToBytes(New Bitmap(pbSign.Image), System.Drawing.Imaging.ImageFormat.Jpeg)
            doc.Sign = SignBytes
        Else
            doc.Sign = Nothing
        End If

        If JikExist Then
            Dim JikBytes As Byte() = ImageToBytes(New Bitmap(_pbSeal.Image), System.Drawing.Imaging.ImageFormat.Jpeg)
            doc.Jik = JikBytes
        Else
            doc.Jik = Nothing
        End If

        doc.User = _currentUser.ID

        Return doc
    End Function

    ''' <summary>
    ''' Stops at the first failing check, shows its message and, for most checks, focuses the
    ''' control concerned.
    ''' </summary>
    Private Function Vaildate(doctor As pelnodexModels.Cs2002.Doctor) As Boolean
        If Val(doctor.Saup) < 1 Then
            MessageBox.Show("사업자를 입력하세요.!!!", "가 람 시 스 템 (주)")
            cmbSaup.Focus()
            Return False
        ElseIf Val(doctor.Code) < 1 Or Len(doctor.Code) <> 2 Or Not IsNumeric(doctor.Code) Then
            MessageBox.Show("진료실코드를 입력하세요.!!!", "가 람 시 스 템 (주)")
            cmbCode.Focus()
            Return False
        ElseIf Not IsDate(Format(Val(doctor.Ymd), "0000-00-00")) Then
            MessageBox.Show("적용일자를 확인하세요.!!!", "가 람 시 스 템 (주)")
            dtiYmd.Focus()
            Return False
        ElseIf Trim(doctor.Jungji) <> "" AndAlso Not IsDate(Format(Val(doctor.Jungji), "0000-00-00")) Then
            MessageBox.Show("중지일자를 확인하세요.!!!", "가 람 시 스 템 (주)")
            dtiJungji.Focus()
            Return False
        ElseIf Not String.IsNullOrWhiteSpace(doctor.Jungji) AndAlso doctor.Ymd > doctor.Jungji Then
            Call Msg("종료일자가 시작일자보다 작습니다, 확인 후 등록해주세요..!!", MessageBoxButtons.OK, 1, "")
            Return False
        Else
            ' Rejects a stop date that reaches into the period of a later row for the same code.
            ' With an empty stop date, the check passes, because a non-empty start date never
            ' sorts at or below an empty string.
            Dim query As pelnodexModels.Cs2002.Doctor = GetDoctorModels(doctor)
            If query IsNot Nothing Then
                If Not (String.IsNullOrWhiteSpace(query?.Ymd)) Then
                    If (Not doctor.Jungji Is Nothing AndAlso query.Ymd <= doctor.Jungji) Then
                        Call Msg("앞에 등록된 시작일자와 등록하려는 중료일자를 확인 후 등록해주세요..!", MessageBoxButtons.OK, 1, "")
                        Return False
                    End If
                End If
            End If
        End If

        Return True
    End Function

    Private Sub DC_Save()
        Dim doc As pelnodexModels.Cs2002.Doctor = GetDoctor()
        If Vaildate(doc) Then

            ' The clinic code and start date identify the row for the insert-or-update permission
            ' check.
            Dim colname() As String = {"doctor_code", "doctor_ymd"}
            Dim values() As String = {doc.Code, doc.Ymd}

            If AuthInsertUpdate(_currentUser, "처방전내용등록", "doctor", colname, values) Then
                Try
                    DoctorRepository.Save(doc)
                    DevComponents.DotNetBar.ToastNotification.Show(Me, "정상적으로 저장되었습니다.", eToastPosition.MiddleCenter)
                    ' Reloads the combos so that a newly added business or clinic code appears,
                    ' then resets the inputs.
                    doctorClear()
                Catch ex As Exception
                    ErrLog2(ex.Message, True)
                End Try

                ' Once the permission check passes, both image flags are cleared whether or not
                ' the save succeeded.
                SignExist = False
                JikExist = False
            End If
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        DC_Save()
    End Sub

    Private Sub doctorClear()
        'cmbSaup, cmbCode 갱신
        Saup_JinCode_add("")

        Init(False, False)
        If Trim(cmbSaup.Text) = "" And cmbSaup.Properties.Items.Count <> 0 Then
            cmbSaup.EditValue = cmbSaup.Properties.Items(0)
        End If
    End Sub

    Private Sub Doctor_Delete()
        Dim doc As DoctorRecord

        If Not AuthChk(_currentUser, "처방전내용등록", "d", True) Then Exit Sub

        ' The code is normalised to two digits, so a combo value starting "7 " becomes "07".
        doc.Code = Format(Val(Strings.Left(cmbCode.EditValue, 2)), "00")
        doc.Ymd = Replace(dtiYmd.DateTime, "-", "")

        If Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            Try
                DoctorRepository.Delete(doc.Code, doc.Ymd, _currentUser.ID)
            Catch ex As Exception
                ErrLog2(ex.Message, True)
            End Try
        Else
            cmbCode.Focus()
        End If

        'cmbSaup, cmbCode 갱신
        doctorClear()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Try
            Doctor_Delete()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init(False, False)
        ' Unlike doctorClear, this does not re-query the combos; it just selects the first
        ' business again.
        If cmbSaup.Properties.Items.Count <> 0 Then cmbSaup.EditValue = cmbSaup.Properties.Items(0)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmCheobangDrok_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ResizeChk = True
        ' A blank pad is rebuilt at the new size right away; a pad holding a signature is kept
        ' until the next drag, through ResizeChk.
        If Not SignExist Then imgReset(pbSign)
    End Sub

    Private Sub pbSign_MouseMove(sender As Object, e As MouseEventArgs) Handles pbSign.MouseMove
        Dim pen As New Pen(Brushes.Black, 2)     '펜 브러시 색(검은색),굵기(2) 설정

        If e.Button = MouseButtons.Left Then            '마우스 클릭시
            ' The first drag after a resize throws away the old canvas, including any signature,
            ' so strokes map to the resized box.
            If ResizeChk Then
                ResizeChk = False
                imgReset(pbSign)
            End If

            ' Each move draws a segment from the previous point to the current one. While the
            ' button is up, only point2 is tracked, so a new stroke starts at the cursor instead
            ' of joining the last one.
            img.point1 = img.point2
            img.point2 = e.Location
            ' Reassigned on every move so that the box shows the canvas being drawn on.
            pbSign.Image = img.bit
            pen.EndCap = LineCap.Round
            img.Canvas.SmoothingMode = SmoothingMode.AntiAlias
            img.Canvas.PixelOffsetMode = PixelOffsetMode.HighQuality
            img.Canvas.DrawLine(pen, img.point1, img.point2)
            SignExist = True
        Else
            img.point2 = e.Location
        End If

        pen.Dispose()

    End Sub

    Private Sub cmdimgReset_Click(sender As Object, e As EventArgs) Handles cmdimgReset.Click
        imgReset(pbSign)
    End Sub

    Private Sub cmdJikReset_Click(sender As Object, e As EventArgs) Handles cmdJikReset.Click
        imgReset(_pbSeal)
    End Sub

    ''' <summary>
    ''' The canvas is always rebuilt at pbSign's size, even when the seal box is being reset, and
    ''' only the flag of the box passed in is cleared. The empty Catch also swallows a zero-size box
    ''' (for example, a minimised form), where the Bitmap constructor throws after the image has
    ''' already been removed.
    ''' </summary>
    Private Sub imgReset(Pb As PictureBox)
        Try
            Pb.Image = Nothing
            img.bit = Nothing
            img.bit = New Drawing.Bitmap(pbSign.Width, pbSign.Height)          '저장할 이미지 크기를 서명란 크기로 설정
            img.Canvas = Graphics.FromImage(img.bit)                         '이미지를 그림저장
            img.Canvas.Clear(Color.White)                                   '배경색 White로 설정

            If Pb.Name = pbSign.Name Then
                SignExist = False
            ElseIf Pb.Name = _pbSeal.Name Then
                JikExist = False
            End If

        Catch
        End Try
    End Sub

    Private Sub cmdSignCall_Click(sender As Object, e As EventArgs) Handles cmdSignCall.Click
        PbImgLoad(pbSign)
    End Sub
    Private Sub cmdJikCall_Click(sender As Object, e As EventArgs) Handles cmdJikCall.Click
        PbImgLoad(_pbSeal)
    End Sub

    ''' <summary>
    ''' Set by drawing or by loading a file, and cleared by imgReset and after a save. GetDoctor
    ''' uses them to decide whether Sign and Jik hold JPEG bytes or Nothing.
    ''' </summary>
    Dim SignExist, JikExist As Boolean
    Private Sub PbImgLoad(Pb As PictureBox)
        With ofdSignSearch
            .Filter = "All files (*.*)|*.*"         '전체파일 확장자를 선택하게
            If Pb.Name = pbSign.Name Then
                .Title = "불러올 서명을 선택하세요."
            ElseIf Pb.Name = _pbSeal.Name Then
                .Title = "불러올 직인을 선택하세요."
            End If
            ' On Cancel nothing is loaded; FileName would still hold the earlier choice. A blank
            ' name or an unreadable file throws into the empty Catch and the box is left unchanged.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With

        Try
            Pb.Image = Drawing.Image.FromFile(ofdSignSearch.FileName)    '선택한 이미지를 불러옵니다
            If Pb.Name = pbSign.Name Then
                ' Only a signature becomes the drawing canvas (a 32-bit copy, so any file format).
                img.bit = New Bitmap(Pb.Image)
                img.Canvas = Graphics.FromImage(img.bit)
                SignExist = True
            ElseIf Pb.Name = _pbSeal.Name Then
                ' A loaded seal is only displayed; it never becomes the drawing canvas.
                JikExist = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Encodes the bitmap in the given format into memory and returns the bytes. The stream is
    ''' disposed when the Using block ends.
    ''' </summary>
    Private Shared Function ImageToBytes(ByVal bmp As Bitmap, ByVal imgFormat As System.Drawing.Imaging.ImageFormat) As Byte()
        Using ms As MemoryStream = New MemoryStream()
            bmp.Save(ms, imgFormat)
            Return ms.ToArray()
        End Using
    End Function

    '사업자, 기관코드, 의사명 콤보 클리어 후 등록 및 기본 선택값 셋
    Private Sub Saup_JinCode_add(Optional Gubun As String = "")
        Dim sSql As String
        Dim MyDt As DataTable
        Dim tmp1, tmp2, tmp3 As String
        '시스템상 저장된 의사코드중 최근(ymd) 값만 가져옴.
        '사업자
        cmbSaup.Properties.Items.Clear()
        ' Each business number becomes an item such as "01 사업자". GetDoctor then keeps the first
        ' two characters, so it relies on two-character numbers.
        sSql = " SELECT DISTINCT doctor_saup FROM doctor "
        sSql = sSql + " ORDER BY doctor_saup ASC "
        MyDt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If MyDt.Rows.Count = 0 Then
            ' With no doctor rows at all, the method stops here, so the clinic-code combo is
            ' neither cleared nor refilled.
            MyDt = Nothing : Exit Sub
        End If

        For Each dRow As DataRow In MyDt.Rows
            If Not IsDBNull(dRow.Item("doctor_saup")) Then
                Call cmbSaup.Properties.Items.Add(dRow.Item("doctor_saup") & " 사업자")
            End If
        Next
        MyDt = Nothing

        If cmbSaup.Properties.Items.Count <> 0 Then cmbSaup.EditValue = cmbSaup.Properties.Items(0)

        '진료실
        tmp1 = "" : tmp2 = "" : tmp3 = ""
        cmbCode.Properties.Items.Clear()

        sSql = " SELECT doctor_code, doctor_myung FROM doctor "
        ' Rows come newest first within each code, so the first row seen for a code carries its
        ' current name. For example, rows (01, newer, A) and (01, older, B) add only "01 A".
        sSql = sSql + " ORDER BY doctor_code ASC, doctor_ymd DESC "
        MyDt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If MyDt.Rows.Count > 0 Then
            For Each dRow As DataRow In MyDt.Rows
                Try

                    tmp2 = Trim(dRow.Item("doctor_code") & "")
                    tmp3 = Trim(dRow.Item("doctor_myung") & "")
                    ' tmp1 holds the last code added; later rows with the same code are skipped.
                    If Trim(tmp1) <> tmp2 Then              '새로운 진료실 코드가 있을때
                        Call cmbCode.Properties.Items.Add(tmp2 + " " + tmp3)
                        tmp1 = Trim(tmp2)
                    End If
                Catch : End Try
            Next
        End If
        MyDt = Nothing

        ' An existing selection is kept; the first item is chosen only when the combo is blank.
        If Trim(cmbCode.EditValue) = "" And cmbCode.Properties.Items.Count <> 0 Then cmbCode.EditValue = cmbCode.Properties.Items(0)

    End Sub

End Class
