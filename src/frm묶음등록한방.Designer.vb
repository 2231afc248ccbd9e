Partial Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.cmdSprMuContextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdSprskContextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.상병삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdSprjkContextMenu = New DevComponents.DotNetBar.ButtonItem()
        Me.약수가삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.약수가모두삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가로이동 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가로모두이동 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdsprJk1Contextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가모두삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdSprYrContextmenu = New DevComponents.DotNetBar.ButtonItem()
        Me.소아약수가추가 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdGroupbase = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.stab1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tv = New System.Windows.Forms.TreeView()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.YearSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprYr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX21 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtYmyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbYmyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkYwon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbYran = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbYmok = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbYhang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.YearTreatmentCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SearchSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprSr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX22 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX23 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX25 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX27 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX28 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtSmyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbSmyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkSeng = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSjin = New System.Windows.Forms.RadioButton()
        Me.optSjun = New System.Windows.Forms.RadioButton()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.McCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BuComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.BuLabel = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Command1 = New DevComponents.DotNetBar.Command()
        Me.YsGroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Jk1Spread = New FarPoint.Win.Spread.FpSpread()
        Me.sprJk1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ExpandableSplitter5 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.sprJk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.McGroupPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSgroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.groupTree = New System.Windows.Forms.TreeView()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmbMgroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbLgroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtiJungji = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.sprMd = New FarPoint.Win.Spread.FpSpread()
        Me.sprMd_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.MuSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprMu_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbMmyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtMmyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.txtSubMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnSearchGubun = New DevComponents.DotNetBar.ButtonX()
        Me.chkChongtoFix = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.mcJinList = New userMcJinList()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SearchButton1 = New SearchButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.txtMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.cmbGrpCheck = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ExpandableSplitter3 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.SkGroupPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.SkSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprSK_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ExpandableSplitter4 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.YsGroupPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.JkSpread = New FarPoint.Win.Spread.FpSpread()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.stab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stab1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprMd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMd_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.MuSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.SearchSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.YearSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.McGroupPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dtiJungji, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SkGroupPanel.SuspendLayout()
        CType(Me.SkSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSK_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YsGroupPanel.SuspendLayout()
        CType(Me.JkSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YsGroupPanel1.SuspendLayout()
        CType(Me.Jk1Spread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJk1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1266, 908)
        Me.UserResizeControl1.TabIndex = 0
        Me.UserResizeControl1.TabStop = False
        '
        'PanelEx1
        '
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.Controls.Add(Me.cmdGroupbase)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1266, 40)
        Me.PanelEx1.TabIndex = 1
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cmdSprMuContextmenu, Me.cmdSprskContextmenu, Me.cmdSprjkContextMenu, Me.cmdsprJk1Contextmenu, Me.cmdSprYrContextmenu})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(90, 8)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(549, 27)
        Me.ContextMenuBar1.TabIndex = 302
        Me.ContextMenuBar1.TabStop = False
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
        Me.상병삭제.Text = "상병삭제"
        '
        'cmdSprjkContextMenu
        '
        Me.cmdSprjkContextMenu.AutoExpandOnClick = True
        Me.cmdSprjkContextMenu.Name = "cmdSprjkContextMenu"
        Me.cmdSprjkContextMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.약수가삭제, Me.약수가모두삭제, Me.소아약수가로이동, Me.소아약수가로모두이동})
        Me.cmdSprjkContextMenu.Text = "성인약수가 메뉴"
        '
        '약수가삭제
        '
        Me.약수가삭제.Name = "약수가삭제"
        Me.약수가삭제.Text = "약수가 삭제"
        '
        '약수가모두삭제
        '
        Me.약수가모두삭제.Name = "약수가모두삭제"
        Me.약수가모두삭제.Text = "약수가모두삭제"
        '
        '소아약수가로이동
        '
        Me.소아약수가로이동.Name = "소아약수가로이동"
        Me.소아약수가로이동.Text = "소아약수가로이동"
        '
        '소아약수가로모두이동
        '
        Me.소아약수가로모두이동.Name = "소아약수가로모두이동"
        Me.소아약수가로모두이동.Text = "소아약수가로모두이동"
        '
        'cmdsprJk1Contextmenu
        '
        Me.cmdsprJk1Contextmenu.AutoExpandOnClick = True
        Me.cmdsprJk1Contextmenu.Name = "cmdsprJk1Contextmenu"
        Me.cmdsprJk1Contextmenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.소아약수가삭제, Me.소아약수가모두삭제})
        Me.cmdsprJk1Contextmenu.Text = "소아약수가 메뉴"
        '
        '소아약수가삭제
        '
        Me.소아약수가삭제.Name = "소아약수가삭제"
        Me.소아약수가삭제.Text = "소아약수가삭제"
        '
        '소아약수가모두삭제
        '
        Me.소아약수가모두삭제.Name = "소아약수가모두삭제"
        Me.소아약수가모두삭제.Text = "소아약수가모두삭제"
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
        Me.소아약수가추가.Text = "소아약수가추가"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(5, 5)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrint.TabIndex = 2
        Me.cmdPrint.Text = "출력"
        '
        'cmdGroupbase
        '
        Me.cmdGroupbase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGroupbase.Location = New System.Drawing.Point(862, 5)
        Me.cmdGroupbase.Name = "cmdGroupbase"
        Me.cmdGroupbase.Size = New System.Drawing.Size(86, 30)
        Me.cmdGroupbase.TabIndex = 3
        Me.cmdGroupbase.Text = "기초등록&B"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(950, 5)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "저장&S"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(1027, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 5
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(1104, 5)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(1181, 5)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.Text = "종료&X"
        '
        'PanelEx3
        '
        Me.PanelEx3.Controls.Add(Me.stab1)
        Me.PanelEx3.Controls.Add(Me.Panel1)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx3.Location = New System.Drawing.Point(0, 40)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(478, 868)
        Me.PanelEx3.TabIndex = 310
        '
        'stab1
        '
        Me.stab1.Controls.Add(Me.SuperTabControlPanel1)
        Me.stab1.Controls.Add(Me.SuperTabControlPanel2)
        Me.stab1.Controls.Add(Me.SuperTabControlPanel3)
        Me.stab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stab1.Location = New System.Drawing.Point(0, 66)
        Me.stab1.Name = "stab1"
        Me.stab1.SelectedTabIndex = 0
        Me.stab1.Size = New System.Drawing.Size(478, 802)
        Me.stab1.TabIndex = 1
        Me.stab1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3})
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.sprMd)
        Me.SuperTabControlPanel1.Controls.Add(Me.ExpandableSplitter1)
        Me.SuperTabControlPanel1.Controls.Add(Me.Panel2)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(478, 775)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'sprMd
        '
        Me.sprMd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprMd.Location = New System.Drawing.Point(0, 315)
        Me.sprMd.Name = "sprMd"
        Me.sprMd.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMd_Sheet1})
        Me.sprMd.Size = New System.Drawing.Size(478, 460)
        Me.sprMd.TabIndex = 3
        '
        'sprMd_Sheet1
        '
        Me.sprMd_Sheet1.Reset()
        Me.sprMd_Sheet1.SheetName = "Sheet1"
        Me.sprMd_Sheet1.ColumnCount = 15
        Me.sprMd_Sheet1.RowCount = 500
        Me.sprMd_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprMd_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.sprMd_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprMd_Sheet1.Columns.Get(3).Label = "항"
        Me.sprMd_Sheet1.Columns.Get(4).Label = "목"
        Me.sprMd_Sheet1.Columns.Get(5).Label = "단가"
        Me.sprMd_Sheet1.Columns.Get(6).Label = "퇴장"
        Me.sprMd_Sheet1.Columns.Get(7).Label = "예"
        Me.sprMd_Sheet1.Columns.Get(8).Label = "가"
        Me.sprMd_Sheet1.Columns.Get(9).Label = "적용일"
        Me.sprMd_Sheet1.Columns.Get(10).Label = "중지일"
        Me.sprMd_Sheet1.Columns.Get(11).Label = "수"
        Me.sprMd_Sheet1.Columns.Get(12).Label = "원"
        Me.sprMd_Sheet1.Columns.Get(13).Label = "UserName"
        Me.sprMd_Sheet1.Columns.Get(14).Label = "Gu"
        Me.sprMd_Sheet1.Columns.Get(2).Width = 200.0!
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim EnhancedRowHeaderRenderer30 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer9 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style3")
        Dim doubleLineBorder7 As FarPoint.Win.DoubleLineBorder = New FarPoint.Win.DoubleLineBorder(System.Drawing.Color.RoyalBlue)
        Dim EnhancedRowHeaderRenderer31 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer53 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style4")
        Dim EnhancedColumnHeaderRenderer54 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim EnhancedColumnHeaderRenderer55 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim EnhancedColumnHeaderRenderer58 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType8 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer59 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer32 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType8 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer10 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer33 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer11 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor = System.Drawing.SystemColors.Control
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).BackColor2 = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).DarkColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).ForeColor = System.Drawing.SystemColors.ControlText
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).LightColor = System.Drawing.Color.Empty
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).Name = "EnhancedRowHeaderRenderer30"
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).TextRotationAngle = 0.0R
        CType(EnhancedRowHeaderRenderer30, FarPoint.Win.Spread.CellType.ColumnHeaderRenderer).VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        Me.sprMd_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer30
        Me.sprMd_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        CType(Me.sprMd_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprMd_Sheet1.RowHeader.Columns.[Default], FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprMd_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprMd_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprMd_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMd_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMd_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandableSplitter1.Expandable = False
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(0, 309)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(478, 6)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 2
        Me.ExpandableSplitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MuSheet)
        Me.Panel2.Controls.Add(Me.PanelControl1)
        Me.Panel2.Controls.Add(Me.StackPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(478, 309)
        Me.Panel2.TabIndex = 0
        '
        'MuSheet
        '
        Me.MuSheet.AccessibleDescription = ""
        Me.MuSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MuSheet.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.MuSheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.MuSheet.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer9.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MuSheet.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer9
        Me.MuSheet.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.MuSheet.Location = New System.Drawing.Point(200, 33)
        Me.MuSheet.Name = "MuSheet"
        NamedStyle12.BackColor = System.Drawing.Color.Empty
        NamedStyle12.Border = doubleLineBorder7
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.Locked = False
        EnhancedRowHeaderRenderer31.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer31.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer31.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer31.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer31.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedRowHeaderRenderer31.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer31.Name = "EnhancedRowHeaderRenderer35"
        EnhancedRowHeaderRenderer31.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer31.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle12.Renderer = EnhancedRowHeaderRenderer31
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer53.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer53.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer53.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer53.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer53.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer53.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedColumnHeaderRenderer53.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer53.Name = "EnhancedColumnHeaderRenderer55"
        EnhancedColumnHeaderRenderer53.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer53.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer53.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer53.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer53.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer53.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle13.Renderer = EnhancedColumnHeaderRenderer53
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.BackColor = System.Drawing.Color.Empty
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.Locked = False
        EnhancedColumnHeaderRenderer54.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer54.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer54.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer54.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer54.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer54.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedColumnHeaderRenderer54.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer54.Name = "EnhancedColumnHeaderRenderer56"
        EnhancedColumnHeaderRenderer54.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer54.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer54.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer54.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer54.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer54.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle14.Renderer = EnhancedColumnHeaderRenderer54
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.BackColor = System.Drawing.Color.Empty
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.Locked = False
        EnhancedColumnHeaderRenderer55.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer55.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer55.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer55.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer55.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer55.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedColumnHeaderRenderer55.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer55.Name = "EnhancedColumnHeaderRenderer57"
        EnhancedColumnHeaderRenderer55.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer55.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer55.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer55.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer55.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer55.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle15.Renderer = EnhancedColumnHeaderRenderer55
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.BackColor = System.Drawing.Color.Empty
        NamedStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.Locked = False
        EnhancedColumnHeaderRenderer58.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer58.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer58.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer58.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer58.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer58.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedColumnHeaderRenderer58.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer58.Name = "EnhancedColumnHeaderRenderer61"
        EnhancedColumnHeaderRenderer58.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer58.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle16.Renderer = EnhancedColumnHeaderRenderer58
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType8.FormatString = ""
        NamedStyle17.CellType = FilterBarCellType8
        NamedStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle17.Renderer = FilterBarCellType8
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer59.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer59.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer59.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer59.Font = Nothing
        EnhancedColumnHeaderRenderer59.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer59.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedColumnHeaderRenderer59.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer59.Name = "EnhancedColumnHeaderRenderer60"
        EnhancedColumnHeaderRenderer59.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer59.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle18.Renderer = EnhancedColumnHeaderRenderer59
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer32.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer32.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer32.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer32.Font = Nothing
        EnhancedRowHeaderRenderer32.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer32.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedRowHeaderRenderer32.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer32.Name = "EnhancedRowHeaderRenderer38"
        EnhancedRowHeaderRenderer32.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer32.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle19.Renderer = EnhancedRowHeaderRenderer32
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle20.Renderer = EnhancedCornerRenderer1
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle21.BackColor = System.Drawing.SystemColors.Window
        NamedStyle21.CellType = GeneralCellType8
        NamedStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle21.Renderer = GeneralCellType8
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.MuSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMu_Sheet1})
        Me.MuSheet.Size = New System.Drawing.Size(278, 276)
        NamedStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle22.Renderer = EnhancedColumnHeaderRenderer59
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle22.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle22
        NamedStyle23.BackColor = System.Drawing.Color.Empty
        NamedStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle23.Locked = False
        NamedStyle23.Renderer = EnhancedColumnHeaderRenderer58
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle23
        SpreadSkin1.CornerDefaultStyle = NamedStyle20
        SpreadSkin1.CornerFooterDefaultStyle = NamedStyle20
        NamedStyle24.BackColor = System.Drawing.SystemColors.Window
        NamedStyle24.CellType = GeneralCellType8
        NamedStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle24.Renderer = GeneralCellType8
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle24.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.DefaultStyle = NamedStyle24
        NamedStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle25.CellType = FilterBarCellType8
        NamedStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle25.Renderer = FilterBarCellType8
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle25.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle25
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle19
        SpreadSkin1.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer1.GrayAreaColor = System.Drawing.Color.Gainsboro
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin2"
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle19
        EnhancedScrollBarRenderer10.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        SpreadSkin1.ScrollBarRenderer = EnhancedScrollBarRenderer10
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Gold, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 90)
        Me.MuSheet.Skin = SpreadSkin1
        Me.MuSheet.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle21})
        Me.MuSheet.TabIndex = 51
        Me.MuSheet.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprMu_Sheet1
        '
        Me.sprMu_Sheet1.Reset()
        Me.sprMu_Sheet1.SheetName = "Sheet1"
        Me.sprMu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprMu_Sheet1.ColumnCount = 3
        Me.sprMu_Sheet1.RowCount = 0
        Me.sprMu_Sheet1.RowHeader.ColumnCount = 0
        Me.sprMu_Sheet1.ActiveColumnIndex = -1
        Me.sprMu_Sheet1.ActiveRowIndex = -1
        Me.sprMu_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        CType(Me.sprMu_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMu_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprMu_Sheet1.ColumnFooter.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMu_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "묶음코드"
        Me.sprMu_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "묶음명칭"
        Me.sprMu_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "그룹"
        CType(Me.sprMu_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.Parent = "Style2"
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMu_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprMu_Sheet1.ColumnHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMu_Sheet1.Columns.Get(0).Label = "묶음코드"
        Me.sprMu_Sheet1.Columns.Get(0).Tag = "묶음코드"
        Me.sprMu_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMu_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprMu_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMu_Sheet1.Columns.Get(1).Label = "묶음명칭"
        Me.sprMu_Sheet1.Columns.Get(1).Tag = "묶음명칭"
        Me.sprMu_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMu_Sheet1.Columns.Get(1).Width = 190.0!
        Me.sprMu_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMu_Sheet1.Columns.Get(2).Label = "그룹"
        Me.sprMu_Sheet1.Columns.Get(2).Tag = "그룹"
        Me.sprMu_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMu_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.DefaultStyle.Locked = False
        Me.sprMu_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMu_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprMu_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprMu_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMu_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMu_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer33.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer33.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer33.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer33.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer33.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Center
        EnhancedRowHeaderRenderer33.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer33.Name = "EnhancedRowHeaderRenderer37"
        EnhancedRowHeaderRenderer33.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer33.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        Me.sprMu_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer33
        Me.sprMu_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMu_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        CType(Me.sprMu_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprMu_Sheet1.RowHeader.Columns.[Default], FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMu_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprMu_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprMu_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprMu_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMu_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMu_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMu_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMu_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMu_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Tv)
        Me.PanelControl1.Controls.Add(Me.SearchButton1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 33)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(200, 276)
        Me.PanelControl1.TabIndex = 52
        '
        'Tv
        '
        Me.Tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tv.Location = New System.Drawing.Point(0, 0)
        Me.Tv.Name = "Tv"
        Me.Tv.Size = New System.Drawing.Size(200, 252)
        Me.Tv.TabIndex = 47
        '
        'SearchButton1
        '
        Me.SearchButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.SearchButton1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SearchButton1.Location = New System.Drawing.Point(0, 252)
        Me.SearchButton1.Name = "SearchButton1"
        Me.SearchButton1.Size = New System.Drawing.Size(200, 24)
        Me.SearchButton1.TabIndex = 48
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmbMmyung)
        Me.StackPanel1.Controls.Add(Me.txtMmyung)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(478, 33)
        Me.StackPanel1.TabIndex = 53
        '
        'cmbMmyung
        '
        Me.cmbMmyung.DisplayMember = "Text"
        Me.cmbMmyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMmyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbMmyung.FormattingEnabled = True
        Me.cmbMmyung.ItemHeight = 17
        Me.cmbMmyung.Location = New System.Drawing.Point(3, 5)
        Me.cmbMmyung.Name = "cmbMmyung"
        Me.cmbMmyung.Size = New System.Drawing.Size(93, 23)
        Me.cmbMmyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.cmbMmyung.TabIndex = 44
        '
        'txtMmyung
        '
        Me.txtMmyung.Border.Class = "TextBoxBorder"
        Me.txtMmyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMmyung.Location = New System.Drawing.Point(102, 6)
        Me.txtMmyung.Name = "txtMmyung"
        Me.txtMmyung.PreventEnterBeep = True
        Me.txtMmyung.Size = New System.Drawing.Size(373, 21)
        Me.StackPanel1.SetStretched(Me.txtMmyung, True)
        Me.txtMmyung.TabIndex = 45
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "묶음정보"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.SearchSpread)
        Me.SuperTabControlPanel3.Controls.Add(Me.Panel7)
        Me.SuperTabControlPanel3.Controls.Add(Me.Panel6)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(478, 775)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'SearchSpread
        '
        Me.SearchSpread.AccessibleDescription = "SearchSpread, Sheet1, Row 0, Column 0, "
        Me.SearchSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchSpread.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.SearchSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SearchSpread.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer11.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SearchSpread.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer11
        Me.SearchSpread.Location = New System.Drawing.Point(28, 69)
        Me.SearchSpread.Name = "SearchSpread"
    End Sub

End Class
