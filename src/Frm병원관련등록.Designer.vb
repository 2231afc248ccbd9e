<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm병원관련등록
    Inherits DevExpress.XtraEditors.XtraForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm병원관련등록))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSaup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dteYmd = New DevExpress.XtraEditors.DateEdit()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.NavigationPane1 = New DevExpress.XtraBars.Navigation.NavigationPane()
        Me.naviPg영양사 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User영양사1 = New briroLix.user영양사()
        Me.naviPg조리사 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User조리사1 = New briroLix.user조리사()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User선택식단1 = New briroLix.user선택식단()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User직영1 = New briroLix.user직영()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User간호등급1 = New briroLix.user간호등급()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User판독여부1 = New briroLix.user방사선실()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User의사등급1 = New briroLix.user의사등급()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User중환자실1 = New briroLix.user중환자실()
        Me.NavigationPage7 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User정신과등급1 = New briroLix.user정신과등급()
        Me.NavigationPage8 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User지역구분1 = New briroLix.user지역구분()
        Me.NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User약사등록1 = New briroLix.user약사등록()
        Me.NavigationPage10 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User완화의료1 = New briroLix.user완화의료()
        Me.NavigationPage11 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User질가산율1 = New briroLix.user질가산율()
        Me.NavigationPage12 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User병원정보1 = New briroLix.user병원정보()
        Me.NavigationPage13 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.User병원정보II1 = New briroLix.User병원정보II()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane1.SuspendLayout()
        Me.naviPg영양사.SuspendLayout()
        Me.naviPg조리사.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        Me.NavigationPage4.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        Me.NavigationPage6.SuspendLayout()
        Me.NavigationPage7.SuspendLayout()
        Me.NavigationPage8.SuspendLayout()
        Me.NavigationPage9.SuspendLayout()
        Me.NavigationPage10.SuspendLayout()
        Me.NavigationPage11.SuspendLayout()
        Me.NavigationPage12.SuspendLayout()
        Me.NavigationPage13.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(958, 38)
        Me.PanelControl1.TabIndex = 328
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.LabelControl1)
        Me.StackPanel2.Controls.Add(Me.cmbSaup)
        Me.StackPanel2.Controls.Add(Me.LabelControl2)
        Me.StackPanel2.Controls.Add(Me.dteYmd)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(361, 34)
        Me.StackPanel2.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 20)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "사업자"
        '
        'cmbSaup
        '
        Me.cmbSaup.Location = New System.Drawing.Point(69, 8)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSaup.Size = New System.Drawing.Size(78, 18)
        Me.cmbSaup.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(153, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(73, 20)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "적용일자"
        '
        'dteYmd
        '
        Me.dteYmd.EditValue = Nothing
        Me.dteYmd.Location = New System.Drawing.Point(232, 8)
        Me.dteYmd.Name = "dteYmd"
        Me.dteYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dteYmd.Size = New System.Drawing.Size(97, 18)
        Me.dteYmd.TabIndex = 5
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnDelete)
        Me.StackPanel1.Controls.Add(Me.btnSave)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(634, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(322, 34)
        Me.StackPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(246, 2)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 30)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료&X"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(169, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 30)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "취소&C"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(92, 2)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 30)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "삭제&D"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(15, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 30)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "저장&S"
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Controls.Add(Me.naviPg영양사)
        Me.NavigationPane1.Controls.Add(Me.naviPg조리사)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage3)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage4)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage5)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage6)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage7)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage8)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage9)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage10)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage11)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage12)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage13)
        Me.NavigationPane1.DisableLiveResize = True
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPane1.Location = New System.Drawing.Point(0, 38)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.PageProperties.ShowCollapseButton = False
        Me.NavigationPane1.PageProperties.ShowExpandButton = False
        Me.NavigationPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.naviPg영양사, Me.naviPg조리사, Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage5, Me.NavigationPage6, Me.NavigationPage7, Me.NavigationPage8, Me.NavigationPage9, Me.NavigationPage10, Me.NavigationPage11, Me.NavigationPage12, Me.NavigationPage13})
        Me.NavigationPane1.RegularSize = New System.Drawing.Size(958, 345)
        Me.NavigationPane1.SelectedPage = Me.naviPg영양사
        Me.NavigationPane1.Size = New System.Drawing.Size(958, 345)
        Me.NavigationPane1.TabIndex = 329
        '
        'naviPg영양사
        '
        Me.naviPg영양사.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.naviPg영양사.Caption = "영양사"
        Me.naviPg영양사.Controls.Add(Me.User영양사1)
        Me.naviPg영양사.Name = "naviPg영양사"
        Me.naviPg영양사.Size = New System.Drawing.Size(876, 317)
        Me.naviPg영양사.Tag = "A"
        '
        'User영양사1
        '
        Me.User영양사1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User영양사1.Location = New System.Drawing.Point(0, 0)
        Me.User영양사1.Name = "User영양사1"
        Me.User영양사1.Size = New System.Drawing.Size(876, 317)
        Me.User영양사1.TabIndex = 0
        '
        'naviPg조리사
        '
        Me.naviPg조리사.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.naviPg조리사.Caption = "조리사"
        Me.naviPg조리사.Controls.Add(Me.User조리사1)
        Me.naviPg조리사.Name = "naviPg조리사"
        Me.naviPg조리사.Size = New System.Drawing.Size(832, 320)
        Me.naviPg조리사.Tag = "B"
        '
        'User조리사1
        '
        Me.User조리사1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User조리사1.Location = New System.Drawing.Point(0, 0)
        Me.User조리사1.Name = "User조리사1"
        Me.User조리사1.Size = New System.Drawing.Size(832, 320)
        Me.User조리사1.TabIndex = 0
        '
        'NavigationPage1
        '
        Me.NavigationPage1.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage1.Caption = "선택식단"
        Me.NavigationPage1.Controls.Add(Me.User선택식단1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(832, 320)
        Me.NavigationPage1.Tag = "C"
        '
        'User선택식단1
        '
        Me.User선택식단1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User선택식단1.Location = New System.Drawing.Point(0, 0)
        Me.User선택식단1.Name = "User선택식단1"
        Me.User선택식단1.Size = New System.Drawing.Size(832, 320)
        Me.User선택식단1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage2.Caption = "직영"
        Me.NavigationPage2.Controls.Add(Me.User직영1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(832, 320)
        Me.NavigationPage2.Tag = "D"
        '
        'User직영1
        '
        Me.User직영1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User직영1.Location = New System.Drawing.Point(0, 0)
        Me.User직영1.Name = "User직영1"
        Me.User직영1.Size = New System.Drawing.Size(832, 320)
        Me.User직영1.TabIndex = 0
        '
        'NavigationPage3
        '
        Me.NavigationPage3.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage3.Caption = "간호등급"
        Me.NavigationPage3.Controls.Add(Me.User간호등급1)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(832, 320)
        Me.NavigationPage3.Tag = "E"
        '
        'User간호등급1
        '
        Me.User간호등급1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User간호등급1.Location = New System.Drawing.Point(0, 0)
        Me.User간호등급1.Name = "User간호등급1"
        Me.User간호등급1.Size = New System.Drawing.Size(832, 320)
        Me.User간호등급1.TabIndex = 0
        '
        'NavigationPage4
        '
        Me.NavigationPage4.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage4.Caption = "방사선실"
        Me.NavigationPage4.Controls.Add(Me.User판독여부1)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(832, 320)
        Me.NavigationPage4.Tag = "F"
        '
        'User판독여부1
        '
        Me.User판독여부1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User판독여부1.Location = New System.Drawing.Point(0, 0)
        Me.User판독여부1.Name = "User판독여부1"
        Me.User판독여부1.Size = New System.Drawing.Size(832, 320)
        Me.User판독여부1.TabIndex = 0
        '
        'NavigationPage5
        '
        Me.NavigationPage5.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage5.Caption = "의사등급"
        Me.NavigationPage5.Controls.Add(Me.User의사등급1)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(832, 320)
        Me.NavigationPage5.Tag = "G"
        '
        'User의사등급1
        '
        Me.User의사등급1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User의사등급1.Location = New System.Drawing.Point(0, 0)
        Me.User의사등급1.Name = "User의사등급1"
        Me.User의사등급1.Size = New System.Drawing.Size(832, 320)
        Me.User의사등급1.TabIndex = 0
        '
        'NavigationPage6
        '
        Me.NavigationPage6.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage6.Caption = "중환자실"
        Me.NavigationPage6.Controls.Add(Me.User중환자실1)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(832, 320)
        Me.NavigationPage6.Tag = "H"
        '
        'User중환자실1
        '
        Me.User중환자실1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User중환자실1.Location = New System.Drawing.Point(0, 0)
        Me.User중환자실1.Name = "User중환자실1"
        Me.User중환자실1.Size = New System.Drawing.Size(832, 320)
        Me.User중환자실1.TabIndex = 0
        '
        'NavigationPage7
        '
        Me.NavigationPage7.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage7.Caption = "정신과등급"
        Me.NavigationPage7.Controls.Add(Me.User정신과등급1)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(782, 317)
        Me.NavigationPage7.Tag = "I"
        '
        'User정신과등급1
        '
        Me.User정신과등급1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User정신과등급1.Location = New System.Drawing.Point(0, 0)
        Me.User정신과등급1.Name = "User정신과등급1"
        Me.User정신과등급1.Size = New System.Drawing.Size(782, 317)
        Me.User정신과등급1.TabIndex = 0
        '
        'NavigationPage8
        '
        Me.NavigationPage8.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage8.Caption = "지역구분"
        Me.NavigationPage8.Controls.Add(Me.User지역구분1)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(876, 317)
        Me.NavigationPage8.Tag = "J"
        '
        'User지역구분1
        '
        Me.User지역구분1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User지역구분1.Location = New System.Drawing.Point(0, 0)
        Me.User지역구분1.Name = "User지역구분1"
        Me.User지역구분1.Size = New System.Drawing.Size(876, 317)
        Me.User지역구분1.TabIndex = 0
        '
        'NavigationPage9
        '
        Me.NavigationPage9.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage9.Caption = "약사등록"
        Me.NavigationPage9.Controls.Add(Me.User약사등록1)
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(876, 317)
        Me.NavigationPage9.Tag = "K"
        '
        'User약사등록1
        '
        Me.User약사등록1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User약사등록1.Location = New System.Drawing.Point(0, 0)
        Me.User약사등록1.Name = "User약사등록1"
        Me.User약사등록1.Size = New System.Drawing.Size(876, 317)
        Me.User약사등록1.TabIndex = 0
        '
        'NavigationPage10
        '
        Me.NavigationPage10.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage10.Caption = "완화의료"
        Me.NavigationPage10.Controls.Add(Me.User완화의료1)
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(876, 317)
        Me.NavigationPage10.Tag = "L"
        '
        'User완화의료1
        '
        Me.User완화의료1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User완화의료1.Location = New System.Drawing.Point(0, 0)
        Me.User완화의료1.Name = "User완화의료1"
        Me.User완화의료1.Size = New System.Drawing.Size(876, 317)
        Me.User완화의료1.TabIndex = 0
        '
        'NavigationPage11
        '
        Me.NavigationPage11.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage11.Caption = "질가산율"
        Me.NavigationPage11.Controls.Add(Me.User질가산율1)
        Me.NavigationPage11.Name = "NavigationPage11"
        Me.NavigationPage11.Size = New System.Drawing.Size(876, 317)
        Me.NavigationPage11.Tag = "M"
        '
        'User질가산율1
        '
        Me.User질가산율1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User질가산율1.Location = New System.Drawing.Point(0, 0)
        Me.User질가산율1.Name = "User질가산율1"
        Me.User질가산율1.Size = New System.Drawing.Size(876, 317)
        Me.User질가산율1.TabIndex = 0
        '
        'NavigationPage12
        '
        Me.NavigationPage12.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage12.Caption = "병원정보"
        Me.NavigationPage12.Controls.Add(Me.User병원정보1)
        Me.NavigationPage12.Name = "NavigationPage12"
        Me.NavigationPage12.Size = New System.Drawing.Size(876, 317)
        Me.NavigationPage12.Tag = "N"
        '
        'User병원정보1
        '
        Me.User병원정보1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User병원정보1.Location = New System.Drawing.Point(0, 0)
        Me.User병원정보1.Name = "User병원정보1"
        Me.User병원정보1.Size = New System.Drawing.Size(876, 317)
        Me.User병원정보1.TabIndex = 0
        '
        'NavigationPage13
        '
        Me.NavigationPage13.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.NavigationPage13.Caption = "병원정보II"
        Me.NavigationPage13.Controls.Add(Me.User병원정보II1)
        Me.NavigationPage13.Name = "NavigationPage13"
        Me.NavigationPage13.Size = New System.Drawing.Size(876, 317)
        Me.NavigationPage13.Tag = "Q"
        '
        'User병원정보II1
        '
        Me.User병원정보II1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User병원정보II1.Location = New System.Drawing.Point(0, 0)
        Me.User병원정보II1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.User병원정보II1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.User병원정보II1.Name = "User병원정보II1"
        Me.User병원정보II1.Size = New System.Drawing.Size(876, 317)
        Me.User병원정보II1.TabIndex = 15
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.GroupControl1.Controls.Add(Me.lblInfo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 383)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(958, 255)
        Me.GroupControl1.TabIndex = 330
        Me.GroupControl1.Text = "안내"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Location = New System.Drawing.Point(2, 21)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(954, 232)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "LabelControl3"
        '
        'Frm병원관련등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 638)
        Me.Controls.Add(Me.NavigationPane1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.IconOptions.Image = CType(resources.GetObject("Frm병원관련등록.IconOptions.Image"), System.Drawing.Image)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "Frm병원관련등록"
        Me.Text = "병원관련등록"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane1.ResumeLayout(False)
        Me.naviPg영양사.ResumeLayout(False)
        Me.naviPg조리사.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        Me.NavigationPage4.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        Me.NavigationPage6.ResumeLayout(False)
        Me.NavigationPage7.ResumeLayout(False)
        Me.NavigationPage8.ResumeLayout(False)
        Me.NavigationPage9.ResumeLayout(False)
        Me.NavigationPage10.ResumeLayout(False)
        Me.NavigationPage11.ResumeLayout(False)
        Me.NavigationPage12.ResumeLayout(False)
        Me.NavigationPage13.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSaup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NavigationPane1 As DevExpress.XtraBars.Navigation.NavigationPane
    Friend WithEvents naviPg영양사 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents naviPg조리사 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents User조리사1 As briroLix.user조리사
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents User선택식단1 As briroLix.user선택식단
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents User직영1 As briroLix.user직영
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents User간호등급1 As briroLix.user간호등급
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage7 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage8 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage9 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage11 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage12 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents User판독여부1 As briroLix.user방사선실
    Friend WithEvents User의사등급1 As briroLix.user의사등급
    Friend WithEvents User중환자실1 As briroLix.user중환자실
    Friend WithEvents User정신과등급1 As briroLix.user정신과등급
    Friend WithEvents User지역구분1 As briroLix.user지역구분
    Friend WithEvents User약사등록1 As briroLix.user약사등록
    Friend WithEvents User완화의료1 As briroLix.user완화의료
    Friend WithEvents User질가산율1 As briroLix.user질가산율
    Friend WithEvents User병원정보1 As briroLix.user병원정보
    Friend WithEvents User영양사1 As briroLix.user영양사
    Friend WithEvents NavigationPage13 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents User병원정보II1 As briroLix.User병원정보II
End Class
