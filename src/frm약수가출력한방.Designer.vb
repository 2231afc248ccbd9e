<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약수가출력한방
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

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm약수가출력한방))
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
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.GalleryContainer2 = New DevComponents.DotNetBar.GalleryContainer()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.pnlMenu = New DevComponents.DotNetBar.PanelEx()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSEcmb = New DevExpress.XtraEditors.PanelControl()
        Me.cmbEnd = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbStart = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlChYmd = New DevExpress.XtraEditors.PanelControl()
        Me.dtiSymd = New DevExpress.XtraEditors.DateEdit()
        Me.dtiEymd = New DevExpress.XtraEditors.DateEdit()
        Me.pnlAge = New DevExpress.XtraEditors.PanelControl()
        Me.txtEage = New DevExpress.XtraEditors.TextEdit()
        Me.cmbEage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSage = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlSEtxt = New DevExpress.XtraEditors.PanelControl()
        Me.txtStart = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnd = New DevExpress.XtraEditors.TextEdit()
        Me.cmdEnd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdStart = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbYak = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbWon = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJungji = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.optKibon1 = New System.Windows.Forms.RadioButton()
        Me.optKibon = New System.Windows.Forms.RadioButton()
        Me.optBigub = New System.Windows.Forms.RadioButton()
        Me.optChYmd = New System.Windows.Forms.RadioButton()
        Me.optYakga = New System.Windows.Forms.RadioButton()
        Me.optYcode = New System.Windows.Forms.RadioButton()
        Me.optHcode = New System.Windows.Forms.RadioButton()
        Me.optMyung = New System.Windows.Forms.RadioButton()
        Me.optCode = New System.Windows.Forms.RadioButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.optPart = New System.Windows.Forms.RadioButton()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtiYmd = New DevExpress.XtraEditors.DateEdit()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdprintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOk = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sprYs = New FarPoint.Win.Spread.FpSpread()
        Me.sprYs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.bar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.pnlMenu.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.pnlSEcmb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEcmb.SuspendLayout()
        CType(Me.cmbEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlChYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChYmd.SuspendLayout()
        CType(Me.dtiSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAge.SuspendLayout()
        CType(Me.txtEage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSEtxt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEtxt.SuspendLayout()
        CType(Me.txtStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJungji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1110, 908)
        Me.UserResizeControl1.TabIndex = 0
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(1110, 908)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'GalleryContainer2
        '
        '
        '
        '
        Me.GalleryContainer2.BackgroundStyle.Class = "RibbonFileMenuColumnTwoContainer"
        Me.GalleryContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer2.EnableGalleryPopup = False
        Me.GalleryContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer2.MinimumSize = New System.Drawing.Size(180, 240)
        Me.GalleryContainer2.MultiLine = False
        Me.GalleryContainer2.Name = "GalleryContainer2"
        Me.GalleryContainer2.PopupUsesStandardScrollbars = False
        '
        '
        '
        Me.GalleryContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem1
        '
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem1.CanCustomize = False
        Me.LabelItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelItem1.Name = "LabelItem1"
        '
        'pnlMenu
        '
        Me.pnlMenu.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMenu.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlMenu.Controls.Add(Me.PanelControl3)
        Me.pnlMenu.Controls.Add(Me.PanelControl2)
        Me.pnlMenu.Controls.Add(Me.LabelControl3)
        Me.pnlMenu.Controls.Add(Me.StackPanel5)
        Me.pnlMenu.Controls.Add(Me.StackPanel4)
        Me.pnlMenu.Controls.Add(Me.StackPanel3)
        Me.pnlMenu.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(0, 37)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(232, 871)
        Me.pnlMenu.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlMenu.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlMenu.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlMenu.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlMenu.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlMenu.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlMenu.Style.GradientAngle = 90
        Me.pnlMenu.TabIndex = 310
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.pnlSEcmb)
        Me.PanelControl3.Controls.Add(Me.pnlChYmd)
        Me.PanelControl3.Controls.Add(Me.pnlAge)
        Me.PanelControl3.Controls.Add(Me.pnlSEtxt)
        Me.PanelControl3.Controls.Add(Me.cmdEnd)
        Me.PanelControl3.Controls.Add(Me.cmdStart)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Controls.Add(Me.cmbYak)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.cmbWon)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Controls.Add(Me.cmbJungji)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 339)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(232, 532)
        Me.PanelControl3.TabIndex = 348
        '
        'pnlSEcmb
        '
        Me.pnlSEcmb.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEcmb.Controls.Add(Me.cmbEnd)
        Me.pnlSEcmb.Controls.Add(Me.cmbStart)
        Me.pnlSEcmb.Location = New System.Drawing.Point(227, 123)
        Me.pnlSEcmb.Name = "pnlSEcmb"
        Me.pnlSEcmb.Size = New System.Drawing.Size(160, 54)
        Me.pnlSEcmb.TabIndex = 32
        Me.pnlSEcmb.Visible = False
        '
        'cmbEnd
        '
        Me.cmbEnd.Location = New System.Drawing.Point(1, 30)
        Me.cmbEnd.Name = "cmbEnd"
        Me.cmbEnd.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbEnd.Properties.Appearance.Options.UseFont = True
        Me.cmbEnd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbEnd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEnd.Properties.AutoHeight = False
        Me.cmbEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEnd.Size = New System.Drawing.Size(150, 23)
        Me.cmbEnd.TabIndex = 16
        '
        'cmbStart
        '
        Me.cmbStart.Location = New System.Drawing.Point(1, 1)
        Me.cmbStart.Name = "cmbStart"
        Me.cmbStart.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbStart.Properties.Appearance.Options.UseFont = True
        Me.cmbStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbStart.Properties.AutoHeight = False
        Me.cmbStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStart.Size = New System.Drawing.Size(150, 23)
        Me.cmbStart.TabIndex = 15
        '
        'pnlChYmd
        '
        Me.pnlChYmd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlChYmd.Controls.Add(Me.dtiSymd)
        Me.pnlChYmd.Controls.Add(Me.dtiEymd)
        Me.pnlChYmd.Location = New System.Drawing.Point(227, 64)
        Me.pnlChYmd.Name = "pnlChYmd"
        Me.pnlChYmd.Size = New System.Drawing.Size(152, 55)
        Me.pnlChYmd.TabIndex = 30
        Me.pnlChYmd.Visible = False
        '
        'dtiSymd
        '
        Me.dtiSymd.EditValue = Nothing
        Me.dtiSymd.Location = New System.Drawing.Point(1, 1)
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Properties.ActionButtonIndex = 2
        Me.dtiSymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiSymd.Properties.Appearance.Options.UseFont = True
        Me.dtiSymd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiSymd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.dtiSymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiSymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiSymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiSymd.Size = New System.Drawing.Size(150, 24)
        Me.dtiSymd.TabIndex = 19
        '
        'dtiEymd
        '
        Me.dtiEymd.EditValue = Nothing
        Me.dtiEymd.Location = New System.Drawing.Point(1, 29)
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Properties.ActionButtonIndex = 2
        Me.dtiEymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiEymd.Properties.Appearance.Options.UseFont = True
        Me.dtiEymd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiEymd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.dtiEymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiEymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiEymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiEymd.Size = New System.Drawing.Size(150, 24)
        Me.dtiEymd.TabIndex = 18
        '
        'pnlAge
        '
        Me.pnlAge.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlAge.Controls.Add(Me.txtEage)
        Me.pnlAge.Controls.Add(Me.cmbEage)
        Me.pnlAge.Controls.Add(Me.txtSage)
        Me.pnlAge.Controls.Add(Me.cmbSage)
        Me.pnlAge.Location = New System.Drawing.Point(227, 6)
        Me.pnlAge.Name = "pnlAge"
        Me.pnlAge.Size = New System.Drawing.Size(160, 53)
        Me.pnlAge.TabIndex = 28
        Me.pnlAge.Visible = False
        '
        'txtEage
        '
        Me.txtEage.Location = New System.Drawing.Point(0, 29)
        Me.txtEage.Name = "txtEage"
        Me.txtEage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEage.Properties.Appearance.Options.UseFont = True
        Me.txtEage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEage.Properties.AutoHeight = False
        Me.txtEage.Size = New System.Drawing.Size(67, 22)
        Me.txtEage.TabIndex = 21
        '
        'cmbEage
        '
        Me.cmbEage.Location = New System.Drawing.Point(70, 29)
        Me.cmbEage.Name = "cmbEage"
        Me.cmbEage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbEage.Properties.Appearance.Options.UseFont = True
        Me.cmbEage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbEage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEage.Properties.AutoHeight = False
        Me.cmbEage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEage.Size = New System.Drawing.Size(82, 23)
        Me.cmbEage.TabIndex = 20
        '
        'txtSage
        '
        Me.txtSage.Location = New System.Drawing.Point(0, 1)
        Me.txtSage.Name = "txtSage"
        Me.txtSage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtSage.Properties.Appearance.Options.UseFont = True
        Me.txtSage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSage.Properties.AutoHeight = False
        Me.txtSage.Size = New System.Drawing.Size(67, 22)
        Me.txtSage.TabIndex = 19
        '
        'cmbSage
        '
        Me.cmbSage.Location = New System.Drawing.Point(70, 1)
        Me.cmbSage.Name = "cmbSage"
        Me.cmbSage.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbSage.Properties.Appearance.Options.UseFont = True
        Me.cmbSage.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSage.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSage.Properties.AutoHeight = False
        Me.cmbSage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSage.Size = New System.Drawing.Size(82, 23)
        Me.cmbSage.TabIndex = 18
        '
        'pnlSEtxt
        '
        Me.pnlSEtxt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEtxt.Controls.Add(Me.txtStart)
        Me.pnlSEtxt.Controls.Add(Me.txtEnd)
        Me.pnlSEtxt.Location = New System.Drawing.Point(73, 93)
        Me.pnlSEtxt.Name = "pnlSEtxt"
        Me.pnlSEtxt.Size = New System.Drawing.Size(152, 52)
        Me.pnlSEtxt.TabIndex = 34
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
        Me.cmdEnd.Location = New System.Drawing.Point(2, 122)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnd.TabIndex = 39
        Me.cmdEnd.Text = "종료자료&W"
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(2, 93)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(65, 23)
        Me.cmdStart.TabIndex = 38
        Me.cmdStart.Text = "시작자료&V"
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
        Me.LabelControl6.Location = New System.Drawing.Point(3, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl6.TabIndex = 36
        Me.LabelControl6.Text = "약가구분"
        '
        'cmbYak
        '
        Me.cmbYak.Location = New System.Drawing.Point(73, 64)
        Me.cmbYak.Name = "cmbYak"
        Me.cmbYak.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYak.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbYak.Properties.AutoHeight = False
        Me.cmbYak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYak.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbYak.Size = New System.Drawing.Size(150, 23)
        Me.cmbYak.TabIndex = 37
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(2, 35)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl5.TabIndex = 33
        Me.LabelControl5.Text = "원내/원외"
        '
        'cmbWon
        '
        Me.cmbWon.Location = New System.Drawing.Point(73, 35)
        Me.cmbWon.Name = "cmbWon"
        Me.cmbWon.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbWon.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbWon.Properties.AutoHeight = False
        Me.cmbWon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWon.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbWon.Size = New System.Drawing.Size(150, 23)
        Me.cmbWon.TabIndex = 35
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(2, 6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 23)
        Me.LabelControl4.TabIndex = 29
        Me.LabelControl4.Text = "중지여부"
        '
        'cmbJungji
        '
        Me.cmbJungji.Location = New System.Drawing.Point(73, 6)
        Me.cmbJungji.Name = "cmbJungji"
        Me.cmbJungji.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbJungji.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbJungji.Properties.AutoHeight = False
        Me.cmbJungji.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJungji.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbJungji.Size = New System.Drawing.Size(150, 23)
        Me.cmbJungji.TabIndex = 31
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.optKibon1)
        Me.PanelControl2.Controls.Add(Me.optKibon)
        Me.PanelControl2.Controls.Add(Me.optBigub)
        Me.PanelControl2.Controls.Add(Me.optChYmd)
        Me.PanelControl2.Controls.Add(Me.optYakga)
        Me.PanelControl2.Controls.Add(Me.optYcode)
        Me.PanelControl2.Controls.Add(Me.optHcode)
        Me.PanelControl2.Controls.Add(Me.optMyung)
        Me.PanelControl2.Controls.Add(Me.optCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 128)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(232, 211)
        Me.PanelControl2.TabIndex = 347
        '
        'optKibon1
        '
        Me.optKibon1.AutoSize = True
        Me.optKibon1.Location = New System.Drawing.Point(7, 190)
        Me.optKibon1.Name = "optKibon1"
        Me.optKibon1.Size = New System.Drawing.Size(115, 16)
        Me.optKibon1.TabIndex = 27
        Me.optKibon1.Text = "의원 기본 데이타"
        Me.optKibon1.UseVisualStyleBackColor = True
        '
        'optKibon
        '
        Me.optKibon.AutoSize = True
        Me.optKibon.Location = New System.Drawing.Point(7, 167)
        Me.optKibon.Name = "optKibon"
        Me.optKibon.Size = New System.Drawing.Size(115, 16)
        Me.optKibon.TabIndex = 26
        Me.optKibon.Text = "병원 기본 데이타"
        Me.optKibon.UseVisualStyleBackColor = True
        '
        'optBigub
        '
        Me.optBigub.AutoSize = True
        Me.optBigub.Location = New System.Drawing.Point(7, 145)
        Me.optBigub.Name = "optBigub"
        Me.optBigub.Size = New System.Drawing.Size(95, 16)
        Me.optBigub.TabIndex = 25
        Me.optBigub.Text = "비급여의약품"
        Me.optBigub.UseVisualStyleBackColor = True
        '
        'optChYmd
        '
        Me.optChYmd.AutoSize = True
        Me.optChYmd.Location = New System.Drawing.Point(7, 123)
        Me.optChYmd.Name = "optChYmd"
        Me.optChYmd.Size = New System.Drawing.Size(95, 16)
        Me.optChYmd.TabIndex = 24
        Me.optChYmd.Text = "적용일자기준"
        Me.optChYmd.UseVisualStyleBackColor = True
        '
        'optYakga
        '
        Me.optYakga.AutoSize = True
        Me.optYakga.Location = New System.Drawing.Point(7, 101)
        Me.optYakga.Name = "optYakga"
        Me.optYakga.Size = New System.Drawing.Size(95, 16)
        Me.optYakga.TabIndex = 23
        Me.optYakga.Text = "약가구분기준"
        Me.optYakga.UseVisualStyleBackColor = True
        '
        'optYcode
        '
        Me.optYcode.AutoSize = True
        Me.optYcode.Location = New System.Drawing.Point(7, 79)
        Me.optYcode.Name = "optYcode"
        Me.optYcode.Size = New System.Drawing.Size(95, 16)
        Me.optYcode.TabIndex = 22
        Me.optYcode.Text = "전산코드기준"
        Me.optYcode.UseVisualStyleBackColor = True
        '
        'optHcode
        '
        Me.optHcode.AutoSize = True
        Me.optHcode.Location = New System.Drawing.Point(7, 56)
        Me.optHcode.Name = "optHcode"
        Me.optHcode.Size = New System.Drawing.Size(83, 16)
        Me.optHcode.TabIndex = 21
        Me.optHcode.Text = "항코드기준"
        Me.optHcode.UseVisualStyleBackColor = True
        '
        'optMyung
        '
        Me.optMyung.AutoSize = True
        Me.optMyung.Location = New System.Drawing.Point(7, 33)
        Me.optMyung.Name = "optMyung"
        Me.optMyung.Size = New System.Drawing.Size(71, 16)
        Me.optMyung.TabIndex = 20
        Me.optMyung.Text = "명칭기준"
        Me.optMyung.UseVisualStyleBackColor = True
        '
        'optCode
        '
        Me.optCode.AutoSize = True
        Me.optCode.Checked = True
        Me.optCode.Location = New System.Drawing.Point(7, 10)
        Me.optCode.Name = "optCode"
        Me.optCode.Size = New System.Drawing.Size(71, 16)
        Me.optCode.TabIndex = 19
        Me.optCode.TabStop = True
        Me.optCode.Text = "코드기준"
        Me.optCode.UseVisualStyleBackColor = True
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(0, 96)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(232, 32)
        Me.LabelControl3.TabIndex = 346
        Me.LabelControl3.Text = "출력기준"
        '
        'StackPanel5
        '
        Me.StackPanel5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel5.Controls.Add(Me.optAll)
        Me.StackPanel5.Controls.Add(Me.optPart)
        Me.StackPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel5.Location = New System.Drawing.Point(0, 64)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(232, 32)
        Me.StackPanel5.TabIndex = 345
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Location = New System.Drawing.Point(3, 8)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 2
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'optPart
        '
        Me.optPart.AutoSize = True
        Me.optPart.Checked = True
        Me.optPart.Location = New System.Drawing.Point(93, 8)
        Me.optPart.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.optPart.Name = "optPart"
        Me.optPart.Size = New System.Drawing.Size(47, 16)
        Me.optPart.TabIndex = 3
        Me.optPart.TabStop = True
        Me.optPart.Text = "부분"
        Me.optPart.UseVisualStyleBackColor = True
        '
        'StackPanel4
        '
        Me.StackPanel4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel4.Controls.Add(Me.LabelControl2)
        Me.StackPanel4.Controls.Add(Me.cmbGubun)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel4.Location = New System.Drawing.Point(0, 32)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(232, 32)
        Me.StackPanel4.TabIndex = 344
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 23)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "진 료 실"
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(68, 4)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbGubun.Properties.Appearance.Options.UseFont = True
        Me.cmbGubun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGubun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGubun.Properties.AutoHeight = False
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGubun.Size = New System.Drawing.Size(150, 23)
        Me.cmbGubun.TabIndex = 2
        '
        'StackPanel3
        '
        Me.StackPanel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.StackPanel3.Controls.Add(Me.LabelControl1)
        Me.StackPanel3.Controls.Add(Me.dtiYmd)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(232, 32)
        Me.StackPanel3.TabIndex = 343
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
        Me.dtiYmd.EditValue = Nothing
        Me.dtiYmd.Location = New System.Drawing.Point(68, 4)
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Properties.ActionButtonIndex = 1
        Me.dtiYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtiYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiYmd.Properties.Appearance.Options.UseFont = True
        Me.dtiYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.dtiYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiYmd.Size = New System.Drawing.Size(150, 24)
        Me.dtiYmd.TabIndex = 2
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(550, 12)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(0, 12)
        Me.lblSize.TabIndex = 6
        Me.lblSize.Visible = False
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblSize)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1110, 37)
        Me.pnlTop.TabIndex = 338
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(365, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Visible = False
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.cmdExcel)
        Me.StackPanel2.Controls.Add(Me.cmdPrint)
        Me.StackPanel2.Controls.Add(Me.cmdprintPreview)
        Me.StackPanel2.Controls.Add(Me.cmdPrtSet)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(316, 33)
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
        'cmdprintPreview
        '
        Me.cmdprintPreview.Appearance.Options.UseFont = True
        Me.cmdprintPreview.ImageOptions.Image = CType(resources.GetObject("cmdprintPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdprintPreview.Location = New System.Drawing.Point(155, 1)
        Me.cmdprintPreview.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdprintPreview.Name = "cmdprintPreview"
        Me.cmdprintPreview.Size = New System.Drawing.Size(75, 30)
        Me.cmdprintPreview.TabIndex = 102
        Me.cmdprintPreview.Text = "미리보기"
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
        Me.StackPanel1.Controls.Add(Me.cmdOk)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(872, 2)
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
        'cmdOk
        '
        Me.cmdOk.Appearance.Options.UseFont = True
        Me.cmdOk.ImageOptions.Image = CType(resources.GetObject("cmdOk.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOk.Location = New System.Drawing.Point(6, 1)
        Me.cmdOk.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 30)
        Me.cmdOk.TabIndex = 104
        Me.cmdOk.Text = "시작&A"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.sprYs)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(237, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(873, 853)
        Me.PanelControl1.TabIndex = 339
        '
        'sprYs
        '
        Me.sprYs.AccessibleDescription = "sprYs, Sheet1, Row 0, Column 0, "
        Me.sprYs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYs.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprYs.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYs.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer1.ArrowColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer1.ArrowHoveredColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer1.ArrowSelectedColor = System.Drawing.Color.Navy
        EnhancedScrollBarRenderer1.ButtonBackgroundColor = System.Drawing.Color.LightSteelBlue
        EnhancedScrollBarRenderer1.ButtonBorderColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer1.ButtonHoveredBackgroundColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer1.ButtonHoveredBorderColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer1.ButtonSelectedBackgroundColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer1.ButtonSelectedBorderColor = System.Drawing.Color.LightSteelBlue
        EnhancedScrollBarRenderer1.TrackBarBackgroundColor = System.Drawing.Color.LightSkyBlue
        EnhancedScrollBarRenderer1.TrackBarSelectedBackgroundColor = System.Drawing.Color.SteelBlue
        Me.sprYs.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprYs.Location = New System.Drawing.Point(2, 2)
        Me.sprYs.Name = "sprYs"
        Me.sprYs.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYs_Sheet1})
        Me.sprYs.Size = New System.Drawing.Size(869, 849)
        Me.sprYs.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.ArcticSea
        Me.sprYs.TabIndex = 6
        '
        'sprYs_Sheet1
        '
        Me.sprYs_Sheet1.Reset()
        Me.sprYs_Sheet1.SheetName = "Sheet1"
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYs_Sheet1.ColumnCount = 18
        Me.sprYs_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYs_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprYs_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderArcticSea"
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerArcticSea"
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "사용명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "항"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "목"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "약"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "적용일자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "보단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "자단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "일단가"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "퇴장"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "예"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "보"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "자"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "산"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "분류"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "제약회사"
        Me.sprYs_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderArcticSea"
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.sprYs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(2).Label = "사용명칭"
        Me.sprYs_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Width = 250.0!
        Me.sprYs_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(3).Label = "수"
        Me.sprYs_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(4).Label = "항"
        Me.sprYs_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(4).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(5).Label = "목"
        Me.sprYs_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(5).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(6).Label = "약"
        Me.sprYs_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(6).Width = 24.0!
        Me.sprYs_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(7).Label = "적용일자"
        Me.sprYs_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(8).CellType = NumberCellType1
        Me.sprYs_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(8).Label = "보단가"
        Me.sprYs_Sheet1.Columns.Get(8).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(9).CellType = NumberCellType2
        Me.sprYs_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(9).Label = "자단가"
        Me.sprYs_Sheet1.Columns.Get(9).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(10).CellType = NumberCellType3
        Me.sprYs_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(10).Label = "일단가"
        Me.sprYs_Sheet1.Columns.Get(10).Width = 75.0!
        Me.sprYs_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYs_Sheet1.Columns.Get(11).Label = "퇴장"
        Me.sprYs_Sheet1.Columns.Get(11).Width = 70.0!
        Me.sprYs_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(12).Label = "예"
        Me.sprYs_Sheet1.Columns.Get(12).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(13).Label = "보"
        Me.sprYs_Sheet1.Columns.Get(13).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(14).Label = "자"
        Me.sprYs_Sheet1.Columns.Get(14).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(15).Label = "산"
        Me.sprYs_Sheet1.Columns.Get(15).Width = 30.0!
        Me.sprYs_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(16).Label = "분류"
        Me.sprYs_Sheet1.Columns.Get(16).Width = 35.0!
        Me.sprYs_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(17).Label = "제약회사"
        Me.sprYs_Sheet1.Columns.Get(17).Width = 65.0!
        Me.sprYs_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarArcticSea"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderArcticSea"
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprYs_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYs_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderArcticSea"
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYs_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprYs_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYs_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYs_Sheet1.SheetCornerStyle.Parent = "CornerArcticSea"
        Me.sprYs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(232, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 871)
        Me.Splitter1.TabIndex = 340
        Me.Splitter1.TabStop = False
        '
        'bar
        '
        Me.bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bar.Location = New System.Drawing.Point(237, 890)
        Me.bar.Name = "bar"
        Me.bar.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.bar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.bar.Properties.NullText = "teas"
        Me.bar.Properties.PercentView = False
        Me.bar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.bar.Properties.ShowTitle = True
        Me.bar.ShowProgressInTaskBar = True
        Me.bar.Size = New System.Drawing.Size(873, 18)
        Me.bar.TabIndex = 344
        Me.bar.Visible = False
        '
        'frm약수가출력한방
        '
        Me.ClientSize = New System.Drawing.Size(1110, 908)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.bar)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frm약수가출력한방.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm약수가출력한방"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "한방약수가출력"
        Me.Text = "한방약수가출력"
        Me.pnlMenu.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.pnlSEcmb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEcmb.ResumeLayout(False)
        CType(Me.cmbEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlChYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChYmd.ResumeLayout(False)
        CType(Me.dtiSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAge.ResumeLayout(False)
        CType(Me.txtEage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSEtxt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEtxt.ResumeLayout(False)
        CType(Me.txtStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJungji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        Me.StackPanel5.PerformLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.sprYs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
