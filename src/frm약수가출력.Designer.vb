<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약수가출력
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm약수가출력))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim EnhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedFocusIndicatorRenderer3 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedFocusIndicatorRenderer4 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer7 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer8 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.optHPnl = New System.Windows.Forms.Panel()
        Me.chkHyangJ = New System.Windows.Forms.CheckBox()
        Me.chkHyangG = New System.Windows.Forms.CheckBox()
        Me.chkMa = New System.Windows.Forms.CheckBox()
        Me.chkHyang = New System.Windows.Forms.CheckBox()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdprintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOk = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.YsRepListControl1 = New briroLix.YsRepListControl()
        Me.sprAnjun = New FarPoint.Win.Spread.FpSpread()
        Me.sprAnjun_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprDur = New FarPoint.Win.Spread.FpSpread()
        Me.sprDur_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprBe = New FarPoint.Win.Spread.FpSpread()
        Me.sprBe_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprAge = New FarPoint.Win.Spread.FpSpread()
        Me.sprAge_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprYs = New FarPoint.Win.Spread.FpSpread()
        Me.sprYs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.bar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.pnlSEcmb = New DevExpress.XtraEditors.PanelControl()
        Me.cmbEnd = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbStart = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlAge = New DevExpress.XtraEditors.PanelControl()
        Me.txtEage = New DevExpress.XtraEditors.TextEdit()
        Me.cmbEage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSage = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtiEymd = New DevExpress.XtraEditors.DateEdit()
        Me.dtiSymd = New DevExpress.XtraEditors.DateEdit()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlMenu = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSearch = New DevExpress.XtraEditors.PanelControl()
        Me.cmbBigub = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlChYmd = New DevExpress.XtraEditors.PanelControl()
        Me.cmbWi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlSEtxt = New DevExpress.XtraEditors.PanelControl()
        Me.txtStart = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnd = New DevExpress.XtraEditors.TextEdit()
        Me.lbBogu = New DevExpress.XtraEditors.LabelControl()
        Me.cmdEnd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdStart = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbYak = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbWon = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJungji = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbWi = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.rbYsRep = New System.Windows.Forms.RadioButton()
        Me.optCodePnl = New System.Windows.Forms.Panel()
        Me.optCodeAll = New System.Windows.Forms.RadioButton()
        Me.optCodeWi = New System.Windows.Forms.RadioButton()
        Me.optCodeChi = New System.Windows.Forms.RadioButton()
        Me.optCodeHeng = New System.Windows.Forms.RadioButton()
        Me.optCodeHyul = New System.Windows.Forms.RadioButton()
        Me.optCodeJang = New System.Windows.Forms.RadioButton()
        Me.optCodewan = New System.Windows.Forms.RadioButton()
        Me.optCodeJeong = New System.Windows.Forms.RadioButton()
        Me.optCodeYak = New System.Windows.Forms.RadioButton()
        Me.optCodeLaw = New System.Windows.Forms.RadioButton()
        Me.optCodeBoHoon = New System.Windows.Forms.RadioButton()
        Me.optCodeBoHeom = New System.Windows.Forms.RadioButton()
        Me.optWitak = New System.Windows.Forms.RadioButton()
        Me.optBesu = New System.Windows.Forms.RadioButton()
        Me.optYakGuk = New System.Windows.Forms.RadioButton()
        Me.optKibon2 = New System.Windows.Forms.RadioButton()
        Me.optKibon1 = New System.Windows.Forms.RadioButton()
        Me.optImbu = New System.Windows.Forms.RadioButton()
        Me.optAnjun = New System.Windows.Forms.RadioButton()
        Me.optAge = New System.Windows.Forms.RadioButton()
        Me.optDur = New System.Windows.Forms.RadioButton()
        Me.optH = New System.Windows.Forms.RadioButton()
        Me.optSungbun = New System.Windows.Forms.RadioButton()
        Me.optBigub = New System.Windows.Forms.RadioButton()
        Me.optCompany = New System.Windows.Forms.RadioButton()
        Me.optChYmd = New System.Windows.Forms.RadioButton()
        Me.optYakga = New System.Windows.Forms.RadioButton()
        Me.optBr = New System.Windows.Forms.RadioButton()
        Me.optYcode = New System.Windows.Forms.RadioButton()
        Me.optHcode = New System.Windows.Forms.RadioButton()
        Me.optMyung = New System.Windows.Forms.RadioButton()
        Me.optCode = New System.Windows.Forms.RadioButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.optPart = New System.Windows.Forms.RadioButton()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtiYmd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlSELb = New DevExpress.Utils.Layout.StackPanel()
        Me.optHPnl.SuspendLayout()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprAnjun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAnjun_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDur_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBe_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAge_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSEcmb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEcmb.SuspendLayout()
        CType(Me.cmbEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAge.SuspendLayout()
        CType(Me.txtEage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        CType(Me.pnlSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        CType(Me.cmbBigub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlChYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChYmd.SuspendLayout()
        CType(Me.cmbWi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSEtxt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEtxt.SuspendLayout()
        CType(Me.txtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJungji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.optCodePnl.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSELb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSELb.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(365, 11)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(0, 12)
        Me.lblSize.TabIndex = 1
        Me.lblSize.Visible = False
        '
        'optHPnl
        '
        Me.optHPnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.optHPnl.Controls.Add(Me.chkHyangJ)
        Me.optHPnl.Controls.Add(Me.chkHyangG)
        Me.optHPnl.Controls.Add(Me.chkMa)
        Me.optHPnl.Controls.Add(Me.chkHyang)
        Me.optHPnl.Location = New System.Drawing.Point(144, 253)
        Me.optHPnl.Name = "optHPnl"
        Me.optHPnl.Size = New System.Drawing.Size(132, 88)
        Me.optHPnl.TabIndex = 26
        Me.optHPnl.Visible = False
        '
        'chkHyangJ
        '
        Me.chkHyangJ.AutoSize = True
        Me.chkHyangJ.Location = New System.Drawing.Point(7, 69)
        Me.chkHyangJ.Name = "chkHyangJ"
        Me.chkHyangJ.Size = New System.Drawing.Size(118, 16)
        Me.chkHyangJ.TabIndex = 25
        Me.chkHyangJ.Text = "4 향정신병주사제"
        Me.chkHyangJ.UseVisualStyleBackColor = True
        '
        'chkHyangG
        '
        Me.chkHyangG.AutoSize = True
        Me.chkHyangG.Location = New System.Drawing.Point(7, 46)
        Me.chkHyangG.Name = "chkHyangG"
        Me.chkHyangG.Size = New System.Drawing.Size(94, 16)
        Me.chkHyangG.TabIndex = 24
        Me.chkHyangG.Text = "3 향결핵약제"
        Me.chkHyangG.UseVisualStyleBackColor = True
        '
        'chkMa
        '
        Me.chkMa.AutoSize = True
        Me.chkMa.Location = New System.Drawing.Point(7, 24)
        Me.chkMa.Name = "chkMa"
        Me.chkMa.Size = New System.Drawing.Size(58, 16)
        Me.chkMa.TabIndex = 23
        Me.chkMa.Text = "2 마약"
        Me.chkMa.UseVisualStyleBackColor = True
        '
        'chkHyang
        '
        Me.chkHyang.AutoSize = True
        Me.chkHyang.Location = New System.Drawing.Point(7, 1)
        Me.chkHyang.Name = "chkHyang"
        Me.chkHyang.Size = New System.Drawing.Size(58, 16)
        Me.chkHyang.TabIndex = 22
        Me.chkHyang.Text = "1 향정"
        Me.chkHyang.UseVisualStyleBackColor = True
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblSize)
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1337, 37)
        Me.pnlTop.TabIndex = 334
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.cmdExcel)
        Me.StackPanel2.Controls.Add(Me.cmdPrint)
        Me.StackPanel2.Controls.Add(Me.cmdprintPreview)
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
        'cmdprintPreview
        '
        Me.cmdprintPreview.Appearance.Options.UseFont = True
        Me.cmdprintPreview.ImageOptions.Image = CType(resources.GetObject("cmdprintPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdprintPreview.Location = New System.Drawing.Point(155, 1)
        Me.cmdprintPreview.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdprintPreview.Name = "cmdprintPreview"
        Me.cmdprintPreview.Size = New System.Drawing.Size(75, 30)
        Me.cmdprintPreview.TabIndex = 102
        Me.cmdprintPreview.Text = "미리보기"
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
        Me.StackPanel1.Controls.Add(Me.cmdOk)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(1099, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(236, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(160, 1)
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
        Me.cmdCancel.Location = New System.Drawing.Point(83, 1)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdOk
        '
        Me.cmdOk.Appearance.Options.UseFont = True
        Me.cmdOk.ImageOptions.Image = CType(resources.GetObject("cmdOk.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOk.Location = New System.Drawing.Point(6, 1)
        Me.cmdOk.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 30)
        Me.cmdOk.TabIndex = 104
        Me.cmdOk.Text = "시작&A"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.YsRepListControl1)
        Me.PanelControl1.Controls.Add(Me.sprAnjun)
        Me.PanelControl1.Controls.Add(Me.sprDur)
        Me.PanelControl1.Controls.Add(Me.sprBe)
        Me.PanelControl1.Controls.Add(Me.sprAge)
        Me.PanelControl1.Controls.Add(Me.sprYs)
        Me.PanelControl1.Controls.Add(Me.bar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(235, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1102, 871)
        Me.PanelControl1.TabIndex = 335
        '
        'YsRepListControl1
        '
        Me.YsRepListControl1.Location = New System.Drawing.Point(43, 455)
        Me.YsRepListControl1.Name = "YsRepListControl1"
        Me.YsRepListControl1.Size = New System.Drawing.Size(582, 242)
        Me.YsRepListControl1.TabIndex = 12
        Me.YsRepListControl1.Visible = False
        '
        'sprAnjun
        '
        Me.sprAnjun.AccessibleDescription = "sprAnjun, Sheet1, Row 0, Column 0"
        Me.sprAnjun.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprAnjun.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAnjun.HorizontalScrollBar.Name = ""
        Me.sprAnjun.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprAnjun.Location = New System.Drawing.Point(7, 313)
        Me.sprAnjun.Name = "sprAnjun"
        Me.sprAnjun.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAnjun_Sheet1})
        Me.sprAnjun.Size = New System.Drawing.Size(897, 100)
        Me.sprAnjun.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAnjun.TabIndex = 10
        Me.sprAnjun.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAnjun.VerticalScrollBar.Name = ""
        Me.sprAnjun.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprAnjun.Visible = False
        Me.sprAnjun.SetViewportTopRow(0, 0, 18)
        '
        'sprAnjun_Sheet1
        '
        Me.sprAnjun_Sheet1.Reset()
        Me.sprAnjun_Sheet1.SheetName = "Sheet1"
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprAnjun_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAnjun_Sheet1.ColumnCount = 5
        Me.sprAnjun_Sheet1.ColumnHeader.RowCount = 2
        Me.sprAnjun_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprAnjun_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAnjun_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAnjun_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "사용자코드"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 3).Tag = "적용일자"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "적용일자"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 4).Tag = "중지일자"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "적용일자"
        Me.sprAnjun_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "중지일자"
        Me.sprAnjun_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAnjun_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAnjun_Sheet1.Columns.Get(0).Tag = "사용자코드"
        Me.sprAnjun_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprAnjun_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAnjun_Sheet1.Columns.Get(1).Tag = "전산코드"
        Me.sprAnjun_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprAnjun_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAnjun_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprAnjun_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(2).Width = 500.0!
        Me.sprAnjun_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(3).Label = "적용일자"
        Me.sprAnjun_Sheet1.Columns.Get(3).Tag = "적용일자"
        Me.sprAnjun_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprAnjun_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprAnjun_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprAnjun_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAnjun_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprAnjun_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.DefaultStyle.Locked = False
        Me.sprAnjun_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAnjun_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAnjun_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAnjun_Sheet1.Protect = True
        Me.sprAnjun_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAnjun_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAnjun_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAnjun_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAnjun_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAnjun_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAnjun_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAnjun_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAnjun_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAnjun_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAnjun_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprDur
        '
        Me.sprDur.AccessibleDescription = "sprDur, Sheet1, Row 0, Column 0"
        Me.sprDur.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDur.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprDur.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprDur.Location = New System.Drawing.Point(11, 242)
        Me.sprDur.Name = "sprDur"
        Me.sprDur.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDur_Sheet1})
        Me.sprDur.Size = New System.Drawing.Size(879, 100)
        Me.sprDur.TabIndex = 9
        Me.sprDur.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDur.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprDur.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprDur.Visible = False
        '
        'sprDur_Sheet1
        '
        Me.sprDur_Sheet1.Reset()
        Me.sprDur_Sheet1.SheetName = "Sheet1"
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDur_Sheet1.ColumnCount = 10
        Me.sprDur_Sheet1.RowHeader.ColumnCount = 0
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드성분"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "코드성분명"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "금기코드"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "금기명칭"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "금기성분"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "금기성분명"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "적용일자"
        Me.sprDur_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "중지일자"
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDur_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprDur_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprDur_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprDur_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprDur_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprDur_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(1).Width = 230.0!
        Me.sprDur_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(2).Label = "코드성분"
        Me.sprDur_Sheet1.Columns.Get(2).Tag = "코드성분"
        Me.sprDur_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprDur_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(3).Label = "코드성분명"
        Me.sprDur_Sheet1.Columns.Get(3).Tag = "코드성분명"
        Me.sprDur_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(3).Width = 210.0!
        Me.sprDur_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(4).Label = "금기코드"
        Me.sprDur_Sheet1.Columns.Get(4).Tag = "금기코드"
        Me.sprDur_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprDur_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(5).Label = "금기명칭"
        Me.sprDur_Sheet1.Columns.Get(5).Tag = "금기명칭"
        Me.sprDur_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(5).Width = 210.0!
        Me.sprDur_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(6).Label = "금기성분"
        Me.sprDur_Sheet1.Columns.Get(6).Tag = "금기성분"
        Me.sprDur_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprDur_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDur_Sheet1.Columns.Get(7).Label = "금기성분명"
        Me.sprDur_Sheet1.Columns.Get(7).Tag = "금기성분명"
        Me.sprDur_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(7).Width = 210.0!
        Me.sprDur_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(8).Label = "적용일자"
        Me.sprDur_Sheet1.Columns.Get(8).Tag = "적용일자"
        Me.sprDur_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprDur_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(9).Label = "중지일자"
        Me.sprDur_Sheet1.Columns.Get(9).Tag = "중지일자"
        Me.sprDur_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.Columns.Get(9).Width = 70.0!
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.DefaultStyle.Locked = False
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.FilterBar.DefaultStyle.Locked = False
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDur_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprDur_Sheet1.Protect = True
        Me.sprDur_Sheet1.RowHeader.Columns.Default.Resizable = False
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDur_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprDur_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprDur_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDur_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDur_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDur_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBe
        '
        Me.sprBe.AccessibleDescription = "sprBe, Sheet1, Row 0, Column 0"
        Me.sprBe.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.sprBe.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBe.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer3.ArrowColor = System.Drawing.Color.DarkRed
        EnhancedScrollBarRenderer3.ArrowHoveredColor = System.Drawing.Color.DarkRed
        EnhancedScrollBarRenderer3.ArrowSelectedColor = System.Drawing.Color.DarkRed
        EnhancedScrollBarRenderer3.ButtonBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(96, Byte), Integer))
        EnhancedScrollBarRenderer3.ButtonBorderColor = System.Drawing.Color.Orange
        EnhancedScrollBarRenderer3.ButtonHoveredBackgroundColor = System.Drawing.Color.Orange
        EnhancedScrollBarRenderer3.ButtonHoveredBorderColor = System.Drawing.Color.DarkOrange
        EnhancedScrollBarRenderer3.ButtonSelectedBackgroundColor = System.Drawing.Color.DarkOrange
        EnhancedScrollBarRenderer3.ButtonSelectedBorderColor = System.Drawing.Color.Orange
        EnhancedScrollBarRenderer3.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(96, Byte), Integer))
        EnhancedScrollBarRenderer3.TrackBarSelectedBackgroundColor = System.Drawing.Color.Orange
        Me.sprBe.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprBe.Location = New System.Drawing.Point(7, 159)
        Me.sprBe.Name = "sprBe"
        Me.sprBe.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBe_Sheet1})
        Me.sprBe.Size = New System.Drawing.Size(879, 118)
        Me.sprBe.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Sunburst
        Me.sprBe.TabIndex = 8
        Me.sprBe.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBe.VerticalScrollBar.Name = ""
        EnhancedScrollBarRenderer4.ArrowColor = System.Drawing.Color.DarkRed
        EnhancedScrollBarRenderer4.ArrowHoveredColor = System.Drawing.Color.DarkRed
        EnhancedScrollBarRenderer4.ArrowSelectedColor = System.Drawing.Color.DarkRed
        EnhancedScrollBarRenderer4.ButtonBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(96, Byte), Integer))
        EnhancedScrollBarRenderer4.ButtonBorderColor = System.Drawing.Color.Orange
        EnhancedScrollBarRenderer4.ButtonHoveredBackgroundColor = System.Drawing.Color.Orange
        EnhancedScrollBarRenderer4.ButtonHoveredBorderColor = System.Drawing.Color.DarkOrange
        EnhancedScrollBarRenderer4.ButtonSelectedBackgroundColor = System.Drawing.Color.DarkOrange
        EnhancedScrollBarRenderer4.ButtonSelectedBorderColor = System.Drawing.Color.Orange
        EnhancedScrollBarRenderer4.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(96, Byte), Integer))
        EnhancedScrollBarRenderer4.TrackBarSelectedBackgroundColor = System.Drawing.Color.Orange
        Me.sprBe.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprBe.Visible = False
        Me.sprBe.SetViewportTopRow(0, 0, 3)
        '
        'sprBe_Sheet1
        '
        Me.sprBe_Sheet1.Reset()
        Me.sprBe_Sheet1.SheetName = "Sheet1"
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprBe_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBe_Sheet1.ColumnCount = 15
        Me.sprBe_Sheet1.ColumnHeader.RowCount = 2
        Me.sprBe_Sheet1.RowHeader.ColumnCount = 0
        Me.sprBe_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprBe_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerSunburst"
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용상태구분"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 5
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 2).Tag = "저함량의약품현황"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "저함량 의약품 현황"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 5
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 7).Tag = "고함량의약품현황"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "고함량 의약품 현황"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "배수"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "적용일자"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 14).RowSpan = 2
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "중지일자"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 2).Tag = "사용자코드"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "사용자코드"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "전산코드"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "명칭"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "단위"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "단가"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 7).Tag = "사용자코드"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "사용자코드"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "전산코드"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "명칭"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "단위"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "단가"
        Me.sprBe_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "중지일자"
        Me.sprBe_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(0).Tag = "적용상태구분"
        Me.sprBe_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprBe_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(1).Width = 133.0!
        Me.sprBe_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(2).Label = "사용자코드"
        Me.sprBe_Sheet1.Columns.Get(2).Tag = "사용자코드"
        Me.sprBe_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(2).Width = 72.0!
        Me.sprBe_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(3).Label = "전산코드"
        Me.sprBe_Sheet1.Columns.Get(3).Tag = "전산코드"
        Me.sprBe_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(3).Width = 72.0!
        Me.sprBe_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(4).Label = "명칭"
        Me.sprBe_Sheet1.Columns.Get(4).Tag = "명칭"
        Me.sprBe_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(4).Width = 225.0!
        Me.sprBe_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBe_Sheet1.Columns.Get(5).Label = "단위"
        Me.sprBe_Sheet1.Columns.Get(5).Tag = "단위"
        Me.sprBe_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(5).Width = 33.0!
        Me.sprBe_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBe_Sheet1.Columns.Get(6).Label = "단가"
        Me.sprBe_Sheet1.Columns.Get(6).Tag = "단가"
        Me.sprBe_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprBe_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(7).Label = "사용자코드"
        Me.sprBe_Sheet1.Columns.Get(7).Tag = "사용자코드"
        Me.sprBe_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(7).Width = 72.0!
        Me.sprBe_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(8).Label = "전산코드"
        Me.sprBe_Sheet1.Columns.Get(8).Tag = "전산코드"
        Me.sprBe_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(8).Width = 72.0!
        Me.sprBe_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBe_Sheet1.Columns.Get(9).Label = "명칭"
        Me.sprBe_Sheet1.Columns.Get(9).Tag = "명칭"
        Me.sprBe_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(9).Width = 225.0!
        Me.sprBe_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBe_Sheet1.Columns.Get(10).Label = "단위"
        Me.sprBe_Sheet1.Columns.Get(10).Tag = "단위"
        Me.sprBe_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(10).Width = 33.0!
        Me.sprBe_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBe_Sheet1.Columns.Get(11).Label = "단가"
        Me.sprBe_Sheet1.Columns.Get(11).Tag = "단가"
        Me.sprBe_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(11).Width = 50.0!
        Me.sprBe_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(12).Tag = "배수"
        Me.sprBe_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(12).Width = 35.0!
        Me.sprBe_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(13).Tag = "적용일자"
        Me.sprBe_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprBe_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(14).Label = "중지일자"
        Me.sprBe_Sheet1.Columns.Get(14).Tag = "중지일자"
        Me.sprBe_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBe_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprBe_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.DefaultStyle.Locked = False
        Me.sprBe_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarSunburst"
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprBe_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderSunburst"
        Me.sprBe_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBe_Sheet1.Protect = True
        Me.sprBe_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBe_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderSunburst"
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBe_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBe_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBe_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBe_Sheet1.SheetCornerStyle.Locked = False
        Me.sprBe_Sheet1.SheetCornerStyle.Parent = "CornerSunburst"
        Me.sprBe_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBe_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBe_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprAge
        '
        Me.sprAge.AccessibleDescription = "sprAge, Sheet1, Row 0, Column 0, "
        Me.sprAge.FocusRenderer = EnhancedFocusIndicatorRenderer3
        Me.sprAge.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAge.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer5.ArrowColor = System.Drawing.Color.Black
        EnhancedScrollBarRenderer5.ArrowHoveredColor = System.Drawing.Color.Black
        EnhancedScrollBarRenderer5.ArrowSelectedColor = System.Drawing.Color.Black
        EnhancedScrollBarRenderer5.ButtonBackgroundColor = System.Drawing.Color.Silver
        EnhancedScrollBarRenderer5.ButtonBorderColor = System.Drawing.Color.DarkGray
        EnhancedScrollBarRenderer5.ButtonHoveredBackgroundColor = System.Drawing.Color.DarkGray
        EnhancedScrollBarRenderer5.ButtonHoveredBorderColor = System.Drawing.Color.DimGray
        EnhancedScrollBarRenderer5.ButtonSelectedBackgroundColor = System.Drawing.Color.DimGray
        EnhancedScrollBarRenderer5.ButtonSelectedBorderColor = System.Drawing.Color.Gray
        EnhancedScrollBarRenderer5.TrackBarBackgroundColor = System.Drawing.Color.DarkGray
        EnhancedScrollBarRenderer5.TrackBarSelectedBackgroundColor = System.Drawing.Color.Gray
        Me.sprAge.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprAge.Location = New System.Drawing.Point(1, 80)
        Me.sprAge.Name = "sprAge"
        Me.sprAge.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAge_Sheet1})
        Me.sprAge.Size = New System.Drawing.Size(879, 118)
        Me.sprAge.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Metallic
        Me.sprAge.TabIndex = 7
        Me.sprAge.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAge.VerticalScrollBar.Name = ""
        EnhancedScrollBarRenderer6.ArrowColor = System.Drawing.Color.Black
        EnhancedScrollBarRenderer6.ArrowHoveredColor = System.Drawing.Color.Black
        EnhancedScrollBarRenderer6.ArrowSelectedColor = System.Drawing.Color.Black
        EnhancedScrollBarRenderer6.ButtonBackgroundColor = System.Drawing.Color.Silver
        EnhancedScrollBarRenderer6.ButtonBorderColor = System.Drawing.Color.DarkGray
        EnhancedScrollBarRenderer6.ButtonHoveredBackgroundColor = System.Drawing.Color.DarkGray
        EnhancedScrollBarRenderer6.ButtonHoveredBorderColor = System.Drawing.Color.DimGray
        EnhancedScrollBarRenderer6.ButtonSelectedBackgroundColor = System.Drawing.Color.DimGray
        EnhancedScrollBarRenderer6.ButtonSelectedBorderColor = System.Drawing.Color.Gray
        EnhancedScrollBarRenderer6.TrackBarBackgroundColor = System.Drawing.Color.DarkGray
        EnhancedScrollBarRenderer6.TrackBarSelectedBackgroundColor = System.Drawing.Color.Gray
        Me.sprAge.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer6
        Me.sprAge.Visible = False
        '
        'sprAge_Sheet1
        '
        Me.sprAge_Sheet1.Reset()
        Me.sprAge_Sheet1.SheetName = "Sheet1"
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprAge_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAge_Sheet1.ColumnCount = 15
        Me.sprAge_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAge_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprAge_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderMetallic"
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerMetallic"
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "연령"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "연령단위"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "항"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "목"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "적용일자"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "중지일자"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "보단가"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "자단가"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "일반단가"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "퇴장"
        Me.sprAge_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "분류"
        Me.sprAge_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderMetallic"
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAge_Sheet1.Columns.Get(0).Label = "연령"
        Me.sprAge_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(0).Width = 35.0!
        Me.sprAge_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAge_Sheet1.Columns.Get(1).Label = "연령단위"
        Me.sprAge_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAge_Sheet1.Columns.Get(2).Label = "코드"
        Me.sprAge_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprAge_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAge_Sheet1.Columns.Get(3).Label = "명칭"
        Me.sprAge_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(3).Width = 285.0!
        Me.sprAge_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(4).Label = "수"
        Me.sprAge_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(4).Width = 24.0!
        Me.sprAge_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(5).Label = "항"
        Me.sprAge_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(5).Width = 24.0!
        Me.sprAge_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(6).Label = "목"
        Me.sprAge_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(6).Width = 24.0!
        Me.sprAge_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(7).Label = "예"
        Me.sprAge_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(7).Width = 24.0!
        Me.sprAge_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(8).Label = "적용일자"
        Me.sprAge_Sheet1.Columns.Get(8).Tag = "적용일자"
        Me.sprAge_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprAge_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(9).Label = "중지일자"
        Me.sprAge_Sheet1.Columns.Get(9).Tag = "중지일자"
        Me.sprAge_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprAge_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAge_Sheet1.Columns.Get(10).Label = "보단가"
        Me.sprAge_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprAge_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAge_Sheet1.Columns.Get(11).Label = "자단가"
        Me.sprAge_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(11).Width = 70.0!
        Me.sprAge_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAge_Sheet1.Columns.Get(12).Label = "일반단가"
        Me.sprAge_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprAge_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprAge_Sheet1.Columns.Get(13).Label = "퇴장"
        Me.sprAge_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(13).Width = 33.0!
        Me.sprAge_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAge_Sheet1.Columns.Get(14).Label = "분류"
        Me.sprAge_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAge_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprAge_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.DefaultStyle.Locked = False
        Me.sprAge_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarMetallic"
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAge_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderMetallic"
        Me.sprAge_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAge_Sheet1.Protect = True
        Me.sprAge_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAge_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderMetallic"
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAge_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAge_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAge_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAge_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAge_Sheet1.SheetCornerStyle.Parent = "CornerMetallic"
        Me.sprAge_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAge_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAge_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprYs
        '
        Me.sprYs.AccessibleDescription = "sprYs, Sheet1, Row 0, Column 0"
        Me.sprYs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYs.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprYs.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer7.ArrowColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer7.ArrowHoveredColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer7.ArrowSelectedColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer7.ButtonBackgroundColor = System.Drawing.Color.LightSteelBlue
        EnhancedScrollBarRenderer7.ButtonBorderColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer7.ButtonHoveredBackgroundColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer7.ButtonHoveredBorderColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer7.ButtonSelectedBackgroundColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer7.ButtonSelectedBorderColor = System.Drawing.Color.LightSteelBlue
        EnhancedScrollBarRenderer7.TrackBarBackgroundColor = System.Drawing.Color.LightSkyBlue
        EnhancedScrollBarRenderer7.TrackBarSelectedBackgroundColor = System.Drawing.Color.SteelBlue
        Me.sprYs.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer7
        Me.sprYs.Location = New System.Drawing.Point(2, 2)
        Me.sprYs.Name = "sprYs"
        Me.sprYs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYs_Sheet1})
        Me.sprYs.Size = New System.Drawing.Size(1098, 849)
        Me.sprYs.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.ArcticSea
        Me.sprYs.TabIndex = 6
        Me.sprYs.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.VerticalScrollBar.Name = ""
        EnhancedScrollBarRenderer8.ArrowColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer8.ArrowHoveredColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer8.ArrowSelectedColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer8.ButtonBackgroundColor = System.Drawing.Color.LightSteelBlue
        EnhancedScrollBarRenderer8.ButtonBorderColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer8.ButtonHoveredBackgroundColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer8.ButtonHoveredBorderColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer8.ButtonSelectedBackgroundColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer8.ButtonSelectedBorderColor = System.Drawing.Color.LightSteelBlue
        EnhancedScrollBarRenderer8.TrackBarBackgroundColor = System.Drawing.Color.LightSkyBlue
        EnhancedScrollBarRenderer8.TrackBarSelectedBackgroundColor = System.Drawing.Color.SteelBlue
        Me.sprYs.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer8
        '
        'sprYs_Sheet1
        '
        Me.sprYs_Sheet1.Reset()
        Me.sprYs_Sheet1.SheetName = "Sheet1"
        '스프레드의 속도를 제고하시려면 DefaultStyle을 설정해 주십시오.
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYs_Sheet1.ColumnCount = 19
        Me.sprYs_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYs_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprYs_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderArcticSea"
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerArcticSea"
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "사용명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "항"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "목"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "약"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "적용일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "중지일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "보단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "자단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "일단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "퇴장"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "예"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "보"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "산"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "분류"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "제약회사"
        Me.sprYs_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderArcticSea"
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.sprYs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(2).Label = "사용명칭"
        Me.sprYs_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Width = 250.0!
        Me.sprYs_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(3).Label = "수"
        Me.sprYs_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(4).Label = "항"
        Me.sprYs_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(4).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(5).Label = "목"
        Me.sprYs_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(5).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(6).Label = "약"
        Me.sprYs_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(6).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(7).Label = "적용일자"
        Me.sprYs_Sheet1.Columns.Get(7).Tag = "적용일자"
        Me.sprYs_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(8).Label = "중지일자"
        Me.sprYs_Sheet1.Columns.Get(8).Tag = "중지일자"
        Me.sprYs_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(9).Label = "보단가"
        Me.sprYs_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(9).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(10).Label = "자단가"
        Me.sprYs_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(10).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(11).Label = "일단가"
        Me.sprYs_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(11).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(12).Label = "퇴장"
        Me.sprYs_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(13).Label = "예"
        Me.sprYs_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(13).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(14).Label = "보"
        Me.sprYs_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(14).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(15).Label = "자"
        Me.sprYs_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(15).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(16).Label = "산"
        Me.sprYs_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(16).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(17).Label = "분류"
        Me.sprYs_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(17).Width = 35.0!
        Me.sprYs_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(18).Label = "제약회사"
        Me.sprYs_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(18).Width = 110.0!
        Me.sprYs_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarArcticSea"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderArcticSea"
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprYs_Sheet1.Protect = True
        Me.sprYs_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYs_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderArcticSea"
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYs_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprYs_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.SheetCornerStyle.Parent = "CornerArcticSea"
        Me.sprYs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'bar
        '
        Me.bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bar.Location = New System.Drawing.Point(2, 851)
        Me.bar.Name = "bar"
        Me.bar.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.bar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.bar.Properties.NullText = "teas"
        Me.bar.Properties.PercentView = False
        Me.bar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.bar.Properties.ShowTitle = True
        Me.bar.ShowProgressInTaskBar = True
        Me.bar.Size = New System.Drawing.Size(1098, 18)
        Me.bar.TabIndex = 11
        Me.bar.Visible = False
        '
        'pnlSEcmb
        '
        Me.pnlSEcmb.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEcmb.Controls.Add(Me.cmbEnd)
        Me.pnlSEcmb.Controls.Add(Me.cmbStart)
        Me.pnlSEcmb.Location = New System.Drawing.Point(228, 120)
        Me.pnlSEcmb.Name = "pnlSEcmb"
        Me.pnlSEcmb.Size = New System.Drawing.Size(160, 54)
        Me.pnlSEcmb.TabIndex = 14
        Me.pnlSEcmb.Visible = False
        '
        'cmbEnd
        '
        Me.cmbEnd.Location = New System.Drawing.Point(1, 30)
        Me.cmbEnd.Name = "cmbEnd"
        Me.cmbEnd.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbEnd.Properties.Appearance.Options.UseFont = True
        Me.cmbEnd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbEnd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEnd.Properties.AutoHeight = False
        Me.cmbEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbEnd.Size = New System.Drawing.Size(150, 23)
        Me.cmbEnd.TabIndex = 16
        '
        'cmbStart
        '
        Me.cmbStart.Location = New System.Drawing.Point(1, 1)
        Me.cmbStart.Name = "cmbStart"
        Me.cmbStart.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbStart.Properties.Appearance.Options.UseFont = True
        Me.cmbStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbStart.Properties.AutoHeight = False
        Me.cmbStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbStart.Size = New System.Drawing.Size(150, 23)
        Me.cmbStart.TabIndex = 15
        '
        'pnlAge
        '
        Me.pnlAge.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlAge.Controls.Add(Me.txtEage)
        Me.pnlAge.Controls.Add(Me.cmbEage)
        Me.pnlAge.Controls.Add(Me.txtSage)
        Me.pnlAge.Controls.Add(Me.cmbSage)
        Me.pnlAge.Location = New System.Drawing.Point(228, 3)
        Me.pnlAge.Name = "pnlAge"
        Me.pnlAge.Size = New System.Drawing.Size(160, 53)
        Me.pnlAge.TabIndex = 12
        Me.pnlAge.Visible = False
        '
        'txtEage
        '
        Me.txtEage.Location = New System.Drawing.Point(0, 29)
        Me.txtEage.Name = "txtEage"
        Me.txtEage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEage.Properties.Appearance.Options.UseFont = True
        Me.txtEage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEage.Properties.AutoHeight = False
        Me.txtEage.Size = New System.Drawing.Size(67, 22)
        Me.txtEage.TabIndex = 21
        '
        'cmbEage
        '
        Me.cmbEage.Location = New System.Drawing.Point(70, 29)
        Me.cmbEage.Name = "cmbEage"
        Me.cmbEage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbEage.Properties.Appearance.Options.UseFont = True
        Me.cmbEage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbEage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEage.Properties.AutoHeight = False
        Me.cmbEage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbEage.Size = New System.Drawing.Size(82, 23)
        Me.cmbEage.TabIndex = 20
        '
        'txtSage
        '
        Me.txtSage.Location = New System.Drawing.Point(0, 1)
        Me.txtSage.Name = "txtSage"
        Me.txtSage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtSage.Properties.Appearance.Options.UseFont = True
        Me.txtSage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSage.Properties.AutoHeight = False
        Me.txtSage.Size = New System.Drawing.Size(67, 22)
        Me.txtSage.TabIndex = 19
        '
        'cmbSage
        '
        Me.cmbSage.Location = New System.Drawing.Point(70, 1)
        Me.cmbSage.Name = "cmbSage"
        Me.cmbSage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbSage.Properties.Appearance.Options.UseFont = True
        Me.cmbSage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSage.Properties.AutoHeight = False
        Me.cmbSage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSage.Size = New System.Drawing.Size(82, 23)
        Me.cmbSage.TabIndex = 18
        '
        'dtiEymd
        '
        Me.dtiEymd.EditValue = Nothing
        Me.dtiEymd.Location = New System.Drawing.Point(1, 29)
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Properties.ActionButtonIndex = 2
        Me.dtiEymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiEymd.Properties.Appearance.Options.UseFont = True
        Me.dtiEymd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiEymd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions7.Image = CType(resources.GetObject("EditorButtonImageOptions7.Image"), System.Drawing.Image)
        Me.dtiEymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiEymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiEymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiEymd.Size = New System.Drawing.Size(150, 24)
        Me.dtiEymd.TabIndex = 18
        '
        'dtiSymd
        '
        Me.dtiSymd.EditValue = Nothing
        Me.dtiSymd.Location = New System.Drawing.Point(1, 1)
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Properties.ActionButtonIndex = 2
        Me.dtiSymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiSymd.Properties.Appearance.Options.UseFont = True
        Me.dtiSymd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiSymd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.dtiSymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiSymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiSymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiSymd.Size = New System.Drawing.Size(150, 24)
        Me.dtiSymd.TabIndex = 19
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(232, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 871)
        Me.Splitter1.TabIndex = 336
        Me.Splitter1.TabStop = False
        '
        'pnlMenu
        '
        Me.pnlMenu.Controls.Add(Me.pnlSearch)
        Me.pnlMenu.Controls.Add(Me.PanelControl3)
        Me.pnlMenu.Controls.Add(Me.LabelControl3)
        Me.pnlMenu.Controls.Add(Me.StackPanel5)
        Me.pnlMenu.Controls.Add(Me.StackPanel4)
        Me.pnlMenu.Controls.Add(Me.StackPanel3)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(0, 37)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(232, 871)
        Me.pnlMenu.TabIndex = 337
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.pnlSELb)
        Me.pnlSearch.Controls.Add(Me.cmdEnd)
        Me.pnlSearch.Controls.Add(Me.pnlSEcmb)
        Me.pnlSearch.Controls.Add(Me.cmbBigub)
        Me.pnlSearch.Controls.Add(Me.pnlChYmd)
        Me.pnlSearch.Controls.Add(Me.cmbWi)
        Me.pnlSearch.Controls.Add(Me.pnlAge)
        Me.pnlSearch.Controls.Add(Me.pnlSEtxt)
        Me.pnlSearch.Controls.Add(Me.lbBogu)
        Me.pnlSearch.Controls.Add(Me.cmdStart)
        Me.pnlSearch.Controls.Add(Me.LabelControl6)
        Me.pnlSearch.Controls.Add(Me.cmbYak)
        Me.pnlSearch.Controls.Add(Me.LabelControl5)
        Me.pnlSearch.Controls.Add(Me.cmbWon)
        Me.pnlSearch.Controls.Add(Me.LabelControl4)
        Me.pnlSearch.Controls.Add(Me.cmbJungji)
        Me.pnlSearch.Controls.Add(Me.lbWi)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSearch.Location = New System.Drawing.Point(2, 615)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(228, 254)
        Me.pnlSearch.TabIndex = 344
        '
        'cmbBigub
        '
        Me.cmbBigub.Location = New System.Drawing.Point(74, 150)
        Me.cmbBigub.Name = "cmbBigub"
        Me.cmbBigub.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbBigub.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBigub.Properties.AutoHeight = False
        Me.cmbBigub.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBigub.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBigub.Size = New System.Drawing.Size(150, 23)
        Me.cmbBigub.TabIndex = 25
        '
        'pnlChYmd
        '
        Me.pnlChYmd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlChYmd.Controls.Add(Me.dtiSymd)
        Me.pnlChYmd.Controls.Add(Me.dtiEymd)
        Me.pnlChYmd.Location = New System.Drawing.Point(228, 61)
        Me.pnlChYmd.Name = "pnlChYmd"
        Me.pnlChYmd.Size = New System.Drawing.Size(152, 55)
        Me.pnlChYmd.TabIndex = 13
        Me.pnlChYmd.Visible = False
        '
        'cmbWi
        '
        Me.cmbWi.Location = New System.Drawing.Point(74, 150)
        Me.cmbWi.Name = "cmbWi"
        Me.cmbWi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbWi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbWi.Properties.AutoHeight = False
        Me.cmbWi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbWi.Size = New System.Drawing.Size(150, 23)
        Me.cmbWi.TabIndex = 10
        Me.cmbWi.Visible = False
        '
        'pnlSEtxt
        '
        Me.pnlSEtxt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEtxt.Controls.Add(Me.txtStart)
        Me.pnlSEtxt.Controls.Add(Me.txtEnd)
        Me.pnlSEtxt.Location = New System.Drawing.Point(74, 90)
        Me.pnlSEtxt.Name = "pnlSEtxt"
        Me.pnlSEtxt.Size = New System.Drawing.Size(152, 52)
        Me.pnlSEtxt.TabIndex = 15
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(1, 1)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtStart.Properties.AutoHeight = False
        Me.txtStart.Size = New System.Drawing.Size(150, 22)
        Me.txtStart.TabIndex = 19
        '
        'txtEnd
        '
        Me.txtEnd.Location = New System.Drawing.Point(1, 29)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEnd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEnd.Properties.AutoHeight = False
        Me.txtEnd.Size = New System.Drawing.Size(150, 22)
        Me.txtEnd.TabIndex = 21
        '
        'lbBogu
        '
        Me.lbBogu.Appearance.Font = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbBogu.Appearance.ForeColor = System.Drawing.Color.Green
        Me.lbBogu.Appearance.Options.UseFont = True
        Me.lbBogu.Appearance.Options.UseForeColor = True
        Me.lbBogu.Appearance.Options.UseTextOptions = True
        Me.lbBogu.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbBogu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbBogu.Location = New System.Drawing.Point(-5, 151)
        Me.lbBogu.Margin = New System.Windows.Forms.Padding(1, 3, 0, 3)
        Me.lbBogu.Name = "lbBogu"
        Me.lbBogu.Size = New System.Drawing.Size(85, 23)
        Me.lbBogu.TabIndex = 24
        Me.lbBogu.Text = "급여구분기준"
        '
        'cmdEnd
        '
        Me.cmdEnd.Location = New System.Drawing.Point(3, 119)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnd.TabIndex = 20
        Me.cmdEnd.Text = "종료자료&W"
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(3, 90)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(65, 23)
        Me.cmdStart.TabIndex = 18
        Me.cmdStart.Text = "시작자료&V"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(4, 61)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl6.TabIndex = 16
        Me.LabelControl6.Text = "약가구분"
        '
        'cmbYak
        '
        Me.cmbYak.Location = New System.Drawing.Point(74, 61)
        Me.cmbYak.Name = "cmbYak"
        Me.cmbYak.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYak.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbYak.Properties.AutoHeight = False
        Me.cmbYak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYak.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbYak.Size = New System.Drawing.Size(150, 23)
        Me.cmbYak.TabIndex = 17
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(3, 32)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = "원내/원외"
        '
        'cmbWon
        '
        Me.cmbWon.Location = New System.Drawing.Point(74, 32)
        Me.cmbWon.Name = "cmbWon"
        Me.cmbWon.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbWon.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbWon.Properties.AutoHeight = False
        Me.cmbWon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWon.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbWon.Size = New System.Drawing.Size(150, 23)
        Me.cmbWon.TabIndex = 15
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "중지여부"
        '
        'cmbJungji
        '
        Me.cmbJungji.Location = New System.Drawing.Point(74, 3)
        Me.cmbJungji.Name = "cmbJungji"
        Me.cmbJungji.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbJungji.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbJungji.Properties.AutoHeight = False
        Me.cmbJungji.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJungji.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbJungji.Size = New System.Drawing.Size(150, 23)
        Me.cmbJungji.TabIndex = 13
        '
        'lbWi
        '
        Me.lbWi.Appearance.Font = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbWi.Appearance.ForeColor = System.Drawing.Color.Green
        Me.lbWi.Appearance.Options.UseFont = True
        Me.lbWi.Appearance.Options.UseForeColor = True
        Me.lbWi.Appearance.Options.UseTextOptions = True
        Me.lbWi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbWi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbWi.Location = New System.Drawing.Point(-5, 151)
        Me.lbWi.Margin = New System.Windows.Forms.Padding(1, 3, 0, 3)
        Me.lbWi.Name = "lbWi"
        Me.lbWi.Size = New System.Drawing.Size(85, 23)
        Me.lbWi.TabIndex = 11
        Me.lbWi.Text = "위탁검사구분"
        Me.lbWi.ToolTip = "위탁검사구분"
        Me.lbWi.Visible = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.rbYsRep)
        Me.PanelControl3.Controls.Add(Me.optCodePnl)
        Me.PanelControl3.Controls.Add(Me.optHPnl)
        Me.PanelControl3.Controls.Add(Me.optWitak)
        Me.PanelControl3.Controls.Add(Me.optBesu)
        Me.PanelControl3.Controls.Add(Me.optYakGuk)
        Me.PanelControl3.Controls.Add(Me.optKibon2)
        Me.PanelControl3.Controls.Add(Me.optKibon1)
        Me.PanelControl3.Controls.Add(Me.optImbu)
        Me.PanelControl3.Controls.Add(Me.optAnjun)
        Me.PanelControl3.Controls.Add(Me.optAge)
        Me.PanelControl3.Controls.Add(Me.optDur)
        Me.PanelControl3.Controls.Add(Me.optH)
        Me.PanelControl3.Controls.Add(Me.optSungbun)
        Me.PanelControl3.Controls.Add(Me.optBigub)
        Me.PanelControl3.Controls.Add(Me.optCompany)
        Me.PanelControl3.Controls.Add(Me.optChYmd)
        Me.PanelControl3.Controls.Add(Me.optYakga)
        Me.PanelControl3.Controls.Add(Me.optBr)
        Me.PanelControl3.Controls.Add(Me.optYcode)
        Me.PanelControl3.Controls.Add(Me.optHcode)
        Me.PanelControl3.Controls.Add(Me.optMyung)
        Me.PanelControl3.Controls.Add(Me.optCode)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 130)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(228, 485)
        Me.PanelControl3.TabIndex = 343
        '
        'rbYsRep
        '
        Me.rbYsRep.AutoSize = True
        Me.rbYsRep.Location = New System.Drawing.Point(5, 255)
        Me.rbYsRep.Name = "rbYsRep"
        Me.rbYsRep.Size = New System.Drawing.Size(71, 16)
        Me.rbYsRep.TabIndex = 42
        Me.rbYsRep.Text = "대체코드"
        Me.rbYsRep.UseVisualStyleBackColor = True
        '
        'optCodePnl
        '
        Me.optCodePnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.optCodePnl.Controls.Add(Me.optCodeAll)
        Me.optCodePnl.Controls.Add(Me.optCodeWi)
        Me.optCodePnl.Controls.Add(Me.optCodeChi)
        Me.optCodePnl.Controls.Add(Me.optCodeHeng)
        Me.optCodePnl.Controls.Add(Me.optCodeHyul)
        Me.optCodePnl.Controls.Add(Me.optCodeJang)
        Me.optCodePnl.Controls.Add(Me.optCodewan)
        Me.optCodePnl.Controls.Add(Me.optCodeJeong)
        Me.optCodePnl.Controls.Add(Me.optCodeYak)
        Me.optCodePnl.Controls.Add(Me.optCodeLaw)
        Me.optCodePnl.Controls.Add(Me.optCodeBoHoon)
        Me.optCodePnl.Controls.Add(Me.optCodeBoHeom)
        Me.optCodePnl.Location = New System.Drawing.Point(144, 0)
        Me.optCodePnl.Name = "optCodePnl"
        Me.optCodePnl.Size = New System.Drawing.Size(160, 279)
        Me.optCodePnl.TabIndex = 41
        '
        'optCodeAll
        '
        Me.optCodeAll.AutoSize = True
        Me.optCodeAll.Checked = True
        Me.optCodeAll.Location = New System.Drawing.Point(7, 3)
        Me.optCodeAll.Name = "optCodeAll"
        Me.optCodeAll.Size = New System.Drawing.Size(47, 16)
        Me.optCodeAll.TabIndex = 11
        Me.optCodeAll.TabStop = True
        Me.optCodeAll.Text = "전체"
        Me.optCodeAll.UseVisualStyleBackColor = True
        '
        'optCodeWi
        '
        Me.optCodeWi.AutoSize = True
        Me.optCodeWi.Location = New System.Drawing.Point(7, 254)
        Me.optCodeWi.Name = "optCodeWi"
        Me.optCodeWi.Size = New System.Drawing.Size(143, 16)
        Me.optCodeWi.TabIndex = 10
        Me.optCodeWi.Text = "위탁처방14일초과가능"
        Me.optCodeWi.UseVisualStyleBackColor = True
        '
        'optCodeChi
        '
        Me.optCodeChi.AutoSize = True
        Me.optCodeChi.Location = New System.Drawing.Point(7, 231)
        Me.optCodeChi.Name = "optCodeChi"
        Me.optCodeChi.Size = New System.Drawing.Size(95, 16)
        Me.optCodeChi.TabIndex = 9
        Me.optCodeChi.Text = "치매관련약제"
        Me.optCodeChi.UseVisualStyleBackColor = True
        '
        'optCodeHeng
        '
        Me.optCodeHeng.AutoSize = True
        Me.optCodeHeng.Location = New System.Drawing.Point(7, 208)
        Me.optCodeHeng.Name = "optCodeHeng"
        Me.optCodeHeng.Size = New System.Drawing.Size(119, 16)
        Me.optCodeHeng.TabIndex = 8
        Me.optCodeHeng.Text = "행동심리증상약물"
        Me.optCodeHeng.UseVisualStyleBackColor = True
        '
        'optCodeHyul
        '
        Me.optCodeHyul.AutoSize = True
        Me.optCodeHyul.Location = New System.Drawing.Point(7, 185)
        Me.optCodeHyul.Name = "optCodeHyul"
        Me.optCodeHyul.Size = New System.Drawing.Size(143, 16)
        Me.optCodeHyul.TabIndex = 7
        Me.optCodeHyul.Text = "혈액투석정액특정항목"
        Me.optCodeHyul.UseVisualStyleBackColor = True
        '
        'optCodeJang
        '
        Me.optCodeJang.AutoSize = True
        Me.optCodeJang.Location = New System.Drawing.Point(7, 163)
        Me.optCodeJang.Name = "optCodeJang"
        Me.optCodeJang.Size = New System.Drawing.Size(119, 16)
        Me.optCodeJang.TabIndex = 6
        Me.optCodeJang.Text = "장기요양특정항목"
        Me.optCodeJang.UseVisualStyleBackColor = True
        '
        'optCodewan
        '
        Me.optCodewan.AutoSize = True
        Me.optCodewan.Location = New System.Drawing.Point(7, 140)
        Me.optCodewan.Name = "optCodewan"
        Me.optCodewan.Size = New System.Drawing.Size(119, 16)
        Me.optCodewan.TabIndex = 5
        Me.optCodewan.Text = "완화수가특정항목"
        Me.optCodewan.UseVisualStyleBackColor = True
        '
        'optCodeJeong
        '
        Me.optCodeJeong.AutoSize = True
        Me.optCodeJeong.Location = New System.Drawing.Point(7, 117)
        Me.optCodeJeong.Name = "optCodeJeong"
        Me.optCodeJeong.Size = New System.Drawing.Size(131, 16)
        Me.optCodeJeong.TabIndex = 4
        Me.optCodeJeong.Text = "정신과정액특정항목"
        Me.optCodeJeong.UseVisualStyleBackColor = True
        '
        'optCodeYak
        '
        Me.optCodeYak.AutoSize = True
        Me.optCodeYak.Location = New System.Drawing.Point(7, 94)
        Me.optCodeYak.Name = "optCodeYak"
        Me.optCodeYak.Size = New System.Drawing.Size(131, 16)
        Me.optCodeYak.TabIndex = 3
        Me.optCodeYak.Text = "약정환자추가비급여"
        Me.optCodeYak.UseVisualStyleBackColor = True
        '
        'optCodeLaw
        '
        Me.optCodeLaw.AutoSize = True
        Me.optCodeLaw.Location = New System.Drawing.Point(7, 71)
        Me.optCodeLaw.Name = "optCodeLaw"
        Me.optCodeLaw.Size = New System.Drawing.Size(83, 16)
        Me.optCodeLaw.TabIndex = 2
        Me.optCodeLaw.Text = "법정비급여"
        Me.optCodeLaw.UseVisualStyleBackColor = True
        '
        'optCodeBoHoon
        '
        Me.optCodeBoHoon.AutoSize = True
        Me.optCodeBoHoon.Location = New System.Drawing.Point(7, 48)
        Me.optCodeBoHoon.Name = "optCodeBoHoon"
        Me.optCodeBoHoon.Size = New System.Drawing.Size(123, 16)
        Me.optCodeBoHoon.TabIndex = 1
        Me.optCodeBoHoon.Text = "보훈(보험100/100)"
        Me.optCodeBoHoon.UseVisualStyleBackColor = True
        '
        'optCodeBoHeom
        '
        Me.optCodeBoHeom.AutoSize = True
        Me.optCodeBoHeom.Location = New System.Drawing.Point(7, 25)
        Me.optCodeBoHeom.Name = "optCodeBoHeom"
        Me.optCodeBoHeom.Size = New System.Drawing.Size(83, 16)
        Me.optCodeBoHeom.TabIndex = 0
        Me.optCodeBoHeom.Text = "보험비급여"
        Me.optCodeBoHeom.UseVisualStyleBackColor = True
        '
        'optWitak
        '
        Me.optWitak.AutoSize = True
        Me.optWitak.Location = New System.Drawing.Point(5, 188)
        Me.optWitak.Name = "optWitak"
        Me.optWitak.Size = New System.Drawing.Size(95, 16)
        Me.optWitak.TabIndex = 40
        Me.optWitak.TabStop = True
        Me.optWitak.Text = "위탁검사기준"
        Me.optWitak.UseVisualStyleBackColor = True
        '
        'optBesu
        '
        Me.optBesu.AutoSize = True
        Me.optBesu.Location = New System.Drawing.Point(5, 323)
        Me.optBesu.Name = "optBesu"
        Me.optBesu.Size = New System.Drawing.Size(111, 16)
        Me.optBesu.TabIndex = 33
        Me.optBesu.Text = "배수처방 의약품"
        Me.optBesu.UseVisualStyleBackColor = True
        '
        'optYakGuk
        '
        Me.optYakGuk.AutoSize = True
        Me.optYakGuk.Location = New System.Drawing.Point(5, 461)
        Me.optYakGuk.Name = "optYakGuk"
        Me.optYakGuk.Size = New System.Drawing.Size(115, 16)
        Me.optYakGuk.TabIndex = 39
        Me.optYakGuk.Text = "약국 기본 데이타"
        Me.optYakGuk.UseVisualStyleBackColor = True
        '
        'optKibon2
        '
        Me.optKibon2.AutoSize = True
        Me.optKibon2.Location = New System.Drawing.Point(5, 438)
        Me.optKibon2.Name = "optKibon2"
        Me.optKibon2.Size = New System.Drawing.Size(115, 16)
        Me.optKibon2.TabIndex = 38
        Me.optKibon2.Text = "의원 기본 데이타"
        Me.optKibon2.UseVisualStyleBackColor = True
        '
        'optKibon1
        '
        Me.optKibon1.AutoSize = True
        Me.optKibon1.Location = New System.Drawing.Point(5, 415)
        Me.optKibon1.Name = "optKibon1"
        Me.optKibon1.Size = New System.Drawing.Size(115, 16)
        Me.optKibon1.TabIndex = 37
        Me.optKibon1.Text = "병원 기본 데이타"
        Me.optKibon1.UseVisualStyleBackColor = True
        '
        'optImbu
        '
        Me.optImbu.AutoSize = True
        Me.optImbu.Enabled = False
        Me.optImbu.Location = New System.Drawing.Point(5, 392)
        Me.optImbu.Name = "optImbu"
        Me.optImbu.Size = New System.Drawing.Size(111, 16)
        Me.optImbu.TabIndex = 36
        Me.optImbu.Text = "임부금기 의약품"
        Me.optImbu.UseVisualStyleBackColor = True
        '
        'optAnjun
        '
        Me.optAnjun.AutoSize = True
        Me.optAnjun.Location = New System.Drawing.Point(5, 369)
        Me.optAnjun.Name = "optAnjun"
        Me.optAnjun.Size = New System.Drawing.Size(127, 16)
        Me.optAnjun.TabIndex = 35
        Me.optAnjun.Text = "안전성 정보 의약품"
        Me.optAnjun.UseVisualStyleBackColor = True
        '
        'optAge
        '
        Me.optAge.AutoSize = True
        Me.optAge.Location = New System.Drawing.Point(5, 346)
        Me.optAge.Name = "optAge"
        Me.optAge.Size = New System.Drawing.Size(99, 16)
        Me.optAge.TabIndex = 34
        Me.optAge.Text = "연령금기 약품"
        Me.optAge.UseVisualStyleBackColor = True
        '
        'optDur
        '
        Me.optDur.AutoSize = True
        Me.optDur.Location = New System.Drawing.Point(5, 300)
        Me.optDur.Name = "optDur"
        Me.optDur.Size = New System.Drawing.Size(99, 16)
        Me.optDur.TabIndex = 32
        Me.optDur.Text = "배합금기 약품"
        Me.optDur.UseVisualStyleBackColor = True
        '
        'optH
        '
        Me.optH.AutoSize = True
        Me.optH.Location = New System.Drawing.Point(5, 277)
        Me.optH.Name = "optH"
        Me.optH.Size = New System.Drawing.Size(71, 16)
        Me.optH.TabIndex = 31
        Me.optH.Text = "약품구분"
        Me.optH.UseVisualStyleBackColor = True
        '
        'optSungbun
        '
        Me.optSungbun.AutoSize = True
        Me.optSungbun.Location = New System.Drawing.Point(5, 233)
        Me.optSungbun.Name = "optSungbun"
        Me.optSungbun.Size = New System.Drawing.Size(95, 16)
        Me.optSungbun.TabIndex = 30
        Me.optSungbun.Text = "성분코드기준"
        Me.optSungbun.UseVisualStyleBackColor = True
        '
        'optBigub
        '
        Me.optBigub.AutoSize = True
        Me.optBigub.Location = New System.Drawing.Point(5, 210)
        Me.optBigub.Name = "optBigub"
        Me.optBigub.Size = New System.Drawing.Size(95, 16)
        Me.optBigub.TabIndex = 29
        Me.optBigub.Text = "급여구분기준"
        Me.optBigub.UseVisualStyleBackColor = True
        '
        'optCompany
        '
        Me.optCompany.AutoSize = True
        Me.optCompany.Location = New System.Drawing.Point(5, 167)
        Me.optCompany.Name = "optCompany"
        Me.optCompany.Size = New System.Drawing.Size(95, 16)
        Me.optCompany.TabIndex = 28
        Me.optCompany.Text = "제약회사기준"
        Me.optCompany.UseVisualStyleBackColor = True
        '
        'optChYmd
        '
        Me.optChYmd.AutoSize = True
        Me.optChYmd.Location = New System.Drawing.Point(5, 144)
        Me.optChYmd.Name = "optChYmd"
        Me.optChYmd.Size = New System.Drawing.Size(95, 16)
        Me.optChYmd.TabIndex = 27
        Me.optChYmd.Text = "적용일자기준"
        Me.optChYmd.UseVisualStyleBackColor = True
        '
        'optYakga
        '
        Me.optYakga.AutoSize = True
        Me.optYakga.Location = New System.Drawing.Point(5, 121)
        Me.optYakga.Name = "optYakga"
        Me.optYakga.Size = New System.Drawing.Size(95, 16)
        Me.optYakga.TabIndex = 26
        Me.optYakga.Text = "약가구분기준"
        Me.optYakga.UseVisualStyleBackColor = True
        '
        'optBr
        '
        Me.optBr.AutoSize = True
        Me.optBr.Location = New System.Drawing.Point(5, 98)
        Me.optBr.Name = "optBr"
        Me.optBr.Size = New System.Drawing.Size(95, 16)
        Me.optBr.TabIndex = 25
        Me.optBr.Text = "분류코드기준"
        Me.optBr.UseVisualStyleBackColor = True
        '
        'optYcode
        '
        Me.optYcode.AutoSize = True
        Me.optYcode.Location = New System.Drawing.Point(5, 75)
        Me.optYcode.Name = "optYcode"
        Me.optYcode.Size = New System.Drawing.Size(95, 16)
        Me.optYcode.TabIndex = 24
        Me.optYcode.Text = "전산코드기준"
        Me.optYcode.UseVisualStyleBackColor = True
        '
        'optHcode
        '
        Me.optHcode.AutoSize = True
        Me.optHcode.Location = New System.Drawing.Point(5, 52)
        Me.optHcode.Name = "optHcode"
        Me.optHcode.Size = New System.Drawing.Size(83, 16)
        Me.optHcode.TabIndex = 23
        Me.optHcode.Text = "항코드기준"
        Me.optHcode.UseVisualStyleBackColor = True
        '
        'optMyung
        '
        Me.optMyung.AutoSize = True
        Me.optMyung.Location = New System.Drawing.Point(5, 29)
        Me.optMyung.Name = "optMyung"
        Me.optMyung.Size = New System.Drawing.Size(71, 16)
        Me.optMyung.TabIndex = 22
        Me.optMyung.Text = "명칭기준"
        Me.optMyung.UseVisualStyleBackColor = True
        '
        'optCode
        '
        Me.optCode.AutoSize = True
        Me.optCode.Checked = True
        Me.optCode.Location = New System.Drawing.Point(5, 6)
        Me.optCode.Name = "optCode"
        Me.optCode.Size = New System.Drawing.Size(71, 16)
        Me.optCode.TabIndex = 21
        Me.optCode.TabStop = True
        Me.optCode.Text = "코드기준"
        Me.optCode.UseVisualStyleBackColor = True
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(2, 98)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(228, 32)
        Me.LabelControl3.TabIndex = 342
        Me.LabelControl3.Text = "출력기준"
        '
        'StackPanel5
        '
        Me.StackPanel5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel5.Controls.Add(Me.optAll)
        Me.StackPanel5.Controls.Add(Me.optPart)
        Me.StackPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel5.Location = New System.Drawing.Point(2, 66)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(228, 32)
        Me.StackPanel5.TabIndex = 341
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Location = New System.Drawing.Point(3, 8)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 2
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'optPart
        '
        Me.optPart.AutoSize = True
        Me.optPart.Checked = True
        Me.optPart.Location = New System.Drawing.Point(93, 8)
        Me.optPart.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.optPart.Name = "optPart"
        Me.optPart.Size = New System.Drawing.Size(47, 16)
        Me.optPart.TabIndex = 3
        Me.optPart.TabStop = True
        Me.optPart.Text = "부분"
        Me.optPart.UseVisualStyleBackColor = True
        '
        'StackPanel4
        '
        Me.StackPanel4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel4.Controls.Add(Me.LabelControl2)
        Me.StackPanel4.Controls.Add(Me.cmbGubun)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel4.Location = New System.Drawing.Point(2, 34)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(228, 32)
        Me.StackPanel4.TabIndex = 340
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 23)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "진 료 실"
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(68, 4)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbGubun.Properties.Appearance.Options.UseFont = True
        Me.cmbGubun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGubun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGubun.Properties.AutoHeight = False
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGubun.Size = New System.Drawing.Size(150, 23)
        Me.cmbGubun.TabIndex = 2
        '
        'StackPanel3
        '
        Me.StackPanel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel3.Controls.Add(Me.LabelControl1)
        Me.StackPanel3.Controls.Add(Me.dtiYmd)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(228, 32)
        Me.StackPanel3.TabIndex = 339
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 23)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "출력일자"
        '
        'dtiYmd
        '
        Me.dtiYmd.EditValue = Nothing
        Me.dtiYmd.Location = New System.Drawing.Point(68, 4)
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Properties.ActionButtonIndex = 1
        Me.dtiYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtiYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiYmd.Properties.Appearance.Options.UseFont = True
        Me.dtiYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.dtiYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiYmd.Size = New System.Drawing.Size(150, 24)
        Me.dtiYmd.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DarkViolet
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(-1, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl7.TabIndex = 26
        Me.LabelControl7.Text = "시작일자"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.DarkViolet
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(-1, 32)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "종료일자"
        '
        'pnlSELb
        '
        Me.pnlSELb.Controls.Add(Me.LabelControl7)
        Me.pnlSELb.Controls.Add(Me.LabelControl8)
        Me.pnlSELb.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.pnlSELb.Location = New System.Drawing.Point(5, 87)
        Me.pnlSELb.Name = "pnlSELb"
        Me.pnlSELb.Size = New System.Drawing.Size(63, 55)
        Me.pnlSELb.TabIndex = 28
        '
        'frm약수가출력
        '
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1337, 908)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.IconOptions.Icon = CType(resources.GetObject("frm약수가출력.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm약수가출력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "약수가출력"
        Me.Text = "약수가출력"
        Me.optHPnl.ResumeLayout(False)
        Me.optHPnl.PerformLayout()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.sprAnjun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAnjun_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDur_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBe_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAge_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSEcmb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEcmb.ResumeLayout(False)
        CType(Me.cmbEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAge.ResumeLayout(False)
        CType(Me.txtEage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        CType(Me.pnlSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearch.ResumeLayout(False)
        CType(Me.cmbBigub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlChYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChYmd.ResumeLayout(False)
        CType(Me.cmbWi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSEtxt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEtxt.ResumeLayout(False)
        CType(Me.txtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJungji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        Me.optCodePnl.ResumeLayout(False)
        Me.optCodePnl.PerformLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        Me.StackPanel5.PerformLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSELb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSELb.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
