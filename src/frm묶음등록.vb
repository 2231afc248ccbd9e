' Defines a DevExpress form that works as an order-link listener while it is open: Load registers
' it with the OrderLinkLib singleton and FormClosed removes it. Load first checks authority and
' disposes the form if the check fails. Otherwise it sets the title, cursor and focus styling, and
' shows or hides the dialysis menu items and the diagnosis group from setup flags. It then fills
' the combos, sizes four spreads with empty rows, sets FormLoadchk and runs the tab-change handler
' once. Init clears the inputs and resets the spreads to the same sizes, and Nawa switches the
' PACS controls and then the department-dependent spread columns.
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Data.SqlClient

Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon

Imports briroLix.ModKt
Imports pelnodexModCommon.OrderLink

Partial Public Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    Friend WithEvents cmbSjangbi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaesu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel12 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents cmbYmyung As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtYmyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel11 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents ConsultDoctorCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbYhang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbYmok As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbYran As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkYwon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StackPanel14 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents cmbSmyung As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSmyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSearchGubun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSubMyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StackPanel13 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkSeng As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StackPanel15 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents cmbMmyung As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtMmyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents User가나다1 As Global.briroLix.user가나다
    Friend WithEvents User가나다2 As Global.briroLix.user가나다
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents mcJinList As userMcJinList
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SearchButton1 As SearchButton
    Friend WithEvents 투석실입력 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 투석실입력취소 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 소아투석실입력 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 소아투석실입력취소 As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Returns the first two characters of DepartmentCombo's text, or the whole text if it is
    ''' shorter; Buser below computes the same value.
    ''' </summary>
    Public ReadOnly Property GetBuseo As String
        Get
            Return Microsoft.VisualBasic.Left(DepartmentCombo.Text, 2)
        End Get
    End Property

    ''' <summary>
    ''' Comes from the system clock, unlike TodayYmd, which follows the dtiymd picker.
    ''' </summary>
    Private ReadOnly Property ReferenceYmd As String
        Get
            Return Microsoft.VisualBasic.Format(Date.Now, "yyyyMMdd")
        End Get
    End Property


    ''' <summary>
    ''' Returns the first two characters of cmbJinchal's text.
    ''' </summary>
    Private ReadOnly Property JinChal As String
        Get
            Return Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        End Get
    End Property
    Private ReadOnly Property Buser As String
        Get
            Return Microsoft.VisualBasic.Left(DepartmentCombo.Text, 2)
        End Get
    End Property
    ''' <summary>
    ''' Load sets dtiymd to today, but the user can change it, so this follows the picker and not
    ''' the clock.
    ''' </summary>
    Private ReadOnly Property TodayYmd As String
        Get
            Return dtiymd.DateTime.ToString("yyyyMMdd")
        End Get
    End Property

    ''' <summary>
    ''' When TryCast yields Nothing because the named sub item is not a ButtonItem, the call leaves
    ''' the menu unchanged.
    ''' </summary>
    Private Sub SetBtnVisible(btnitem As ButtonItem, btnName As String, isVisible As Boolean)
        Dim btn = TryCast(btnitem.SubItems(btnName), ButtonItem)
        If btn IsNot Nothing Then
            btn.Visible = isVisible
        End If
    End Sub

    ''' <summary>
    ''' Pairs with AddListener in Load so the closed form stops receiving order-link events, then
    ''' writes the logout log for cUsrR.
    ''' </summary>
    Private Sub frm묶음등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        pelnodexModCommon.OrderLink.OrderLinkLib.Instance.RemoveListener(Me)

        LoginLogInsert_Out(LogAuto, cUsrR, "묶음등록")
    End Sub

    ''' <summary>
    ''' FormLoadchk starts False here and becomes True only at the end of a successful Load.
    ''' </summary>
    Public Sub New()
        cUsrR = New pelnodexVarSetup.clsVarSetup.userRecord
        FormLoadchk = False
        TabClickCheck = False
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Must follow InitializeComponent, because mcJinList is still Nothing before the designer
        ' creates it.
        mcJinList.Clear()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        pelnodexModCommon.modCommon.SetTextBoxesInFormToSelectAll(Me)

    End Sub
    ''' <summary>
    ''' A single setting, 투석오더사용여부, shows or hides all four dialysis items across the two context
    ''' menus together.
    ''' </summary>
    Private Sub ButtonSetting()
        Dim isVis = pelnodexModCommon.modCommon.BaseListR.투석실.투석오더사용여부
        SetBtnVisible(cmdSprjkContextMenu, "투석실입력", isVis)
        SetBtnVisible(cmdSprjkContextMenu, "투석실입력취소", isVis)
        SetBtnVisible(cmdsprJk1Contextmenu, "소아투석실입력", isVis)
        SetBtnVisible(cmdsprJk1Contextmenu, "소아투석실입력취소", isVis)
    End Sub
    Private Sub frm묶음등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' On a failed check the form is disposed before AddListener runs, so no listener is
        ' registered for it.
        If AuthChk(cUsrR, "묶음등록", "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If
        pelnodexModCommon.OrderLink.OrderLinkLib.Instance.AddListener(Me)
        Me.Text = ModKt.SetFormText("묶음등록", cUsrR.ID)

        SpreadSetCursor(Me)        'Cursor 설정

        FocusHighLight(Me)
        SprComboEditErrFix(BundleItemSheet)
        SprComboEditErrFix(ItemSpreadC)
        ButtonSetting()
        ' UCase makes the tests case-insensitive, so a Setup120 value of "a" also shows
        ' DiagnosisGroup.
        If UCase(WSREC.Local) = "M" Or UCase(WSREC.Setup120) = "Y" Or UCase(WSREC.Setup120) = "A" Then
            DiagnosisGroup.Visible = True
        Else
            DiagnosisGroup.Visible = False
        End If

        stab1.SelectedPageIndex = 0
        dtiymd.EditValue = Microsoft.VisualBasic.Format(Date.Now, "yyyy-MM-dd")
        ComboSet(cmbJinchal, "")
        ComboSet(DepartmentCombo, "")
        ComboSet(cmbMmyung, "")
        ComboSet(cmbYhang, "")
        ComboSet(cmbYmyung, "")
        ComboSet(cmbYran, "")
        ComboSet(cmbSmyung, "")
        ComboSet(XrayCombo, "")
        ComboSet(BodyPartCombo, "")
        ComboSet(cmbjangbi, "")
        ComboSet(cmbGrpCheck, "")
        ComboSet(EtcCategoryCombo, "")
        SprJKComboset()
        ' Runs after DepartmentCombo is filled, so GetBuseo inside Nawa_PRN reads the combo's text
        ' as it stands at that point.
        Nawa("2") 'Visible처리 및 스프레드 초기화
        ' cmbPacs is filled only when Jaboyn is set, matching Nawa, which shows it only in that
        ' case.
        If WSREC.Jaboyn Then
            ComboSet(cmbPacs, "")
        End If
        ' Setting RowCount to 0 and then back up drops any existing rows, leaving 500 blank rows
        ' (200 for DiagnosisSheet).
        DetailSpread.ActiveSheet.RowCount = 0
        DetailSpread.ActiveSheet.RowCount = 500
        DiagnosisSheet.ActiveSheet.RowCount = 0
        DiagnosisSheet.ActiveSheet.RowCount = 200
        BundleItemSheet.ActiveSheet.RowCount = 0
        BundleItemSheet.ActiveSheet.RowCount = 500
        ItemSpreadC.ActiveSheet.RowCount = 0
        ItemSpreadC.ActiveSheet.RowCount = 500
        ' The flag is set before the handler is called with Nothing arguments, so the handler runs
        ' once for page 0 as if that page had just been selected.
        FormLoadchk = True
        stab1_SelectedPageChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Clears the inputs and resets the four spreads to the same blank sizes as Load; cmbSjangbi
    ''' alone also loses its item list, while the other combos only have their text cleared.
    ''' </summary>
    Private Sub Init()
        txtCode.Text = ""
        txtMyung.Text = ""
        txtMmyung.Text = ""
        txtYmyung.Text = ""
        txtSmyung.Text = ""
        cmbLgroup.Text = ""
        cmbMgroup.Text = ""
        cmbSgroup.Text = ""
        cmbPacs.Text = ""
        BodyPartCombo.Text = ""
        XrayCombo.Text = ""
        cmbjangbi.Text = ""
        txtMaesu.Text = ""
        cmbSjangbi.Text = ""
        cmbGrpCheck.Text = ""
        EtcCategoryCombo.Text = ""
        JungjiDateEdit.EditValue = Nothing
        chkYwon.Checked = False
        optSjun.Checked = True
        chkSeng.Checked = False
        chkMc.Checked = False
        chkPrint.Checked = False
        chkChongtoFix.Checked = False
        DetailSpread.ActiveSheet.RowCount = 0
        DetailSpread.ActiveSheet.RowCount = 500
        DiagnosisSheet.ActiveSheet.RowCount = 0
        DiagnosisSheet.ActiveSheet.RowCount = 200
        BundleItemSheet.ActiveSheet.RowCount = 0
        BundleItemSheet.ActiveSheet.RowCount = 500
        ItemSpreadC.ActiveSheet.RowCount = 0
        ItemSpreadC.ActiveSheet.RowCount = 500
        cmbSjangbi.Properties.Items.Clear()

        mcJinList.Clear()
    End Sub

    ''' <summary>
    ''' "1" shows pnlPacs and shows lblPacs and cmbPacs only when Jaboyn is set; "2" hides all
    ''' three; any other value leaves them as they are, but Nawa_PRN runs in every case.
    ''' </summary>
    Private Sub Nawa(ByVal Chk As String)
        ''Visible 제어
        If Chk = "1" Then 'Accession Code Insert or Update 가능
            If WSREC.Jaboyn Then
                lblPacs.Visible = True
                cmbPacs.Visible = True
            End If
            pnlPacs.Visible = True
        ElseIf Chk = "2" Then
            lblPacs.Visible = False
            cmbPacs.Visible = False
            pnlPacs.Visible = False
        End If
        Nawa_PRN()
    End Sub
    Private Sub Nawa_PRN()
        ' Read once before the lambda, so both sheets use the same department code.
        Dim typeCode As String = GetBuseo
        ' For department "PF", 검사약자 is shown and 분류 and 분류명 are hidden; for any other code,
        ' including an empty one, it is the reverse.
        Dim applyColumnVisibility = Sub(sheet As FarPoint.Win.Spread.SheetView)
                                        sheet.Columns.Item("검사약자").Visible = typeCode = "PF"
                                        sheet.Columns.Item("분류").Visible = typeCode <> "PF"
                                        sheet.Columns.Item("분류명").Visible = typeCode <> "PF"
                                    End Sub
        ' Only the first sheet of each spread is adjusted.
        applyColumnVisibility(BundleItemSheet.Sheets(0))
        applyColumnVisibility(ItemSpreadC.Sheets(0))
    End Sub

End Class
