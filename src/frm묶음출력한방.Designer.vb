<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm묶음출력한방
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer42 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer43 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm묶음출력한방))
        Dim FlatScrollBarRenderer44 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer45 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType106 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType107 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType108 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType109 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType110 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType111 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType112 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType113 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType114 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType115 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType116 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType117 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType118 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType119 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType120 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType121 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType122 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType123 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType124 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType125 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me._sprMc1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprMc1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdShow = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me._sprMc = New FarPoint.Win.Spread.FpSpread()
        Me.sprMc_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me._dtiYmd = New DevExpress.XtraEditors.DateEdit()
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.pnlGroup = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSgroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMgroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLgroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlSearch = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSEtxt = New DevExpress.XtraEditors.PanelControl()
        Me.txtStart = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnd = New DevExpress.XtraEditors.TextEdit()
        Me.cmdEnd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdStart = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlCommon = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me._cmbMc = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGrpcheck = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me._cmbJungji = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlKijun = New DevExpress.XtraEditors.PanelControl()
        Me.optMyung = New System.Windows.Forms.RadioButton()
        Me.optCode = New System.Windows.Forms.RadioButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.optAllPrint = New System.Windows.Forms.RadioButton()
        Me.optTitlePrint = New System.Windows.Forms.RadioButton()
        Me.pnlJinBu = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHcode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJinchal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me._sprMc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMc1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me._sprMc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMc_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me._dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._dtiYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.pnlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroup.SuspendLayout()
        CType(Me.cmbSgroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMgroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLgroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        CType(Me.pnlSEtxt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEtxt.SuspendLayout()
        CType(Me.txtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCommon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCommon.SuspendLayout()
        CType(Me._cmbMc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrpcheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._cmbJungji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlKijun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKijun.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.pnlJinBu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlJinBu.SuspendLayout()
        CType(Me.cmbHcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprMc1
        '
        Me._sprMc1.AccessibleDescription = "sprMc1, Sheet1, Row 0, Column 0, "
        Me._sprMc1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me._sprMc1.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._sprMc1.HorizontalScrollBar.Renderer = FlatScrollBarRenderer42
        Me._sprMc1.Location = New System.Drawing.Point(72, 34)
        Me._sprMc1.Name = "sprMc1"
        Me._sprMc1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMc1_Sheet1})
        Me._sprMc1.Size = New System.Drawing.Size(885, 853)
        Me._sprMc1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me._sprMc1.TabIndex = 1
        Me._sprMc1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me._sprMc1.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._sprMc1.VerticalScrollBar.Renderer = FlatScrollBarRenderer43
        Me._sprMc1.Visible = False
        '
        'sprMc1_Sheet1
        '
        Me.sprMc1_Sheet1.Reset()
        Me.sprMc1_Sheet1.SheetName = "Sheet1"
        Me.sprMc1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprMc1_Sheet1.ColumnCount = 6
        Me.sprMc1_Sheet1.RowHeader.ColumnCount = 0
        Me.sprMc1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprMc1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "묶음코드"
        Me.sprMc1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "묶음명칭"
        Me.sprMc1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "묶음코드"
        Me.sprMc1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "묶음명칭"
        Me.sprMc1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "묶음코드"
        Me.sprMc1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "묶음명칭"
        Me.sprMc1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMc1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc1_Sheet1.Columns.Get(0).Label = "묶음코드"
        Me.sprMc1_Sheet1.Columns.Get(0).Locked = True
        Me.sprMc1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc1_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprMc1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc1_Sheet1.Columns.Get(1).Label = "묶음명칭"
        Me.sprMc1_Sheet1.Columns.Get(1).Locked = True
        Me.sprMc1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc1_Sheet1.Columns.Get(1).Width = 282.0!
        Me.sprMc1_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMc1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc1_Sheet1.Columns.Get(2).Label = "묶음코드"
        Me.sprMc1_Sheet1.Columns.Get(2).Locked = True
        Me.sprMc1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc1_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprMc1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc1_Sheet1.Columns.Get(3).Label = "묶음명칭"
        Me.sprMc1_Sheet1.Columns.Get(3).Locked = True
        Me.sprMc1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc1_Sheet1.Columns.Get(3).Width = 282.0!
        Me.sprMc1_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMc1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc1_Sheet1.Columns.Get(4).Label = "묶음코드"
        Me.sprMc1_Sheet1.Columns.Get(4).Locked = True
        Me.sprMc1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc1_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprMc1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc1_Sheet1.Columns.Get(5).Label = "묶음명칭"
        Me.sprMc1_Sheet1.Columns.Get(5).Locked = True
        Me.sprMc1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc1_Sheet1.Columns.Get(5).Width = 282.0!
        Me.sprMc1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.DefaultStyle.Locked = False
        Me.sprMc1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprMc1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMc1_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprMc1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblSize)
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1096, 37)
        Me.pnlTop.TabIndex = 343
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(365, 11)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(0, 12)
        Me.lblSize.TabIndex = 1
        Me.lblSize.Visible = False
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.cmdExcel)
        Me.StackPanel2.Controls.Add(Me.cmdPrint)
        Me.StackPanel2.Controls.Add(Me.cmdPreview)
        Me.StackPanel2.Controls.Add(Me.cmdPrtSet)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(318, 33)
        Me.StackPanel2.TabIndex = 328
        '
        'cmdExcel
        '
        Me.cmdExcel.Appearance.Options.UseFont = True
        Me.cmdExcel.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdExcel.ImageOptions.Image = CType(resources.GetObject("cmdExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExcel.Location = New System.Drawing.Point(1, 1)
        Me.cmdExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(75, 30)
        Me.cmdExcel.TabIndex = 100
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdPrint
        '
        Me.cmdPrint.Appearance.Options.UseFont = True
        Me.cmdPrint.ImageOptions.Image = CType(resources.GetObject("cmdPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(78, 1)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrint.TabIndex = 101
        Me.cmdPrint.Text = "출력"
        '
        'cmdPreview
        '
        Me.cmdPreview.Appearance.Options.UseFont = True
        Me.cmdPreview.ImageOptions.Image = CType(resources.GetObject("cmdPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPreview.Location = New System.Drawing.Point(155, 1)
        Me.cmdPreview.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(75, 30)
        Me.cmdPreview.TabIndex = 102
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdPrtSet
        '
        Me.cmdPrtSet.Appearance.Options.UseFont = True
        Me.cmdPrtSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdPrtSet.ImageOptions.Image = CType(resources.GetObject("cmdPrtSet.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrtSet.Location = New System.Drawing.Point(232, 1)
        Me.cmdPrtSet.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrtSet.Name = "cmdPrtSet"
        Me.cmdPrtSet.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrtSet.TabIndex = 103
        Me.cmdPrtSet.Text = "설정"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdShow)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(858, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(236, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(160, 1)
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
        Me.cmdCancel.Location = New System.Drawing.Point(83, 1)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdShow
        '
        Me.cmdShow.Appearance.Options.UseFont = True
        Me.cmdShow.ImageOptions.Image = CType(resources.GetObject("cmdShow.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdShow.Location = New System.Drawing.Point(6, 1)
        Me.cmdShow.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.Size = New System.Drawing.Size(75, 30)
        Me.cmdShow.TabIndex = 104
        Me.cmdShow.Text = "시작&A"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me._sprMc1)
        Me.PanelControl1.Controls.Add(Me._sprMc)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(233, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(863, 838)
        Me.PanelControl1.TabIndex = 344
        '
        'sprMc
        '
        Me._sprMc.AccessibleDescription = "sprMc, Sheet1, Row 0, Column 0, "
        Me._sprMc.Dock = System.Windows.Forms.DockStyle.Fill
        Me._sprMc.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me._sprMc.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._sprMc.HorizontalScrollBar.Renderer = FlatScrollBarRenderer44
        Me._sprMc.Location = New System.Drawing.Point(2, 2)
        Me._sprMc.Name = "sprMc"
        Me._sprMc.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMc_Sheet1})
        Me._sprMc.Size = New System.Drawing.Size(859, 834)
        Me._sprMc.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me._sprMc.TabIndex = 1
        Me._sprMc.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me._sprMc.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._sprMc.VerticalScrollBar.Renderer = FlatScrollBarRenderer45
        '
        'sprMc_Sheet1
        '
        Me.sprMc_Sheet1.Reset()
        Me.sprMc_Sheet1.SheetName = "Sheet1"
        Me.sprMc_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprMc_Sheet1.ColumnCount = 20
        Me.sprMc_Sheet1.RowHeader.ColumnCount = 0
        Me.sprMc_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprMc_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "묶음코드"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "묶음명칭"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료구분"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "구분"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "G"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일투"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "총투"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "횟수"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "용법"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "참고사항"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "가감"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "가감코드"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "침술"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "혈1"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "혈2"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "혈3"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "단가"
        Me.sprMc_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "금액"
        Me.sprMc_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.Columns.Get(0).CellType = TextCellType106
        Me.sprMc_Sheet1.Columns.Get(0).Label = "묶음코드"
        Me.sprMc_Sheet1.Columns.Get(0).Locked = True
        Me.sprMc_Sheet1.Columns.Get(0).Tag = "묶음코드"
        Me.sprMc_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprMc_Sheet1.Columns.Get(1).CellType = TextCellType107
        Me.sprMc_Sheet1.Columns.Get(1).Label = "묶음명칭"
        Me.sprMc_Sheet1.Columns.Get(1).Locked = True
        Me.sprMc_Sheet1.Columns.Get(1).Tag = "묶음명칭"
        Me.sprMc_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(1).Width = 226.0!
        Me.sprMc_Sheet1.Columns.Get(2).CellType = TextCellType108
        Me.sprMc_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(2).Label = "진료구분"
        Me.sprMc_Sheet1.Columns.Get(2).Locked = True
        Me.sprMc_Sheet1.Columns.Get(2).Tag = "진료구분"
        Me.sprMc_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(3).CellType = TextCellType109
        Me.sprMc_Sheet1.Columns.Get(3).Label = "구분"
        Me.sprMc_Sheet1.Columns.Get(3).Locked = True
        Me.sprMc_Sheet1.Columns.Get(3).Tag = "구분"
        Me.sprMc_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprMc_Sheet1.Columns.Get(4).CellType = TextCellType110
        Me.sprMc_Sheet1.Columns.Get(4).Label = "코드"
        Me.sprMc_Sheet1.Columns.Get(4).Locked = True
        Me.sprMc_Sheet1.Columns.Get(4).Tag = "코드"
        Me.sprMc_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprMc_Sheet1.Columns.Get(5).CellType = TextCellType111
        Me.sprMc_Sheet1.Columns.Get(5).Label = "명칭"
        Me.sprMc_Sheet1.Columns.Get(5).Locked = True
        Me.sprMc_Sheet1.Columns.Get(5).Tag = "명칭"
        Me.sprMc_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(5).Width = 226.0!
        Me.sprMc_Sheet1.Columns.Get(6).CellType = TextCellType112
        Me.sprMc_Sheet1.Columns.Get(6).Locked = True
        Me.sprMc_Sheet1.Columns.Get(6).Tag = "G"
        Me.sprMc_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(6).Width = 20.0!
        Me.sprMc_Sheet1.Columns.Get(7).CellType = TextCellType113
        Me.sprMc_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMc_Sheet1.Columns.Get(7).Label = "일투"
        Me.sprMc_Sheet1.Columns.Get(7).Locked = True
        Me.sprMc_Sheet1.Columns.Get(7).Tag = "일투"
        Me.sprMc_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(8).CellType = TextCellType114
        Me.sprMc_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMc_Sheet1.Columns.Get(8).Label = "총투"
        Me.sprMc_Sheet1.Columns.Get(8).Locked = True
        Me.sprMc_Sheet1.Columns.Get(8).Tag = "총투"
        Me.sprMc_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(9).CellType = TextCellType115
        Me.sprMc_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMc_Sheet1.Columns.Get(9).Label = "횟수"
        Me.sprMc_Sheet1.Columns.Get(9).Locked = True
        Me.sprMc_Sheet1.Columns.Get(9).Tag = "횟수"
        Me.sprMc_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(10).CellType = TextCellType116
        Me.sprMc_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMc_Sheet1.Columns.Get(10).Label = "용법"
        Me.sprMc_Sheet1.Columns.Get(10).Locked = True
        Me.sprMc_Sheet1.Columns.Get(10).Tag = "용법"
        Me.sprMc_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(11).CellType = TextCellType117
        Me.sprMc_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(11).Label = "참고사항"
        Me.sprMc_Sheet1.Columns.Get(11).Locked = True
        Me.sprMc_Sheet1.Columns.Get(11).Tag = "참고사항"
        Me.sprMc_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(11).Width = 250.0!
        Me.sprMc_Sheet1.Columns.Get(12).CellType = TextCellType118
        Me.sprMc_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(12).Label = "가감"
        Me.sprMc_Sheet1.Columns.Get(12).Locked = True
        Me.sprMc_Sheet1.Columns.Get(12).Tag = "가감"
        Me.sprMc_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(12).Width = 50.0!
        Me.sprMc_Sheet1.Columns.Get(13).CellType = TextCellType119
        Me.sprMc_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(13).Label = "가감코드"
        Me.sprMc_Sheet1.Columns.Get(13).Locked = True
        Me.sprMc_Sheet1.Columns.Get(13).Tag = "가감코드"
        Me.sprMc_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(13).Width = 75.0!
        Me.sprMc_Sheet1.Columns.Get(14).CellType = TextCellType120
        Me.sprMc_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(14).Label = "침술"
        Me.sprMc_Sheet1.Columns.Get(14).Locked = True
        Me.sprMc_Sheet1.Columns.Get(14).Tag = "침술"
        Me.sprMc_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(15).CellType = TextCellType121
        Me.sprMc_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(15).Label = "혈1"
        Me.sprMc_Sheet1.Columns.Get(15).Locked = True
        Me.sprMc_Sheet1.Columns.Get(15).Tag = "혈1"
        Me.sprMc_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(16).CellType = TextCellType122
        Me.sprMc_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(16).Label = "혈2"
        Me.sprMc_Sheet1.Columns.Get(16).Locked = True
        Me.sprMc_Sheet1.Columns.Get(16).Tag = "혈2"
        Me.sprMc_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(17).CellType = TextCellType123
        Me.sprMc_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMc_Sheet1.Columns.Get(17).Label = "혈3"
        Me.sprMc_Sheet1.Columns.Get(17).Locked = True
        Me.sprMc_Sheet1.Columns.Get(17).Tag = "혈3"
        Me.sprMc_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(18).CellType = TextCellType124
        Me.sprMc_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMc_Sheet1.Columns.Get(18).Label = "단가"
        Me.sprMc_Sheet1.Columns.Get(18).Locked = True
        Me.sprMc_Sheet1.Columns.Get(18).Tag = "단가"
        Me.sprMc_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(18).Width = 80.0!
        Me.sprMc_Sheet1.Columns.Get(19).CellType = TextCellType125
        Me.sprMc_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprMc_Sheet1.Columns.Get(19).Label = "금액"
        Me.sprMc_Sheet1.Columns.Get(19).Locked = True
        Me.sprMc_Sheet1.Columns.Get(19).Tag = "금액"
        Me.sprMc_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMc_Sheet1.Columns.Get(19).Width = 80.0!
        Me.sprMc_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.DefaultStyle.Locked = False
        Me.sprMc_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMc_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprMc_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprMc_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMc_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMc_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMc_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprMc_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMc_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMc_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(230, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 865)
        Me.Splitter1.TabIndex = 345
        Me.Splitter1.TabStop = False
        '
        'StackPanel3
        '
        Me.StackPanel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel3.Controls.Add(Me.LabelControl1)
        Me.StackPanel3.Controls.Add(Me._dtiYmd)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(226, 32)
        Me.StackPanel3.TabIndex = 346
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 23)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "출력일자"
        '
        'dtiYmd
        '
        Me._dtiYmd.EditValue = Nothing
        Me._dtiYmd.Location = New System.Drawing.Point(68, 4)
        Me._dtiYmd.Name = "dtiYmd"
        Me._dtiYmd.Properties.ActionButtonIndex = 1
        Me._dtiYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me._dtiYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me._dtiYmd.Properties.Appearance.Options.UseFont = True
        Me._dtiYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dtiYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me._dtiYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._dtiYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._dtiYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me._dtiYmd.Size = New System.Drawing.Size(150, 24)
        Me._dtiYmd.TabIndex = 2
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.pnlGroup)
        Me.pnlLeft.Controls.Add(Me.pnlSearch)
        Me.pnlLeft.Controls.Add(Me.pnlCommon)
        Me.pnlLeft.Controls.Add(Me.pnlKijun)
        Me.pnlLeft.Controls.Add(Me.LabelControl4)
        Me.pnlLeft.Controls.Add(Me.StackPanel5)
        Me.pnlLeft.Controls.Add(Me.pnlJinBu)
        Me.pnlLeft.Controls.Add(Me.StackPanel3)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 37)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(230, 865)
        Me.pnlLeft.TabIndex = 347
        '
        'pnlGroup
        '
        Me.pnlGroup.Controls.Add(Me.LabelControl9)
        Me.pnlGroup.Controls.Add(Me.cmbSgroup)
        Me.pnlGroup.Controls.Add(Me.LabelControl10)
        Me.pnlGroup.Controls.Add(Me.cmbMgroup)
        Me.pnlGroup.Controls.Add(Me.LabelControl11)
        Me.pnlGroup.Controls.Add(Me.cmbLgroup)
        Me.pnlGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGroup.Location = New System.Drawing.Point(2, 404)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(226, 93)
        Me.pnlGroup.TabIndex = 353
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(4, 64)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl9.TabIndex = 28
        Me.LabelControl9.Text = "소 분 류"
        '
        'cmbSgroup
        '
        Me.cmbSgroup.Location = New System.Drawing.Point(74, 64)
        Me.cmbSgroup.Name = "cmbSgroup"
        Me.cmbSgroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSgroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSgroup.Properties.AutoHeight = False
        Me.cmbSgroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSgroup.Size = New System.Drawing.Size(150, 23)
        Me.cmbSgroup.TabIndex = 29
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(4, 35)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl10.TabIndex = 26
        Me.LabelControl10.Text = "중 분 류"
        '
        'cmbMgroup
        '
        Me.cmbMgroup.Location = New System.Drawing.Point(74, 35)
        Me.cmbMgroup.Name = "cmbMgroup"
        Me.cmbMgroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMgroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMgroup.Properties.AutoHeight = False
        Me.cmbMgroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMgroup.Size = New System.Drawing.Size(150, 23)
        Me.cmbMgroup.TabIndex = 27
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(4, 6)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl11.TabIndex = 24
        Me.LabelControl11.Text = "대 분 류"
        '
        'cmbLgroup
        '
        Me.cmbLgroup.Location = New System.Drawing.Point(74, 6)
        Me.cmbLgroup.Name = "cmbLgroup"
        Me.cmbLgroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLgroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbLgroup.Properties.AutoHeight = False
        Me.cmbLgroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLgroup.Size = New System.Drawing.Size(150, 23)
        Me.cmbLgroup.TabIndex = 25
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.pnlSEtxt)
        Me.pnlSearch.Controls.Add(Me.cmdEnd)
        Me.pnlSearch.Controls.Add(Me.cmdStart)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(2, 339)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(226, 65)
        Me.pnlSearch.TabIndex = 352
        '
        'pnlSEtxt
        '
        Me.pnlSEtxt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEtxt.Controls.Add(Me.txtStart)
        Me.pnlSEtxt.Controls.Add(Me.txtEnd)
        Me.pnlSEtxt.Location = New System.Drawing.Point(73, 6)
        Me.pnlSEtxt.Name = "pnlSEtxt"
        Me.pnlSEtxt.Size = New System.Drawing.Size(152, 52)
        Me.pnlSEtxt.TabIndex = 21
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(1, 1)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtStart.Properties.AutoHeight = False
        Me.txtStart.Size = New System.Drawing.Size(150, 22)
        Me.txtStart.TabIndex = 19
        '
        'txtEnd
        '
        Me.txtEnd.Location = New System.Drawing.Point(1, 29)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEnd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEnd.Properties.AutoHeight = False
        Me.txtEnd.Size = New System.Drawing.Size(150, 22)
        Me.txtEnd.TabIndex = 21
        '
        'cmdEnd
        '
        Me.cmdEnd.Appearance.Options.UseFont = True
        Me.cmdEnd.Location = New System.Drawing.Point(2, 35)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnd.TabIndex = 23
        Me.cmdEnd.TabStop = False
        Me.cmdEnd.Text = "종료자료&W"
        '
        'cmdStart
        '
        Me.cmdStart.Appearance.Options.UseFont = True
        Me.cmdStart.Location = New System.Drawing.Point(2, 6)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(65, 23)
        Me.cmdStart.TabIndex = 22
        Me.cmdStart.TabStop = False
        Me.cmdStart.Text = "시작자료&V"
        '
        'pnlCommon
        '
        Me.pnlCommon.Controls.Add(Me.LabelControl8)
        Me.pnlCommon.Controls.Add(Me._cmbMc)
        Me.pnlCommon.Controls.Add(Me.LabelControl6)
        Me.pnlCommon.Controls.Add(Me.cmbPrint)
        Me.pnlCommon.Controls.Add(Me.LabelControl5)
        Me.pnlCommon.Controls.Add(Me.cmbGrpcheck)
        Me.pnlCommon.Controls.Add(Me.LabelControl7)
        Me.pnlCommon.Controls.Add(Me._cmbJungji)
        Me.pnlCommon.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommon.Location = New System.Drawing.Point(2, 217)
        Me.pnlCommon.Name = "pnlCommon"
        Me.pnlCommon.Size = New System.Drawing.Size(226, 122)
        Me.pnlCommon.TabIndex = 351
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(4, 93)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl8.TabIndex = 24
        Me.LabelControl8.Text = "풀림여부"
        '
        'cmbMc
        '
        Me._cmbMc.Location = New System.Drawing.Point(74, 93)
        Me._cmbMc.Name = "cmbMc"
        Me._cmbMc.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._cmbMc.Properties.AppearanceFocused.Options.UseBackColor = True
        Me._cmbMc.Properties.AutoHeight = False
        Me._cmbMc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._cmbMc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me._cmbMc.Size = New System.Drawing.Size(150, 23)
        Me._cmbMc.TabIndex = 25
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(4, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl6.TabIndex = 22
        Me.LabelControl6.Text = "출력여부"
        '
        'cmbPrint
        '
        Me.cmbPrint.Location = New System.Drawing.Point(74, 64)
        Me.cmbPrint.Name = "cmbPrint"
        Me.cmbPrint.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbPrint.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPrint.Properties.AutoHeight = False
        Me.cmbPrint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPrint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPrint.Size = New System.Drawing.Size(150, 23)
        Me.cmbPrint.TabIndex = 23
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(3, 35)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl5.TabIndex = 20
        Me.LabelControl5.Text = "묶음그룹"
        '
        'cmbGrpcheck
        '
        Me.cmbGrpcheck.Location = New System.Drawing.Point(74, 35)
        Me.cmbGrpcheck.Name = "cmbGrpcheck"
        Me.cmbGrpcheck.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGrpcheck.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrpcheck.Properties.AutoHeight = False
        Me.cmbGrpcheck.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrpcheck.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrpcheck.Size = New System.Drawing.Size(150, 23)
        Me.cmbGrpcheck.TabIndex = 21
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl7.TabIndex = 18
        Me.LabelControl7.Text = "중지여부"
        '
        'cmbJungji
        '
        Me._cmbJungji.Location = New System.Drawing.Point(74, 6)
        Me._cmbJungji.Name = "cmbJungji"
        Me._cmbJungji.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._cmbJungji.Properties.AppearanceFocused.Options.UseBackColor = True
        Me._cmbJungji.Properties.AutoHeight = False
        Me._cmbJungji.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._cmbJungji.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me._cmbJungji.Size = New System.Drawing.Size(150, 23)
        Me._cmbJungji.TabIndex = 19
        '
        'pnlKijun
        '
        Me.pnlKijun.Controls.Add(Me.optMyung)
        Me.pnlKijun.Controls.Add(Me.optCode)
        Me.pnlKijun.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlKijun.Location = New System.Drawing.Point(2, 166)
        Me.pnlKijun.Name = "pnlKijun"
        Me.pnlKijun.Size = New System.Drawing.Size(226, 51)
        Me.pnlKijun.TabIndex = 350
        '
        'optMyung
        '
        Me.optMyung.AutoSize = True
        Me.optMyung.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.optMyung.Location = New System.Drawing.Point(3, 29)
        Me.optMyung.Name = "optMyung"
        Me.optMyung.Size = New System.Drawing.Size(71, 16)
        Me.optMyung.TabIndex = 4
        Me.optMyung.Text = "명칭기준"
        Me.optMyung.UseVisualStyleBackColor = True
        '
        'optCode
        '
        Me.optCode.AutoSize = True
        Me.optCode.Checked = True
        Me.optCode.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.optCode.Location = New System.Drawing.Point(3, 6)
        Me.optCode.Name = "optCode"
        Me.optCode.Size = New System.Drawing.Size(71, 16)
        Me.optCode.TabIndex = 3
        Me.optCode.TabStop = True
        Me.optCode.Text = "코드기준"
        Me.optCode.UseVisualStyleBackColor = True
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.Location = New System.Drawing.Point(2, 134)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(226, 32)
        Me.LabelControl4.TabIndex = 349
        Me.LabelControl4.Text = "출력기준"
        '
        'StackPanel5
        '
        Me.StackPanel5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel5.Controls.Add(Me.optAllPrint)
        Me.StackPanel5.Controls.Add(Me.optTitlePrint)
        Me.StackPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel5.Location = New System.Drawing.Point(2, 102)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(226, 32)
        Me.StackPanel5.TabIndex = 346
        '
        'optAllPrint
        '
        Me.optAllPrint.AutoSize = True
        Me.optAllPrint.Checked = True
        Me.optAllPrint.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.optAllPrint.Location = New System.Drawing.Point(3, 8)
        Me.optAllPrint.Name = "optAllPrint"
        Me.optAllPrint.Size = New System.Drawing.Size(71, 16)
        Me.optAllPrint.TabIndex = 4
        Me.optAllPrint.TabStop = True
        Me.optAllPrint.Text = "전체출력"
        Me.optAllPrint.UseVisualStyleBackColor = True
        '
        'optTitlePrint
        '
        Me.optTitlePrint.AutoSize = True
        Me.optTitlePrint.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.optTitlePrint.Location = New System.Drawing.Point(80, 8)
        Me.optTitlePrint.Name = "optTitlePrint"
        Me.optTitlePrint.Size = New System.Drawing.Size(83, 16)
        Me.optTitlePrint.TabIndex = 5
        Me.optTitlePrint.Text = "타이틀출력"
        Me.optTitlePrint.UseVisualStyleBackColor = True
        '
        'pnlJinBu
        '
        Me.pnlJinBu.Controls.Add(Me.LabelControl3)
        Me.pnlJinBu.Controls.Add(Me.cmbHcode)
        Me.pnlJinBu.Controls.Add(Me.LabelControl2)
        Me.pnlJinBu.Controls.Add(Me.cmbJinchal)
        Me.pnlJinBu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlJinBu.Location = New System.Drawing.Point(2, 34)
        Me.pnlJinBu.Name = "pnlJinBu"
        Me.pnlJinBu.Size = New System.Drawing.Size(226, 68)
        Me.pnlJinBu.TabIndex = 348
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(5, 34)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(59, 23)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "부     서"
        '
        'cmbHcode
        '
        Me.cmbHcode.Location = New System.Drawing.Point(68, 35)
        Me.cmbHcode.Name = "cmbHcode"
        Me.cmbHcode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbHcode.Properties.Appearance.Options.UseFont = True
        Me.cmbHcode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbHcode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbHcode.Properties.AutoHeight = False
        Me.cmbHcode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHcode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbHcode.Size = New System.Drawing.Size(150, 23)
        Me.cmbHcode.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 23)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "진 료 실"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.Location = New System.Drawing.Point(68, 6)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbJinchal.Properties.Appearance.Options.UseFont = True
        Me.cmbJinchal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbJinchal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbJinchal.Properties.AutoHeight = False
        Me.cmbJinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJinchal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbJinchal.Size = New System.Drawing.Size(150, 23)
        Me.cmbJinchal.TabIndex = 4
        '
        'bar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(233, 875)
        Me.ProgressBar.Name = "bar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Size = New System.Drawing.Size(863, 27)
        Me.ProgressBar.TabIndex = 348
        Me.ProgressBar.Visible = False
        '
        'frm묶음출력한방
        '
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1096, 902)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frm묶음출력한방.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2514, 1506)
        Me.Name = "frm묶음출력한방"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "한방묶음출력"
        Me.Text = "한방묶음출력"
        CType(Me._sprMc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMc1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me._sprMc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMc_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me._dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._dtiYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.pnlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroup.ResumeLayout(False)
        CType(Me.cmbSgroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMgroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLgroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearch.ResumeLayout(False)
        CType(Me.pnlSEtxt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEtxt.ResumeLayout(False)
        CType(Me.txtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCommon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCommon.ResumeLayout(False)
        CType(Me._cmbMc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrpcheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._cmbJungji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlKijun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKijun.ResumeLayout(False)
        Me.pnlKijun.PerformLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        Me.StackPanel5.PerformLayout()
        CType(Me.pnlJinBu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlJinBu.ResumeLayout(False)
        CType(Me.cmbHcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprMc1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents cmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprMc_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGroup As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlSearch As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSEtxt As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdEnd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlCommon As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlKijun As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel5 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents pnlJinBu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
