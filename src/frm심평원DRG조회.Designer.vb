<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm심평원DRG조회
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.FluentDesignFormContainer1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        Me.sprYs = New FarPoint.Win.Spread.FpSpread()
        Me.sprYs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.FluentDesignFormControl1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl()
        Me.FluentDesignFormContainer1.SuspendLayout()
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FluentDesignFormContainer1
        '
        Me.FluentDesignFormContainer1.Controls.Add(Me.sprYs)
        Me.FluentDesignFormContainer1.Controls.Add(Me.PanelEx1)
        Me.FluentDesignFormContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FluentDesignFormContainer1.Location = New System.Drawing.Point(0, 30)
        Me.FluentDesignFormContainer1.Name = "FluentDesignFormContainer1"
        Me.FluentDesignFormContainer1.Size = New System.Drawing.Size(800, 420)
        Me.FluentDesignFormContainer1.TabIndex = 0
        '
        'sprYs
        '
        Me.sprYs.AccessibleDescription = "sprJh, Sheet1, Row 0, Column 0, "
        Me.sprYs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYs.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprYs.Location = New System.Drawing.Point(0, 43)
        Me.sprYs.Name = "sprYs"
        Me.sprYs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYs_Sheet1})
        Me.sprYs.Size = New System.Drawing.Size(800, 377)
        Me.sprYs.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprYs.TabIndex = 295
        '
        'sprYs_Sheet1
        '
        Me.sprYs_Sheet1.Reset()
        Me.sprYs_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYs_Sheet1.ColumnCount = 31
        Me.sprYs_Sheet1.ColumnHeader.RowCount = 2
        Me.sprYs_Sheet1.RowCount = 10
        Me.sprYs_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYs_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprYs_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Tag = "전산코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "전산코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Tag = "적용일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "적용일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).Tag = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).Tag = "평균"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "평균"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 4).Tag = "하한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "하" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 5).Tag = "상한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "상" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 6).Tag = "고정비율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "고정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "비율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 4
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 7).Tag = "행위점수1"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "행위점수"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 11).ColumnSpan = 4
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 11).Tag = "행위점수2"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "행위점수"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 15).ColumnSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 15).Tag = "점수당단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "점수당단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 17).Tag = "MDC"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "MDC"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 18).Tag = "형태"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "형태"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 19).Tag = "적용율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "적용" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 20).Tag = "이전평균"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "이전평균"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 21).Tag = "이전하한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "이전하한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 22).Tag = "이전상한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "이전상한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 23).Tag = "이전비율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "이전비율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 24).Tag = "이전3차"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "이전3차"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 25).Tag = "이전종합"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "이전종합"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 26).Tag = "이전병원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "이전병원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 27).Tag = "이전의원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "이전의원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 28).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 28).Tag = "이전점단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "이전점단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 29).Tag = "이전의원점단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "이전의원점단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 30).RowSpan = 2
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 30).Tag = "이전적용율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "이전적용율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 7).TabStop = True
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 7).Tag = "3차1"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "3차"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 8).Tag = "종합1"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "종합"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 9).Tag = "병원1"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "병원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 10).Tag = "의원1"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "의원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 11).TabStop = True
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 11).Tag = "3차2"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "3차"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 12).TabStop = True
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 12).Tag = "종합2"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "종합"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 13).Tag = "병원2"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "병원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 14).Tag = "의원2"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "의원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 15).Tag = "병원3"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "병원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 16).Tag = "의원3"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "의원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "MDC"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "형태"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "적용율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "이전평균"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "이전하한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "이전상한"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "이전비율"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 24).Value = "이전3차"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 25).Value = "이전종합"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 26).Value = "이전병원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 27).Value = "이전의원"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 28).Value = "이전점단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 29).Value = "이전의원점단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(1, 30).Value = "이전적용율"
        Me.sprYs_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Tag = "전산코드"
        Me.sprYs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprYs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Tag = "적용일자"
        Me.sprYs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprYs_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprYs_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Width = 300.0!
        Me.sprYs_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Tag = "평균"
        Me.sprYs_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Width = 45.0!
        Me.sprYs_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(4).Tag = "하한"
        Me.sprYs_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(4).Width = 25.0!
        Me.sprYs_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(5).Tag = "상한"
        Me.sprYs_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprYs_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(6).Tag = "고정비율"
        Me.sprYs_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprYs_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(7).Label = "3차"
        Me.sprYs_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(8).Label = "종합"
        Me.sprYs_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(9).Label = "병원"
        Me.sprYs_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(10).Label = "의원"
        Me.sprYs_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(11).Label = "3차"
        Me.sprYs_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(12).Label = "종합"
        Me.sprYs_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(13).Label = "병원"
        Me.sprYs_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(14).Label = "의원"
        Me.sprYs_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(17).Label = "MDC"
        Me.sprYs_Sheet1.Columns.Get(17).Tag = "MDC"
        Me.sprYs_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(17).Width = 45.0!
        Me.sprYs_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(18).Label = "형태"
        Me.sprYs_Sheet1.Columns.Get(18).Tag = "형태"
        Me.sprYs_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(18).Width = 45.0!
        Me.sprYs_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(19).Label = "적용율"
        Me.sprYs_Sheet1.Columns.Get(19).Tag = "적용율"
        Me.sprYs_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(19).Width = 35.0!
        Me.sprYs_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(20).Label = "이전평균"
        Me.sprYs_Sheet1.Columns.Get(20).Tag = "이전평균"
        Me.sprYs_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(21).Label = "이전하한"
        Me.sprYs_Sheet1.Columns.Get(21).Tag = "이전하한"
        Me.sprYs_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(22).Label = "이전상한"
        Me.sprYs_Sheet1.Columns.Get(22).Tag = "이전상한"
        Me.sprYs_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(23).Label = "이전비율"
        Me.sprYs_Sheet1.Columns.Get(23).Tag = "이전비율"
        Me.sprYs_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(24).Label = "이전3차"
        Me.sprYs_Sheet1.Columns.Get(24).Tag = "이전3차"
        Me.sprYs_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(25).Label = "이전종합"
        Me.sprYs_Sheet1.Columns.Get(25).Locked = False
        Me.sprYs_Sheet1.Columns.Get(25).Tag = "이전종합"
        Me.sprYs_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(26).Label = "이전병원"
        Me.sprYs_Sheet1.Columns.Get(26).Tag = "이전병원"
        Me.sprYs_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(27).Label = "이전의원"
        Me.sprYs_Sheet1.Columns.Get(27).Tag = "이전의원"
        Me.sprYs_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(28).Label = "이전점단가"
        Me.sprYs_Sheet1.Columns.Get(28).Tag = "이전점단가"
        Me.sprYs_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(28).Width = 69.0!
        Me.sprYs_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(29).Label = "이전의원점단가"
        Me.sprYs_Sheet1.Columns.Get(29).Tag = "이전의원점단가"
        Me.sprYs_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(30).Label = "이전적용율"
        Me.sprYs_Sheet1.Columns.Get(30).Tag = "이전적용율"
        Me.sprYs_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(30).Width = 45.0!
        Me.sprYs_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprYs_Sheet1.Protect = True
        Me.sprYs_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYs_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprYs_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYs_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprYs_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprYs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(800, 43)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 294
        Me.PanelEx1.Tag = "-t-h"
        Me.PanelEx1.Text = "심평원DRG조회..."
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdExit.Location = New System.Drawing.Point(728, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(68, 37)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Tag = "-t-h"
        Me.cmdExit.Text = "종료&E"
        '
        'FluentDesignFormControl1
        '
        Me.FluentDesignFormControl1.FluentDesignForm = Me
        Me.FluentDesignFormControl1.Location = New System.Drawing.Point(0, 0)
        Me.FluentDesignFormControl1.Name = "FluentDesignFormControl1"
        Me.FluentDesignFormControl1.Size = New System.Drawing.Size(800, 30)
        Me.FluentDesignFormControl1.TabIndex = 2
        Me.FluentDesignFormControl1.TabStop = False
        '
        'frm심평원DRG조회
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.ControlContainer = Me.FluentDesignFormContainer1
        Me.Controls.Add(Me.FluentDesignFormContainer1)
        Me.Controls.Add(Me.FluentDesignFormControl1)
        Me.FluentDesignFormControl = Me.FluentDesignFormControl1
        Me.IconOptions.Image = My.Resources.Resources._48x48
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frm심평원DRG조회"
        Me.Text = "심평원DRG조회"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.FluentDesignFormContainer1.ResumeLayout(False)
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FluentDesignFormContainer1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer
    Friend WithEvents FluentDesignFormControl1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl
    Friend WithEvents sprYs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprYs_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
End Class
