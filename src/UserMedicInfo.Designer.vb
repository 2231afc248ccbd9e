<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserMedicInfo
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserMedicInfo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmb라벨구분 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbGubun = New DevExpress.XtraEditors.LabelControl()
        Me.chk처방등록시무조건팝업 = New DevExpress.XtraEditors.CheckEdit()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.UserMedicSangbyeong1 = New briroLix.UserMedicSangbyeong()
        Me.UserMedicText4 = New briroLix.UserMedicText()
        Me.UserMedicText3 = New briroLix.UserMedicText()
        Me.UserMedicText2 = New briroLix.UserMedicText()
        Me.UserMedicText1 = New briroLix.UserMedicText()
        Me.UserMedicPhoto1 = New briroLix.UserMedicPhoto()
        Me.Panel1.SuspendLayout()
        CType(Me.cmb라벨구분.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk처방등록시무조건팝업.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmb라벨구분)
        Me.Panel1.Controls.Add(Me.lbGubun)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(709, 28)
        Me.Panel1.TabIndex = 0
        '
        'cmb라벨구분
        '
        Me.cmb라벨구분.Location = New System.Drawing.Point(82, 2)
        Me.cmb라벨구분.Name = "cmb라벨구분"
        Me.cmb라벨구분.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.cmb라벨구분.Properties.Appearance.Options.UseFont = True
        Me.cmb라벨구분.Properties.AppearanceDropDown.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.cmb라벨구분.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmb라벨구분.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb라벨구분.Size = New System.Drawing.Size(570, 24)
        Me.cmb라벨구분.TabIndex = 0
        '
        'lbGubun
        '
        Me.lbGubun.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbGubun.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbGubun.Appearance.Options.UseBackColor = True
        Me.lbGubun.Appearance.Options.UseFont = True
        Me.lbGubun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbGubun.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lbGubun.ImageOptions.Image = CType(resources.GetObject("lbGubun.ImageOptions.Image"), System.Drawing.Image)
        Me.lbGubun.Location = New System.Drawing.Point(3, 3)
        Me.lbGubun.Name = "lbGubun"
        Me.lbGubun.Size = New System.Drawing.Size(73, 19)
        Me.lbGubun.TabIndex = 18
        Me.lbGubun.Text = "라벨구분"
        '
        'chk처방등록시무조건팝업
        '
        Me.chk처방등록시무조건팝업.Dock = System.Windows.Forms.DockStyle.Right
        Me.chk처방등록시무조건팝업.Location = New System.Drawing.Point(3, 0)
        Me.chk처방등록시무조건팝업.Name = "chk처방등록시무조건팝업"
        Me.chk처방등록시무조건팝업.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk처방등록시무조건팝업.Properties.Appearance.Options.UseFont = True
        Me.chk처방등록시무조건팝업.Properties.AutoWidth = True
        Me.chk처방등록시무조건팝업.Properties.Caption = "처방등록시 무조건 팝업"
        Me.chk처방등록시무조건팝업.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.chk처방등록시무조건팝업.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chk처방등록시무조건팝업.Size = New System.Drawing.Size(162, 21)
        Me.chk처방등록시무조건팝업.TabIndex = 5
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.chk처방등록시무조건팝업)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel2.Location = New System.Drawing.Point(0, 414)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(709, 20)
        Me.StackPanel2.TabIndex = 5
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CheckEdit1.Location = New System.Drawing.Point(3, 2)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.AutoWidth = True
        Me.CheckEdit1.Properties.Caption = "처방등록시 무조건 팝업"
        Me.CheckEdit1.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.CheckEdit1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CheckEdit1.Size = New System.Drawing.Size(162, 21)
        Me.CheckEdit1.TabIndex = 66
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserMedicPhoto1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(709, 157)
        Me.Panel2.TabIndex = 19
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 185)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(709, 3)
        Me.Splitter1.TabIndex = 20
        Me.Splitter1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UserMedicText1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 188)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(709, 79)
        Me.Panel3.TabIndex = 21
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 267)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(709, 3)
        Me.Splitter2.TabIndex = 22
        Me.Splitter2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UserMedicText2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 270)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(709, 76)
        Me.Panel4.TabIndex = 23
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 346)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(709, 3)
        Me.Splitter3.TabIndex = 24
        Me.Splitter3.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UserMedicText3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 349)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(709, 62)
        Me.Panel5.TabIndex = 25
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(0, 411)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(709, 3)
        Me.Splitter4.TabIndex = 27
        Me.Splitter4.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.UserMedicText4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 434)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(709, 71)
        Me.Panel6.TabIndex = 28
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Location = New System.Drawing.Point(0, 505)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(709, 3)
        Me.Splitter5.TabIndex = 29
        Me.Splitter5.TabStop = False
        '
        'UserMedicSangbyeong1
        '
        Me.UserMedicSangbyeong1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicSangbyeong1.Location = New System.Drawing.Point(0, 508)
        Me.UserMedicSangbyeong1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicSangbyeong1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicSangbyeong1.Name = "UserMedicSangbyeong1"
        Me.UserMedicSangbyeong1.Size = New System.Drawing.Size(709, 181)
        Me.UserMedicSangbyeong1.TabIndex = 7
        '
        'UserMedicText4
        '
        Me.UserMedicText4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicText4.GroupTitle = "심사기준"
        Me.UserMedicText4.Location = New System.Drawing.Point(0, 0)
        Me.UserMedicText4.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicText4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicText4.Name = "UserMedicText4"
        Me.UserMedicText4.Size = New System.Drawing.Size(709, 71)
        Me.UserMedicText4.TabIndex = 6
        Me.UserMedicText4.TextNull = False
        Me.UserMedicText4.TextValue = ""
        '
        'UserMedicText3
        '
        Me.UserMedicText3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicText3.GroupTitle = "보관방법"
        Me.UserMedicText3.Location = New System.Drawing.Point(0, 0)
        Me.UserMedicText3.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicText3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicText3.Name = "UserMedicText3"
        Me.UserMedicText3.Size = New System.Drawing.Size(709, 62)
        Me.UserMedicText3.TabIndex = 4
        Me.UserMedicText3.TextNull = False
        Me.UserMedicText3.TextValue = ""
        '
        'UserMedicText2
        '
        Me.UserMedicText2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicText2.GroupTitle = "복약안내"
        Me.UserMedicText2.Location = New System.Drawing.Point(0, 0)
        Me.UserMedicText2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicText2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicText2.Name = "UserMedicText2"
        Me.UserMedicText2.Size = New System.Drawing.Size(709, 76)
        Me.UserMedicText2.TabIndex = 3
        Me.UserMedicText2.TextNull = False
        Me.UserMedicText2.TextValue = ""
        '
        'UserMedicText1
        '
        Me.UserMedicText1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicText1.GroupTitle = "효능"
        Me.UserMedicText1.Location = New System.Drawing.Point(0, 0)
        Me.UserMedicText1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicText1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicText1.Name = "UserMedicText1"
        Me.UserMedicText1.Size = New System.Drawing.Size(709, 79)
        Me.UserMedicText1.TabIndex = 2
        Me.UserMedicText1.TextNull = False
        Me.UserMedicText1.TextValue = ""
        '
        'UserMedicPhoto1
        '
        Me.UserMedicPhoto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicPhoto1.GroupTitle = "형태"
        Me.UserMedicPhoto1.Location = New System.Drawing.Point(0, 0)
        Me.UserMedicPhoto1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicPhoto1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicPhoto1.Name = "UserMedicPhoto1"
        Me.UserMedicPhoto1.Photo = Nothing
        Me.UserMedicPhoto1.Size = New System.Drawing.Size(709, 157)
        Me.UserMedicPhoto1.TabIndex = 1
        '
        'UserMedicInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UserMedicSangbyeong1)
        Me.Controls.Add(Me.Splitter5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.StackPanel2)
        Me.Controls.Add(Me.Splitter4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Splitter3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "UserMedicInfo"
        Me.Size = New System.Drawing.Size(709, 689)
        Me.Panel1.ResumeLayout(False)
        CType(Me.cmb라벨구분.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk처방등록시무조건팝업.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UserMedicPhoto1 As UserMedicPhoto
    Friend WithEvents UserMedicText1 As UserMedicText
    Friend WithEvents UserMedicText2 As UserMedicText
    Friend WithEvents UserMedicText3 As UserMedicText
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbGubun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chk처방등록시무조건팝업 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents UserMedicText4 As UserMedicText
    Friend WithEvents UserMedicSangbyeong1 As UserMedicSangbyeong
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmb라벨구분 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
End Class
