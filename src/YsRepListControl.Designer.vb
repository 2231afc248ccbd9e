<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class YsRepListControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.sprYs = New FarPoint.Win.Spread.FpSpread()
        Me.sprYs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprYs
        '
        Me.sprYs.AccessibleDescription = "sprYs, Sheet1, Row 0, Column 0"
        Me.sprYs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYs.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprYs.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprYs.Location = New System.Drawing.Point(0, 0)
        Me.sprYs.Name = "sprYs"
        Me.sprYs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYs_Sheet1})
        Me.sprYs.Size = New System.Drawing.Size(825, 513)
        Me.sprYs.TabIndex = 7
        Me.sprYs.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprYs.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprYs.SetViewportTopRow(0, 0, 6)
        '
        'sprYs_Sheet1
        '
        Me.sprYs_Sheet1.Reset()
        Me.sprYs_Sheet1.SheetName = "Sheet1"
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYs_Sheet1.ColumnCount = 7
        Me.sprYs_Sheet1.ColumnHeader.RowCount = 2
        Me.sprYs_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "기존"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "기존"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).ColumnSpan = 4
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "대체"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "사용명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 0).Tag = "기존중지일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "중지일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "적용일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "중지일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Label = "중지일자"
        Me.sprYs_Sheet1.Columns.Get(0).Tag = "기존중지일자"
        Me.sprYs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprYs_Sheet1.Columns.Get(1).Locked = True
        Me.sprYs_Sheet1.Columns.Get(1).Tag = "기존코드"
        Me.sprYs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprYs_Sheet1.Columns.Get(2).Locked = True
        Me.sprYs_Sheet1.Columns.Get(2).Tag = "기존명칭"
        Me.sprYs_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Width = 249.0!
        Me.sprYs_Sheet1.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprYs_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Label = "적용일자"
        Me.sprYs_Sheet1.Columns.Get(3).Locked = True
        Me.sprYs_Sheet1.Columns.Get(3).Tag = "대체적용일자"
        Me.sprYs_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprYs_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprYs_Sheet1.Columns.Get(4).Locked = True
        Me.sprYs_Sheet1.Columns.Get(4).Tag = "대체중지일자"
        Me.sprYs_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(5).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprYs_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprYs_Sheet1.Columns.Get(5).Locked = True
        Me.sprYs_Sheet1.Columns.Get(5).Tag = "대체코드"
        Me.sprYs_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(5).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprYs_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(6).Label = "명칭"
        Me.sprYs_Sheet1.Columns.Get(6).Locked = True
        Me.sprYs_Sheet1.Columns.Get(6).Tag = "대체명칭"
        Me.sprYs_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(6).Width = 250.0!
        Me.sprYs_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarArcticSea"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYs_Sheet1.Protect = True
        Me.sprYs_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'YsRepListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprYs)
        Me.Name = "YsRepListControl"
        Me.Size = New System.Drawing.Size(825, 513)
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprYs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprYs_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
