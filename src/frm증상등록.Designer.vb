<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm증상등록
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

    '참고: Windows Form 디자이너에 다음 프로시저가 필요합니다.
    '다음 코드는 Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm증상등록))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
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
        Me.cmdGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.popDeleteCode = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdCodeDel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.sTabCC = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GeneralSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprJo0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.User가나다1 = New briroLix.user가나다()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtJo = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprJo1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblGubun = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGbSection = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.penal2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtMyung = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlMyung2 = New System.Windows.Forms.Panel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMyung2 = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJinchal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblJinchal = New DevExpress.XtraEditors.LabelControl()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabCC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabCC.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GeneralSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJo0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.DetailSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJo1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGbSection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.penal2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.penal2.SuspendLayout()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMyung2.SuspendLayout()
        CType(Me.txtMyung2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1081, 37)
        Me.pnlTop.TabIndex = 344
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
        Me.StackPanel1.Controls.Add(Me.cmdGroup)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(688, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(391, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(315, 1)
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
        Me.cmdCancel.Location = New System.Drawing.Point(238, 1)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageOptions.Image = CType(resources.GetObject("cmdDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(161, 1)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 104
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(84, 1)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 108
        Me.cmdSave.Text = "저장&S"
        '
        'cmdGroup
        '
        Me.cmdGroup.Appearance.Options.UseFont = True
        Me.cmdGroup.ImageOptions.Image = CType(resources.GetObject("cmdGroup.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGroup.Location = New System.Drawing.Point(7, 1)
        Me.cmdGroup.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdGroup.Name = "cmdGroup"
        Me.cmdGroup.Size = New System.Drawing.Size(75, 30)
        Me.cmdGroup.TabIndex = 5
        Me.cmdGroup.Text = "기초등록"
        '
        'popDeleteCode
        '
        Me.popDeleteCode.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCodeDel)})
        Me.popDeleteCode.Manager = Me.BarManager1
        Me.popDeleteCode.Name = "popDeleteCode"
        '
        'cmdCodeDel
        '
        Me.cmdCodeDel.Caption = "코드삭제"
        Me.cmdCodeDel.Id = 0
        Me.cmdCodeDel.ImageOptions.Image = CType(resources.GetObject("cmdCodeDel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCodeDel.ImageOptions.LargeImage = CType(resources.GetObject("cmdCodeDel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.cmdCodeDel.Name = "cmdCodeDel"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdCodeDel})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1081, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 745)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1081, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 745)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1081, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 745)
        '
        'sTabCC
        '
        Me.sTabCC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sTabCC.Location = New System.Drawing.Point(0, 43)
        Me.sTabCC.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.sTabCC.LookAndFeel.UseDefaultLookAndFeel = False
        Me.sTabCC.Name = "sTabCC"
        Me.sTabCC.SelectedTabPage = Me.XtraTabPage1
        Me.sTabCC.Size = New System.Drawing.Size(595, 674)
        Me.sTabCC.TabIndex = 273
        Me.sTabCC.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.Panel1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(589, 647)
        Me.XtraTabPage1.Text = "코드별"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel1.Controls.Add(Me.GeneralSpread)
        Me.Panel1.Controls.Add(Me.User가나다1)
        Me.Panel1.Controls.Add(Me.StackPanel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(589, 647)
        Me.Panel1.TabIndex = 259
        '
        'GeneralSpread
        '
        Me.GeneralSpread.AccessibleDescription = ""
        Me.GeneralSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralSpread.Location = New System.Drawing.Point(23, 32)
        Me.GeneralSpread.Name = "GeneralSpread"
        Me.GeneralSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJo0_Sheet1})
        Me.GeneralSpread.Size = New System.Drawing.Size(566, 615)
        Me.GeneralSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.GeneralSpread.TabIndex = 255
        Me.GeneralSpread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprJo0_Sheet1
        '
        Me.sprJo0_Sheet1.Reset()
        Me.sprJo0_Sheet1.SheetName = "Sheet1"
        Me.sprJo0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJo0_Sheet1.ColumnCount = 13
        Me.sprJo0_Sheet1.RowCount = 0
        Me.sprJo0_Sheet1.RowHeader.ColumnCount = 0
        Me.sprJo0_Sheet1.ActiveColumnIndex = -1
        Me.sprJo0_Sheet1.ActiveRowIndex = -1
        Me.sprJo0_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJo0_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 3).Tag = "증상내용"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "증상내용"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "간호활동"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "분류"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "분류명칭"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "중분류"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "중분류명"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "소분류"
        Me.sprJo0_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "소분류명"
        Me.sprJo0_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprJo0_Sheet1.Columns.Get(0).Label = "구분"
        Me.sprJo0_Sheet1.Columns.Get(0).Tag = "구분"
        Me.sprJo0_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprJo0_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprJo0_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprJo0_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprJo0_Sheet1.Columns.Get(2).Label = "이름"
        Me.sprJo0_Sheet1.Columns.Get(2).Tag = "이름"
        Me.sprJo0_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprJo0_Sheet1.Columns.Get(3).Label = "증상내용"
        Me.sprJo0_Sheet1.Columns.Get(3).TabStop = True
        Me.sprJo0_Sheet1.Columns.Get(3).Tag = "증상내용"
        Me.sprJo0_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(3).Width = 200.0!
        Me.sprJo0_Sheet1.Columns.Get(4).Label = "간호활동"
        Me.sprJo0_Sheet1.Columns.Get(4).Tag = "간호활동"
        Me.sprJo0_Sheet1.Columns.Get(4).Width = 200.0!
        Me.sprJo0_Sheet1.Columns.Get(5).CellType = TextCellType5
        Me.sprJo0_Sheet1.Columns.Get(5).Label = "분류"
        Me.sprJo0_Sheet1.Columns.Get(5).Locked = False
        Me.sprJo0_Sheet1.Columns.Get(5).Tag = "분류"
        Me.sprJo0_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.sprJo0_Sheet1.Columns.Get(6).Label = "분류명칭"
        Me.sprJo0_Sheet1.Columns.Get(6).Tag = "분류명칭"
        Me.sprJo0_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(6).Width = 100.0!
        Me.sprJo0_Sheet1.Columns.Get(7).CellType = TextCellType7
        Me.sprJo0_Sheet1.Columns.Get(7).Label = "진료실"
        Me.sprJo0_Sheet1.Columns.Get(7).Tag = "진료실"
        Me.sprJo0_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprJo0_Sheet1.Columns.Get(8).CellType = TextCellType8
        Me.sprJo0_Sheet1.Columns.Get(8).Label = "UserName"
        Me.sprJo0_Sheet1.Columns.Get(8).Tag = "UserName"
        Me.sprJo0_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprJo0_Sheet1.Columns.Get(9).CellType = TextCellType9
        Me.sprJo0_Sheet1.Columns.Get(9).Label = "중분류"
        Me.sprJo0_Sheet1.Columns.Get(9).Tag = "중분류"
        Me.sprJo0_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(10).CellType = TextCellType10
        Me.sprJo0_Sheet1.Columns.Get(10).Label = "중분류명"
        Me.sprJo0_Sheet1.Columns.Get(10).Tag = "중분류명"
        Me.sprJo0_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(10).Width = 100.0!
        Me.sprJo0_Sheet1.Columns.Get(11).CellType = TextCellType11
        Me.sprJo0_Sheet1.Columns.Get(11).Label = "소분류"
        Me.sprJo0_Sheet1.Columns.Get(11).Tag = "소분류"
        Me.sprJo0_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(12).CellType = TextCellType12
        Me.sprJo0_Sheet1.Columns.Get(12).Label = "소분류명"
        Me.sprJo0_Sheet1.Columns.Get(12).Tag = "소분류명"
        Me.sprJo0_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJo0_Sheet1.Columns.Get(12).Width = 100.0!
        Me.sprJo0_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.DefaultStyle.Locked = False
        Me.sprJo0_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprJo0_Sheet1.Protect = True
        Me.sprJo0_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJo0_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprJo0_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprJo0_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo0_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo0_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJo0_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprJo0_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo0_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'User가나다1
        '
        Me.User가나다1.Dock = System.Windows.Forms.DockStyle.Left
        Me.User가나다1.Location = New System.Drawing.Point(0, 32)
        Me.User가나다1.Name = "User가나다1"
        Me.User가나다1.Size = New System.Drawing.Size(23, 615)
        Me.User가나다1.TabIndex = 259
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl2)
        Me.StackPanel3.Controls.Add(Me.cmbGubun)
        Me.StackPanel3.Controls.Add(Me.LabelControl1)
        Me.StackPanel3.Controls.Add(Me.txtJo)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(589, 32)
        Me.StackPanel3.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(61, 23)
        Me.LabelControl2.TabIndex = 258
        Me.LabelControl2.Tag = "-h"
        Me.LabelControl2.Text = "분류"
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(70, 4)
        Me.cmbGubun.MenuManager = Me.BarManager1
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGubun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGubun.Properties.AutoHeight = False
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Size = New System.Drawing.Size(133, 23)
        Me.cmbGubun.TabIndex = 15
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(209, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 23)
        Me.LabelControl1.TabIndex = 256
        Me.LabelControl1.Tag = "-h"
        Me.LabelControl1.Text = "명칭"
        '
        'txtJo
        '
        Me.txtJo.Location = New System.Drawing.Point(276, 5)
        Me.txtJo.Name = "txtJo"
        Me.txtJo.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtJo.Properties.Appearance.Options.UseFont = True
        Me.txtJo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtJo.Properties.AutoHeight = False
        Me.txtJo.Size = New System.Drawing.Size(310, 22)
        Me.StackPanel3.SetStretched(Me.txtJo, True)
        Me.txtJo.TabIndex = 16
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.DetailSpread)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(589, 647)
        Me.XtraTabPage2.Text = "분류별"
        '
        'DetailSpread
        '
        Me.DetailSpread.AccessibleDescription = "sprJo1, Sheet1, Row 0, Column 0, "
        Me.DetailSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailSpread.Location = New System.Drawing.Point(0, 0)
        Me.DetailSpread.Name = "DetailSpread"
        Me.DetailSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJo1_Sheet1})
        Me.DetailSpread.Size = New System.Drawing.Size(589, 647)
        Me.DetailSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.DetailSpread.TabIndex = 2
        '
        'sprJo1_Sheet1
        '
        Me.sprJo1_Sheet1.Reset()
        Me.sprJo1_Sheet1.SheetName = "Sheet1"
        Me.sprJo1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJo1_Sheet1.ColumnCount = 22
        Me.sprJo1_Sheet1.RowCount = 100
        Me.sprJo1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJo1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "진료실"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "대분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "중분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "소분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "이름"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "증상내용"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "간호활동"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "대분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "중분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "소분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "코드"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "구"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "진료실명"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "대분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "중분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "소분류"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "R"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "R"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "R"
        Me.sprJo1_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "CHK"
        Me.sprJo1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        TextCellType13.Multiline = True
        TextCellType13.ReadOnly = True
        TextCellType13.WordWrap = True
        Me.sprJo1_Sheet1.Columns.Get(0).CellType = TextCellType13
        Me.sprJo1_Sheet1.Columns.Get(0).Label = "진료실"
        Me.sprJo1_Sheet1.Columns.Get(0).Locked = False
        Me.sprJo1_Sheet1.Columns.Get(0).Tag = "진료실"
        Me.sprJo1_Sheet1.Columns.Get(0).Width = 20.0!
        TextCellType14.Multiline = True
        TextCellType14.ReadOnly = True
        TextCellType14.WordWrap = True
        Me.sprJo1_Sheet1.Columns.Get(1).CellType = TextCellType14
        Me.sprJo1_Sheet1.Columns.Get(1).Label = "대분류"
        Me.sprJo1_Sheet1.Columns.Get(1).Locked = False
        Me.sprJo1_Sheet1.Columns.Get(1).Tag = "대분류"
        Me.sprJo1_Sheet1.Columns.Get(1).Width = 20.0!
        TextCellType15.Multiline = True
        TextCellType15.ReadOnly = True
        TextCellType15.WordWrap = True
        Me.sprJo1_Sheet1.Columns.Get(2).CellType = TextCellType15
        Me.sprJo1_Sheet1.Columns.Get(2).Label = "중분류"
        Me.sprJo1_Sheet1.Columns.Get(2).Locked = False
        Me.sprJo1_Sheet1.Columns.Get(2).Tag = "중분류"
        Me.sprJo1_Sheet1.Columns.Get(2).Width = 20.0!
        TextCellType16.Multiline = True
        TextCellType16.ReadOnly = True
        TextCellType16.WordWrap = True
        Me.sprJo1_Sheet1.Columns.Get(3).CellType = TextCellType16
        Me.sprJo1_Sheet1.Columns.Get(3).Label = "소분류"
        Me.sprJo1_Sheet1.Columns.Get(3).Locked = False
        Me.sprJo1_Sheet1.Columns.Get(3).Tag = "소분류"
        Me.sprJo1_Sheet1.Columns.Get(3).Width = 20.0!
        TextCellType17.Multiline = True
        TextCellType17.ReadOnly = True
        TextCellType17.WordWrap = True
        Me.sprJo1_Sheet1.Columns.Get(4).CellType = TextCellType17
        Me.sprJo1_Sheet1.Columns.Get(4).Label = "이름"
        Me.sprJo1_Sheet1.Columns.Get(4).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(4).Tag = "이름"
        Me.sprJo1_Sheet1.Columns.Get(4).Width = 113.0!
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.Multiline = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprJo1_Sheet1.Columns.Get(5).CellType = GcTextBoxCellType1
        Me.sprJo1_Sheet1.Columns.Get(5).Label = "증상내용"
        Me.sprJo1_Sheet1.Columns.Get(5).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(5).Tag = "증상내용"
        Me.sprJo1_Sheet1.Columns.Get(5).Width = 176.0!
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.Multiline = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprJo1_Sheet1.Columns.Get(6).CellType = GcTextBoxCellType2
        Me.sprJo1_Sheet1.Columns.Get(6).Label = "간호활동"
        Me.sprJo1_Sheet1.Columns.Get(6).Tag = "간호활동"
        Me.sprJo1_Sheet1.Columns.Get(6).Width = 176.0!
        Me.sprJo1_Sheet1.Columns.Get(7).CellType = TextCellType18
        Me.sprJo1_Sheet1.Columns.Get(7).Label = "진료실"
        Me.sprJo1_Sheet1.Columns.Get(7).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(7).Tag = "진료실"
        Me.sprJo1_Sheet1.Columns.Get(8).CellType = TextCellType19
        Me.sprJo1_Sheet1.Columns.Get(8).Label = "대분류"
        Me.sprJo1_Sheet1.Columns.Get(8).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(8).Tag = "대분류1"
        Me.sprJo1_Sheet1.Columns.Get(9).CellType = TextCellType20
        Me.sprJo1_Sheet1.Columns.Get(9).Label = "중분류"
        Me.sprJo1_Sheet1.Columns.Get(9).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(9).Tag = "중분류1"
        Me.sprJo1_Sheet1.Columns.Get(10).CellType = TextCellType21
        Me.sprJo1_Sheet1.Columns.Get(10).Label = "소분류"
        Me.sprJo1_Sheet1.Columns.Get(10).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(10).Tag = "소분류1"
        Me.sprJo1_Sheet1.Columns.Get(11).CellType = TextCellType22
        Me.sprJo1_Sheet1.Columns.Get(11).Label = "코드"
        Me.sprJo1_Sheet1.Columns.Get(11).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(11).Tag = "코드"
        Me.sprJo1_Sheet1.Columns.Get(12).CellType = TextCellType23
        Me.sprJo1_Sheet1.Columns.Get(12).Label = "구"
        Me.sprJo1_Sheet1.Columns.Get(12).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(12).Tag = "구"
        Me.sprJo1_Sheet1.Columns.Get(13).CellType = TextCellType24
        Me.sprJo1_Sheet1.Columns.Get(13).Label = "진료실명"
        Me.sprJo1_Sheet1.Columns.Get(13).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(13).Tag = "진료실명"
        Me.sprJo1_Sheet1.Columns.Get(14).CellType = TextCellType25
        Me.sprJo1_Sheet1.Columns.Get(14).Label = "대분류"
        Me.sprJo1_Sheet1.Columns.Get(14).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(14).Tag = "대분류2"
        Me.sprJo1_Sheet1.Columns.Get(15).CellType = TextCellType26
        Me.sprJo1_Sheet1.Columns.Get(15).Label = "중분류"
        Me.sprJo1_Sheet1.Columns.Get(15).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(15).Tag = "중분류2"
        Me.sprJo1_Sheet1.Columns.Get(16).CellType = TextCellType27
        Me.sprJo1_Sheet1.Columns.Get(16).Label = "소분류"
        Me.sprJo1_Sheet1.Columns.Get(16).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(16).Tag = "소분류2"
        Me.sprJo1_Sheet1.Columns.Get(17).CellType = TextCellType28
        Me.sprJo1_Sheet1.Columns.Get(17).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(17).Tag = "R"
        Me.sprJo1_Sheet1.Columns.Get(17).Width = 30.0!
        Me.sprJo1_Sheet1.Columns.Get(18).CellType = TextCellType29
        Me.sprJo1_Sheet1.Columns.Get(18).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(18).Tag = "R1"
        Me.sprJo1_Sheet1.Columns.Get(18).Width = 30.0!
        Me.sprJo1_Sheet1.Columns.Get(19).CellType = TextCellType30
        Me.sprJo1_Sheet1.Columns.Get(19).Label = "R"
        Me.sprJo1_Sheet1.Columns.Get(19).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(19).Tag = "R2"
        Me.sprJo1_Sheet1.Columns.Get(19).Width = 30.0!
        Me.sprJo1_Sheet1.Columns.Get(20).CellType = TextCellType31
        Me.sprJo1_Sheet1.Columns.Get(20).Label = "R"
        Me.sprJo1_Sheet1.Columns.Get(20).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(20).Tag = "R3"
        Me.sprJo1_Sheet1.Columns.Get(20).Width = 30.0!
        Me.sprJo1_Sheet1.Columns.Get(21).CellType = TextCellType32
        Me.sprJo1_Sheet1.Columns.Get(21).Label = "CHK"
        Me.sprJo1_Sheet1.Columns.Get(21).Locked = True
        Me.sprJo1_Sheet1.Columns.Get(21).Tag = "CHK"
        Me.sprJo1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.DefaultStyle.Locked = False
        Me.sprJo1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.Protect = True
        Me.sprJo1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJo1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJo1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJo1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJo1_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprJo1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJo1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJo1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTitle.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblTitle.ImageOptions.SvgImage = CType(resources.GetObject("lblTitle.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lblTitle.Location = New System.Drawing.Point(6, 4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(125, 36)
        Me.lblTitle.TabIndex = 259
        Me.lblTitle.Tag = "-h-t "
        Me.lblTitle.Text = "증상분류"
        '
        'lblGubun
        '
        Me.lblGubun.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblGubun.Appearance.Options.UseFont = True
        Me.lblGubun.Appearance.Options.UseTextOptions = True
        Me.lblGubun.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGubun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGubun.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGubun.ImageOptions.Image = CType(resources.GetObject("lblGubun.ImageOptions.Image"), System.Drawing.Image)
        Me.lblGubun.Location = New System.Drawing.Point(365, 11)
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.Size = New System.Drawing.Size(61, 23)
        Me.lblGubun.TabIndex = 261
        Me.lblGubun.Tag = "-h"
        Me.lblGubun.Text = "구분"
        '
        'cmbGbSection
        '
        Me.cmbGbSection.Location = New System.Drawing.Point(432, 11)
        Me.cmbGbSection.MenuManager = Me.BarManager1
        Me.cmbGbSection.Name = "cmbGbSection"
        Me.cmbGbSection.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGbSection.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGbSection.Properties.AutoHeight = False
        Me.cmbGbSection.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGbSection.Size = New System.Drawing.Size(133, 23)
        Me.cmbGbSection.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.sTabCC)
        Me.PanelControl1.Controls.Add(Me.lblGubun)
        Me.PanelControl1.Controls.Add(Me.cmbGbSection)
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1081, 708)
        Me.PanelControl1.TabIndex = 349
        '
        'penal2
        '
        Me.penal2.Controls.Add(Me.txtMyung)
        Me.penal2.Controls.Add(Me.pnlMyung2)
        Me.penal2.Controls.Add(Me.LabelControl9)
        Me.penal2.Controls.Add(Me.txtName)
        Me.penal2.Controls.Add(Me.txtCode)
        Me.penal2.Controls.Add(Me.LabelControl8)
        Me.penal2.Controls.Add(Me.LabelControl7)
        Me.penal2.Controls.Add(Me.cmbSGroup)
        Me.penal2.Controls.Add(Me.LabelControl6)
        Me.penal2.Controls.Add(Me.cmbMGroup)
        Me.penal2.Controls.Add(Me.LabelControl5)
        Me.penal2.Controls.Add(Me.cmbLGroup)
        Me.penal2.Controls.Add(Me.LabelControl4)
        Me.penal2.Controls.Add(Me.cmbJinchal)
        Me.penal2.Controls.Add(Me.lblJinchal)
        Me.penal2.Dock = System.Windows.Forms.DockStyle.Right
        Me.penal2.Location = New System.Drawing.Point(596, 37)
        Me.penal2.Name = "penal2"
        Me.penal2.Size = New System.Drawing.Size(485, 708)
        Me.penal2.TabIndex = 350
        '
        'txtMyung
        '
        Me.txtMyung.Location = New System.Drawing.Point(18, 243)
        Me.txtMyung.MenuManager = Me.BarManager1
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMyung.Size = New System.Drawing.Size(455, 206)
        Me.txtMyung.TabIndex = 272
        '
        'pnlMyung2
        '
        Me.pnlMyung2.Controls.Add(Me.LabelControl3)
        Me.pnlMyung2.Controls.Add(Me.txtMyung2)
        Me.pnlMyung2.Location = New System.Drawing.Point(6, 448)
        Me.pnlMyung2.Name = "pnlMyung2"
        Me.pnlMyung2.Size = New System.Drawing.Size(477, 253)
        Me.pnlMyung2.TabIndex = 275
        Me.pnlMyung2.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(78, 22)
        Me.LabelControl3.TabIndex = 273
        Me.LabelControl3.Tag = "-h"
        Me.LabelControl3.Text = "간호활동"
        '
        'txtMyung2
        '
        Me.txtMyung2.Location = New System.Drawing.Point(15, 31)
        Me.txtMyung2.MenuManager = Me.BarManager1
        Me.txtMyung2.Name = "txtMyung2"
        Me.txtMyung2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMyung2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMyung2.Size = New System.Drawing.Size(455, 206)
        Me.txtMyung2.TabIndex = 274
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(9, 215)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(78, 22)
        Me.LabelControl9.TabIndex = 272
        Me.LabelControl9.Tag = "-h"
        Me.LabelControl9.Text = "증상내용"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(87, 100)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtName.Properties.Appearance.Options.UseFont = True
        Me.txtName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtName.Properties.AutoHeight = False
        Me.txtName.Size = New System.Drawing.Size(133, 22)
        Me.txtName.TabIndex = 264
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(87, 72)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCode.Properties.AutoHeight = False
        Me.txtCode.Size = New System.Drawing.Size(133, 22)
        Me.txtCode.TabIndex = 263
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(6, 100)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(75, 22)
        Me.LabelControl8.TabIndex = 270
        Me.LabelControl8.Tag = "-h"
        Me.LabelControl8.Text = "이름"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(6, 72)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 22)
        Me.LabelControl7.TabIndex = 269
        Me.LabelControl7.Tag = "-h"
        Me.LabelControl7.Text = "코드"
        '
        'cmbSGroup
        '
        Me.cmbSGroup.Location = New System.Drawing.Point(87, 186)
        Me.cmbSGroup.MenuManager = Me.BarManager1
        Me.cmbSGroup.Name = "cmbSGroup"
        Me.cmbSGroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSGroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSGroup.Properties.AutoHeight = False
        Me.cmbSGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSGroup.Size = New System.Drawing.Size(133, 23)
        Me.cmbSGroup.TabIndex = 268
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(6, 186)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 22)
        Me.LabelControl6.TabIndex = 267
        Me.LabelControl6.Tag = "-h"
        Me.LabelControl6.Text = "소분류"
        '
        'cmbMGroup
        '
        Me.cmbMGroup.Location = New System.Drawing.Point(87, 157)
        Me.cmbMGroup.MenuManager = Me.BarManager1
        Me.cmbMGroup.Name = "cmbMGroup"
        Me.cmbMGroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMGroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMGroup.Properties.AutoHeight = False
        Me.cmbMGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMGroup.Size = New System.Drawing.Size(133, 23)
        Me.cmbMGroup.TabIndex = 267
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(6, 157)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(75, 22)
        Me.LabelControl5.TabIndex = 265
        Me.LabelControl5.Tag = "-h"
        Me.LabelControl5.Text = "중분류"
        '
        'cmbLGroup
        '
        Me.cmbLGroup.Location = New System.Drawing.Point(87, 128)
        Me.cmbLGroup.MenuManager = Me.BarManager1
        Me.cmbLGroup.Name = "cmbLGroup"
        Me.cmbLGroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLGroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbLGroup.Properties.AutoHeight = False
        Me.cmbLGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLGroup.Size = New System.Drawing.Size(133, 23)
        Me.cmbLGroup.TabIndex = 266
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(6, 128)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(75, 22)
        Me.LabelControl4.TabIndex = 263
        Me.LabelControl4.Tag = "-h"
        Me.LabelControl4.Text = "대분류"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.Location = New System.Drawing.Point(87, 43)
        Me.cmbJinchal.MenuManager = Me.BarManager1
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbJinchal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbJinchal.Properties.AutoHeight = False
        Me.cmbJinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJinchal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbJinchal.Size = New System.Drawing.Size(133, 23)
        Me.cmbJinchal.TabIndex = 253
        '
        'lblJinchal
        '
        Me.lblJinchal.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblJinchal.Appearance.Options.UseFont = True
        Me.lblJinchal.Appearance.Options.UseTextOptions = True
        Me.lblJinchal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblJinchal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblJinchal.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblJinchal.ImageOptions.Image = CType(resources.GetObject("lblJinchal.ImageOptions.Image"), System.Drawing.Image)
        Me.lblJinchal.Location = New System.Drawing.Point(6, 43)
        Me.lblJinchal.Name = "lblJinchal"
        Me.lblJinchal.Size = New System.Drawing.Size(75, 23)
        Me.lblJinchal.TabIndex = 261
        Me.lblJinchal.Tag = "-h"
        Me.lblJinchal.Text = "진료실"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(593, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 708)
        Me.Splitter1.TabIndex = 351
        Me.Splitter1.TabStop = False
        '
        'frm증상등록
        '
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1081, 745)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.penal2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frm증상등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2514, 1506)
        Me.Name = "frm증상등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "증상등록"
        Me.Text = "증상등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTabCC.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GeneralSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJo0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.DetailSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJo1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGbSection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.penal2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.penal2.ResumeLayout(False)
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMyung2.ResumeLayout(False)
        CType(Me.txtMyung2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
