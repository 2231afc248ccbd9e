<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserMedicMngRegister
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
        Me.chkPRN = New DevExpress.XtraEditors.CheckEdit()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.UserMedicText2 = New briroLix.UserMedicText()
        Me.UserMedicText1 = New briroLix.UserMedicText()
        Me.UserMedicSangbyeong1 = New briroLix.UserMedicSangbyeong()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.chkPRN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkPRN
        '
        Me.chkPRN.Location = New System.Drawing.Point(3, 3)
        Me.chkPRN.Name = "chkPRN"
        Me.chkPRN.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkPRN.Properties.Appearance.Options.UseFont = True
        Me.chkPRN.Properties.AutoWidth = True
        Me.chkPRN.Properties.Caption = "PRN 등록 가능여부"
        Me.chkPRN.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.chkPRN.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkPRN.Size = New System.Drawing.Size(136, 21)
        Me.chkPRN.TabIndex = 66
        '
        'btnBack
        '
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBack.ImageOptions.Image = My.Resources.Resources.backward_16x16
        Me.btnBack.Location = New System.Drawing.Point(634, 0)
        Me.btnBack.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnBack.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 28)
        Me.btnBack.TabIndex = 67
        Me.btnBack.Text = "BACK"
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.CheckEdit1)
        Me.StackPanel2.Controls.Add(Me.Panel1)
        Me.StackPanel2.Controls.Add(Me.CheckEdit2)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel2.Location = New System.Drawing.Point(0, 143)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(709, 26)
        Me.StackPanel2.TabIndex = 69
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
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(171, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(28, 21)
        Me.Panel1.TabIndex = 70
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Dock = System.Windows.Forms.DockStyle.Right
        Me.CheckEdit2.Location = New System.Drawing.Point(205, 2)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckEdit2.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit2.Properties.AutoWidth = True
        Me.CheckEdit2.Properties.Caption = "처방등록시 체크후 팝업(진단혼용불가)"
        Me.CheckEdit2.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.CheckEdit2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CheckEdit2.Size = New System.Drawing.Size(250, 21)
        Me.CheckEdit2.TabIndex = 67
        '
        'UserMedicText2
        '
        Me.UserMedicText2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserMedicText2.GroupTitle = "인정기준"
        Me.UserMedicText2.Location = New System.Drawing.Point(0, 169)
        Me.UserMedicText2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicText2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicText2.Name = "UserMedicText2"
        Me.UserMedicText2.Size = New System.Drawing.Size(709, 120)
        Me.UserMedicText2.TabIndex = 70
        '
        'UserMedicText1
        '
        Me.UserMedicText1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserMedicText1.GroupTitle = "PRN관리"
        Me.UserMedicText1.Location = New System.Drawing.Point(0, 28)
        Me.UserMedicText1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicText1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicText1.Name = "UserMedicText1"
        Me.UserMedicText1.Size = New System.Drawing.Size(709, 115)
        Me.UserMedicText1.TabIndex = 68
        '
        'UserMedicSangbyeong1
        '
        Me.UserMedicSangbyeong1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMedicSangbyeong1.Location = New System.Drawing.Point(0, 289)
        Me.UserMedicSangbyeong1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserMedicSangbyeong1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserMedicSangbyeong1.Name = "UserMedicSangbyeong1"
        Me.UserMedicSangbyeong1.Size = New System.Drawing.Size(709, 234)
        Me.UserMedicSangbyeong1.TabIndex = 71
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkPRN)
        Me.Panel3.Controls.Add(Me.btnBack)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(709, 28)
        Me.Panel3.TabIndex = 72
        '
        'UserMedicMngRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UserMedicSangbyeong1)
        Me.Controls.Add(Me.UserMedicText2)
        Me.Controls.Add(Me.StackPanel2)
        Me.Controls.Add(Me.UserMedicText1)
        Me.Controls.Add(Me.Panel3)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "UserMedicMngRegister"
        Me.Size = New System.Drawing.Size(709, 523)
        CType(Me.chkPRN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkPRN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UserMedicText1 As UserMedicText
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UserMedicText2 As UserMedicText
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents UserMedicSangbyeong1 As UserMedicSangbyeong
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel3 As Windows.Forms.Panel
End Class
