<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmJinryoClose
    Inherits DevExpress.XtraEditors.XtraForm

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CMSmain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblexp = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJinColorChg = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelLeft = New DevExpress.XtraEditors.PanelControl()
        Me.sprCalendar = New FarPoint.Win.Spread.FpSpread()
        Me.sprCalendar_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlDate = New DevExpress.XtraEditors.PanelControl()
        Me.btnPreYmd = New DevExpress.XtraEditors.SimpleButton()
        Me.CalendarLabel = New DevExpress.XtraEditors.LabelControl()
        Me.btnNextYmd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnToday = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlRight = New DevExpress.XtraEditors.PanelControl()
        Me.sprJinRyoList = New FarPoint.Win.Spread.FpSpread()
        Me.sprJinRyoList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAMjStart = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAMjEnd = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPMjStart = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPMjEnd = New DevExpress.XtraEditors.TextEdit()
        Me.btnTime = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnHolReset = New DevExpress.XtraEditors.SimpleButton()
        Me.CMSmain.SuspendLayout()
        Me.PanelControl2.SuspendLayout()
        Me.PanelLeft.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCalendar_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJinRyoList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJinRyoList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAMjStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAMjEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPMjStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPMjEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CMSmain
        '
        Me.CMSmain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.CMSmain.Name = "CMSmain"
        Me.CMSmain.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblexp)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.btnJinColorChg)
        Me.PanelControl2.Controls.Add(Me.btnExit)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1280, 40)
        Me.PanelControl2.TabIndex = 0
        '
        'lblexp
        '
        Me.lblexp.Location = New System.Drawing.Point(10, 13)
        Me.lblexp.Name = "lblexp"
        Me.lblexp.TabIndex = 0
        Me.lblexp.Text = "오른쪽 목록에서 구분을 고른 후 달력의 날짜를 더블클릭하고 저장하십시오."
        '
        'btnJinColorChg
        '
        Me.btnJinColorChg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnJinColorChg.Location = New System.Drawing.Point(958, 5)
        Me.btnJinColorChg.Name = "btnJinColorChg"
        Me.btnJinColorChg.Size = New System.Drawing.Size(78, 30)
        Me.btnJinColorChg.TabIndex = 1
        Me.btnJinColorChg.Text = "진료실색상"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(1038, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(78, 30)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "저장"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.Location = New System.Drawing.Point(1118, 5)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(78, 30)
        Me.btnReset.TabIndex = 3
        Me.btnReset.Text = "취소"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(1198, 5)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 30)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료"
        '
        'PanelLeft
        '
        Me.PanelLeft.Controls.Add(Me.sprCalendar)
        Me.PanelLeft.Controls.Add(Me.pnlDate)
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLeft.Location = New System.Drawing.Point(0, 40)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(755, 760)
        Me.PanelLeft.TabIndex = 1
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.btnPreYmd)
        Me.pnlDate.Controls.Add(Me.CalendarLabel)
        Me.pnlDate.Controls.Add(Me.btnNextYmd)
        Me.pnlDate.Controls.Add(Me.btnToday)
        Me.pnlDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDate.Location = New System.Drawing.Point(2, 2)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(751, 40)
        Me.pnlDate.TabIndex = 0
        '
        'btnPreYmd
        '
        Me.btnPreYmd.Location = New System.Drawing.Point(10, 5)
        Me.btnPreYmd.Name = "btnPreYmd"
        Me.btnPreYmd.Size = New System.Drawing.Size(40, 30)
        Me.btnPreYmd.TabIndex = 0
        Me.btnPreYmd.Text = "◀"
        '
        'CalendarLabel
        '
        Me.CalendarLabel.Appearance.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CalendarLabel.Appearance.Options.UseFont = True
        Me.CalendarLabel.Location = New System.Drawing.Point(62, 11)
        Me.CalendarLabel.Name = "CalendarLabel"
        Me.CalendarLabel.TabIndex = 1
        Me.CalendarLabel.Text = "0000년 00월"
        '
        'btnNextYmd
        '
        Me.btnNextYmd.Location = New System.Drawing.Point(170, 5)
        Me.btnNextYmd.Name = "btnNextYmd"
        Me.btnNextYmd.Size = New System.Drawing.Size(40, 30)
        Me.btnNextYmd.TabIndex = 2
        Me.btnNextYmd.Text = "▶"
        '
        'btnToday
        '
        Me.btnToday.Location = New System.Drawing.Point(220, 5)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(60, 30)
        Me.btnToday.TabIndex = 3
        Me.btnToday.Text = "오늘"
        '
        'sprCalendar
        '
        Me.sprCalendar.ContextMenuStrip = Me.CMSmain
        Me.sprCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCalendar.Location = New System.Drawing.Point(2, 42)
        Me.sprCalendar.Name = "sprCalendar"
        Me.sprCalendar.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCalendar_Sheet1})
        Me.sprCalendar.Size = New System.Drawing.Size(751, 716)
        Me.sprCalendar.TabIndex = 1
        '
        'sprCalendar_Sheet1
        '
        Me.sprCalendar_Sheet1.Reset()
        Me.sprCalendar_Sheet1.SheetName = "Sheet1"
        Me.sprCalendar_Sheet1.ColumnCount = 7
        Me.sprCalendar_Sheet1.RowCount = 37
        Me.sprCalendar_Sheet1.ColumnHeader.Visible = False
        Me.sprCalendar_Sheet1.RowHeader.Visible = False
        Me.sprCalendar_Sheet1.Cells.Get(0, 0).Value = "일"
        Me.sprCalendar_Sheet1.Cells.Get(0, 1).Value = "월"
        Me.sprCalendar_Sheet1.Cells.Get(0, 2).Value = "화"
        Me.sprCalendar_Sheet1.Cells.Get(0, 3).Value = "수"
        Me.sprCalendar_Sheet1.Cells.Get(0, 4).Value = "목"
        Me.sprCalendar_Sheet1.Cells.Get(0, 5).Value = "금"
        Me.sprCalendar_Sheet1.Cells.Get(0, 6).Value = "토"
        Me.sprCalendar_Sheet1.Columns.Get(0).Width = 105.0!
        Me.sprCalendar_Sheet1.Columns.Get(1).Width = 105.0!
        Me.sprCalendar_Sheet1.Columns.Get(2).Width = 105.0!
        Me.sprCalendar_Sheet1.Columns.Get(3).Width = 105.0!
        Me.sprCalendar_Sheet1.Columns.Get(4).Width = 105.0!
        Me.sprCalendar_Sheet1.Columns.Get(5).Width = 105.0!
        Me.sprCalendar_Sheet1.Columns.Get(6).Width = 105.0!
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(755, 40)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 760)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.sprJinRyoList)
        Me.pnlRight.Controls.Add(Me.PanelControl1)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(760, 40)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(520, 760)
        Me.pnlRight.TabIndex = 3
        '
        'sprJinRyoList
        '
        Me.sprJinRyoList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJinRyoList.Location = New System.Drawing.Point(2, 2)
        Me.sprJinRyoList.Name = "sprJinRyoList"
        Me.sprJinRyoList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJinRyoList_Sheet1})
        Me.sprJinRyoList.Size = New System.Drawing.Size(516, 676)
        Me.sprJinRyoList.TabIndex = 0
        '
        'sprJinRyoList_Sheet1
        '
        Me.sprJinRyoList_Sheet1.Reset()
        Me.sprJinRyoList_Sheet1.SheetName = "Sheet1"
        Me.sprJinRyoList_Sheet1.ColumnCount = 8
        Me.sprJinRyoList_Sheet1.RowCount = 0
        Me.sprJinRyoList_Sheet1.Columns.Get(0).Label = "진료"
        Me.sprJinRyoList_Sheet1.Columns.Get(0).Locked = True
        Me.sprJinRyoList_Sheet1.Columns.Get(0).Tag = "진료"
        Me.sprJinRyoList_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprJinRyoList_Sheet1.Columns.Get(1).Label = "진료실명칭"
        Me.sprJinRyoList_Sheet1.Columns.Get(1).Locked = True
        Me.sprJinRyoList_Sheet1.Columns.Get(1).Tag = "진료실명칭"
        Me.sprJinRyoList_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprJinRyoList_Sheet1.Columns.Get(2).Label = "의사명"
        Me.sprJinRyoList_Sheet1.Columns.Get(2).Locked = True
        Me.sprJinRyoList_Sheet1.Columns.Get(2).Tag = "의사명"
        Me.sprJinRyoList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprJinRyoList_Sheet1.Columns.Get(3).Label = "구분"
        Me.sprJinRyoList_Sheet1.Columns.Get(3).Tag = "구분"
        Me.sprJinRyoList_Sheet1.Columns.Get(3).Width = 60.0!
        Me.sprJinRyoList_Sheet1.Columns.Get(4).Label = "사유"
        Me.sprJinRyoList_Sheet1.Columns.Get(4).Tag = "사유"
        Me.sprJinRyoList_Sheet1.Columns.Get(4).Width = 140.0!
        Me.sprJinRyoList_Sheet1.Columns.Get(5).Label = "bg"
        Me.sprJinRyoList_Sheet1.Columns.Get(5).Locked = True
        Me.sprJinRyoList_Sheet1.Columns.Get(5).Tag = "bg"
        Me.sprJinRyoList_Sheet1.Columns.Get(5).Visible = False
        Me.sprJinRyoList_Sheet1.Columns.Get(6).Label = "txt"
        Me.sprJinRyoList_Sheet1.Columns.Get(6).Locked = True
        Me.sprJinRyoList_Sheet1.Columns.Get(6).Tag = "txt"
        Me.sprJinRyoList_Sheet1.Columns.Get(6).Visible = False
        Me.sprJinRyoList_Sheet1.Columns.Get(7).Label = "진료마감시간"
        Me.sprJinRyoList_Sheet1.Columns.Get(7).Tag = "진료마감시간"
        Me.sprJinRyoList_Sheet1.Columns.Get(7).Width = 85.0!
        Me.sprJinRyoList_Sheet1.RowHeader.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtAMjStart)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtAMjEnd)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtPMjStart)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtPMjEnd)
        Me.PanelControl1.Controls.Add(Me.btnTime)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.btnHolReset)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 678)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(516, 80)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "기본진료시간"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(100, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "오전"
        '
        'txtAMjStart
        '
        Me.txtAMjStart.Location = New System.Drawing.Point(130, 9)
        Me.txtAMjStart.Name = "txtAMjStart"
        Me.txtAMjStart.Properties.MaxLength = 4
        Me.txtAMjStart.Size = New System.Drawing.Size(50, 20)
        Me.txtAMjStart.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(185, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "~"
        '
        'txtAMjEnd
        '
        Me.txtAMjEnd.Location = New System.Drawing.Point(200, 9)
        Me.txtAMjEnd.Name = "txtAMjEnd"
        Me.txtAMjEnd.Properties.MaxLength = 4
        Me.txtAMjEnd.Size = New System.Drawing.Size(50, 20)
        Me.txtAMjEnd.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(260, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "오후"
        '
        'txtPMjStart
        '
        Me.txtPMjStart.Location = New System.Drawing.Point(290, 9)
        Me.txtPMjStart.Name = "txtPMjStart"
        Me.txtPMjStart.Properties.MaxLength = 4
        Me.txtPMjStart.Size = New System.Drawing.Size(50, 20)
        Me.txtPMjStart.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(345, 12)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "~"
        '
        'txtPMjEnd
        '
        Me.txtPMjEnd.Location = New System.Drawing.Point(360, 9)
        Me.txtPMjEnd.Name = "txtPMjEnd"
        Me.txtPMjEnd.Properties.MaxLength = 4
        Me.txtPMjEnd.Size = New System.Drawing.Size(50, 20)
        Me.txtPMjEnd.TabIndex = 8
        '
        'btnTime
        '
        Me.btnTime.Location = New System.Drawing.Point(420, 5)
        Me.btnTime.Name = "btnTime"
        Me.btnTime.Size = New System.Drawing.Size(85, 28)
        Me.btnTime.TabIndex = 9
        Me.btnTime.Text = "시간저장"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 50)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "공휴일"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(100, 50)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "달력의 공휴일이 맞지 않으면 갱신하십시오."
        '
        'btnHolReset
        '
        Me.btnHolReset.Location = New System.Drawing.Point(420, 43)
        Me.btnHolReset.Name = "btnHolReset"
        Me.btnHolReset.Size = New System.Drawing.Size(85, 28)
        Me.btnHolReset.TabIndex = 12
        Me.btnHolReset.Text = "공휴일갱신"
        '
        'frmJinryoClose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.PanelLeft)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "frmJinryoClose"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "진료마감 등록"
        Me.CMSmain.ResumeLayout(False)
        CType(Me.txtAMjStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAMjEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPMjStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPMjEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCalendar_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJinRyoList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJinRyoList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.PanelLeft.ResumeLayout(False)
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
