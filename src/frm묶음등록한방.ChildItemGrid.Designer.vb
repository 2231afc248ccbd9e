Partial Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim EnhancedColumnHeaderRenderer37 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType7 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer36 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer23 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer7 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType7 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin7 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle37 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim NamedStyle38 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle39 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim EnhancedInterfaceRenderer7 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer7 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType15 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType16 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType17 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType18 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType19 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType20 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer22 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm묶음등록한방))
        NamedStyle30.BackColor = System.Drawing.Color.Empty
        NamedStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle30.Locked = False
        EnhancedColumnHeaderRenderer37.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer37.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedColumnHeaderRenderer37.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer37.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer37.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer37.Name = "EnhancedColumnHeaderRenderer37"
        EnhancedColumnHeaderRenderer37.NormalBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer37.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer37.SelectedBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer37.SelectedGridLineColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        EnhancedColumnHeaderRenderer37.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer37.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle30.Renderer = EnhancedColumnHeaderRenderer37
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType7.FormatString = ""
        NamedStyle31.CellType = FilterBarCellType7
        NamedStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle31.Renderer = FilterBarCellType7
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer36.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.Font = Nothing
        EnhancedColumnHeaderRenderer36.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer36.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer36.Name = "EnhancedColumnHeaderRenderer36"
        EnhancedColumnHeaderRenderer36.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer36.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle32.Renderer = EnhancedColumnHeaderRenderer36
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer23.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.Font = Nothing
        EnhancedRowHeaderRenderer23.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer23.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.Name = "EnhancedRowHeaderRenderer23"
        EnhancedRowHeaderRenderer23.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer23.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        NamedStyle33.Renderer = EnhancedRowHeaderRenderer23
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle34.Renderer = EnhancedCornerRenderer7
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle35.BackColor = System.Drawing.SystemColors.Window
        NamedStyle35.CellType = GeneralCellType7
        NamedStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle35.Renderer = GeneralCellType7
        NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.Jk1Spread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJk1_Sheet1})
        Me.Jk1Spread.Size = New System.Drawing.Size(776, 237)
        NamedStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle36.Renderer = EnhancedColumnHeaderRenderer36
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin7.ColumnFooterDefaultStyle = NamedStyle36
        NamedStyle37.BackColor = System.Drawing.Color.Empty
        NamedStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle37.Locked = False
        NamedStyle37.Renderer = EnhancedColumnHeaderRenderer37
        NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin7.ColumnHeaderDefaultStyle = NamedStyle37
        SpreadSkin7.CornerDefaultStyle = NamedStyle34
        SpreadSkin7.CornerFooterDefaultStyle = NamedStyle34
        NamedStyle38.BackColor = System.Drawing.SystemColors.Window
        NamedStyle38.CellType = GeneralCellType7
        NamedStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle38.Renderer = GeneralCellType7
        NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        SpreadSkin7.DefaultStyle = NamedStyle38
        NamedStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle39.CellType = FilterBarCellType7
        NamedStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle39.Renderer = FilterBarCellType7
        NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin7.FilterBarDefaultStyle = NamedStyle39
        SpreadSkin7.FilterBarHeaderDefaultStyle = NamedStyle33
        SpreadSkin7.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer7.GrayAreaColor = System.Drawing.Color.Gainsboro
        EnhancedInterfaceRenderer7.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer7.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer7.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer7.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer7.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer7.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin7.InterfaceRenderer = EnhancedInterfaceRenderer7
        SpreadSkin7.Name = "CustomSkin2"
        SpreadSkin7.RowHeaderDefaultStyle = NamedStyle33
        EnhancedScrollBarRenderer7.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        SpreadSkin7.ScrollBarRenderer = EnhancedScrollBarRenderer7
        SpreadSkin7.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.Yellow, System.Drawing.Color.Chocolate, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 90)
        Me.Jk1Spread.Skin = SpreadSkin7
        Me.Jk1Spread.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35})
        Me.Jk1Spread.TabIndex = 2
        '
        'sprJk1_Sheet1
        '
        Me.sprJk1_Sheet1.Reset()
        Me.sprJk1_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprJk1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJk1_Sheet1.ColumnCount = 18
        Me.sprJk1_Sheet1.RowHeader.ColumnCount = 0
        Me.sprJk1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJk1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJk1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJk1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "약수코드"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명칭"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "가감"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "가감코드"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "G"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "침술"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "혈1"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "혈2"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "혈3"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "일투"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "D"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "총투"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "용법"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "C"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "단가"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "예"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "UserName"
        Me.sprJk1_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "항"
        Me.sprJk1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.Parent = "Style2"
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJk1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.Columns.Get(0).CellType = TextCellType44
        Me.sprJk1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(0).Label = "약수코드"
        Me.sprJk1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprJk1_Sheet1.Columns.Get(1).CellType = TextCellType45
        Me.sprJk1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(1).ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.sprJk1_Sheet1.Columns.Get(1).Label = "사용자명칭"
        Me.sprJk1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(1).Width = 243.0!
        ComboBoxCellType15.AllowEditorVerticalAlign = True
        ComboBoxCellType15.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType15.Editable = True
        Me.sprJk1_Sheet1.Columns.Get(2).CellType = ComboBoxCellType15
        Me.sprJk1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(2).Label = "가감"
        Me.sprJk1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprJk1_Sheet1.Columns.Get(3).CellType = TextCellType46
        Me.sprJk1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(3).Label = "가감코드"
        Me.sprJk1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ComboBoxCellType16.AllowEditorVerticalAlign = True
        ComboBoxCellType16.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprJk1_Sheet1.Columns.Get(4).CellType = ComboBoxCellType16
        Me.sprJk1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(4).Label = "G"
        Me.sprJk1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(4).Width = 20.0!
        ComboBoxCellType17.AllowEditorVerticalAlign = True
        ComboBoxCellType17.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType17.Editable = True
        Me.sprJk1_Sheet1.Columns.Get(5).CellType = ComboBoxCellType17
        Me.sprJk1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(5).Label = "침술"
        Me.sprJk1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(5).Width = 30.0!
        ComboBoxCellType18.AllowEditorVerticalAlign = True
        ComboBoxCellType18.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType18.Editable = True
        Me.sprJk1_Sheet1.Columns.Get(6).CellType = ComboBoxCellType18
        Me.sprJk1_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(6).Label = "혈1"
        Me.sprJk1_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(6).Width = 30.0!
        ComboBoxCellType19.AllowEditorVerticalAlign = True
        ComboBoxCellType19.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType19.Editable = True
        Me.sprJk1_Sheet1.Columns.Get(7).CellType = ComboBoxCellType19
        Me.sprJk1_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(7).Label = "혈2"
        Me.sprJk1_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(7).Width = 30.0!
        ComboBoxCellType20.AllowEditorVerticalAlign = True
        ComboBoxCellType20.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType20.Editable = True
        Me.sprJk1_Sheet1.Columns.Get(8).CellType = ComboBoxCellType20
        Me.sprJk1_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(8).Label = "혈3"
        Me.sprJk1_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprJk1_Sheet1.Columns.Get(9).CellType = TextCellType47
        Me.sprJk1_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJk1_Sheet1.Columns.Get(9).Label = "일투"
        Me.sprJk1_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(9).Width = 40.0!
        Me.sprJk1_Sheet1.Columns.Get(10).CellType = TextCellType48
        Me.sprJk1_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJk1_Sheet1.Columns.Get(10).Label = "D"
        Me.sprJk1_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(10).Width = 20.0!
        Me.sprJk1_Sheet1.Columns.Get(11).CellType = TextCellType49
        Me.sprJk1_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJk1_Sheet1.Columns.Get(11).Label = "총투"
        Me.sprJk1_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(11).Width = 29.0!
        Me.sprJk1_Sheet1.Columns.Get(12).CellType = TextCellType50
        Me.sprJk1_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(12).Label = "용법"
        Me.sprJk1_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(12).Width = 33.0!
        CheckBoxCellType4.TextAlign = FarPoint.Win.ButtonTextAlign.TextBottomPictTop
        Me.sprJk1_Sheet1.Columns.Get(13).CellType = CheckBoxCellType4
        Me.sprJk1_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(13).Label = "C"
        Me.sprJk1_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprJk1_Sheet1.Columns.Get(14).CellType = TextCellType51
        Me.sprJk1_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJk1_Sheet1.Columns.Get(14).Label = "단가"
        Me.sprJk1_Sheet1.Columns.Get(14).Width = 80.0!
        Me.sprJk1_Sheet1.Columns.Get(15).CellType = TextCellType52
        Me.sprJk1_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(15).Label = "예"
        Me.sprJk1_Sheet1.Columns.Get(15).Width = 7.0!
        Me.sprJk1_Sheet1.Columns.Get(16).CellType = TextCellType53
        Me.sprJk1_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(16).Label = "UserName"
        Me.sprJk1_Sheet1.Columns.Get(16).Width = 80.0!
        Me.sprJk1_Sheet1.Columns.Get(17).CellType = TextCellType54
        Me.sprJk1_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJk1_Sheet1.Columns.Get(17).Label = "항"
        Me.sprJk1_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.Columns.Get(17).Width = 35.0!
        Me.sprJk1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.DefaultStyle.Locked = False
        Me.sprJk1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJk1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer22.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer22.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer22.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer22.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer22.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.Name = "EnhancedRowHeaderRenderer22"
        EnhancedRowHeaderRenderer22.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer22.VerticalAlignment = FarPoint.Win.VerticalAlignment.Center
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer22
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJk1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJk1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJk1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJk1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJk1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJk1_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprJk1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJk1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJk1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.mcJinList)
        Me.Panel9.Controls.Add(Me.McGroupPanel)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(484, 40)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(782, 123)
        Me.Panel9.TabIndex = 325
        '
        'frm묶음등록한방
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1266, 908)
        Me.Controls.Add(Me.YsGroupPanel1)
        Me.Controls.Add(Me.ExpandableSplitter5)
        Me.Controls.Add(Me.YsGroupPanel)
        Me.Controls.Add(Me.ExpandableSplitter4)
        Me.Controls.Add(Me.SkGroupPanel)
        Me.Controls.Add(Me.ExpandableSplitter3)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.ExpandableSplitter2)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm묶음등록한방"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "한방묶음등록"
        Me.Text = "한방묶음등록"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.stab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stab1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprMd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMd_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.MuSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.SearchSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.YearSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.McGroupPanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dtiJungji, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SkGroupPanel.ResumeLayout(False)
        CType(Me.SkSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSK_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YsGroupPanel.ResumeLayout(False)
        CType(Me.JkSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YsGroupPanel1.ResumeLayout(False)
        CType(Me.Jk1Spread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJk1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
