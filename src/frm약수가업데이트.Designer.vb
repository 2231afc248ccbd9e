<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약수가업데이트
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm약수가업데이트))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer35 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer36 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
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
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer37 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer38 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer2 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin2 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim EnhancedInterfaceRenderer2 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType56 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType57 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.chkSiteInit = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUpdateMyung = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAdd = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDanga = New DevExpress.XtraEditors.GroupControl()
        Me.optAdd2 = New System.Windows.Forms.RadioButton()
        Me.optAdd1 = New System.Windows.Forms.RadioButton()
        Me.optadd0 = New System.Windows.Forms.RadioButton()
        Me.optServer1 = New System.Windows.Forms.RadioButton()
        Me.optServer0 = New System.Windows.Forms.RadioButton()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSymd = New System.Windows.Forms.DateTimePicker()
        Me.dtpEymd = New System.Windows.Forms.DateTimePicker()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDrugHistory = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdStart = New DevExpress.XtraEditors.SimpleButton()
        Me.sprList0 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.sprList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.pnlCenter = New DevExpress.XtraEditors.PanelControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.chkSiteInit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpdateMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDanga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDanga.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.sprList0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel1.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCenter.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.FlyoutPanel1)
        Me.pnlTop.Controls.Add(Me.chkSiteInit)
        Me.pnlTop.Controls.Add(Me.chkUpdateMyung)
        Me.pnlTop.Controls.Add(Me.chkAdd)
        Me.pnlTop.Controls.Add(Me.pnlDanga)
        Me.pnlTop.Controls.Add(Me.optServer1)
        Me.pnlTop.Controls.Add(Me.optServer0)
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.lblSize)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1174, 37)
        Me.pnlTop.TabIndex = 369
        '
        'chkSiteInit
        '
        Me.chkSiteInit.Location = New System.Drawing.Point(646, 7)
        Me.chkSiteInit.Name = "chkSiteInit"
        Me.chkSiteInit.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkSiteInit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkSiteInit.Properties.Appearance.Options.UseFont = True
        Me.chkSiteInit.Properties.Appearance.Options.UseForeColor = True
        Me.chkSiteInit.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSiteInit.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkSiteInit.Properties.AutoHeight = False
        Me.chkSiteInit.Properties.Caption = "제약회사코드 초기화"
        Me.chkSiteInit.Size = New System.Drawing.Size(85, 23)
        Me.chkSiteInit.TabIndex = 334
        '
        'chkUpdateMyung
        '
        Me.chkUpdateMyung.Location = New System.Drawing.Point(572, 7)
        Me.chkUpdateMyung.Name = "chkUpdateMyung"
        Me.chkUpdateMyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkUpdateMyung.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkUpdateMyung.Properties.Appearance.Options.UseFont = True
        Me.chkUpdateMyung.Properties.Appearance.Options.UseForeColor = True
        Me.chkUpdateMyung.Properties.AutoHeight = False
        Me.chkUpdateMyung.Properties.Caption = "명칭변경"
        Me.chkUpdateMyung.Size = New System.Drawing.Size(72, 23)
        Me.chkUpdateMyung.TabIndex = 333
        '
        'chkAdd
        '
        Me.chkAdd.Location = New System.Drawing.Point(501, 7)
        Me.chkAdd.Name = "chkAdd"
        Me.chkAdd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkAdd.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkAdd.Properties.Appearance.Options.UseFont = True
        Me.chkAdd.Properties.Appearance.Options.UseForeColor = True
        Me.chkAdd.Properties.AutoHeight = False
        Me.chkAdd.Properties.Caption = "단가적용"
        Me.chkAdd.Size = New System.Drawing.Size(72, 23)
        Me.chkAdd.TabIndex = 332
        '
        'pnlDanga
        '
        Me.pnlDanga.Controls.Add(Me.optAdd2)
        Me.pnlDanga.Controls.Add(Me.optAdd1)
        Me.pnlDanga.Controls.Add(Me.optadd0)
        Me.pnlDanga.Location = New System.Drawing.Point(288, 8)
        Me.pnlDanga.Name = "pnlDanga"
        Me.pnlDanga.ShowCaption = False
        Me.pnlDanga.Size = New System.Drawing.Size(213, 22)
        Me.pnlDanga.TabIndex = 1
        Me.pnlDanga.Text = "GroupControl1"
        '
        'optAdd2
        '
        Me.optAdd2.AutoSize = True
        Me.optAdd2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optAdd2.Location = New System.Drawing.Point(157, 4)
        Me.optAdd2.Name = "optAdd2"
        Me.optAdd2.Size = New System.Drawing.Size(49, 16)
        Me.optAdd2.TabIndex = 218
        Me.optAdd2.Tag = "-h-t"
        Me.optAdd2.Text = "모두"
        Me.optAdd2.UseVisualStyleBackColor = True
        '
        'optAdd1
        '
        Me.optAdd1.AutoSize = True
        Me.optAdd1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optAdd1.Location = New System.Drawing.Point(80, 4)
        Me.optAdd1.Name = "optAdd1"
        Me.optAdd1.Size = New System.Drawing.Size(75, 16)
        Me.optAdd1.TabIndex = 217
        Me.optAdd1.Tag = "-h-t"
        Me.optAdd1.Text = "단가상승"
        Me.optAdd1.UseVisualStyleBackColor = True
        '
        'optadd0
        '
        Me.optadd0.AutoSize = True
        Me.optadd0.Checked = True
        Me.optadd0.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optadd0.Location = New System.Drawing.Point(3, 4)
        Me.optadd0.Name = "optadd0"
        Me.optadd0.Size = New System.Drawing.Size(75, 16)
        Me.optadd0.TabIndex = 216
        Me.optadd0.TabStop = True
        Me.optadd0.Tag = "-h-t"
        Me.optadd0.Text = "단가하락"
        Me.optadd0.UseVisualStyleBackColor = True
        '
        'optServer1
        '
        Me.optServer1.AutoSize = True
        Me.optServer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optServer1.Location = New System.Drawing.Point(227, 19)
        Me.optServer1.Name = "optServer1"
        Me.optServer1.Size = New System.Drawing.Size(59, 16)
        Me.optServer1.TabIndex = 331
        Me.optServer1.Tag = "-h-t"
        Me.optServer1.Text = "Local"
        Me.optServer1.UseVisualStyleBackColor = True
        '
        'optServer0
        '
        Me.optServer0.AutoSize = True
        Me.optServer0.Checked = True
        Me.optServer0.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optServer0.Location = New System.Drawing.Point(227, 3)
        Me.optServer0.Name = "optServer0"
        Me.optServer0.Size = New System.Drawing.Size(65, 16)
        Me.optServer0.TabIndex = 330
        Me.optServer0.TabStop = True
        Me.optServer0.Tag = "-h-t"
        Me.optServer0.Text = "Server"
        Me.optServer0.UseVisualStyleBackColor = True
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl1)
        Me.StackPanel2.Controls.Add(Me.dtpSymd)
        Me.StackPanel2.Controls.Add(Me.dtpEymd)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(222, 33)
        Me.StackPanel2.TabIndex = 329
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
        Me.LabelControl1.Location = New System.Drawing.Point(0, 5)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 22)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "기간"
        '
        'dtpSymd
        '
        Me.dtpSymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSymd.Location = New System.Drawing.Point(48, 6)
        Me.dtpSymd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(85, 21)
        Me.dtpSymd.TabIndex = 211
        Me.dtpSymd.Tag = "-h-t"
        Me.dtpSymd.Value = New Date(2016, 8, 17, 0, 0, 0, 0)
        '
        'dtpEymd
        '
        Me.dtpEymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEymd.Location = New System.Drawing.Point(136, 6)
        Me.dtpEymd.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(85, 21)
        Me.dtpEymd.TabIndex = 212
        Me.dtpEymd.Tag = "-h-t"
        Me.dtpEymd.Value = New Date(2016, 8, 17, 0, 0, 0, 0)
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
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdPrtSet)
        Me.StackPanel1.Controls.Add(Me.cmdPreview)
        Me.StackPanel1.Controls.Add(Me.cmdPrint)
        Me.StackPanel1.Controls.Add(Me.cmdDrugHistory)
        Me.StackPanel1.Controls.Add(Me.cmdStart)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(733, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(439, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(373, 2)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 29)
        Me.cmdExit.TabIndex = 107
        Me.cmdExit.Text = "종료"
        '
        'cmdPrtSet
        '
        Me.cmdPrtSet.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmdPrtSet.Appearance.Options.UseFont = True
        Me.cmdPrtSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdPrtSet.ImageOptions.Image = CType(resources.GetObject("cmdPrtSet.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrtSet.Location = New System.Drawing.Point(306, 2)
        Me.cmdPrtSet.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrtSet.Name = "cmdPrtSet"
        Me.cmdPrtSet.Size = New System.Drawing.Size(65, 29)
        Me.cmdPrtSet.TabIndex = 103
        Me.cmdPrtSet.Text = "설정"
        '
        'cmdPreview
        '
        Me.cmdPreview.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmdPreview.Appearance.Options.UseFont = True
        Me.cmdPreview.ImageOptions.Image = CType(resources.GetObject("cmdPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPreview.Location = New System.Drawing.Point(224, 2)
        Me.cmdPreview.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(80, 29)
        Me.cmdPreview.TabIndex = 102
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdPrint
        '
        Me.cmdPrint.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmdPrint.Appearance.Options.UseFont = True
        Me.cmdPrint.ImageOptions.Image = CType(resources.GetObject("cmdPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(157, 2)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(65, 29)
        Me.cmdPrint.TabIndex = 101
        Me.cmdPrint.Text = "출력"
        '
        'cmdDrugHistory
        '
        Me.cmdDrugHistory.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmdDrugHistory.Appearance.Options.UseFont = True
        Me.cmdDrugHistory.Appearance.Options.UseTextOptions = True
        Me.cmdDrugHistory.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdDrugHistory.ImageOptions.Image = CType(resources.GetObject("cmdDrugHistory.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDrugHistory.Location = New System.Drawing.Point(75, 2)
        Me.cmdDrugHistory.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDrugHistory.Name = "cmdDrugHistory"
        Me.cmdDrugHistory.Size = New System.Drawing.Size(80, 29)
        Me.cmdDrugHistory.TabIndex = 106
        Me.cmdDrugHistory.Text = "변환내역"
        '
        'cmdStart
        '
        Me.cmdStart.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmdStart.Appearance.Options.UseFont = True
        Me.cmdStart.ImageOptions.Image = CType(resources.GetObject("cmdStart.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdStart.Location = New System.Drawing.Point(8, 2)
        Me.cmdStart.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(65, 29)
        Me.cmdStart.TabIndex = 104
        Me.cmdStart.Text = "시작"
        '
        'sprList0
        '
        Me.sprList0.AccessibleDescription = "sprList0, Sheet1, Row 0, Column 0, "
        Me.sprList0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList0.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList0.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList0.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList0.HorizontalScrollBar.Name = ""
        Me.sprList0.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList0.Location = New System.Drawing.Point(2, 2)
        Me.sprList0.Name = "sprList0"
        NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer35.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer35.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer35.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer35.Font = Nothing
        EnhancedColumnHeaderRenderer35.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer35.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer35.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer35.Name = "EnhancedColumnHeaderRenderer6"
        EnhancedColumnHeaderRenderer35.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer35.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle1.Renderer = EnhancedColumnHeaderRenderer35
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer36.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.Font = Nothing
        EnhancedColumnHeaderRenderer36.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer36.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.Name = "EnhancedColumnHeaderRenderer5"
        EnhancedColumnHeaderRenderer36.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer36.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle3.Renderer = EnhancedColumnHeaderRenderer36
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle4.Renderer = EnhancedRowHeaderRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.Renderer = EnhancedCornerRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.SystemColors.Window
        NamedStyle6.CellType = GeneralCellType1
        NamedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.Renderer = GeneralCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList0_Sheet1})
        Me.sprList0.Size = New System.Drawing.Size(1170, 585)
        NamedStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.Renderer = EnhancedColumnHeaderRenderer36
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle7
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.Renderer = EnhancedColumnHeaderRenderer35
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle13
        SpreadSkin1.CornerDefaultStyle = NamedStyle5
        SpreadSkin1.CornerFooterDefaultStyle = NamedStyle5
        NamedStyle14.BackColor = System.Drawing.SystemColors.Window
        NamedStyle14.CellType = GeneralCellType1
        NamedStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle14.Renderer = GeneralCellType1
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle14.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.DefaultStyle = NamedStyle14
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle15.CellType = FilterBarCellType1
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.Renderer = FilterBarCellType1
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle15
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle4
        SpreadSkin1.FocusRenderer = EnhancedFocusIndicatorRenderer1
        EnhancedInterfaceRenderer1.GrayAreaColor = System.Drawing.Color.WhiteSmoke
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin2"
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle4
        SpreadSkin1.ScrollBarRenderer = EnhancedScrollBarRenderer2
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        Me.sprList0.Skin = SpreadSkin1
        Me.sprList0.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6})
        Me.sprList0.TabIndex = 370
        '
        'sprList0_Sheet1
        '
        Me.sprList0_Sheet1.Reset()
        Me.sprList0_Sheet1.SheetName = "Sheet1"
        Me.sprList0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList0_Sheet1.ColumnCount = 24
        Me.sprList0_Sheet1.ColumnHeader.RowCount = 2
        Me.sprList0_Sheet1.RowCount = 100
        Me.sprList0_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList0_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 3).ColumnSpan = 8
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "변환전"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 11).ColumnSpan = 8
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "변환후"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "분류"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "성분코드"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "약구"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "항"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "목"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "적용일자"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "보험단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "자보단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "일반단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "퇴장방지"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "상한단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "예"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "급여"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "적용일자"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "보험단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "자보단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "일반단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "퇴장방지"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "상한단가"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "예"
        Me.sprList0_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "급여"
        Me.sprList0_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.Columns.Get(0).CellType = TextCellType10
        Me.sprList0_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(0).Width = 58.0!
        Me.sprList0_Sheet1.Columns.Get(1).CellType = TextCellType11
        Me.sprList0_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(2).CellType = TextCellType12
        Me.sprList0_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(2).Width = 170.0!
        Me.sprList0_Sheet1.Columns.Get(3).CellType = TextCellType13
        Me.sprList0_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(3).Label = "적용일자"
        Me.sprList0_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(4).CellType = TextCellType14
        Me.sprList0_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(4).Label = "보험단가"
        Me.sprList0_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(5).CellType = TextCellType15
        Me.sprList0_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(5).Label = "자보단가"
        Me.sprList0_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(6).CellType = TextCellType16
        Me.sprList0_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(6).Label = "일반단가"
        Me.sprList0_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(7).CellType = TextCellType17
        Me.sprList0_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(7).Label = "퇴장방지"
        Me.sprList0_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(8).CellType = TextCellType18
        Me.sprList0_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(8).Label = "상한단가"
        Me.sprList0_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(9).CellType = TextCellType19
        Me.sprList0_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(9).Label = "예"
        Me.sprList0_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(9).Width = 7.0!
        Me.sprList0_Sheet1.Columns.Get(10).CellType = TextCellType20
        Me.sprList0_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(10).Label = "급여"
        Me.sprList0_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(10).Width = 27.0!
        Me.sprList0_Sheet1.Columns.Get(11).CellType = TextCellType21
        Me.sprList0_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(11).Label = "적용일자"
        Me.sprList0_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(12).CellType = TextCellType22
        Me.sprList0_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(12).Label = "보험단가"
        Me.sprList0_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(12).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(13).CellType = TextCellType23
        Me.sprList0_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(13).Label = "자보단가"
        Me.sprList0_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(13).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(14).CellType = TextCellType24
        Me.sprList0_Sheet1.Columns.Get(14).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(14).Label = "일반단가"
        Me.sprList0_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(14).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(15).CellType = TextCellType25
        Me.sprList0_Sheet1.Columns.Get(15).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(15).Label = "퇴장방지"
        Me.sprList0_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(15).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(16).CellType = TextCellType26
        Me.sprList0_Sheet1.Columns.Get(16).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList0_Sheet1.Columns.Get(16).Label = "상한단가"
        Me.sprList0_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(16).Width = 50.0!
        Me.sprList0_Sheet1.Columns.Get(17).CellType = TextCellType27
        Me.sprList0_Sheet1.Columns.Get(17).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(17).Label = "예"
        Me.sprList0_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(17).Width = 7.0!
        Me.sprList0_Sheet1.Columns.Get(18).CellType = TextCellType28
        Me.sprList0_Sheet1.Columns.Get(18).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(18).Label = "급여"
        Me.sprList0_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(18).Width = 27.0!
        Me.sprList0_Sheet1.Columns.Get(19).CellType = TextCellType29
        Me.sprList0_Sheet1.Columns.Get(19).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(19).Width = 30.0!
        Me.sprList0_Sheet1.Columns.Get(20).CellType = TextCellType30
        Me.sprList0_Sheet1.Columns.Get(20).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(20).Width = 65.0!
        Me.sprList0_Sheet1.Columns.Get(21).CellType = TextCellType31
        Me.sprList0_Sheet1.Columns.Get(21).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(21).Width = 16.0!
        Me.sprList0_Sheet1.Columns.Get(22).CellType = TextCellType32
        Me.sprList0_Sheet1.Columns.Get(22).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(22).Width = 16.0!
        Me.sprList0_Sheet1.Columns.Get(23).CellType = TextCellType33
        Me.sprList0_Sheet1.Columns.Get(23).Font = New System.Drawing.Font("굴림", 8.0!)
        Me.sprList0_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.Columns.Get(23).Width = 16.0!
        Me.sprList0_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList0_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList0_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList0_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList0_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprList0_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList0_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList0_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList0_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList0_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList0_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList0_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList0_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList0_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList0_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList0_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 626)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1174, 3)
        Me.Splitter1.TabIndex = 371
        Me.Splitter1.TabStop = False
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.sprList1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 629)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1174, 250)
        Me.GroupControl1.TabIndex = 372
        Me.GroupControl1.Text = "보험 구분 변경 리스트"
        '
        'sprList1
        '
        Me.sprList1.AccessibleDescription = "sprList1, Sheet1, Row 0, Column 0, "
        Me.sprList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList1.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.sprList1.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList1.HorizontalScrollBar.Name = ""
        Me.sprList1.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprList1.Location = New System.Drawing.Point(2, 24)
        Me.sprList1.Name = "sprList1"
        NamedStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer37.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.Font = Nothing
        EnhancedColumnHeaderRenderer37.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer37.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.Name = "EnhancedColumnHeaderRenderer2"
        EnhancedColumnHeaderRenderer37.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer37.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle16.Renderer = EnhancedColumnHeaderRenderer37
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType2.FormatString = ""
        NamedStyle17.CellType = FilterBarCellType2
        NamedStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle17.Renderer = FilterBarCellType2
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer38.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer38.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer38.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer38.Font = Nothing
        EnhancedColumnHeaderRenderer38.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer38.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer38.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer38.Name = "EnhancedColumnHeaderRenderer1"
        EnhancedColumnHeaderRenderer38.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer38.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle18.Renderer = EnhancedColumnHeaderRenderer38
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle19.Renderer = EnhancedRowHeaderRenderer2
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle20.Renderer = EnhancedCornerRenderer2
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle21.BackColor = System.Drawing.SystemColors.Window
        NamedStyle21.CellType = GeneralCellType2
        NamedStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle21.Renderer = GeneralCellType2
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList1_Sheet1})
        Me.sprList1.Size = New System.Drawing.Size(1170, 224)
        NamedStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle22.Renderer = EnhancedColumnHeaderRenderer38
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin2.ColumnFooterDefaultStyle = NamedStyle22
        NamedStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle23.Renderer = EnhancedColumnHeaderRenderer37
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin2.ColumnHeaderDefaultStyle = NamedStyle23
        SpreadSkin2.CornerDefaultStyle = NamedStyle20
        SpreadSkin2.CornerFooterDefaultStyle = NamedStyle20
        NamedStyle24.BackColor = System.Drawing.SystemColors.Window
        NamedStyle24.CellType = GeneralCellType2
        NamedStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle24.Renderer = GeneralCellType2
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        SpreadSkin2.DefaultStyle = NamedStyle24
        NamedStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle25.CellType = FilterBarCellType2
        NamedStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle25.Renderer = FilterBarCellType2
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin2.FilterBarDefaultStyle = NamedStyle25
        SpreadSkin2.FilterBarHeaderDefaultStyle = NamedStyle19
        SpreadSkin2.FocusRenderer = EnhancedFocusIndicatorRenderer2
        EnhancedInterfaceRenderer2.GrayAreaColor = System.Drawing.Color.WhiteSmoke
        EnhancedInterfaceRenderer2.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin2.InterfaceRenderer = EnhancedInterfaceRenderer2
        SpreadSkin2.Name = "CustomSkin2"
        SpreadSkin2.RowHeaderDefaultStyle = NamedStyle19
        SpreadSkin2.ScrollBarRenderer = EnhancedScrollBarRenderer4
        SpreadSkin2.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        Me.sprList1.Skin = SpreadSkin2
        Me.sprList1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle21})
        Me.sprList1.TabIndex = 2
        '
        'sprList1_Sheet1
        '
        Me.sprList1_Sheet1.Reset()
        Me.sprList1_Sheet1.SheetName = "Sheet1"
        Me.sprList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList1_Sheet1.ColumnCount = 24
        Me.sprList1_Sheet1.ColumnHeader.RowCount = 2
        Me.sprList1_Sheet1.RowCount = 100
        Me.sprList1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList1_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 3).ColumnSpan = 8
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "변환전"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 11).ColumnSpan = 8
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "변환후"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "분류"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "성분코드"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "약구"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "항"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "목"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "적용일자"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "보험단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "자보단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "일반단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "퇴장방지"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "상한단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "예"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "급여"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "적용일자"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "보험단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "자보단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "일반단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "퇴장방지"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "상한단가"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "예"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "급여"
        Me.sprList1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.Columns.Get(0).CellType = TextCellType34
        Me.sprList1_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(0).Width = 58.0!
        Me.sprList1_Sheet1.Columns.Get(1).CellType = TextCellType35
        Me.sprList1_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(2).CellType = TextCellType36
        Me.sprList1_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(2).Width = 170.0!
        Me.sprList1_Sheet1.Columns.Get(3).CellType = TextCellType37
        Me.sprList1_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(3).Label = "적용일자"
        Me.sprList1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(4).CellType = TextCellType38
        Me.sprList1_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(4).Label = "보험단가"
        Me.sprList1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(5).CellType = TextCellType39
        Me.sprList1_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(5).Label = "자보단가"
        Me.sprList1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(6).CellType = TextCellType40
        Me.sprList1_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(6).Label = "일반단가"
        Me.sprList1_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(7).CellType = TextCellType41
        Me.sprList1_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(7).Label = "퇴장방지"
        Me.sprList1_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(8).CellType = TextCellType42
        Me.sprList1_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(8).Label = "상한단가"
        Me.sprList1_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(9).CellType = TextCellType43
        Me.sprList1_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(9).Label = "예"
        Me.sprList1_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(9).Width = 7.0!
        Me.sprList1_Sheet1.Columns.Get(10).CellType = TextCellType44
        Me.sprList1_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.Red
        Me.sprList1_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(10).Label = "급여"
        Me.sprList1_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(10).Width = 27.0!
        Me.sprList1_Sheet1.Columns.Get(11).CellType = TextCellType45
        Me.sprList1_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(11).Label = "적용일자"
        Me.sprList1_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(12).CellType = TextCellType46
        Me.sprList1_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(12).Label = "보험단가"
        Me.sprList1_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(12).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(13).CellType = TextCellType47
        Me.sprList1_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(13).Label = "자보단가"
        Me.sprList1_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(13).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(14).CellType = TextCellType48
        Me.sprList1_Sheet1.Columns.Get(14).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(14).Label = "일반단가"
        Me.sprList1_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(14).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(15).CellType = TextCellType49
        Me.sprList1_Sheet1.Columns.Get(15).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(15).Label = "퇴장방지"
        Me.sprList1_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(15).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(16).CellType = TextCellType50
        Me.sprList1_Sheet1.Columns.Get(16).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList1_Sheet1.Columns.Get(16).Label = "상한단가"
        Me.sprList1_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(16).Width = 50.0!
        Me.sprList1_Sheet1.Columns.Get(17).CellType = TextCellType51
        Me.sprList1_Sheet1.Columns.Get(17).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(17).Label = "예"
        Me.sprList1_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(17).Width = 7.0!
        Me.sprList1_Sheet1.Columns.Get(18).CellType = TextCellType52
        Me.sprList1_Sheet1.Columns.Get(18).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(18).Label = "급여"
        Me.sprList1_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(18).Width = 27.0!
        Me.sprList1_Sheet1.Columns.Get(19).CellType = TextCellType53
        Me.sprList1_Sheet1.Columns.Get(19).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(19).Width = 30.0!
        Me.sprList1_Sheet1.Columns.Get(20).CellType = TextCellType54
        Me.sprList1_Sheet1.Columns.Get(20).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(20).Width = 65.0!
        Me.sprList1_Sheet1.Columns.Get(21).CellType = TextCellType55
        Me.sprList1_Sheet1.Columns.Get(21).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(21).Width = 16.0!
        Me.sprList1_Sheet1.Columns.Get(22).CellType = TextCellType56
        Me.sprList1_Sheet1.Columns.Get(22).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(22).Width = 16.0!
        Me.sprList1_Sheet1.Columns.Get(23).CellType = TextCellType57
        Me.sprList1_Sheet1.Columns.Get(23).Font = New System.Drawing.Font("돋움", 8.0!)
        Me.sprList1_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(23).Width = 16.0!
        Me.sprList1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprList1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList1_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 879)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Size = New System.Drawing.Size(1174, 23)
        Me.ProgressBar.TabIndex = 373
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Controls.Add(Me.FlyoutPanelControl1)
        Me.FlyoutPanel1.Location = New System.Drawing.Point(562, 35)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Size = New System.Drawing.Size(150, 150)
        Me.FlyoutPanel1.TabIndex = 335
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(150, 150)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'pnlCenter
        '
        Me.pnlCenter.Controls.Add(Me.sprList0)
        Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCenter.Location = New System.Drawing.Point(0, 37)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(1174, 589)
        Me.pnlCenter.TabIndex = 374
        '
        'frm약수가업데이트
        '
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1174, 902)
        Me.Controls.Add(Me.pnlCenter)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.ProgressBar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.IconOptions.Icon = CType(resources.GetObject("frm약수가업데이트.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2514, 1506)
        Me.Name = "frm약수가업데이트"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "약가업데이트"
        Me.Text = "약수가변환"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.chkSiteInit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUpdateMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDanga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDanga.ResumeLayout(False)
        Me.pnlDanga.PerformLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.sprList0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel1.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCenter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCenter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
