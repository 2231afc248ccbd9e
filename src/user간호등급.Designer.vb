<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user간호등급
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user간호등급))
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType22 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType23 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType24 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrade = New DevExpress.XtraEditors.TextEdit()
        Me.pnlNurse = New DevExpress.Utils.Layout.StackPanel()
        Me.chkGradeGasan = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNursePer = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlNurse야간 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbNightOnlyNurse = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkNightNursing = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSikdaeE = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeE_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.chkLockWard = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtGrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlNurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNurse.SuspendLayout()
        CType(Me.chkGradeGasan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNursePer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlNurse야간, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNurse야간.SuspendLayout()
        CType(Me.cmbNightOnlyNurse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNightNursing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeE_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLockWard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(977, 34)
        Me.PanelControl1.TabIndex = 1
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtGrade)
        Me.StackPanel1.Controls.Add(Me.pnlNurse)
        Me.StackPanel1.Controls.Add(Me.pnlNurse야간)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(837, 30)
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
        Me.LabelControl1.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "간호등급"
        '
        'txtGrade
        '
        Me.txtGrade.Location = New System.Drawing.Point(82, 5)
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtGrade.Properties.Appearance.Options.UseFont = True
        Me.txtGrade.Size = New System.Drawing.Size(32, 20)
        Me.txtGrade.TabIndex = 2
        '
        'pnlNurse
        '
        Me.pnlNurse.Controls.Add(Me.chkGradeGasan)
        Me.pnlNurse.Controls.Add(Me.chkNursePer)
        Me.pnlNurse.Location = New System.Drawing.Point(120, 0)
        Me.pnlNurse.Name = "pnlNurse"
        Me.pnlNurse.Size = New System.Drawing.Size(309, 30)
        Me.pnlNurse.TabIndex = 2
        '
        'chkGradeGasan
        '
        Me.chkGradeGasan.Location = New System.Drawing.Point(10, 5)
        Me.chkGradeGasan.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkGradeGasan.Name = "chkGradeGasan"
        Me.chkGradeGasan.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkGradeGasan.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkGradeGasan.Properties.Appearance.Options.UseFont = True
        Me.chkGradeGasan.Properties.Appearance.Options.UseForeColor = True
        Me.chkGradeGasan.Properties.AutoWidth = True
        Me.chkGradeGasan.Properties.Caption = "간호사 2/3이상"
        Me.chkGradeGasan.Size = New System.Drawing.Size(114, 20)
        Me.chkGradeGasan.TabIndex = 5
        '
        'chkNursePer
        '
        Me.chkNursePer.Location = New System.Drawing.Point(137, 5)
        Me.chkNursePer.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkNursePer.Name = "chkNursePer"
        Me.chkNursePer.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNursePer.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkNursePer.Properties.Appearance.Options.UseFont = True
        Me.chkNursePer.Properties.Appearance.Options.UseForeColor = True
        Me.chkNursePer.Properties.AutoWidth = True
        Me.chkNursePer.Properties.Caption = "환자수:간호사 18:1 초과"
        Me.chkNursePer.Size = New System.Drawing.Size(168, 20)
        Me.chkNursePer.TabIndex = 6
        '
        'pnlNurse야간
        '
        Me.pnlNurse야간.Controls.Add(Me.LabelControl2)
        Me.pnlNurse야간.Controls.Add(Me.cmbNightOnlyNurse)
        Me.pnlNurse야간.Controls.Add(Me.chkNightNursing)
        Me.pnlNurse야간.Controls.Add(Me.chkLockWard)
        Me.pnlNurse야간.Location = New System.Drawing.Point(435, 0)
        Me.pnlNurse야간.Name = "pnlNurse야간"
        Me.pnlNurse야간.Size = New System.Drawing.Size(626, 30)
        Me.pnlNurse야간.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(169, 20)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "야간전담간호사 운영비율"
        '
        'cmbNightOnlyNurse
        '
        Me.cmbNightOnlyNurse.Location = New System.Drawing.Point(178, 6)
        Me.cmbNightOnlyNurse.Name = "cmbNightOnlyNurse"
        Me.cmbNightOnlyNurse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNightOnlyNurse.Size = New System.Drawing.Size(100, 18)
        Me.cmbNightOnlyNurse.TabIndex = 4
        '
        'chkNightNursing
        '
        Me.chkNightNursing.Location = New System.Drawing.Point(291, 5)
        Me.chkNightNursing.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkNightNursing.Name = "chkNightNursing"
        Me.chkNightNursing.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNightNursing.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkNightNursing.Properties.Appearance.Options.UseFont = True
        Me.chkNightNursing.Properties.Appearance.Options.UseForeColor = True
        Me.chkNightNursing.Properties.AutoWidth = True
        Me.chkNightNursing.Properties.Caption = "야간간호료 산정"
        Me.chkNightNursing.Size = New System.Drawing.Size(119, 20)
        Me.chkNightNursing.TabIndex = 5
        '
        'sprSikdaeE
        '
        Me.sprSikdaeE.AccessibleDescription = ""
        Me.sprSikdaeE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeE.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeE.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSikdaeE.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeE.Name = "sprSikdaeE"
        Me.sprSikdaeE.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeE_Sheet1})
        Me.sprSikdaeE.Size = New System.Drawing.Size(977, 455)
        Me.sprSikdaeE.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeE.TabIndex = 294
        '
        'sprSikdaeE_Sheet1
        '
        Me.sprSikdaeE_Sheet1.Reset()
        Me.sprSikdaeE_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeE_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeE_Sheet1.ColumnCount = 7
        Me.sprSikdaeE_Sheet1.RowCount = 0
        Me.sprSikdaeE_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeE_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeE_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeE_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "등급"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "간호사2/3이상"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "18:1 초과"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "야간전담간호사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "운영비율"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "야간간호료"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "폐쇄병동일반병상제외"
        Me.sprSikdaeE_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeE_Sheet1.ColumnHeader.Rows.Get(0).Height = 29.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeE_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeE_Sheet1.Columns.Get(1).Label = "등급"
        Me.sprSikdaeE_Sheet1.Columns.Get(1).Tag = "등급"
        Me.sprSikdaeE_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(2).CellType = CheckBoxCellType21
        Me.sprSikdaeE_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(2).Label = "간호사2/3이상"
        Me.sprSikdaeE_Sheet1.Columns.Get(2).Tag = "간호사2/3이상"
        Me.sprSikdaeE_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(3).CellType = CheckBoxCellType22
        Me.sprSikdaeE_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(3).Label = "18:1 초과"
        Me.sprSikdaeE_Sheet1.Columns.Get(3).Tag = "18:1초과"
        Me.sprSikdaeE_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(3).Width = 67.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeE_Sheet1.Columns.Get(4).Label = "야간전담간호사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "운영비율"
        Me.sprSikdaeE_Sheet1.Columns.Get(4).Tag = "야간전담간호사운영비율"
        Me.sprSikdaeE_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(4).Width = 157.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(5).CellType = CheckBoxCellType23
        Me.sprSikdaeE_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(5).Label = "야간간호료"
        Me.sprSikdaeE_Sheet1.Columns.Get(5).Tag = "야간간호료"
        Me.sprSikdaeE_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprSikdaeE_Sheet1.Columns.Get(6).CellType = CheckBoxCellType24
        Me.sprSikdaeE_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(6).Label = "폐쇄병동일반병상제외"
        Me.sprSikdaeE_Sheet1.Columns.Get(6).Tag = "폐쇄병동일반병상제외"
        Me.sprSikdaeE_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeE_Sheet1.Columns.Get(6).Width = 99.0!
        Me.sprSikdaeE_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeE_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeE_Sheet1.Protect = True
        Me.sprSikdaeE_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeE_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeE_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeE_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeE_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeE_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'chkLockWard
        '
        Me.chkLockWard.Location = New System.Drawing.Point(423, 5)
        Me.chkLockWard.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkLockWard.Name = "chkLockWard"
        Me.chkLockWard.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkLockWard.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkLockWard.Properties.Appearance.Options.UseFont = True
        Me.chkLockWard.Properties.Appearance.Options.UseForeColor = True
        Me.chkLockWard.Properties.AutoWidth = True
        Me.chkLockWard.Properties.Caption = "폐쇄병동 일반병상 제외"
        Me.chkLockWard.Size = New System.Drawing.Size(163, 20)
        Me.chkLockWard.TabIndex = 7
        '
        'user간호등급
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeE)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user간호등급"
        Me.Size = New System.Drawing.Size(977, 489)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.txtGrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlNurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNurse.ResumeLayout(False)
        Me.pnlNurse.PerformLayout()
        CType(Me.chkGradeGasan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNursePer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlNurse야간, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNurse야간.ResumeLayout(False)
        Me.pnlNurse야간.PerformLayout()
        CType(Me.cmbNightOnlyNurse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNightNursing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeE_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLockWard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGradeGasan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNursePer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlNurse As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents pnlNurse야간 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkNightNursing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbNightOnlyNurse As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents sprSikdaeE As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeE_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkLockWard As DevExpress.XtraEditors.CheckEdit
End Class
