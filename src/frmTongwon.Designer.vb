<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTongwon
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTongwon))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer25 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim SpreadSkin3 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim EnhancedInterfaceRenderer2 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim StatusBarSkin2 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlTitle = New DevExpress.XtraEditors.PanelControl()
        Me.dt_Ymd = New DevExpress.XtraEditors.DateEdit()
        Me.CmbSaup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dt_eYmd = New DevExpress.XtraEditors.DateEdit()
        Me.dt_sYmd = New DevExpress.XtraEditors.DateEdit()
        Me.TxtSaupMyung = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSaup = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSex = New DevExpress.XtraEditors.TextEdit()
        Me.TxtBirthday = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSuname = New DevExpress.XtraEditors.TextEdit()
        Me.TxtChart = New DevExpress.XtraEditors.TextEdit()
        Me.OptSanJae = New System.Windows.Forms.RadioButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OptJin = New System.Windows.Forms.RadioButton()
        Me.OptChung = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptYang = New System.Windows.Forms.RadioButton()
        Me.OptHan = New System.Windows.Forms.RadioButton()
        Me.TxtDate = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.TabChungTong = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtJrSuname = New DevExpress.XtraEditors.TextEdit()
        Me.TxtJrYuhyung = New DevExpress.XtraEditors.TextEdit()
        Me.TxtJrChart = New DevExpress.XtraEditors.TextEdit()
        Me.sprJr = New FarPoint.Win.Spread.FpSpread()
        Me.sprJr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TxtEndymd = New DevExpress.XtraEditors.TextEdit()
        Me.TxtStartymd = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTrSuname = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTrChart = New DevExpress.XtraEditors.TextEdit()
        Me.SprTr = New FarPoint.Win.Spread.FpSpread()
        Me.SprTr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.PnlTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTitle.SuspendLayout()
        CType(Me.dt_Ymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_Ymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dt_eYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_eYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSaupMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBirthday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.TabChungTong.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtJrSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJrYuhyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJrChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.TxtEndymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStartymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprTr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprTr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(650, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 349
        Me.Label1.Text = "검색일자 : "
        '
        'PnlTitle
        '
        Me.PnlTitle.Controls.Add(Me.dt_Ymd)
        Me.PnlTitle.Controls.Add(Me.Label1)
        Me.PnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.PnlTitle.Name = "PnlTitle"
        Me.PnlTitle.Size = New System.Drawing.Size(884, 36)
        Me.PnlTitle.TabIndex = 348
        '
        'dt_Ymd
        '
        Me.dt_Ymd.EditValue = Nothing
        Me.dt_Ymd.Location = New System.Drawing.Point(722, 6)
        Me.dt_Ymd.Name = "dt_Ymd"
        Me.dt_Ymd.Properties.ActionButtonIndex = 1
        Me.dt_Ymd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dt_Ymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dt_Ymd.Properties.Appearance.Options.UseFont = True
        Me.dt_Ymd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_Ymd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dt_Ymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dt_Ymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dt_Ymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dt_Ymd.Size = New System.Drawing.Size(150, 24)
        Me.dt_Ymd.TabIndex = 351
        '
        'CmbSaup
        '
        Me.CmbSaup.Location = New System.Drawing.Point(108, 85)
        Me.CmbSaup.Name = "CmbSaup"
        Me.CmbSaup.Properties.AutoHeight = False
        Me.CmbSaup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSaup.Size = New System.Drawing.Size(157, 22)
        Me.CmbSaup.TabIndex = 350
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.dt_eYmd)
        Me.PanelControl1.Controls.Add(Me.dt_sYmd)
        Me.PanelControl1.Controls.Add(Me.TxtSaupMyung)
        Me.PanelControl1.Controls.Add(Me.TxtSaup)
        Me.PanelControl1.Controls.Add(Me.TxtSex)
        Me.PanelControl1.Controls.Add(Me.TxtBirthday)
        Me.PanelControl1.Controls.Add(Me.TxtSuname)
        Me.PanelControl1.Controls.Add(Me.TxtChart)
        Me.PanelControl1.Controls.Add(Me.OptSanJae)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.CmbSaup)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.Panel1)
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Controls.Add(Me.TxtDate)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(464, 36)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(420, 525)
        Me.PanelControl1.TabIndex = 349
        '
        'dt_eYmd
        '
        Me.dt_eYmd.EditValue = Nothing
        Me.dt_eYmd.Location = New System.Drawing.Point(108, 341)
        Me.dt_eYmd.Name = "dt_eYmd"
        Me.dt_eYmd.Properties.ActionButtonIndex = 1
        Me.dt_eYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dt_eYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dt_eYmd.Properties.Appearance.Options.UseFont = True
        Me.dt_eYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_eYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.dt_eYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dt_eYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dt_eYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dt_eYmd.Size = New System.Drawing.Size(157, 24)
        Me.dt_eYmd.TabIndex = 354
        '
        'dt_sYmd
        '
        Me.dt_sYmd.EditValue = Nothing
        Me.dt_sYmd.Location = New System.Drawing.Point(108, 310)
        Me.dt_sYmd.Name = "dt_sYmd"
        Me.dt_sYmd.Properties.ActionButtonIndex = 1
        Me.dt_sYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dt_sYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dt_sYmd.Properties.Appearance.Options.UseFont = True
        Me.dt_sYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_sYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.dt_sYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dt_sYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dt_sYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dt_sYmd.Size = New System.Drawing.Size(157, 24)
        Me.dt_sYmd.TabIndex = 353
        '
        'TxtSaupMyung
        '
        Me.TxtSaupMyung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSaupMyung.Location = New System.Drawing.Point(108, 283)
        Me.TxtSaupMyung.Name = "TxtSaupMyung"
        Me.TxtSaupMyung.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSaupMyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtSaupMyung.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSaupMyung.Properties.Appearance.Options.UseFont = True
        Me.TxtSaupMyung.Properties.AutoHeight = False
        Me.TxtSaupMyung.Properties.ReadOnly = True
        Me.TxtSaupMyung.Size = New System.Drawing.Size(157, 21)
        Me.TxtSaupMyung.TabIndex = 352
        '
        'TxtSaup
        '
        Me.TxtSaup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSaup.Location = New System.Drawing.Point(108, 254)
        Me.TxtSaup.Name = "TxtSaup"
        Me.TxtSaup.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSaup.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtSaup.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSaup.Properties.Appearance.Options.UseFont = True
        Me.TxtSaup.Properties.AutoHeight = False
        Me.TxtSaup.Properties.ReadOnly = True
        Me.TxtSaup.Size = New System.Drawing.Size(157, 21)
        Me.TxtSaup.TabIndex = 352
        '
        'TxtSex
        '
        Me.TxtSex.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSex.Location = New System.Drawing.Point(108, 227)
        Me.TxtSex.Name = "TxtSex"
        Me.TxtSex.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSex.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtSex.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSex.Properties.Appearance.Options.UseFont = True
        Me.TxtSex.Properties.AutoHeight = False
        Me.TxtSex.Properties.ReadOnly = True
        Me.TxtSex.Size = New System.Drawing.Size(157, 21)
        Me.TxtSex.TabIndex = 352
        '
        'TxtBirthday
        '
        Me.TxtBirthday.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBirthday.Location = New System.Drawing.Point(108, 198)
        Me.TxtBirthday.Name = "TxtBirthday"
        Me.TxtBirthday.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtBirthday.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtBirthday.Properties.Appearance.Options.UseBackColor = True
        Me.TxtBirthday.Properties.Appearance.Options.UseFont = True
        Me.TxtBirthday.Properties.AutoHeight = False
        Me.TxtBirthday.Properties.ReadOnly = True
        Me.TxtBirthday.Size = New System.Drawing.Size(157, 21)
        Me.TxtBirthday.TabIndex = 352
        '
        'TxtSuname
        '
        Me.TxtSuname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSuname.Location = New System.Drawing.Point(108, 169)
        Me.TxtSuname.Name = "TxtSuname"
        Me.TxtSuname.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSuname.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtSuname.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSuname.Properties.Appearance.Options.UseFont = True
        Me.TxtSuname.Properties.AutoHeight = False
        Me.TxtSuname.Properties.ReadOnly = True
        Me.TxtSuname.Size = New System.Drawing.Size(157, 21)
        Me.TxtSuname.TabIndex = 352
        '
        'TxtChart
        '
        Me.TxtChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtChart.Location = New System.Drawing.Point(108, 140)
        Me.TxtChart.Name = "TxtChart"
        Me.TxtChart.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtChart.Properties.Appearance.Options.UseFont = True
        Me.TxtChart.Properties.AutoHeight = False
        Me.TxtChart.Size = New System.Drawing.Size(157, 21)
        Me.TxtChart.TabIndex = 352
        '
        'OptSanJae
        '
        Me.OptSanJae.AutoSize = True
        Me.OptSanJae.Checked = True
        Me.OptSanJae.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptSanJae.ForeColor = System.Drawing.Color.Black
        Me.OptSanJae.Location = New System.Drawing.Point(111, 111)
        Me.OptSanJae.Name = "OptSanJae"
        Me.OptSanJae.Size = New System.Drawing.Size(58, 17)
        Me.OptSanJae.TabIndex = 351
        Me.OptSanJae.TabStop = True
        Me.OptSanJae.Text = "산 재"
        Me.OptSanJae.UseVisualStyleBackColor = True
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(27, 341)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl12.TabIndex = 349
        Me.LabelControl12.Text = "종 료 일 자"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(27, 312)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl11.TabIndex = 349
        Me.LabelControl11.Text = "시 작 일 자"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(27, 283)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl10.TabIndex = 349
        Me.LabelControl10.Text = "사업장명칭"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(27, 254)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl9.TabIndex = 349
        Me.LabelControl9.Text = "사업장기호"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(27, 198)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl7.TabIndex = 349
        Me.LabelControl7.Text = "생 년 월 일"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(27, 169)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl6.TabIndex = 349
        Me.LabelControl6.Text = "수 진 자 명"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(27, 111)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl4.TabIndex = 349
        Me.LabelControl4.Text = "유 형 구 분"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(27, 227)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl8.TabIndex = 349
        Me.LabelControl8.Text = "성         별"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(27, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl3.TabIndex = 349
        Me.LabelControl3.Text = "사 업 자 별"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(27, 140)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl5.TabIndex = 349
        Me.LabelControl5.Text = "차 트 번 호"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(27, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl2.TabIndex = 349
        Me.LabelControl2.Text = "데이터구분"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(27, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl1.TabIndex = 349
        Me.LabelControl1.Text = "양방 / 한방"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OptJin)
        Me.Panel1.Controls.Add(Me.OptChung)
        Me.Panel1.Location = New System.Drawing.Point(108, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(208, 26)
        Me.Panel1.TabIndex = 348
        '
        'OptJin
        '
        Me.OptJin.AutoSize = True
        Me.OptJin.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptJin.ForeColor = System.Drawing.Color.Black
        Me.OptJin.Location = New System.Drawing.Point(3, 3)
        Me.OptJin.Name = "OptJin"
        Me.OptJin.Size = New System.Drawing.Size(95, 17)
        Me.OptJin.TabIndex = 3
        Me.OptJin.Text = "진료데이터"
        Me.OptJin.UseVisualStyleBackColor = True
        '
        'OptChung
        '
        Me.OptChung.AutoSize = True
        Me.OptChung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptChung.ForeColor = System.Drawing.Color.Black
        Me.OptChung.Location = New System.Drawing.Point(104, 3)
        Me.OptChung.Name = "OptChung"
        Me.OptChung.Size = New System.Drawing.Size(95, 17)
        Me.OptChung.TabIndex = 4
        Me.OptChung.Text = "처방데이터"
        Me.OptChung.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.OptYang)
        Me.Panel2.Controls.Add(Me.OptHan)
        Me.Panel2.Location = New System.Drawing.Point(108, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(208, 26)
        Me.Panel2.TabIndex = 347
        '
        'OptYang
        '
        Me.OptYang.AutoSize = True
        Me.OptYang.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptYang.ForeColor = System.Drawing.Color.Black
        Me.OptYang.Location = New System.Drawing.Point(3, 3)
        Me.OptYang.Name = "OptYang"
        Me.OptYang.Size = New System.Drawing.Size(53, 17)
        Me.OptYang.TabIndex = 1
        Me.OptYang.Text = "양방"
        Me.OptYang.UseVisualStyleBackColor = True
        '
        'OptHan
        '
        Me.OptHan.AutoSize = True
        Me.OptHan.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptHan.ForeColor = System.Drawing.Color.Black
        Me.OptHan.Location = New System.Drawing.Point(104, 3)
        Me.OptHan.Name = "OptHan"
        Me.OptHan.Size = New System.Drawing.Size(53, 17)
        Me.OptHan.TabIndex = 2
        Me.OptHan.Text = "한방"
        Me.OptHan.UseVisualStyleBackColor = True
        '
        'TxtDate
        '
        Me.TxtDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDate.Location = New System.Drawing.Point(371, 498)
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtDate.Properties.Appearance.Options.UseFont = True
        Me.TxtDate.Properties.AutoHeight = False
        Me.TxtDate.Size = New System.Drawing.Size(44, 22)
        Me.TxtDate.TabIndex = 112
        Me.TxtDate.Visible = False
        '
        'StackPanel1
        '
        Me.StackPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel1.Location = New System.Drawing.Point(331, 22)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(89, 188)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(6, 3)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(76, 40)
        Me.cmdSave.TabIndex = 108
        Me.cmdSave.Text = "저장&S"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageOptions.Image = CType(resources.GetObject("cmdDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(6, 49)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(76, 40)
        Me.cmdDelete.TabIndex = 109
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Image = CType(resources.GetObject("cmdCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(6, 95)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(76, 40)
        Me.cmdCancel.TabIndex = 110
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(6, 141)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(76, 40)
        Me.cmdExit.TabIndex = 111
        Me.cmdExit.Text = "종료&X"
        '
        'TabChungTong
        '
        Me.TabChungTong.Controls.Add(Me.TabPage1)
        Me.TabChungTong.Controls.Add(Me.TabPage2)
        Me.TabChungTong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabChungTong.Location = New System.Drawing.Point(0, 36)
        Me.TabChungTong.Name = "TabChungTong"
        Me.TabChungTong.SelectedIndex = 0
        Me.TabChungTong.Size = New System.Drawing.Size(464, 525)
        Me.TabChungTong.TabIndex = 350
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TxtJrSuname)
        Me.TabPage1.Controls.Add(Me.TxtJrYuhyung)
        Me.TabPage1.Controls.Add(Me.TxtJrChart)
        Me.TabPage1.Controls.Add(Me.sprJr)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(456, 499)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "처방"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TxtJrSuname
        '
        Me.TxtJrSuname.Location = New System.Drawing.Point(351, 445)
        Me.TxtJrSuname.Name = "TxtJrSuname"
        Me.TxtJrSuname.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtJrSuname.Properties.Appearance.Options.UseFont = True
        Me.TxtJrSuname.Properties.AutoHeight = False
        Me.TxtJrSuname.Size = New System.Drawing.Size(78, 21)
        Me.TxtJrSuname.TabIndex = 350
        Me.TxtJrSuname.Visible = False
        '
        'TxtJrYuhyung
        '
        Me.TxtJrYuhyung.Location = New System.Drawing.Point(351, 418)
        Me.TxtJrYuhyung.Name = "TxtJrYuhyung"
        Me.TxtJrYuhyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtJrYuhyung.Properties.Appearance.Options.UseFont = True
        Me.TxtJrYuhyung.Properties.AutoHeight = False
        Me.TxtJrYuhyung.Size = New System.Drawing.Size(78, 21)
        Me.TxtJrYuhyung.TabIndex = 350
        Me.TxtJrYuhyung.Visible = False
        '
        'TxtJrChart
        '
        Me.TxtJrChart.Location = New System.Drawing.Point(351, 391)
        Me.TxtJrChart.Name = "TxtJrChart"
        Me.TxtJrChart.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtJrChart.Properties.Appearance.Options.UseFont = True
        Me.TxtJrChart.Properties.AutoHeight = False
        Me.TxtJrChart.Size = New System.Drawing.Size(78, 21)
        Me.TxtJrChart.TabIndex = 350
        Me.TxtJrChart.Visible = False
        '
        'sprJr
        '
        Me.sprJr.AccessibleDescription = ""
        Me.sprJr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJr.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.sprJr.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJr.HorizontalScrollBar.Name = ""
        Me.sprJr.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprJr.Location = New System.Drawing.Point(3, 3)
        Me.sprJr.Name = "sprJr"
        NamedStyle11.BackColor = System.Drawing.Color.Empty
        NamedStyle11.ForeColor = System.Drawing.Color.Black
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.Locked = False
        NamedStyle11.NoteStyle = FarPoint.Win.Spread.NoteStyle.StickyNote
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Font = Nothing
        EnhancedColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Name = "EnhancedColumnHeaderRenderer24"
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle12.Renderer = EnhancedColumnHeaderRenderer1
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        NamedStyle13.CellType = FilterBarCellType1
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.Renderer = FilterBarCellType1
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer25.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer25.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer25.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer25.Font = Nothing
        EnhancedColumnHeaderRenderer25.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer25.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedColumnHeaderRenderer25.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer25.Name = "EnhancedColumnHeaderRenderer23"
        EnhancedColumnHeaderRenderer25.TextRotationAngle = 0.0R
        EnhancedColumnHeaderRenderer25.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle14.Renderer = EnhancedColumnHeaderRenderer25
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer12"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle15.Renderer = EnhancedRowHeaderRenderer1
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.Renderer = EnhancedCornerRenderer1
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle17.BackColor = System.Drawing.SystemColors.Window
        NamedStyle17.CellType = GeneralCellType1
        NamedStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle17.Renderer = GeneralCellType1
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJr_Sheet1})
        Me.sprJr.Size = New System.Drawing.Size(450, 493)
        NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle18.Renderer = EnhancedColumnHeaderRenderer25
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle18.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle18
        NamedStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle19.Renderer = EnhancedColumnHeaderRenderer1
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle19.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle19
        NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle20.Renderer = EnhancedCornerRenderer1
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle20.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.CornerDefaultStyle = NamedStyle20
        NamedStyle21.BackColor = System.Drawing.SystemColors.Window
        NamedStyle21.CellType = GeneralCellType1
        NamedStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle21.Renderer = GeneralCellType1
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle21.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.DefaultStyle = NamedStyle21
        NamedStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle22.CellType = FilterBarCellType1
        NamedStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle22.Renderer = FilterBarCellType1
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle22.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle22
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle15
        SpreadSkin1.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin1"
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle15
        SpreadSkin1.ScrollBarRenderer = EnhancedScrollBarRenderer4
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.Black
        StatusBarSkin1.Name = "Office2007"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.Black
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.Black
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.sprJr.Skin = SpreadSkin1
        Me.sprJr.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17})
        Me.sprJr.TabIndex = 323
        Me.sprJr.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        '
        'sprJr_Sheet1
        '
        Me.sprJr_Sheet1.Reset()
        Me.sprJr_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprJr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJr_Sheet1.ColumnCount = 11
        Me.sprJr_Sheet1.RowCount = 0
        Me.sprJr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprJr_Sheet1.ActiveColumnIndex = -1
        Me.sprJr_Sheet1.ActiveRowIndex = -1
        Me.sprJr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "생년월일"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "진"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "피보성명"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "종별"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "사업장기호"
        Me.sprJr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "증번호"
        Me.sprJr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJr_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprJr_Sheet1.Columns.Get(0).Locked = True
        Me.sprJr_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprJr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprJr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprJr_Sheet1.Columns.Get(1).Locked = True
        Me.sprJr_Sheet1.Columns.Get(1).Tag = "유형"
        Me.sprJr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(1).Width = 35.0!
        Me.sprJr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJr_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprJr_Sheet1.Columns.Get(2).Locked = True
        Me.sprJr_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprJr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(3).Label = "생년월일"
        Me.sprJr_Sheet1.Columns.Get(3).Locked = True
        Me.sprJr_Sheet1.Columns.Get(3).Tag = "생년월일"
        Me.sprJr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprJr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(4).Label = "성별"
        Me.sprJr_Sheet1.Columns.Get(4).Locked = True
        Me.sprJr_Sheet1.Columns.Get(4).Tag = "성별"
        Me.sprJr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprJr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(5).Label = "나이"
        Me.sprJr_Sheet1.Columns.Get(5).Locked = True
        Me.sprJr_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprJr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(5).Width = 35.0!
        Me.sprJr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(6).Label = "진"
        Me.sprJr_Sheet1.Columns.Get(6).Locked = True
        Me.sprJr_Sheet1.Columns.Get(6).Tag = "진"
        Me.sprJr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(6).Width = 35.0!
        Me.sprJr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJr_Sheet1.Columns.Get(7).Label = "피보성명"
        Me.sprJr_Sheet1.Columns.Get(7).Locked = True
        Me.sprJr_Sheet1.Columns.Get(7).Tag = "피보성명"
        Me.sprJr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(8).Label = "종별"
        Me.sprJr_Sheet1.Columns.Get(8).Locked = True
        Me.sprJr_Sheet1.Columns.Get(8).Tag = "종별"
        Me.sprJr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(8).Width = 34.0!
        Me.sprJr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJr_Sheet1.Columns.Get(9).Label = "사업장기호"
        Me.sprJr_Sheet1.Columns.Get(9).Locked = True
        Me.sprJr_Sheet1.Columns.Get(9).Tag = "사업장기호"
        Me.sprJr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(9).Width = 100.0!
        Me.sprJr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(10).Label = "증번호"
        Me.sprJr_Sheet1.Columns.Get(10).Locked = True
        Me.sprJr_Sheet1.Columns.Get(10).Tag = "증번호"
        Me.sprJr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.Columns.Get(10).Width = 100.0!
        Me.sprJr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.DefaultStyle.Locked = False
        Me.sprJr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprJr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprJr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprJr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprJr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprJr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprJr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprJr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprJr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TxtEndymd)
        Me.TabPage2.Controls.Add(Me.TxtStartymd)
        Me.TabPage2.Controls.Add(Me.TxtTrSuname)
        Me.TabPage2.Controls.Add(Me.TxtTrChart)
        Me.TabPage2.Controls.Add(Me.SprTr)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(456, 499)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "통원조회"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TxtEndymd
        '
        Me.TxtEndymd.Location = New System.Drawing.Point(341, 444)
        Me.TxtEndymd.Name = "TxtEndymd"
        Me.TxtEndymd.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtEndymd.Properties.Appearance.Options.UseFont = True
        Me.TxtEndymd.Properties.AutoHeight = False
        Me.TxtEndymd.Size = New System.Drawing.Size(78, 21)
        Me.TxtEndymd.TabIndex = 352
        Me.TxtEndymd.Visible = False
        '
        'TxtStartymd
        '
        Me.TxtStartymd.Location = New System.Drawing.Point(341, 417)
        Me.TxtStartymd.Name = "TxtStartymd"
        Me.TxtStartymd.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtStartymd.Properties.Appearance.Options.UseFont = True
        Me.TxtStartymd.Properties.AutoHeight = False
        Me.TxtStartymd.Size = New System.Drawing.Size(78, 21)
        Me.TxtStartymd.TabIndex = 352
        Me.TxtStartymd.Visible = False
        '
        'TxtTrSuname
        '
        Me.TxtTrSuname.Location = New System.Drawing.Point(341, 390)
        Me.TxtTrSuname.Name = "TxtTrSuname"
        Me.TxtTrSuname.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtTrSuname.Properties.Appearance.Options.UseFont = True
        Me.TxtTrSuname.Properties.AutoHeight = False
        Me.TxtTrSuname.Size = New System.Drawing.Size(78, 21)
        Me.TxtTrSuname.TabIndex = 352
        Me.TxtTrSuname.Visible = False
        '
        'TxtTrChart
        '
        Me.TxtTrChart.Location = New System.Drawing.Point(341, 363)
        Me.TxtTrChart.Name = "TxtTrChart"
        Me.TxtTrChart.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.TxtTrChart.Properties.Appearance.Options.UseFont = True
        Me.TxtTrChart.Properties.AutoHeight = False
        Me.TxtTrChart.Size = New System.Drawing.Size(78, 21)
        Me.TxtTrChart.TabIndex = 352
        Me.TxtTrChart.Visible = False
        '
        'SprTr
        '
        Me.SprTr.AccessibleDescription = ""
        Me.SprTr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprTr.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.SprTr.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SprTr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprTr.HorizontalScrollBar.Name = ""
        Me.SprTr.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.SprTr.Location = New System.Drawing.Point(3, 3)
        Me.SprTr.Name = "SprTr"
        NamedStyle29.BackColor = System.Drawing.Color.Empty
        NamedStyle29.ForeColor = System.Drawing.Color.Black
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle29.Locked = False
        NamedStyle29.NoteStyle = FarPoint.Win.Spread.NoteStyle.StickyNote
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle30.Renderer = EnhancedColumnHeaderRenderer1
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle31.CellType = FilterBarCellType1
        NamedStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle31.Renderer = FilterBarCellType1
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle32.Renderer = EnhancedColumnHeaderRenderer25
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle33.Renderer = EnhancedCornerRenderer1
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle34.BackColor = System.Drawing.SystemColors.Window
        NamedStyle34.CellType = GeneralCellType1
        NamedStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle34.Renderer = GeneralCellType1
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprTr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprTr_Sheet1})
        Me.SprTr.Size = New System.Drawing.Size(450, 493)
        SpreadSkin3.ColumnFooterDefaultStyle = NamedStyle18
        SpreadSkin3.ColumnHeaderDefaultStyle = NamedStyle19
        SpreadSkin3.CornerDefaultStyle = NamedStyle20
        SpreadSkin3.DefaultStyle = NamedStyle21
        SpreadSkin3.FilterBarDefaultStyle = NamedStyle22
        SpreadSkin3.FilterBarHeaderDefaultStyle = NamedStyle15
        SpreadSkin3.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer2.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin3.InterfaceRenderer = EnhancedInterfaceRenderer2
        SpreadSkin3.Name = "CustomSkin1"
        SpreadSkin3.RowHeaderDefaultStyle = NamedStyle15
        SpreadSkin3.ScrollBarRenderer = EnhancedScrollBarRenderer6
        SpreadSkin3.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        StatusBarSkin2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        StatusBarSkin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin2.ForeColor = System.Drawing.Color.Black
        StatusBarSkin2.Name = "Office2007"
        StatusBarSkin2.ZoomButtonHoverColor = System.Drawing.Color.Gray
        StatusBarSkin2.ZoomSliderColor = System.Drawing.Color.Black
        StatusBarSkin2.ZoomSliderHoverColor = System.Drawing.Color.Gray
        StatusBarSkin2.ZoomSliderTrackColor = System.Drawing.Color.Black
        SpreadSkin3.StatusBarSkin = StatusBarSkin2
        Me.SprTr.Skin = SpreadSkin3
        Me.SprTr.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle29, NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle15, NamedStyle33, NamedStyle34})
        Me.SprTr.TabIndex = 332
        Me.SprTr.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        '
        'SprTr_Sheet1
        '
        Me.SprTr_Sheet1.Reset()
        Me.SprTr_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.SprTr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprTr_Sheet1.ColumnCount = 6
        Me.SprTr_Sheet1.RowCount = 0
        Me.SprTr_Sheet1.RowHeader.ColumnCount = 0
        Me.SprTr_Sheet1.ActiveColumnIndex = -1
        Me.SprTr_Sheet1.ActiveRowIndex = -1
        Me.SprTr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprTr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprTr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.SprTr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.SprTr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "생년월일"
        Me.SprTr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성별"
        Me.SprTr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "시작일자"
        Me.SprTr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "종료일자"
        Me.SprTr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprTr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprTr_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.SprTr_Sheet1.Columns.Get(0).Locked = True
        Me.SprTr_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.SprTr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(0).Width = 70.0!
        Me.SprTr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprTr_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.SprTr_Sheet1.Columns.Get(1).Locked = True
        Me.SprTr_Sheet1.Columns.Get(1).Tag = "수진자명"
        Me.SprTr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(2).Label = "생년월일"
        Me.SprTr_Sheet1.Columns.Get(2).Locked = True
        Me.SprTr_Sheet1.Columns.Get(2).Tag = "생년월일"
        Me.SprTr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(2).Width = 90.0!
        Me.SprTr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(3).Label = "성별"
        Me.SprTr_Sheet1.Columns.Get(3).Locked = True
        Me.SprTr_Sheet1.Columns.Get(3).Tag = "성별"
        Me.SprTr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(3).Width = 35.0!
        Me.SprTr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(4).Label = "시작일자"
        Me.SprTr_Sheet1.Columns.Get(4).Locked = True
        Me.SprTr_Sheet1.Columns.Get(4).Tag = "시작일자"
        Me.SprTr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(4).Width = 90.0!
        Me.SprTr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(5).Label = "종료일자"
        Me.SprTr_Sheet1.Columns.Get(5).Locked = True
        Me.SprTr_Sheet1.Columns.Get(5).Tag = "종료일자"
        Me.SprTr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.Columns.Get(5).Width = 90.0!
        Me.SprTr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.DefaultStyle.Locked = False
        Me.SprTr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprTr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SprTr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SprTr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprTr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprTr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.SprTr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprTr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.SprTr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.SprTr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprTr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprTr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.SprTr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.SprTr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprTr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprTr_Sheet1.SheetCornerStyle.Locked = False
        Me.SprTr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.SprTr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprTr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SprTr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(461, 36)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 525)
        Me.Splitter1.TabIndex = 351
        Me.Splitter1.TabStop = False
        '
        'frmTongwon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TabChungTong)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PnlTitle)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frmTongwon.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmTongwon"
        Me.Text = "통원종료일등록"
        CType(Me.PnlTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTitle.ResumeLayout(False)
        Me.PnlTitle.PerformLayout()
        CType(Me.dt_Ymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_Ymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dt_eYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_eYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSaupMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBirthday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TxtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.TabChungTong.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtJrSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJrYuhyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJrChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.TxtEndymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStartymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprTr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprTr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
