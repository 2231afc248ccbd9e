<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userMcJinList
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
    Me.components = New System.ComponentModel.Container()
    Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
    Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
    Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
    Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
    Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
    Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
    Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
    Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
    Me.spr = New FarPoint.Win.Spread.FpSpread()
    Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupControl1
    '
    Me.GroupControl1.Controls.Add(Me.spr)
    Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.Size = New System.Drawing.Size(192, 219)
    Me.GroupControl1.TabIndex = 0
    Me.GroupControl1.Text = "묶음 진료실 리스트"
    '
    'spr
    '
    Me.spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0"
    Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
    Me.spr.FocusRenderer = EnhancedFocusIndicatorRenderer1
    Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.spr.HorizontalScrollBar.Name = ""
    Me.spr.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
    Me.spr.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
    Me.spr.Location = New System.Drawing.Point(2, 21)
    Me.spr.Name = "spr"
    Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
    Me.spr.Size = New System.Drawing.Size(188, 196)
    Me.spr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
    Me.spr.TabIndex = 0
    Me.spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.spr.VerticalScrollBar.Name = ""
    Me.spr.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
    Me.spr.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
    '
    'spr_Sheet1
    '
    Me.spr_Sheet1.Reset()
    Me.spr_Sheet1.SheetName = "Sheet1"
    '매식 Sheet 부분 생성시 반드시 있어야 할것 같음. 매식에 표현되는 방식을 여기서는 Excel방식으로 참조함.
    Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
    '필요한 만큼 지정 혹은 숫자로 행 또는 열을 지정할 수 있다.)
    Me.spr_Sheet1.ColumnCount = 4
    Me.spr_Sheet1.RowCount = 1
    Me.spr_Sheet1.RowHeader.ColumnCount = 0
    Me.spr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
    Me.spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
    Me.spr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
    Me.spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
    Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
    Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "진"
    Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
    Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "변경"
    Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "삭제"
    Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
    Me.spr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
    Me.spr_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
    Me.spr_Sheet1.Columns.Get(0).CellType = TextCellType1
    Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.spr_Sheet1.Columns.Get(0).Label = "진"
    Me.spr_Sheet1.Columns.Get(0).Locked = True
    Me.spr_Sheet1.Columns.Get(0).Tag = "진"
    Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.spr_Sheet1.Columns.Get(0).Width = 32.0!
    Me.spr_Sheet1.Columns.Get(1).CellType = TextCellType2
    Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
    Me.spr_Sheet1.Columns.Get(1).Label = "명칭"
    Me.spr_Sheet1.Columns.Get(1).Locked = True
    Me.spr_Sheet1.Columns.Get(1).Tag = "명칭"
    Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.spr_Sheet1.Columns.Get(1).Width = 73.0!
    ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
    Me.spr_Sheet1.Columns.Get(2).CellType = ButtonCellType1
    Me.spr_Sheet1.Columns.Get(2).Label = "변경"
    Me.spr_Sheet1.Columns.Get(2).Locked = False
    Me.spr_Sheet1.Columns.Get(2).Tag = "변경"
    Me.spr_Sheet1.Columns.Get(2).Width = 24.0!
    ButtonCellType2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    ButtonCellType2.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
    ButtonCellType2.UseVisualStyleBackColor = False
    Me.spr_Sheet1.Columns.Get(3).CellType = ButtonCellType2
    Me.spr_Sheet1.Columns.Get(3).Label = "삭제"
    Me.spr_Sheet1.Columns.Get(3).Locked = False
    Me.spr_Sheet1.Columns.Get(3).Tag = "삭제"
    Me.spr_Sheet1.Columns.Get(3).Width = 24.0!
    Me.spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.DefaultStyle.Locked = True
    Me.spr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
    Me.spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.FilterBar.DefaultStyle.Locked = False
    Me.spr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
    Me.spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.FilterBarHeaderStyle.Locked = False
    Me.spr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
    Me.spr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
    Me.spr_Sheet1.Protect = True
    Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
    Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
    Me.spr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
    Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    Me.spr_Sheet1.SheetCornerStyle.Locked = False
    Me.spr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
    Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    '매식 Sheet 부분 생성시 반드시 있어야 할것 같음. 매식에 표현되는 방식을 여기서는 Excel방식으로 참조함.
    Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
    '
    'userMcJinList
    '
    Me.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.Appearance.Options.UseBackColor = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.GroupControl1)
    Me.Name = "userMcJinList"
    Me.Size = New System.Drawing.Size(192, 219)
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
  Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
