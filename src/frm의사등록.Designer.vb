<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm의사등록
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
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm의사등록))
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
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.ofdSignSearch = New System.Windows.Forms.OpenFileDialog()
        Me.pbSign = New System.Windows.Forms.PictureBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.SprDC = New FarPoint.Win.Spread.FpSpread()
        Me.SprDC_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me._cmdJikCall2 = New DevExpress.XtraEditors.DropDownButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSignPad = New DevExpress.XtraEditors.SimpleButton()
        Me.chkGumjin = New DevExpress.XtraEditors.CheckEdit()
        Me.txtUniversity = New DevExpress.XtraEditors.TextEdit()
        Me.lblEtc6 = New DevExpress.XtraEditors.LabelControl()
        Me._pbSeal = New System.Windows.Forms.PictureBox()
        Me.cmbBuBCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPostAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtJinryogye = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtc4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtc2_1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEtc2 = New DevExpress.XtraEditors.TextEdit()
        Me.chkChuna = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSkwamok = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbKwamok = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbKind = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtJong = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMeonheo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMyung = New DevExpress.XtraEditors.TextEdit()
        Me.cmdJikReset = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdimgReset = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdJikCall = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSignCall = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dtiYmd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtc10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtc1 = New DevExpress.XtraEditors.TextEdit()
        Me.dtiJungji = New DevExpress.XtraEditors.DateEdit()
        Me.txtHakbun = New DevExpress.XtraEditors.TextEdit()
        Me.chkOnlyDialysis = New DevExpress.XtraEditors.CheckEdit()
        Me.cbEtc3 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me._txtPostSecond = New DevExpress.XtraEditors.TextEdit()
        Me.txtPost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtc5 = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtHptel = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSaup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.lblGubun = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblinfo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDrugenckey = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDrugkey = New DevExpress.XtraEditors.TextEdit()
        CType(Me.pbSign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprDC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprDC_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkGumjin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUniversity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._pbSeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBuBCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPostAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJinryogye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtc2_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChuna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSkwamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKwamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMeonheo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtc10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiJungji.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiJungji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHakbun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnlyDialysis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEtc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._txtPostSecond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHptel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDrugenckey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDrugkey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ofdSignSearch
        '
        Me.ofdSignSearch.FileName = "OpenFileDialog1"
        '
        'pbSign
        '
        Me.pbSign.BackColor = System.Drawing.Color.White
        Me.pbSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSign.ForeColor = System.Drawing.Color.Black
        Me.pbSign.Location = New System.Drawing.Point(629, 51)
        Me.pbSign.Name = "pbSign"
        Me.pbSign.Size = New System.Drawing.Size(120, 110)
        Me.pbSign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbSign.TabIndex = 296
        Me.pbSign.TabStop = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'SprDC
        '
        Me.SprDC.AccessibleDescription = "SprDC, Sheet1, Row 0, Column 0, "
        Me.SprDC.BackColor = System.Drawing.Color.White
        Me.SprDC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprDC.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SprDC.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprDC.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprDC.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.SprDC.Location = New System.Drawing.Point(0, 480)
        Me.SprDC.Name = "SprDC"
        Me.SprDC.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprDC_Sheet1})
        Me.SprDC.Size = New System.Drawing.Size(771, 234)
        Me.SprDC.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprDC.TabIndex = 324
        Me.SprDC.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprDC.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprDC.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'SprDC_Sheet1
        '
        Me.SprDC_Sheet1.Reset()
        Me.SprDC_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.SprDC_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprDC_Sheet1.ColumnCount = 16
        Me.SprDC_Sheet1.RowCount = 100
        Me.SprDC_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprDC_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "사"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "시작일자"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "의사명"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "면허번호"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "과목"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "종별"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "종료일자"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "전화번호"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "휴대폰"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "이메일"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "우편"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "번지"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "대학"
        Me.SprDC_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "학번"
        Me.SprDC_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.SprDC_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(0).Label = "사"
        Me.SprDC_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(0).Width = 22.0!
        Me.SprDC_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.SprDC_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(1).Label = "시작일자"
        Me.SprDC_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(1).Width = 69.0!
        Me.SprDC_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.SprDC_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(2).Label = "명칭"
        Me.SprDC_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(2).Width = 70.0!
        Me.SprDC_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.SprDC_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(3).Label = "의사명"
        Me.SprDC_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.SprDC_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(4).Label = "면허번호"
        Me.SprDC_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(5).CellType = TextCellType6
        Me.SprDC_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(5).Label = "과목"
        Me.SprDC_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(6).CellType = TextCellType7
        Me.SprDC_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(6).Label = "종별"
        Me.SprDC_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(6).Width = 35.0!
        Me.SprDC_Sheet1.Columns.Get(7).CellType = TextCellType8
        Me.SprDC_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(7).Label = "진"
        Me.SprDC_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(7).Width = 20.0!
        Me.SprDC_Sheet1.Columns.Get(8).CellType = TextCellType9
        Me.SprDC_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(8).Label = "종료일자"
        Me.SprDC_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(8).Width = 69.0!
        Me.SprDC_Sheet1.Columns.Get(9).CellType = TextCellType10
        Me.SprDC_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(9).Label = "전화번호"
        Me.SprDC_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(9).Width = 100.0!
        Me.SprDC_Sheet1.Columns.Get(10).CellType = TextCellType11
        Me.SprDC_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(10).Label = "휴대폰"
        Me.SprDC_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(10).Width = 110.0!
        Me.SprDC_Sheet1.Columns.Get(11).CellType = TextCellType12
        Me.SprDC_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(11).Label = "이메일"
        Me.SprDC_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(11).Width = 100.0!
        Me.SprDC_Sheet1.Columns.Get(12).CellType = TextCellType13
        Me.SprDC_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(12).Label = "우편"
        Me.SprDC_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(12).Width = 53.0!
        Me.SprDC_Sheet1.Columns.Get(13).CellType = TextCellType14
        Me.SprDC_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(13).Label = "번지"
        Me.SprDC_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(13).Width = 195.0!
        Me.SprDC_Sheet1.Columns.Get(14).CellType = TextCellType15
        Me.SprDC_Sheet1.Columns.Get(14).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(14).Label = "대학"
        Me.SprDC_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(14).Width = 45.0!
        Me.SprDC_Sheet1.Columns.Get(15).CellType = TextCellType16
        Me.SprDC_Sheet1.Columns.Get(15).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.SprDC_Sheet1.Columns.Get(15).Label = "학번"
        Me.SprDC_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprDC_Sheet1.Columns.Get(15).Width = 45.0!
        Me.SprDC_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.DefaultStyle.Locked = False
        Me.SprDC_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprDC_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprDC_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.SprDC_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprDC_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.SprDC_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.SprDC_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.SprDC_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprDC_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprDC_Sheet1.SheetCornerStyle.Locked = False
        Me.SprDC_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprDC_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprDC_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        'Formulas and custom names unloaded with A1 reference style
        Me.SprDC_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(771, 37)
        Me.PanelControl1.TabIndex = 331
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.cmdExcel)
        Me.StackPanel2.Controls.Add(Me.cmdPrint)
        Me.StackPanel2.Controls.Add(Me.cmdPreview)
        Me.StackPanel2.Controls.Add(Me.cmdPrtSet)
        Me.StackPanel2.Controls.Add(Me._cmdJikCall2)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(419, 33)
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
        '_cmdJikCall2
        '
        Me._cmdJikCall2.Appearance.Options.UseFont = True
        Me._cmdJikCall2.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me._cmdJikCall2.ImageOptions.Image = CType(resources.GetObject("cmdJC.ImageOptions.Image"), System.Drawing.Image)
        Me._cmdJikCall2.Location = New System.Drawing.Point(309, 1)
        Me._cmdJikCall2.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me._cmdJikCall2.Name = "cmdJC"
        Me._cmdJikCall2.Size = New System.Drawing.Size(97, 30)
        Me._cmdJikCall2.TabIndex = 104
        Me._cmdJikCall2.Text = "휴진등록"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(447, 2)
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
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl28)
        Me.PanelControl2.Controls.Add(Me.txtDrugenckey)
        Me.PanelControl2.Controls.Add(Me.LabelControl29)
        Me.PanelControl2.Controls.Add(Me.txtDrugkey)
        Me.PanelControl2.Controls.Add(Me.btnSignPad)
        Me.PanelControl2.Controls.Add(Me.chkGumjin)
        Me.PanelControl2.Controls.Add(Me.txtUniversity)
        Me.PanelControl2.Controls.Add(Me.lblEtc6)
        Me.PanelControl2.Controls.Add(Me._pbSeal)
        Me.PanelControl2.Controls.Add(Me.cmbBuBCode)
        Me.PanelControl2.Controls.Add(Me.txtPostAddress)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.txtJinryogye)
        Me.PanelControl2.Controls.Add(Me.LabelControl15)
        Me.PanelControl2.Controls.Add(Me.txtEtc4)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.txtEtc2_1)
        Me.PanelControl2.Controls.Add(Me.txtEtc2)
        Me.PanelControl2.Controls.Add(Me.chkChuna)
        Me.PanelControl2.Controls.Add(Me.cmbSkwamok)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.cmbKwamok)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.cmbType)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.cmbKind)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.txtJong)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.txtMeonheo)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.txtName)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.txtMyung)
        Me.PanelControl2.Controls.Add(Me.cmdJikReset)
        Me.PanelControl2.Controls.Add(Me.cmdimgReset)
        Me.PanelControl2.Controls.Add(Me.cmdSearch)
        Me.PanelControl2.Controls.Add(Me.cmdJikCall)
        Me.PanelControl2.Controls.Add(Me.cmdSignCall)
        Me.PanelControl2.Controls.Add(Me.LabelControl27)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.dtiYmd)
        Me.PanelControl2.Controls.Add(Me.LabelControl23)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Controls.Add(Me.LabelControl26)
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.LabelControl20)
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Controls.Add(Me.LabelControl19)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.txtEtc10)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.txtEtc1)
        Me.PanelControl2.Controls.Add(Me.dtiJungji)
        Me.PanelControl2.Controls.Add(Me.txtHakbun)
        Me.PanelControl2.Controls.Add(Me.chkOnlyDialysis)
        Me.PanelControl2.Controls.Add(Me.cbEtc3)
        Me.PanelControl2.Controls.Add(Me.txtEmail)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me._txtPostSecond)
        Me.PanelControl2.Controls.Add(Me.txtPost)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.txtEtc5)
        Me.PanelControl2.Controls.Add(Me.cmbCode)
        Me.PanelControl2.Controls.Add(Me.txtHptel)
        Me.PanelControl2.Controls.Add(Me.cmbSaup)
        Me.PanelControl2.Controls.Add(Me.txtTel)
        Me.PanelControl2.Controls.Add(Me.lblGubun)
        Me.PanelControl2.Controls.Add(Me.pbSign)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(771, 443)
        Me.PanelControl2.TabIndex = 332
        '
        'btnSignPad
        '
        Me.btnSignPad.Location = New System.Drawing.Point(569, 22)
        Me.btnSignPad.Name = "btnSignPad"
        Me.btnSignPad.Size = New System.Drawing.Size(58, 23)
        Me.btnSignPad.TabIndex = 1003
        Me.btnSignPad.Text = "사인패드"
        '
        'chkGumjin
        '
        Me.chkGumjin.Location = New System.Drawing.Point(678, 416)
        Me.chkGumjin.Name = "chkGumjin"
        Me.chkGumjin.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkGumjin.Properties.Appearance.Options.UseFont = True
        Me.chkGumjin.Properties.Caption = "검진"
        Me.chkGumjin.Size = New System.Drawing.Size(51, 19)
        Me.chkGumjin.TabIndex = 1001
        Me.chkGumjin.Visible = False
        '
        'txtUniversity
        '
        Me.txtUniversity.Location = New System.Drawing.Point(423, 325)
        Me.txtUniversity.Name = "txtUniversity"
        Me.txtUniversity.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtUniversity.Properties.Appearance.Options.UseFont = True
        Me.txtUniversity.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUniversity.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUniversity.Properties.AutoHeight = False
        Me.txtUniversity.Size = New System.Drawing.Size(142, 22)
        Me.txtUniversity.TabIndex = 25
        '
        'lblEtc6
        '
        Me.lblEtc6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.lblEtc6.Appearance.Options.UseFont = True
        Me.lblEtc6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblEtc6.Location = New System.Drawing.Point(776, 339)
        Me.lblEtc6.Name = "lblEtc6"
        Me.lblEtc6.Size = New System.Drawing.Size(75, 25)
        Me.lblEtc6.TabIndex = 327
        '
        '_pbSeal
        '
        Me._pbSeal.BackColor = System.Drawing.Color.White
        Me._pbSeal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._pbSeal.ForeColor = System.Drawing.Color.Black
        Me._pbSeal.Location = New System.Drawing.Point(630, 212)
        Me._pbSeal.Name = "pbJik"
        Me._pbSeal.Size = New System.Drawing.Size(120, 110)
        Me._pbSeal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._pbSeal.TabIndex = 326
        Me._pbSeal.TabStop = False
        '
        'cmbBuBCode
        '
        Me.cmbBuBCode.Location = New System.Drawing.Point(425, 412)
        Me.cmbBuBCode.Name = "cmbBuBCode"
        Me.cmbBuBCode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbBuBCode.Properties.Appearance.Options.UseFont = True
        Me.cmbBuBCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbBuBCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBuBCode.Properties.AutoHeight = False
        Me.cmbBuBCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBuBCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBuBCode.Size = New System.Drawing.Size(140, 23)
        Me.cmbBuBCode.TabIndex = 28
        '
        'txtPostAddress
        '
        Me.txtPostAddress.Location = New System.Drawing.Point(423, 207)
        Me.txtPostAddress.Name = "txtPostAddress"
        Me.txtPostAddress.Size = New System.Drawing.Size(200, 82)
        Me.txtPostAddress.TabIndex = 23
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl16.ImageOptions.Image = CType(resources.GetObject("LabelControl16.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl16.Location = New System.Drawing.Point(168, 363)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(64, 24)
        Me.LabelControl16.TabIndex = 323
        Me.LabelControl16.Text = "진료계"
        '
        'txtJinryogye
        '
        Me.txtJinryogye.Location = New System.Drawing.Point(238, 363)
        Me.txtJinryogye.Name = "txtJinryogye"
        Me.txtJinryogye.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtJinryogye.Properties.Appearance.Options.UseFont = True
        Me.txtJinryogye.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJinryogye.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtJinryogye.Properties.AutoHeight = False
        Me.txtJinryogye.Size = New System.Drawing.Size(54, 22)
        Me.txtJinryogye.TabIndex = 15
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl15.ImageOptions.Image = CType(resources.GetObject("LabelControl15.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl15.Location = New System.Drawing.Point(11, 363)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl15.TabIndex = 321
        Me.LabelControl15.Text = "전문의번호"
        '
        'txtEtc4
        '
        Me.txtEtc4.Location = New System.Drawing.Point(102, 363)
        Me.txtEtc4.Name = "txtEtc4"
        Me.txtEtc4.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEtc4.Properties.Appearance.Options.UseFont = True
        Me.txtEtc4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtc4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtc4.Properties.AutoHeight = False
        Me.txtEtc4.Size = New System.Drawing.Size(64, 22)
        Me.txtEtc4.TabIndex = 14
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(11, 336)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl14.TabIndex = 319
        Me.LabelControl14.Text = "주민번호"
        '
        'txtEtc2_1
        '
        Me.txtEtc2_1.Location = New System.Drawing.Point(199, 335)
        Me.txtEtc2_1.Name = "txtEtc2_1"
        Me.txtEtc2_1.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEtc2_1.Properties.Appearance.Options.UseFont = True
        Me.txtEtc2_1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtc2_1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtc2_1.Properties.AutoHeight = False
        Me.txtEtc2_1.Size = New System.Drawing.Size(93, 22)
        Me.txtEtc2_1.TabIndex = 13
        '
        'txtEtc2
        '
        Me.txtEtc2.Location = New System.Drawing.Point(102, 335)
        Me.txtEtc2.Name = "txtEtc2"
        Me.txtEtc2.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEtc2.Properties.Appearance.Options.UseFont = True
        Me.txtEtc2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtc2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtc2.Properties.AutoHeight = False
        Me.txtEtc2.Size = New System.Drawing.Size(93, 22)
        Me.txtEtc2.TabIndex = 12
        '
        'chkChuna
        '
        Me.chkChuna.Location = New System.Drawing.Point(182, 248)
        Me.chkChuna.Name = "chkChuna"
        Me.chkChuna.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkChuna.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkChuna.Properties.Appearance.Options.UseFont = True
        Me.chkChuna.Properties.Appearance.Options.UseForeColor = True
        Me.chkChuna.Properties.Caption = "추나요법시행"
        Me.chkChuna.Size = New System.Drawing.Size(108, 19)
        Me.chkChuna.TabIndex = 317
        '
        'cmbSkwamok
        '
        Me.cmbSkwamok.Location = New System.Drawing.Point(102, 305)
        Me.cmbSkwamok.Name = "cmbSkwamok"
        Me.cmbSkwamok.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbSkwamok.Properties.Appearance.Options.UseFont = True
        Me.cmbSkwamok.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSkwamok.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSkwamok.Properties.AutoHeight = False
        Me.cmbSkwamok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkwamok.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkwamok.Size = New System.Drawing.Size(190, 23)
        Me.cmbSkwamok.TabIndex = 11
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(11, 305)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl13.TabIndex = 315
        Me.LabelControl13.Text = "세부과목"
        '
        'cmbKwamok
        '
        Me.cmbKwamok.Location = New System.Drawing.Point(102, 274)
        Me.cmbKwamok.Name = "cmbKwamok"
        Me.cmbKwamok.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbKwamok.Properties.Appearance.Options.UseFont = True
        Me.cmbKwamok.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKwamok.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbKwamok.Properties.AutoHeight = False
        Me.cmbKwamok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbKwamok.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbKwamok.Size = New System.Drawing.Size(190, 23)
        Me.cmbKwamok.TabIndex = 10
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl12.ImageOptions.Image = CType(resources.GetObject("LabelControl12.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl12.Location = New System.Drawing.Point(11, 276)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl12.TabIndex = 313
        Me.LabelControl12.Text = "진료과목"
        '
        'cmbType
        '
        Me.cmbType.EnterMoveNextControl = True
        Me.cmbType.Location = New System.Drawing.Point(103, 246)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbType.Properties.Appearance.Options.UseFont = True
        Me.cmbType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbType.Properties.AutoHeight = False
        Me.cmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbType.Size = New System.Drawing.Size(74, 23)
        Me.cmbType.TabIndex = 9
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(12, 247)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl11.TabIndex = 311
        Me.LabelControl11.Text = "근무형태"
        '
        'cmbKind
        '
        Me.cmbKind.Location = New System.Drawing.Point(102, 217)
        Me.cmbKind.Name = "cmbKind"
        Me.cmbKind.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbKind.Properties.Appearance.Options.UseFont = True
        Me.cmbKind.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKind.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbKind.Properties.AutoHeight = False
        Me.cmbKind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbKind.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbKind.Size = New System.Drawing.Size(190, 23)
        Me.cmbKind.TabIndex = 8
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl10.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl10.Location = New System.Drawing.Point(11, 218)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl10.TabIndex = 309
        Me.LabelControl10.Text = "면허종류"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(11, 186)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl9.TabIndex = 307
        Me.LabelControl9.Text = "면허종별"
        '
        'txtJong
        '
        Me.txtJong.Location = New System.Drawing.Point(102, 187)
        Me.txtJong.Name = "txtJong"
        Me.txtJong.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtJong.Properties.Appearance.Options.UseFont = True
        Me.txtJong.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJong.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtJong.Properties.AutoHeight = False
        Me.txtJong.Size = New System.Drawing.Size(190, 22)
        Me.txtJong.TabIndex = 7
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(11, 156)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl8.TabIndex = 305
        Me.LabelControl8.Text = "면허번호"
        '
        'txtMeonheo
        '
        Me.txtMeonheo.Location = New System.Drawing.Point(102, 156)
        Me.txtMeonheo.Name = "txtMeonheo"
        Me.txtMeonheo.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtMeonheo.Properties.Appearance.Options.UseFont = True
        Me.txtMeonheo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMeonheo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMeonheo.Properties.AutoHeight = False
        Me.txtMeonheo.Size = New System.Drawing.Size(190, 22)
        Me.txtMeonheo.TabIndex = 6
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(11, 127)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl7.TabIndex = 303
        Me.LabelControl7.Text = "의사성명"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(102, 126)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtName.Properties.Appearance.Options.UseFont = True
        Me.txtName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtName.Properties.AutoHeight = False
        Me.txtName.Size = New System.Drawing.Size(190, 22)
        Me.txtName.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(11, 97)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl6.TabIndex = 301
        Me.LabelControl6.Text = "진료실명칭"
        '
        'txtMyung
        '
        Me.txtMyung.Location = New System.Drawing.Point(102, 96)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtMyung.Properties.Appearance.Options.UseFont = True
        Me.txtMyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMyung.Properties.AutoHeight = False
        Me.txtMyung.Size = New System.Drawing.Size(190, 22)
        Me.txtMyung.TabIndex = 4
        '
        'cmdJikReset
        '
        Me.cmdJikReset.Location = New System.Drawing.Point(691, 187)
        Me.cmdJikReset.Name = "cmdJikReset"
        Me.cmdJikReset.Size = New System.Drawing.Size(58, 23)
        Me.cmdJikReset.TabIndex = 299
        Me.cmdJikReset.Text = "초기화"
        '
        'cmdimgReset
        '
        Me.cmdimgReset.Location = New System.Drawing.Point(691, 22)
        Me.cmdimgReset.Name = "cmdimgReset"
        Me.cmdimgReset.Size = New System.Drawing.Size(58, 23)
        Me.cmdimgReset.TabIndex = 299
        Me.cmdimgReset.Text = "초기화"
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(541, 173)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(82, 24)
        Me.cmdSearch.TabIndex = 22
        Me.cmdSearch.Text = "조회(&V)"
        '
        'cmdJikCall
        '
        Me.cmdJikCall.Location = New System.Drawing.Point(629, 187)
        Me.cmdJikCall.Name = "cmdJikCall"
        Me.cmdJikCall.Size = New System.Drawing.Size(58, 23)
        Me.cmdJikCall.TabIndex = 298
        Me.cmdJikCall.Text = "직인조회"
        '
        'cmdSignCall
        '
        Me.cmdSignCall.Location = New System.Drawing.Point(629, 22)
        Me.cmdSignCall.Name = "cmdSignCall"
        Me.cmdSignCall.Size = New System.Drawing.Size(58, 23)
        Me.cmdSignCall.TabIndex = 298
        Me.cmdSignCall.Text = "서명조회"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseTextOptions = True
        Me.LabelControl27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl27.ImageOptions.Image = CType(resources.GetObject("LabelControl27.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl27.Location = New System.Drawing.Point(629, 167)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl27.TabIndex = 297
        Me.LabelControl27.Text = "직인 등록"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(629, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl5.TabIndex = 297
        Me.LabelControl5.Text = "서명 등록"
        '
        'dtiYmd
        '
        Me.dtiYmd.EditValue = Nothing
        Me.dtiYmd.Location = New System.Drawing.Point(102, 65)
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Properties.ActionButtonIndex = 1
        Me.dtiYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtiYmd.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiYmd.Properties.Appearance.Options.UseFont = True
        Me.dtiYmd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiYmd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dtiYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiYmd.Size = New System.Drawing.Size(190, 22)
        Me.dtiYmd.TabIndex = 3
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl23.ImageOptions.Image = CType(resources.GetObject("LabelControl23.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl23.Location = New System.Drawing.Point(311, 384)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(96, 23)
        Me.LabelControl23.TabIndex = 10
        Me.LabelControl23.Text = "기타코드"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl22.ImageOptions.Image = CType(resources.GetObject("LabelControl22.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl22.Location = New System.Drawing.Point(311, 357)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(96, 23)
        Me.LabelControl22.TabIndex = 10
        Me.LabelControl22.Text = "참고"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl26.ImageOptions.Image = CType(resources.GetObject("LabelControl26.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl26.Location = New System.Drawing.Point(311, 413)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(97, 24)
        Me.LabelControl26.TabIndex = 10
        Me.LabelControl26.Text = "부서"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl25.ImageOptions.Image = CType(resources.GetObject("LabelControl25.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl25.Location = New System.Drawing.Point(569, 325)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(55, 24)
        Me.LabelControl25.TabIndex = 10
        Me.LabelControl25.Text = "학번"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl21.ImageOptions.Image = CType(resources.GetObject("LabelControl21.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl21.Location = New System.Drawing.Point(311, 327)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(96, 23)
        Me.LabelControl21.TabIndex = 10
        Me.LabelControl21.Text = "출신대학"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl20.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl20.ImageOptions.Image = CType(resources.GetObject("LabelControl20.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl20.Location = New System.Drawing.Point(311, 296)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(96, 23)
        Me.LabelControl20.TabIndex = 10
        Me.LabelControl20.Text = "이메일주소"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl24.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl24.ImageOptions.Image = CType(resources.GetObject("LabelControl24.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl24.Location = New System.Drawing.Point(311, 207)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl24.TabIndex = 10
        Me.LabelControl24.Text = "주 소"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl19.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl19.ImageOptions.Image = CType(resources.GetObject("LabelControl19.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl19.Location = New System.Drawing.Point(311, 174)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl19.TabIndex = 10
        Me.LabelControl19.Text = "우편번호"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl18.ImageOptions.Image = CType(resources.GetObject("LabelControl18.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl18.Location = New System.Drawing.Point(311, 142)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl18.TabIndex = 10
        Me.LabelControl18.Text = "영문의사성명"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl17.ImageOptions.Image = CType(resources.GetObject("LabelControl17.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl17.Location = New System.Drawing.Point(311, 116)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl17.TabIndex = 10
        Me.LabelControl17.Text = "휴대폰"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(311, 84)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "전화번호"
        '
        'txtEtc10
        '
        Me.txtEtc10.Location = New System.Drawing.Point(423, 384)
        Me.txtEtc10.Name = "txtEtc10"
        Me.txtEtc10.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEtc10.Properties.Appearance.Options.UseFont = True
        Me.txtEtc10.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtc10.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtc10.Properties.AutoHeight = False
        Me.txtEtc10.Size = New System.Drawing.Size(142, 22)
        Me.txtEtc10.TabIndex = 27
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(11, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "시작일자"
        '
        'txtEtc1
        '
        Me.txtEtc1.Location = New System.Drawing.Point(423, 356)
        Me.txtEtc1.Name = "txtEtc1"
        Me.txtEtc1.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEtc1.Properties.Appearance.Options.UseFont = True
        Me.txtEtc1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtc1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtc1.Properties.AutoHeight = False
        Me.txtEtc1.Size = New System.Drawing.Size(336, 22)
        Me.txtEtc1.TabIndex = 26
        '
        'dtiJungji
        '
        Me.dtiJungji.EditValue = Nothing
        Me.dtiJungji.Location = New System.Drawing.Point(423, 54)
        Me.dtiJungji.Name = "dtiJungji"
        Me.dtiJungji.Properties.ActionButtonIndex = 2
        Me.dtiJungji.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtiJungji.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiJungji.Properties.Appearance.Options.UseFont = True
        Me.dtiJungji.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiJungji.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.dtiJungji.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiJungji.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiJungji.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiJungji.Size = New System.Drawing.Size(200, 22)
        Me.dtiJungji.TabIndex = 16
        '
        'txtHakbun
        '
        Me.txtHakbun.Location = New System.Drawing.Point(629, 325)
        Me.txtHakbun.Name = "txtHakbun"
        Me.txtHakbun.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtHakbun.Properties.Appearance.Options.UseFont = True
        Me.txtHakbun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHakbun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtHakbun.Properties.AutoHeight = False
        Me.txtHakbun.Size = New System.Drawing.Size(129, 22)
        Me.txtHakbun.TabIndex = 25
        '
        'chkOnlyDialysis
        '
        Me.chkOnlyDialysis.Location = New System.Drawing.Point(569, 416)
        Me.chkOnlyDialysis.Name = "chkOnlyDialysis"
        Me.chkOnlyDialysis.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkOnlyDialysis.Properties.Appearance.Options.UseFont = True
        Me.chkOnlyDialysis.Properties.Caption = "투석실 전담"
        Me.chkOnlyDialysis.Size = New System.Drawing.Size(103, 19)
        Me.chkOnlyDialysis.TabIndex = 1000
        '
        'cbEtc3
        '
        Me.cbEtc3.Location = New System.Drawing.Point(311, 25)
        Me.cbEtc3.Name = "cbEtc3"
        Me.cbEtc3.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cbEtc3.Properties.Appearance.Options.UseFont = True
        Me.cbEtc3.Properties.Caption = "대기자 디스플레이 사용안함"
        Me.cbEtc3.Size = New System.Drawing.Size(208, 19)
        Me.cbEtc3.TabIndex = 999
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(423, 295)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(199, 22)
        Me.txtEmail.TabIndex = 24
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(311, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "종료일자"
        '
        '_txtPostSecond
        '
        Me._txtPostSecond.Location = New System.Drawing.Point(482, 174)
        Me._txtPostSecond.Name = "txtPost_1"
        Me._txtPostSecond.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me._txtPostSecond.Properties.Appearance.Options.UseFont = True
        Me._txtPostSecond.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._txtPostSecond.Properties.AppearanceFocused.Options.UseBackColor = True
        Me._txtPostSecond.Properties.AutoHeight = False
        Me._txtPostSecond.Size = New System.Drawing.Size(53, 22)
        Me._txtPostSecond.TabIndex = 21
        '
        'txtPost
        '
        Me.txtPost.Location = New System.Drawing.Point(423, 174)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtPost.Properties.Appearance.Options.UseFont = True
        Me.txtPost.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPost.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPost.Properties.AutoHeight = False
        Me.txtPost.Size = New System.Drawing.Size(53, 22)
        Me.txtPost.TabIndex = 20
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(11, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "진료실코드"
        '
        'txtEtc5
        '
        Me.txtEtc5.Location = New System.Drawing.Point(423, 142)
        Me.txtEtc5.Name = "txtEtc5"
        Me.txtEtc5.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEtc5.Properties.Appearance.Options.UseFont = True
        Me.txtEtc5.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtc5.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtc5.Properties.AutoHeight = False
        Me.txtEtc5.Size = New System.Drawing.Size(199, 22)
        Me.txtEtc5.TabIndex = 19
        '
        'cmbCode
        '
        Me.cmbCode.EnterMoveNextControl = True
        Me.cmbCode.Location = New System.Drawing.Point(102, 35)
        Me.cmbCode.Name = "cmbCode"
        Me.cmbCode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbCode.Properties.Appearance.Options.UseFont = True
        Me.cmbCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCode.Properties.AutoComplete = False
        Me.cmbCode.Properties.AutoHeight = False
        Me.cmbCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCode.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbCode.Size = New System.Drawing.Size(190, 23)
        Me.cmbCode.TabIndex = 2
        '
        'txtHptel
        '
        Me.txtHptel.Location = New System.Drawing.Point(423, 113)
        Me.txtHptel.Name = "txtHptel"
        Me.txtHptel.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtHptel.Properties.Appearance.Options.UseFont = True
        Me.txtHptel.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHptel.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtHptel.Properties.AutoHeight = False
        Me.txtHptel.Size = New System.Drawing.Size(199, 22)
        Me.txtHptel.TabIndex = 18
        '
        'cmbSaup
        '
        Me.cmbSaup.Location = New System.Drawing.Point(102, 5)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbSaup.Properties.Appearance.Options.UseFont = True
        Me.cmbSaup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbSaup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSaup.Properties.AutoHeight = False
        Me.cmbSaup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSaup.Size = New System.Drawing.Size(190, 23)
        Me.cmbSaup.TabIndex = 1
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(423, 84)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTel.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(199, 22)
        Me.txtTel.TabIndex = 17
        '
        'lblGubun
        '
        Me.lblGubun.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGubun.Appearance.Options.UseFont = True
        Me.lblGubun.Appearance.Options.UseTextOptions = True
        Me.lblGubun.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGubun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblGubun.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGubun.ImageOptions.Image = CType(resources.GetObject("lblGubun.ImageOptions.Image"), System.Drawing.Image)
        Me.lblGubun.Location = New System.Drawing.Point(11, 6)
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.Size = New System.Drawing.Size(88, 23)
        Me.lblGubun.TabIndex = 2
        Me.lblGubun.Text = "사업자"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.lblinfo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 714)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(771, 65)
        Me.GroupControl1.TabIndex = 333
        Me.GroupControl1.Text = "안내"
        '
        'lblinfo
        '
        Me.lblinfo.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblinfo.Appearance.Options.UseFont = True
        Me.lblinfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblinfo.Location = New System.Drawing.Point(2, 21)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(767, 42)
        Me.lblinfo.TabIndex = 0
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl28.ImageOptions.Image = CType(resources.GetObject("LabelControl28.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl28.Location = New System.Drawing.Point(11, 418)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl28.TabIndex = 1007
        Me.LabelControl28.Text = "마약암호키"
        '
        'txtDrugenckey
        '
        Me.txtDrugenckey.Location = New System.Drawing.Point(102, 417)
        Me.txtDrugenckey.Name = "txtDrugenckey"
        Me.txtDrugenckey.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtDrugenckey.Properties.Appearance.Options.UseFont = True
        Me.txtDrugenckey.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDrugenckey.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDrugenckey.Properties.AutoHeight = False
        Me.txtDrugenckey.Size = New System.Drawing.Size(190, 22)
        Me.txtDrugenckey.TabIndex = 1005
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseTextOptions = True
        Me.LabelControl29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl29.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl29.ImageOptions.Image = CType(resources.GetObject("LabelControl29.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl29.Location = New System.Drawing.Point(11, 391)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl29.TabIndex = 1006
        Me.LabelControl29.Text = "마약인증키"
        '
        'txtDrugkey
        '
        Me.txtDrugkey.Location = New System.Drawing.Point(102, 390)
        Me.txtDrugkey.Name = "txtDrugkey"
        Me.txtDrugkey.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtDrugkey.Properties.Appearance.Options.UseFont = True
        Me.txtDrugkey.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDrugkey.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDrugkey.Properties.AutoHeight = False
        Me.txtDrugkey.Size = New System.Drawing.Size(190, 22)
        Me.txtDrugkey.TabIndex = 1004
        '
        'frm의사등록
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 779)
        Me.Controls.Add(Me.SprDC)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frm의사등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm의사등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "처방전내용등록"
        Me.Text = "의사등록"
        CType(Me.pbSign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprDC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprDC_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.chkGumjin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUniversity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._pbSeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBuBCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPostAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJinryogye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtc2_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChuna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkwamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKwamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMeonheo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtc10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiJungji.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiJungji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHakbun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnlyDialysis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEtc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._txtPostSecond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHptel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtDrugenckey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDrugkey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
