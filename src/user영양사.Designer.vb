<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user영양사
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user영양사))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYongYang = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYongYangEtc = New DevExpress.XtraEditors.TextEdit()
        Me.chkFoodAdd = New DevExpress.XtraEditors.CheckEdit()
        Me.SikdaeSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeA_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtYongYang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYongYangEtc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFoodAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SikdaeSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeA_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(660, 34)
        Me.PanelControl1.TabIndex = 0
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtYongYang)
        Me.StackPanel1.Controls.Add(Me.LabelControl2)
        Me.StackPanel1.Controls.Add(Me.txtYongYangEtc)
        Me.StackPanel1.Controls.Add(Me.chkFoodAdd)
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
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "영양사수"
        '
        'txtYongYang
        '
        Me.txtYongYang.Location = New System.Drawing.Point(82, 5)
        Me.txtYongYang.Name = "txtYongYang"
        Me.txtYongYang.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtYongYang.Properties.Appearance.Options.UseFont = True
        Me.txtYongYang.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtYongYang.Properties.MaskSettings.Set("mask", "d")
        Me.txtYongYang.Size = New System.Drawing.Size(32, 20)
        Me.txtYongYang.TabIndex = 2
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
        Me.LabelControl2.Location = New System.Drawing.Point(120, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(86, 20)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "기타인원수"
        '
        'txtYongYangEtc
        '
        Me.txtYongYangEtc.Location = New System.Drawing.Point(212, 5)
        Me.txtYongYangEtc.Name = "txtYongYangEtc"
        Me.txtYongYangEtc.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtYongYangEtc.Properties.Appearance.Options.UseFont = True
        Me.txtYongYangEtc.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtYongYangEtc.Properties.MaskSettings.Set("mask", "d")
        Me.txtYongYangEtc.Size = New System.Drawing.Size(32, 20)
        Me.txtYongYangEtc.TabIndex = 4
        '
        'chkFoodAdd
        '
        Me.chkFoodAdd.Location = New System.Drawing.Point(257, 5)
        Me.chkFoodAdd.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkFoodAdd.Name = "chkFoodAdd"
        Me.chkFoodAdd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkFoodAdd.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkFoodAdd.Properties.Appearance.Options.UseFont = True
        Me.chkFoodAdd.Properties.Appearance.Options.UseForeColor = True
        Me.chkFoodAdd.Properties.AutoWidth = True
        Me.chkFoodAdd.Properties.Caption = "치료식 영양관리료 산정"
        Me.chkFoodAdd.Size = New System.Drawing.Size(162, 19)
        Me.chkFoodAdd.TabIndex = 5
        '
        'SikdaeSpread
        '
        Me.SikdaeSpread.AccessibleDescription = "sprSikdaeA, Sheet1, Row 0, Column 0"
        Me.SikdaeSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SikdaeSpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SikdaeSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SikdaeSpread.Location = New System.Drawing.Point(0, 34)
        Me.SikdaeSpread.Name = "sprSikdaeA"
        Me.SikdaeSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeA_Sheet1})
        Me.SikdaeSpread.Size = New System.Drawing.Size(660, 419)
        Me.SikdaeSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SikdaeSpread.TabIndex = 293
        '
        'sprSikdaeA_Sheet1
        '
        Me.sprSikdaeA_Sheet1.Reset()
        Me.sprSikdaeA_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeA_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeA_Sheet1.ColumnCount = 5
        Me.sprSikdaeA_Sheet1.RowCount = 1
        Me.sprSikdaeA_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        CType(Me.sprSikdaeA_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        CType(Me.sprSikdaeA_Sheet1.ColumnFooter.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeA_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "인원수"
        Me.sprSikdaeA_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "등급"
        Me.sprSikdaeA_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "기타인원수"
        Me.sprSikdaeA_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "치료식 영양관리료 산정"
        CType(Me.sprSikdaeA_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        CType(Me.sprSikdaeA_Sheet1.ColumnHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeA_Sheet1.Columns.Get(0).Tag = "적용일자"
        Me.sprSikdaeA_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeA_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(1).Label = "인원수"
        Me.sprSikdaeA_Sheet1.Columns.Get(1).Tag = "인원수"
        Me.sprSikdaeA_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeA_Sheet1.Columns.Get(2).Label = "등급"
        Me.sprSikdaeA_Sheet1.Columns.Get(2).Tag = "등급"
        Me.sprSikdaeA_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprSikdaeA_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(3).Label = "기타인원수"
        Me.sprSikdaeA_Sheet1.Columns.Get(3).Locked = True
        Me.sprSikdaeA_Sheet1.Columns.Get(3).Tag = "기타인원수"
        Me.sprSikdaeA_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(3).Width = 83.0!
        Me.sprSikdaeA_Sheet1.Columns.Get(4).CellType = CheckBoxCellType1
        Me.sprSikdaeA_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(4).Label = "치료식 영양관리료 산정"
        Me.sprSikdaeA_Sheet1.Columns.Get(4).Tag = "치료식영양관리료산정"
        Me.sprSikdaeA_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeA_Sheet1.Columns.Get(4).Width = 160.0!
        Me.sprSikdaeA_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeA_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeA_Sheet1.Protect = True
        CType(Me.sprSikdaeA_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprSikdaeA_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        CType(Me.sprSikdaeA_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeA_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeA_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeA_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'user영양사
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SikdaeSpread)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user영양사"
        Me.Size = New System.Drawing.Size(660, 453)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.txtYongYang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYongYangEtc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFoodAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SikdaeSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeA_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents SikdaeSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeA_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYongYang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYongYangEtc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkFoodAdd As DevExpress.XtraEditors.CheckEdit
End Class
