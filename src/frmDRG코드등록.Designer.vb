Partial Class frmDRG코드등록
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterFlatOffice2016White")
        Dim FlatCornerFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType5 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDRG코드등록))
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterFlatOffice2016White")
        Dim FlatCornerFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType6 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.FluentDesignFormContainer1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        Me.grpData = New DevExpress.XtraEditors.GroupControl()
        Me.SprData = New FarPoint.Win.Spread.FpSpread()
        Me.SprData_DRG = New FarPoint.Win.Spread.SheetView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtYcode1 = New DevExpress.XtraEditors.TextEdit()
        Me.sprDrg = New FarPoint.Win.Spread.FpSpread()
        Me.sprDrg_사용_중지 = New FarPoint.Win.Spread.SheetView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIb = New DevExpress.XtraEditors.TextEdit()
        Me.chkIb = New DevExpress.XtraEditors.CheckEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMyung = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSdr = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYcode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSkcode = New DevExpress.XtraEditors.TextEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpYmd = New DevExpress.XtraEditors.DateEdit()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.FluentDesignFormControl1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl()
        Me.popDeleteCode = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdLineCodeDel = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAllCodeDel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.FluentDesignFormContainer1.SuspendLayout()
        CType(Me.grpData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpData.SuspendLayout()
        CType(Me.SprData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprData_DRG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.TxtYcode1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDrg_사용_중지, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.txtIb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSkcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FluentDesignFormContainer1
        '
        Me.FluentDesignFormContainer1.Controls.Add(Me.grpData)
        Me.FluentDesignFormContainer1.Controls.Add(Me.sprDrg)
        Me.FluentDesignFormContainer1.Controls.Add(Me.Panel1)
        Me.FluentDesignFormContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FluentDesignFormContainer1.Location = New System.Drawing.Point(0, 30)
        Me.FluentDesignFormContainer1.Name = "FluentDesignFormContainer1"
        Me.FluentDesignFormContainer1.Size = New System.Drawing.Size(1131, 563)
        Me.FluentDesignFormContainer1.TabIndex = 0
        '
        'grpData
        '
        Me.grpData.Controls.Add(Me.SprData)
        Me.grpData.Controls.Add(Me.Panel3)
        Me.grpData.Location = New System.Drawing.Point(280, 109)
        Me.grpData.Name = "grpData"
        Me.grpData.Size = New System.Drawing.Size(436, 335)
        Me.grpData.TabIndex = 66
        Me.grpData.Visible = False
        '
        'SprData
        '
        Me.SprData.AccessibleDescription = "sprDrg, DRG, Row 0, Column 0"
        Me.SprData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SprData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprData.EditModeReplace = True
        Me.SprData.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.SprData.Location = New System.Drawing.Point(2, 59)
        Me.SprData.Margin = New System.Windows.Forms.Padding(0)
        Me.SprData.Name = "SprData"
        NamedStyle1.BackColor = System.Drawing.Color.White
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Font = Nothing
        FlatColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Name = Nothing
        FlatColumnHeaderRenderer1.TextRotationAngle = 0.0R
        FlatColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle1.Renderer = FlatColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.White
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.White
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Font = Nothing
        FlatFilterBarHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatFilterBarHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Name = Nothing
        FlatFilterBarHeaderRenderer1.TextRotationAngle = 0.0R
        FlatFilterBarHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle3.Renderer = FlatFilterBarHeaderRenderer1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.White
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Font = Nothing
        FlatColumnFooterRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatColumnFooterRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Name = Nothing
        FlatColumnFooterRenderer1.TextRotationAngle = 0.0R
        FlatColumnFooterRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle4.Renderer = FlatColumnFooterRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.White
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Font = Nothing
        FlatRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Name = Nothing
        FlatRowHeaderRenderer1.TextRotationAngle = 0.0R
        FlatRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle5.Renderer = FlatRowHeaderRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.White
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Renderer = FlatCornerHeaderRenderer1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.BackColor = System.Drawing.Color.White
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.Renderer = FlatCornerFooterRenderer1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.BackColor = System.Drawing.Color.Empty
        NamedStyle8.CellType = GeneralCellType5
        NamedStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.Renderer = GeneralCellType5
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprData_DRG})
        Me.SprData.Size = New System.Drawing.Size(432, 274)
        Me.SprData.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprData.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.SprData.TabIndex = 15
        Me.SprData.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.SprData.TabStripRatio = 0.606944444444444R
        Me.SprData.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'SprData_DRG
        '
        Me.SprData_DRG.Reset()
        Me.SprData_DRG.SheetName = "DRG"
        Me.SprData_DRG.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprData_DRG.ColumnCount = 5
        Me.SprData_DRG.RowCount = 0
        Me.SprData_DRG.RowHeader.ColumnCount = 0
        Me.SprData_DRG.ActiveColumnIndex = -1
        Me.SprData_DRG.ActiveRowIndex = -1
        Me.SprData_DRG.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprData_DRG.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.ColumnFooter.DefaultStyle.Locked = False
        Me.SprData_DRG.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprData_DRG.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ColumnHeader.Cells.Get(0, 0).Value = "DRG코드"
        Me.SprData_DRG.ColumnHeader.Cells.Get(0, 1).Value = "입원일수"
        Me.SprData_DRG.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.SprData_DRG.ColumnHeader.Cells.Get(0, 3).Value = "보험자부담"
        Me.SprData_DRG.ColumnHeader.Cells.Get(0, 4).Value = "본인부담"
        Me.SprData_DRG.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.ColumnHeader.DefaultStyle.Locked = False
        Me.SprData_DRG.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprData_DRG.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprData_DRG.Columns.Get(0).Label = "DRG코드"
        Me.SprData_DRG.Columns.Get(0).Tag = "DRG코드"
        Me.SprData_DRG.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprData_DRG.Columns.Get(0).Width = 91.0!
        Me.SprData_DRG.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprData_DRG.Columns.Get(1).Label = "입원일수"
        Me.SprData_DRG.Columns.Get(1).Tag = "입원일수"
        Me.SprData_DRG.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprData_DRG.Columns.Get(1).Width = 61.0!
        Me.SprData_DRG.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprData_DRG.Columns.Get(2).Label = "일자"
        Me.SprData_DRG.Columns.Get(2).Tag = "일자"
        Me.SprData_DRG.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprData_DRG.Columns.Get(2).Width = 78.0!
        Me.SprData_DRG.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprData_DRG.Columns.Get(3).Label = "보험자부담"
        Me.SprData_DRG.Columns.Get(3).Tag = "보험자부담"
        Me.SprData_DRG.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprData_DRG.Columns.Get(3).Width = 100.0!
        Me.SprData_DRG.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprData_DRG.Columns.Get(4).Label = "본인부담"
        Me.SprData_DRG.Columns.Get(4).Tag = "본인부담"
        Me.SprData_DRG.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprData_DRG.Columns.Get(4).Width = 100.0!
        Me.SprData_DRG.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.DefaultStyle.Locked = False
        Me.SprData_DRG.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprData_DRG.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.FilterBar.DefaultStyle.Locked = False
        Me.SprData_DRG.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprData_DRG.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.FilterBarHeaderStyle.Locked = False
        Me.SprData_DRG.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprData_DRG.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.SprData_DRG.Protect = True
        Me.SprData_DRG.RowHeader.Columns.Default.Resizable = False
        Me.SprData_DRG.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.RowHeader.DefaultStyle.Locked = False
        Me.SprData_DRG.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprData_DRG.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.SprData_DRG.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.SprData_DRG.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprData_DRG.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprData_DRG.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprData_DRG.SheetCornerStyle.Locked = False
        Me.SprData_DRG.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprData_DRG.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprData_DRG.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprData_DRG.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelControl6)
        Me.Panel3.Controls.Add(Me.TxtYcode1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(2, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(432, 38)
        Me.Panel3.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(3, 8)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(102, 19)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "전 산 코 드"
        '
        'TxtYcode1
        '
        Me.TxtYcode1.Location = New System.Drawing.Point(111, 6)
        Me.TxtYcode1.Name = "TxtYcode1"
        Me.TxtYcode1.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.TxtYcode1.Properties.Appearance.Options.UseFont = True
        Me.TxtYcode1.Size = New System.Drawing.Size(102, 24)
        Me.TxtYcode1.TabIndex = 11
        '
        'sprDrg
        '
        Me.sprDrg.AccessibleDescription = "sprDrg, DRG, Row 0, Column 0"
        Me.sprDrg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprDrg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDrg.EditModeReplace = True
        Me.sprDrg.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprDrg.Location = New System.Drawing.Point(0, 142)
        Me.sprDrg.Margin = New System.Windows.Forms.Padding(0)
        Me.sprDrg.Name = "sprDrg"
        NamedStyle9.BackColor = System.Drawing.Color.White
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer2.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.Font = Nothing
        FlatColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.Name = Nothing
        FlatColumnHeaderRenderer2.TextRotationAngle = 0.0R
        FlatColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle9.Renderer = FlatColumnHeaderRenderer2
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.Color.White
        FilterBarCellType2.FormatString = ""
        NamedStyle10.CellType = FilterBarCellType2
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle10.Renderer = FilterBarCellType2
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.BackColor = System.Drawing.Color.White
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.Font = Nothing
        FlatFilterBarHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatFilterBarHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.Name = Nothing
        FlatFilterBarHeaderRenderer2.TextRotationAngle = 0.0R
        FlatFilterBarHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle11.Renderer = FlatFilterBarHeaderRenderer2
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.BackColor = System.Drawing.Color.White
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer2.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer2.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.Font = Nothing
        FlatColumnFooterRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatColumnFooterRenderer2.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.Name = Nothing
        FlatColumnFooterRenderer2.TextRotationAngle = 0.0R
        FlatColumnFooterRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle12.Renderer = FlatColumnFooterRenderer2
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.Color.White
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer2.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.Font = Nothing
        FlatRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        FlatRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.Name = Nothing
        FlatRowHeaderRenderer2.TextRotationAngle = 0.0R
        FlatRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        NamedStyle13.Renderer = FlatRowHeaderRenderer2
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.BackColor = System.Drawing.Color.White
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.Renderer = FlatCornerHeaderRenderer2
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.BackColor = System.Drawing.Color.White
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.Renderer = FlatCornerFooterRenderer2
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.BackColor = System.Drawing.Color.Empty
        NamedStyle16.CellType = GeneralCellType6
        NamedStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle16.Renderer = GeneralCellType6
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDrg_사용_중지})
        Me.sprDrg.Size = New System.Drawing.Size(1131, 421)
        Me.sprDrg.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprDrg.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16})
        Me.sprDrg.TabIndex = 14
        Me.sprDrg.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprDrg.TabStripRatio = 0.606944444444444R
        Me.sprDrg.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprDrg_사용_중지
        '
        Me.sprDrg_사용_중지.Reset()
        Me.sprDrg_사용_중지.SheetName = "DRG"
        Me.sprDrg_사용_중지.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDrg_사용_중지.ColumnCount = 27
        Me.sprDrg_사용_중지.RowCount = 1
        Me.sprDrg_사용_중지.RowHeader.ColumnCount = 0
        Me.sprDrg_사용_중지.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDrg_사용_중지.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 2).Value = "부가코드"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 4).Value = "행위점수"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 5).Value = "재료금액"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 6).Value = "비율"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 7).Value = "평균일수"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 8).Value = "하한"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 9).Value = "상한"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 10).Value = "점수당단가"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 11).Value = "보험자부담"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 12).Value = "본인부담"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 13).Value = "부담율"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 14).Value = "이전점수"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 15).Value = "이전비율"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 16).Value = "이전평균"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 17).Value = "이전하한"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 18).Value = "이전상한"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 19).Value = "이전점수당단가"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 20).Value = "이전부담율"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 21).Value = "이전보험자부담"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 22).Value = "이전본인부담"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 23).Value = "병원점단가"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 24).Value = "의원점단가"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 25).Value = "이전병원점담가"
        Me.sprDrg_사용_중지.ColumnHeader.Cells.Get(0, 26).Value = "이전의원점단가"
        Me.sprDrg_사용_중지.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ColumnHeader.Rows.Get(0).Height = 29.0!
        Me.sprDrg_사용_중지.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(0).Label = "일자"
        Me.sprDrg_사용_중지.Columns.Get(0).Tag = "일자"
        Me.sprDrg_사용_중지.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(0).Width = 91.0!
        TextCellType1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
        Me.sprDrg_사용_중지.Columns.Get(1).CellType = TextCellType1
        Me.sprDrg_사용_중지.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrg_사용_중지.Columns.Get(1).Label = "전산코드"
        Me.sprDrg_사용_중지.Columns.Get(1).Tag = "전산코드"
        Me.sprDrg_사용_중지.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(1).Width = 78.0!
        Me.sprDrg_사용_중지.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrg_사용_중지.Columns.Get(2).Label = "부가코드"
        Me.sprDrg_사용_중지.Columns.Get(2).Tag = "부가코드"
        Me.sprDrg_사용_중지.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(2).Width = 99.0!
        Me.sprDrg_사용_중지.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDrg_사용_중지.Columns.Get(3).ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.sprDrg_사용_중지.Columns.Get(3).Label = "명칭"
        Me.sprDrg_사용_중지.Columns.Get(3).Tag = "명칭"
        Me.sprDrg_사용_중지.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(3).Width = 233.0!
        NumberCellType1.FractionDenominatorDigits = 1
        Me.sprDrg_사용_중지.Columns.Get(4).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(4).Label = "행위점수"
        Me.sprDrg_사용_중지.Columns.Get(4).Tag = "행위점수"
        Me.sprDrg_사용_중지.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(5).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(5).Label = "재료금액"
        Me.sprDrg_사용_중지.Columns.Get(5).Tag = "재료금액"
        Me.sprDrg_사용_중지.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(6).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(6).Label = "비율"
        Me.sprDrg_사용_중지.Columns.Get(6).Tag = "비율"
        Me.sprDrg_사용_중지.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(7).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(7).Label = "평균일수"
        Me.sprDrg_사용_중지.Columns.Get(7).Tag = "평균일수"
        Me.sprDrg_사용_중지.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(7).Width = 55.0!
        Me.sprDrg_사용_중지.Columns.Get(8).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(8).Label = "하한"
        Me.sprDrg_사용_중지.Columns.Get(8).Tag = "하한"
        Me.sprDrg_사용_중지.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(8).Width = 40.0!
        Me.sprDrg_사용_중지.Columns.Get(9).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(9).Label = "상한"
        Me.sprDrg_사용_중지.Columns.Get(9).Tag = "상한"
        Me.sprDrg_사용_중지.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(9).Width = 40.0!
        Me.sprDrg_사용_중지.Columns.Get(10).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(10).Label = "점수당단가"
        Me.sprDrg_사용_중지.Columns.Get(10).Tag = "점수당단가"
        Me.sprDrg_사용_중지.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(10).Width = 72.0!
        Me.sprDrg_사용_중지.Columns.Get(11).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(11).Label = "보험자부담"
        Me.sprDrg_사용_중지.Columns.Get(11).Tag = "보험자부담"
        Me.sprDrg_사용_중지.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(11).Width = 74.0!
        Me.sprDrg_사용_중지.Columns.Get(12).CellType = NumberCellType1
        Me.sprDrg_사용_중지.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(12).Label = "본인부담"
        Me.sprDrg_사용_중지.Columns.Get(12).Tag = "본인부담"
        Me.sprDrg_사용_중지.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(12).Width = 72.0!
        NumberCellType2.FractionDenominatorDigits = 1
        Me.sprDrg_사용_중지.Columns.Get(13).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(13).Label = "부담율"
        Me.sprDrg_사용_중지.Columns.Get(13).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(13).Tag = "부담율"
        Me.sprDrg_사용_중지.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(13).Width = 51.0!
        Me.sprDrg_사용_중지.Columns.Get(14).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(14).Label = "이전점수"
        Me.sprDrg_사용_중지.Columns.Get(14).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(14).Tag = "이전점수"
        Me.sprDrg_사용_중지.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(15).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(15).Label = "이전비율"
        Me.sprDrg_사용_중지.Columns.Get(15).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(15).Tag = "이전비율"
        Me.sprDrg_사용_중지.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(16).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(16).Label = "이전평균"
        Me.sprDrg_사용_중지.Columns.Get(16).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(16).Tag = "이전평균"
        Me.sprDrg_사용_중지.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(17).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(17).Label = "이전하한"
        Me.sprDrg_사용_중지.Columns.Get(17).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(17).Tag = "이전하한"
        Me.sprDrg_사용_중지.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(18).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(18).Label = "이전상한"
        Me.sprDrg_사용_중지.Columns.Get(18).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(18).Tag = "이전상한"
        Me.sprDrg_사용_중지.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(19).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(19).Label = "이전점수당단가"
        Me.sprDrg_사용_중지.Columns.Get(19).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(19).Tag = "이전점수당단가"
        Me.sprDrg_사용_중지.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(19).Width = 106.0!
        Me.sprDrg_사용_중지.Columns.Get(20).CellType = NumberCellType2
        Me.sprDrg_사용_중지.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(20).Label = "이전부담율"
        Me.sprDrg_사용_중지.Columns.Get(20).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(20).Tag = "이전부담율"
        Me.sprDrg_사용_중지.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(20).Width = 67.0!
        NumberCellType3.FractionDenominatorDigits = 1
        Me.sprDrg_사용_중지.Columns.Get(21).CellType = NumberCellType3
        Me.sprDrg_사용_중지.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(21).Label = "이전보험자부담"
        Me.sprDrg_사용_중지.Columns.Get(21).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(21).Tag = "이전보험자부담"
        Me.sprDrg_사용_중지.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(21).Width = 104.0!
        Me.sprDrg_사용_중지.Columns.Get(22).CellType = NumberCellType3
        Me.sprDrg_사용_중지.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDrg_사용_중지.Columns.Get(22).Label = "이전본인부담"
        Me.sprDrg_사용_중지.Columns.Get(22).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(22).Tag = "이전본인부담"
        Me.sprDrg_사용_중지.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(22).Width = 90.0!
        NumberCellType4.FractionDenominatorDigits = 1
        Me.sprDrg_사용_중지.Columns.Get(23).CellType = NumberCellType4
        Me.sprDrg_사용_중지.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(23).Label = "병원점단가"
        Me.sprDrg_사용_중지.Columns.Get(23).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(23).Tag = "병원점단가"
        Me.sprDrg_사용_중지.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(23).Width = 90.0!
        Me.sprDrg_사용_중지.Columns.Get(24).CellType = NumberCellType4
        Me.sprDrg_사용_중지.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(24).Label = "의원점단가"
        Me.sprDrg_사용_중지.Columns.Get(24).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(24).Tag = "의원점단가"
        Me.sprDrg_사용_중지.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(24).Width = 90.0!
        Me.sprDrg_사용_중지.Columns.Get(25).CellType = NumberCellType4
        Me.sprDrg_사용_중지.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(25).Label = "이전병원점담가"
        Me.sprDrg_사용_중지.Columns.Get(25).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(25).Tag = "이전병원점담가"
        Me.sprDrg_사용_중지.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(25).Width = 106.0!
        Me.sprDrg_사용_중지.Columns.Get(26).CellType = NumberCellType4
        Me.sprDrg_사용_중지.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(26).Label = "이전의원점단가"
        Me.sprDrg_사용_중지.Columns.Get(26).Locked = True
        Me.sprDrg_사용_중지.Columns.Get(26).Tag = "이전의원점단가"
        Me.sprDrg_사용_중지.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDrg_사용_중지.Columns.Get(26).Width = 106.0!
        Me.sprDrg_사용_중지.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.DefaultStyle.Locked = False
        Me.sprDrg_사용_중지.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.Locked = False
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.Locked = False
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.Protect = True
        Me.sprDrg_사용_중지.RowHeader.Columns.Default.Resizable = False
        Me.sprDrg_사용_중지.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.Locked = False
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDrg_사용_중지.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDrg_사용_중지.SheetCornerStyle.Locked = False
        Me.sprDrg_사용_중지.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDrg_사용_중지.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDrg_사용_중지.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDrg_사용_중지.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StackPanel5)
        Me.Panel1.Controls.Add(Me.StackPanel3)
        Me.Panel1.Controls.Add(Me.StackPanel1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1131, 142)
        Me.Panel1.TabIndex = 0
        '
        'StackPanel5
        '
        Me.StackPanel5.Controls.Add(Me.LabelControl8)
        Me.StackPanel5.Controls.Add(Me.txtIb)
        Me.StackPanel5.Controls.Add(Me.chkIb)
        Me.StackPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel5.Location = New System.Drawing.Point(0, 105)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(1131, 34)
        Me.StackPanel5.TabIndex = 7
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(80, 19)
        Me.LabelControl8.TabIndex = 4
        Me.LabelControl8.Text = "입원 일수"
        '
        'txtIb
        '
        Me.txtIb.Location = New System.Drawing.Point(89, 5)
        Me.txtIb.Name = "txtIb"
        Me.txtIb.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.txtIb.Properties.Appearance.Options.UseFont = True
        Me.txtIb.Size = New System.Drawing.Size(60, 24)
        Me.txtIb.TabIndex = 5
        '
        'chkIb
        '
        Me.chkIb.Location = New System.Drawing.Point(155, 6)
        Me.chkIb.Name = "chkIb"
        Me.chkIb.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkIb.Properties.Appearance.Options.UseFont = True
        Me.chkIb.Properties.AutoWidth = True
        Me.chkIb.Properties.Caption = "입원일수별코드"
        Me.chkIb.Size = New System.Drawing.Size(113, 21)
        Me.chkIb.TabIndex = 65
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl5)
        Me.StackPanel3.Controls.Add(Me.txtMyung)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(0, 71)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(1131, 34)
        Me.StackPanel3.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(80, 19)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "명      칭"
        '
        'txtMyung
        '
        Me.txtMyung.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMyung.Location = New System.Drawing.Point(89, 5)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.txtMyung.Properties.Appearance.Options.UseFont = True
        Me.txtMyung.Size = New System.Drawing.Size(853, 24)
        Me.txtMyung.TabIndex = 5
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtCode)
        Me.StackPanel1.Controls.Add(Me.cmdSearch)
        Me.StackPanel1.Controls.Add(Me.cmdSdr)
        Me.StackPanel1.Controls.Add(Me.LabelControl3)
        Me.StackPanel1.Controls.Add(Me.txtYcode)
        Me.StackPanel1.Controls.Add(Me.LabelControl4)
        Me.StackPanel1.Controls.Add(Me.txtSkcode)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(0, 37)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(1131, 34)
        Me.StackPanel1.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 19)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "DRG 코드"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(89, 5)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Size = New System.Drawing.Size(102, 24)
        Me.txtCode.TabIndex = 5
        '
        'cmdSearch
        '
        Me.cmdSearch.Appearance.Options.UseFont = True
        Me.cmdSearch.Location = New System.Drawing.Point(194, 4)
        Me.cmdSearch.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmdSearch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(83, 25)
        Me.cmdSearch.TabIndex = 8
        Me.cmdSearch.Text = "DRG조회&V"
        '
        'cmdSdr
        '
        Me.cmdSdr.Appearance.Options.UseFont = True
        Me.cmdSdr.Location = New System.Drawing.Point(280, 4)
        Me.cmdSdr.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.cmdSdr.Name = "cmdSdr"
        Me.cmdSdr.Size = New System.Drawing.Size(91, 25)
        Me.cmdSdr.TabIndex = 9
        Me.cmdSdr.Text = "심평원조회&A"
        Me.cmdSdr.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(377, 7)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(102, 19)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "전 산 코 드"
        Me.LabelControl3.Visible = False
        '
        'txtYcode
        '
        Me.txtYcode.Location = New System.Drawing.Point(485, 5)
        Me.txtYcode.Name = "txtYcode"
        Me.txtYcode.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.txtYcode.Properties.Appearance.Options.UseFont = True
        Me.txtYcode.Size = New System.Drawing.Size(102, 24)
        Me.txtYcode.TabIndex = 11
        Me.txtYcode.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(593, 7)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(123, 19)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "질병군세부코드"
        Me.LabelControl4.Visible = False
        '
        'txtSkcode
        '
        Me.txtSkcode.Location = New System.Drawing.Point(722, 5)
        Me.txtSkcode.Name = "txtSkcode"
        Me.txtSkcode.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.txtSkcode.Properties.Appearance.Options.UseFont = True
        Me.txtSkcode.Size = New System.Drawing.Size(220, 24)
        Me.txtSkcode.TabIndex = 13
        Me.txtSkcode.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.StackPanel2)
        Me.Panel2.Controls.Add(Me.StackPanel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1131, 37)
        Me.Panel2.TabIndex = 3
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl2)
        Me.StackPanel2.Controls.Add(Me.dtpYmd)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(277, 35)
        Me.StackPanel2.TabIndex = 347
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 23)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "  기준일자"
        '
        'dtpYmd
        '
        Me.dtpYmd.EditValue = Nothing
        Me.dtpYmd.Location = New System.Drawing.Point(88, 5)
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Properties.ActionButtonIndex = 1
        Me.dtpYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtpYmd.Properties.Appearance.Options.UseFont = True
        Me.dtpYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dtpYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpYmd.Size = New System.Drawing.Size(123, 24)
        Me.dtpYmd.TabIndex = 2
        '
        'StackPanel4
        '
        Me.StackPanel4.Controls.Add(Me.cmdExit)
        Me.StackPanel4.Controls.Add(Me.cmdCancel)
        Me.StackPanel4.Controls.Add(Me.cmdDelete)
        Me.StackPanel4.Controls.Add(Me.cmdSave)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel4.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel4.Location = New System.Drawing.Point(799, 0)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(330, 35)
        Me.StackPanel4.TabIndex = 329
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(254, 2)
        Me.cmdExit.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmdExit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 107
        Me.cmdExit.Text = "종료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Image = CType(resources.GetObject("cmdCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(177, 2)
        Me.cmdCancel.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmdCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageOptions.Image = My.Resources.Resources.removepivotfield_16x16
        Me.cmdDelete.Location = New System.Drawing.Point(100, 2)
        Me.cmdDelete.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmdDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 108
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(23, 2)
        Me.cmdSave.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmdSave.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 104
        Me.cmdSave.Text = "저장&S"
        '
        'FluentDesignFormControl1
        '
        Me.FluentDesignFormControl1.FluentDesignForm = Me
        Me.FluentDesignFormControl1.Location = New System.Drawing.Point(0, 0)
        Me.FluentDesignFormControl1.Name = "FluentDesignFormControl1"
        Me.FluentDesignFormControl1.Size = New System.Drawing.Size(1131, 30)
        Me.FluentDesignFormControl1.TabIndex = 2
        Me.FluentDesignFormControl1.TabStop = False
        '
        'popDeleteCode
        '
        Me.popDeleteCode.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdLineCodeDel), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAllCodeDel)})
        Me.popDeleteCode.Manager = Me.BarManager1
        Me.popDeleteCode.Name = "popDeleteCode"
        '
        'cmdLineCodeDel
        '
        Me.cmdLineCodeDel.Caption = "줄삭제"
        Me.cmdLineCodeDel.Id = 2
        Me.cmdLineCodeDel.ImageOptions.SvgImage = My.Resources.Resources.deletetable
        Me.cmdLineCodeDel.Name = "cmdLineCodeDel"
        '
        'cmdAllCodeDel
        '
        Me.cmdAllCodeDel.Caption = "전체 삭제"
        Me.cmdAllCodeDel.Id = 0
        Me.cmdAllCodeDel.ImageOptions.SvgImage = My.Resources.Resources.delete
        Me.cmdAllCodeDel.Name = "cmdAllCodeDel"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdAllCodeDel, Me.BarButtonItem2, Me.cmdLineCodeDel})
        Me.BarManager1.MaxItemId = 3
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 30)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1131, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 593)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1131, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 30)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 563)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1131, 30)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 563)
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "삭제"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'frmDRG코드등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 593)
        Me.ControlContainer = Me.FluentDesignFormContainer1
        Me.Controls.Add(Me.FluentDesignFormContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.FluentDesignFormControl1)
        Me.FluentDesignFormControl = Me.FluentDesignFormControl1
        Me.IconOptions.Image = My.Resources.Resources._48x48
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmDRG코드등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DRG코드등록"
        Me.FluentDesignFormContainer1.ResumeLayout(False)
        CType(Me.grpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpData.ResumeLayout(False)
        CType(Me.SprData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprData_DRG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.TxtYcode1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDrg_사용_중지, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        Me.StackPanel5.PerformLayout()
        CType(Me.txtIb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSkcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
