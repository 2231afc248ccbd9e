' Opens the program's registration, lookup and print forms, and prepares each form before it
' appears. Most launchers follow the same sequence. A FormActing check can end the call early, and
' an authReadFromID permission check is keyed by a form label. TableCreate calls run against the
' shared myCon connection and the WSREC.DBDir database, the caller's user record is attached when
' its ID is non-blank, and the LoginLogInsert result is stored in the form's LogAuto before Show
' or ShowDialog. Modal launchers dispose the form after ShowDialog returns, some return results
' through a return value or ByRef parameters, and several overwrite the shared APPPATH before
' calling ComNameSeek.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

''' <summary>
''' Declares no fields of its own. The connection, settings record and application path it uses
''' (myCon, WSREC, APPPATH) are read and written outside the class, so calls on different instances
''' share that state.
''' </summary>
Public Class clsKicho
    ''' <summary>
    ''' Shows the holiday form modally, so this call blocks until the user closes the form, and the
    ''' form is then disposed here rather than left to its own close.
    ''' </summary>
    Sub OpenHolidayRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm공휴일등록") Then Exit Sub

        Dim cFrom As String = "공휴일등록"
        Dim S As Boolean = True

        ' authReadFromID receives the user record and the label for this form, with S already
        ' True. A False result ends the call before any form is created, so a denied user never
        ' sees the form and produces no log entry.
        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm공휴일등록

        ' The user record is copied to the form only when its trimmed ID is non-blank. With a
        ' blank ID the form keeps whatever cUsrR it starts with.
        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.FormBorderStyle = FormBorderStyle.FixedSingle
        ' The value returned by LoginLogInsert for this form label is kept on the form as LogAuto,
        ' and it is obtained before the form is shown.
        f.LogAuto = LoginLogInsert(tUsrR, "공휴일등록")
        f.ShowDialog()
        f.Dispose()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Opens the drug price form modeless. When Code is given, the form is preloaded with that code
    ''' before it appears.
    ''' </summary>
    Sub OpenYakSugaRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing, Optional Code As String = "")
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm약수가등록", True) Then Exit Sub

        Dim cFrom As String = "약수가등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub

        ' Every table the form works with is ensured up front. The log tables ysformulalog,
        ' medinfolog and kcdlog go to the fixed cs2002log database, and the rest go to
        ' WSREC.DBDir.
        TableCreate(myCon, "", WSREC.DBDir, "gm")
        TableCreate(myCon, "", WSREC.DBDir, "ys")
        TableCreate(myCon, "", WSREC.DBDir, "yslog")
        TableCreate(myCon, "", WSREC.DBDir, "jk")
        TableCreate(myCon, "", WSREC.DBDir, "jklog")
        TableCreate(myCon, "", WSREC.DBDir, "yj")
        TableCreate(myCon, "", WSREC.DBDir, "yakga")
        TableCreate(myCon, "", WSREC.DBDir, "jaeryo")
        TableCreate(myCon, "", WSREC.DBDir, "ysquery")
        TableCreate(myCon, "", WSREC.DBDir, "mc")
        TableCreate(myCon, "", WSREC.DBDir, "sk")
        TableCreate(myCon, "", WSREC.DBDir, "yakgab")
        TableCreate(myCon, "", WSREC.DBDir, "ysrep")
        TableCreate(myCon, "", WSREC.DBDir, "ysformula")
        TableCreate(myCon, "", "cs2002log", "ysformulalog")
        TableCreate(myCon, "", WSREC.DBDir, "suga")
        TableCreate(myCon, "", WSREC.DBDir, "medinfo")
        TableCreate(myCon, "", "cs2002log", "medinfolog")
        TableCreate(myCon, "", WSREC.DBDir, "kcd")
        TableCreate(myCon, "", "cs2002log", "kcdlog")
        TableCreate(myCon, "", WSREC.DBDir, "medinfoimage")
        TableCreate(myCon, "", WSREC.DBDir, "sugaclassbases")

        Dim f As New frm약수가등록

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.WindowState = FormWindowState.Normal
        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "약수가등록")
        ' A non-empty Code runs the form's combined query with that code and three empty
        ' arguments, so the form opens already showing that entry. An empty Code leaves the form
        ' unqueried.
        If Code <> "" Then
            f.YakgaQuery_SugaQuery_JaeQuery(Code, "", "", "")
        End If
        ' Show returns at once and the form stays open as its own window. Setting f to Nothing
        ' afterwards only drops this local reference.
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Follows the same sequence as OpenYakSugaRegistration, but against the h-prefixed tables and
    ''' without an authReadFromID check or a Code preload.
    ''' </summary>
    Sub OpenHanbangYakSugaRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm약수가등록한방", True) Then Exit Sub

        TableCreate(myCon, "", WSREC.DBDir, "gm")
        TableCreate(myCon, "", WSREC.DBDir, "hys")
        TableCreate(myCon, "", WSREC.DBDir, "hyslog")
        TableCreate(myCon, "", WSREC.DBDir, "hjk")
        TableCreate(myCon, "", WSREC.DBDir, "hjklog")
        TableCreate(myCon, "", WSREC.DBDir, "hyj")
        TableCreate(myCon, "", WSREC.DBDir, "hyakga")
        TableCreate(myCon, "", WSREC.DBDir, "hjaeryo")
        TableCreate(myCon, "", WSREC.DBDir, "hysquery")
        TableCreate(myCon, "", WSREC.DBDir, "hmc")
        TableCreate(myCon, "", WSREC.DBDir, "hsk")
        TableCreate(myCon, "", WSREC.DBDir, "hysb")
        TableCreate(myCon, "", WSREC.DBDir, "hyh")
        TableCreate(myCon, "", WSREC.DBDir, "hmedinfo")
        TableCreate(myCon, "", "cs2002log", "hmedinfolog")
        TableCreate(myCon, "", WSREC.DBDir, "hmedinfoimage")
        TableCreate(myCon, "", WSREC.DBDir, "hkcd")
        TableCreate(myCon, "", "cs2002log", "hkcdlog")
        TableCreate(myCon, "", WSREC.DBDir, "sugaclassbases")

        Dim f As New frm약수가등록한방

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.WindowState = FormWindowState.Normal
        f.LogAuto = LoginLogInsert(tUsrR, "한방약수가등록")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Ensures only the hyakjae table, and makes no permission check before the form opens.
    ''' </summary>
    Sub OpenHanbangMedicineRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm한방약재등록", True) Then Exit Sub

        Dim f As New frm한방약재등록
        TableCreate(myCon, "", WSREC.DBDir, "hyakjae") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "한방약재등록")
        f.Show()

        f = Nothing

    End Sub

    Sub OpenDiseaseRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, YHgubun As String, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm상병등록", True) Then Exit Sub

        Dim cFrom As String = "상병등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm상병등록

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        ' UCase makes the test case-insensitive, so "h" or "H" selects the hsk table. Any other
        ' value, including an empty string, selects sk.
        If UCase(YHgubun) = "H" Then '한방
            f.sk_hsk = "hsk" '테이블
        Else
            f.sk_hsk = "sk" '테이블
        End If

        f.Location = New Point(0, 0)
        ' The log label follows the table chosen above, so the two variants are logged under
        ' different labels.
        f.LogAuto = LoginLogInsert(tUsrR, If(f.sk_hsk = "hsk", "한방상병등록", "상병등록"))
        f.Show()

        f = Nothing

    End Sub

    Sub OpenBundleRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm묶음등록", True) Then Exit Sub

        Dim cFrom As String = "묶음등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm묶음등록
        ' These three tables are created in the database named by the passed Wsurec.DBDir.
        TableCreate(myCon, "", Wsurec.DBDir, "mc") '테이블
        TableCreate(myCon, "", Wsurec.DBDir, "mcc") '테이블
        TableCreate(myCon, "", Wsurec.DBDir, "mce") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "묶음등록")
        f.Show()

        f = Nothing

    End Sub

    Sub OpenHanbangBundleRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm묶음등록한방", True) Then Exit Sub


        Dim f As New frm묶음등록한방
        TableCreate(myCon, "", Wsurec.DBDir, "hmc") '테이블
        TableCreate(myCon, "", Wsurec.DBDir, "hmcc") '테이블
        TableCreate(myCon, "", Wsurec.DBDir, "hmce") '테이블

        If Trim(tUsrR.ID) <> "" Then
            ' This form takes the user record through UserRecord rather than cUsrR.
            f.UserRecord = tUsrR
        End If

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "한방묶음등록")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Opens the workplace code form with RECODE already typed in. When that code is not found, the
    ''' category is preselected from Yuhyung.
    ''' </summary>
    Sub OpenWorkplaceCodeRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, ByVal RECODE As String, ByVal Yuhyung As String, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm사업장기호등록", True) Then Exit Sub

        Dim cFrom As String = "사업장기호등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm사업장기호등록

        TableCreate(myCon, "", WSREC.DBDir, "jh")

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.txtCode.Text = RECODE

        ' jhSeek looks up the code just placed in txtCode, and its Boolean result decides whether
        ' the category default below applies.
        Dim Flag As Boolean = f.jhSeek(f.txtCode.Text)

        If Not Flag Then
            ' Only trimmed Yuhyung values 04 through 09 set the combo text, which is built as the
            ' code, two spaces, then the name from yuhyungNameSeek. For example, "05" gives "05  "
            ' followed by that name. Any other value, or a successful lookup, leaves the combo
            ' untouched.
            Select Case Trim(Yuhyung)
                Case "04", "05", "06", "07", "08", "09"
                    f.cmbGubun.Text = Trim(Yuhyung) & "  " & yuhyungNameSeek(Yuhyung)
            End Select
        End If

        ' FaxAble runs after the code and category are filled in, so it sees the prefilled values.
        f.FaxAble()

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "사업장기호등록")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Takes only the user record, ensures the icd table, then opens the form modeless at
    ''' (135,135).
    ''' </summary>
    Sub ICD(ByVal tUsrR As userRecord)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frmICD코드등록", True) Then Exit Sub

        Dim f As New frmICD코드등록
        TableCreate(myCon, "", WSREC.DBDir, "icd") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(135, 135)
        f.LogAuto = LoginLogInsert(tUsrR, "ICD코드등록")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' No LoginLogInsert value is stored on this form before it is shown.
    ''' </summary>
    Sub DRG(ByVal tUsrR As userRecord)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frmDRG코드등록", True) Then Exit Sub

        Dim f As New frmDRG코드등록
        TableCreate(myCon, "", WSREC.DBDir, "dr") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(135, 135)
        f.Show()

        f = Nothing

    End Sub

    Sub SisulApp(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm시설기호등록", True) Then Exit Sub

        Dim f As New frm시설기호등록
        TableCreate(myCon, "", WSREC.DBDir, "bo") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(135, 135)
        f.LogAuto = LoginLogInsert(tUsrR, "시설기호등록")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Opens the postal code form and splits a passed postcode across two text boxes.
    ''' </summary>
    Sub Post(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, ByVal Post As String, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm우편번호등록", True) Then Exit Sub

        Dim cFrom As String = "우편번호등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm우편번호등록
        TableCreate(myCon, "", WSREC.DBDir, "post") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        If Post <> "" Then
            ' Left takes the first three characters and Mid takes everything from the fourth on,
            ' so "123456" becomes "123" and "456". A two-character value such as "12" fills only
            ' the first box, because Mid past the end yields an empty string.
            f.txtPost.Text = Left(Post, 3)
            f.txtPost_1.Text = Mid(Post, 4)
        End If

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "우편번호등록")
        f.Show()

        f = Nothing

    End Sub

    Sub OpenEdiCodeRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frmEDI코드등록", True) Then Exit Sub

        Dim f As New frmEDI코드등록

        Dim cFrom As String = "EDI코드등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        TableCreate(myCon, "", WSREC.DBDir, "ed") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "EDI코드등록")
        f.Show()

        f = Nothing

    End Sub

    Sub Doctor(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm의사등록", True) Then Exit Sub

        Dim cFrom As String = "의사등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm의사등록

        TableCreate(myCon, "", WSREC.DBDir, "doctor") '테이블

        If Trim(tUsrR.ID) <> "" Then
            ' This form receives the user through _currentUser.
            f._currentUser = tUsrR
        End If

        f.LogAuto = LoginLogInsert(tUsrR, "의사등록")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Opens the close form with the user record set in its initializer. There is no FormActing or
    ''' permission check here, so each call opens another instance.
    ''' </summary>
    Sub JinryoCloseLoad(ByVal Wsurec As SuRec, ByVal myCon As MySqlConnection, ByVal tUsrR As userRecord)

        Dim f As New frmJinryoClose With {.UserRecord = tUsrR}

        ' TableExist is tested first so that TableCreate runs only for a missing table. The tables
        ' are checked in the order kholidays, jinryoclose, jcbasictime.
        If TableExist(myCon, "", WSREC.DBDir, "kholidays", False) = False Then TableCreate(myCon, "", WSREC.DBDir, "kholidays")
        If TableExist(myCon, "", WSREC.DBDir, "jinryoclose", False) = False Then TableCreate(myCon, "", WSREC.DBDir, "jinryoclose")
        If TableExist(myCon, "", WSREC.DBDir, "jcbasictime", False) = False Then TableCreate(myCon, "", WSREC.DBDir, "jcbasictime")

        ' KioskBool simply mirrors WSREC.Kiosk.
        If WSREC.Kiosk Then
            f.KioskBool = True
        Else
            f.KioskBool = False
        End If

        f.Show()
    End Sub

    Sub OpenReferralOrgRegistration(ByVal wSurec As SuRec, ByVal Connection As MySqlConnection, ByVal Gubun As String,
         ByVal Code As String, Optional YoyangKiho As String = "", Optional tUsrR As userRecord = Nothing) '0:의사 1:요양기관
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm의뢰기관등록", True) Then Exit Sub

        Dim cFrom As String = "의뢰기관등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm의뢰기관등록

        TableCreate(myCon, "", WSREC.DBDir, "dp") '테이블
        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        ' Gubun is handed to the form unchanged as sGubun, with the meanings given in the trailing
        ' comment on the signature.
        f.sGubun = Gubun

        ' Code and YoyangKiho are each copied only when non-blank after Trim, so blank arguments
        ' leave the form's own defaults in place.
        If Trim(Code) <> "" Then
            f.txtCode.Text = Code
        End If

        If Trim(YoyangKiho) <> "" Then
            f.RegistrationNumberTextBox.Text = YoyangKiho
        End If

        f.LogAuto = LoginLogInsert(tUsrR, "의뢰기관등록")


        f.Show()

        f = Nothing

    End Sub

    Sub ByungLoad(ByVal Connection As MySqlConnection, ByVal wSurec As SuRec, ByVal Dong As String, ByVal Sil As String,
                  ByVal Bed As Integer, Optional tUsrR As userRecord = Nothing, Optional bsCode As String = "", Optional tappPath As String = "")
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm병실등록", True) Then Exit Sub

        Dim cFrom As String = "병실등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm병실등록

        ' APPPATH is replaced on every call, so an empty or blank tappPath resets it to
        ' Application.StartupPath instead of keeping an earlier value. ComNameSeek runs only after
        ' APPPATH is settled.
        APPPATH = tappPath
        If Trim(APPPATH) = "" Then
            APPPATH = Application.StartupPath
        End If
        ComNameSeek()


        TableCreate(myCon, "", WSREC.DBDir, "bs") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "bsbase") '테이블


        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        ' The history grid's horizontal scroll bar is switched off before the form is shown.
        f.sprHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never

        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "병실등록")
        f.Show()

        f = Nothing

    End Sub
    ''' <summary>
    ''' Opens the symptom form and passes Gubun, Myung and Myung2 to InputData before the form
    ''' appears.
    ''' </summary>
    Sub Jung(ByVal wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing,
                  Optional Gubun As String = "", Optional Myung As String = "", Optional Myung2 As String = "")
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm증상등록", True) Then Exit Sub

        Dim cFrom As String = "증상등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub


        Dim f As New frm증상등록

        TableCreate(myCon, "", WSREC.DBDir, "cc") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "groupbase") '테이블
        ' Besides cc and groupbase, the loop ensures the tables doctor, kt, labbase and bsbase one
        ' at a time.
        For Each t In {"doctor", "kt", "labbase", "bsbase"} '진료실, 지원실, 예약구분, 병동
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next

        If Trim(tUsrR.ID) <> "" Then
            f.CurrentUser = tUsrR
        End If

        f.InputData(Gubun, Myung, Myung2)
        f.Location = New Point(0, 0)
        f.LogAuto = LoginLogInsert(tUsrR, "증상등록")
        f.Show()
        f = Nothing

    End Sub
    ''' <summary>
    ''' Opens the misc code form modally by default, or modeless when sDialog is False, and can
    ''' preselect a category.
    ''' </summary>
    Sub OpenMiscCodeRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional ByVal Gubun As String = "", Optional YangHanGubun As String = "Y", Optional ByVal tUsrR As userRecord = Nothing, Optional sDialog As Boolean = True)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm기타코드등록") Then Exit Sub

        Dim f As New frm기타코드등록

        Dim cFrom As String = "기타코드등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub

        ' The category is applied in a Shown handler rather than now, so SetValue runs once the
        ' form is displayed. An empty Gubun leaves the combo as the form set it.
        AddHandler f.Shown, Sub()
                                If Gubun = "" Then Exit Sub
                                f.cmbGubun.SetValue(Gubun)
                            End Sub


        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        ' Only "Y" and "H", in any case, assign kt_hkt. Any other value leaves kt_hkt at the
        ' form's own initial value, and the log label below then treats that as the non-hkt case.
        If UCase(YangHanGubun) = "Y" Then '한방 아니면
            f.kt_hkt = "kt" '테이블
        ElseIf UCase(YangHanGubun) = "H" Then '한방
            f.kt_hkt = "hkt" '테이블
        End If

        f.Location = New Point(75, 135)

        f.cmbGubun.Focus()

        f.LogAuto = LoginLogInsert(tUsrR, If(f.kt_hkt = "hkt", "한방기타코드등록", "기타코드등록"))
        ' In the modal path the form is disposed after ShowDialog returns. In the modeless path
        ' the form stays open and is not disposed here.
        If sDialog Then
            f.ShowDialog()
            f.Dispose()
        Else
            f.Show()
        End If

    End Sub
    ''' <summary>
    ''' Works like OpenMiscCodeRegistration, but chooses the branch table and the tables to ensure
    ''' from YHgubun, and prefills txtMyung with Myung.
    ''' </summary>
    Sub OpenClassCodeRegistration(ByVal Wsurec As SuRec, ByVal Connection As MySqlConnection, Optional ByVal Gubun As String = "", Optional YHgubun As String = "Y",
           Optional tUsrR As userRecord = Nothing, Optional Myung As String = "", Optional sDialog As Boolean = True)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm분류코드등록") Then Exit Sub

        Dim cFrom As String = "분류코드등록"
        Dim S As Boolean = True

        S = authReadFromID(tUsrR, cFrom, S)
        If Not S Then Exit Sub

        Dim f As New frm분류코드등록

        AddHandler f.Shown, Sub()
                                If Gubun = "" Then Exit Sub
                                f.cmbGubun.SetValue(Gubun)
                            End Sub

        If Trim(tUsrR.ID) <> "" Then
            f.CurrentUser = tUsrR
        End If

        ' "H" in any case selects hbr and hkt. Every other value, including the default "Y",
        ' selects br, kt and sugaclassbases.
        If UCase(YHgubun) = "H" Then '한방
            f.BranchTable = "hbr" '테이블
            TableCreate(myCon, "", WSREC.DBDir, "hbr") '테이블
            TableCreate(myCon, "", WSREC.DBDir, "hkt") '분류 구분
        Else
            f.BranchTable = "br" '테이블
            TableCreate(myCon, "", WSREC.DBDir, "br") '테이블
            TableCreate(myCon, "", WSREC.DBDir, "kt") '분류 구분, 과목
            TableCreate(myCon, "", WSREC.DBDir, "sugaclassbases") '01 약품성분별
        End If

        f.Location = New Point(75, 135)
        f.MaximizeBox = False

        f.txtMyung.Text = Myung

        f.LogAuto = LoginLogInsert(tUsrR, If(f.BranchTable = "hbr", "한방분류코드등록", "분류코드등록"))
        If sDialog Then
            f.ShowDialog()
            f.Dispose()
        Else
            f.Show()
        End If

    End Sub
    Sub HyApp(ByVal wSurec As SuRec, ByVal Connection As MySqlConnection, Optional Code As String = "",
              Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frm한방경혈등록", True) Then Exit Sub

        Dim f As New frm한방경혈등록

        TableCreate(myCon, "", WSREC.DBDir, "hhy") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "hysk") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        If Trim(Code) <> "" Then
            f.txtCode.Text = Code
            ' The KeyDown handler is called directly with Nothing for both sender and event args,
            ' so its lookup on the placed code runs as if a key had been pressed. The handler
            ' therefore has to work without those arguments.
            f.txtCode_KeyDown(Nothing, Nothing)
        End If

        f.Location = New Point(0, 0)

        f.LogAuto = LoginLogInsert(tUsrR, "한방경혈등록")
        f.Show()

        f = Nothing

    End Sub
    ''' <summary>
    ''' Opens the ingredient code form at (170,170) after ensuring the sung table, and stores no
    ''' LogAuto.
    ''' </summary>
    Sub SungApp(ByVal wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        If FormActing("frm성분코드등록", True) Then Exit Sub

        Dim f As New frm성분코드등록
        TableCreate(myCon, "", WSREC.DBDir, "sung") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.Location = New Point(170, 170)
        f.Show()
        f = Nothing
    End Sub
    ''' <summary>
    ''' Opens the drug price update form modeless, with DrugGubun taken from tdrugGubun (default 0).
    ''' </summary>
    Sub drugAdd(wSurec As SuRec, wKSurec() As KwaSuRec, ByVal Connection As MySqlConnection,
                Optional tdrugGubun As Integer = 0,
                Optional tUsrR As userRecord = Nothing, Optional tappPath As String = "")
        '--------------------------
        '약수가업데이트 화면 띄우기
        '--------------------------

        If FormActing("frm약수가업데이트", True) Then Exit Sub

        Dim f As New frm약수가업데이트

        APPPATH = tappPath
        If Trim(APPPATH) = "" Then
            APPPATH = Application.StartupPath
        End If
        ComNameSeek()


        If Trim(tUsrR.ID) <> "" Then
            f.CurrentUser = tUsrR
        End If

        f.Location = New Point(0, 0)
        f.DrugGubun = tdrugGubun
        f.LogAuto = LoginLogInsert(tUsrR, "약수가업데이트")
        f.Show()

        f = Nothing

    End Sub
    ''' <summary>
    ''' Runs the automatic drug price update without showing a form, but only when no form named
    ''' frm약수가업데이트 is open in Application.OpenForms.
    ''' </summary>
    Sub drugAutoUpdate()
        '--------------------------
        '약수가업데이트 자동 실행(Local동작 아님)
        '--------------------------

        If Application.OpenForms("frm약수가업데이트") IsNot Nothing Then Exit Sub

        ' An existing non-blank APPPATH is kept here, and only a blank one falls back to the
        ' startup folder.
        If Trim(APPPATH) = "" Then
            APPPATH = Application.StartupPath
        End If

        ComNameSeek()
        autoDrugUpdate()
    End Sub


    Sub DrugInList(wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)

        If FormActing("frmDrug구입내역", True) Then Exit Sub

        Dim f As New frmDrug구입내역

        Dim MyUsr As userRecord = tUsrR
        ' Checks permission with the same label that OpenYakSugaRegistration uses, passing True
        ' directly instead of a local flag.
        If Not authReadFromID(MyUsr, "약수가등록", True) Then Exit Sub

        If Trim(MyUsr.ID) <> "" Then
            f._currentUser = MyUsr
        End If

        f.Location = New Point(0, 0)

        f.Show()
        f = Nothing

    End Sub

    Sub McPrint(wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '-------------------------------------------
        '묶음출력
        '-------------------------------------------

        If FormActing("frm묶음출력", True) Then Exit Sub

        Dim f As New frm묶음출력

        TableCreate(myCon, "", WSREC.DBDir, "groupbase") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "mcc") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "mc") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "mce") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "mcm") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If


        f.LogAuto = LoginLogInsert(tUsrR, "묶음출력")
        f.Show()

        f = Nothing
    End Sub

    Sub hMcPrint(wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '-------------------------------------------
        '한방묶음출력
        '-------------------------------------------

        If FormActing("frm묶음출력한방", True) Then Exit Sub

        Dim f As New frm묶음출력한방

        TableCreate(myCon, "", WSREC.DBDir, "hmcc") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "hmc") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "hmce") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f._currentUser = tUsrR
        End If


        f.LogAuto = LoginLogInsert(tUsrR, "한방묶음출력")
        f.Show()

        f = Nothing
    End Sub


    ''' <summary>
    ''' Opens the promise code form modally in its index-0 mode, backed by the jin table.
    ''' </summary>
    Sub Jnapp(wSurec As SuRec, ByVal Connection As MySqlConnection, ByVal Myung As String, Optional Idx As Integer = 0)
        '--------------------------
        '중단사유 등록
        '폼 중복체크
        '--------------------------
        If FormActing("frmPromiseCode") Then Exit Sub

        Dim f As New frmPromiseCode
        ' The form name gets a "0" suffix here and a "1" suffix in SoApp, so the two modes carry
        ' distinct Name values.
        f.Name = f.Name & "0"

        TableCreate(myCon, "", WSREC.DBDir, "jin") '테이블
        ' JnSoIndex is assigned before BaseSet and InputToTextBox run, so both calls see the
        ' selected mode.
        f.JnSoIndex = 0
        f.BaseSet() '약속코드 세팅 10행 1열 부터

        f.InputToTextBox(Myung, Idx)
        f.ShowDialog()
        f.Dispose()

    End Sub
    ''' <summary>
    ''' This overload takes a string and uses mode 1 on the so table, passing soGubun to
    ''' InputToTextBox in place of an index.
    ''' </summary>
    Sub SoApp(soGubun As String, Myung As String)
        '--------------------------
        '소견등록 약속코드
        '폼 중복체크
        '--------------------------
        If FormActing("frmPromiseCode") Then Exit Sub

        TableCreate(myCon, "", WSREC.DBDir, "so") '테이블
        Dim f As New frmPromiseCode
        f.Name = f.Name & "1"
        f.JnSoIndex = 1
        f.BaseSet() '약속코드 세팅 10행 1열 부터
        f.InputToTextBox(Myung, soGubun)
        f.ShowDialog()
        f.Dispose()

    End Sub

    ''' <summary>
    ''' This overload of SoApp takes an integer and matches the string version, except that the form
    ''' is made TopMost and receives Idx.
    ''' </summary>
    Sub SoApp(wSurec As SuRec, ByVal Connection As MySqlConnection, ByVal Myung As String, Optional Idx As Integer = 0)
        '--------------------------
        '소견등록 약속코드
        '폼 중복체크
        '--------------------------
        If FormActing("frmPromiseCode") Then Exit Sub

        TableCreate(myCon, "", WSREC.DBDir, "so") '테이블
        Dim f As New frmPromiseCode
        f.Name = f.Name & "1"
        f.TopMost = True
        f.JnSoIndex = 1
        f.BaseSet() '약속코드 세팅 10행 1열 부터
        f.InputToTextBox(Myung, Idx)
        f.ShowDialog()
        f.Dispose()

    End Sub
    ''' <summary>
    ''' Shows the batch symptom dialog for a section and returns the text it produces, or an empty
    ''' string when loading fails.
    ''' </summary>
    Function BatchCcAdd(ByVal wSurec As SuRec, ByVal Connection As MySqlConnection, gbSection As String,
                        Optional tUsrR As userRecord = Nothing, Optional tJinchal As String = "",
                        Optional tProgram As String = "") As String
        '--------------------------
        'EMR 증상일괄등록 (기존 txtCcEmr_Enter 함수에 포함되어있음)
        '--------------------------
        Dim f As New frmEMRBatchCc, c As String, cName = ModKt.ccGubunNameSeek(gbSection)
        With f
            .Program = tProgram
            If Trim(tUsrR.ID) <> "" Then
                .cUsrR = tUsrR
            End If
            .pnlTitle.Text = "  " & cName & " 일괄등록"
            ' ConferCCLoad runs before the dialog appears. A False result disposes the form and
            ' returns "" without showing it.
            .PJINCHAL = tJinchal : Dim Ret As Boolean = .ConferCCLoad(gbSection, tJinchal)
            If Not Ret Then f.Dispose() : Return ""
            ' soText is read after ShowDialog returns but before Dispose, so the caller receives
            ' the text left in the dialog.
            .ShowDialog() : c = .soText : f.Dispose()
        End With
        Return c
    End Function

    ''' <summary>
    ''' Opens the drug price print form modeless with a log entry, and ensures no tables first.
    ''' </summary>
    Sub YsPrint(wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '약수가출력
        '--------------------------
        If FormActing("frm약수가출력", True) Then Exit Sub

        Dim f As New frm약수가출력

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.LogAuto = LoginLogInsert(tUsrR, "약수가출력")
        f.Show()

        f = Nothing

    End Sub
    Sub hYsPrint(wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        '--------------------------
        '한방약수가출력
        '--------------------------
        If FormActing("frm약수가출력한방", True) Then Exit Sub

        Dim f As New frm약수가출력한방

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        f.LogAuto = LoginLogInsert(tUsrR, "한방약수가출력")
        f.Show()

        f = Nothing

    End Sub

    ''' <summary>
    ''' Makes no FormActing check. The dialog is modal, and the value in f.Sayu is written back
    ''' through ByRef Myung once it closes.
    ''' </summary>
    Sub CodeSearchApp(wSurec As SuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing, Optional Gubun As String = "", Optional ByRef Myung As String = "")
        Dim f As New frmCodeSearch
        TableCreate(myCon, "", WSREC.DBDir, "cc") '테이블

        If Trim(tUsrR.ID) <> "" Then
            f.cUsrR = tUsrR
        End If

        ' Gubun is assigned before Dataload runs, so the load sees the requested category.
        f.Gubun = Gubun
        f.Dataload()
        f.ShowDialog()
        Myung = f.Sayu
        f.Dispose()

        f = Nothing
    End Sub

    ''' <summary>
    ''' Opens the employee form modally after ensuring the employee table. APPPATH is overwritten
    ''' from tappPath with the same startup-folder fallback as ByungLoad.
    ''' </summary>
    Sub employeeInsert(ByVal tCon As MySqlConnection, ByVal wSurec As SuRec, ByVal wKSurec() As KwaSuRec,
                    ByVal obCode As String, Optional ByVal tusrR As userRecord = Nothing, Optional ByVal tappPath As String = "")
        '--------------------------
        '인사정보 등록
        '--------------------------
        If FormActing("frmEMREmployee", True) Then Exit Sub

        APPPATH = tappPath
        If Trim(APPPATH) = "" Then
            APPPATH = Application.StartupPath
        End If

        TableCreate(myCon, "", WSREC.DBDir, "employee")

        ' The initializer assigns tusrR unconditionally, without the blank-ID test used by the
        ' other launchers.
        Dim f As New frmEMREmployee With {
                .cUsrR = tusrR
            }
        f.SetDesktopLocation(0, 0)
        ' firstSetting receives obCode before ShowDialog, so the form opens already prepared for
        ' that code.
        f.firstSetting(obCode)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the codes chosen in the dialog, trimmed, through ByRef ysCodes and skCodes.
    ''' </summary>
    Sub DRGBaseCodeLoad(wSurec As SuRec, ByVal Connection As MySqlConnection, ByRef ysCodes As String, ByRef skCodes As String, Optional ByVal tusrR As userRecord = Nothing)
        If FormActing("frmDRGBaseCode", True) Then Exit Sub

        Dim f As New frmDRGBaseCode
        f.cUsrR = tusrR

        ' Both code properties are cleared before the dialog is shown, so the outputs stay empty
        ' strings unless the dialog sets them.
        f.YsCodes = ""
        f.SkCodes = ""

        f.ShowDialog()

        ysCodes = Trim(f.YsCodes)
        skCodes = Trim(f.SkCodes)
        f.Dispose()

        f = Nothing
    End Sub

    ''' <summary>
    ''' Opens the group dialog modally, passing the section, group and proMyung values straight to
    ''' the form. Nothing is returned to the caller.
    ''' </summary>
    Sub groupBaseAdd(ByVal gbSection As String, ByVal gbSectionName As String, Optional ByVal gbGubun As String = "",
                     Optional ByVal gbGubunName As String = "", Optional ByVal tUsrR As userRecord = Nothing,
                     Optional proMyung As String = Nothing) '0:증상 1.진단 2.증상 3.처방 4.오더
        '묶음그룹 입력
        Dim f As New frm묶음그룹등록
        With f
            .cUsrR = tUsrR
            .GbSection = gbSection
            .GbSectionName = gbSectionName
            .GbGubun = gbGubun
            .GbGubunName = gbGubunName
            .ProMyung = proMyung
            .ShowDialog()
        End With
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Opens frmTongwon modally, dated from SearchYmd when one is given or from the current date
    ''' otherwise.
    ''' </summary>
    Sub TongwonLoad(Optional ByVal tusrR As userRecord = Nothing, Optional SearchYmd As String = "")

        Dim f As New frmTongwon
        ' When WSREC.HanbangYn is False the OptHan option is hidden. The next line then sets
        ' Hanbang from WSREC.HanLocalYn in every case, so that flag decides the final Hanbang
        ' value.
        If WSREC.HanbangYn = False Then f.OptHan.Visible = False : f.Hanbang = False
        '한방토글 시작
        If WSREC.HanLocalYn = True Then f.Hanbang = True Else f.Hanbang = False
        '한방토글 종료

        If SearchYmd <> "" Then
            ' SearchYmd is read with Val and formatted with the mask "0000-00-00", which turns an
            ' eight-digit yyyyMMdd value into yyyy-MM-dd text that is then converted to the
            ' DateTime. Without a search date, the current date is formatted the same way.
            f.dt_Ymd.DateTime = Format(Val(SearchYmd), "0000-00-00")
        Else
            f.dt_Ymd.DateTime = Format(Date.Now, "yyyy-MM-dd")
        End If
        f.ShowDialog()
        f.Dispose()
        f = Nothing

    End Sub

    Sub gradeCalculateLoad(Optional ByVal tusrR As userRecord = Nothing)
        '--------------------------
        '폼 중복체크
        '--------------------------
        If FormActing("frmGradeCalculate", True) Then Exit Sub

        ' The ich table is ensured before the form is constructed.
        TableCreate(myCon, "", WSREC.DBDir, "ich")

        Dim f As New frmGradeCalculate

        If Trim(tusrR.ID) <> "" Then
            f.gusrR = tusrR
        End If

        ' The form is shown only when firstSetting returns True. Otherwise the call ends without
        ' the form ever being displayed.
        If f.firstSetting() Then
            f.Show()

        End If

        f = Nothing

    End Sub

    ''' <summary>
    ''' Builds frmEMRRequest and an EMRRequestController holding the form, oCode and the callback
    ''' that takes a DpModel. The controller exists before ShowDialog, so it is in place while the
    ''' modal dialog is open.
    ''' </summary>
    Sub ShowEMRRequest(oCode As String, action As Action(Of DpModel))
        Dim f As New frmEMRRequest
        Dim cont As New EMRRequestController(f, oCode, action)
        f.ShowDialog()
        f.Dispose()
    End Sub
    ''' <summary>
    ''' Passes straight through to mainUpdate.
    ''' </summary>
    Sub MainUpdateCall()
        mainUpdate()
    End Sub

    ''' <summary>
    ''' Forwards only the user record to the other Hospital overload.
    ''' </summary>
    Sub Hospital(ByVal wSurec As SuRec, wKSurec() As KwaSuRec, ByVal Connection As MySqlConnection, Optional tUsrR As userRecord = Nothing)
        Hospital(tUsrR)
    End Sub
    Sub Hospital(ByVal mUsrR As userRecord)
        ' FormActing is consulted twice, with True and then False, and the form opens only when
        ' both calls return False.
        If FormActing("Frm병원관련등록", True) Then Exit Sub
        If FormActing("Frm병원관련등록", False) Then Exit Sub

        TableCreate(myCon, "", WSREC.DBDir, "doctor") '테이블
        TableCreate(myCon, "", WSREC.DBDir, "foodstaff")

        Dim f As New Frm병원관련등록
        ' The controller is built with the form and the user record before Show. The form opens
        ' modeless, and no LogAuto is stored.
        Dim c As New 병원관련등록Controller(f, mUsrR)
        f.Show()
    End Sub
End Class
