<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class User비급여보고
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(User비급여보고))
        Me.grpNhic = New DevExpress.XtraEditors.GroupControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSubject = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNhicName = New DevExpress.XtraEditors.TextEdit()
        Me.txtNhicCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmdNhicSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbExGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpNhic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNhic.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNhicName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNhicCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNhic
        '
        Me.grpNhic.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpNhic.Appearance.Options.UseBackColor = True
        Me.grpNhic.AppearanceCaption.Options.UseFont = True
        Me.grpNhic.Controls.Add(Me.LabelControl5)
        Me.grpNhic.Controls.Add(Me.LabelControl4)
        Me.grpNhic.Controls.Add(Me.LabelControl3)
        Me.grpNhic.Controls.Add(Me.LabelControl2)
        Me.grpNhic.Controls.Add(Me.LabelControl1)
        Me.grpNhic.Controls.Add(Me.cmbGubun)
        Me.grpNhic.Controls.Add(Me.cmbSubject)
        Me.grpNhic.Controls.Add(Me.txtNhicName)
        Me.grpNhic.Controls.Add(Me.txtNhicCode)
        Me.grpNhic.Controls.Add(Me.cmdNhicSeek)
        Me.grpNhic.Controls.Add(Me.cmbExGubun)
        Me.grpNhic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpNhic.Location = New System.Drawing.Point(0, 0)
        Me.grpNhic.Name = "grpNhic"
        Me.grpNhic.Size = New System.Drawing.Size(526, 148)
        Me.grpNhic.TabIndex = 10
        Me.grpNhic.Text = "건강보험공단 비급여보고"
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(92, 120)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Size = New System.Drawing.Size(178, 18)
        Me.cmbGubun.TabIndex = 8
        '
        'cmbSubject
        '
        Me.cmbSubject.Location = New System.Drawing.Point(92, 97)
        Me.cmbSubject.Name = "cmbSubject"
        Me.cmbSubject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSubject.Size = New System.Drawing.Size(178, 18)
        Me.cmbSubject.TabIndex = 7
        '
        'txtNhicName
        '
        Me.txtNhicName.Location = New System.Drawing.Point(92, 74)
        Me.txtNhicName.Name = "txtNhicName"
        Me.txtNhicName.Size = New System.Drawing.Size(403, 18)
        Me.txtNhicName.TabIndex = 6
        '
        'txtNhicCode
        '
        Me.txtNhicCode.Location = New System.Drawing.Point(92, 51)
        Me.txtNhicCode.Name = "txtNhicCode"
        Me.txtNhicCode.Size = New System.Drawing.Size(135, 18)
        Me.txtNhicCode.TabIndex = 5
        '
        'cmdNhicSeek
        '
        Me.cmdNhicSeek.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNhicSeek.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNhicSeek.Appearance.BorderColor = System.Drawing.Color.Yellow
        Me.cmdNhicSeek.Appearance.Options.UseBackColor = True
        Me.cmdNhicSeek.Appearance.Options.UseBorderColor = True
        Me.cmdNhicSeek.ImageOptions.Image = My.Resources.Resources.preview_16x16
        Me.cmdNhicSeek.Location = New System.Drawing.Point(235, 48)
        Me.cmdNhicSeek.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmdNhicSeek.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmdNhicSeek.Name = "cmdNhicSeek"
        Me.cmdNhicSeek.Size = New System.Drawing.Size(102, 23)
        Me.cmdNhicSeek.TabIndex = 9
        Me.cmdNhicSeek.Text = "맵핑코드조회"
        '
        'cmbExGubun
        '
        Me.cmbExGubun.Location = New System.Drawing.Point(92, 29)
        Me.cmbExGubun.Name = "cmbExGubun"
        Me.cmbExGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExGubun.Size = New System.Drawing.Size(100, 18)
        Me.cmbExGubun.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(13, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "보고구분"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(13, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "표준코드"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(13, 75)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "코드이름"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(13, 97)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "보고분야"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(13, 119)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = "코드구분"
        '
        'User비급여보고
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpNhic)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "User비급여보고"
        Me.Size = New System.Drawing.Size(526, 148)
        CType(Me.grpNhic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNhic.ResumeLayout(False)
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNhicName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNhicCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpNhic As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbExGubun As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtNhicCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdNhicSeek As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNhicName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSubject As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGubun As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
