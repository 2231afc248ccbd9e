Partial Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim EnhancedColumnHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim CustomSkin2 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim EnhancedColumnHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim CustomSkin21 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim EnhancedInterfaceRenderer2 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        NamedStyle8.BackColor = System.Drawing.Color.Empty
        NamedStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.Locked = False
        EnhancedColumnHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer8.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer8.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer8.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer8.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer8.Name = "EnhancedColumnHeaderRenderer8"
        EnhancedColumnHeaderRenderer8.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer8.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer8.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer8.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer8.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer8.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle8.Renderer = EnhancedColumnHeaderRenderer8
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        NamedStyle9.CellType = FilterBarCellType1
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.Renderer = FilterBarCellType1
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Font = Nothing
        EnhancedColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Name = "EnhancedColumnHeaderRenderer2"
        EnhancedColumnHeaderRenderer2.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle10.Renderer = EnhancedColumnHeaderRenderer2
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle11.Renderer = EnhancedRowHeaderRenderer1
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.Renderer = EnhancedCornerRenderer1
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.SystemColors.Window
        NamedStyle13.CellType = GeneralCellType1
        NamedStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.Renderer = GeneralCellType1
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SearchSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSr_Sheet1})
        Me.SearchSpread.Size = New System.Drawing.Size(450, 706)
        NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.Renderer = EnhancedColumnHeaderRenderer2
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CustomSkin2.ColumnFooterDefaultStyle = NamedStyle14
        NamedStyle15.BackColor = System.Drawing.Color.Empty
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.Locked = False
        NamedStyle15.Renderer = EnhancedColumnHeaderRenderer8
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CustomSkin2.ColumnHeaderDefaultStyle = NamedStyle15
        CustomSkin2.CornerDefaultStyle = NamedStyle12
        CustomSkin2.CornerFooterDefaultStyle = NamedStyle12
        NamedStyle16.BackColor = System.Drawing.SystemColors.Window
        NamedStyle16.CellType = GeneralCellType1
        NamedStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle16.Renderer = GeneralCellType1
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CustomSkin2.DefaultStyle = NamedStyle16
        NamedStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle17.CellType = FilterBarCellType1
        NamedStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle17.Renderer = FilterBarCellType1
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CustomSkin2.FilterBarDefaultStyle = NamedStyle17
        CustomSkin2.FilterBarHeaderDefaultStyle = NamedStyle11
        CustomSkin2.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer1.GrayAreaColor = System.Drawing.Color.Gainsboro
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        CustomSkin2.InterfaceRenderer = EnhancedInterfaceRenderer1
        CustomSkin2.Name = "CustomSkin2"
        CustomSkin2.RowHeaderDefaultStyle = NamedStyle11
        EnhancedScrollBarRenderer1.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CustomSkin2.ScrollBarRenderer = EnhancedScrollBarRenderer1
        CustomSkin2.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.Yellow, System.Drawing.Color.Chocolate, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 90)
        Me.SearchSpread.Skin = CustomSkin2
        Me.SearchSpread.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13})
        Me.SearchSpread.TabIndex = 4
        Me.SearchSpread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprSr_Sheet1.Reset()
        Me.sprSr_Sheet1.SheetName = "Sheet1"
        Me.sprSr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSr_Sheet1.ColumnCount = 6
        Me.sprSr_Sheet1.RowCount = 200
        Me.sprSr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprSr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상병명칭"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "과목"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "영문명칭"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "사용자코드"
        Me.sprSr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "UserName"
        Me.sprSr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.Parent = "Style2"
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.Columns.Get(1).Label = "상병명칭"
        Me.sprSr_Sheet1.Columns.Get(1).Width = 320.0!
        Me.sprSr_Sheet1.Columns.Get(2).Label = "과목"
        Me.sprSr_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprSr_Sheet1.Columns.Get(3).Label = "영문명칭"
        Me.sprSr_Sheet1.Columns.Get(3).Width = 320.0!
        Me.sprSr_Sheet1.Columns.Get(4).Label = "사용자코드"
        Me.sprSr_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprSr_Sheet1.Columns.Get(5).Label = "UserName"
        Me.sprSr_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprSr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprSr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ButtonX1)
        Me.Panel7.Controls.Add(Me.ButtonX2)
        Me.Panel7.Controls.Add(Me.ButtonX3)
        Me.Panel7.Controls.Add(Me.ButtonX4)
        Me.Panel7.Controls.Add(Me.ButtonX5)
        Me.Panel7.Controls.Add(Me.ButtonX6)
        Me.Panel7.Controls.Add(Me.ButtonX7)
        Me.Panel7.Controls.Add(Me.ButtonX22)
        Me.Panel7.Controls.Add(Me.ButtonX23)
        Me.Panel7.Controls.Add(Me.ButtonX24)
        Me.Panel7.Controls.Add(Me.ButtonX25)
        Me.Panel7.Controls.Add(Me.ButtonX26)
        Me.Panel7.Controls.Add(Me.ButtonX27)
        Me.Panel7.Controls.Add(Me.ButtonX28)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 69)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(28, 706)
        Me.Panel7.TabIndex = 3
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Command = Me.Command1
        Me.ButtonX1.CommandParameter = "힣"
        Me.ButtonX1.Location = New System.Drawing.Point(3, 369)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 339
        Me.ButtonX1.Tag = "-a"
        Me.ButtonX1.Text = "하"
        '
        'Command1
        '
        Me.Command1.Name = "Command1"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Command = Me.Command1
        Me.ButtonX2.CommandParameter = "하"
        Me.ButtonX2.Location = New System.Drawing.Point(3, 341)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 338
        Me.ButtonX2.Tag = "-a"
        Me.ButtonX2.Text = "파"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Command = Me.Command1
        Me.ButtonX3.CommandParameter = "파"
        Me.ButtonX3.Location = New System.Drawing.Point(3, 313)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 337
        Me.ButtonX3.Tag = "-a"
        Me.ButtonX3.Text = "타"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Command = Me.Command1
        Me.ButtonX4.CommandParameter = "타"
        Me.ButtonX4.Location = New System.Drawing.Point(3, 285)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 336
        Me.ButtonX4.Tag = "-a"
        Me.ButtonX4.Text = "카"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Command = Me.Command1
        Me.ButtonX5.CommandParameter = "카"
        Me.ButtonX5.Location = New System.Drawing.Point(3, 257)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 335
        Me.ButtonX5.Tag = "-a"
        Me.ButtonX5.Text = "차"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Command = Me.Command1
        Me.ButtonX6.CommandParameter = "차"
        Me.ButtonX6.Location = New System.Drawing.Point(3, 229)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 334
        Me.ButtonX6.Tag = "-a"
        Me.ButtonX6.Text = "자"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Command = Me.Command1
        Me.ButtonX7.CommandParameter = "자"
        Me.ButtonX7.Location = New System.Drawing.Point(3, 200)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 333
        Me.ButtonX7.Tag = "-a"
        Me.ButtonX7.Text = "아"
        '
        'ButtonX22
        '
        Me.ButtonX22.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX22.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX22.Command = Me.Command1
        Me.ButtonX22.CommandParameter = "아"
        Me.ButtonX22.Location = New System.Drawing.Point(3, 172)
        Me.ButtonX22.Name = "ButtonX22"
        Me.ButtonX22.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX22.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX22.TabIndex = 332
        Me.ButtonX22.Tag = "-a"
        Me.ButtonX22.Text = "사"
        '
        'ButtonX23
        '
        Me.ButtonX23.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX23.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX23.Command = Me.Command1
        Me.ButtonX23.CommandParameter = "사"
        Me.ButtonX23.Location = New System.Drawing.Point(3, 144)
        Me.ButtonX23.Name = "ButtonX23"
        Me.ButtonX23.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX23.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX23.TabIndex = 331
        Me.ButtonX23.Tag = "-a"
        Me.ButtonX23.Text = "바"
        '
        'ButtonX24
        '
        Me.ButtonX24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX24.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX24.Command = Me.Command1
        Me.ButtonX24.CommandParameter = "바"
        Me.ButtonX24.Location = New System.Drawing.Point(3, 116)
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX24.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX24.TabIndex = 330
        Me.ButtonX24.Tag = "-a"
        Me.ButtonX24.Text = "마"
        '
        'ButtonX25
        '
        Me.ButtonX25.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX25.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX25.Command = Me.Command1
        Me.ButtonX25.CommandParameter = "마"
        Me.ButtonX25.Location = New System.Drawing.Point(3, 88)
        Me.ButtonX25.Name = "ButtonX25"
        Me.ButtonX25.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX25.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX25.TabIndex = 329
        Me.ButtonX25.Tag = "-a"
        Me.ButtonX25.Text = "라"
        '
        'ButtonX26
        '
        Me.ButtonX26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX26.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX26.Command = Me.Command1
        Me.ButtonX26.CommandParameter = "라"
        Me.ButtonX26.Location = New System.Drawing.Point(3, 60)
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX26.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX26.TabIndex = 328
        Me.ButtonX26.Tag = "-a"
        Me.ButtonX26.Text = "다"
        '
        'ButtonX27
        '
        Me.ButtonX27.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX27.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX27.Command = Me.Command1
        Me.ButtonX27.CommandParameter = "다"
        Me.ButtonX27.Location = New System.Drawing.Point(3, 30)
        Me.ButtonX27.Name = "ButtonX27"
        Me.ButtonX27.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX27.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX27.TabIndex = 327
        Me.ButtonX27.Tag = "-a"
        Me.ButtonX27.Text = "나"
        '
        'ButtonX28
        '
        Me.ButtonX28.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX28.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX28.Command = Me.Command1
        Me.ButtonX28.CommandParameter = "나"
        Me.ButtonX28.Location = New System.Drawing.Point(3, 3)
        Me.ButtonX28.Name = "ButtonX28"
        Me.ButtonX28.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX28.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX28.TabIndex = 326
        Me.ButtonX28.Tag = "-a"
        Me.ButtonX28.Text = "가"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtSubMyung)
        Me.Panel6.Controls.Add(Me.btnSearchGubun)
        Me.Panel6.Controls.Add(Me.txtSmyung)
        Me.Panel6.Controls.Add(Me.cmbSmyung)
        Me.Panel6.Controls.Add(Me.chkSeng)
        Me.Panel6.Controls.Add(Me.optSjin)
        Me.Panel6.Controls.Add(Me.optSjun)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(478, 69)
        Me.Panel6.TabIndex = 1
        '
        'txtSubMyung
        '
        Me.txtSubMyung.Border.Class = "TextBoxBorder"
        Me.txtSubMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSubMyung.Location = New System.Drawing.Point(315, 33)
        Me.txtSubMyung.Name = "txtSubMyung"
        Me.txtSubMyung.PreventEnterBeep = True
        Me.txtSubMyung.Size = New System.Drawing.Size(151, 22)
        Me.txtSubMyung.TabIndex = 59
        '
        'btnSearchGubun
        '
        Me.btnSearchGubun.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearchGubun.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearchGubun.Location = New System.Drawing.Point(272, 33)
        Me.btnSearchGubun.Name = "btnSearchGubun"
        Me.btnSearchGubun.Size = New System.Drawing.Size(38, 22)
        Me.btnSearchGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearchGubun.TabIndex = 58
        Me.btnSearchGubun.Text = "AND"
        '
        'txtSmyung
        '
        Me.txtSmyung.Border.Class = "TextBoxBorder"
        Me.txtSmyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSmyung.Location = New System.Drawing.Point(114, 33)
        Me.txtSmyung.Name = "txtSmyung"
        Me.txtSmyung.PreventEnterBeep = True
        Me.txtSmyung.Size = New System.Drawing.Size(153, 22)
        Me.txtSmyung.TabIndex = 55
        '
        'cmbSmyung
        '
        Me.cmbSmyung.DisplayMember = "Text"
        Me.cmbSmyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSmyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSmyung.FormattingEnabled = True
        Me.cmbSmyung.ItemHeight = 17
        Me.cmbSmyung.Location = New System.Drawing.Point(3, 33)
        Me.cmbSmyung.Name = "cmbSmyung"
        Me.cmbSmyung.Size = New System.Drawing.Size(105, 23)
        Me.cmbSmyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSmyung.TabIndex = 54
        '
        'chkSeng
        '
        Me.chkSeng.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSeng.Location = New System.Drawing.Point(241, 8)
        Me.chkSeng.Name = "chkSeng"
        Me.chkSeng.Size = New System.Drawing.Size(78, 25)
        Me.chkSeng.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSeng.TabIndex = 53
        Me.chkSeng.Text = "영문명칭"
        '
        'optSjin
        '
        Me.optSjin.AutoSize = True
        Me.optSjin.Location = New System.Drawing.Point(114, 8)
        Me.optSjin.Name = "optSjin"
        Me.optSjin.Size = New System.Drawing.Size(90, 17)
        Me.optSjin.TabIndex = 1
        Me.optSjin.TabStop = True
        Me.optSjin.Text = "진료실상병"
        Me.optSjin.UseVisualStyleBackColor = True
        '
        'optSjun
        '
        Me.optSjun.AutoSize = True
        Me.optSjun.Location = New System.Drawing.Point(3, 8)
        Me.optSjun.Name = "optSjun"
        Me.optSjun.Size = New System.Drawing.Size(77, 17)
        Me.optSjun.TabIndex = 0
        Me.optSjun.TabStop = True
        Me.optSjun.Text = "전체상병"
        Me.optSjun.UseVisualStyleBackColor = True
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "상병정보"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.YearSheet)
        Me.SuperTabControlPanel2.Controls.Add(Me.Panel5)
        Me.SuperTabControlPanel2.Controls.Add(Me.Panel4)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(478, 729)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'YearSheet
        '
        Me.YearSheet.AccessibleDescription = ""
        Me.YearSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YearSheet.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.YearSheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.YearSheet.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer2.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.YearSheet.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.YearSheet.Location = New System.Drawing.Point(28, 69)
        Me.YearSheet.Name = "YearSheet"
        NamedStyle18.BackColor = System.Drawing.Color.Empty
        NamedStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle18.Locked = False
        EnhancedColumnHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer9.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer9.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer9.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer9.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer9.Name = "EnhancedColumnHeaderRenderer9"
        EnhancedColumnHeaderRenderer9.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer9.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer9.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer9.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer9.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer9.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle18.Renderer = EnhancedColumnHeaderRenderer9
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle19.CellType = FilterBarCellType1
        NamedStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle19.Renderer = FilterBarCellType1
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle20.Renderer = EnhancedColumnHeaderRenderer2
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle21.BackColor = System.Drawing.SystemColors.Window
        NamedStyle21.CellType = GeneralCellType1
        NamedStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle21.Renderer = GeneralCellType1
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.YearSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYr_Sheet1})
        Me.YearSheet.Size = New System.Drawing.Size(450, 660)
        CustomSkin21.ColumnFooterDefaultStyle = NamedStyle14
        NamedStyle22.BackColor = System.Drawing.Color.Empty
        NamedStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle22.Locked = False
        NamedStyle22.Renderer = EnhancedColumnHeaderRenderer9
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CustomSkin21.ColumnHeaderDefaultStyle = NamedStyle22
        CustomSkin21.CornerDefaultStyle = NamedStyle12
        CustomSkin21.CornerFooterDefaultStyle = NamedStyle12
        CustomSkin21.DefaultStyle = NamedStyle16
        CustomSkin21.FilterBarDefaultStyle = NamedStyle17
        CustomSkin21.FilterBarHeaderDefaultStyle = NamedStyle11
        CustomSkin21.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer2.GrayAreaColor = System.Drawing.Color.Gainsboro
        EnhancedInterfaceRenderer2.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        CustomSkin21.InterfaceRenderer = EnhancedInterfaceRenderer2
        CustomSkin21.Name = "CustomSkin2"
        CustomSkin21.RowHeaderDefaultStyle = NamedStyle11
        EnhancedScrollBarRenderer3.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CustomSkin21.ScrollBarRenderer = EnhancedScrollBarRenderer3
        CustomSkin21.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.Yellow, System.Drawing.Color.Chocolate, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 90)
        Me.YearSheet.Skin = CustomSkin21
        Me.YearSheet.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle11, NamedStyle12, NamedStyle21})
        Me.YearSheet.TabIndex = 3
        Me.YearSheet.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprYr_Sheet1.Reset()
        Me.sprYr_Sheet1.SheetName = "Sheet1"
        Me.sprYr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYr_Sheet1.ColumnCount = 14
        Me.sprYr_Sheet1.RowCount = 0
        Me.sprYr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYr_Sheet1.ActiveColumnIndex = -1
        Me.sprYr_Sheet1.ActiveRowIndex = -1
        Me.sprYr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprYr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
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
        Me.sprYr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.Parent = "Style2"
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYr_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprYr_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.sprYr_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprYr_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprYr_Sheet1.Columns.Get(2).Width = 220.0!
        Me.sprYr_Sheet1.Columns.Get(3).Label = "항"
        Me.sprYr_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(4).Label = "목"
        Me.sprYr_Sheet1.Columns.Get(4).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(5).Label = "단가"
        Me.sprYr_Sheet1.Columns.Get(5).Width = 85.0!
        Me.sprYr_Sheet1.Columns.Get(6).Label = "퇴장"
        Me.sprYr_Sheet1.Columns.Get(6).Width = 55.0!
        Me.sprYr_Sheet1.Columns.Get(7).Label = "예"
        Me.sprYr_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(8).Label = "가"
        Me.sprYr_Sheet1.Columns.Get(8).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(11).Label = "수"
        Me.sprYr_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(12).Label = "원"
        Me.sprYr_Sheet1.Columns.Get(12).Width = 25.0!
        Me.sprYr_Sheet1.Columns.Get(13).Label = "UserName"
        Me.sprYr_Sheet1.Columns.Get(13).Width = 90.0!
        Me.sprYr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprYr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
    End Sub

End Class
