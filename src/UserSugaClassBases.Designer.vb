<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserSugaClassBases
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserSugaClassBases))
        Me.grpNhic = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMclass = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLclass = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtbunruucode = New DevExpress.XtraEditors.TextEdit()
        Me.txtSclass = New DevExpress.XtraEditors.TextEdit()
        CType(Me.grpNhic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNhic.SuspendLayout()
        CType(Me.cmbMclass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLclass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbunruucode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSclass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNhic
        '
        Me.grpNhic.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpNhic.Appearance.Options.UseBackColor = True
        Me.grpNhic.AppearanceCaption.Options.UseFont = True
        Me.grpNhic.Controls.Add(Me.LabelControl4)
        Me.grpNhic.Controls.Add(Me.LabelControl3)
        Me.grpNhic.Controls.Add(Me.LabelControl2)
        Me.grpNhic.Controls.Add(Me.LabelControl1)
        Me.grpNhic.Controls.Add(Me.cmbMclass)
        Me.grpNhic.Controls.Add(Me.cmbLclass)
        Me.grpNhic.Controls.Add(Me.txtbunruucode)
        Me.grpNhic.Controls.Add(Me.txtSclass)
        Me.grpNhic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpNhic.Location = New System.Drawing.Point(0, 0)
        Me.grpNhic.Name = "grpNhic"
        Me.grpNhic.Size = New System.Drawing.Size(362, 134)
        Me.grpNhic.TabIndex = 11
        Me.grpNhic.Text = "수가분류"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(13, 97)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "소분류"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(13, 75)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "중분류"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(13, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "대분류"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(13, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "수가분류"
        '
        'cmbMclass
        '
        Me.cmbMclass.Location = New System.Drawing.Point(92, 75)
        Me.cmbMclass.Name = "cmbMclass"
        Me.cmbMclass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMclass.Size = New System.Drawing.Size(178, 18)
        Me.cmbMclass.TabIndex = 8
        '
        'cmbLclass
        '
        Me.cmbLclass.Location = New System.Drawing.Point(92, 52)
        Me.cmbLclass.Name = "cmbLclass"
        Me.cmbLclass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLclass.Size = New System.Drawing.Size(178, 18)
        Me.cmbLclass.TabIndex = 7
        '
        'txtbunruucode
        '
        Me.txtbunruucode.Location = New System.Drawing.Point(92, 30)
        Me.txtbunruucode.Name = "txtbunruucode"
        Me.txtbunruucode.Size = New System.Drawing.Size(178, 18)
        Me.txtbunruucode.TabIndex = 6
        '
        'txtSclass
        '
        Me.txtSclass.Location = New System.Drawing.Point(92, 97)
        Me.txtSclass.Name = "txtSclass"
        Me.txtSclass.Size = New System.Drawing.Size(178, 18)
        Me.txtSclass.TabIndex = 6
        '
        'UserSugaClassBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpNhic)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "UserSugaClassBase"
        Me.Size = New System.Drawing.Size(362, 134)
        CType(Me.grpNhic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNhic.ResumeLayout(False)
        CType(Me.cmbMclass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLclass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbunruucode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSclass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpNhic As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbMclass As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLclass As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtbunruucode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSclass As DevExpress.XtraEditors.TextEdit
End Class
