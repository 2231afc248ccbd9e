Partial Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim namedStyle68 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim enhancedColumnHeaderRenderer33 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim namedStyle69 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim filterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim namedStyle70 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim enhancedColumnHeaderRenderer34 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim namedStyle71 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim enhancedRowHeaderRenderer11 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim namedStyle72 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim enhancedCornerRenderer7 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim namedStyle73 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim generalCellType7 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim spreadSkin5 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim namedStyle74 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim namedStyle75 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim namedStyle76 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim namedStyle77 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim enhancedInterfaceRenderer5 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim enhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim enhancedRowHeaderRenderer12 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        namedStyle68.BackColor = System.Drawing.Color.Empty
        namedStyle68.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle68.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle68.Locked = False
        enhancedColumnHeaderRenderer33.BackColor = System.Drawing.SystemColors.Control
        enhancedColumnHeaderRenderer33.BackColor2 = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer33.DarkColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        enhancedColumnHeaderRenderer33.ForeColor = System.Drawing.SystemColors.ControlText
        enhancedColumnHeaderRenderer33.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedColumnHeaderRenderer33.LightColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer33.Name = "EnhancedColumnHeaderRenderer15"
        enhancedColumnHeaderRenderer33.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        enhancedColumnHeaderRenderer33.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        enhancedColumnHeaderRenderer33.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        enhancedColumnHeaderRenderer33.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        enhancedColumnHeaderRenderer33.TextRotationAngle = 0.0R
        enhancedColumnHeaderRenderer33.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        namedStyle68.Renderer = enhancedColumnHeaderRenderer33
        namedStyle68.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle69.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        filterBarCellType2.FormatString = ""
        namedStyle69.CellType = filterBarCellType2
        namedStyle69.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle69.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle69.Renderer = filterBarCellType2
        namedStyle69.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle70.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        namedStyle70.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle70.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedColumnHeaderRenderer34.BackColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer34.BackColor2 = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer34.DarkColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer34.Font = Nothing
        enhancedColumnHeaderRenderer34.ForeColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer34.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedColumnHeaderRenderer34.LightColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer34.Name = "EnhancedColumnHeaderRenderer14"
        enhancedColumnHeaderRenderer34.TextRotationAngle = 0.0R
        enhancedColumnHeaderRenderer34.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        namedStyle70.Renderer = enhancedColumnHeaderRenderer34
        namedStyle70.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle71.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        namedStyle71.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle71.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedRowHeaderRenderer11.BackColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer11.BackColor2 = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer11.DarkColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer11.Font = Nothing
        enhancedRowHeaderRenderer11.ForeColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer11.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedRowHeaderRenderer11.LightColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer11.Name = "EnhancedRowHeaderRenderer6"
        enhancedRowHeaderRenderer11.TextRotationAngle = 0.0R
        enhancedRowHeaderRenderer11.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        namedStyle71.Renderer = enhancedRowHeaderRenderer11
        namedStyle71.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle72.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        namedStyle72.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle72.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle72.Renderer = enhancedCornerRenderer7
        namedStyle72.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle73.BackColor = System.Drawing.SystemColors.Window
        namedStyle73.CellType = generalCellType7
        namedStyle73.ForeColor = System.Drawing.SystemColors.WindowText
        namedStyle73.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle73.Renderer = generalCellType7
        namedStyle73.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.DetailSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMd_Sheet1})
        Me.DetailSpread.Size = New System.Drawing.Size(483, 493)
        namedStyle74.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        namedStyle74.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle74.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle74.Renderer = enhancedColumnHeaderRenderer34
        namedStyle74.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spreadSkin5.ColumnFooterDefaultStyle = namedStyle74
        namedStyle75.BackColor = System.Drawing.Color.Empty
        namedStyle75.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle75.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle75.Locked = False
        namedStyle75.Renderer = enhancedColumnHeaderRenderer33
        namedStyle75.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spreadSkin5.ColumnHeaderDefaultStyle = namedStyle75
        spreadSkin5.CornerDefaultStyle = namedStyle72
        spreadSkin5.CornerFooterDefaultStyle = namedStyle72
        namedStyle76.BackColor = System.Drawing.SystemColors.Window
        namedStyle76.CellType = generalCellType7
        namedStyle76.ForeColor = System.Drawing.SystemColors.WindowText
        namedStyle76.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle76.Renderer = generalCellType7
        namedStyle76.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        spreadSkin5.DefaultStyle = namedStyle76
        namedStyle77.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        namedStyle77.CellType = filterBarCellType2
        namedStyle77.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle77.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle77.Renderer = filterBarCellType2
        namedStyle77.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spreadSkin5.FilterBarDefaultStyle = namedStyle77
        spreadSkin5.FilterBarHeaderDefaultStyle = namedStyle71
        spreadSkin5.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        enhancedInterfaceRenderer5.GrayAreaColor = System.Drawing.Color.Gainsboro
        enhancedInterfaceRenderer5.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        enhancedInterfaceRenderer5.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        enhancedInterfaceRenderer5.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        enhancedInterfaceRenderer5.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        enhancedInterfaceRenderer5.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        enhancedInterfaceRenderer5.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        spreadSkin5.InterfaceRenderer = enhancedInterfaceRenderer5
        spreadSkin5.Name = "CustomSkin2"
        spreadSkin5.RowHeaderDefaultStyle = namedStyle71
        enhancedScrollBarRenderer3.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        spreadSkin5.ScrollBarRenderer = enhancedScrollBarRenderer3
        spreadSkin5.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Gold, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 90)
        Me.DetailSpread.Skin = spreadSkin5
        Me.DetailSpread.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle68, namedStyle69, namedStyle70, namedStyle71, namedStyle72, namedStyle73})
        Me.DetailSpread.TabIndex = 4
        Me.DetailSpread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprMd_Sheet1.Reset()
        Me.sprMd_Sheet1.SheetName = "Sheet1"
        Me.sprMd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprMd_Sheet1.ColumnCount = 15
        Me.sprMd_Sheet1.RowCount = 200
        Me.sprMd_Sheet1.RowHeader.ColumnCount = 0
        Me.sprMd_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprMd_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "항"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "목"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "단가"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "퇴장"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "가"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "적용일"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "중지일"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "수"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "원"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprMd_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Gu"
        Me.sprMd_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.Parent = "Style2"
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprMd_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprMd_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.sprMd_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprMd_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprMd_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(2).Width = 260.0!
        Me.sprMd_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(3).Label = "항"
        Me.sprMd_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprMd_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(4).Label = "목"
        Me.sprMd_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(4).Width = 25.0!
        Me.sprMd_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMd_Sheet1.Columns.Get(5).Label = "단가"
        Me.sprMd_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprMd_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMd_Sheet1.Columns.Get(6).Label = "퇴장"
        Me.sprMd_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(6).Width = 55.0!
        Me.sprMd_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(7).Label = "예"
        Me.sprMd_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprMd_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(8).Label = "가"
        Me.sprMd_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(8).Width = 25.0!
        Me.sprMd_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(9).Label = "적용일"
        Me.sprMd_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(9).Width = 80.0!
        Me.sprMd_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(10).Label = "중지일"
        Me.sprMd_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(10).Width = 80.0!
        Me.sprMd_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(11).Label = "수"
        Me.sprMd_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprMd_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(12).Label = "원"
        Me.sprMd_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(12).Width = 25.0!
        Me.sprMd_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(13).Label = "UserName"
        Me.sprMd_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.Columns.Get(13).Width = 80.0!
        Me.sprMd_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMd_Sheet1.Columns.Get(14).Label = "Gu"
        Me.sprMd_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.DefaultStyle.Locked = False
        Me.sprMd_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprMd_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprMd_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMd_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMd_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        enhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        enhancedRowHeaderRenderer12.BackColor2 = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer12.DarkColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        enhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        enhancedRowHeaderRenderer12.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedRowHeaderRenderer12.LightColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer12.Name = "EnhancedRowHeaderRenderer5"
        enhancedRowHeaderRenderer12.TextRotationAngle = 0.0R
        enhancedRowHeaderRenderer12.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        Me.sprMd_Sheet1.FilterBarHeaderStyle.Renderer = enhancedRowHeaderRenderer12
        Me.sprMd_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMd_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprMd_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprMd_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprMd_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprMd_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMd_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMd_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMd_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMd_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMd_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMd_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabNavigationPage2
        '
        Me.TabNavigationPage2.Caption = "약수가정보"
        Me.TabNavigationPage2.Controls.Add(Me.CandidateSheet)
        Me.TabNavigationPage2.Controls.Add(Me.User가나다1)
        Me.TabNavigationPage2.Controls.Add(Me.Panel4)
        Me.TabNavigationPage2.Name = "TabNavigationPage2"
        Me.TabNavigationPage2.Size = New System.Drawing.Size(483, 783)
        '
        'CandidateSheet
        '
        Me.CandidateSheet.AccessibleDescription = ""
        Me.CandidateSheet.Dock = DockStyle.Fill
        Me.CandidateSheet.Location = New System.Drawing.Point(23, 51)
        Me.CandidateSheet.Name = "sprYr"
        Me.CandidateSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYr_Sheet1})
        Me.CandidateSheet.Size = New System.Drawing.Size(460, 732)
        Me.CandidateSheet.TabIndex = 5
        Me.CandidateSheet.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprYr_Sheet1
        '
        Me.sprYr_Sheet1.Reset()
        Me.sprYr_Sheet1.SheetName = "Sheet1"
        Me.sprYr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYr_Sheet1.ColumnCount = 14
        Me.sprYr_Sheet1.RowCount = 0
        Me.sprYr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYr_Sheet1.ActiveColumnIndex = -1
        Me.sprYr_Sheet1.ActiveRowIndex = -1
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "항"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "목"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "단가"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "퇴장"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "가"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "적용일"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "중지일"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "수"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "원"
        Me.sprYr_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYr_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprYr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.sprYr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprYr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprYr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(2).Width = 220.0!
        Me.sprYr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(3).Label = "항"
        Me.sprYr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(4).Label = "목"
        Me.sprYr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(4).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYr_Sheet1.Columns.Get(5).Label = "단가"
        Me.sprYr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(5).Width = 85.0!
        Me.sprYr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYr_Sheet1.Columns.Get(6).Label = "퇴장"
        Me.sprYr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(6).Width = 55.0!
        Me.sprYr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(7).Label = "예"
        Me.sprYr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(8).Label = "가"
        Me.sprYr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(8).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(9).Label = "적용일"
        Me.sprYr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(10).Label = "중지일"
        Me.sprYr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(11).Label = "수"
        Me.sprYr_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(12).Label = "원"
        Me.sprYr_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(12).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYr_Sheet1.Columns.Get(13).Label = "UserName"
        Me.sprYr_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.Columns.Get(13).Width = 90.0!
        Me.sprYr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprYr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprYr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'User가나다1
        '
        Me.User가나다1.Dock = DockStyle.Left
        Me.User가나다1.Location = New System.Drawing.Point(0, 51)
        Me.User가나다1.Name = "User가나다1"
        Me.User가나다1.Size = New System.Drawing.Size(23, 732)
        Me.User가나다1.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.StackPanel12)
        Me.Panel4.Controls.Add(Me.StackPanel11)
        Me.Panel4.Dock = DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(483, 51)
        Me.Panel4.TabIndex = 2
        '
        'StackPanel12
        '
        Me.StackPanel12.Controls.Add(Me.cmbYmyung)
        Me.StackPanel12.Controls.Add(Me.txtYmyung)
        Me.StackPanel12.Dock = DockStyle.Top
        Me.StackPanel12.Location = New System.Drawing.Point(0, 25)
        Me.StackPanel12.Margin = New Padding(0, 1, 0, 1)
        Me.StackPanel12.Name = "StackPanel12"
        Me.StackPanel12.Size = New System.Drawing.Size(483, 25)
        Me.StackPanel12.TabIndex = 319
        '
        'cmbYmyung
        '
        Me.cmbYmyung.Location = New System.Drawing.Point(3, 2)
        Me.cmbYmyung.Name = "cmbYmyung"
        Me.cmbYmyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbYmyung.Properties.Appearance.Options.UseFont = True
        Me.cmbYmyung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYmyung.Size = New System.Drawing.Size(104, 20)
        Me.cmbYmyung.TabIndex = 56
        '
        'txtYmyung
        '
        Me.txtYmyung.Location = New System.Drawing.Point(113, 2)
        Me.txtYmyung.Name = "txtYmyung"
        Me.txtYmyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtYmyung.Properties.Appearance.Options.UseFont = True
        Me.txtYmyung.Size = New System.Drawing.Size(367, 20)
        Me.StackPanel12.SetStretched(Me.txtYmyung, True)
        Me.txtYmyung.TabIndex = 57
        '
        'StackPanel11
        '
        Me.StackPanel11.Controls.Add(Me.ConsultDoctorCombo)
        Me.StackPanel11.Controls.Add(Me.cmbYhang)
        Me.StackPanel11.Controls.Add(Me.cmbYmok)
        Me.StackPanel11.Controls.Add(Me.cmbYran)
        Me.StackPanel11.Controls.Add(Me.chkYwon)
        Me.StackPanel11.Dock = DockStyle.Top
        Me.StackPanel11.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel11.Margin = New Padding(0, 1, 0, 1)
        Me.StackPanel11.Name = "StackPanel11"
        Me.StackPanel11.Size = New System.Drawing.Size(483, 25)
        Me.StackPanel11.TabIndex = 318
        '
        'ConsultDoctorCombo
        '
        Me.ConsultDoctorCombo.Location = New System.Drawing.Point(3, 2)
        Me.ConsultDoctorCombo.Name = "cmbYjin"
        Me.ConsultDoctorCombo.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.ConsultDoctorCombo.Properties.Appearance.Options.UseFont = True
        Me.ConsultDoctorCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ConsultDoctorCombo.Size = New System.Drawing.Size(104, 20)
        Me.ConsultDoctorCombo.TabIndex = 56
        '
        'cmbYhang
        '
        Me.cmbYhang.Location = New System.Drawing.Point(113, 2)
        Me.cmbYhang.Name = "cmbYhang"
        Me.cmbYhang.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbYhang.Properties.Appearance.Options.UseFont = True
        Me.cmbYhang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYhang.Size = New System.Drawing.Size(83, 20)
        Me.cmbYhang.TabIndex = 59
        '
        'cmbYmok
        '
        Me.cmbYmok.Location = New System.Drawing.Point(202, 2)
        Me.cmbYmok.Name = "cmbYmok"
        Me.cmbYmok.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbYmok.Properties.Appearance.Options.UseFont = True
        Me.cmbYmok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYmok.Size = New System.Drawing.Size(83, 20)
        Me.cmbYmok.TabIndex = 60
        '
        'cmbYran
        '
        Me.cmbYran.Location = New System.Drawing.Point(291, 2)
        Me.cmbYran.Name = "cmbYran"
        Me.cmbYran.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbYran.Properties.Appearance.Options.UseFont = True
        Me.cmbYran.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYran.Size = New System.Drawing.Size(83, 20)
        Me.cmbYran.TabIndex = 61
        '
        'chkYwon
        '
        Me.chkYwon.Location = New System.Drawing.Point(380, 2)
        Me.chkYwon.Name = "chkYwon"
        Me.chkYwon.Properties.AutoWidth = True
        Me.chkYwon.Properties.Caption = "원내"
        Me.chkYwon.Size = New System.Drawing.Size(46, 19)
        Me.chkYwon.TabIndex = 62
        '
        'TabNavigationPage3
        '
        Me.TabNavigationPage3.Caption = "상병정보"
        Me.TabNavigationPage3.Controls.Add(Me.SearchResultSheet)
        Me.TabNavigationPage3.Controls.Add(Me.User가나다2)
        Me.TabNavigationPage3.Controls.Add(Me.Panel6)
        Me.TabNavigationPage3.Name = "TabNavigationPage3"
        Me.TabNavigationPage3.Size = New System.Drawing.Size(483, 783)
        '
        'SearchResultSheet
        '
        Me.SearchResultSheet.AccessibleDescription = "sprSr, Sheet1, Row 0, Column 0, "
        Me.SearchResultSheet.Dock = DockStyle.Fill
        Me.SearchResultSheet.Location = New System.Drawing.Point(23, 52)
        Me.SearchResultSheet.Name = "sprSr"
        Me.SearchResultSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSr_Sheet1})
        Me.SearchResultSheet.Size = New System.Drawing.Size(460, 731)
        Me.SearchResultSheet.TabIndex = 6
        Me.SearchResultSheet.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprSr_Sheet1
        '
        Me.sprSr_Sheet1.Reset()
        Me.sprSr_Sheet1.SheetName = "Sheet1"
        Me.sprSr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSr_Sheet1.ColumnCount = 6
        Me.sprSr_Sheet1.RowCount = 200
        Me.sprSr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상병명칭"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "과목"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "영문명칭"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "사용자코드"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "UserName"
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSr_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSr_Sheet1.Columns.Get(1).Label = "상병명칭"
        Me.sprSr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.Columns.Get(1).Width = 320.0!
        Me.sprSr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSr_Sheet1.Columns.Get(2).Label = "과목"
        Me.sprSr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprSr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSr_Sheet1.Columns.Get(3).Label = "영문명칭"
        Me.sprSr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.Columns.Get(3).Width = 320.0!
        Me.sprSr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSr_Sheet1.Columns.Get(4).Label = "사용자코드"
        Me.sprSr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprSr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSr_Sheet1.Columns.Get(5).Label = "UserName"
        Me.sprSr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprSr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'User가나다2
        '
        Me.User가나다2.Dock = DockStyle.Left
        Me.User가나다2.Location = New System.Drawing.Point(0, 52)
        Me.User가나다2.Name = "User가나다2"
        Me.User가나다2.Size = New System.Drawing.Size(23, 731)
        Me.User가나다2.TabIndex = 7
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.StackPanel14)
        Me.Panel6.Controls.Add(Me.StackPanel13)
        Me.Panel6.Dock = DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(483, 52)
        Me.Panel6.TabIndex = 2
        '
        'StackPanel14
        '
        Me.StackPanel14.Controls.Add(Me.cmbSmyung)
        Me.StackPanel14.Controls.Add(Me.txtSmyung)
        Me.StackPanel14.Controls.Add(Me.btnSearchGubun)
        Me.StackPanel14.Controls.Add(Me.txtSubMyung)
        Me.StackPanel14.Dock = DockStyle.Top
        Me.StackPanel14.Location = New System.Drawing.Point(0, 25)
        Me.StackPanel14.Margin = New Padding(0, 1, 0, 1)
        Me.StackPanel14.Name = "StackPanel14"
        Me.StackPanel14.Size = New System.Drawing.Size(483, 25)
        Me.StackPanel14.TabIndex = 320
        '
        'cmbSmyung
        '
        Me.cmbSmyung.Location = New System.Drawing.Point(3, 2)
        Me.cmbSmyung.Name = "cmbSmyung"
        Me.cmbSmyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbSmyung.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
