Partial Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents txtMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbGrpCheck As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents ExpandableSplitter3 As DevComponents.DotNetBar.ExpandableSplitter
    Public WithEvents SkGroupPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents SkSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSK_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents ExpandableSplitter4 As DevComponents.DotNetBar.ExpandableSplitter
    Public WithEvents YsGroupPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents JkSpread As FarPoint.Win.Spread.FpSpread

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim skHorizontalScrollBarRenderer As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim style2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim columnHeaderRenderer33 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim filterBarEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim filterBarCellType As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim columnFooterEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim columnHeaderRenderer32 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim rowHeaderEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim rowHeaderRenderer20 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim cornerEnhanced As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim cornerRenderer As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim dataAreaDefault As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim generalCellType As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim customSkin2 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim skinColumnFooterStyle As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim skinColumnHeaderStyle As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim skinDefaultStyle As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim skinFilterBarStyle As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim interfaceRenderer As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim skinScrollBarRenderer As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim rowHeaderRenderer19 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim jkHorizontalScrollBarRenderer As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.txtMyung.Size = New System.Drawing.Size(525, 22)
        Me.txtMyung.TabIndex = 51
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(411, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(77, 23)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 49
        Me.LabelX8.Tag = "-h"
        Me.LabelX8.Text = "그룹묶음"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbGrpCheck
        '
        Me.cmbGrpCheck.DisplayMember = "Text"
        Me.cmbGrpCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGrpCheck.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGrpCheck.FormattingEnabled = True
        Me.cmbGrpCheck.ItemHeight = 17
        Me.cmbGrpCheck.Location = New System.Drawing.Point(489, 3)
        Me.cmbGrpCheck.Name = "cmbGrpCheck"
        Me.cmbGrpCheck.Size = New System.Drawing.Size(119, 23)
        Me.cmbGrpCheck.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGrpCheck.TabIndex = 50
        '
        'ExpandableSplitter3
        '
        Me.ExpandableSplitter3.BackColor2 = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter3.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter3.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandableSplitter3.Expandable = False
        Me.ExpandableSplitter3.ExpandFillColor = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter3.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter3.ExpandLineColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.ExpandableSplitter3.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter3.GripDarkColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.ExpandableSplitter3.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter3.GripLightColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ExpandableSplitter3.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter3.HotBackColor = System.Drawing.Color.FromArgb(252, 151, 61)
        Me.ExpandableSplitter3.HotBackColor2 = System.Drawing.Color.FromArgb(255, 184, 94)
        Me.ExpandableSplitter3.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter3.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter3.HotExpandFillColor = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter3.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter3.HotExpandLineColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.ExpandableSplitter3.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter3.HotGripDarkColor = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter3.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter3.HotGripLightColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ExpandableSplitter3.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter3.Location = New System.Drawing.Point(484, 163)
        Me.ExpandableSplitter3.Name = "ExpandableSplitter3"
        Me.ExpandableSplitter3.Size = New System.Drawing.Size(782, 6)
        Me.ExpandableSplitter3.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter3.TabIndex = 313
        Me.ExpandableSplitter3.TabStop = False
        '
        'SkGroupPanel
        '
        Me.SkGroupPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.SkGroupPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SkGroupPanel.Controls.Add(Me.SkSpread)
        Me.SkGroupPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.SkGroupPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SkGroupPanel.Location = New System.Drawing.Point(484, 169)
        Me.SkGroupPanel.Name = "grpSk"
        Me.SkGroupPanel.Size = New System.Drawing.Size(782, 159)
        Me.SkGroupPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.SkGroupPanel.Style.BackColorGradientAngle = 90
        Me.SkGroupPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.SkGroupPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SkGroupPanel.Style.BorderBottomWidth = 1
        Me.SkGroupPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.SkGroupPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SkGroupPanel.Style.BorderLeftWidth = 1
        Me.SkGroupPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SkGroupPanel.Style.BorderRightWidth = 1
        Me.SkGroupPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SkGroupPanel.Style.BorderTopWidth = 1
        Me.SkGroupPanel.Style.CornerDiameter = 4
        Me.SkGroupPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.SkGroupPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SkGroupPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.SkGroupPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SkGroupPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SkGroupPanel.TabIndex = 314
        Me.SkGroupPanel.Text = "상병내역"
        '
        'SkSpread
        '
        Me.SkSpread.AccessibleDescription = "sprSK, Sheet1, Row 0, Column 0, "
        Me.SkSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SkSpread.EditModeReplace = True
        Me.SkSpread.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.SkSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SkSpread.HorizontalScrollBar.Name = ""
        skHorizontalScrollBarRenderer.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.SkSpread.HorizontalScrollBar.Renderer = skHorizontalScrollBarRenderer
        Me.SkSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.SkSpread.Location = New System.Drawing.Point(0, 0)
        Me.SkSpread.Name = "sprSK"
        style2.BackColor = System.Drawing.Color.Empty
        style2.ForeColor = System.Drawing.SystemColors.ControlText
        style2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        style2.Locked = False
        columnHeaderRenderer33.BackColor = System.Drawing.SystemColors.Control
        columnHeaderRenderer33.BackColor2 = System.Drawing.Color.Empty
        columnHeaderRenderer33.DarkColor = System.Drawing.Color.Empty
        columnHeaderRenderer33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        columnHeaderRenderer33.ForeColor = System.Drawing.SystemColors.ControlText
        columnHeaderRenderer33.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        columnHeaderRenderer33.LightColor = System.Drawing.Color.Empty
        columnHeaderRenderer33.Name = "EnhancedColumnHeaderRenderer33"
        columnHeaderRenderer33.NormalBackgroundColor = System.Drawing.Color.FromArgb(150, 192, 255)
        columnHeaderRenderer33.SelectedActiveBackgroundColor = System.Drawing.Color.FromArgb(192, 192, 255)
        columnHeaderRenderer33.SelectedBackgroundColor = System.Drawing.Color.FromArgb(150, 192, 255)
        columnHeaderRenderer33.SelectedGridLineColor = System.Drawing.Color.FromArgb(150, 192, 255)
        columnHeaderRenderer33.TextRotationAngle = 0R
        columnHeaderRenderer33.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        style2.Renderer = columnHeaderRenderer33
        style2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        filterBarEnhanced.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        filterBarCellType.FormatString = ""
        filterBarEnhanced.CellType = filterBarCellType
        filterBarEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        filterBarEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        filterBarEnhanced.Renderer = filterBarCellType
        filterBarEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        columnFooterEnhanced.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        columnFooterEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        columnFooterEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        columnHeaderRenderer32.BackColor = System.Drawing.Color.Empty
        columnHeaderRenderer32.BackColor2 = System.Drawing.Color.Empty
        columnHeaderRenderer32.DarkColor = System.Drawing.Color.Empty
        columnHeaderRenderer32.Font = Nothing
        columnHeaderRenderer32.ForeColor = System.Drawing.Color.Empty
        columnHeaderRenderer32.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        columnHeaderRenderer32.LightColor = System.Drawing.Color.Empty
        columnHeaderRenderer32.Name = "EnhancedColumnHeaderRenderer32"
        columnHeaderRenderer32.TextRotationAngle = 0R
        columnHeaderRenderer32.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        columnFooterEnhanced.Renderer = columnHeaderRenderer32
        columnFooterEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        rowHeaderEnhanced.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        rowHeaderEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        rowHeaderEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        rowHeaderRenderer20.BackColor = System.Drawing.Color.Empty
        rowHeaderRenderer20.BackColor2 = System.Drawing.Color.Empty
        rowHeaderRenderer20.DarkColor = System.Drawing.Color.Empty
        rowHeaderRenderer20.Font = Nothing
        rowHeaderRenderer20.ForeColor = System.Drawing.Color.Empty
        rowHeaderRenderer20.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        rowHeaderRenderer20.LightColor = System.Drawing.Color.Empty
        rowHeaderRenderer20.Name = "EnhancedRowHeaderRenderer20"
        rowHeaderRenderer20.TextRotationAngle = 0R
        rowHeaderRenderer20.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        rowHeaderEnhanced.Renderer = rowHeaderRenderer20
        rowHeaderEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        cornerEnhanced.BackColor = System.Drawing.Color.FromArgb(169, 196, 233)
        cornerEnhanced.ForeColor = System.Drawing.SystemColors.ControlText
        cornerEnhanced.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        cornerEnhanced.Renderer = cornerRenderer
        cornerEnhanced.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        dataAreaDefault.BackColor = System.Drawing.SystemColors.Window
        dataAreaDefault.CellType = generalCellType
        dataAreaDefault.ForeColor = System.Drawing.SystemColors.WindowText
        dataAreaDefault.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        dataAreaDefault.Renderer = generalCellType
        dataAreaDefault.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SkSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSK_Sheet1})
        Me.SkSpread.Size = New System.Drawing.Size(776, 134)
        skinColumnFooterStyle.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        skinColumnFooterStyle.ForeColor = System.Drawing.SystemColors.ControlText
        skinColumnFooterStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        skinColumnFooterStyle.Renderer = columnHeaderRenderer32
        skinColumnFooterStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        customSkin2.ColumnFooterDefaultStyle = skinColumnFooterStyle
        skinColumnHeaderStyle.BackColor = System.Drawing.Color.Empty
        skinColumnHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        skinColumnHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        skinColumnHeaderStyle.Locked = False
        skinColumnHeaderStyle.Renderer = columnHeaderRenderer33
        skinColumnHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        customSkin2.ColumnHeaderDefaultStyle = skinColumnHeaderStyle
        customSkin2.CornerDefaultStyle = cornerEnhanced
        customSkin2.CornerFooterDefaultStyle = cornerEnhanced
        skinDefaultStyle.BackColor = System.Drawing.SystemColors.Window
        skinDefaultStyle.CellType = generalCellType
        skinDefaultStyle.ForeColor = System.Drawing.SystemColors.WindowText
        skinDefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        skinDefaultStyle.Renderer = generalCellType
        skinDefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        customSkin2.DefaultStyle = skinDefaultStyle
        skinFilterBarStyle.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        skinFilterBarStyle.CellType = filterBarCellType
        skinFilterBarStyle.ForeColor = System.Drawing.SystemColors.ControlText
        skinFilterBarStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        skinFilterBarStyle.Renderer = filterBarCellType
        skinFilterBarStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        customSkin2.FilterBarDefaultStyle = skinFilterBarStyle
        customSkin2.FilterBarHeaderDefaultStyle = rowHeaderEnhanced
        customSkin2.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        interfaceRenderer.GrayAreaColor = System.Drawing.Color.Gainsboro
        interfaceRenderer.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(161, 186, 221)
        interfaceRenderer.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(183, 210, 244)
        interfaceRenderer.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(217, 231, 249)
        interfaceRenderer.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(216, 228, 244)
        interfaceRenderer.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(213, 229, 249)
        interfaceRenderer.TabStripBackgroundColor = System.Drawing.Color.FromArgb(161, 186, 221)
        customSkin2.InterfaceRenderer = interfaceRenderer
        customSkin2.Name = "CustomSkin2"
        customSkin2.RowHeaderDefaultStyle = rowHeaderEnhanced
        skinScrollBarRenderer.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(224, 224, 224)
        customSkin2.ScrollBarRenderer = skinScrollBarRenderer
        customSkin2.SelectionRenderer = New FarPoint.Win.Spread.GradientSelectionRenderer(System.Drawing.Color.Yellow, System.Drawing.Color.Chocolate, System.Drawing.Drawing2D.LinearGradientMode.Vertical, 90)
        Me.SkSpread.Skin = customSkin2
        Me.SkSpread.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {style2, filterBarEnhanced, columnFooterEnhanced, rowHeaderEnhanced, cornerEnhanced, dataAreaDefault})
        Me.SkSpread.TabIndex = 0
        '
        'sprSK_Sheet1
        '
        Me.sprSK_Sheet1.Reset()
        Me.sprSK_Sheet1.SheetName = "Sheet1"
        Me.sprSK_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSK_Sheet1.ColumnCount = 6
        Me.sprSK_Sheet1.RowCount = 200
        Me.sprSK_Sheet1.RowHeader.ColumnCount = 0
        Me.sprSK_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSK_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상병명칭"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "과목"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "영문명칭"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "사용자코드"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "UserName"
        Me.sprSK_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.Parent = "Style2"
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSK_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprSK_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(1).Label = "상병명칭"
        Me.sprSK_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(1).Width = 243.0!
        Me.sprSK_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(2).Label = "과목"
        Me.sprSK_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprSK_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(3).Label = "영문명칭"
        Me.sprSK_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(3).Width = 243.0!
        Me.sprSK_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(4).Label = "사용자코드"
        Me.sprSK_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprSK_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(5).Label = "UserName"
        Me.sprSK_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprSK_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprSK_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSK_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSK_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSK_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        rowHeaderRenderer19.BackColor = System.Drawing.SystemColors.Control
        rowHeaderRenderer19.BackColor2 = System.Drawing.Color.Empty
        rowHeaderRenderer19.DarkColor = System.Drawing.Color.Empty
        rowHeaderRenderer19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        rowHeaderRenderer19.ForeColor = System.Drawing.SystemColors.ControlText
        rowHeaderRenderer19.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        rowHeaderRenderer19.LightColor = System.Drawing.Color.Empty
        rowHeaderRenderer19.Name = "EnhancedRowHeaderRenderer19"
        rowHeaderRenderer19.TextRotationAngle = 0R
        rowHeaderRenderer19.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSK_Sheet1.FilterBarHeaderStyle.Renderer = rowHeaderRenderer19
        Me.sprSK_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSK_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSK_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSK_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSK_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ExpandableSplitter4
        '
        Me.ExpandableSplitter4.BackColor2 = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter4.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter4.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandableSplitter4.Expandable = False
        Me.ExpandableSplitter4.ExpandFillColor = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter4.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter4.ExpandLineColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.ExpandableSplitter4.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter4.GripDarkColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.ExpandableSplitter4.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter4.GripLightColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ExpandableSplitter4.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter4.HotBackColor = System.Drawing.Color.FromArgb(252, 151, 61)
        Me.ExpandableSplitter4.HotBackColor2 = System.Drawing.Color.FromArgb(255, 184, 94)
        Me.ExpandableSplitter4.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter4.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter4.HotExpandFillColor = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter4.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter4.HotExpandLineColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.ExpandableSplitter4.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter4.HotGripDarkColor = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.ExpandableSplitter4.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter4.HotGripLightColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ExpandableSplitter4.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter4.Location = New System.Drawing.Point(484, 328)
        Me.ExpandableSplitter4.Name = "ExpandableSplitter4"
        Me.ExpandableSplitter4.Size = New System.Drawing.Size(782, 6)
        Me.ExpandableSplitter4.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter4.TabIndex = 315
        Me.ExpandableSplitter4.TabStop = False
        '
        'YsGroupPanel
        '
        Me.YsGroupPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.YsGroupPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.YsGroupPanel.Controls.Add(Me.JkSpread)
        Me.YsGroupPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.YsGroupPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.YsGroupPanel.Location = New System.Drawing.Point(484, 334)
        Me.YsGroupPanel.Name = "grpYs"
        Me.YsGroupPanel.Size = New System.Drawing.Size(782, 306)
        Me.YsGroupPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.YsGroupPanel.Style.BackColorGradientAngle = 90
        Me.YsGroupPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.YsGroupPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.YsGroupPanel.Style.BorderBottomWidth = 1
        Me.YsGroupPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.YsGroupPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.YsGroupPanel.Style.BorderLeftWidth = 1
        Me.YsGroupPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.YsGroupPanel.Style.BorderRightWidth = 1
        Me.YsGroupPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.YsGroupPanel.Style.BorderTopWidth = 1
        Me.YsGroupPanel.Style.CornerDiameter = 4
        Me.YsGroupPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.YsGroupPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.YsGroupPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.YsGroupPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.YsGroupPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.YsGroupPanel.TabIndex = 316
        Me.YsGroupPanel.Text = "성인약수가"
        '
        'JkSpread
        '
        Me.JkSpread.AccessibleDescription = "sprJk, Sheet1, Row 0, Column 0"
        Me.JkSpread.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.JkSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JkSpread.EditModeReplace = True
        Me.JkSpread.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.JkSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.JkSpread.HorizontalScrollBar.Name = ""
        jkHorizontalScrollBarRenderer.TrackBarBackgroundColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.JkSpread.HorizontalScrollBar.Renderer = jkHorizontalScrollBarRenderer
        Me.JkSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.JkSpread.Location = New System.Drawing.Point(0, 0)
        Me.JkSpread.Name = "sprJk"
    End Sub
End Class
