<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm묶음등록))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.cmdSprMuContextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdSprskContextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.상병삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdSprjkContextMenu = New DevComponents.DotNetBar.ButtonItem()
        Me.약수가삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.약수가모두삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가로이동 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가로모두이동 = New DevComponents.DotNetBar.ButtonItem()
        Me.투석실입력 = New DevComponents.DotNetBar.ButtonItem()
        Me.투석실입력취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdsprJk1Contextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가모두삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아투석실입력 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아투석실입력취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdSprYrContextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가추가 = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkPrint = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMc = New DevExpress.XtraEditors.CheckEdit()
        Me.chkChongtoFix = New DevExpress.XtraEditors.CheckEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtiymd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJinchal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblBu = New DevExpress.XtraEditors.LabelControl()
        Me.DepartmentCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Node6 = New DevComponents.AdvTree.Node()
        Me.Node5 = New DevComponents.AdvTree.Node()
        Me.Node3 = New DevComponents.AdvTree.Node()
        Me.Node2 = New DevComponents.AdvTree.Node()
        Me.ItemSpreadC = New FarPoint.Win.Spread.FpSpread()
        Me.sprJk1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.BundleItemSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprJk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.DiagnosisSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprSK_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGroupbase = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.stab1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BundleSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprMu_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CategoryTree = New System.Windows.Forms.TreeView()
        Me.SearchButton1 = New SearchButton()
        Me.StackPanel15 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmbMmyung = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtMmyung = New DevExpress.XtraEditors.TextEdit()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.DetailSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprMd_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabNavigationPage2 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CandidateSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprYr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.User가나다1 = New user가나다()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.StackPanel12 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmbYmyung = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtYmyung = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel11 = New DevExpress.Utils.Layout.StackPanel()
        Me.ConsultDoctorCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbYhang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbYmok = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbYran = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkYwon = New DevExpress.XtraEditors.CheckEdit()
        Me.TabNavigationPage3 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.SearchResultSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprSr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.User가나다2 = New user가나다()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.StackPanel14 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmbSmyung = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSmyung = New DevExpress.XtraEditors.TextEdit()
        Me.btnSearchGubun = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSubMyung = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel13 = New DevExpress.Utils.Layout.StackPanel()
        Me.optSjun = New System.Windows.Forms.RadioButton()
        Me.optSjin = New System.Windows.Forms.RadioButton()
        Me.chkSeng = New DevExpress.XtraEditors.CheckEdit()
        Me.YsGroupOne = New DevExpress.XtraEditors.GroupControl()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.YsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.DiagnosisGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.mcJinList = New userMcJinList()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.pnlPacs = New System.Windows.Forms.FlowLayoutPanel()
        Me.StackPanel9 = New DevExpress.Utils.Layout.StackPanel()
        Me.lblPacs = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPacs = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.BodyPartCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.XrayCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel10 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbjangbi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSjangbi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaesu = New DevExpress.XtraEditors.TextEdit()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.JungjiDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGrpCheck = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel6 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMyung = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel7 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLgroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMgroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSgroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel8 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.EtcCategoryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.chkPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChongtoFix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.dtiymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemSpreadC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJk1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BundleItemSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagnosisSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSK_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.stab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stab1.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.BundleSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.StackPanel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel15.SuspendLayout()
        CType(Me.cmbMmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMd_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage2.SuspendLayout()
        CType(Me.CandidateSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel12.SuspendLayout()
        CType(Me.cmbYmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel11.SuspendLayout()
        CType(Me.ConsultDoctorCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYhang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYmok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYwon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage3.SuspendLayout()
        CType(Me.SearchResultSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.StackPanel14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel14.SuspendLayout()
        CType(Me.cmbSmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel13.SuspendLayout()
        CType(Me.chkSeng.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YsGroupOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YsGroupOne.SuspendLayout()
        CType(Me.YsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YsGroup.SuspendLayout()
        CType(Me.DiagnosisGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiagnosisGroup.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.pnlPacs.SuspendLayout()
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel9.SuspendLayout()
        CType(Me.cmbPacs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BodyPartCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrayCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel10.SuspendLayout()
        CType(Me.cmbjangbi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSjangbi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaesu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JungjiDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JungjiDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrpCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel6.SuspendLayout()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel7.SuspendLayout()
        CType(Me.cmbLgroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMgroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSgroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel8.SuspendLayout()
        CType(Me.EtcCategoryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cmdSprMuContextmenu, Me.cmdSprskContextmenu, Me.cmdSprjkContextMenu, Me.cmdsprJk1Contextmenu, Me.cmdSprYrContextmenu})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(127, 4)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(549, 27)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 302
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'cmdSprMuContextmenu
        '
        Me.cmdSprMuContextmenu.AutoExpandOnClick = True
        Me.cmdSprMuContextmenu.Name = "cmdSprMuContextmenu"
        Me.cmdSprMuContextmenu.Text = "묶음정보 메뉴"
        '
        'cmdSprskContextmenu
        '
        Me.cmdSprskContextmenu.AutoExpandOnClick = True
        Me.cmdSprskContextmenu.Name = "cmdSprskContextmenu"
        Me.cmdSprskContextmenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.상병삭제})
        Me.cmdSprskContextmenu.Text = "상병내역 메뉴"
        '
        '상병삭제
        '
        Me.상병삭제.Name = "상병삭제"
        Me.상병삭제.Symbol = ChrW(&HF0C4)
        Me.상병삭제.SymbolSize = 15.0!
        Me.상병삭제.Text = "상병삭제"
        '
        'cmdSprjkContextMenu
        '
        Me.cmdSprjkContextMenu.AutoExpandOnClick = True
        Me.cmdSprjkContextMenu.Name = "cmdSprjkContextMenu"
        Me.cmdSprjkContextMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.약수가삭제, Me.약수가모두삭제, Me.소아약수가로이동, Me.소아약수가로모두이동, Me.투석실입력, Me.투석실입력취소})
        Me.cmdSprjkContextMenu.Text = "성인약수가 메뉴"
        '
        '약수가삭제
        '
        Me.약수가삭제.Name = "약수가삭제"
        Me.약수가삭제.Symbol = ChrW(&HF0C4)
        Me.약수가삭제.SymbolSize = 15.0!
        Me.약수가삭제.Text = "약수가 삭제"
        '
        '약수가모두삭제
        '
        Me.약수가모두삭제.Name = "약수가모두삭제"
        Me.약수가모두삭제.Symbol = "57678"
        Me.약수가모두삭제.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.약수가모두삭제.SymbolSize = 15.0!
        Me.약수가모두삭제.Text = "약수가모두삭제"
        '
        '소아약수가로이동
        '
        Me.소아약수가로이동.Name = "소아약수가로이동"
        Me.소아약수가로이동.Symbol = ChrW(&HF01A)
        Me.소아약수가로이동.SymbolSize = 15.0!
        Me.소아약수가로이동.Text = "소아약수가로이동"
        '
        '소아약수가로모두이동
        '
        Me.소아약수가로모두이동.Name = "소아약수가로모두이동"
        Me.소아약수가로모두이동.Symbol = ChrW(&HF063)
        Me.소아약수가로모두이동.SymbolSize = 15.0!
        Me.소아약수가로모두이동.Text = "소아약수가로모두이동"
        '
        '투석실입력
        '
        Me.투석실입력.Name = "투석실입력"
        Me.투석실입력.Symbol = ChrW(&HF0A4)
        Me.투석실입력.SymbolSize = 15.0!
        Me.투석실입력.Text = "투석실입력"
        '
        '투석실입력취소
        '
        Me.투석실입력취소.Name = "투석실입력취소"
        Me.투석실입력취소.Symbol = ChrW(&HF0A5)
        Me.투석실입력취소.SymbolSize = 15.0!
        Me.투석실입력취소.Text = "투석실입력취소"
        '
        'cmdsprJk1Contextmenu
        '
        Me.cmdsprJk1Contextmenu.AutoExpandOnClick = True
        Me.cmdsprJk1Contextmenu.Name = "cmdsprJk1Contextmenu"
        Me.cmdsprJk1Contextmenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.소아약수가삭제, Me.소아약수가모두삭제, Me.소아투석실입력, Me.소아투석실입력취소})
        Me.cmdsprJk1Contextmenu.Text = "소아약수가 메뉴"
        '
        '소아약수가삭제
        '
        Me.소아약수가삭제.Name = "소아약수가삭제"
        Me.소아약수가삭제.Symbol = ChrW(&HF0C4)
        Me.소아약수가삭제.SymbolSize = 15.0!
        Me.소아약수가삭제.Text = "소아약수가삭제"
        '
        '소아약수가모두삭제
        '
        Me.소아약수가모두삭제.Name = "소아약수가모두삭제"
        Me.소아약수가모두삭제.Symbol = "57678"
        Me.소아약수가모두삭제.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.소아약수가모두삭제.SymbolSize = 15.0!
        Me.소아약수가모두삭제.Text = "소아약수가모두삭제"
        '
        '소아투석실입력
        '
        Me.소아투석실입력.Name = "소아투석실입력"
        Me.소아투석실입력.Symbol = ChrW(&HF0A4)
        Me.소아투석실입력.SymbolSize = 15.0!
        Me.소아투석실입력.Text = "소아투석실입력"
        '
        '소아투석실입력취소
        '
        Me.소아투석실입력취소.Name = "소아투석실입력취소"
        Me.소아투석실입력취소.Symbol = ChrW(&HF0A5)
        Me.소아투석실입력취소.SymbolSize = 15.0!
        Me.소아투석실입력취소.Text = "소아투석실입력취소"
        '
        'cmdSprYrContextmenu
        '
        Me.cmdSprYrContextmenu.AutoExpandOnClick = True
        Me.cmdSprYrContextmenu.Name = "cmdSprYrContextmenu"
        Me.cmdSprYrContextmenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.소아약수가추가})
        Me.cmdSprYrContextmenu.Text = "약수가정보 메뉴"
        '
        '소아약수가추가
        '
        Me.소아약수가추가.Name = "소아약수가추가"
        Me.소아약수가추가.Symbol = ChrW(&HF061)
        Me.소아약수가추가.SymbolSize = 15.0!
        Me.소아약수가추가.Text = "소아약수가추가"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StackPanel4)
        Me.Panel1.Controls.Add(Me.StackPanel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(483, 61)
        Me.Panel1.TabIndex = 0
        '
        'StackPanel4
        '
        Me.StackPanel4.Controls.Add(Me.chkPrint)
        Me.StackPanel4.Controls.Add(Me.chkMc)
        Me.StackPanel4.Controls.Add(Me.chkChongtoFix)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel4.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel4.Location = New System.Drawing.Point(0, 31)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(483, 31)
        Me.StackPanel4.TabIndex = 315
        '
        'chkPrint
        '
        Me.chkPrint.Location = New System.Drawing.Point(405, 6)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Properties.Caption = "출력안함"
        Me.chkPrint.Size = New System.Drawing.Size(75, 19)
        Me.chkPrint.TabIndex = 0
        '
        'chkMc
        '
        Me.chkMc.Location = New System.Drawing.Point(324, 6)
        Me.chkMc.Name = "chkMc"
        Me.chkMc.Properties.Caption = "풀림여부"
        Me.chkMc.Size = New System.Drawing.Size(75, 19)
        Me.chkMc.TabIndex = 1
        '
        'chkChongtoFix
        '
        Me.chkChongtoFix.Location = New System.Drawing.Point(243, 6)
        Me.chkChongtoFix.Name = "chkChongtoFix"
        Me.chkChongtoFix.Properties.Caption = "총투고정"
        Me.chkChongtoFix.Size = New System.Drawing.Size(75, 19)
        Me.chkChongtoFix.TabIndex = 2
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl1)
        Me.StackPanel3.Controls.Add(Me.dtiymd)
        Me.StackPanel3.Controls.Add(Me.LabelControl2)
        Me.StackPanel3.Controls.Add(Me.cmbJinchal)
        Me.StackPanel3.Controls.Add(Me.lblBu)
        Me.StackPanel3.Controls.Add(Me.DepartmentCombo)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(483, 31)
        Me.StackPanel3.TabIndex = 51
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(3, 9)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 12)
        Me.LabelControl1.TabIndex = 50
        Me.LabelControl1.Text = "적용일"
        '
        'dtiymd
        '
        Me.dtiymd.EditValue = New Date(2022, 8, 18, 17, 24, 3, 593)
        Me.dtiymd.Location = New System.Drawing.Point(48, 4)
        Me.dtiymd.Name = "dtiymd"
        Me.dtiymd.Properties.ActionButtonIndex = 1
        Me.dtiymd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtiymd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiymd.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dtiymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.dtiymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.dtiymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiymd.Size = New System.Drawing.Size(118, 22)
        Me.dtiymd.TabIndex = 51
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(172, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(39, 12)
        Me.LabelControl2.TabIndex = 52
        Me.LabelControl2.Text = "진료실"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.Location = New System.Drawing.Point(217, 5)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.Properties.Appearance.Options.UseFont = True
        Me.cmbJinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.cmbJinchal.Size = New System.Drawing.Size(101, 20)
        Me.cmbJinchal.TabIndex = 53
        '
        'lblBu
        '
        Me.lblBu.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblBu.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBu.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.lblBu.Appearance.Options.UseBackColor = True
        Me.lblBu.Appearance.Options.UseFont = True
        Me.lblBu.Appearance.Options.UseForeColor = True
        Me.lblBu.Location = New System.Drawing.Point(324, 6)
        Me.lblBu.Name = "lblBu"
        Me.lblBu.Padding = New System.Windows.Forms.Padding(3)
        Me.lblBu.Size = New System.Drawing.Size(32, 18)
        Me.lblBu.TabIndex = 54
        Me.lblBu.Text = "부서"
        '
        'DepartmentCombo
        '
        Me.DepartmentCombo.Location = New System.Drawing.Point(362, 5)
        Me.DepartmentCombo.Name = "cmbBu"
        Me.DepartmentCombo.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DepartmentCombo.Properties.Appearance.Options.UseFont = True
        Me.DepartmentCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.DepartmentCombo.Size = New System.Drawing.Size(105, 20)
        Me.DepartmentCombo.TabIndex = 55
        '
        'Node6
        '
        Me.Node6.Expanded = True
        Me.Node6.Name = "Node6"
        Me.Node6.Text = "Node6"
        '
        'Node5
        '
        Me.Node5.Expanded = True
        Me.Node5.Name = "Node5"
        Me.Node5.Text = "Node5"
        '
        'Node3
        '
        Me.Node3.Expanded = True
        Me.Node3.Name = "Node3"
        Me.Node3.Text = "Node3"
        '
        'Node2
        '
        Me.Node2.Expanded = True
        Me.Node2.Name = "Node2"
        Me.Node2.Text = "Node2"
        '
        'ItemSpreadC
        '
        Me.ItemSpreadC.AccessibleDescription = "sprJk1, Sheet1, Row 0, Column 0"
        Me.ItemSpreadC.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.ItemSpreadC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemSpreadC.EditModeReplace = True
        Me.ItemSpreadC.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.ItemSpreadC.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.ItemSpreadC.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer1.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemSpreadC.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.ItemSpreadC.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.ItemSpreadC.Location = New System.Drawing.Point(2, 21)
        Me.ItemSpreadC.Name = "sprJk1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
