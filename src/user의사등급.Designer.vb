<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class user의사등급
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user의사등급))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDoctorGrade = New DevExpress.XtraEditors.TextEdit()
        Me.chkDoctorPer = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSikdaeG = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeG_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtDoctorGrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDoctorPer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeG_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(538, 34)
        Me.PanelControl1.TabIndex = 1
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtDoctorGrade)
        Me.StackPanel1.Controls.Add(Me.chkDoctorPer)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(448, 30)
        Me.StackPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "의사등급"
        '
        'txtDoctorGrade
        '
        Me.txtDoctorGrade.Location = New System.Drawing.Point(82, 5)
        Me.txtDoctorGrade.Name = "txtDoctorGrade"
        Me.txtDoctorGrade.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtDoctorGrade.Properties.Appearance.Options.UseFont = True
        Me.txtDoctorGrade.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDoctorGrade.Properties.MaskSettings.Set("mask", "d")
        Me.txtDoctorGrade.Size = New System.Drawing.Size(32, 20)
        Me.txtDoctorGrade.TabIndex = 2
        '
        'chkDoctorPer
        '
        Me.chkDoctorPer.Location = New System.Drawing.Point(127, 5)
        Me.chkDoctorPer.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkDoctorPer.Name = "chkDoctorPer"
        Me.chkDoctorPer.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkDoctorPer.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkDoctorPer.Properties.Appearance.Options.UseFont = True
        Me.chkDoctorPer.Properties.Appearance.Options.UseForeColor = True
        Me.chkDoctorPer.Properties.AutoWidth = True
        Me.chkDoctorPer.Properties.Caption = "전문의 50% 이상"
        Me.chkDoctorPer.Size = New System.Drawing.Size(122, 19)
        Me.chkDoctorPer.TabIndex = 5
        '
        'sprSikdaeG
        '
        Me.sprSikdaeG.AccessibleDescription = ""
        Me.sprSikdaeG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeG.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeG.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSikdaeG.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeG.Name = "sprSikdaeG"
        Me.sprSikdaeG.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeG_Sheet1})
        Me.sprSikdaeG.Size = New System.Drawing.Size(538, 413)
        Me.sprSikdaeG.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeG.TabIndex = 294
        '
        'sprSikdaeG_Sheet1
        '
        Me.sprSikdaeG_Sheet1.Reset()
        Me.sprSikdaeG_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeG_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeG_Sheet1.ColumnCount = 3
        Me.sprSikdaeG_Sheet1.RowCount = 0
        Me.sprSikdaeG_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeG_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeG_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeG_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeG_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "등급"
        Me.sprSikdaeG_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전문의50%이상"
        Me.sprSikdaeG_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeG_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeG_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeG_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeG_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeG_Sheet1.Columns.Get(1).Label = "등급"
        Me.sprSikdaeG_Sheet1.Columns.Get(1).Tag = "등급"
        Me.sprSikdaeG_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeG_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprSikdaeG_Sheet1.Columns.Get(2).CellType = CheckBoxCellType1
        Me.sprSikdaeG_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeG_Sheet1.Columns.Get(2).Label = "전문의50%이상"
        Me.sprSikdaeG_Sheet1.Columns.Get(2).Tag = "전문의50%이상"
        Me.sprSikdaeG_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeG_Sheet1.Columns.Get(2).Width = 110.0!
        Me.sprSikdaeG_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeG_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeG_Sheet1.Protect = True
        Me.sprSikdaeG_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeG_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeG_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeG_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeG_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'user의사등급
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeG)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user의사등급"
        Me.Size = New System.Drawing.Size(538, 447)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.txtDoctorGrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDoctorPer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeG_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDoctorGrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkDoctorPer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sprSikdaeG As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeG_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
