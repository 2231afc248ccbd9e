' Provides a drug-data update form that runs in one of three modes (drug price, treatment
' material, or herbal preparation), chosen by DrugGubun. On load it makes sure the local price
' tables exist, sets the title and ProgNm for the mode, and checks the user's permission,
' disposing the form if access is refused. Only after that does it style both grids and fill the
' default date range. Two lookup helpers read the newest matching jk or yakga row for a code, and
' the yakga one turns its text fields into short codes. Closing the form writes an exit log entry
' from CurrentUser and LogAuto.
#Region "Option Opts"
Option Explicit On
Option Strict Off
#End Region

Imports pelnodexCalculateStructure.modStructure
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports pelnodexModels.modSET_YAKGA
Imports pelnodexModels
Imports briroLix.Module1
Imports pelnodexControls.cComboBox
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModComSpread


Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
    Friend WithEvents lblSize As Label
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents cmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optServer1 As RadioButton
    Friend WithEvents optServer0 As RadioButton
    Friend WithEvents pnlDanga As DevExpress.XtraEditors.GroupControl
    Friend WithEvents optAdd2 As RadioButton
    Friend WithEvents optAdd1 As RadioButton
    Friend WithEvents optadd0 As RadioButton
    Friend WithEvents sprList0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents sprList1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents pnlCenter As DevExpress.XtraEditors.PanelControl
