<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchButton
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
        Me.spnlbtn = New DevExpress.Utils.Layout.StackPanel()
        Me.btnAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnUse = New DevComponents.DotNetBar.ButtonX()
        Me.btnJungji = New DevComponents.DotNetBar.ButtonX()
        CType(Me.spnlbtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spnlbtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'spnlbtn
        '
        Me.spnlbtn.Controls.Add(Me.btnAll)
        Me.spnlbtn.Controls.Add(Me.btnUse)
        Me.spnlbtn.Controls.Add(Me.btnJungji)
        Me.spnlbtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spnlbtn.Location = New System.Drawing.Point(0, 0)
        Me.spnlbtn.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.spnlbtn.LookAndFeel.UseDefaultLookAndFeel = False
        Me.spnlbtn.Name = "spnlbtn"
        Me.spnlbtn.Size = New System.Drawing.Size(201, 20)
        Me.spnlbtn.TabIndex = 4
        '
        'btnAll
        '
        Me.btnAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAll.AutoCheckOnClick = True
        Me.btnAll.Checked = True
        Me.btnAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAll.FocusCuesEnabled = False
        Me.btnAll.Location = New System.Drawing.Point(3, 1)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(60, 17)
        Me.btnAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAll.TabIndex = 344
        Me.btnAll.Tag = ""
        Me.btnAll.Text = "전체"
        '
        'btnUse
        '
        Me.btnUse.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnUse.AutoCheckOnClick = True
        Me.btnUse.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnUse.FocusCuesEnabled = False
        Me.btnUse.Location = New System.Drawing.Point(69, 1)
        Me.btnUse.Name = "btnUse"
        Me.btnUse.Size = New System.Drawing.Size(60, 17)
        Me.btnUse.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnUse.TabIndex = 343
        Me.btnUse.Tag = "1"
        Me.btnUse.Text = "사용"
        '
        'btnJungji
        '
        Me.btnJungji.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnJungji.AutoCheckOnClick = True
        Me.btnJungji.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnJungji.FocusCuesEnabled = False
        Me.btnJungji.Location = New System.Drawing.Point(135, 1)
        Me.btnJungji.Name = "btnJungji"
        Me.btnJungji.Size = New System.Drawing.Size(60, 17)
        Me.btnJungji.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnJungji.TabIndex = 342
        Me.btnJungji.Tag = "2"
        Me.btnJungji.Text = "중지"
        '
        'SearchButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.spnlbtn)
        Me.Name = "SearchButton"
        Me.Size = New System.Drawing.Size(201, 20)
        CType(Me.spnlbtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spnlbtn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spnlbtn As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnUse As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnJungji As DevComponents.DotNetBar.ButtonX

End Class
