<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user가나다
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.SimpleButton9)
        Me.StackPanel3.Controls.Add(Me.SimpleButton10)
        Me.StackPanel3.Controls.Add(Me.SimpleButton11)
        Me.StackPanel3.Controls.Add(Me.SimpleButton12)
        Me.StackPanel3.Controls.Add(Me.SimpleButton13)
        Me.StackPanel3.Controls.Add(Me.SimpleButton14)
        Me.StackPanel3.Controls.Add(Me.SimpleButton15)
        Me.StackPanel3.Controls.Add(Me.SimpleButton16)
        Me.StackPanel3.Controls.Add(Me.SimpleButton17)
        Me.StackPanel3.Controls.Add(Me.SimpleButton18)
        Me.StackPanel3.Controls.Add(Me.SimpleButton19)
        Me.StackPanel3.Controls.Add(Me.SimpleButton20)
        Me.StackPanel3.Controls.Add(Me.SimpleButton21)
        Me.StackPanel3.Controls.Add(Me.SimpleButton22)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel3.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel3.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(23, 423)
        Me.StackPanel3.TabIndex = 8
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Location = New System.Drawing.Point(2, 3)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton9.TabIndex = 8
        Me.SimpleButton9.Tag = "나"
        Me.SimpleButton9.Text = "가"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Location = New System.Drawing.Point(2, 32)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton10.TabIndex = 9
        Me.SimpleButton10.Tag = "다"
        Me.SimpleButton10.Text = "나"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Location = New System.Drawing.Point(2, 61)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton11.TabIndex = 10
        Me.SimpleButton11.Tag = "라"
        Me.SimpleButton11.Text = "다"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Location = New System.Drawing.Point(2, 90)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton12.TabIndex = 11
        Me.SimpleButton12.Tag = "마"
        Me.SimpleButton12.Text = "라"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Location = New System.Drawing.Point(2, 119)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton13.TabIndex = 12
        Me.SimpleButton13.Tag = "바"
        Me.SimpleButton13.Text = "마"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Location = New System.Drawing.Point(2, 148)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton14.TabIndex = 13
        Me.SimpleButton14.Tag = "사"
        Me.SimpleButton14.Text = "바"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Location = New System.Drawing.Point(2, 177)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton15.TabIndex = 14
        Me.SimpleButton15.Tag = "아"
        Me.SimpleButton15.Text = "사"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.Location = New System.Drawing.Point(2, 206)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton16.TabIndex = 15
        Me.SimpleButton16.Tag = "자"
        Me.SimpleButton16.Text = "아"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.Location = New System.Drawing.Point(2, 235)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton17.TabIndex = 16
        Me.SimpleButton17.Tag = "차"
        Me.SimpleButton17.Text = "자"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.Location = New System.Drawing.Point(2, 264)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton18.TabIndex = 17
        Me.SimpleButton18.Tag = "카"
        Me.SimpleButton18.Text = "차"
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.Location = New System.Drawing.Point(2, 293)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton19.TabIndex = 18
        Me.SimpleButton19.Tag = "타"
        Me.SimpleButton19.Text = "카"
        '
        'SimpleButton20
        '
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.Location = New System.Drawing.Point(2, 322)
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton20.TabIndex = 19
        Me.SimpleButton20.Tag = "파"
        Me.SimpleButton20.Text = "타"
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.Location = New System.Drawing.Point(2, 351)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton21.TabIndex = 20
        Me.SimpleButton21.Tag = "하"
        Me.SimpleButton21.Text = "파"
        '
        'SimpleButton22
        '
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.Location = New System.Drawing.Point(2, 380)
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.Size = New System.Drawing.Size(19, 23)
        Me.SimpleButton22.TabIndex = 21
        Me.SimpleButton22.Tag = "힣"
        Me.SimpleButton22.Text = "하"
        '
        'user가나다
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StackPanel3)
        Me.Name = "user가나다"
        Me.Size = New System.Drawing.Size(23, 423)
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
End Class
