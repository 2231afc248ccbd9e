' Provides a form for registering referring institutions and other records in the dp table,
' grouped into categories listed by rows whose dp_code is '00'. Loading creates and extends the
' table, checks the user's rights and fills the combo boxes. It then selects the starting
' category. Changing the category re-lays the panels, labels and grid headers, requeries the grid
' and, once loading has finished, calls init. Closing the form writes a logout log entry using
' LogAuto and cUsrR.
Imports System.Windows.Forms
Imports pelnodexJego.JegoMain
Imports briroLix.clsQuery
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModels
Imports pelnodexVarSetup.clsVarSetup
Imports DevComponents.DotNetBar
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpressLib
Imports DevExpressLib.ComboBoxEditL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports DevExpressLib.XtraGridL.Extensions
Imports DevExpressLib.SpreadL.Extensions
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class frm의뢰기관등록
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txt07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkQuality3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkQuality2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbQuality1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtiYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbMethod As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbResult As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGubun As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHosType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtChamgo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkJumin As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Set only at the very end of Load, so category changes raised while the form is still
    ''' starting up skip init.
    ''' </summary>
    Private _isLoaded As Boolean
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Friend LogAuto As Integer
    ''' <summary>
    ''' Category code to select on load; when it is blank, Load falls back to "01".
    ''' </summary>
    Friend sGubun As String

    ''' <summary>
    ''' Returns the first two characters of the trimmed selected category value, which is the
    ''' category code.
    ''' </summary>
    Public ReadOnly Property DpGubun As String
        Get
            Return Strings.Left(Trim(cmbGubun.GetValue), 2)
        End Get
    End Property

    ''' <summary>
    ''' Records the logout for this screen, paired with the LogAuto value held for the session.
    ''' </summary>
    Private Sub frm의뢰기관등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        pelnodexModCommon.modCommon.LoginLogInsert_Out(LogAuto, cUsrR, "의뢰기관등록")
    End Sub

    Private Sub frm의뢰기관등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call TableCreate(myCon, "", WSREC.DBDir, "dp")
        ' If the user lacks rights for this screen, the form is disposed before any combos are
        ' filled, and the rest of Load never runs.
        If AuthChk(cUsrR, "의뢰기관등록", "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If
        Me.Text = SetFormText("의뢰기관등록", cUsrR.ID)
        Call SpreadSetCursor(Me)
        Call SetTextBoxesInFormToSelectAll(Me)
        CmbSet()
        ' Runs after CmbSet has already read the dp table, so CmbSet's query uses only dp_gubun,
        ' dp_myung and dp_code, none of which this step adds.
        Call TableConv()
        Call SetcmbResultAddItem()
        Call SetCmbMethodAddItem()
        If Trim(sGubun) = "" Then sGubun = "01"
        ' If setting the value raises SelectedIndexChanged, the layout and grid are updated here,
        ' but init is skipped because _isLoaded is still False.
        cmbGubun.SetValue(sGubun)
        Call GubunAuto(cmbGubun, "")

        ' 폼 초기화가 완료된 후 로드 플래그 설정
        _isLoaded = True
    End Sub

    Private Sub SetcmbResultAddItem()
        cmbResult.Properties.Items.Clear()
        cmbResult.AddItem("0", "0 사용안함")
        cmbResult.AddItem("1", "1 파일다운로드방식")
        cmbResult.AddItem("2", "2 데이터베이스직접연결")
        cmbResult.AddItem("3", "3 비즈먼트")
        cmbResult.AddItem("4", "4 Open API")
    End Sub

    Private Sub SetCmbMethodAddItem()
        cmbMethod.Properties.Items.Clear()
        cmbMethod.AddItem("0", "0 서브코드적용안함")
        cmbMethod.AddItem("1", "1 서브코드적용")
        cmbMethod.AddItem("2", "2 서브코드전송")
    End Sub

    ''' <summary>
    ''' Picks the grade list by comparing the trimmed date text with a fixed cutoff; on or after it
    ''' gives six grades, before it gives four. Text comparison orders these correctly only for
    ''' eight-digit year-month-day strings.
    ''' </summary>
    Private Sub SetCmbQuality1AddItem(Ymd As String)
        If Trim(Ymd) >= "20240101" Then
            With cmbQuality1
                .Properties.Items.Clear()
                .AddItem("0", "0 해당없음")
                .AddItem("1", "1 1등급(8%)")
                .AddItem("2", "2 2등급(6%)")
                .AddItem("3", "3 3등급(4%)")
                .AddItem("4", "4 4등급(3%)")
                .AddItem("5", "5 5등급(2%)")
                .AddItem("6", "6 6등급(1%)")
            End With
        Else
            With cmbQuality1
                .Properties.Items.Clear()
                .AddItem("0", "0 해당없음")
                .AddItem("1", "1 1등급(4%)")
                .AddItem("2", "2 2등급(3%)")
                .AddItem("3", "3 3등급(2%)")
                .AddItem("4", "4 4등급(1%)")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Each dp row with dp_code '00' becomes one category item, stored by dp_gubun and shown as the
    ''' code, two spaces and the name. With no such rows the category combo stays empty.
    ''' </summary>
    Private Sub CmbSet()
        Dim strSQL As String
        Dim DtTemp As DataTable
        strSQL = "  SELECT dp_gubun,dp_myung FROM dp "
        strSQL += " WHERE dp_code = '00'  "
        strSQL += " ORDER BY dp_gubun"
        DtTemp = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If cmbGubun.Properties.Items.Count > 0 Then
            cmbGubun.Properties.Items.Clear()
        End If
        If DtTemp.Rows.Count > 0 Then
            For Each dRow As DataRow In DtTemp.Rows
                cmbGubun.AddItem(CStr(dRow(0)), CStr(dRow(0) & "  " & dRow(1)))
            Next
        End If
        Call SetcmbHosTypeAddItem()
        DtTemp = Nothing
    End Sub

    ''' <summary>
    ''' An empty value stands for none and is selected by default, so a record without a hospital
    ''' type saves a blank.
    ''' </summary>
    Private Sub SetcmbHosTypeAddItem()
        cmbHosType.Properties.Items.Clear()
        cmbHosType.AddItem("", "  해당없음")
        cmbHosType.AddItem("0", "0 상급종합병원")
        cmbHosType.AddItem("1", "1 종합병원")
        cmbHosType.AddItem("2", "2 병원")
        cmbHosType.AddItem("3", "3 의원")
        cmbHosType.SetValue("")

    End Sub

    Private Sub TableConv()
        ' Errors are ignored, so a failing ALTER, for example when the columns already exist, does
        ' not stop the form from loading on every open.
        On Error Resume Next
        Dim SQL As String

        SQL = " ALTER TABLE dp "

        SQL += " ADD dp_autoseek CHAR(1) DEFAULT '0', "
        SQL += " ADD dp_homepage VARCHAR(255) DEFAULT ' ', "
        SQL += " ADD dp_id VARCHAR(30) DEFAULT ' ', "
        SQL += " ADD dp_password VARCHAR(30) DEFAULT ' ', "
        SQL += " ADD dp_etc1 VARCHAR(255) DEFAULT ' ', "
        SQL += " ADD dp_etc2 VARCHAR(255) DEFAULT ' ', "
        SQL += " ADD dp_etc3 VARCHAR(255) DEFAULT ' ' "

        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        On Error GoTo 0
    End Sub

    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        ' Layout is set before the grid is queried, and init runs last, only after loading is
        ' complete.
        Call GubunChange()
        Call SprDataQuery()

        ' 폼 로드 완료 후에만 init 호출
        If _isLoaded Then
            Call init()
        End If

    End Sub

    Private Sub GubunChange()
        ' Only the first two characters are used, matching DpGubun.
        Dim gubun As String = Strings.Left(cmbGubun.GetValue, 2)
        If gubun <> "01" Then
            MainPanel.Visible = False
        End If
        ' Shared controls are hidden and labels reset first, so each case below only turns on what
        ' its category needs.
        Panel2.Visible = False : txtChamgo.Visible = False : cmbMethod.Visible = False : cmbResult.Visible = False
        YoLabel.Text = "요양기관기호" : WeLabel.Text = "의뢰기관명칭"

        gbQuality.Visible = False

        ' Val turns the value into a number, and each case string is converted for the comparison,
        ' so a value of "01" matches Case "01" as 1.
        Select Case Val(cmbGubun.GetValue)
            Case "01"
                MainPanel.Visible = True
                txtChamgo.Visible = True
                cmbMethod.Visible = True
                cmbQuality1.Visible = True
                cmbResult.Visible = True
                lblChamgo.Text = "위탁검사가산" : txtChamgo.Properties.MaxLength = 2
                gbQuality.Visible = True

            Case "02" : txtChamgo.Visible = True : lblChamgo.Text = "참 고 사" : txtChamgo.Properties.MaxLength = 60
            ' In category 03 the fields hold a licence number, a doctor's name and the doctor's
            ' resident number, which is limited to 14 characters.
            Case "03" : txtChamgo.Visible = True : YoLabel.Text = "면 허 번 호" : WeLabel.Text = "의 사 성 명" : lblChamgo.Text = "의사 주민번호" : txtChamgo.Properties.MaxLength = 14
            ' Categories 04 to 06 share one layout that shows Panel2 for the rate by institution
            ' type.
            Case "04" : YoLabel.Text = "요양기관기호" : WeLabel.Text = "의뢰기관명칭" : lblChamgo.Text = "종별 가산율" : Panel2.Visible = True
            Case "05" : YoLabel.Text = "요양기관기호" : WeLabel.Text = "의뢰기관명칭" : lblChamgo.Text = "종별 가산율" : Panel2.Visible = True
            Case "06" : YoLabel.Text = "요양기관기호" : WeLabel.Text = "의뢰기관명칭" : lblChamgo.Text = "종별 가산율" : Panel2.Visible = True
        End Select

        Call ChangedGubunEx(gubun)
    End Sub

    Private Sub ChangedGubunEx(gubun As String)
        ' Hospital type does not apply to category 03, so the combo and its label are hidden only
        ' there.
        If gubun = "03" Then
            cmbHosType.Visible = False
            LabelControl6.Visible = False
        Else
            cmbHosType.Visible = True
            LabelControl6.Visible = True
        End If
        Call ChangedGubunSpread(gubun)
    End Sub

    Private Sub ChangedGubunSpread(gubun As String)
        Dim objSheet As FarPoint.Win.Spread.SheetView = DpSpread.ActiveSheet
        ' Grid columns 1 and 2 follow the same relabelling as the input labels: licence number and
        ' doctor name for 03, institution code and name otherwise.
        If gubun = "03" Then
            objSheet.ColumnHeader.Columns(1).Label = "면허번호"
            objSheet.ColumnHeader.Columns(2).Label = "의사성명"
        Else
            objSheet.ColumnHeader.Columns(1).Label = "요양기호"
            objSheet.ColumnHeader.Columns(2).Label = "요양명칭"
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

End Class
