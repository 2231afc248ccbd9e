<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDrug구입내역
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDrug구입내역))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType167 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType168 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType169 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType170 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType171 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType172 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType173 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType174 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType175 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType176 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType177 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType178 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType179 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType180 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType181 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType182 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType183 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CurrencyCellType67 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType68 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType69 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim TextCellType184 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType185 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType186 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType187 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType188 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType189 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType190 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType191 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType192 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PurchaseDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.txtChong = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDrugSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSiteAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkApply = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHospital = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYoyangKiho = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOperator = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbQuarter = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSaup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblGubun = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.sTabList = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.sprList0 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabNavigationPage2 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.sprList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtSeekCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeek = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.sprDrugList = New FarPoint.Win.Spread.FpSpread()
        Me.sprDrugList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.popDeleteCode = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdSprDrugListSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.txtChong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkApply.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHospital.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYoyangKiho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOperator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQuarter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.sTabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabList.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        CType(Me.sprList0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage2.SuspendLayout()
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtSeekCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.sprDrugList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDrugList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(457, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "총금액"
        '
        'PurchaseDatePicker
        '
        Me.PurchaseDatePicker.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PurchaseDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PurchaseDatePicker.Location = New System.Drawing.Point(713, 5)
        Me.PurchaseDatePicker.Name = "PurchaseDatePicker"
        Me.PurchaseDatePicker.Size = New System.Drawing.Size(86, 21)
        Me.PurchaseDatePicker.TabIndex = 304
        Me.PurchaseDatePicker.Tag = "-h-t"
        Me.PurchaseDatePicker.Value = New Date(2016, 8, 17, 0, 0, 0, 0)
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.txtChong)
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1110, 37)
        Me.pnlTop.TabIndex = 361
        '
        'txtChong
        '
        Me.txtChong.Location = New System.Drawing.Point(504, 7)
        Me.txtChong.Name = "txtChong"
        Me.txtChong.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtChong.Properties.Appearance.Options.UseFont = True
        Me.txtChong.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtChong.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtChong.Properties.AutoHeight = False
        Me.txtChong.Size = New System.Drawing.Size(93, 22)
        Me.txtChong.TabIndex = 362
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.cmdExcel)
        Me.StackPanel2.Controls.Add(Me.cmdPrint)
        Me.StackPanel2.Controls.Add(Me.cmdPreview)
        Me.StackPanel2.Controls.Add(Me.cmdPrtSet)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(318, 33)
        Me.StackPanel2.TabIndex = 328
        '
        'cmdExcel
        '
        Me.cmdExcel.Appearance.Options.UseFont = True
        Me.cmdExcel.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdExcel.ImageOptions.Image = CType(resources.GetObject("cmdExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExcel.Location = New System.Drawing.Point(1, 1)
        Me.cmdExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(75, 30)
        Me.cmdExcel.TabIndex = 100
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdPrint
        '
        Me.cmdPrint.Appearance.Options.UseFont = True
        Me.cmdPrint.ImageOptions.Image = CType(resources.GetObject("cmdPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(78, 1)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrint.TabIndex = 101
        Me.cmdPrint.Text = "출력"
        '
        'cmdPreview
        '
        Me.cmdPreview.Appearance.Options.UseFont = True
        Me.cmdPreview.ImageOptions.Image = CType(resources.GetObject("cmdPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPreview.Location = New System.Drawing.Point(155, 1)
        Me.cmdPreview.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(75, 30)
        Me.cmdPreview.TabIndex = 102
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdPrtSet
        '
        Me.cmdPrtSet.Appearance.Options.UseFont = True
        Me.cmdPrtSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdPrtSet.ImageOptions.Image = CType(resources.GetObject("cmdPrtSet.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrtSet.Location = New System.Drawing.Point(232, 1)
        Me.cmdPrtSet.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrtSet.Name = "cmdPrtSet"
        Me.cmdPrtSet.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrtSet.TabIndex = 103
        Me.cmdPrtSet.Text = "설정"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Controls.Add(Me.cmdDrugSearch)
        Me.StackPanel1.Controls.Add(Me.cmdSiteAdd)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(603, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(505, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(429, 1)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 107
        Me.cmdExit.Text = "종료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Image = CType(resources.GetObject("cmdCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(352, 1)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdDelete.ImageOptions.Image = CType(resources.GetObject("cmdDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(275, 1)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 105
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(198, 1)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 104
        Me.cmdSave.Text = "저장&S"
        '
        'cmdDrugSearch
        '
        Me.cmdDrugSearch.Appearance.Options.UseFont = True
        Me.cmdDrugSearch.ImageOptions.Image = CType(resources.GetObject("cmdDrugSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDrugSearch.Location = New System.Drawing.Point(121, 1)
        Me.cmdDrugSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDrugSearch.Name = "cmdDrugSearch"
        Me.cmdDrugSearch.Size = New System.Drawing.Size(75, 30)
        Me.cmdDrugSearch.TabIndex = 109
        Me.cmdDrugSearch.Text = "조회"
        '
        'cmdSiteAdd
        '
        Me.cmdSiteAdd.Appearance.Options.UseFont = True
        Me.cmdSiteAdd.ImageOptions.Image = CType(resources.GetObject("cmdSiteAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSiteAdd.Location = New System.Drawing.Point(10, 1)
        Me.cmdSiteAdd.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSiteAdd.Name = "cmdSiteAdd"
        Me.cmdSiteAdd.Size = New System.Drawing.Size(109, 30)
        Me.cmdSiteAdd.TabIndex = 108
        Me.cmdSiteAdd.Text = "거래처등록"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.chkApply)
        Me.PanelControl1.Controls.Add(Me.PurchaseDatePicker)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtHospital)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtYoyangKiho)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.cmbOperator)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.cmbQuarter)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.cmbSaup)
        Me.PanelControl1.Controls.Add(Me.lblGubun)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1110, 30)
        Me.PanelControl1.TabIndex = 362
        '
        'chkApply
        '
        Me.chkApply.EditValue = True
        Me.chkApply.Enabled = False
        Me.chkApply.Location = New System.Drawing.Point(1002, 5)
        Me.chkApply.Name = "chkApply"
        Me.chkApply.Properties.Caption = "약수가적용"
        Me.chkApply.Size = New System.Drawing.Size(95, 19)
        Me.chkApply.TabIndex = 367
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(651, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 22)
        Me.LabelControl4.TabIndex = 366
        Me.LabelControl4.Text = "등록일자"
        '
        'txtHospital
        '
        Me.txtHospital.Location = New System.Drawing.Point(379, 3)
        Me.txtHospital.Name = "txtHospital"
        Me.txtHospital.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtHospital.Properties.Appearance.Options.UseFont = True
        Me.txtHospital.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHospital.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtHospital.Properties.AutoHeight = False
        Me.txtHospital.Size = New System.Drawing.Size(119, 22)
        Me.txtHospital.TabIndex = 365
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(315, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(65, 22)
        Me.LabelControl3.TabIndex = 364
        Me.LabelControl3.Text = "병원명칭"
        '
        'txtYoyangKiho
        '
        Me.txtYoyangKiho.Location = New System.Drawing.Point(226, 4)
        Me.txtYoyangKiho.Name = "txtYoyangKiho"
        Me.txtYoyangKiho.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtYoyangKiho.Properties.Appearance.Options.UseFont = True
        Me.txtYoyangKiho.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYoyangKiho.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtYoyangKiho.Properties.AutoHeight = False
        Me.txtYoyangKiho.Size = New System.Drawing.Size(73, 22)
        Me.txtYoyangKiho.TabIndex = 363
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(163, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(65, 22)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "요양기호"
        '
        'cmbOperator
        '
        Me.cmbOperator.Location = New System.Drawing.Point(850, 4)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOperator.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOperator.Properties.AutoHeight = False
        Me.cmbOperator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOperator.Size = New System.Drawing.Size(146, 22)
        Me.cmbOperator.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(817, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(35, 22)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "담당"
        '
        'cmbQuarter
        '
        Me.cmbQuarter.Location = New System.Drawing.Point(548, 4)
        Me.cmbQuarter.Name = "cmbQuarter"
        Me.cmbQuarter.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbQuarter.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbQuarter.Properties.AutoHeight = False
        Me.cmbQuarter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbQuarter.Size = New System.Drawing.Size(86, 22)
        Me.cmbQuarter.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(515, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(35, 22)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "분기"
        '
        'cmbSaup
        '
        Me.cmbSaup.Location = New System.Drawing.Point(56, 4)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSaup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSaup.Properties.AutoHeight = False
        Me.cmbSaup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSaup.Size = New System.Drawing.Size(89, 22)
        Me.cmbSaup.TabIndex = 1
        '
        'lblGubun
        '
        Me.lblGubun.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGubun.Appearance.Options.UseFont = True
        Me.lblGubun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGubun.Location = New System.Drawing.Point(8, 4)
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.Size = New System.Drawing.Size(49, 22)
        Me.lblGubun.TabIndex = 2
        Me.lblGubun.Text = "사업자"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.sTabList)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 67)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(300, 841)
        Me.PanelControl2.TabIndex = 363
        '
        'sTabList
        '
        Me.sTabList.Controls.Add(Me.TabNavigationPage1)
        Me.sTabList.Controls.Add(Me.TabNavigationPage2)
        Me.sTabList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTabList.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.sTabList.Location = New System.Drawing.Point(2, 2)
        Me.sTabList.Name = "sTabList"
        Me.sTabList.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage1, Me.TabNavigationPage2})
        Me.sTabList.RegularSize = New System.Drawing.Size(296, 837)
        Me.sTabList.SelectedPage = Me.TabNavigationPage1
        Me.sTabList.Size = New System.Drawing.Size(296, 837)
        Me.sTabList.TabIndex = 353
        Me.sTabList.Text = "TabPane1"
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Caption = "과거내역"
        Me.TabNavigationPage1.Controls.Add(Me.sprList0)
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.Size = New System.Drawing.Size(296, 809)
        '
        'sprList0
        '
        Me.sprList0.AccessibleDescription = "sprList0, Sheet1, Row 0, Column 0, "
        Me.sprList0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList0.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList0.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList0.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList0.Location = New System.Drawing.Point(0, 0)
        Me.sprList0.Name = "sprList0"
        Me.sprList0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList0_Sheet1})
        Me.sprList0.Size = New System.Drawing.Size(296, 809)
        Me.sprList0.TabIndex = 1
        Me.sprList0.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList0.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList0.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprList0_Sheet1
        '
        Me.sprList0_Sheet1.Reset()
        Me.sprList0_Sheet1.SheetName = "Sheet1"
        '데이터모델을 설정합니다.
        Me.sprList0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList0_Sheet1.ColumnCount = 7
        Me.sprList0_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병원명칭"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "분기"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "구입일자"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "구분"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "작성일자"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "작성자"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Auto"
        Me.sprList0_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.Columns.Get(0).CellType = TextCellType167
        Me.sprList0_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList0_Sheet1.Columns.Get(0).Label = "병원명칭"
        Me.sprList0_Sheet1.Columns.Get(0).Width = 120.0!
        Me.sprList0_Sheet1.Columns.Get(1).CellType = TextCellType168
        Me.sprList0_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(1).Label = "분기"
        Me.sprList0_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprList0_Sheet1.Columns.Get(2).CellType = TextCellType169
        Me.sprList0_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(2).Label = "구입일자"
        Me.sprList0_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprList0_Sheet1.Columns.Get(3).CellType = TextCellType170
        Me.sprList0_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList0_Sheet1.Columns.Get(3).Label = "구분"
        Me.sprList0_Sheet1.Columns.Get(3).Width = 33.0!
        Me.sprList0_Sheet1.Columns.Get(4).CellType = TextCellType171
        Me.sprList0_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList0_Sheet1.Columns.Get(4).Label = "작성일자"
        Me.sprList0_Sheet1.Columns.Get(4).Width = 130.0!
        Me.sprList0_Sheet1.Columns.Get(5).CellType = TextCellType172
        Me.sprList0_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList0_Sheet1.Columns.Get(5).Label = "작성자"
        Me.sprList0_Sheet1.Columns.Get(6).CellType = TextCellType173
        Me.sprList0_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(6).Label = "Auto"
        Me.sprList0_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList0_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList0_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList0_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList0_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList0_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList0_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList0_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList0_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList0_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '함수 및 셀에 들어 있는 참조의 형태를 설정합니다.
        Me.sprList0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabNavigationPage2
        '
        Me.TabNavigationPage2.Caption = "약수가조회"
        Me.TabNavigationPage2.Controls.Add(Me.sprList1)
        Me.TabNavigationPage2.Controls.Add(Me.PanelControl4)
        Me.TabNavigationPage2.Name = "TabNavigationPage2"
        Me.TabNavigationPage2.Size = New System.Drawing.Size(296, 809)
        '
        'sprList1
        '
        Me.sprList1.AccessibleDescription = "sprList1, Sheet1, Row 0, Column 0, "
        Me.sprList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList1.Location = New System.Drawing.Point(0, 28)
        Me.sprList1.Name = "sprList1"
        Me.sprList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList1_Sheet1})
        Me.sprList1.Size = New System.Drawing.Size(296, 781)
        Me.sprList1.TabIndex = 6
        '
        'sprList1_Sheet1
        '
        Me.sprList1_Sheet1.Reset()
        Me.sprList1_Sheet1.SheetName = "Sheet1"
        '데이터모델을 설정합니다.
        Me.sprList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList1_Sheet1.ColumnCount = 8
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전산코드"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "실거래가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "상한단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "항"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "목"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "보험구분"
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.Columns.Get(0).CellType = TextCellType174
        Me.sprList1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprList1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprList1_Sheet1.Columns.Get(1).CellType = TextCellType175
        Me.sprList1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprList1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(1).Width = 120.0!
        Me.sprList1_Sheet1.Columns.Get(2).CellType = TextCellType176
        Me.sprList1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(2).Label = "전산코드"
        Me.sprList1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprList1_Sheet1.Columns.Get(3).CellType = TextCellType177
        Me.sprList1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(3).Label = "실거래가"
        Me.sprList1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprList1_Sheet1.Columns.Get(4).CellType = TextCellType178
        Me.sprList1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(4).Label = "상한단가"
        Me.sprList1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprList1_Sheet1.Columns.Get(5).CellType = TextCellType179
        Me.sprList1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(5).Label = "항"
        Me.sprList1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprList1_Sheet1.Columns.Get(6).CellType = TextCellType180
        Me.sprList1_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(6).Label = "목"
        Me.sprList1_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(6).Width = 25.0!
        Me.sprList1_Sheet1.Columns.Get(7).CellType = TextCellType181
        Me.sprList1_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(7).Label = "보험구분"
        Me.sprList1_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '함수 및 셀에 들어 있는 참조의 형태를 설정합니다.
        Me.sprList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.txtSeekCode)
        Me.PanelControl4.Controls.Add(Me.LabelControl7)
        Me.PanelControl4.Controls.Add(Me.cmbSeek)
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(296, 28)
        Me.PanelControl4.TabIndex = 0
        '
        'txtSeekCode
        '
        Me.txtSeekCode.Location = New System.Drawing.Point(176, 2)
        Me.txtSeekCode.Name = "txtSeekCode"
        Me.txtSeekCode.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtSeekCode.Properties.Appearance.Options.UseFont = True
        Me.txtSeekCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSeekCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSeekCode.Properties.AutoHeight = False
        Me.txtSeekCode.Size = New System.Drawing.Size(115, 22)
        Me.txtSeekCode.TabIndex = 367
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(146, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 22)
        Me.LabelControl7.TabIndex = 369
        Me.LabelControl7.Text = "방법"
        '
        'cmbSeek
        '
        Me.cmbSeek.Location = New System.Drawing.Point(34, 3)
        Me.cmbSeek.Name = "cmbSeek"
        Me.cmbSeek.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSeek.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSeek.Properties.AutoHeight = False
        Me.cmbSeek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeek.Size = New System.Drawing.Size(106, 22)
        Me.cmbSeek.TabIndex = 368
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(5, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(32, 22)
        Me.LabelControl6.TabIndex = 366
        Me.LabelControl6.Text = "방법"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.sprDrugList)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(303, 67)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(807, 841)
        Me.PanelControl3.TabIndex = 364
        '
        'sprDrugList
        '
        Me.sprDrugList.AccessibleDescription = "sprDrugList, Sheet1, Row 0, Column 0"
        Me.sprDrugList.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprDrugList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDrugList.EditModeReplace = True
        Me.sprDrugList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDrugList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprDrugList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprDrugList.Location = New System.Drawing.Point(2, 2)
        Me.sprDrugList.Name = "sprDrugList"
        Me.sprDrugList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDrugList_Sheet1})
        Me.sprDrugList.Size = New System.Drawing.Size(803, 837)
        Me.sprDrugList.TabIndex = 1
        Me.sprDrugList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDrugList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprDrugList.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'sprDrugList_Sheet1
        '
        Me.sprDrugList_Sheet1.Reset()
        Me.sprDrugList_Sheet1.SheetName = "Sheet1"
        '데이터모델을 설정합니다.
        Me.sprDrugList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDrugList_Sheet1.ColumnCount = 19
        Me.sprDrugList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "구분"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "구입일자"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "구입처"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "금액"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "구입량"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "실거래가"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "가중평균가"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "상한단가"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "전산코드"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "입력자"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Auto"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "코드"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "담당자"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "담당이름"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Dup"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "boG"
        Me.sprDrugList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "수정자"
        Me.sprDrugList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.Columns.Get(0).CellType = TextCellType182
        Me.sprDrugList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprDrugList_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprDrugList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprDrugList_Sheet1.Columns.Get(1).CellType = TextCellType183
        Me.sprDrugList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprDrugList_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprDrugList_Sheet1.Columns.Get(1).Width = 120.0!
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprDrugList_Sheet1.Columns.Get(2).CellType = ComboBoxCellType2
        Me.sprDrugList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(2).Label = "구분"
        Me.sprDrugList_Sheet1.Columns.Get(2).Tag = "구분"
        Me.sprDrugList_Sheet1.Columns.Get(2).Width = 80.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2025, 6, 18, 10, 38, 21, 0)
        Me.sprDrugList_Sheet1.Columns.Get(3).CellType = DateTimeCellType1
        Me.sprDrugList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(3).Label = "구입일자"
        Me.sprDrugList_Sheet1.Columns.Get(3).Tag = "구입일자"
        Me.sprDrugList_Sheet1.Columns.Get(3).Width = 70.0!
        CurrencyCellType67.DecimalPlaces = 2
        CurrencyCellType67.FixedPoint = False
        CurrencyCellType67.ShowCurrencySymbol = False
        CurrencyCellType67.ShowSeparator = True
        Me.sprDrugList_Sheet1.Columns.Get(4).CellType = CurrencyCellType67
        Me.sprDrugList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(4).Label = "구입처"
        Me.sprDrugList_Sheet1.Columns.Get(4).Tag = "구입처"
        Me.sprDrugList_Sheet1.Columns.Get(4).Width = 90.0!
        CurrencyCellType68.DecimalPlaces = 2
        CurrencyCellType68.FixedPoint = False
        CurrencyCellType68.ShowCurrencySymbol = False
        CurrencyCellType68.ShowSeparator = True
        Me.sprDrugList_Sheet1.Columns.Get(5).CellType = CurrencyCellType68
        Me.sprDrugList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrugList_Sheet1.Columns.Get(5).Label = "금액"
        Me.sprDrugList_Sheet1.Columns.Get(5).Tag = "금액"
        Me.sprDrugList_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprDrugList_Sheet1.Columns.Get(6).CellType = CurrencyCellType68
        Me.sprDrugList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrugList_Sheet1.Columns.Get(6).Label = "구입량"
        Me.sprDrugList_Sheet1.Columns.Get(6).Tag = "구입량"
        Me.sprDrugList_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprDrugList_Sheet1.Columns.Get(7).CellType = CurrencyCellType68
        Me.sprDrugList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrugList_Sheet1.Columns.Get(7).Label = "실거래가"
        Me.sprDrugList_Sheet1.Columns.Get(7).Tag = "실거래가"
        Me.sprDrugList_Sheet1.Columns.Get(7).Width = 90.0!
        CurrencyCellType69.DecimalPlaces = 2
        CurrencyCellType69.FixedPoint = False
        CurrencyCellType69.ShowCurrencySymbol = False
        CurrencyCellType69.ShowSeparator = True
        Me.sprDrugList_Sheet1.Columns.Get(8).CellType = CurrencyCellType69
        Me.sprDrugList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrugList_Sheet1.Columns.Get(8).Label = "가중평균가"
        Me.sprDrugList_Sheet1.Columns.Get(8).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(8).Tag = "가중평균가"
        Me.sprDrugList_Sheet1.Columns.Get(8).Width = 90.0!
        Me.sprDrugList_Sheet1.Columns.Get(9).CellType = CurrencyCellType69
        Me.sprDrugList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrugList_Sheet1.Columns.Get(9).Label = "상한단가"
        Me.sprDrugList_Sheet1.Columns.Get(9).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(9).Tag = "상한단가"
        Me.sprDrugList_Sheet1.Columns.Get(9).Width = 90.0!
        Me.sprDrugList_Sheet1.Columns.Get(10).CellType = TextCellType184
        Me.sprDrugList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(10).Label = "전산코드"
        Me.sprDrugList_Sheet1.Columns.Get(10).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(10).Tag = "전산코드"
        Me.sprDrugList_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprDrugList_Sheet1.Columns.Get(11).CellType = TextCellType185
        Me.sprDrugList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(11).Label = "입력자"
        Me.sprDrugList_Sheet1.Columns.Get(11).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(11).Tag = "입력자"
        Me.sprDrugList_Sheet1.Columns.Get(12).CellType = TextCellType186
        Me.sprDrugList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(12).Label = "Auto"
        Me.sprDrugList_Sheet1.Columns.Get(12).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(12).Tag = "Auto"
        Me.sprDrugList_Sheet1.Columns.Get(13).CellType = TextCellType187
        Me.sprDrugList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(13).Label = "코드"
        Me.sprDrugList_Sheet1.Columns.Get(13).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(13).Tag = "코드_2"
        Me.sprDrugList_Sheet1.Columns.Get(14).CellType = TextCellType188
        Me.sprDrugList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(14).Label = "담당자"
        Me.sprDrugList_Sheet1.Columns.Get(14).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(14).Tag = "담당자"
        Me.sprDrugList_Sheet1.Columns.Get(15).CellType = TextCellType189
        Me.sprDrugList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrugList_Sheet1.Columns.Get(15).Label = "담당이름"
        Me.sprDrugList_Sheet1.Columns.Get(15).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(15).Tag = "담당이름"
        Me.sprDrugList_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprDrugList_Sheet1.Columns.Get(16).CellType = TextCellType190
        Me.sprDrugList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrugList_Sheet1.Columns.Get(16).Label = "Dup"
        Me.sprDrugList_Sheet1.Columns.Get(16).Locked = True
        Me.sprDrugList_Sheet1.Columns.Get(16).Tag = "Dup"
        Me.sprDrugList_Sheet1.Columns.Get(16).Width = 33.0!
        Me.sprDrugList_Sheet1.Columns.Get(17).CellType = TextCellType191
        Me.sprDrugList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrugList_Sheet1.Columns.Get(17).Label = "boG"
        Me.sprDrugList_Sheet1.Columns.Get(17).Tag = "boG"
        Me.sprDrugList_Sheet1.Columns.Get(17).Width = 33.0!
        Me.sprDrugList_Sheet1.Columns.Get(18).CellType = TextCellType192
        Me.sprDrugList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrugList_Sheet1.Columns.Get(18).Label = "수정자"
        Me.sprDrugList_Sheet1.Columns.Get(18).Tag = "수정자"
        Me.sprDrugList_Sheet1.Columns.Get(18).Visible = False
        Me.sprDrugList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.DefaultStyle.Locked = False
        Me.sprDrugList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDrugList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.Protect = True
        Me.sprDrugList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprDrugList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrugList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrugList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrugList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDrugList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDrugList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrugList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '함수 및 셀에 들어 있는 참조의 형태를 설정합니다.
        Me.sprDrugList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(300, 67)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 841)
        Me.Splitter1.TabIndex = 365
        Me.Splitter1.TabStop = False
        '
        'popDeleteCode
        '
        Me.popDeleteCode.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdSprDrugListSearch)})
        Me.popDeleteCode.Manager = Me.BarManager1
        Me.popDeleteCode.Name = "popDeleteCode"
        '
        'cmdSprDrugListSearch
        '
        Me.cmdSprDrugListSearch.Caption = "조회"
        Me.cmdSprDrugListSearch.Id = 0
        Me.cmdSprDrugListSearch.ImageOptions.Image = CType(resources.GetObject("cmdSprDrugListSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSprDrugListSearch.ImageOptions.LargeImage = CType(resources.GetObject("cmdSprDrugListSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.cmdSprDrugListSearch.Name = "cmdSprDrugListSearch"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdSprDrugListSearch})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1110, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 908)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1110, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 908)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1110, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 908)
        '
        'frmDrug구입내역
        '
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1110, 908)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.IconOptions.Icon = CType(resources.GetObject("frmDrug구입내역.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmDrug구입내역"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "약수가등록"
        Me.Text = "약품(주사)구입내역등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.txtChong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.chkApply.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHospital.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYoyangKiho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOperator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQuarter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.sTabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTabList.ResumeLayout(False)
        Me.TabNavigationPage1.ResumeLayout(False)
        CType(Me.sprList0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage2.ResumeLayout(False)
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.txtSeekCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.sprDrugList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDrugList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
