<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm의뢰기관등록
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm의뢰기관등록))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.DpSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprDp_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblSBinfo = New DevExpress.XtraEditors.LabelControl()
        Me.gbQuality = New System.Windows.Forms.GroupBox()
        Me.dtiYmd = New DevExpress.XtraEditors.DateEdit()
        Me.cmbQuality1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cmdRightDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.chkQuality3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkQuality2 = New DevExpress.XtraEditors.CheckEdit()
        Me.sprQuality = New FarPoint.Win.Spread.FpSpread()
        Me.sprQuality_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.chkJumin = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbMethod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbResult = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPort = New DevExpress.XtraEditors.TextEdit()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.txtHomePage = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHosType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMyung = New DevExpress.XtraEditors.TextEdit()
        Me.RegistrationNumberTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblChamgo = New DevExpress.XtraEditors.LabelControl()
        Me.WeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.YoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtChamgo = New DevExpress.XtraEditors.TextEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Field08TextBox = New DevExpress.XtraEditors.TextEdit()
        Me.txt07 = New DevExpress.XtraEditors.TextEdit()
        Me.txt06 = New DevExpress.XtraEditors.TextEdit()
        Me.txt05 = New DevExpress.XtraEditors.TextEdit()
        Me.Field04TextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.popDeleteCode = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.DpSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDp_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.gbQuality.SuspendLayout()
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQuality1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuality3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuality2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprQuality_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.chkJumin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbResult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHomePage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHosType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegistrationNumberTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChamgo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Field08TextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field04TextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DpSpread
        '
        Me.DpSpread.AccessibleDescription = "FpSpread1, Sheet1"
        Me.DpSpread.BackColor = System.Drawing.Color.White
        Me.DpSpread.Dock = System.Windows.Forms.DockStyle.Left
        Me.DpSpread.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.DpSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.DpSpread.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DpSpread.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.DpSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.DpSpread.Location = New System.Drawing.Point(0, 37)
        Me.DpSpread.Name = "DpSpread"
        Me.DpSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDp_Sheet1})
        Me.DpSpread.Size = New System.Drawing.Size(336, 588)
        Me.DpSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.DpSpread.TabIndex = 999
        Me.DpSpread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.DpSpread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.DpSpread.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DpSpread.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprDp_Sheet1
        '
        Me.sprDp_Sheet1.Reset()
        Me.sprDp_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDp_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDp_Sheet1.ColumnCount = 3
        Me.sprDp_Sheet1.RowCount = 0
        Me.sprDp_Sheet1.RowHeader.ColumnCount = 0
        Me.sprDp_Sheet1.ActiveColumnIndex = -1
        Me.sprDp_Sheet1.ActiveRowIndex = -1
        Me.sprDp_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDp_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprDp_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "요양기호"
        Me.sprDp_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양명칭"
        Me.sprDp_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprDp_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprDp_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDp_Sheet1.Columns.Get(0).Width = 43.0!
        Me.sprDp_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprDp_Sheet1.Columns.Get(1).Label = "요양기호"
        Me.sprDp_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDp_Sheet1.Columns.Get(1).Width = 71.0!
        Me.sprDp_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprDp_Sheet1.Columns.Get(2).Label = "요양명칭"
        Me.sprDp_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDp_Sheet1.Columns.Get(2).Width = 200.0!
        Me.sprDp_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.DefaultStyle.Locked = False
        Me.sprDp_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDp_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDp_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprDp_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprDp_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprDp_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprDp_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDp_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDp_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDp_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDp_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDp_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDp_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(810, 37)
        Me.PanelControl1.TabIndex = 286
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
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(486, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(322, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(246, 1)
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
        Me.cmdCancel.Location = New System.Drawing.Point(169, 1)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdDelete.ImageOptions.Image = CType(resources.GetObject("cmdDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(92, 1)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 105
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(15, 1)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 104
        Me.cmdSave.Text = "저장&S"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(336, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 588)
        Me.Splitter1.TabIndex = 287
        Me.Splitter1.TabStop = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Controls.Add(Me.gbQuality)
        Me.PanelControl2.Controls.Add(Me.MainPanel)
        Me.PanelControl2.Controls.Add(Me.Panel1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(339, 37)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(471, 588)
        Me.PanelControl2.TabIndex = 288
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.lblSBinfo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(2, 524)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(467, 62)
        Me.GroupControl1.TabIndex = 293
        Me.GroupControl1.Text = "안내"
        '
        'lblSBinfo
        '
        Me.lblSBinfo.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSBinfo.Appearance.Options.UseFont = True
        Me.lblSBinfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSBinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSBinfo.Location = New System.Drawing.Point(2, 21)
        Me.lblSBinfo.Name = "lblSBinfo"
        Me.lblSBinfo.Size = New System.Drawing.Size(463, 39)
        Me.lblSBinfo.TabIndex = 0
        Me.lblSBinfo.Text = "구분 → 01 : 위탁검사기관(L)         02 : 판독의뢰기관                  03 : 마취전문의" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "           04 : 위탁진료(T)               05 : 공동시설의뢰기관            06" &
    " : 개방병원(P)"
        '
        'gbQuality
        '
        Me.gbQuality.Controls.Add(Me.dtiYmd)
        Me.gbQuality.Controls.Add(Me.cmbQuality1)
        Me.gbQuality.Controls.Add(Me.cmdDel)
        Me.gbQuality.Controls.Add(Me.cmdAdd)
        Me.gbQuality.Controls.Add(Me.chkQuality3)
        Me.gbQuality.Controls.Add(Me.chkQuality2)
        Me.gbQuality.Controls.Add(Me.sprQuality)
        Me.gbQuality.Controls.Add(Me.LabelControl14)
        Me.gbQuality.Controls.Add(Me.LabelControl13)
        Me.gbQuality.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbQuality.Location = New System.Drawing.Point(2, 318)
        Me.gbQuality.Name = "gbQuality"
        Me.gbQuality.Size = New System.Drawing.Size(467, 190)
        Me.gbQuality.TabIndex = 292
        Me.gbQuality.TabStop = False
        Me.gbQuality.Text = "질가산"
        '
        'dtiYmd
        '
        Me.dtiYmd.EditValue = Nothing
        Me.dtiYmd.Location = New System.Drawing.Point(129, 21)
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Properties.ActionButtonIndex = 2
        Me.dtiYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtiYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiYmd.Properties.Appearance.Options.UseFont = True
        Me.dtiYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.dtiYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiYmd.Size = New System.Drawing.Size(154, 24)
        Me.dtiYmd.TabIndex = 150
        '
        'cmbQuality1
        '
        Me.cmbQuality1.Location = New System.Drawing.Point(129, 50)
        Me.cmbQuality1.MenuManager = Me.BarManager1
        Me.cmbQuality1.Name = "cmbQuality1"
        Me.cmbQuality1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbQuality1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbQuality1.Properties.AutoHeight = False
        Me.cmbQuality1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbQuality1.Size = New System.Drawing.Size(124, 22)
        Me.cmbQuality1.TabIndex = 149
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdRightDelete})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(810, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 625)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(810, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 625)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(810, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 625)
        '
        'cmdRightDelete
        '
        Me.cmdRightDelete.Caption = "코드삭제"
        Me.cmdRightDelete.Id = 0
        Me.cmdRightDelete.ImageOptions.Image = CType(resources.GetObject("cmdRightDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRightDelete.ImageOptions.LargeImage = CType(resources.GetObject("cmdRightDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.cmdRightDelete.Name = "cmdRightDelete"
        '
        'cmdDel
        '
        Me.cmdDel.Location = New System.Drawing.Point(332, 21)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(41, 22)
        Me.cmdDel.TabIndex = 147
        Me.cmdDel.Text = "삭제"
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(288, 20)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(41, 22)
        Me.cmdAdd.TabIndex = 146
        Me.cmdAdd.Text = "적용"
        '
        'chkQuality3
        '
        Me.chkQuality3.Location = New System.Drawing.Point(347, 49)
        Me.chkQuality3.Name = "chkQuality3"
        Me.chkQuality3.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.chkQuality3.Properties.Appearance.Options.UseFont = True
        Me.chkQuality3.Properties.AutoHeight = False
        Me.chkQuality3.Properties.Caption = "병리검사"
        Me.chkQuality3.Size = New System.Drawing.Size(79, 23)
        Me.chkQuality3.TabIndex = 145
        '
        'chkQuality2
        '
        Me.chkQuality2.Location = New System.Drawing.Point(259, 49)
        Me.chkQuality2.MenuManager = Me.BarManager1
        Me.chkQuality2.Name = "chkQuality2"
        Me.chkQuality2.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.chkQuality2.Properties.Appearance.Options.UseFont = True
        Me.chkQuality2.Properties.AutoHeight = False
        Me.chkQuality2.Properties.Caption = "핵의학검사"
        Me.chkQuality2.Size = New System.Drawing.Size(93, 23)
        Me.chkQuality2.TabIndex = 145
        '
        'sprQuality
        '
        Me.sprQuality.AccessibleDescription = ""
        Me.sprQuality.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprQuality.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprQuality.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprQuality.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprQuality.Location = New System.Drawing.Point(129, 78)
        Me.sprQuality.Name = "sprQuality"
        Me.sprQuality.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprQuality_Sheet1})
        Me.sprQuality.Size = New System.Drawing.Size(333, 106)
        Me.sprQuality.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2013
        Me.sprQuality.TabIndex = 34
        Me.sprQuality.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprQuality.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprQuality.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'sprQuality_Sheet1
        '
        Me.sprQuality_Sheet1.Reset()
        Me.sprQuality_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprQuality_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprQuality_Sheet1.ColumnCount = 4
        Me.sprQuality_Sheet1.RowCount = 0
        Me.sprQuality_Sheet1.RowHeader.ColumnCount = 0
        Me.sprQuality_Sheet1.ActiveColumnIndex = -1
        Me.sprQuality_Sheet1.ActiveRowIndex = -1
        Me.sprQuality_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprQuality_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlat"
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlat"
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprQuality_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진단검사"
        Me.sprQuality_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "핵의학검사"
        Me.sprQuality_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "병리검사"
        Me.sprQuality_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlat"
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprQuality_Sheet1.Columns.Get(0).Locked = True
        Me.sprQuality_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprQuality_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprQuality_Sheet1.Columns.Get(1).Label = "진단검사"
        Me.sprQuality_Sheet1.Columns.Get(1).Locked = True
        Me.sprQuality_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(1).Width = 75.0!
        CheckBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Me.sprQuality_Sheet1.Columns.Get(2).CellType = CheckBoxCellType1
        Me.sprQuality_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(2).Label = "핵의학검사"
        Me.sprQuality_Sheet1.Columns.Get(2).Locked = False
        Me.sprQuality_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(2).Width = 80.0!
        CheckBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Me.sprQuality_Sheet1.Columns.Get(3).CellType = CheckBoxCellType2
        Me.sprQuality_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(3).Label = "병리검사"
        Me.sprQuality_Sheet1.Columns.Get(3).Locked = False
        Me.sprQuality_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprQuality_Sheet1.Columns.Get(3).Width = 75.0!
        Me.sprQuality_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.DefaultStyle.Locked = False
        Me.sprQuality_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlat"
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlat"
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprQuality_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprQuality_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlat"
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprQuality_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprQuality_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprQuality_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprQuality_Sheet1.SheetCornerStyle.Locked = False
        Me.sprQuality_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlat"
        Me.sprQuality_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprQuality_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprQuality_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(7, 49)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl14.TabIndex = 139
        Me.LabelControl14.Text = "진단검사"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(7, 21)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl13.TabIndex = 139
        Me.LabelControl13.Text = "적용일자"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.chkJumin)
        Me.MainPanel.Controls.Add(Me.cmbMethod)
        Me.MainPanel.Controls.Add(Me.cmbResult)
        Me.MainPanel.Controls.Add(Me.txtPort)
        Me.MainPanel.Controls.Add(Me.txtPassword)
        Me.MainPanel.Controls.Add(Me.txtID)
        Me.MainPanel.Controls.Add(Me.txtHomePage)
        Me.MainPanel.Controls.Add(Me.LabelControl12)
        Me.MainPanel.Controls.Add(Me.LabelControl11)
        Me.MainPanel.Controls.Add(Me.LabelControl10)
        Me.MainPanel.Controls.Add(Me.LabelControl9)
        Me.MainPanel.Controls.Add(Me.LabelControl8)
        Me.MainPanel.Controls.Add(Me.LabelControl7)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(2, 147)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(467, 171)
        Me.MainPanel.TabIndex = 289
        '
        'chkJumin
        '
        Me.chkJumin.Location = New System.Drawing.Point(320, 86)
        Me.chkJumin.Name = "chkJumin"
        Me.chkJumin.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.chkJumin.Properties.Appearance.Options.UseFont = True
        Me.chkJumin.Properties.AutoHeight = False
        Me.chkJumin.Properties.Caption = "주민번호포함"
        Me.chkJumin.Size = New System.Drawing.Size(108, 23)
        Me.chkJumin.TabIndex = 146
        '
        'cmbMethod
        '
        Me.cmbMethod.Location = New System.Drawing.Point(129, 29)
        Me.cmbMethod.MenuManager = Me.BarManager1
        Me.cmbMethod.Name = "cmbMethod"
        Me.cmbMethod.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMethod.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMethod.Properties.AutoHeight = False
        Me.cmbMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMethod.Size = New System.Drawing.Size(185, 23)
        Me.cmbMethod.TabIndex = 132
        '
        'cmbResult
        '
        Me.cmbResult.Location = New System.Drawing.Point(129, 0)
        Me.cmbResult.MenuManager = Me.BarManager1
        Me.cmbResult.Name = "cmbResult"
        Me.cmbResult.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbResult.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbResult.Properties.AutoHeight = False
        Me.cmbResult.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbResult.Size = New System.Drawing.Size(185, 23)
        Me.cmbResult.TabIndex = 129
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(129, 142)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtPort.Properties.Appearance.Options.UseFont = True
        Me.txtPort.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPort.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPort.Properties.AutoHeight = False
        Me.txtPort.Size = New System.Drawing.Size(185, 22)
        Me.txtPort.TabIndex = 136
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(129, 114)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtPassword.Properties.Appearance.Options.UseFont = True
        Me.txtPassword.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPassword.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPassword.Properties.AutoHeight = False
        Me.txtPassword.Size = New System.Drawing.Size(185, 22)
        Me.txtPassword.TabIndex = 135
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(129, 86)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtID.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtID.Properties.AutoHeight = False
        Me.txtID.Size = New System.Drawing.Size(185, 22)
        Me.txtID.TabIndex = 134
        '
        'txtHomePage
        '
        Me.txtHomePage.Location = New System.Drawing.Point(129, 58)
        Me.txtHomePage.Name = "txtHomePage"
        Me.txtHomePage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtHomePage.Properties.Appearance.Options.UseFont = True
        Me.txtHomePage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHomePage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtHomePage.Properties.AutoHeight = False
        Me.txtHomePage.Size = New System.Drawing.Size(185, 22)
        Me.txtHomePage.TabIndex = 133
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl12.ImageOptions.Image = CType(resources.GetObject("LabelControl12.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl12.Location = New System.Drawing.Point(7, 142)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl12.TabIndex = 139
        Me.LabelControl12.Text = "거래처코드"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(7, 114)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl11.TabIndex = 139
        Me.LabelControl11.Text = "Password"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl10.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl10.Location = New System.Drawing.Point(7, 86)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl10.TabIndex = 139
        Me.LabelControl10.Text = "I D"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("굴림", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(7, 58)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl9.TabIndex = 139
        Me.LabelControl9.Text = "홈페이지(ODBC)"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("굴림", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(7, 29)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl8.TabIndex = 139
        Me.LabelControl8.Text = "서브검사처리방법"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(7, 1)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl7.TabIndex = 139
        Me.LabelControl7.Text = "결과조회여부"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbGubun)
        Me.Panel1.Controls.Add(Me.cmbHosType)
        Me.Panel1.Controls.Add(Me.cmdSearch)
        Me.Panel1.Controls.Add(Me.txtMyung)
        Me.Panel1.Controls.Add(Me.RegistrationNumberTextBox)
        Me.Panel1.Controls.Add(Me.txtCode)
        Me.Panel1.Controls.Add(Me.LabelControl6)
        Me.Panel1.Controls.Add(Me.lblChamgo)
        Me.Panel1.Controls.Add(Me.WeLabel)
        Me.Panel1.Controls.Add(Me.YoLabel)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.LabelControl1)
        Me.Panel1.Controls.Add(Me.txtChamgo)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(467, 145)
        Me.Panel1.TabIndex = 288
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(129, 6)
        Me.cmbGubun.MenuManager = Me.BarManager1
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGubun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGubun.Properties.AutoHeight = False
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Size = New System.Drawing.Size(185, 23)
        Me.cmbGubun.TabIndex = 125
        '
        'cmbHosType
        '
        Me.cmbHosType.Location = New System.Drawing.Point(320, 63)
        Me.cmbHosType.MenuManager = Me.BarManager1
        Me.cmbHosType.Name = "cmbHosType"
        Me.cmbHosType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbHosType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbHosType.Properties.AutoHeight = False
        Me.cmbHosType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHosType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHosType.Size = New System.Drawing.Size(142, 23)
        Me.cmbHosType.TabIndex = 128
        Me.cmbHosType.TabStop = False
        '
        'cmdSearch
        '
        Me.cmdSearch.ImageOptions.Image = CType(resources.GetObject("cmdSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSearch.Location = New System.Drawing.Point(320, 6)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(65, 23)
        Me.cmdSearch.TabIndex = 144
        Me.cmdSearch.Text = "조회"
        Me.cmdSearch.Visible = False
        '
        'txtMyung
        '
        Me.txtMyung.Location = New System.Drawing.Point(129, 91)
        Me.txtMyung.MenuManager = Me.BarManager1
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtMyung.Properties.Appearance.Options.UseFont = True
        Me.txtMyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMyung.Properties.AutoHeight = False
        Me.txtMyung.Size = New System.Drawing.Size(333, 22)
        Me.txtMyung.TabIndex = 129
        '
        'RegistrationNumberTextBox
        '
        Me.RegistrationNumberTextBox.Location = New System.Drawing.Point(129, 63)
        Me.RegistrationNumberTextBox.MenuManager = Me.BarManager1
        Me.RegistrationNumberTextBox.Name = "RegistrationNumberTextBox"
        Me.RegistrationNumberTextBox.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.RegistrationNumberTextBox.Properties.Appearance.Options.UseFont = True
        Me.RegistrationNumberTextBox.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RegistrationNumberTextBox.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.RegistrationNumberTextBox.Properties.AutoHeight = False
        Me.RegistrationNumberTextBox.Size = New System.Drawing.Size(117, 22)
        Me.RegistrationNumberTextBox.TabIndex = 127
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(129, 35)
        Me.txtCode.MenuManager = Me.BarManager1
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCode.Properties.AutoHeight = False
        Me.txtCode.Size = New System.Drawing.Size(44, 22)
        Me.txtCode.TabIndex = 126
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.Location = New System.Drawing.Point(253, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(61, 19)
        Me.LabelControl6.TabIndex = 140
        Me.LabelControl6.Text = "병원종류"
        '
        'lblChamgo
        '
        Me.lblChamgo.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblChamgo.Appearance.Options.UseFont = True
        Me.lblChamgo.Appearance.Options.UseTextOptions = True
        Me.lblChamgo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblChamgo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblChamgo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblChamgo.ImageOptions.Image = CType(resources.GetObject("lblChamgo.ImageOptions.Image"), System.Drawing.Image)
        Me.lblChamgo.Location = New System.Drawing.Point(7, 119)
        Me.lblChamgo.Name = "lblChamgo"
        Me.lblChamgo.Size = New System.Drawing.Size(116, 22)
        Me.lblChamgo.TabIndex = 139
        Me.lblChamgo.Text = "위탁검사가산"
        '
        'WeLabel
        '
        Me.WeLabel.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.WeLabel.Appearance.Options.UseFont = True
        Me.WeLabel.Appearance.Options.UseTextOptions = True
        Me.WeLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WeLabel.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.WeLabel.ImageOptions.Image = CType(resources.GetObject("lbWe.ImageOptions.Image"), System.Drawing.Image)
        Me.WeLabel.Location = New System.Drawing.Point(7, 91)
        Me.WeLabel.Name = "WeLabel"
        Me.WeLabel.Size = New System.Drawing.Size(116, 22)
        Me.WeLabel.TabIndex = 139
        Me.WeLabel.Text = "의뢰기관명칭"
        '
        'YoLabel
        '
        Me.YoLabel.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.YoLabel.Appearance.Options.UseFont = True
        Me.YoLabel.Appearance.Options.UseTextOptions = True
        Me.YoLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.YoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.YoLabel.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.YoLabel.ImageOptions.Image = CType(resources.GetObject("lbYo.ImageOptions.Image"), System.Drawing.Image)
        Me.YoLabel.Location = New System.Drawing.Point(7, 63)
        Me.YoLabel.Name = "YoLabel"
        Me.YoLabel.Size = New System.Drawing.Size(116, 22)
        Me.YoLabel.TabIndex = 139
        Me.YoLabel.Text = "요양기관기호"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(7, 35)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl2.TabIndex = 139
        Me.LabelControl2.Text = "코드"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(7, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(116, 22)
        Me.LabelControl1.TabIndex = 139
        Me.LabelControl1.Text = "구분"
        '
        'txtChamgo
        '
        Me.txtChamgo.Location = New System.Drawing.Point(129, 118)
        Me.txtChamgo.Name = "txtChamgo"
        Me.txtChamgo.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtChamgo.Properties.Appearance.Options.UseFont = True
        Me.txtChamgo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtChamgo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtChamgo.Properties.AutoHeight = False
        Me.txtChamgo.Size = New System.Drawing.Size(185, 22)
        Me.txtChamgo.TabIndex = 130
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Field08TextBox)
        Me.Panel2.Controls.Add(Me.txt07)
        Me.Panel2.Controls.Add(Me.txt06)
        Me.Panel2.Controls.Add(Me.txt05)
        Me.Panel2.Controls.Add(Me.Field04TextBox)
        Me.Panel2.Controls.Add(Me.LabelControl19)
        Me.Panel2.Controls.Add(Me.LabelControl18)
        Me.Panel2.Controls.Add(Me.LabelControl17)
        Me.Panel2.Controls.Add(Me.LabelControl16)
        Me.Panel2.Controls.Add(Me.LabelControl15)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(129, 118)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(418, 24)
        Me.Panel2.TabIndex = 134
        Me.Panel2.Visible = False
        '
        'Field08TextBox
        '
        Me.Field08TextBox.Location = New System.Drawing.Point(299, 0)
        Me.Field08TextBox.Name = "Field08TextBox"
        Me.Field08TextBox.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.Field08TextBox.Properties.Appearance.Options.UseFont = True
        Me.Field08TextBox.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Field08TextBox.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Field08TextBox.Properties.AutoHeight = False
        Me.Field08TextBox.Size = New System.Drawing.Size(34, 22)
        Me.Field08TextBox.TabIndex = 135
        '
        'txt07
        '
        Me.txt07.Location = New System.Drawing.Point(232, 0)
        Me.txt07.Name = "txt07"
        Me.txt07.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txt07.Properties.Appearance.Options.UseFont = True
        Me.txt07.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt07.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txt07.Properties.AutoHeight = False
        Me.txt07.Size = New System.Drawing.Size(34, 22)
        Me.txt07.TabIndex = 134
        '
        'txt06
        '
        Me.txt06.Location = New System.Drawing.Point(165, 0)
        Me.txt06.Name = "txt06"
        Me.txt06.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txt06.Properties.Appearance.Options.UseFont = True
        Me.txt06.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt06.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txt06.Properties.AutoHeight = False
        Me.txt06.Size = New System.Drawing.Size(34, 22)
        Me.txt06.TabIndex = 133
        '
        'txt05
        '
        Me.txt05.Location = New System.Drawing.Point(98, 0)
        Me.txt05.Name = "txt05"
        Me.txt05.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txt05.Properties.Appearance.Options.UseFont = True
        Me.txt05.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt05.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txt05.Properties.AutoHeight = False
        Me.txt05.Size = New System.Drawing.Size(34, 22)
        Me.txt05.TabIndex = 132
        '
        'Field04TextBox
        '
        Me.Field04TextBox.Location = New System.Drawing.Point(31, 0)
        Me.Field04TextBox.MenuManager = Me.BarManager1
        Me.Field04TextBox.Name = "Field04TextBox"
        Me.Field04TextBox.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.Field04TextBox.Properties.Appearance.Options.UseFont = True
        Me.Field04TextBox.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Field04TextBox.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Field04TextBox.Properties.AutoHeight = False
        Me.Field04TextBox.Size = New System.Drawing.Size(34, 22)
        Me.Field04TextBox.TabIndex = 131
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl19.Location = New System.Drawing.Point(267, 0)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(33, 22)
        Me.LabelControl19.TabIndex = 141
        Me.LabelControl19.Text = "산재"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl18.Location = New System.Drawing.Point(200, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(33, 22)
        Me.LabelControl18.TabIndex = 141
        Me.LabelControl18.Text = "자보"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl17.Location = New System.Drawing.Point(133, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(33, 22)
        Me.LabelControl17.TabIndex = 141
        Me.LabelControl17.Text = "일반"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl16.Location = New System.Drawing.Point(66, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(33, 22)
        Me.LabelControl16.TabIndex = 141
        Me.LabelControl16.Text = "급여"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl15.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(33, 22)
        Me.LabelControl15.TabIndex = 141
        Me.LabelControl15.Text = "보험"
        '
        'popDeleteCode
        '
        Me.popDeleteCode.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdRightDelete)})
        Me.popDeleteCode.Manager = Me.BarManager1
        Me.popDeleteCode.Name = "popDeleteCode"
        '
        'frm의뢰기관등록
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(810, 625)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.DpSpread)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frm의뢰기관등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm의뢰기관등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "의뢰기관등록"
        Me.Text = "의뢰기관등록"
        CType(Me.DpSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDp_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.gbQuality.ResumeLayout(False)
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQuality1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuality3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuality2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprQuality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprQuality_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.chkJumin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbResult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHomePage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHosType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegistrationNumberTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChamgo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Field08TextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field04TextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popDeleteCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
