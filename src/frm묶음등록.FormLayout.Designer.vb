Partial Class frm묶음등록
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm묶음등록))
        Me.cmbSgroup.Name = "cmbSgroup"
        Me.cmbSgroup.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.cmbSgroup.Properties.Appearance.Options.UseFont = True
        Me.cmbSgroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSgroup.Size = New System.Drawing.Size(115, 20)
        Me.cmbSgroup.TabIndex = 60
        '
        'StackPanel8
        '
        Me.StackPanel8.Controls.Add(Me.LabelControl10)
        Me.StackPanel8.Controls.Add(Me.EtcCategoryCombo)
        Me.StackPanel8.Location = New System.Drawing.Point(0, 82)
        Me.StackPanel8.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.StackPanel8.Name = "StackPanel8"
        Me.StackPanel8.Size = New System.Drawing.Size(619, 25)
        Me.StackPanel8.TabIndex = 318
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl10.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl10.Location = New System.Drawing.Point(3, 2)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl10.TabIndex = 50
        Me.LabelControl10.Text = "오더구분"
        '
        'EtcCategoryCombo
        '
        Me.EtcCategoryCombo.Location = New System.Drawing.Point(87, 2)
        Me.EtcCategoryCombo.Name = "EtcCategoryCombo"
        Me.EtcCategoryCombo.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.EtcCategoryCombo.Properties.Appearance.Options.UseFont = True
        Me.EtcCategoryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EtcCategoryCombo.Size = New System.Drawing.Size(116, 20)
        Me.EtcCategoryCombo.TabIndex = 56
        '
        'frm묶음등록
        '
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1274, 908)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PanelControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frm묶음등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm묶음등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "묶음등록"
        Me.Text = "묶음등록"
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        CType(Me.chkPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChongtoFix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        Me.StackPanel3.PerformLayout()
        CType(Me.dtiymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemSpreadC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJk1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BundleItemSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiagnosisSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSK_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.stab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stab1.ResumeLayout(False)
        Me.TabNavigationPage1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.BundleSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.StackPanel15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel15.ResumeLayout(False)
        CType(Me.cmbMmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMd_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage2.ResumeLayout(False)
        CType(Me.CandidateSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel12.ResumeLayout(False)
        CType(Me.cmbYmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel11.ResumeLayout(False)
        Me.StackPanel11.PerformLayout()
        CType(Me.ConsultDoctorCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYhang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYmok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYwon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage3.ResumeLayout(False)
        CType(Me.SearchResultSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.StackPanel14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel14.ResumeLayout(False)
        CType(Me.cmbSmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel13.ResumeLayout(False)
        Me.StackPanel13.PerformLayout()
        CType(Me.chkSeng.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YsGroupOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YsGroupOne.ResumeLayout(False)
        CType(Me.YsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YsGroup.ResumeLayout(False)
        CType(Me.DiagnosisGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiagnosisGroup.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.pnlPacs.ResumeLayout(False)
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel9.ResumeLayout(False)
        CType(Me.cmbPacs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BodyPartCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrayCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel10.ResumeLayout(False)
        CType(Me.cmbjangbi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSjangbi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaesu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JungjiDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JungjiDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrpCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel6.ResumeLayout(False)
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel7.ResumeLayout(False)
        CType(Me.cmbLgroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMgroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSgroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel8.ResumeLayout(False)
        CType(Me.EtcCategoryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
