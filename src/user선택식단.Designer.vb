<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class user선택식단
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
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkFoodAdd = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSikdaeC = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeC_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.chkFoodAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeC_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(559, 34)
        Me.PanelControl1.TabIndex = 2
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.chkFoodAdd)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(448, 30)
        Me.StackPanel1.TabIndex = 0
        '
        'chkFoodAdd
        '
        Me.chkFoodAdd.Location = New System.Drawing.Point(3, 5)
        Me.chkFoodAdd.Name = "chkFoodAdd"
        Me.chkFoodAdd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkFoodAdd.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkFoodAdd.Properties.Appearance.Options.UseFont = True
        Me.chkFoodAdd.Properties.Appearance.Options.UseForeColor = True
        Me.chkFoodAdd.Properties.AutoWidth = True
        Me.chkFoodAdd.Properties.Caption = "선택식단"
        Me.chkFoodAdd.Size = New System.Drawing.Size(74, 19)
        Me.chkFoodAdd.TabIndex = 6
        '
        'sprSikdaeC
        '
        Me.sprSikdaeC.AccessibleDescription = ""
        Me.sprSikdaeC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeC.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeC.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprSikdaeC.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeC.Name = "sprSikdaeC"
        Me.sprSikdaeC.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeC_Sheet1})
        Me.sprSikdaeC.Size = New System.Drawing.Size(559, 429)
        Me.sprSikdaeC.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeC.TabIndex = 294
        '
        'sprSikdaeC_Sheet1
        '
        Me.sprSikdaeC_Sheet1.Reset()
        Me.sprSikdaeC_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeC_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeC_Sheet1.ColumnCount = 2
        Me.sprSikdaeC_Sheet1.RowCount = 0
        Me.sprSikdaeC_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeC_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeC_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeC_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeC_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "적용여부"
        Me.sprSikdaeC_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeC_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeC_Sheet1.Columns.Get(0).Tag = "적용일자"
        Me.sprSikdaeC_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeC_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeC_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprSikdaeC_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeC_Sheet1.Columns.Get(1).Label = "적용여부"
        Me.sprSikdaeC_Sheet1.Columns.Get(1).Tag = "적용여부"
        Me.sprSikdaeC_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeC_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSikdaeC_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeC_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeC_Sheet1.Protect = True
        Me.sprSikdaeC_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeC_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeC_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeC_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeC_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'user선택식단
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeC)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user선택식단"
        Me.Size = New System.Drawing.Size(559, 463)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.chkFoodAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeC_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkFoodAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sprSikdaeC As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeC_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
