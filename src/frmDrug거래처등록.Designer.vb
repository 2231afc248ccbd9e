<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDrug거래처등록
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDrug거래처등록))
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtUserName = New DevExpress.XtraEditors.TextEdit()
        Me.txtHptlNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIndutyCd = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.sprSiteList = New FarPoint.Win.Spread.FpSpread()
        Me.sprSiteList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeek = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSeekCode = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.txtBigo = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel6 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddname = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBsshSeqNo = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel8 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.dtiLymd = New DevExpress.XtraEditors.DateEdit()
        Me.StackPanel9 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDamdang = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel10 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel11 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBunji = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel12 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtJuso = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel13 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.mskPost = New System.Windows.Forms.MaskedTextBox()
        Me.cmdPost = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel14 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUptae = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUpjong = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel15 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDaepyo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.mskSiteNo = New System.Windows.Forms.MaskedTextBox()
        Me.StackPanel16 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHptlNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndutyCd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSiteList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSiteList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.cmbSeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeekCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtBigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel6.SuspendLayout()
        CType(Me.txtAddname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.txtBsshSeqNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel8.SuspendLayout()
        CType(Me.OpenDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiLymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiLymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel9.SuspendLayout()
        CType(Me.txtDamdang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel10.SuspendLayout()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel11.SuspendLayout()
        CType(Me.txtBunji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel12.SuspendLayout()
        CType(Me.txtJuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel13.SuspendLayout()
        CType(Me.StackPanel14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel14.SuspendLayout()
        CType(Me.txtUptae.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpjong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel15.SuspendLayout()
        CType(Me.txtDaepyo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel16.SuspendLayout()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Controls.Add(Me.StackPanel2)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(867, 37)
        Me.pnlTop.TabIndex = 470
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(543, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(322, 33)
        Me.StackPanel1.TabIndex = 354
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
        Me.StackPanel2.TabIndex = 354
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
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtUserName)
        Me.PanelControl1.Controls.Add(Me.txtHptlNo)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtIndutyCd)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.sprSiteList)
        Me.PanelControl1.Controls.Add(Me.StackPanel3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(392, 454)
        Me.PanelControl1.TabIndex = 471
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(257, 357)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Properties.AutoHeight = False
        Me.txtUserName.Size = New System.Drawing.Size(100, 21)
        Me.txtUserName.TabIndex = 8
        Me.txtUserName.Visible = False
        '
        'txtHptlNo
        '
        Me.txtHptlNo.Location = New System.Drawing.Point(257, 411)
        Me.txtHptlNo.Name = "txtHptlNo"
        Me.txtHptlNo.Properties.AutoHeight = False
        Me.txtHptlNo.Size = New System.Drawing.Size(114, 21)
        Me.txtHptlNo.TabIndex = 6
        Me.txtHptlNo.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(165, 411)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "요양기관기호"
        Me.LabelControl4.Visible = False
        '
        'txtIndutyCd
        '
        Me.txtIndutyCd.Location = New System.Drawing.Point(257, 386)
        Me.txtIndutyCd.Name = "txtIndutyCd"
        Me.txtIndutyCd.Properties.AutoHeight = False
        Me.txtIndutyCd.Size = New System.Drawing.Size(100, 21)
        Me.txtIndutyCd.TabIndex = 4
        Me.txtIndutyCd.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(165, 386)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "업종코드"
        Me.LabelControl3.Visible = False
        '
        'sprSiteList
        '
        Me.sprSiteList.AccessibleDescription = ""
        Me.sprSiteList.Dock = System.Windows.Forms.DockStyle.Fill
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSiteList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSiteList.HorizontalScrollBar.Name = ""
        Me.sprSiteList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprSiteList.Location = New System.Drawing.Point(2, 32)
        Me.sprSiteList.Name = "sprSiteList"
        Me.sprSiteList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSiteList_Sheet1})
        Me.sprSiteList.Size = New System.Drawing.Size(388, 420)
        Me.sprSiteList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSiteList.TabIndex = 2
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSiteList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSiteList.VerticalScrollBar.Name = ""
        Me.sprSiteList.VerticalScrollBar.Renderer = FlatScrollBarRenderer1
        '
        'sprSiteList_Sheet1
        '
        Me.sprSiteList_Sheet1.Reset()
        Me.sprSiteList_Sheet1.SheetName = "Sheet1"
        Me.sprSiteList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSiteList_Sheet1.ColumnCount = 7
        Me.sprSiteList_Sheet1.RowCount = 0
        Me.sprSiteList_Sheet1.ActiveColumnIndex = -1
        Me.sprSiteList_Sheet1.ActiveRowIndex = -1
        Me.sprSiteList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSiteList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "대표자"
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "사업자번호"
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "업태"
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "업종"
        Me.sprSiteList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "사용자"
        Me.sprSiteList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.Columns.Get(0).CellType = TextCellType11
        Me.sprSiteList_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSiteList_Sheet1.Columns.Get(0).Width = 55.0!
        Me.sprSiteList_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprSiteList_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprSiteList_Sheet1.Columns.Get(1).Width = 125.0!
        Me.sprSiteList_Sheet1.Columns.Get(2).CellType = TextCellType4
        Me.sprSiteList_Sheet1.Columns.Get(2).Label = "대표자"
        Me.sprSiteList_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprSiteList_Sheet1.Columns.Get(3).CellType = TextCellType5
        Me.sprSiteList_Sheet1.Columns.Get(3).Label = "사업자번호"
        Me.sprSiteList_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprSiteList_Sheet1.Columns.Get(4).CellType = TextCellType6
        Me.sprSiteList_Sheet1.Columns.Get(4).Label = "업태"
        Me.sprSiteList_Sheet1.Columns.Get(4).Width = 65.0!
        Me.sprSiteList_Sheet1.Columns.Get(5).CellType = TextCellType3
        Me.sprSiteList_Sheet1.Columns.Get(5).Label = "업종"
        Me.sprSiteList_Sheet1.Columns.Get(5).Width = 65.0!
        Me.sprSiteList_Sheet1.Columns.Get(6).CellType = TextCellType2
        Me.sprSiteList_Sheet1.Columns.Get(6).Label = "사용자"
        Me.sprSiteList_Sheet1.Columns.Get(6).Width = 65.0!
        Me.sprSiteList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.DefaultStyle.Locked = False
        Me.sprSiteList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSiteList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSiteList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSiteList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSiteList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSiteList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSiteList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSiteList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSiteList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSiteList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSiteList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.LabelControl1)
        Me.StackPanel3.Controls.Add(Me.cmbSeek)
        Me.StackPanel3.Controls.Add(Me.LabelControl2)
        Me.StackPanel3.Controls.Add(Me.txtSeekCode)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel3.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(388, 30)
        Me.StackPanel3.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 22)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "방법"
        '
        'cmbSeek
        '
        Me.cmbSeek.Location = New System.Drawing.Point(57, 4)
        Me.cmbSeek.Name = "cmbSeek"
        Me.cmbSeek.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.cmbSeek.Properties.Appearance.Options.UseFont = True
        Me.cmbSeek.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSeek.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSeek.Properties.AutoHeight = False
        Me.cmbSeek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeek.Size = New System.Drawing.Size(89, 22)
        Me.cmbSeek.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(152, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 22)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "조회"
        '
        'txtSeekCode
        '
        Me.txtSeekCode.Location = New System.Drawing.Point(206, 4)
        Me.txtSeekCode.Name = "txtSeekCode"
        Me.txtSeekCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSeekCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSeekCode.Properties.AutoHeight = False
        Me.txtSeekCode.Size = New System.Drawing.Size(181, 21)
        Me.txtSeekCode.TabIndex = 3
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(395, 37)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(472, 454)
        Me.PanelControl2.TabIndex = 472
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.PanelControl5)
        Me.PanelControl4.Controls.Add(Me.StackPanel6)
        Me.PanelControl4.Controls.Add(Me.StackPanel5)
        Me.PanelControl4.Controls.Add(Me.StackPanel8)
        Me.PanelControl4.Controls.Add(Me.StackPanel9)
        Me.PanelControl4.Controls.Add(Me.StackPanel10)
        Me.PanelControl4.Controls.Add(Me.StackPanel11)
        Me.PanelControl4.Controls.Add(Me.StackPanel12)
        Me.PanelControl4.Controls.Add(Me.StackPanel13)
        Me.PanelControl4.Controls.Add(Me.StackPanel14)
        Me.PanelControl4.Controls.Add(Me.StackPanel15)
        Me.PanelControl4.Controls.Add(Me.StackPanel16)
        Me.PanelControl4.Controls.Add(Me.StackPanel4)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 32)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(468, 420)
        Me.PanelControl4.TabIndex = 1
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.txtBigo)
        Me.PanelControl5.Controls.Add(Me.LabelControl21)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 303)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(468, 118)
        Me.PanelControl5.TabIndex = 12
        '
        'txtBigo
        '
        Me.txtBigo.Location = New System.Drawing.Point(98, 2)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBigo.Size = New System.Drawing.Size(363, 113)
        Me.txtBigo.TabIndex = 18
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl21.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl21.ImageOptions.Image = CType(resources.GetObject("LabelControl21.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl21.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl21.TabIndex = 13
        Me.LabelControl21.Text = "비고"
        '
        'StackPanel6
        '
        Me.StackPanel6.Controls.Add(Me.LabelControl20)
        Me.StackPanel6.Controls.Add(Me.txtAddname)
        Me.StackPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel6.Location = New System.Drawing.Point(0, 278)
        Me.StackPanel6.Name = "StackPanel6"
        Me.StackPanel6.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel6.TabIndex = 11
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl20.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl20.ImageOptions.Image = CType(resources.GetObject("LabelControl20.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl20.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl20.TabIndex = 12
        Me.LabelControl20.Text = "추가명칭"
        '
        'txtAddname
        '
        Me.txtAddname.Location = New System.Drawing.Point(98, 2)
        Me.txtAddname.Name = "txtAddname"
        Me.txtAddname.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtAddname.Properties.Appearance.Options.UseFont = True
        Me.txtAddname.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAddname.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAddname.Properties.AutoHeight = False
        Me.txtAddname.Size = New System.Drawing.Size(363, 21)
        Me.txtAddname.TabIndex = 17
        '
        'StackPanel5
        '
        Me.StackPanel5.Controls.Add(Me.LabelControl19)
        Me.StackPanel5.Controls.Add(Me.txtBsshSeqNo)
        Me.StackPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel5.Location = New System.Drawing.Point(0, 250)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(468, 28)
        Me.StackPanel5.TabIndex = 10
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("돋움", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl19.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl19.ImageOptions.Image = CType(resources.GetObject("LabelControl19.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl19.Location = New System.Drawing.Point(3, 0)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(92, 27)
        Me.LabelControl19.TabIndex = 18
        Me.LabelControl19.Text = "마약류취급자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식별번호"
        '
        'txtBsshSeqNo
        '
        Me.txtBsshSeqNo.Location = New System.Drawing.Point(98, 3)
        Me.txtBsshSeqNo.Name = "txtBsshSeqNo"
        Me.txtBsshSeqNo.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtBsshSeqNo.Properties.Appearance.Options.UseFont = True
        Me.txtBsshSeqNo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBsshSeqNo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBsshSeqNo.Properties.AutoHeight = False
        Me.txtBsshSeqNo.Size = New System.Drawing.Size(118, 21)
        Me.txtBsshSeqNo.TabIndex = 16
        Me.txtBsshSeqNo.Visible = False
        '
        'StackPanel8
        '
        Me.StackPanel8.Controls.Add(Me.LabelControl17)
        Me.StackPanel8.Controls.Add(Me.OpenDate)
        Me.StackPanel8.Controls.Add(Me.LabelControl18)
        Me.StackPanel8.Controls.Add(Me.dtiLymd)
        Me.StackPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel8.Location = New System.Drawing.Point(0, 225)
        Me.StackPanel8.Name = "StackPanel8"
        Me.StackPanel8.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel8.TabIndex = 9
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl17.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl17.ImageOptions.Image = CType(resources.GetObject("LabelControl17.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl17.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl17.TabIndex = 17
        Me.LabelControl17.Text = "사용일자"
        '
        'OpenDate
        '
        Me.OpenDate.EditValue = Nothing
        Me.OpenDate.Location = New System.Drawing.Point(98, 0)
        Me.OpenDate.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.OpenDate.Name = "dtiFymd"
        Me.OpenDate.Properties.ActionButtonIndex = 1
        Me.OpenDate.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.OpenDate.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.OpenDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject7, SerializableAppearanceObject8, SerializableAppearanceObject9, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OpenDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OpenDate.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.OpenDate.Size = New System.Drawing.Size(132, 24)
        Me.OpenDate.TabIndex = 14
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl18.ImageOptions.Image = CType(resources.GetObject("LabelControl18.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl18.Location = New System.Drawing.Point(230, 2)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl18.TabIndex = 18
        Me.LabelControl18.Text = "종료일자"
        '
        'dtiLymd
        '
        Me.dtiLymd.EditValue = Nothing
        Me.dtiLymd.Location = New System.Drawing.Point(325, 0)
        Me.dtiLymd.Name = "dtiLymd"
        Me.dtiLymd.Properties.ActionButtonIndex = 2
        Me.dtiLymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiLymd.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.dtiLymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, SerializableAppearanceObject5, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiLymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiLymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiLymd.Size = New System.Drawing.Size(136, 24)
        Me.dtiLymd.TabIndex = 19
        '
        'StackPanel9
        '
        Me.StackPanel9.Controls.Add(Me.LabelControl16)
        Me.StackPanel9.Controls.Add(Me.txtDamdang)
        Me.StackPanel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel9.Location = New System.Drawing.Point(0, 200)
        Me.StackPanel9.Name = "StackPanel9"
        Me.StackPanel9.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel9.TabIndex = 8
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl16.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl16.ImageOptions.Image = CType(resources.GetObject("LabelControl16.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl16.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl16.TabIndex = 16
        Me.LabelControl16.Text = "담당자"
        '
        'txtDamdang
        '
        Me.txtDamdang.Location = New System.Drawing.Point(98, 2)
        Me.txtDamdang.Name = "txtDamdang"
        Me.txtDamdang.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtDamdang.Properties.Appearance.Options.UseFont = True
        Me.txtDamdang.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDamdang.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDamdang.Properties.AutoHeight = False
        Me.txtDamdang.Size = New System.Drawing.Size(132, 21)
        Me.txtDamdang.TabIndex = 13
        '
        'StackPanel10
        '
        Me.StackPanel10.Controls.Add(Me.LabelControl14)
        Me.StackPanel10.Controls.Add(Me.txtTel)
        Me.StackPanel10.Controls.Add(Me.LabelControl15)
        Me.StackPanel10.Controls.Add(Me.txtFax)
        Me.StackPanel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel10.Location = New System.Drawing.Point(0, 175)
        Me.StackPanel10.Name = "StackPanel10"
        Me.StackPanel10.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel10.TabIndex = 7
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl14.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl14.TabIndex = 14
        Me.LabelControl14.Text = "전화번호"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(98, 2)
        Me.txtTel.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTel.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(132, 21)
        Me.txtTel.TabIndex = 11
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl15.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl15.ImageOptions.Image = CType(resources.GetObject("LabelControl15.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl15.Location = New System.Drawing.Point(230, 2)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl15.TabIndex = 16
        Me.LabelControl15.Text = "팩스번호"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(325, 2)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFax.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Size = New System.Drawing.Size(136, 21)
        Me.txtFax.TabIndex = 12
        '
        'StackPanel11
        '
        Me.StackPanel11.Controls.Add(Me.LabelControl13)
        Me.StackPanel11.Controls.Add(Me.txtBunji)
        Me.StackPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel11.Location = New System.Drawing.Point(0, 150)
        Me.StackPanel11.Name = "StackPanel11"
        Me.StackPanel11.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel11.TabIndex = 6
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl13.TabIndex = 10
        Me.LabelControl13.Text = "상세주소"
        '
        'txtBunji
        '
        Me.txtBunji.Location = New System.Drawing.Point(98, 2)
        Me.txtBunji.Name = "txtBunji"
        Me.txtBunji.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtBunji.Properties.Appearance.Options.UseFont = True
        Me.txtBunji.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBunji.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBunji.Properties.AutoHeight = False
        Me.txtBunji.Size = New System.Drawing.Size(363, 21)
        Me.txtBunji.TabIndex = 10
        '
        'StackPanel12
        '
        Me.StackPanel12.Controls.Add(Me.LabelControl12)
        Me.StackPanel12.Controls.Add(Me.txtJuso)
        Me.StackPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel12.Location = New System.Drawing.Point(0, 125)
        Me.StackPanel12.Name = "StackPanel12"
        Me.StackPanel12.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel12.TabIndex = 5
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl12.ImageOptions.Image = CType(resources.GetObject("LabelControl12.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl12.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl12.TabIndex = 8
        Me.LabelControl12.Text = "주소"
        '
        'txtJuso
        '
        Me.txtJuso.Location = New System.Drawing.Point(98, 2)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtJuso.Properties.Appearance.Options.UseFont = True
        Me.txtJuso.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJuso.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtJuso.Properties.AutoHeight = False
        Me.txtJuso.Size = New System.Drawing.Size(363, 21)
        Me.txtJuso.TabIndex = 9
        '
        'StackPanel13
        '
        Me.StackPanel13.Controls.Add(Me.LabelControl11)
        Me.StackPanel13.Controls.Add(Me.mskPost)
        Me.StackPanel13.Controls.Add(Me.cmdPost)
        Me.StackPanel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel13.Location = New System.Drawing.Point(0, 100)
        Me.StackPanel13.Name = "StackPanel13"
        Me.StackPanel13.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel13.TabIndex = 4
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl11.TabIndex = 11
        Me.LabelControl11.Text = "우편번호"
        '
        'mskPost
        '
        Me.mskPost.Location = New System.Drawing.Point(98, 2)
        Me.mskPost.Mask = "000-000"
        Me.mskPost.Name = "mskPost"
        Me.mskPost.Size = New System.Drawing.Size(51, 21)
        Me.mskPost.TabIndex = 7
        Me.mskPost.Tag = "-h"
        '
        'cmdPost
        '
        Me.cmdPost.ImageOptions.Image = CType(resources.GetObject("cmdPost.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPost.Location = New System.Drawing.Point(155, 2)
        Me.cmdPost.Name = "cmdPost"
        Me.cmdPost.Size = New System.Drawing.Size(75, 21)
        Me.cmdPost.TabIndex = 8
        Me.cmdPost.Text = "조회"
        '
        'StackPanel14
        '
        Me.StackPanel14.Controls.Add(Me.LabelControl9)
        Me.StackPanel14.Controls.Add(Me.txtUptae)
        Me.StackPanel14.Controls.Add(Me.LabelControl10)
        Me.StackPanel14.Controls.Add(Me.txtUpjong)
        Me.StackPanel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel14.Location = New System.Drawing.Point(0, 75)
        Me.StackPanel14.Name = "StackPanel14"
        Me.StackPanel14.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel14.TabIndex = 3
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl9.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl9.TabIndex = 10
        Me.LabelControl9.Text = "업태"
        '
        'txtUptae
        '
        Me.txtUptae.Location = New System.Drawing.Point(98, 2)
        Me.txtUptae.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.txtUptae.Name = "txtUptae"
        Me.txtUptae.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtUptae.Properties.Appearance.Options.UseFont = True
        Me.txtUptae.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUptae.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUptae.Properties.AutoHeight = False
        Me.txtUptae.Size = New System.Drawing.Size(132, 21)
        Me.txtUptae.TabIndex = 5
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl10.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl10.Location = New System.Drawing.Point(230, 2)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl10.TabIndex = 12
        Me.LabelControl10.Text = "업종"
        '
        'txtUpjong
        '
        Me.txtUpjong.Location = New System.Drawing.Point(325, 2)
        Me.txtUpjong.Name = "txtUpjong"
        Me.txtUpjong.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtUpjong.Properties.Appearance.Options.UseFont = True
        Me.txtUpjong.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUpjong.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUpjong.Properties.AutoHeight = False
        Me.txtUpjong.Size = New System.Drawing.Size(136, 21)
        Me.txtUpjong.TabIndex = 6
        '
        'StackPanel15
        '
        Me.StackPanel15.Controls.Add(Me.LabelControl7)
        Me.StackPanel15.Controls.Add(Me.txtDaepyo)
        Me.StackPanel15.Controls.Add(Me.LabelControl8)
        Me.StackPanel15.Controls.Add(Me.mskSiteNo)
        Me.StackPanel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel15.Location = New System.Drawing.Point(0, 50)
        Me.StackPanel15.Name = "StackPanel15"
        Me.StackPanel15.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel15.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "대표자성명"
        '
        'txtDaepyo
        '
        Me.txtDaepyo.Location = New System.Drawing.Point(98, 2)
        Me.txtDaepyo.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.txtDaepyo.Name = "txtDaepyo"
        Me.txtDaepyo.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtDaepyo.Properties.Appearance.Options.UseFont = True
        Me.txtDaepyo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDaepyo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDaepyo.Properties.AutoHeight = False
        Me.txtDaepyo.Size = New System.Drawing.Size(132, 21)
        Me.txtDaepyo.TabIndex = 3
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl8.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(230, 2)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "사업자번호"
        '
        'mskSiteNo
        '
        Me.mskSiteNo.Location = New System.Drawing.Point(325, 2)
        Me.mskSiteNo.Mask = "000-00-00000"
        Me.mskSiteNo.Name = "mskSiteNo"
        Me.mskSiteNo.Size = New System.Drawing.Size(136, 21)
        Me.mskSiteNo.TabIndex = 4
        Me.mskSiteNo.Tag = "-h"
        '
        'StackPanel16
        '
        Me.StackPanel16.Controls.Add(Me.LabelControl6)
        Me.StackPanel16.Controls.Add(Me.txtName)
        Me.StackPanel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel16.Location = New System.Drawing.Point(0, 25)
        Me.StackPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.StackPanel16.Name = "StackPanel16"
        Me.StackPanel16.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel16.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "거래처명칭"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(98, 2)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtName.Properties.Appearance.Options.UseFont = True
        Me.txtName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtName.Properties.AutoHeight = False
        Me.txtName.Size = New System.Drawing.Size(363, 21)
        Me.txtName.TabIndex = 2
        '
        'StackPanel4
        '
        Me.StackPanel4.Controls.Add(Me.LabelControl5)
        Me.StackPanel4.Controls.Add(Me.txtCode)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel4.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(468, 25)
        Me.StackPanel4.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 21)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "거래처코드"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(98, 2)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCode.Properties.AutoHeight = False
        Me.txtCode.Size = New System.Drawing.Size(51, 21)
        Me.txtCode.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(468, 30)
        Me.PanelControl3.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(392, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 454)
        Me.Splitter1.TabIndex = 473
        Me.Splitter1.TabStop = False
        '
        'frmDrug거래처등록
        '
        Me.ClientSize = New System.Drawing.Size(867, 491)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frmDrug거래처등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmDrug거래처등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "약수가등록"
        Me.Text = "거래처등록"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHptlNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIndutyCd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSiteList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSiteList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.cmbSeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeekCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.txtBigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel6.ResumeLayout(False)
        CType(Me.txtAddname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        CType(Me.txtBsshSeqNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel8.ResumeLayout(False)
        CType(Me.OpenDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiLymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiLymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel9.ResumeLayout(False)
        CType(Me.txtDamdang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel10.ResumeLayout(False)
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel11.ResumeLayout(False)
        CType(Me.txtBunji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel12.ResumeLayout(False)
        CType(Me.txtJuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel13.ResumeLayout(False)
        Me.StackPanel13.PerformLayout()
        CType(Me.StackPanel14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel14.ResumeLayout(False)
        CType(Me.txtUptae.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpjong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel15.ResumeLayout(False)
        Me.StackPanel15.PerformLayout()
        CType(Me.txtDaepyo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel16.ResumeLayout(False)
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
