<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class user완화의료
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user완화의료))
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWGrade = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSocialGrade = New DevExpress.XtraEditors.TextEdit()
        Me.chkSocial = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSikdaeL = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeL_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtWGrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSocialGrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeL_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(604, 34)
        Me.PanelControl1.TabIndex = 1
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtWGrade)
        Me.StackPanel1.Controls.Add(Me.chkSocial)
        Me.StackPanel1.Controls.Add(Me.LabelControl2)
        Me.StackPanel1.Controls.Add(Me.txtSocialGrade)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(479, 30)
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
        Me.LabelControl1.Size = New System.Drawing.Size(99, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "완화의료등급"
        '
        'txtWGrade
        '
        Me.txtWGrade.Location = New System.Drawing.Point(108, 5)
        Me.txtWGrade.Name = "txtWGrade"
        Me.txtWGrade.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtWGrade.Properties.Appearance.Options.UseFont = True
        Me.txtWGrade.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtWGrade.Properties.MaskSettings.Set("mask", "d")
        Me.txtWGrade.Size = New System.Drawing.Size(32, 20)
        Me.txtWGrade.TabIndex = 2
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
        Me.LabelControl2.Location = New System.Drawing.Point(298, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(112, 20)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "사회복지사등급"
        '
        'txtSocialGrade
        '
        Me.txtSocialGrade.Location = New System.Drawing.Point(416, 5)
        Me.txtSocialGrade.Name = "txtSocialGrade"
        Me.txtSocialGrade.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtSocialGrade.Properties.Appearance.Options.UseFont = True
        Me.txtSocialGrade.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSocialGrade.Properties.MaskSettings.Set("mask", "d")
        Me.txtSocialGrade.Size = New System.Drawing.Size(32, 20)
        Me.txtSocialGrade.TabIndex = 4
        '
        'chkSocial
        '
        Me.chkSocial.Location = New System.Drawing.Point(153, 5)
        Me.chkSocial.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkSocial.Name = "chkSocial"
        Me.chkSocial.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkSocial.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkSocial.Properties.Appearance.Options.UseFont = True
        Me.chkSocial.Properties.Appearance.Options.UseForeColor = True
        Me.chkSocial.Properties.AutoWidth = True
        Me.chkSocial.Properties.Caption = "사회복지사상근여부"
        Me.chkSocial.Size = New System.Drawing.Size(139, 19)
        Me.chkSocial.TabIndex = 5
        '
        'sprSikdaeL
        '
        Me.sprSikdaeL.AccessibleDescription = ""
        Me.sprSikdaeL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeL.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeL.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprSikdaeL.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeL.Name = "sprSikdaeL"
        Me.sprSikdaeL.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeL_Sheet1})
        Me.sprSikdaeL.Size = New System.Drawing.Size(604, 430)
        Me.sprSikdaeL.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeL.TabIndex = 294
        '
        'sprSikdaeL_Sheet1
        '
        Me.sprSikdaeL_Sheet1.Reset()
        Me.sprSikdaeL_Sheet1.SheetName = "Sheet1"
        Me.sprSikdaeL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeL_Sheet1.ColumnCount = 4
        Me.sprSikdaeL_Sheet1.RowCount = 0
        Me.sprSikdaeL_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeL_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeL_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeL_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeL_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "등급"
        Me.sprSikdaeL_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "사회복지사상근여부"
        Me.sprSikdaeL_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "사회복지사등급"
        Me.sprSikdaeL_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeL_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeL_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeL_Sheet1.Columns.Get(1).Label = "등급"
        Me.sprSikdaeL_Sheet1.Columns.Get(1).Tag = "등급"
        Me.sprSikdaeL_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprSikdaeL_Sheet1.Columns.Get(2).CellType = CheckBoxCellType2
        Me.sprSikdaeL_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(2).Label = "사회복지사상근여부"
        Me.sprSikdaeL_Sheet1.Columns.Get(2).Tag = "사회복지사상근여부"
        Me.sprSikdaeL_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(2).Width = 135.0!
        Me.sprSikdaeL_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(3).Label = "사회복지사등급"
        Me.sprSikdaeL_Sheet1.Columns.Get(3).Tag = "사회복지사등급"
        Me.sprSikdaeL_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeL_Sheet1.Columns.Get(3).Width = 110.0!
        Me.sprSikdaeL_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeL_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeL_Sheet1.Protect = True
        Me.sprSikdaeL_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeL_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeL_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.sprSikdaeL_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'user완화의료
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeL)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user완화의료"
        Me.Size = New System.Drawing.Size(604, 464)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.txtWGrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSocialGrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeL_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWGrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSocial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSocialGrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sprSikdaeL As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeL_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