#End Region

    ''' <summary>
    ''' The handler is attached after InitializeComponent because ProgressBar only exists once the
    ''' designer code has run.
    ''' </summary>
    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가합니다.
        AddHandler ProgressBar.CustomDisplayText, AddressOf ModKt.Bar_CustomDisplayText

    End Sub

    Friend CurrentUser As userRecord = New userRecord
    Friend LogAuto As Integer

    ''' <summary>
    ''' As the default property, frm(0) yields optServer0; a fresh array is built on every call, so
    ''' any index other than 0 or 1 throws IndexOutOfRangeException.
    ''' </summary>
    Default Public ReadOnly Property OptServer(ByVal i As Integer) As RadioButton
        Get
            Return (New RadioButton() {optServer0, optServer1})(i)
        End Get
    End Property
    Public ReadOnly Property OptAdd(ByVal i As Integer) As RadioButton
        Get
            Return (New RadioButton() {optadd0, optAdd1, optAdd2})(i)
        End Get
    End Property
    ''' <summary>
    ''' SprList(0) is sprList0 and SprList(1) is sprList1, which lets SprColBorder loop over both
    ''' grids by index.
    ''' </summary>
    Public ReadOnly Property SprList(ByVal i As Integer) As FarPoint.Win.Spread.FpSpread
        Get
            Return (New FarPoint.Win.Spread.FpSpread() {sprList0, sprList1})(i)
        End Get
    End Property

    ''' <summary>
    ''' Writes the exit log entry under the name 약수가업데이트, using whatever LogAuto and CurrentUser
    ''' hold at close.
    ''' </summary>
    Private Sub frm약수가업데이트_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Call modCommon.LoginLogInsert_Out(LogAuto, CurrentUser, "약수가업데이트")
    End Sub
    Private Sub frmDrugAdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim d_Name As String
        Call modCommon.TableCreate(myCon, "", modCommon.WSREC.DBDir, "yakga")

        ' Each table is ensured before the form queries it; yakgaReadFromCode reads yakga.
        Call modCommon.TableCreate(myCon, "", modCommon.WSREC.DBDir, "ysch") '약제변경
        Call modCommon.TableCreate(myCon, "", modCommon.WSREC.DBDir, "jaeryo") '재료약제
        Call modCommon.TableCreate(myCon, "", modCommon.WSREC.DBDir, "yakga") '약가
        Call modCommon.TableCreate(myCon, "", modCommon.WSREC.DBDir, "hyakga") '약가

        If Trim(CurrentUser.ID) <> "" Then
            d_Name = "[" & CurrentUser.ID & "]"
        End If

        ' DrugGubun picks the title and ProgNm, and ProgNm feeds the permission check below. Mode
        ' 0 shows chkSiteInit; mode 1 pre-checks chkAdd unless Local is "M" or the BAS list has
        ' the 재료대_단가변환안함 entry; mode 2 hides the unit-price panel. Any other value leaves the
        ' title and ProgNm unchanged.
        Select Case DrugGubun
            Case 0
                Me.Text = ModKt.SetFormText("심평원 약가 업데이트", CurrentUser.ID)
                ProgNm = "약가업데이트"
                chkSiteInit.Visible = True
            Case 1
                Me.Text = ModKt.SetFormText("심평원 재료대 업데이트", CurrentUser.ID)
                ProgNm = "재료업데이트"
                If UCase(modCommon.WSREC.Local) <> "M" Then
                    If clsBaseList.Exists("BAS", "재료대_단가변환안함") = False Then
                        chkAdd.Checked = True
                    End If
                End If
            Case 2
                Me.Text = ModKt.SetFormText("심평원 한약제제 업데이트", CurrentUser.ID)
                ProgNm = "한약제제 업데이트"
                pnlDanga.Visible = False
        End Select


        ' When permission is refused, the form is disposed and Load stops here, so no grid styling
        ' or date defaults are applied.
        If modCommon.AuthChk(CurrentUser, ProgNm, "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If



        Call modCommon.FocusHighLight(Me)
        Call modComSpread.SpreadSetCursor(Me)
        Call SprColBorder()


        Dim Symd As String
        Dim Eymd As String
        Dim tdy As String

        tdy = Format(Date.Now, "yyyyMMdd")
        ' The yyyyMMdd text is turned into yyyy-MM-dd by formatting its numeric value with the
        ' mask 0000-00-00, so DateAdd can parse it; the result is shifted one month and
        ' reformatted as yyyyMMdd.
        Symd = Format(DateAdd("M", -1, Format(Val(tdy), "0000-00-00")), "yyyyMMdd")
        Eymd = Format(DateAdd("M", 1, Format(Val(tdy), "0000-00-00")), "yyyyMMdd")

        ' The range defaults to one month before today through today.
        dtpSymd.Value = Format(Val(Symd), "0000-00-00")
        dtpEymd.Value = Format(Val(tdy), "0000-00-00")


    End Sub
    ''' <summary>
    ''' On both grids, columns 11 and 19 (zero-based) get a blue one-pixel left border in the header
    ''' and body to mark column groups, and columns 9 and 17 are hidden.
    ''' </summary>
    Private Sub SprColBorder()
        Dim i As Integer

        For i = 0 To 1
            With SprList(i).ActiveSheet
                .ColumnHeader.Columns(11).Border = New ComplexBorder(New ComplexBorderSide(Color.Blue, 1), Nothing, Nothing, Nothing)
                .Columns(11).Border = New ComplexBorder(New ComplexBorderSide(Color.Blue, 1), Nothing, Nothing, Nothing)
                .ColumnHeader.Columns(19).Border = New ComplexBorder(New ComplexBorderSide(Color.Blue, 1), Nothing, Nothing, Nothing)
                .Columns(19).Border = New ComplexBorder(New ComplexBorderSide(Color.Blue, 1), Nothing, Nothing, Nothing)
                .Columns(9).Visible = False
                .Columns(17).Visible = False
            End With
        Next
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears jkR, then takes the newest jk row for the code whose yyyyMM prefix is at or before
    ''' Ym. The text comparison works because jk_ymd is fixed-width yyyyMMdd. If no row matches, it
    ''' returns False and jkR stays cleared.
    ''' </summary>
    Private Function jkReadFromCode(ByRef jkR As JkRecord, ByVal YsCode As String, ByVal Ym As String) As Boolean
        Dim sSQL As String
        Dim mytable As DataTable
        Dim dataR As DataRow

        jkRecordClear(jkR)
        sSQL = " SELECT * FROM jk "
        sSQL = sSQL & " WHERE jk_code = '" & SqlText(YsCode) & "' "
        sSQL = sSQL & " AND LEFT(jk_ymd, 6) <= '" & SqlText(Ym) & "' "
        sSQL = sSQL & " ORDER by jk_ymd DESC "
        mytable = modCommon.My_SELECT(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
        If mytable.Rows.Count = 0 Then
            mytable = Nothing
            jkReadFromCode = False
            Exit Function
        End If
        dataR = mytable.Rows(0)
        jkR = Module1.JkRead(dataR)
        mytable = Nothing
        jkReadFromCode = True
    End Function
    ''' <summary>
    ''' With ysTrue, it returns the newest yakga row dated on or before Ymd. Otherwise it takes the
    ''' newest row dated from Ymd up to the end of month Ym. The descending sort makes Rows(0) the
    ''' latest row in the window.
    ''' </summary>
    Private Function yakgaReadFromCode(ByRef yaR As YakgaRecord, ByVal yCode As String, ByVal Ymd As String, ByVal Ym As String, Optional ByVal ysTrue As Boolean = False) As Boolean
        Dim sSQL As String
        Dim mytable As DataTable
        Dim dataR As DataRow

        yakgaRecordClear(yaR)
        sSQL = " SELECT * FROM yakga "
        sSQL = sSQL & " WHERE ya_code = '" & SqlText(yCode) & "' "
        If ysTrue Then
            sSQL = sSQL & " AND ya_ymd <= '" & SqlText(Ymd) & "' "
        Else
            sSQL = sSQL & " AND ya_ymd >= '" & SqlText(Ymd) & "' "
            sSQL = sSQL & " AND LEFT(ya_ymd, 6) <= '" & SqlText(Ym) & "' "
        End If
        sSQL = sSQL & " ORDER by ya_ymd DESC "
        mytable = modCommon.My_SELECT(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
        If mytable.Rows.Count = 0 Then
            mytable = Nothing
            yakgaReadFromCode = False
            Exit Function
        End If
        dataR = mytable.Rows(0)
        yaR = Module1.YakgaRead(dataR)
        mytable = Nothing
        ' Turns the coverage text in Bigub into the Gu code. Any text not listed becomes "5", and
        ' 미생산 becomes "0".
        Select Case Trim(yaR.Bigub)
            Case "급여", "임의불가"
                yaR.Gu = ""
            Case "삭제(비급여전환)"
                yaR.Gu = "3"
            Case "비급여(보훈급여)"
                yaR.Gu = "3"
                yaR.Bohun = "1"
            Case "삭제(공상제외)", "비급여전환 공상제외"
                yaR.Gu = "6"
            Case "본인부담"
                yaR.Gu = "4"
            Case "미생산"
                yaR.Gu = "0"
            Case Else
                yaR.Gu = "5"
        End Select

        ' The first three characters of JaboPer are read as a percentage. For example, "150" with
        ' Danga 1000 gives jbDanga 1500. CDbl throws if those characters are not numeric.
        yaR.jbDanga = yaR.Danga * (CDbl(Strings.Left(modCommon.WSREC.JaboPer, 3)) / 100)
        yaR.Myung = yaR.Myung & "(" & Trim(yaR.Site) & ")"
        ' Junmun and Daeche become "1" when the source text matches, or empty otherwise.
        If Strings.Left(yaR.Junmun, 2) = "전문" Then yaR.Junmun = "1" Else yaR.Junmun = ""
        If Trim(yaR.Daeche) = "대체조제가능" Then yaR.Daeche = "1" Else yaR.Daeche = ""
        ' Yewe keeps the first two characters of Yewe1 only when they are numeric, and codes 51
        ' and 53 are folded into 52.
        yaR.Yewe = Mid(yaR.Yewe1, 1, 2)
        If Not IsNumeric(yaR.Yewe) Then yaR.Yewe = ""
        If Trim(yaR.Yewe) = "51" Or Trim(yaR.Yewe) = "53" Then yaR.Yewe = "52"
        ' siteCode is set from the first four characters of Code only when Site is non-empty, then
        ' cleared if it is not numeric.
        If Trim(yaR.Site) <> "" Then
            yaR.siteCode = Strings.Left(yaR.Code, 4)
        End If
        If IsNumeric(yaR.siteCode) = False Then yaR.siteCode = ""
        ' A found row still returns False when Gu is "0" (미생산), although yaR keeps the filled
        ' values.
        If Trim(yaR.Gu) = "0" Then
            yakgaReadFromCode = False
        Else
            yakgaReadFromCode = True
        End If

    End Function

End Class
