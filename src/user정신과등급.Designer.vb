<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user정신과등급
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl는 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user정신과등급))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNPgrade = New DevExpress.XtraEditors.TextEdit()
        Me.sprSikdaeI = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeI_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnGrade = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtNPgrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeI_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(472, 34)
        Me.PanelControl1.TabIndex = 2
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtNPgrade)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(361, 30)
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
        Me.LabelControl1.Size = New System.Drawing.Size(138, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "정신과정액기관등급"
        '
        'txtNPgrade
        '
        Me.txtNPgrade.Location = New System.Drawing.Point(147, 5)
        Me.txtNPgrade.Name = "txtNPgrade"
        Me.txtNPgrade.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtNPgrade.Properties.Appearance.Options.UseFont = True
        Me.txtNPgrade.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNPgrade.Properties.MaskSettings.Set("mask", "d")
        Me.txtNPgrade.Size = New System.Drawing.Size(32, 20)
        Me.txtNPgrade.TabIndex = 2
        '
        'sprSikdaeI
        '
        Me.sprSikdaeI.AccessibleDescription = ""
        Me.sprSikdaeI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeI.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeI.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprSikdaeI.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeI.Name = "sprSikdaeI"
        Me.sprSikdaeI.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeI_Sheet1})
        Me.sprSikdaeI.Size = New System.Drawing.Size(472, 338)
        Me.sprSikdaeI.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeI.TabIndex = 294
        '
        'sprSikdaeI_Sheet1
        '
        Me.sprSikdaeI_Sheet1.Reset()
        Me.sprSikdaeI_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSikdaeI_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeI_Sheet1.ColumnCount = 2
        Me.sprSikdaeI_Sheet1.RowCount = 0
        Me.sprSikdaeI_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeI_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeI_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprSikdaeI_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeI_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "등급"
        Me.sprSikdaeI_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeI_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeI_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeI_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeI_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeI_Sheet1.Columns.Get(1).Label = "등급"
        Me.sprSikdaeI_Sheet1.Columns.Get(1).Tag = "등급"
        Me.sprSikdaeI_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeI_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprSikdaeI_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeI_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeI_Sheet1.Protect = True
        Me.sprSikdaeI_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeI_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeI_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeI_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeI_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnGrade
        '
        Me.btnGrade.Appearance.Options.UseFont = True
        Me.btnGrade.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGrade.ImageOptions.SvgImageSize = New System.Drawing.Size(23, 23)
        Me.btnGrade.Location = New System.Drawing.Point(1, 2)
        Me.btnGrade.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnGrade.Name = "btnGrade"
        Me.btnGrade.Size = New System.Drawing.Size(82, 25)
        Me.btnGrade.TabIndex = 6
        Me.btnGrade.Text = "등급계산"
        Me.btnGrade.Visible = False
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.btnGrade)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel2.Location = New System.Drawing.Point(383, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(87, 30)
        Me.StackPanel2.TabIndex = 1
        '
        'user정신과등급
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeI)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user정신과등급"
        Me.Size = New System.Drawing.Size(472, 372)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.txtNPgrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeI_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNPgrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sprSikdaeI As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeI_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnGrade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
End Class
