<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserMedicSangbyeong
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserMedicSangbyeong))
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.sprCBSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprCBSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCBSk_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprCBSk_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btn위로이동 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn아래로이동 = New DevExpress.XtraEditors.SimpleButton()
        Me.lbGubun = New DevExpress.XtraEditors.LabelControl()
        Me.cmsSangByeong = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.줄지우기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체지우기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5.SuspendLayout()
        CType(Me.sprCBSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCBSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCBSk_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCBSk_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.cmsSangByeong.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.sprCBSk)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(709, 231)
        Me.Panel5.TabIndex = 1
        '
        'sprCBSk
        '
        Me.sprCBSk.AccessibleDescription = "sprCBSk, 상병내역, Row 0, Column 0"
        Me.sprCBSk.AllowDragDrop = True
        Me.sprCBSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprCBSk.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprCBSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCBSk.EditModeReplace = True
        Me.sprCBSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCBSk.Location = New System.Drawing.Point(0, 26)
        Me.sprCBSk.Name = "sprCBSk"
        Me.sprCBSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCBSk_Sheet1, Me.sprCBSk_Sheet2, Me.sprCBSk_Sheet3})
        Me.sprCBSk.Size = New System.Drawing.Size(707, 203)
        Me.sprCBSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprCBSk.TabIndex = 3
        Me.sprCBSk.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Always
        Me.sprCBSk.TabStripInsertTab = False
        Me.sprCBSk.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprCBSk.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprCBSk_Sheet1
        '
        Me.sprCBSk_Sheet1.Reset()
        Me.sprCBSk_Sheet1.SheetName = "상병내역"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCBSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCBSk_Sheet1.ColumnCount = 5
        Me.sprCBSk_Sheet1.RowCount = 100
        Me.sprCBSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCBSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "한글명칭"
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "영문명칭"
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "AUTO"
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "SEQ"
        Me.sprCBSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        TextCellType1.CharacterSet = CType(2, FarPoint.Win.Spread.CellType.CharacterSet)
        Me.sprCBSk_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprCBSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(0).ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.sprCBSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprCBSk_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprCBSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprCBSk_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprCBSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(1).ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.sprCBSk_Sheet1.Columns.Get(1).Label = "한글명칭"
        Me.sprCBSk_Sheet1.Columns.Get(1).Tag = "한글명칭"
        Me.sprCBSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.Columns.Get(1).Width = 290.0!
        Me.sprCBSk_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprCBSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(2).Label = "영문명칭"
        Me.sprCBSk_Sheet1.Columns.Get(2).TabStop = True
        Me.sprCBSk_Sheet1.Columns.Get(2).Tag = "영문명칭"
        Me.sprCBSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(2).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.Columns.Get(2).Width = 290.0!
        Me.sprCBSk_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprCBSk_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(3).Label = "AUTO"
        Me.sprCBSk_Sheet1.Columns.Get(3).Locked = True
        Me.sprCBSk_Sheet1.Columns.Get(3).Tag = "AUTO"
        Me.sprCBSk_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(3).Visible = False
        Me.sprCBSk_Sheet1.Columns.Get(3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.Columns.Get(3).Width = 57.0!
        Me.sprCBSk_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.sprCBSk_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(4).Label = "SEQ"
        Me.sprCBSk_Sheet1.Columns.Get(4).Locked = True
        Me.sprCBSk_Sheet1.Columns.Get(4).Tag = "SEQ"
        Me.sprCBSk_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(4).Visible = False
        Me.sprCBSk_Sheet1.Columns.Get(4).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.Columns.Get(4).Width = 57.0!
        Me.sprCBSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.Protect = True
        Me.sprCBSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCBSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.RowHeader.Columns.Get(0).Width = 25.0!
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprCBSk_Sheet1.Rows.Get(0).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(1).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(2).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(3).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(4).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(5).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(6).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(7).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(8).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(9).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(10).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(11).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(12).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(13).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(14).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(15).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(16).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(17).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(18).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(19).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(20).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(21).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(22).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(23).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(24).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(25).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(26).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(27).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(28).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(29).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(30).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(31).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(32).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(33).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(34).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(35).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(36).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(37).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(38).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(39).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(40).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(41).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(42).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(43).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(44).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(45).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(46).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(47).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(48).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(49).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(50).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(51).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(52).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(53).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(54).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(55).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(56).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(57).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(58).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(59).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(60).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(61).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(62).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(63).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(64).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(65).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(66).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(67).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(68).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(69).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(70).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(71).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(72).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(73).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(74).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(75).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(76).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(77).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(78).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(79).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(80).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(81).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(82).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(83).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(84).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(85).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(86).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(87).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(88).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(89).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(90).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(91).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(92).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(93).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(94).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(95).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(96).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(97).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(98).Height = 20.0!
        Me.sprCBSk_Sheet1.Rows.Get(99).Height = 20.0!
        Me.sprCBSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprCBSk_Sheet2
        '
        Me.sprCBSk_Sheet2.Reset()
        Me.sprCBSk_Sheet2.SheetName = "기초검사"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCBSk_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCBSk_Sheet2.ColumnCount = 13
        Me.sprCBSk_Sheet2.RowCount = 1
        Me.sprCBSk_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCBSk_Sheet2.Cells.Get(0, 7).Tag = "kc6"
        Me.sprCBSk_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "검사일자"
        Me.sprCBSk_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprCBSk_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprCBSk_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2023, 11, 21, 20, 23, 31, 0)
        Me.sprCBSk_Sheet2.Columns.Get(0).CellType = DateTimeCellType1
        Me.sprCBSk_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(0).Label = "검사일자"
        Me.sprCBSk_Sheet2.Columns.Get(0).Tag = "검사일자"
        Me.sprCBSk_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(0).Width = 70.0!
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2023, 11, 21, 20, 24, 1, 0)
        DateTimeCellType2.UserDefinedFormat = "HH:mm"
        Me.sprCBSk_Sheet2.Columns.Get(1).CellType = DateTimeCellType2
        Me.sprCBSk_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(1).Label = "시간"
        Me.sprCBSk_Sheet2.Columns.Get(1).Tag = "시간"
        Me.sprCBSk_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(2).Tag = "kc1"
        Me.sprCBSk_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(2).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(3).Tag = "kc2"
        Me.sprCBSk_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(3).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(4).Tag = "kc3"
        Me.sprCBSk_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(4).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(5).Tag = "kc4"
        Me.sprCBSk_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(5).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(6).Tag = "kc5"
        Me.sprCBSk_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(6).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(7).Tag = "kc6"
        Me.sprCBSk_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(7).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(8).Tag = "kc7"
        Me.sprCBSk_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(8).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(9).Tag = "kc8"
        Me.sprCBSk_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(9).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(10).Tag = "kc9"
        Me.sprCBSk_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(10).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(11).Tag = "kc10"
        Me.sprCBSk_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(11).Width = 80.0!
        Me.sprCBSk_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(12).Label = "UserName"
        Me.sprCBSk_Sheet2.Columns.Get(12).Locked = True
        Me.sprCBSk_Sheet2.Columns.Get(12).Tag = "UserName"
        Me.sprCBSk_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(12).Width = 80.0!
        Me.sprCBSk_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.Protect = True
        Me.sprCBSk_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprCBSk_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.SheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprCBSk_Sheet3
        '
        Me.sprCBSk_Sheet3.Reset()
        Me.sprCBSk_Sheet3.SheetName = "자격확인내역"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCBSk_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCBSk_Sheet3.ColumnCount = 8
        Me.sprCBSk_Sheet3.RowCount = 1
        Me.sprCBSk_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCBSk_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "등록일자"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "종료일자"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "특정"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "공상"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "등록번호"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "상병기호1"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "상병기호2"
        Me.sprCBSk_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet3.Columns.Get(0).Label = "구분"
        Me.sprCBSk_Sheet3.Columns.Get(0).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(0).Tag = "구분"
        Me.sprCBSk_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(0).Width = 170.0!
        Me.sprCBSk_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(1).Label = "등록일자"
        Me.sprCBSk_Sheet3.Columns.Get(1).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(1).Tag = "등록일자"
        Me.sprCBSk_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(1).Width = 70.0!
        Me.sprCBSk_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(2).Label = "종료일자"
        Me.sprCBSk_Sheet3.Columns.Get(2).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(2).Tag = "종료일자"
        Me.sprCBSk_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(2).Width = 70.0!
        Me.sprCBSk_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(3).Label = "특정"
        Me.sprCBSk_Sheet3.Columns.Get(3).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(3).Tag = "특정"
        Me.sprCBSk_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(3).Width = 80.0!
        Me.sprCBSk_Sheet3.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(4).Label = "공상"
        Me.sprCBSk_Sheet3.Columns.Get(4).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(4).Tag = "공상"
        Me.sprCBSk_Sheet3.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(4).Width = 50.0!
        Me.sprCBSk_Sheet3.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(5).Label = "등록번호"
        Me.sprCBSk_Sheet3.Columns.Get(5).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(5).Tag = "등록번호"
        Me.sprCBSk_Sheet3.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(5).Width = 80.0!
        Me.sprCBSk_Sheet3.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(6).Label = "상병기호1"
        Me.sprCBSk_Sheet3.Columns.Get(6).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(6).Tag = "상병기호1"
        Me.sprCBSk_Sheet3.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(6).Width = 70.0!
        Me.sprCBSk_Sheet3.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(7).Label = "상병기호2"
        Me.sprCBSk_Sheet3.Columns.Get(7).Locked = True
        Me.sprCBSk_Sheet3.Columns.Get(7).Tag = "상병기호2"
        Me.sprCBSk_Sheet3.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet3.Columns.Get(7).Width = 70.0!
        Me.sprCBSk_Sheet3.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.Protect = True
        Me.sprCBSk_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprCBSk_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCBSk_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.SheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet3.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCBSk_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StackPanel1)
        Me.Panel1.Controls.Add(Me.lbGubun)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(707, 26)
        Me.Panel1.TabIndex = 4
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btn위로이동)
        Me.StackPanel1.Controls.Add(Me.btn아래로이동)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.Location = New System.Drawing.Point(629, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(78, 26)
        Me.StackPanel1.TabIndex = 8
        '
        'btn위로이동
        '
        Me.btn위로이동.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn위로이동.Appearance.Options.UseFont = True
        Me.btn위로이동.Location = New System.Drawing.Point(3, 0)
        Me.btn위로이동.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.btn위로이동.Name = "btn위로이동"
        Me.btn위로이동.Size = New System.Drawing.Size(35, 26)
        Me.btn위로이동.TabIndex = 8
        Me.btn위로이동.Text = "↑"
        '
        'btn아래로이동
        '
        Me.btn아래로이동.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn아래로이동.Appearance.Options.UseFont = True
        Me.btn아래로이동.Location = New System.Drawing.Point(41, -1)
        Me.btn아래로이동.Name = "btn아래로이동"
        Me.btn아래로이동.Size = New System.Drawing.Size(35, 29)
        Me.btn아래로이동.TabIndex = 9
        Me.btn아래로이동.Text = "↓"
        '
        'lbGubun
        '
        Me.lbGubun.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbGubun.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbGubun.Appearance.Options.UseBackColor = True
        Me.lbGubun.Appearance.Options.UseFont = True
        Me.lbGubun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbGubun.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lbGubun.ImageOptions.Image = CType(resources.GetObject("lbGubun.ImageOptions.Image"), System.Drawing.Image)
        Me.lbGubun.Location = New System.Drawing.Point(3, 3)
        Me.lbGubun.Name = "lbGubun"
        Me.lbGubun.Size = New System.Drawing.Size(113, 19)
        Me.lbGubun.TabIndex = 19
        Me.lbGubun.Text = "인정상병 등록"
        '
        'cmsSangByeong
        '
        Me.cmsSangByeong.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.줄지우기ToolStripMenuItem, Me.전체지우기ToolStripMenuItem})
        Me.cmsSangByeong.Name = "cmsSangByeong"
        Me.cmsSangByeong.Size = New System.Drawing.Size(181, 70)
        '
        '줄지우기ToolStripMenuItem
        '
        Me.줄지우기ToolStripMenuItem.Name = "줄지우기ToolStripMenuItem"
        Me.줄지우기ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.줄지우기ToolStripMenuItem.Text = "줄 지우기"
        '
        '전체지우기ToolStripMenuItem
        '
        Me.전체지우기ToolStripMenuItem.Name = "전체지우기ToolStripMenuItem"
        Me.전체지우기ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.전체지우기ToolStripMenuItem.Text = "전체 지우기"
        '
        'UserMedicSangbyeong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel5)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "UserMedicSangbyeong"
        Me.Size = New System.Drawing.Size(709, 231)
        Me.Panel5.ResumeLayout(False)
        CType(Me.sprCBSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCBSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCBSk_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCBSk_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.cmsSangByeong.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel5 As Panel
    Public WithEvents sprCBSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCBSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprCBSk_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprCBSk_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbGubun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btn위로이동 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn아래로이동 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmsSangByeong As ContextMenuStrip
    Friend WithEvents 줄지우기ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체지우기ToolStripMenuItem As ToolStripMenuItem
End Class
