<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserMedicPhoto
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MedicPhoto = New System.Windows.Forms.PictureBox()
        Me.StackPanel11 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnturn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.MedicPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Panel4)
        Me.GroupControl1.Controls.Add(Me.StackPanel11)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(612, 267)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "형태"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MedicPhoto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(2, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(521, 244)
        Me.Panel4.TabIndex = 1
        '
        'MedicPhoto
        '
        Me.MedicPhoto.BackColor = System.Drawing.Color.White
        Me.MedicPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MedicPhoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MedicPhoto.Location = New System.Drawing.Point(0, 0)
        Me.MedicPhoto.Name = "MedicPhoto"
        Me.MedicPhoto.Size = New System.Drawing.Size(521, 244)
        Me.MedicPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MedicPhoto.TabIndex = 14
        Me.MedicPhoto.TabStop = False
        '
        'StackPanel11
        '
        Me.StackPanel11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.StackPanel11.Controls.Add(Me.btnOpen)
        Me.StackPanel11.Controls.Add(Me.btnturn)
        Me.StackPanel11.Controls.Add(Me.btnDel)
        Me.StackPanel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel11.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel11.Location = New System.Drawing.Point(523, 21)
        Me.StackPanel11.Name = "StackPanel11"
        Me.StackPanel11.Size = New System.Drawing.Size(87, 244)
        Me.StackPanel11.TabIndex = 3
        '
        'btnOpen
        '
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.ImageOptions.Image = My.Resources.Resources.image_16x16
        Me.btnOpen.Location = New System.Drawing.Point(7, 3)
        Me.btnOpen.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(73, 25)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.TabStop = False
        Me.btnOpen.Text = "열기"
        '
        'btnturn
        '
        Me.btnturn.Appearance.Options.UseFont = True
        Me.btnturn.ImageOptions.Image = My.Resources.Resources.chartsrotate_16x16
        Me.btnturn.Location = New System.Drawing.Point(7, 34)
        Me.btnturn.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.btnturn.Name = "btnturn"
        Me.btnturn.Size = New System.Drawing.Size(73, 25)
        Me.btnturn.TabIndex = 1
        Me.btnturn.TabStop = False
        Me.btnturn.Text = "회전"
        '
        'btnDel
        '
        Me.btnDel.Appearance.Options.UseFont = True
        Me.btnDel.ImageOptions.Image = My.Resources.Resources.removepivotfield_16x16
        Me.btnDel.Location = New System.Drawing.Point(7, 65)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(73, 25)
        Me.btnDel.TabIndex = 5
        Me.btnDel.TabStop = False
        Me.btnDel.Text = "제거"
        '
        'UserMedicPhoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "UserMedicPhoto"
        Me.Size = New System.Drawing.Size(612, 267)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.MedicPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel4 As Panel
    Friend WithEvents MedicPhoto As PictureBox
    Friend WithEvents StackPanel11 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnturn As DevExpress.XtraEditors.SimpleButton
End Class
