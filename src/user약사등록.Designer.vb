<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user약사등록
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
        Dim FpSpread_NoTextCellType_6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim FpSpread_NoTextCellType_7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkYaksa = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSikdaeK = New FarPoint.Win.Spread.FpSpread()
        Me.sprSikdaeK_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.chkNotSanJae = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncentive = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNotJoje = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.chkYaksa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSikdaeK_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotSanJae.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncentive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotJoje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(574, 34)
        Me.PanelControl1.TabIndex = 3
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.chkYaksa)
        Me.StackPanel1.Controls.Add(Me.chkNotSanJae)
        Me.StackPanel1.Controls.Add(Me.chkIncentive)
        Me.StackPanel1.Controls.Add(Me.chkNotJoje)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(538, 30)
        Me.StackPanel1.TabIndex = 0
        '
        'chkYaksa
        '
        Me.chkYaksa.Location = New System.Drawing.Point(3, 5)
        Me.chkYaksa.Name = "chkYaksa"
        Me.chkYaksa.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYaksa.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkYaksa.Properties.Appearance.Options.UseFont = True
        Me.chkYaksa.Properties.Appearance.Options.UseForeColor = True
        Me.chkYaksa.Properties.AutoWidth = True
        Me.chkYaksa.Properties.Caption = "약사상근여부"
        Me.chkYaksa.Size = New System.Drawing.Size(100, 19)
        Me.chkYaksa.TabIndex = 6
        '
        'sprSikdaeK
        '
        Me.sprSikdaeK.AccessibleDescription = ""
        Me.sprSikdaeK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSikdaeK.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprSikdaeK.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSikdaeK.Location = New System.Drawing.Point(0, 34)
        Me.sprSikdaeK.Name = "sprSikdaeK"
        Me.sprSikdaeK.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSikdaeK_Sheet1})
        Me.sprSikdaeK.Size = New System.Drawing.Size(574, 446)
        Me.sprSikdaeK.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSikdaeK.TabIndex = 294
        '
        'sprSikdaeK_Sheet1
        '
        Me.sprSikdaeK_Sheet1.Reset()
        Me.sprSikdaeK_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSikdaeK_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSikdaeK_Sheet1.ColumnCount = 5
        Me.sprSikdaeK_Sheet1.RowCount = 0
        Me.sprSikdaeK_Sheet1.ActiveColumnIndex = -1
        Me.sprSikdaeK_Sheet1.ActiveRowIndex = -1
        Me.sprSikdaeK_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprSikdaeK_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprSikdaeK_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상근여부"
        Me.sprSikdaeK_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "산재입원조제료X"
        Me.sprSikdaeK_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "필요인력확보"
        Me.sprSikdaeK_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입원조제료X"
        Me.sprSikdaeK_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprSikdaeK_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprSikdaeK_Sheet1.Columns.Get(1).CellType = FpSpread_NoTextCellType_6
        Me.sprSikdaeK_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(1).Label = "상근여부"
        Me.sprSikdaeK_Sheet1.Columns.Get(1).Tag = "상근여부"
        Me.sprSikdaeK_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSikdaeK_Sheet1.Columns.Get(2).CellType = FpSpread_NoTextCellType_7
        Me.sprSikdaeK_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(2).Label = "산재입원조제료X"
        Me.sprSikdaeK_Sheet1.Columns.Get(2).Tag = "산재입원조제료X"
        Me.sprSikdaeK_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(2).Width = 117.0!
        Me.sprSikdaeK_Sheet1.Columns.Get(3).CellType = CheckBoxCellType7
        Me.sprSikdaeK_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(3).Label = "필요인력확보"
        Me.sprSikdaeK_Sheet1.Columns.Get(3).Tag = "필요인력확보"
        Me.sprSikdaeK_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprSikdaeK_Sheet1.Columns.Get(4).CellType = CheckBoxCellType8
        Me.sprSikdaeK_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(4).Label = "입원조제료X"
        Me.sprSikdaeK_Sheet1.Columns.Get(4).Tag = "입원조제료X"
        Me.sprSikdaeK_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSikdaeK_Sheet1.Columns.Get(4).Width = 92.0!
        Me.sprSikdaeK_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.DefaultStyle.Locked = False
        Me.sprSikdaeK_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSikdaeK_Sheet1.Protect = True
        Me.sprSikdaeK_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSikdaeK_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSikdaeK_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSikdaeK_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSikdaeK_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'chkNotSanJae
        '
        Me.chkNotSanJae.Location = New System.Drawing.Point(109, 5)
        Me.chkNotSanJae.Name = "chkNotSanJae"
        Me.chkNotSanJae.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotSanJae.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkNotSanJae.Properties.Appearance.Options.UseFont = True
        Me.chkNotSanJae.Properties.Appearance.Options.UseForeColor = True
        Me.chkNotSanJae.Properties.AutoWidth = True
        Me.chkNotSanJae.Properties.Caption = "산재입원조제료 X"
        Me.chkNotSanJae.Size = New System.Drawing.Size(127, 19)
        Me.chkNotSanJae.TabIndex = 7
        '
        'chkIncentive
        '
        Me.chkIncentive.Location = New System.Drawing.Point(242, 5)
        Me.chkIncentive.Name = "chkIncentive"
        Me.chkIncentive.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkIncentive.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkIncentive.Properties.Appearance.Options.UseFont = True
        Me.chkIncentive.Properties.Appearance.Options.UseForeColor = True
        Me.chkIncentive.Properties.AutoWidth = True
        Me.chkIncentive.Properties.Caption = "필요인력확보 인센티브"
        Me.chkIncentive.Size = New System.Drawing.Size(157, 19)
        Me.chkIncentive.TabIndex = 8
        '
        'chkNotJoje
        '
        Me.chkNotJoje.Location = New System.Drawing.Point(405, 5)
        Me.chkNotJoje.Name = "chkNotJoje"
        Me.chkNotJoje.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotJoje.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkNotJoje.Properties.Appearance.Options.UseFont = True
        Me.chkNotJoje.Properties.Appearance.Options.UseForeColor = True
        Me.chkNotJoje.Properties.AutoWidth = True
        Me.chkNotJoje.Properties.Caption = "입원조제료 X"
        Me.chkNotJoje.Size = New System.Drawing.Size(101, 19)
        Me.chkNotJoje.TabIndex = 9
        '
        'user약사등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprSikdaeK)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "user약사등록"
        Me.Size = New System.Drawing.Size(574, 480)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.chkYaksa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSikdaeK_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotSanJae.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncentive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotJoje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkYaksa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNotSanJae As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIncentive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNotJoje As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sprSikdaeK As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSikdaeK_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
