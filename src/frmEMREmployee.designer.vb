<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEMREmployee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMREmployee))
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
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbBCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel11 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpYmd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEymd = New DevExpress.XtraEditors.DateEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEName = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbUser = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPosition = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StackPanel6 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHpTel = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel7 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMeonheo = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel8 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPost = New DevExpress.XtraEditors.TextEdit()
        Me.cmdPost = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel9 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtJuso = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel10 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUniversity = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHakbun = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtChamgo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSignClear = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSign = New DevExpress.XtraEditors.SimpleButton()
        Me.imgSign = New System.Windows.Forms.PictureBox()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.sprList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList2 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel12 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSeek = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmdSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.TablePanel1 = New DevExpress.Utils.Layout.TablePanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.StackPanel13 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkOnlyDialysis = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSignPad = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.cmbBCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel11.SuspendLayout()
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.cmbUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel6.SuspendLayout()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHpTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel7.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMeonheo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel8.SuspendLayout()
        CType(Me.txtPost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel9.SuspendLayout()
        CType(Me.txtJuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel10.SuspendLayout()
        CType(Me.txtUniversity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHakbun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtChamgo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.imgSign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel12.SuspendLayout()
        CType(Me.txtSeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TablePanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TablePanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.StackPanel13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel13.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkOnlyDialysis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(894, 43)
        Me.PanelControl1.TabIndex = 301
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(127, 39)
        Me.LabelControl1.TabIndex = 100
        Me.LabelControl1.Text = " 처리자 등록"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(570, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(322, 39)
        Me.StackPanel1.TabIndex = 12
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(246, 4)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "종료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Image = CType(resources.GetObject("cmdCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(169, 4)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Tag = "2"
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdDelete.ImageOptions.Image = CType(resources.GetObject("cmdDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(92, 4)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Tag = "1"
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(15, 4)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Tag = "0"
        Me.cmdSave.Text = "저장&S"
        '
        'cmbBCode
        '
        Me.cmbBCode.Location = New System.Drawing.Point(96, 0)
        Me.cmbBCode.Name = "cmbBCode"
        Me.cmbBCode.Properties.AutoHeight = False
        Me.cmbBCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBCode.Size = New System.Drawing.Size(184, 22)
        Me.cmbBCode.TabIndex = 100
        Me.cmbBCode.TabStop = False
        '
        'StackPanel11
        '
        Me.StackPanel11.Controls.Add(Me.LabelControl17)
        Me.StackPanel11.Controls.Add(Me.dtpYmd)
        Me.StackPanel11.Controls.Add(Me.LabelControl18)
        Me.StackPanel11.Controls.Add(Me.dtpEymd)
        Me.StackPanel11.Location = New System.Drawing.Point(3, 0)
        Me.StackPanel11.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel11.Name = "StackPanel11"
        Me.StackPanel11.Size = New System.Drawing.Size(483, 30)
        Me.StackPanel11.TabIndex = 2
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl17.ImageOptions.Image = CType(resources.GetObject("LabelControl17.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl17.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Text = "적용일자"
        '
        'dtpYmd
        '
        Me.dtpYmd.EditValue = Nothing
        Me.dtpYmd.Location = New System.Drawing.Point(96, 3)
        Me.dtpYmd.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Properties.ActionButtonIndex = 1
        Me.dtpYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtpYmd.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dtpYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpYmd.Size = New System.Drawing.Size(144, 24)
        Me.dtpYmd.TabIndex = 100
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl18.ImageOptions.Image = CType(resources.GetObject("LabelControl18.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl18.Location = New System.Drawing.Point(241, 5)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl18.TabIndex = 4
        Me.LabelControl18.Text = "종료일자"
        '
        'dtpEymd
        '
        Me.dtpEymd.EditValue = Nothing
        Me.dtpEymd.Location = New System.Drawing.Point(334, 3)
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Properties.ActionButtonIndex = 1
        Me.dtpEymd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpEymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtpEymd.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.dtpEymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpEymd.Size = New System.Drawing.Size(144, 24)
        Me.dtpEymd.TabIndex = 101
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl3)
        Me.StackPanel3.Controls.Add(Me.txtCode)
        Me.StackPanel3.Location = New System.Drawing.Point(3, 30)
        Me.StackPanel3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(483, 27)
        Me.StackPanel3.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "코드"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(96, 3)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.AutoHeight = False
        Me.txtCode.Size = New System.Drawing.Size(103, 21)
        Me.txtCode.TabIndex = 1
        '
        'StackPanel4
        '
        Me.StackPanel4.Controls.Add(Me.LabelControl4)
        Me.StackPanel4.Controls.Add(Me.txtName)
        Me.StackPanel4.Controls.Add(Me.LabelControl5)
        Me.StackPanel4.Controls.Add(Me.txtEName)
        Me.StackPanel4.Location = New System.Drawing.Point(3, 57)
        Me.StackPanel4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(483, 29)
        Me.StackPanel4.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "이름"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(96, 4)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.AutoHeight = False
        Me.txtName.Size = New System.Drawing.Size(103, 21)
        Me.txtName.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(242, 5)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "영문이름"
        '
        'txtEName
        '
        Me.txtEName.Location = New System.Drawing.Point(335, 4)
        Me.txtEName.Name = "txtEName"
        Me.txtEName.Properties.AutoHeight = False
        Me.txtEName.Size = New System.Drawing.Size(144, 21)
        Me.txtEName.TabIndex = 3
        '
        'StackPanel5
        '
        Me.StackPanel5.Controls.Add(Me.LabelControl6)
        Me.StackPanel5.Controls.Add(Me.cmbUser)
        Me.StackPanel5.Controls.Add(Me.LabelControl7)
        Me.StackPanel5.Controls.Add(Me.cmbPosition)
        Me.StackPanel5.Location = New System.Drawing.Point(3, 86)
        Me.StackPanel5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(483, 32)
        Me.StackPanel5.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "아이디"
        '
        'cmbUser
        '
        Me.cmbUser.Location = New System.Drawing.Point(96, 5)
        Me.cmbUser.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Properties.AutoHeight = False
        Me.cmbUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUser.Size = New System.Drawing.Size(145, 22)
        Me.cmbUser.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(242, 6)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl7.TabIndex = 3
        Me.LabelControl7.Text = "직책"
        Me.LabelControl7.Visible = False
        '
        'cmbPosition
        '
        Me.cmbPosition.Location = New System.Drawing.Point(335, 5)
        Me.cmbPosition.Name = "cmbPosition"
        Me.cmbPosition.Properties.AutoHeight = False
        Me.cmbPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPosition.Size = New System.Drawing.Size(144, 21)
        Me.cmbPosition.TabIndex = 5
        Me.cmbPosition.Visible = False
        '
        'StackPanel6
        '
        Me.StackPanel6.Controls.Add(Me.LabelControl8)
        Me.StackPanel6.Controls.Add(Me.txtTel)
        Me.StackPanel6.Controls.Add(Me.LabelControl9)
        Me.StackPanel6.Controls.Add(Me.txtHpTel)
        Me.StackPanel6.Location = New System.Drawing.Point(3, 118)
        Me.StackPanel6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel6.Name = "StackPanel6"
        Me.StackPanel6.Size = New System.Drawing.Size(483, 31)
        Me.StackPanel6.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "전화번호"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(96, 5)
        Me.txtTel.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(146, 21)
        Me.txtTel.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(243, 6)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl9.TabIndex = 3
        Me.LabelControl9.Text = "휴대폰번호"
        '
        'txtHpTel
        '
        Me.txtHpTel.Location = New System.Drawing.Point(336, 5)
        Me.txtHpTel.Name = "txtHpTel"
        Me.txtHpTel.Properties.AutoHeight = False
        Me.txtHpTel.Size = New System.Drawing.Size(143, 21)
        Me.txtHpTel.TabIndex = 7
        '
        'StackPanel7
        '
        Me.StackPanel7.Controls.Add(Me.LabelControl10)
        Me.StackPanel7.Controls.Add(Me.txtEmail)
        Me.StackPanel7.Controls.Add(Me.LabelControl11)
        Me.StackPanel7.Controls.Add(Me.txtMeonheo)
        Me.StackPanel7.Location = New System.Drawing.Point(3, 149)
        Me.StackPanel7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel7.Name = "StackPanel7"
        Me.StackPanel7.Size = New System.Drawing.Size(483, 31)
        Me.StackPanel7.TabIndex = 7
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl10.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl10.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Text = "이메일"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(96, 5)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(146, 21)
        Me.txtEmail.TabIndex = 8
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(243, 6)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl11.TabIndex = 3
        Me.LabelControl11.Text = "면허번호"
        '
        'txtMeonheo
        '
        Me.txtMeonheo.Location = New System.Drawing.Point(336, 5)
        Me.txtMeonheo.Name = "txtMeonheo"
        Me.txtMeonheo.Properties.AutoHeight = False
        Me.txtMeonheo.Size = New System.Drawing.Size(143, 21)
        Me.txtMeonheo.TabIndex = 9
        '
        'StackPanel8
        '
        Me.StackPanel8.Controls.Add(Me.LabelControl12)
        Me.StackPanel8.Controls.Add(Me.txtPost)
        Me.StackPanel8.Controls.Add(Me.cmdPost)
        Me.StackPanel8.Location = New System.Drawing.Point(3, 180)
        Me.StackPanel8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel8.Name = "StackPanel8"
        Me.StackPanel8.Size = New System.Drawing.Size(483, 32)
        Me.StackPanel8.TabIndex = 8
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl12.ImageOptions.Image = CType(resources.GetObject("LabelControl12.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl12.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "우편번호"
        '
        'txtPost
        '
        Me.txtPost.Location = New System.Drawing.Point(96, 5)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.Properties.AutoHeight = False
        Me.txtPost.Size = New System.Drawing.Size(103, 21)
        Me.txtPost.TabIndex = 10
        '
        'cmdPost
        '
        Me.cmdPost.Location = New System.Drawing.Point(205, 6)
        Me.cmdPost.Name = "cmdPost"
        Me.cmdPost.Size = New System.Drawing.Size(56, 19)
        Me.cmdPost.TabIndex = 11
        Me.cmdPost.Text = "우편번호"
        '
        'StackPanel9
        '
        Me.StackPanel9.Controls.Add(Me.LabelControl13)
        Me.StackPanel9.Controls.Add(Me.txtJuso)
        Me.StackPanel9.Location = New System.Drawing.Point(3, 212)
        Me.StackPanel9.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel9.Name = "StackPanel9"
        Me.StackPanel9.Size = New System.Drawing.Size(483, 32)
        Me.StackPanel9.TabIndex = 9
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Text = "주소"
        '
        'txtJuso
        '
        Me.txtJuso.Location = New System.Drawing.Point(96, 5)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.Properties.AutoHeight = False
        Me.txtJuso.Size = New System.Drawing.Size(383, 21)
        Me.txtJuso.TabIndex = 12
        '
        'StackPanel10
        '
        Me.StackPanel10.Controls.Add(Me.LabelControl14)
        Me.StackPanel10.Controls.Add(Me.txtUniversity)
        Me.StackPanel10.Controls.Add(Me.LabelControl15)
        Me.StackPanel10.Controls.Add(Me.txtHakbun)
        Me.StackPanel10.Location = New System.Drawing.Point(3, 244)
        Me.StackPanel10.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StackPanel10.Name = "StackPanel10"
        Me.StackPanel10.Size = New System.Drawing.Size(483, 28)
        Me.StackPanel10.TabIndex = 10
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "출신학교"
        '
        'txtUniversity
        '
        Me.txtUniversity.Location = New System.Drawing.Point(96, 3)
        Me.txtUniversity.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.txtUniversity.Name = "txtUniversity"
        Me.txtUniversity.Properties.AutoHeight = False
        Me.txtUniversity.Size = New System.Drawing.Size(146, 21)
        Me.txtUniversity.TabIndex = 13
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl15.ImageOptions.Image = CType(resources.GetObject("LabelControl15.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl15.Location = New System.Drawing.Point(243, 4)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl15.TabIndex = 3
        Me.LabelControl15.Text = "학번"
        '
        'txtHakbun
        '
        Me.txtHakbun.Location = New System.Drawing.Point(336, 3)
        Me.txtHakbun.Name = "txtHakbun"
        Me.txtHakbun.Properties.AutoHeight = False
        Me.txtHakbun.Size = New System.Drawing.Size(143, 21)
        Me.txtHakbun.TabIndex = 14
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.txtChamgo)
        Me.PanelControl3.Controls.Add(Me.LabelControl16)
        Me.PanelControl3.Location = New System.Drawing.Point(3, 272)
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(483, 81)
        Me.PanelControl3.TabIndex = 11
        '
        'txtChamgo
        '
        Me.txtChamgo.Location = New System.Drawing.Point(96, 3)
        Me.txtChamgo.Name = "txtChamgo"
        Me.txtChamgo.Properties.AutoHeight = False
        Me.txtChamgo.Size = New System.Drawing.Size(383, 74)
        Me.txtChamgo.TabIndex = 15
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl16.ImageOptions.Image = CType(resources.GetObject("LabelControl16.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl16.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl16.TabIndex = 2
        Me.LabelControl16.Text = "참고사항"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnSignPad)
        Me.PanelControl4.Controls.Add(Me.cmdSignClear)
        Me.PanelControl4.Controls.Add(Me.cmdSign)
        Me.PanelControl4.Controls.Add(Me.imgSign)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Location = New System.Drawing.Point(3, 353)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(482, 105)
        Me.PanelControl4.TabIndex = 12
        '
        'cmdSignClear
        '
        Me.cmdSignClear.Location = New System.Drawing.Point(228, 32)
        Me.cmdSignClear.Name = "cmdSignClear"
        Me.cmdSignClear.Size = New System.Drawing.Size(55, 25)
        Me.cmdSignClear.TabIndex = 17
        Me.cmdSignClear.Text = "초기화"
        '
        'cmdSign
        '
        Me.cmdSign.Location = New System.Drawing.Point(228, 3)
        Me.cmdSign.Name = "cmdSign"
        Me.cmdSign.Size = New System.Drawing.Size(55, 25)
        Me.cmdSign.TabIndex = 16
        Me.cmdSign.Text = "서명조회"
        '
        'imgSign
        '
        Me.imgSign.BackColor = System.Drawing.Color.White
        Me.imgSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgSign.Location = New System.Drawing.Point(96, 3)
        Me.imgSign.Name = "imgSign"
        Me.imgSign.Size = New System.Drawing.Size(115, 99)
        Me.imgSign.TabIndex = 123
        Me.imgSign.TabStop = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl19.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl19.ImageOptions.Image = CType(resources.GetObject("LabelControl19.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl19.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl19.TabIndex = 3
        Me.LabelControl19.Text = "사인"
        '
        'PanelControl5
        '
        Me.TablePanel1.SetColumn(Me.PanelControl5, 0)
        Me.PanelControl5.Controls.Add(Me.SplitContainer1)
        Me.PanelControl5.Controls.Add(Me.LabelControl20)
        Me.PanelControl5.Controls.Add(Me.StackPanel12)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(3, 31)
        Me.PanelControl5.Name = "PanelControl5"
        Me.TablePanel1.SetRow(Me.PanelControl5, 1)
        Me.PanelControl5.Size = New System.Drawing.Size(396, 461)
        Me.PanelControl5.TabIndex = 302
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(2, 60)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.sprList1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.sprList2)
        Me.SplitContainer1.Size = New System.Drawing.Size(392, 399)
        Me.SplitContainer1.SplitterDistance = 198
        Me.SplitContainer1.TabIndex = 304
        '
        'sprList1
        '
        Me.sprList1.AccessibleDescription = "sprList1, Sheet1, Row 0, Column 0, "
        Me.sprList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList1.Location = New System.Drawing.Point(0, 0)
        Me.sprList1.Margin = New System.Windows.Forms.Padding(3, 300, 3, 3)
        Me.sprList1.Name = "sprList1"
        Me.sprList1.RetainSelectionBlock = False
        Me.sprList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList1_Sheet1})
        Me.sprList1.Size = New System.Drawing.Size(392, 198)
        Me.sprList1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList1.TabIndex = 7
        '
        'sprList1_Sheet1
        '
        Me.sprList1_Sheet1.Reset()
        Me.sprList1_Sheet1.SheetName = "Sheet1"
        Me.sprList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList1_Sheet1.ColumnCount = 5
        Me.sprList1_Sheet1.RowCount = 1
        Me.sprList1_Sheet1.RowHeader.ColumnCount = 0
        Me.sprList1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList1_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "부서"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "아이디"
        Me.sprList1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "구분"
        Me.sprList1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprList1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(0).Label = "부서"
        Me.sprList1_Sheet1.Columns.Get(0).Locked = True
        Me.sprList1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(0).Width = 77.0!
        Me.sprList1_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprList1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprList1_Sheet1.Columns.Get(1).Locked = True
        Me.sprList1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(1).Width = 77.0!
        Me.sprList1_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprList1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(2).Label = "이름"
        Me.sprList1_Sheet1.Columns.Get(2).Locked = True
        Me.sprList1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(2).Width = 98.0!
        Me.sprList1_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprList1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(3).Label = "아이디"
        Me.sprList1_Sheet1.Columns.Get(3).Locked = True
        Me.sprList1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(3).Width = 98.0!
        Me.sprList1_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.sprList1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_Sheet1.Columns.Get(4).Label = "구분"
        Me.sprList1_Sheet1.Columns.Get(4).Locked = True
        Me.sprList1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_Sheet1.Columns.Get(4).Width = 52.0!
        Me.sprList1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList1_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprList1_Sheet1.Protect = True
        Me.sprList1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList1_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList2
        '
        Me.sprList2.AccessibleDescription = "sprList2, Sheet1, Row 0, Column 0"
        Me.sprList2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList2.Location = New System.Drawing.Point(0, 0)
        Me.sprList2.Name = "sprList2"
        Me.sprList2.RetainSelectionBlock = False
        Me.sprList2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList2_Sheet1})
        Me.sprList2.Size = New System.Drawing.Size(392, 197)
        Me.sprList2.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList2.TabIndex = 8
        '
        'sprList2_Sheet1
        '
        Me.sprList2_Sheet1.Reset()
        Me.sprList2_Sheet1.SheetName = "Sheet1"
        Me.sprList2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList2_Sheet1.ColumnCount = 8
        Me.sprList2_Sheet1.RowCount = 1
        Me.sprList2_Sheet1.RowHeader.ColumnCount = 0
        Me.sprList2_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList2_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "아이디"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "적용일자"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "종료일자"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "영문이름"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "구분"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "부서"
        Me.sprList2_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "코드"
        Me.sprList2_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList2_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprList2_Sheet1.Columns.Get(0).Locked = True
        Me.sprList2_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(0).Width = 98.0!
        Me.sprList2_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList2_Sheet1.Columns.Get(1).Label = "아이디"
        Me.sprList2_Sheet1.Columns.Get(1).Locked = True
        Me.sprList2_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(1).Width = 98.0!
        Me.sprList2_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(2).Label = "적용일자"
        Me.sprList2_Sheet1.Columns.Get(2).Locked = True
        Me.sprList2_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(2).Width = 77.0!
        Me.sprList2_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(3).Label = "종료일자"
        Me.sprList2_Sheet1.Columns.Get(3).Locked = True
        Me.sprList2_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(3).Width = 77.0!
        Me.sprList2_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList2_Sheet1.Columns.Get(4).Label = "영문이름"
        Me.sprList2_Sheet1.Columns.Get(4).Locked = True
        Me.sprList2_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(4).Width = 81.0!
        Me.sprList2_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList2_Sheet1.Columns.Get(5).Label = "구분"
        Me.sprList2_Sheet1.Columns.Get(5).Locked = True
        Me.sprList2_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(6).Label = "부서"
        Me.sprList2_Sheet1.Columns.Get(6).Locked = True
        Me.sprList2_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList2_Sheet1.Columns.Get(7).Label = "코드"
        Me.sprList2_Sheet1.Columns.Get(7).Locked = True
        Me.sprList2_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList2_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.DefaultStyle.Locked = False
        Me.sprList2_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList2_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList2_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprList2_Sheet1.Protect = True
        Me.sprList2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList2_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList2_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList2_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList2_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList2_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList2_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("맑은 고딕", 12.0!)
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl20.Location = New System.Drawing.Point(2, 34)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(392, 26)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Text = "열람요청 조회"
        '
        'StackPanel12
        '
        Me.StackPanel12.Controls.Add(Me.LabelControl21)
        Me.StackPanel12.Controls.Add(Me.txtSeek)
        Me.StackPanel12.Controls.Add(Me.LabelControl22)
        Me.StackPanel12.Controls.Add(Me.dtpDate)
        Me.StackPanel12.Controls.Add(Me.cmdSeek)
        Me.StackPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel12.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel12.Name = "StackPanel12"
        Me.StackPanel12.Size = New System.Drawing.Size(392, 32)
        Me.StackPanel12.TabIndex = 13
        Me.StackPanel12.TabStop = True
        '
        'LabelControl21
        '
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(10, 4)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(32, 24)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "이름"
        '
        'txtSeek
        '
        Me.txtSeek.Location = New System.Drawing.Point(45, 5)
        Me.txtSeek.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.txtSeek.Name = "txtSeek"
        Me.txtSeek.Properties.AutoHeight = False
        Me.txtSeek.Size = New System.Drawing.Size(72, 21)
        Me.txtSeek.TabIndex = 1
        '
        'LabelControl22
        '
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(130, 4)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(55, 24)
        Me.LabelControl22.TabIndex = 2
        Me.LabelControl22.Text = "기준일자"
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(191, 4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.ActionButtonIndex = 1
        Me.dtpDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpDate.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtpDate.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpDate.Size = New System.Drawing.Size(123, 24)
        Me.dtpDate.TabIndex = 2
        '
        'cmdSeek
        '
        Me.cmdSeek.ImageOptions.Image = CType(resources.GetObject("cmdSeek.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSeek.Location = New System.Drawing.Point(320, 3)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(64, 26)
        Me.cmdSeek.TabIndex = 3
        Me.cmdSeek.Text = "조회"
        '
        'TablePanel1
        '
        Me.TablePanel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TablePanel1.Appearance.Options.UseBackColor = True
        Me.TablePanel1.Columns.AddRange(New DevExpress.Utils.Layout.TablePanelColumn() {New DevExpress.Utils.Layout.TablePanelColumn(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 45.0!), New DevExpress.Utils.Layout.TablePanelColumn(DevExpress.Utils.Layout.TablePanelEntityStyle.Relative, 55.0!)})
        Me.TablePanel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.TablePanel1.Controls.Add(Me.StackPanel13)
        Me.TablePanel1.Controls.Add(Me.PanelControl5)
        Me.TablePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablePanel1.Location = New System.Drawing.Point(0, 43)
        Me.TablePanel1.Name = "TablePanel1"
        Me.TablePanel1.Rows.AddRange(New DevExpress.Utils.Layout.TablePanelRow() {New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.Absolute, 28.0!), New DevExpress.Utils.Layout.TablePanelRow(DevExpress.Utils.Layout.TablePanelEntityStyle.AutoSize, 50.0!)})
        Me.TablePanel1.Size = New System.Drawing.Size(894, 495)
        Me.TablePanel1.TabIndex = 300
        '
        'FlowLayoutPanel1
        '
        Me.TablePanel1.SetColumn(Me.FlowLayoutPanel1, 1)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel11)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelControl3)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelControl4)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(402, 28)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.TablePanel1.SetRow(Me.FlowLayoutPanel1, 1)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(492, 467)
        Me.FlowLayoutPanel1.TabIndex = 8
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'StackPanel13
        '
        Me.TablePanel1.SetColumn(Me.StackPanel13, 1)
        Me.StackPanel13.Controls.Add(Me.LabelControl23)
        Me.StackPanel13.Controls.Add(Me.cmbBCode)
        Me.StackPanel13.Controls.Add(Me.Panel1)
        Me.StackPanel13.Location = New System.Drawing.Point(405, 3)
        Me.StackPanel13.Name = "StackPanel13"
        Me.TablePanel1.SetRow(Me.StackPanel13, 0)
        Me.StackPanel13.Size = New System.Drawing.Size(486, 22)
        Me.StackPanel13.TabIndex = 100
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl23.ImageOptions.Image = CType(resources.GetObject("LabelControl23.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl23.Location = New System.Drawing.Point(3, 1)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(87, 19)
        Me.LabelControl23.TabIndex = 1
        Me.LabelControl23.Text = "부서"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkOnlyDialysis)
        Me.Panel1.Location = New System.Drawing.Point(286, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(194, 27)
        Me.Panel1.TabIndex = 1002
        '
        'chkOnlyDialysis
        '
        Me.chkOnlyDialysis.Location = New System.Drawing.Point(21, 5)
        Me.chkOnlyDialysis.Name = "chkOnlyDialysis"
        Me.chkOnlyDialysis.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkOnlyDialysis.Properties.Appearance.Options.UseFont = True
        Me.chkOnlyDialysis.Properties.Caption = "혈액투석경력 2년이상"
        Me.chkOnlyDialysis.Size = New System.Drawing.Size(170, 19)
        Me.chkOnlyDialysis.TabIndex = 1001
        Me.chkOnlyDialysis.Visible = False
        '
        'btnSignPad
        '
        Me.btnSignPad.Location = New System.Drawing.Point(228, 63)
        Me.btnSignPad.Name = "btnSignPad"
        Me.btnSignPad.Size = New System.Drawing.Size(55, 25)
        Me.btnSignPad.TabIndex = 18
        Me.btnSignPad.Text = "사인패드"
        '
        'frmEMREmployee
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 538)
        Me.Controls.Add(Me.TablePanel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frmEMREmployee.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmEMREmployee"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "처리자등록"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.cmbBCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel11.ResumeLayout(False)
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        CType(Me.cmbUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel6.ResumeLayout(False)
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHpTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel7.ResumeLayout(False)
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMeonheo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel8.ResumeLayout(False)
        CType(Me.txtPost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel9.ResumeLayout(False)
        CType(Me.txtJuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel10.ResumeLayout(False)
        CType(Me.txtUniversity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHakbun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtChamgo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.imgSign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel12.ResumeLayout(False)
        CType(Me.txtSeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TablePanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TablePanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.StackPanel13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel13.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkOnlyDialysis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
