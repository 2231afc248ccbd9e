<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user방사선실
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
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user방사선실))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.PanDokCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SikdaeSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeF_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.MriCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkMRITest = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanDokCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SikdaeSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeF_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MriCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMRITest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(619, 34)
        Me.PanelControl1.TabIndex = 3
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.PanDokCheck)
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.MriCombo)
        Me.StackPanel1.Controls.Add(Me.chkMRITest)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(615, 30)
        Me.StackPanel1.TabIndex = 0
        '
        'PanDokCheck
        '
        Me.PanDokCheck.Location = New System.Drawing.Point(3, 5)
        Me.PanDokCheck.Name = "PanDokCheck"
        Me.PanDokCheck.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanDokCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PanDokCheck.Properties.Appearance.Options.UseFont = True
        Me.PanDokCheck.Properties.Appearance.Options.UseForeColor = True
        Me.PanDokCheck.Properties.AutoWidth = True
        Me.PanDokCheck.Properties.Caption = "방사선판독서 비치안함"
        Me.PanDokCheck.Size = New System.Drawing.Size(157, 19)
        Me.PanDokCheck.TabIndex = 6
        '
        'SikdaeSpread
        '
        Me.SikdaeSpread.AccessibleDescription = "sprSikdaeF, Sheet1, Row 0, Column 0"
        Me.SikdaeSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SikdaeSpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SikdaeSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.SikdaeSpread.Location = New System.Drawing.Point(0, 34)
        Me.SikdaeSpread.Name = "SikdaeSpread"
        Me.SikdaeSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeF_Sheet1})
        Me.SikdaeSpread.Size = New System.Drawing.Size(619, 398)
        Me.SikdaeSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SikdaeSpread.TabIndex = 294
        '
        'sprSikdaeF_Sheet1
        '
        Me.sprSikdaeF_Sheet1.Reset()
        Me.sprSikdaeF_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeF_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeF_Sheet1.ColumnCount = 4
        Me.sprSikdaeF_Sheet1.RowCount = 1
        Me.sprSikdaeF_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeF_Sheet1.Cells.Get(0, 2).Tag = ""
        Me.sprSikdaeF_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeF_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "판독서비치안함"
        Me.sprSikdaeF_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "MRI장비종류"
        Me.sprSikdaeF_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "MRI품질관리검사 적합여부"
        Me.sprSikdaeF_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ColumnHeader.Rows.Get(0).Height = 35.0!
        Me.sprSikdaeF_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeF_Sheet1.Columns.Get(0).Locked = True
        Me.sprSikdaeF_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(0).Width = 80.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.sprSikdaeF_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprSikdaeF_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(1).Label = "판독서비치안함"
        Me.sprSikdaeF_Sheet1.Columns.Get(1).Locked = True
        Me.sprSikdaeF_Sheet1.Columns.Get(1).Tag = "판독서비치안함"
        Me.sprSikdaeF_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSikdaeF_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeF_Sheet1.Columns.Get(2).Label = "MRI장비종류"
        Me.sprSikdaeF_Sheet1.Columns.Get(2).Locked = True
        Me.sprSikdaeF_Sheet1.Columns.Get(2).Tag = "MRI장비종류"
        Me.sprSikdaeF_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(2).Width = 150.0!
        Me.sprSikdaeF_Sheet1.Columns.Get(3).CellType = CheckBoxCellType1
        Me.sprSikdaeF_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(3).Label = "MRI품질관리검사 적합여부"
        Me.sprSikdaeF_Sheet1.Columns.Get(3).Locked = True
        Me.sprSikdaeF_Sheet1.Columns.Get(3).Tag = "MRI품질관리검사적합여부"
        Me.sprSikdaeF_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeF_Sheet1.Columns.Get(3).Width = 131.0!
        Me.sprSikdaeF_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeF_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeF_Sheet1.Protect = True
        Me.sprSikdaeF_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeF_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeF_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeF_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeF_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(166, 9)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(56, 12)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "MRI 종류"
        '
        'MriCombo
        '
        Me.MriCombo.Location = New System.Drawing.Point(228, 6)
        Me.MriCombo.Name = "MriCombo"
        Me.MriCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MriCombo.Size = New System.Drawing.Size(153, 18)
        Me.MriCombo.TabIndex = 8
        '
        'chkMRITest
        '
        Me.chkMRITest.Location = New System.Drawing.Point(387, 5)
        Me.chkMRITest.Name = "chkMRITest"
        Me.chkMRITest.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkMRITest.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkMRITest.Properties.Appearance.Options.UseFont = True
        Me.chkMRITest.Properties.Appearance.Options.UseForeColor = True
        Me.chkMRITest.Properties.AutoWidth = True
        Me.chkMRITest.Properties.Caption = "MRI품질검사결과 적합여부"
        Me.chkMRITest.Size = New System.Drawing.Size(182, 19)
        Me.chkMRITest.TabIndex = 9
        '
        'user방사선실
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SikdaeSpread)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user방사선실"
        Me.Size = New System.Drawing.Size(619, 432)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.PanDokCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SikdaeSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeF_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MriCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMRITest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents PanDokCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SikdaeSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeF_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MriCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkMRITest As DevExpress.XtraEditors.CheckEdit
End Class
