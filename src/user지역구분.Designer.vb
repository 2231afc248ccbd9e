<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user지역구분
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user지역구분))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRegion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkObgy = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSikdaeJ = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeJ_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.cmbRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObgy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeJ_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(738, 34)
        Me.PanelControl1.TabIndex = 2
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.cmbRegion)
        Me.StackPanel1.Controls.Add(Me.chkObgy)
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
        Me.LabelControl1.Text = "지역구분"
        '
        'cmbRegion
        '
        Me.cmbRegion.Location = New System.Drawing.Point(82, 6)
        Me.cmbRegion.Name = "cmbRegion"
        Me.cmbRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRegion.Size = New System.Drawing.Size(100, 18)
        Me.cmbRegion.TabIndex = 4
        '
        'chkObgy
        '
        Me.chkObgy.Location = New System.Drawing.Point(195, 5)
        Me.chkObgy.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkObgy.Name = "chkObgy"
        Me.chkObgy.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkObgy.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkObgy.Properties.Appearance.Options.UseFont = True
        Me.chkObgy.Properties.Appearance.Options.UseForeColor = True
        Me.chkObgy.Properties.AutoWidth = True
        Me.chkObgy.Properties.Caption = "분만취약지역"
        Me.chkObgy.Size = New System.Drawing.Size(100, 19)
        Me.chkObgy.TabIndex = 6
        '
        'sprSikdaeJ
        '
        Me.sprSikdaeJ.AccessibleDescription = ""
        Me.sprSikdaeJ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeJ.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeJ.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSikdaeJ.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeJ.Name = "sprSikdaeJ"
        Me.sprSikdaeJ.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeJ_Sheet1})
        Me.sprSikdaeJ.Size = New System.Drawing.Size(738, 431)
        Me.sprSikdaeJ.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeJ.TabIndex = 294
        '
        'sprSikdaeJ_Sheet1
        '
        Me.sprSikdaeJ_Sheet1.Reset()
        Me.sprSikdaeJ_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeJ_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeJ_Sheet1.ColumnCount = 3
        Me.sprSikdaeJ_Sheet1.RowCount = 0
        Me.sprSikdaeJ_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeJ_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeJ_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeJ_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeJ_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "지역구분"
        Me.sprSikdaeJ_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "분만취약지역"
        Me.sprSikdaeJ_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeJ_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeJ_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeJ_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeJ_Sheet1.Columns.Get(1).Label = "지역구분"
        Me.sprSikdaeJ_Sheet1.Columns.Get(1).Tag = "지역구분"
        Me.sprSikdaeJ_Sheet1.Columns.Get(1).Width = 130.0!
        Me.sprSikdaeJ_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeJ_Sheet1.Columns.Get(2).Label = "분만취약지역"
        Me.sprSikdaeJ_Sheet1.Columns.Get(2).Tag = "분만취약지역"
        Me.sprSikdaeJ_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeJ_Sheet1.Columns.Get(2).Width = 130.0!
        Me.sprSikdaeJ_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeJ_Sheet1.Protect = True
        Me.sprSikdaeJ_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeJ_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeJ_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeJ_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSikdaeJ_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'user지역구분
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeJ)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user지역구분"
        Me.Size = New System.Drawing.Size(738, 465)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.cmbRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkObgy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeJ_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkObgy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbRegion As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents sprSikdaeJ As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeJ_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
