<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user중환자실
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(user중환자실))
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.lblICU = New DevExpress.XtraEditors.LabelControl()
        Me.cmbICU = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtICUGrade = New DevExpress.XtraEditors.TextEdit()
        Me.chkICUdoctor = New DevExpress.XtraEditors.CheckEdit()
        Me.lblICUDoctor = New DevExpress.XtraEditors.LabelControl()
        Me.cmbICUDoctor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.sprSikdaeH = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeH_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.cmbICU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtICUGrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkICUdoctor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbICUDoctor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeH_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(786, 34)
        Me.PanelControl1.TabIndex = 1
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.lblICU)
        Me.StackPanel1.Controls.Add(Me.cmbICU)
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.txtICUGrade)
        Me.StackPanel1.Controls.Add(Me.chkICUdoctor)
        Me.StackPanel1.Controls.Add(Me.lblICUDoctor)
        Me.StackPanel1.Controls.Add(Me.cmbICUDoctor)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(783, 30)
        Me.StackPanel1.TabIndex = 0
        '
        'lblICU
        '
        Me.lblICU.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblICU.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.lblICU.Appearance.Options.UseFont = True
        Me.lblICU.Appearance.Options.UseForeColor = True
        Me.lblICU.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblICU.ImageOptions.Image = CType(resources.GetObject("lblICU.ImageOptions.Image"), System.Drawing.Image)
        Me.lblICU.Location = New System.Drawing.Point(3, 5)
        Me.lblICU.Name = "lblICU"
        Me.lblICU.Size = New System.Drawing.Size(47, 20)
        Me.lblICU.TabIndex = 6
        Me.lblICU.Text = "구분"
        '
        'cmbICU
        '
        Me.cmbICU.Location = New System.Drawing.Point(56, 6)
        Me.cmbICU.Name = "cmbICU"
        Me.cmbICU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbICU.Size = New System.Drawing.Size(95, 18)
        Me.cmbICU.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(157, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(125, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "중환자실간호등급"
        '
        'txtICUGrade
        '
        Me.txtICUGrade.Location = New System.Drawing.Point(288, 5)
        Me.txtICUGrade.Name = "txtICUGrade"
        Me.txtICUGrade.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtICUGrade.Properties.Appearance.Options.UseFont = True
        Me.txtICUGrade.Size = New System.Drawing.Size(32, 20)
        Me.txtICUGrade.TabIndex = 2
        '
        'chkICUdoctor
        '
        Me.chkICUdoctor.Location = New System.Drawing.Point(333, 5)
        Me.chkICUdoctor.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkICUdoctor.Name = "chkICUdoctor"
        Me.chkICUdoctor.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkICUdoctor.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkICUdoctor.Properties.Appearance.Options.UseFont = True
        Me.chkICUdoctor.Properties.Appearance.Options.UseForeColor = True
        Me.chkICUdoctor.Properties.AutoWidth = True
        Me.chkICUdoctor.Properties.Caption = "전담의 존재여부"
        Me.chkICUdoctor.Size = New System.Drawing.Size(118, 19)
        Me.chkICUdoctor.TabIndex = 5
        '
        'lblICUDoctor
        '
        Me.lblICUDoctor.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblICUDoctor.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.lblICUDoctor.Appearance.Options.UseFont = True
        Me.lblICUDoctor.Appearance.Options.UseForeColor = True
        Me.lblICUDoctor.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblICUDoctor.ImageOptions.Image = CType(resources.GetObject("lblICUDoctor.ImageOptions.Image"), System.Drawing.Image)
        Me.lblICUDoctor.Location = New System.Drawing.Point(457, 5)
        Me.lblICUDoctor.Name = "lblICUDoctor"
        Me.lblICUDoctor.Size = New System.Drawing.Size(112, 20)
        Me.lblICUDoctor.TabIndex = 8
        Me.lblICUDoctor.Text = "전담전문의등급"
        '
        'cmbICUDoctor
        '
        Me.cmbICUDoctor.Location = New System.Drawing.Point(575, 6)
        Me.cmbICUDoctor.Name = "cmbICUDoctor"
        Me.cmbICUDoctor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbICUDoctor.Size = New System.Drawing.Size(149, 18)
        Me.cmbICUDoctor.TabIndex = 9
        '
        'sprSikdaeH
        '
        Me.sprSikdaeH.AccessibleDescription = ""
        Me.sprSikdaeH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeH.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeH.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSikdaeH.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeH.Name = "sprSikdaeH"
        Me.sprSikdaeH.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeH_Sheet1})
        Me.sprSikdaeH.Size = New System.Drawing.Size(786, 301)
        Me.sprSikdaeH.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeH.TabIndex = 294
        '
        'sprSikdaeH_Sheet1
        '
        Me.sprSikdaeH_Sheet1.Reset()
        Me.sprSikdaeH_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSikdaeH_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeH_Sheet1.ColumnCount = 4
        Me.sprSikdaeH_Sheet1.RowCount = 10
        Me.sprSikdaeH_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSikdaeH_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeH_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "등급"
        Me.sprSikdaeH_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전담의 존재 여부"
        Me.sprSikdaeH_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "전담전문의등급"
        Me.sprSikdaeH_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeH_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeH_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeH_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeH_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeH_Sheet1.Columns.Get(1).Label = "등급"
        Me.sprSikdaeH_Sheet1.Columns.Get(1).Tag = "등급"
        Me.sprSikdaeH_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeH_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprSikdaeH_Sheet1.Columns.Get(2).CellType = CheckBoxCellType2
        Me.sprSikdaeH_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeH_Sheet1.Columns.Get(2).Label = "전담의 존재 여부"
        Me.sprSikdaeH_Sheet1.Columns.Get(2).Tag = "전담의존재여부"
        Me.sprSikdaeH_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeH_Sheet1.Columns.Get(2).Width = 120.0!
        Me.sprSikdaeH_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSikdaeH_Sheet1.Columns.Get(3).Label = "전담전문의등급"
        Me.sprSikdaeH_Sheet1.Columns.Get(3).Tag = "전담전문의등급"
        Me.sprSikdaeH_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeH_Sheet1.Columns.Get(3).Width = 203.0!
        Me.sprSikdaeH_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeH_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeH_Sheet1.Protect = True
        Me.sprSikdaeH_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeH_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeH_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeH_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSikdaeH_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'user중환자실
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeH)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user중환자실"
        Me.Size = New System.Drawing.Size(786, 335)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.cmbICU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtICUGrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkICUdoctor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbICUDoctor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeH_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtICUGrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkICUdoctor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sprSikdaeH As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeH_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblICU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbICU As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblICUDoctor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbICUDoctor As DevExpress.XtraEditors.ComboBoxEdit
End Class
