Partial Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm묶음등록))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.cmbSmyung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSmyung.Size = New System.Drawing.Size(104, 20)
        Me.cmbSmyung.TabIndex = 63
        Me.txtSmyung.Location = New System.Drawing.Point(113, 2)
        Me.txtSmyung.Name = "txtSmyung"
        Me.txtSmyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtSmyung.Properties.Appearance.Options.UseFont = True
        Me.txtSmyung.Size = New System.Drawing.Size(142, 20)
        Me.txtSmyung.TabIndex = 64
        Me.btnSearchGubun.Location = New System.Drawing.Point(261, 1)
        Me.btnSearchGubun.Name = "btnSearchGubun"
        Me.btnSearchGubun.Size = New System.Drawing.Size(40, 23)
        Me.btnSearchGubun.TabIndex = 65
        Me.btnSearchGubun.Text = "AND"
        Me.txtSubMyung.Location = New System.Drawing.Point(307, 2)
        Me.txtSubMyung.Name = "txtSubMyung"
        Me.txtSubMyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtSubMyung.Properties.Appearance.Options.UseFont = True
        Me.txtSubMyung.Size = New System.Drawing.Size(142, 20)
        Me.txtSubMyung.TabIndex = 66
        Me.StackPanel13.Controls.Add(Me.optSjun)
        Me.StackPanel13.Controls.Add(Me.optSjin)
        Me.StackPanel13.Controls.Add(Me.chkSeng)
        Me.StackPanel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel13.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel13.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel13.Name = "StackPanel13"
        Me.StackPanel13.Size = New System.Drawing.Size(483, 25)
        Me.StackPanel13.TabIndex = 319
        'optSjun
        Me.optSjun.AutoSize = True
        Me.optSjun.Location = New System.Drawing.Point(3, 4)
        Me.optSjun.Name = "optSjun"
        Me.optSjun.Size = New System.Drawing.Size(71, 16)
        Me.optSjun.TabIndex = 0
        Me.optSjun.TabStop = True
        Me.optSjun.Text = "전체상병"
        Me.optSjun.UseVisualStyleBackColor = True
        'optSjin
        Me.optSjin.AutoSize = True
        Me.optSjin.Location = New System.Drawing.Point(80, 4)
        Me.optSjin.Name = "optSjin"
        Me.optSjin.Size = New System.Drawing.Size(83, 16)
        Me.optSjin.TabIndex = 1
        Me.optSjin.TabStop = True
        Me.optSjin.Text = "진료실상병"
        Me.optSjin.UseVisualStyleBackColor = True
        'chkSeng
        Me.chkSeng.Location = New System.Drawing.Point(169, 2)
        Me.chkSeng.Name = "chkSeng"
        Me.chkSeng.Properties.AutoWidth = True
        Me.chkSeng.Properties.Caption = "영문명칭"
        Me.chkSeng.Size = New System.Drawing.Size(70, 19)
        Me.chkSeng.TabIndex = 62
        'YsGroupOne
        Me.YsGroupOne.Controls.Add(Me.ItemSpreadC)
        Me.YsGroupOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YsGroupOne.Location = New System.Drawing.Point(0, 655)
        Me.YsGroupOne.Name = "YsGroupOne"
        Me.YsGroupOne.Size = New System.Drawing.Size(787, 217)
        Me.YsGroupOne.TabIndex = 6
        Me.YsGroupOne.Text = "소아약수가"
        'Splitter3
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 652)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(787, 3)
        Me.Splitter3.TabIndex = 5
        Me.Splitter3.TabStop = False
        'YsGroup
        Me.YsGroup.Controls.Add(Me.BundleItemSheet)
        Me.YsGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.YsGroup.Location = New System.Drawing.Point(0, 373)
        Me.YsGroup.Name = "YsGroup"
        Me.YsGroup.Size = New System.Drawing.Size(787, 279)
        Me.YsGroup.TabIndex = 4
        Me.YsGroup.Text = "성인약수가"
        'Splitter2
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 370)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(787, 3)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        'DiagnosisGroup
        Me.DiagnosisGroup.Controls.Add(Me.DiagnosisSheet)
        Me.DiagnosisGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.DiagnosisGroup.Location = New System.Drawing.Point(0, 190)
        Me.DiagnosisGroup.Name = "DiagnosisGroup"
        Me.DiagnosisGroup.Size = New System.Drawing.Size(787, 180)
        Me.DiagnosisGroup.TabIndex = 2
        Me.DiagnosisGroup.Text = "상병내역"
        'Splitter1
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 187)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(787, 3)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        'Panel2
        Me.Panel2.Controls.Add(Me.mcJinList)
        Me.Panel2.Controls.Add(Me.GroupControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(787, 187)
        Me.Panel2.TabIndex = 315
        'mcJinList
        Me.mcJinList.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.mcJinList.Appearance.Options.UseBackColor = True
        Me.mcJinList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mcJinList.Location = New System.Drawing.Point(623, 0)
        Me.mcJinList.Name = "mcJinList"
        Me.mcJinList.Size = New System.Drawing.Size(164, 187)
        Me.mcJinList.TabIndex = 1
        'GroupControl1
        Me.GroupControl1.Controls.Add(Me.pnlPacs)
        Me.GroupControl1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(623, 187)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "묶음등록"
        'pnlPacs
        Me.pnlPacs.Controls.Add(Me.StackPanel9)
        Me.pnlPacs.Controls.Add(Me.StackPanel10)
        Me.pnlPacs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPacs.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlPacs.Location = New System.Drawing.Point(2, 129)
        Me.pnlPacs.Name = "pnlPacs"
        Me.pnlPacs.Size = New System.Drawing.Size(619, 55)
        Me.pnlPacs.TabIndex = 60
        Me.pnlPacs.WrapContents = False
        'StackPanel9
        Me.StackPanel9.Controls.Add(Me.lblPacs)
        Me.StackPanel9.Controls.Add(Me.cmbPacs)
        Me.StackPanel9.Controls.Add(Me.LabelControl12)
        Me.StackPanel9.Controls.Add(Me.BodyPartCombo)
        Me.StackPanel9.Controls.Add(Me.LabelControl13)
        Me.StackPanel9.Controls.Add(Me.XrayCombo)
        Me.StackPanel9.Location = New System.Drawing.Point(0, 1)
        Me.StackPanel9.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel9.Name = "StackPanel9"
        Me.StackPanel9.Size = New System.Drawing.Size(619, 25)
        Me.StackPanel9.TabIndex = 319
        'lblPacs
        Me.lblPacs.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblPacs.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPacs.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.lblPacs.Appearance.Options.UseBackColor = True
        Me.lblPacs.Appearance.Options.UseFont = True
        Me.lblPacs.Appearance.Options.UseForeColor = True
        Me.lblPacs.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPacs.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPacs.ImageOptions.Image = CType(resources.GetObject("lblPacs.ImageOptions.Image"), System.Drawing.Image)
        Me.lblPacs.Location = New System.Drawing.Point(3, 2)
        Me.lblPacs.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.lblPacs.Name = "lblPacs"
        Me.lblPacs.Size = New System.Drawing.Size(81, 20)
        Me.lblPacs.TabIndex = 50
        Me.lblPacs.Text = "Pacs구분"
        'cmbPacs
        Me.cmbPacs.Location = New System.Drawing.Point(87, 2)
        Me.cmbPacs.Name = "cmbPacs"
        Me.cmbPacs.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbPacs.Properties.Appearance.Options.UseFont = True
        Me.cmbPacs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPacs.Size = New System.Drawing.Size(116, 20)
        Me.cmbPacs.TabIndex = 56
        'LabelControl12
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl12.ImageOptions.Image = CType(resources.GetObject("LabelControl12.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl12.Location = New System.Drawing.Point(209, 2)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl12.TabIndex = 57
        Me.LabelControl12.Text = "부위등록"
        'BodyPartCombo
        Me.BodyPartCombo.Location = New System.Drawing.Point(293, 2)
        Me.BodyPartCombo.Name = "BodyPartCombo"
        Me.BodyPartCombo.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.BodyPartCombo.Properties.Appearance.Options.UseFont = True
        Me.BodyPartCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BodyPartCombo.Size = New System.Drawing.Size(117, 20)
        Me.BodyPartCombo.TabIndex = 60
        'LabelControl13
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(416, 2)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl13.TabIndex = 61
        Me.LabelControl13.Text = "촬영종류"
        'XrayCombo
        Me.XrayCombo.Location = New System.Drawing.Point(500, 2)
        Me.XrayCombo.Name = "XrayCombo"
        Me.XrayCombo.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.XrayCombo.Properties.Appearance.Options.UseFont = True
        Me.XrayCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.XrayCombo.Size = New System.Drawing.Size(115, 20)
        Me.XrayCombo.TabIndex = 62
        'StackPanel10
        Me.StackPanel10.Controls.Add(Me.LabelControl14)
        Me.StackPanel10.Controls.Add(Me.cmbjangbi)
        Me.StackPanel10.Controls.Add(Me.LabelControl15)
        Me.StackPanel10.Controls.Add(Me.cmbSjangbi)
        Me.StackPanel10.Controls.Add(Me.LabelControl16)
        Me.StackPanel10.Controls.Add(Me.txtMaesu)
        Me.StackPanel10.Location = New System.Drawing.Point(0, 28)
        Me.StackPanel10.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel10.Name = "StackPanel10"
        Me.StackPanel10.Size = New System.Drawing.Size(619, 25)
        Me.StackPanel10.TabIndex = 320
        'LabelControl14
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl14.TabIndex = 50
        Me.LabelControl14.Text = "장비등록"
        'cmbjangbi
        Me.cmbjangbi.Location = New System.Drawing.Point(87, 2)
        Me.cmbjangbi.Name = "cmbjangbi"
        Me.cmbjangbi.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbjangbi.Properties.Appearance.Options.UseFont = True
        Me.cmbjangbi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbjangbi.Size = New System.Drawing.Size(116, 20)
        Me.cmbjangbi.TabIndex = 56
        'LabelControl15
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl15.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl15.ImageOptions.Image = CType(resources.GetObject("LabelControl15.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl15.Location = New System.Drawing.Point(209, 2)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl15.TabIndex = 57
        Me.LabelControl15.Text = "세부장비"
        'cmbSjangbi
        Me.cmbSjangbi.Location = New System.Drawing.Point(293, 2)
        Me.cmbSjangbi.Name = "cmbSjangbi"
        Me.cmbSjangbi.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbSjangbi.Properties.Appearance.Options.UseFont = True
        Me.cmbSjangbi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSjangbi.Size = New System.Drawing.Size(117, 20)
        Me.cmbSjangbi.TabIndex = 60
        'LabelControl16
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl16.ImageOptions.Image = CType(resources.GetObject("LabelControl16.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl16.Location = New System.Drawing.Point(416, 2)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl16.TabIndex = 61
        Me.LabelControl16.Text = "촬영매수"
        'txtMaesu
        Me.txtMaesu.Location = New System.Drawing.Point(500, 2)
        Me.txtMaesu.Name = "txtMaesu"
        Me.txtMaesu.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtMaesu.Properties.Appearance.Options.UseFont = True
        Me.txtMaesu.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMaesu.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtMaesu.Properties.MaskSettings.Set("mask", "d")
        Me.txtMaesu.Size = New System.Drawing.Size(30, 20)
        Me.txtMaesu.TabIndex = 62
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel8)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 21)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(619, 108)
        Me.FlowLayoutPanel1.TabIndex = 59
        Me.FlowLayoutPanel1.WrapContents = False
        'StackPanel5
        Me.StackPanel5.Controls.Add(Me.LabelControl3)
        Me.StackPanel5.Controls.Add(Me.txtCode)
        Me.StackPanel5.Controls.Add(Me.LabelControl4)
        Me.StackPanel5.Controls.Add(Me.JungjiDateEdit)
        Me.StackPanel5.Controls.Add(Me.LabelControl5)
        Me.StackPanel5.Controls.Add(Me.cmbGrpCheck)
        Me.StackPanel5.Location = New System.Drawing.Point(0, 1)
        Me.StackPanel5.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(619, 25)
        Me.StackPanel5.TabIndex = 315
        'LabelControl3
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl3.TabIndex = 50
        Me.LabelControl3.Text = "코드"
        'txtCode
        Me.txtCode.Location = New System.Drawing.Point(87, 2)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Size = New System.Drawing.Size(116, 20)
        Me.txtCode.TabIndex = 51
        'LabelControl4
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(209, 2)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 20)
        Me.LabelControl4.TabIndex = 52
        Me.LabelControl4.Text = "중지일자"
        'JungjiDateEdit
        Me.JungjiDateEdit.EditValue = Nothing
        Me.JungjiDateEdit.Location = New System.Drawing.Point(290, 1)
        Me.JungjiDateEdit.Name = "JungjiDateEdit"
        Me.JungjiDateEdit.Properties.ActionButtonIndex = 2
        Me.JungjiDateEdit.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.JungjiDateEdit.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.JungjiDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Clear", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.JungjiDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.JungjiDateEdit.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.JungjiDateEdit.Size = New System.Drawing.Size(144, 22)
        Me.JungjiDateEdit.TabIndex = 53
        'LabelControl5
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(440, 2)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(78, 20)
        Me.LabelControl5.TabIndex = 54
        Me.LabelControl5.Text = "그룹묶음"
        'cmbGrpCheck
        Me.cmbGrpCheck.Location = New System.Drawing.Point(521, 2)
        Me.cmbGrpCheck.Name = "cmbGrpCheck"
        Me.cmbGrpCheck.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbGrpCheck.Properties.Appearance.Options.UseFont = True
        Me.cmbGrpCheck.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrpCheck.Size = New System.Drawing.Size(94, 20)
        Me.cmbGrpCheck.TabIndex = 55
        'StackPanel6
        Me.StackPanel6.Controls.Add(Me.LabelControl6)
        Me.StackPanel6.Controls.Add(Me.txtMyung)
        Me.StackPanel6.Location = New System.Drawing.Point(0, 28)
        Me.StackPanel6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel6.Name = "StackPanel6"
        Me.StackPanel6.Size = New System.Drawing.Size(619, 25)
        Me.StackPanel6.TabIndex = 316
        'LabelControl6
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl6.TabIndex = 50
        Me.LabelControl6.Text = "명칭"
        'txtMyung
        Me.txtMyung.Location = New System.Drawing.Point(87, 2)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtMyung.Properties.Appearance.Options.UseFont = True
        Me.txtMyung.Size = New System.Drawing.Size(529, 20)
        Me.txtMyung.TabIndex = 51
        'StackPanel7
        Me.StackPanel7.Controls.Add(Me.LabelControl7)
        Me.StackPanel7.Controls.Add(Me.cmbLgroup)
        Me.StackPanel7.Controls.Add(Me.LabelControl8)
        Me.StackPanel7.Controls.Add(Me.cmbMgroup)
        Me.StackPanel7.Controls.Add(Me.LabelControl9)
        Me.StackPanel7.Controls.Add(Me.cmbSgroup)
        Me.StackPanel7.Location = New System.Drawing.Point(0, 55)
        Me.StackPanel7.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel7.Name = "StackPanel7"
        Me.StackPanel7.Size = New System.Drawing.Size(619, 25)
        Me.StackPanel7.TabIndex = 317
        'LabelControl7
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl7.TabIndex = 50
        Me.LabelControl7.Text = "대분류"
        'cmbLgroup
        Me.cmbLgroup.Location = New System.Drawing.Point(87, 2)
        Me.cmbLgroup.Name = "cmbLgroup"
        Me.cmbLgroup.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbLgroup.Properties.Appearance.Options.UseFont = True
        Me.cmbLgroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLgroup.Size = New System.Drawing.Size(116, 20)
        Me.cmbLgroup.TabIndex = 56
        'LabelControl8
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(209, 2)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(78, 20)
        Me.LabelControl8.TabIndex = 57
        Me.LabelControl8.Text = "중분류"
        'cmbMgroup
        Me.cmbMgroup.Location = New System.Drawing.Point(290, 2)
        Me.cmbMgroup.Name = "cmbMgroup"
        Me.cmbMgroup.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbMgroup.Properties.Appearance.Options.UseFont = True
        Me.cmbMgroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMgroup.Size = New System.Drawing.Size(120, 20)
        Me.cmbMgroup.TabIndex = 59
        'LabelControl9
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(416, 2)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl9.TabIndex = 58
        Me.LabelControl9.Text = "소분류"
        'cmbSgroup
        Me.cmbSgroup.Location = New System.Drawing.Point(500, 2)
    End Sub
End Class
