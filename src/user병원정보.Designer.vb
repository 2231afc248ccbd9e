<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class user병원정보
  Inherits DevExpress.XtraEditors.XtraUserControl

  'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Windows Form 디자이너에 필요합니다.
  Private components As System.ComponentModel.IContainer

  '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
  '수정하려면 Windows Form 디자이너를 사용하십시오.  
  '코드 편집기를 사용하여 수정하지 마십시오.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user병원정보))
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkInfect = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTwinBed = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLockWardManage = New DevExpress.XtraEditors.CheckEdit()
        Me.chkResClinic = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlLDRGQuality = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLDRGQuality = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkInfectGasan = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlInfect = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbInfect = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSpecialGrade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkSpecialCategory = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSafe = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlSafe = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSafe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.sprSikdaeN = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeN_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkInfect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTwinBed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLockWardManage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResClinic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLDRGQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLDRGQuality.SuspendLayout()
        CType(Me.cmbLDRGQuality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInfectGasan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlInfect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfect.SuspendLayout()
        CType(Me.cmbInfect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.cmbSpecialGrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSafe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSafe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSafe.SuspendLayout()
        CType(Me.cmbSafe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeN_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pnlLDRGQuality)
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Controls.Add(Me.pnlInfect)
        Me.PanelControl1.Controls.Add(Me.StackPanel3)
        Me.PanelControl1.Controls.Add(Me.chkTwinBed)
        Me.PanelControl1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(879, 87)
        Me.PanelControl1.TabIndex = 1
        '
        'chkInfect
        '
        Me.chkInfect.Location = New System.Drawing.Point(10, 1)
        Me.chkInfect.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkInfect.Name = "chkInfect"
        Me.chkInfect.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkInfect.Properties.Appearance.Options.UseForeColor = True
        Me.chkInfect.Properties.AutoWidth = True
        Me.chkInfect.Properties.Caption = "감염예방.관리료 산정"
        Me.chkInfect.Size = New System.Drawing.Size(139, 20)
        Me.chkInfect.TabIndex = 10
        '
        'chkTwinBed
        '
        Me.chkTwinBed.Location = New System.Drawing.Point(330, 2)
        Me.chkTwinBed.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkTwinBed.Name = "chkTwinBed"
        Me.chkTwinBed.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkTwinBed.Properties.Appearance.Options.UseForeColor = True
        Me.chkTwinBed.Properties.AutoWidth = True
        Me.chkTwinBed.Properties.Caption = "1인실 기본입원료 지원대상"
        Me.chkTwinBed.Size = New System.Drawing.Size(169, 20)
        Me.chkTwinBed.TabIndex = 5
        '
        'chkLockWardManage
        '
        Me.chkLockWardManage.Location = New System.Drawing.Point(162, 1)
        Me.chkLockWardManage.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkLockWardManage.Name = "chkLockWardManage"
        Me.chkLockWardManage.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkLockWardManage.Properties.Appearance.Options.UseForeColor = True
        Me.chkLockWardManage.Properties.AutoWidth = True
        Me.chkLockWardManage.Properties.Caption = "폐쇄병동 집중관리료 산정"
        Me.chkLockWardManage.Size = New System.Drawing.Size(163, 20)
        Me.chkLockWardManage.TabIndex = 8
        '
        'chkResClinic
        '
        Me.chkResClinic.Location = New System.Drawing.Point(10, 0)
        Me.chkResClinic.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkResClinic.Name = "chkResClinic"
        Me.chkResClinic.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkResClinic.Properties.Appearance.Options.UseForeColor = True
        Me.chkResClinic.Properties.AutoWidth = True
        Me.chkResClinic.Properties.Caption = "호흡기전담클리닉여부"
        Me.chkResClinic.Size = New System.Drawing.Size(143, 20)
        Me.chkResClinic.TabIndex = 8
        '
        'pnlLDRGQuality
        '
        Me.pnlLDRGQuality.Controls.Add(Me.LabelControl4)
        Me.pnlLDRGQuality.Controls.Add(Me.cmbLDRGQuality)
        Me.pnlLDRGQuality.Location = New System.Drawing.Point(599, 64)
        Me.pnlLDRGQuality.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlLDRGQuality.Name = "pnlLDRGQuality"
        Me.pnlLDRGQuality.Size = New System.Drawing.Size(280, 20)
        Me.pnlLDRGQuality.TabIndex = 12
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(100, 12)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "요양병원 질지원금"
        '
        'cmbLDRGQuality
        '
        Me.cmbLDRGQuality.Location = New System.Drawing.Point(109, 1)
        Me.cmbLDRGQuality.Name = "cmbLDRGQuality"
        Me.cmbLDRGQuality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLDRGQuality.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbLDRGQuality.Size = New System.Drawing.Size(119, 18)
        Me.cmbLDRGQuality.TabIndex = 6
        '
        'chkInfectGasan
        '
        Me.chkInfectGasan.Location = New System.Drawing.Point(166, 0)
        Me.chkInfectGasan.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkInfectGasan.Name = "chkInfectGasan"
        Me.chkInfectGasan.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkInfectGasan.Properties.Appearance.Options.UseForeColor = True
        Me.chkInfectGasan.Properties.AutoWidth = True
        Me.chkInfectGasan.Properties.Caption = "요양병원 정책가산료 산정"
        Me.chkInfectGasan.Size = New System.Drawing.Size(163, 20)
        Me.chkInfectGasan.TabIndex = 11
        '
        'pnlInfect
        '
        Me.pnlInfect.Controls.Add(Me.LabelControl3)
        Me.pnlInfect.Controls.Add(Me.cmbInfect)
        Me.pnlInfect.Location = New System.Drawing.Point(317, 64)
        Me.pnlInfect.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlInfect.Name = "pnlInfect"
        Me.pnlInfect.Size = New System.Drawing.Size(280, 20)
        Me.pnlInfect.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(116, 12)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "감염예방.관리료 등급"
        '
        'cmbInfect
        '
        Me.cmbInfect.Location = New System.Drawing.Point(125, 1)
        Me.cmbInfect.Name = "cmbInfect"
        Me.cmbInfect.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbInfect.Size = New System.Drawing.Size(119, 18)
        Me.cmbInfect.TabIndex = 6
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkSpecialCategory)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkSafe)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlSafe)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(316, 83)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.cmbSpecialGrade)
        Me.StackPanel1.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(235, 25)
        Me.StackPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(99, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "전문병원등급"
        '
        'cmbSpecialGrade
        '
        Me.cmbSpecialGrade.Location = New System.Drawing.Point(108, 3)
        Me.cmbSpecialGrade.Name = "cmbSpecialGrade"
        Me.cmbSpecialGrade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSpecialGrade.Size = New System.Drawing.Size(119, 18)
        Me.cmbSpecialGrade.TabIndex = 6
        '
        'chkSpecialCategory
        '
        Me.chkSpecialCategory.Location = New System.Drawing.Point(3, 25)
        Me.chkSpecialCategory.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkSpecialCategory.Name = "chkSpecialCategory"
        Me.chkSpecialCategory.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkSpecialCategory.Properties.Appearance.Options.UseForeColor = True
        Me.chkSpecialCategory.Properties.AutoWidth = True
        Me.chkSpecialCategory.Properties.Caption = "안,이비인후과분야"
        Me.chkSpecialCategory.Size = New System.Drawing.Size(123, 20)
        Me.chkSpecialCategory.TabIndex = 6
        '
        'chkSafe
        '
        Me.chkSafe.Location = New System.Drawing.Point(3, 45)
        Me.chkSafe.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkSafe.Name = "chkSafe"
        Me.chkSafe.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkSafe.Properties.Appearance.Options.UseForeColor = True
        Me.chkSafe.Properties.AutoWidth = True
        Me.chkSafe.Properties.Caption = "입원환자 안전관리료 산정"
        Me.chkSafe.Size = New System.Drawing.Size(163, 20)
        Me.chkSafe.TabIndex = 8
        '
        'pnlSafe
        '
        Me.pnlSafe.Controls.Add(Me.LabelControl2)
        Me.pnlSafe.Controls.Add(Me.cmbSafe)
        Me.pnlSafe.Location = New System.Drawing.Point(235, 0)
        Me.pnlSafe.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSafe.Name = "pnlSafe"
        Me.pnlSafe.Size = New System.Drawing.Size(280, 20)
        Me.pnlSafe.TabIndex = 8
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "보안기준충족(병상수)"
        '
        'cmbSafe
        '
        Me.cmbSafe.Location = New System.Drawing.Point(159, 1)
        Me.cmbSafe.Name = "cmbSafe"
        Me.cmbSafe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSafe.Size = New System.Drawing.Size(119, 18)
        Me.cmbSafe.TabIndex = 6
        '
        'sprSikdaeN
        '
        Me.sprSikdaeN.AccessibleDescription = "sprSikdaeN, Sheet1, Row 0, Column 0"
        Me.sprSikdaeN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeN.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeN.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprSikdaeN.Location = New System.Drawing.Point(0, 87)
        Me.sprSikdaeN.Name = "sprSikdaeN"
        Me.sprSikdaeN.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeN_Sheet1})
        Me.sprSikdaeN.Size = New System.Drawing.Size(879, 281)
        Me.sprSikdaeN.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeN.TabIndex = 296
        '
        'sprSikdaeN_Sheet1
        '
        Me.sprSikdaeN_Sheet1.Reset()
        Me.sprSikdaeN_Sheet1.SheetName = "Sheet1"
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.sprSikdaeN_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeN_Sheet1.ColumnCount = 12
        Me.sprSikdaeN_Sheet1.RowCount = 1
        Me.sprSikdaeN_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeN_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "안전관리료산정"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "보안기준" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "충족여부"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "전문병원" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "등급"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "안.이비인후과분야"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "감염예방.관리료 산정"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "감염.예방관리료등급"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "요양병원정책가산료산정"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "1인실 기본입원료 지원대상"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "호흡기전담클리닉여부"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "질지원금"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "폐쇄병동집중관리료"
        Me.sprSikdaeN_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ColumnHeader.Rows.Get(0).Height = 36.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeN_Sheet1.Columns.Get(0).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(1).CellType = CheckBoxCellType11
        Me.sprSikdaeN_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(1).Label = "안전관리료산정"
        Me.sprSikdaeN_Sheet1.Columns.Get(1).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(1).Width = 67.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeN_Sheet1.Columns.Get(2).Label = "보안기준" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "충족여부"
        Me.sprSikdaeN_Sheet1.Columns.Get(2).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(2).Tag = "보안기준충족여부"
        Me.sprSikdaeN_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(2).Width = 67.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(3).CellType = TextCellType2
        Me.sprSikdaeN_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(3).Label = "전문병원" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "등급"
        Me.sprSikdaeN_Sheet1.Columns.Get(3).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(3).Tag = "전문병원등급"
        Me.sprSikdaeN_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(3).Width = 64.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(4).CellType = CheckBoxCellType4
        Me.sprSikdaeN_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(4).Label = "안.이비인후과분야"
        Me.sprSikdaeN_Sheet1.Columns.Get(4).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(4).Tag = "안.이비인후과분야"
        Me.sprSikdaeN_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(4).Width = 71.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(5).CellType = CheckBoxCellType5
        Me.sprSikdaeN_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(5).Label = "감염예방.관리료 산정"
        Me.sprSikdaeN_Sheet1.Columns.Get(5).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(5).Tag = "감염예방관리료산정"
        Me.sprSikdaeN_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(5).Width = 85.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(6).Label = "감염.예방관리료등급"
        Me.sprSikdaeN_Sheet1.Columns.Get(6).Tag = "감염.예방관리료등급"
        Me.sprSikdaeN_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(6).Width = 82.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(7).CellType = CheckBoxCellType6
        Me.sprSikdaeN_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(7).Label = "요양병원정책가산료산정"
        Me.sprSikdaeN_Sheet1.Columns.Get(7).Tag = "요양병원정책가산료산정"
        Me.sprSikdaeN_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(7).Width = 96.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(8).CellType = CheckBoxCellType8
        Me.sprSikdaeN_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(8).Label = "1인실 기본입원료 지원대상"
        Me.sprSikdaeN_Sheet1.Columns.Get(8).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(8).Tag = "1인실기본입원료지원대상"
        Me.sprSikdaeN_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(8).Width = 99.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(9).CellType = CheckBoxCellType9
        Me.sprSikdaeN_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(9).Label = "호흡기전담클리닉여부"
        Me.sprSikdaeN_Sheet1.Columns.Get(9).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(9).Tag = "호흡기전담클리닉여부"
        Me.sprSikdaeN_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(9).Width = 79.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeN_Sheet1.Columns.Get(10).Label = "질지원금"
        Me.sprSikdaeN_Sheet1.Columns.Get(10).Tag = "질지원금"
        Me.sprSikdaeN_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(10).Width = 90.0!
        Me.sprSikdaeN_Sheet1.Columns.Get(11).CellType = CheckBoxCellType10
        Me.sprSikdaeN_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(11).Label = "폐쇄병동집중관리료"
        Me.sprSikdaeN_Sheet1.Columns.Get(11).Locked = False
        Me.sprSikdaeN_Sheet1.Columns.Get(11).Tag = "폐쇄병동집중관리료"
        Me.sprSikdaeN_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeN_Sheet1.Columns.Get(11).Width = 79.0!
        Me.sprSikdaeN_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeN_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeN_Sheet1.Protect = True
        Me.sprSikdaeN_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeN_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeN_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeN_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeN_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.chkResClinic)
        Me.StackPanel2.Controls.Add(Me.chkInfectGasan)
        Me.StackPanel2.Location = New System.Drawing.Point(320, 21)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(564, 19)
        Me.StackPanel2.TabIndex = 13
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.chkInfect)
        Me.StackPanel3.Controls.Add(Me.chkLockWardManage)
        Me.StackPanel3.Location = New System.Drawing.Point(320, 40)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(564, 23)
        Me.StackPanel3.TabIndex = 14
        '
        'user병원정보
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeN)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user병원정보"
        Me.Size = New System.Drawing.Size(879, 368)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkInfect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTwinBed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLockWardManage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResClinic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLDRGQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLDRGQuality.ResumeLayout(False)
        Me.pnlLDRGQuality.PerformLayout()
        CType(Me.cmbLDRGQuality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInfectGasan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlInfect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfect.ResumeLayout(False)
        Me.pnlInfect.PerformLayout()
        CType(Me.cmbInfect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.cmbSpecialGrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSafe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSafe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSafe.ResumeLayout(False)
        Me.pnlSafe.PerformLayout()
        CType(Me.cmbSafe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeN_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        Me.StackPanel3.PerformLayout()
        Me.ResumeLayout(False)

  End Sub

  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents pnlInfect As DevExpress.Utils.Layout.StackPanel
  Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents cmbInfect As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents chkInfectGasan As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkTwinBed As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkResClinic As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
  Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
  Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents cmbSpecialGrade As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents chkSpecialCategory As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkSafe As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents pnlSafe As DevExpress.Utils.Layout.StackPanel
  Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents cmbSafe As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents chkInfect As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents sprSikdaeN As FarPoint.Win.Spread.FpSpread
  Friend WithEvents sprSikdaeN_Sheet1 As FarPoint.Win.Spread.SheetView
  Friend WithEvents pnlLDRGQuality As DevExpress.Utils.Layout.StackPanel
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents cmbLDRGQuality As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents chkLockWardManage As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
  Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
End Class
