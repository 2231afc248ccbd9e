<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm병실등록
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm병실등록))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.sprHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBsbase = New DevExpress.XtraEditors.SimpleButton()
        Me.popSearch = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdItSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.YmdDate = New DevExpress.XtraEditors.DateEdit()
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlBody1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtYsCode2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtYsCode = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblYsMyung2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblYsMyung = New DevExpress.XtraEditors.LabelControl()
        Me.lblEymd = New DevExpress.XtraEditors.LabelControl()
        Me.lblGubun = New DevExpress.XtraEditors.LabelControl()
        Me.lblBed = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoom = New DevExpress.XtraEditors.LabelControl()
        Me.chkDeferBed = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCountInclude = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBigo = New DevExpress.XtraEditors.TextEdit()
        Me.lblBigo = New DevExpress.XtraEditors.LabelControl()
        Me.txtBed = New DevExpress.XtraEditors.TextEdit()
        Me.txtRoom = New DevExpress.XtraEditors.TextEdit()
        Me.lblSymd = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblYsCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblYewe = New DevExpress.XtraEditors.LabelControl()
        Me.lblSex = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbYewe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblWard = New DevExpress.XtraEditors.LabelControl()
        Me.SexCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtiSymd = New DevExpress.XtraEditors.DateEdit()
        Me.cmbWard = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.popSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YmdDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YmdDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBody1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody1.SuspendLayout()
        CType(Me.txtYsCode2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYsCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeferBed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCountInclude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYewe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SexCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprHistory
        '
        Me.sprHistory.AccessibleDescription = "sprHistory, Sheet1, Row 0, Column 0"
        Me.sprHistory.BackColor = System.Drawing.Color.White
        Me.sprHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHistory.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprHistory.Location = New System.Drawing.Point(287, 237)
        Me.sprHistory.Name = "sprHistory"
        Me.sprHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistory_Sheet1})
        Me.sprHistory.Size = New System.Drawing.Size(746, 304)
        Me.sprHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprHistory.TabIndex = 309
        Me.sprHistory.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprHistory_Sheet1
        '
        Me.sprHistory_Sheet1.Reset()
        Me.sprHistory_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistory_Sheet1.ColumnCount = 14
        Me.sprHistory_Sheet1.RowCount = 1
        Me.sprHistory_Sheet1.RowHeader.ColumnCount = 0
        Me.sprHistory_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHistory_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnFooter.Columns.Default.Width = 59.0!
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병동"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "병상수"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "시작일자"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "종료일자"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병실구분"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "적용유예"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "예외구분"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "예외종류"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "코드"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "코드(자보)"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "비고"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "건수포함"
        Me.sprHistory_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.sprHistory_Sheet1.Columns.Default.Width = 59.0!
        Me.sprHistory_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Label = "병동"
        Me.sprHistory_Sheet1.Columns.Get(0).Tag = "병동"
        Me.sprHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprHistory_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprHistory_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Width = 37.0!
        Me.sprHistory_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprHistory_Sheet1.Columns.Get(2).Label = "병상수"
        Me.sprHistory_Sheet1.Columns.Get(2).Tag = "병상수"
        Me.sprHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprHistory_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Label = "시작일자"
        Me.sprHistory_Sheet1.Columns.Get(3).Tag = "시작일자"
        Me.sprHistory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprHistory_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Label = "종료일자"
        Me.sprHistory_Sheet1.Columns.Get(4).Tag = "종료일자"
        Me.sprHistory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprHistory_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(5).Label = "성별"
        Me.sprHistory_Sheet1.Columns.Get(5).Tag = "성별"
        Me.sprHistory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(6).Label = "병실구분"
        Me.sprHistory_Sheet1.Columns.Get(6).Tag = "병실구분"
        Me.sprHistory_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(7).CellType = CheckBoxCellType1
        Me.sprHistory_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Label = "적용유예"
        Me.sprHistory_Sheet1.Columns.Get(7).Tag = "적용유예"
        Me.sprHistory_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Width = 37.0!
        Me.sprHistory_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(8).Label = "예외구분"
        Me.sprHistory_Sheet1.Columns.Get(8).Tag = "예외구분"
        Me.sprHistory_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(9).Label = "예외종류"
        Me.sprHistory_Sheet1.Columns.Get(9).Tag = "예외종류"
        Me.sprHistory_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(10).Label = "코드"
        Me.sprHistory_Sheet1.Columns.Get(10).Tag = "코드"
        Me.sprHistory_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(10).Width = 79.0!
        Me.sprHistory_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(11).Label = "코드(자보)"
        Me.sprHistory_Sheet1.Columns.Get(11).Tag = "코드(자보)"
        Me.sprHistory_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(11).Width = 79.0!
        Me.sprHistory_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprHistory_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(12).Label = "비고"
        Me.sprHistory_Sheet1.Columns.Get(12).Tag = "비고"
        Me.sprHistory_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(12).Width = 165.0!
        Me.sprHistory_Sheet1.Columns.Get(13).Label = "건수포함"
        Me.sprHistory_Sheet1.Columns.Get(13).Tag = "건수포함"
        Me.sprHistory_Sheet1.Columns.Get(13).Width = 43.0!
        Me.sprHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistory_Sheet1.Protect = True
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.Rows.Default.Height = 21.0!
        Me.sprHistory_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.StackPanel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1033, 37)
        Me.pnlTop.TabIndex = 344
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdDelete)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Controls.Add(Me.cmdBsbase)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(627, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(404, 33)
        Me.StackPanel1.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(328, 1)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 107
        Me.cmdExit.Text = "종료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Image = CType(resources.GetObject("cmdCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(251, 1)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageOptions.Image = CType(resources.GetObject("cmdDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(174, 1)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 104
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(97, 1)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 108
        Me.cmdSave.Text = "저장&S"
        '
        'cmdBsbase
        '
        Me.cmdBsbase.Appearance.Options.UseFont = True
        Me.cmdBsbase.ImageOptions.Image = CType(resources.GetObject("cmdBsbase.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdBsbase.Location = New System.Drawing.Point(20, 1)
        Me.cmdBsbase.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdBsbase.Name = "cmdBsbase"
        Me.cmdBsbase.Size = New System.Drawing.Size(75, 30)
        Me.cmdBsbase.TabIndex = 109
        Me.cmdBsbase.Text = "병실기초"
        '
        'popSearch
        '
        Me.popSearch.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdItSearch)})
        Me.popSearch.Manager = Me.BarManager1
        Me.popSearch.Name = "popSearch"
        '
        'cmdItSearch
        '
        Me.cmdItSearch.Caption = "입원환자보기"
        Me.cmdItSearch.Id = 0
        Me.cmdItSearch.ImageOptions.Image = CType(resources.GetObject("cmdItSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdItSearch.ImageOptions.LargeImage = CType(resources.GetObject("cmdItSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.cmdItSearch.Name = "cmdItSearch"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdItSearch})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1033, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 541)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1033, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 541)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1033, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 541)
        '
        'YmdDate
        '
        Me.YmdDate.EditValue = Nothing
        Me.YmdDate.Location = New System.Drawing.Point(86, 6)
        Me.YmdDate.Name = "YmdDate"
        Me.YmdDate.Properties.ActionButtonIndex = 1
        Me.YmdDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.YmdDate.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.YmdDate.Properties.Appearance.Options.UseFont = True
        Me.YmdDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.YmdDate.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.YmdDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.YmdDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.YmdDate.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.YmdDate.Size = New System.Drawing.Size(150, 24)
        Me.YmdDate.TabIndex = 1
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.LabelControl1)
        Me.pnlLeft.Controls.Add(Me.YmdDate)
        Me.pnlLeft.Controls.Add(Me.sprList)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 37)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(284, 504)
        Me.pnlLeft.TabIndex = 349
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 22)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "기준일자"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
        Me.sprList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.Location = New System.Drawing.Point(0, 34)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(284, 476)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 3
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 13
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.RowHeader.ColumnCount = 0
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.Width = 59.0!
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병동"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "병상수"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "시작일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "종료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병실구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "적용유예"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "예외구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "예외종류"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "코드(자보)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "비고"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.sprList_Sheet1.Columns.Default.Width = 59.0!
        Me.sprList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "병동"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "병동"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 37.0!
        Me.sprList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(2).Label = "병상수"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "병상수"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 46.0!
        Me.sprList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "시작일자"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "시작일자"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 72.0!
        Me.sprList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "종료일자"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "종료일자"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 72.0!
        Me.sprList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "성별"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "성별"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "병실구분"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "병실구분"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 64.0!
        Me.sprList_Sheet1.Columns.Get(7).CellType = CheckBoxCellType2
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "적용유예"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "적용유예"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 39.0!
        Me.sprList_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(8).Label = "예외구분"
        Me.sprList_Sheet1.Columns.Get(8).Tag = "예외구분"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 64.0!
        Me.sprList_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(9).Label = "예외종류"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "예외종류"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 64.0!
        Me.sprList_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(10).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(10).Tag = "코드"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 76.0!
        Me.sprList_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(11).Label = "코드(자보)"
        Me.sprList_Sheet1.Columns.Get(11).Tag = "코드(자보)"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 76.0!
        Me.sprList_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(12).Label = "비고"
        Me.sprList_Sheet1.Columns.Get(12).Tag = "비고"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 249.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.Rows.Default.Height = 21.0!
        Me.sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(284, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 504)
        Me.Splitter1.TabIndex = 350
        Me.Splitter1.TabStop = False
        '
        'pnlBody1
        '
        Me.pnlBody1.Controls.Add(Me.cmbType)
        Me.pnlBody1.Controls.Add(Me.LabelControl2)
        Me.pnlBody1.Controls.Add(Me.txtYsCode2)
        Me.pnlBody1.Controls.Add(Me.txtYsCode)
        Me.pnlBody1.Controls.Add(Me.lblYsMyung2)
        Me.pnlBody1.Controls.Add(Me.lblYsMyung)
        Me.pnlBody1.Controls.Add(Me.lblEymd)
        Me.pnlBody1.Controls.Add(Me.lblGubun)
        Me.pnlBody1.Controls.Add(Me.lblBed)
        Me.pnlBody1.Controls.Add(Me.lblRoom)
        Me.pnlBody1.Controls.Add(Me.chkDeferBed)
        Me.pnlBody1.Controls.Add(Me.chkCountInclude)
        Me.pnlBody1.Controls.Add(Me.txtBigo)
        Me.pnlBody1.Controls.Add(Me.lblBigo)
        Me.pnlBody1.Controls.Add(Me.txtBed)
        Me.pnlBody1.Controls.Add(Me.txtRoom)
        Me.pnlBody1.Controls.Add(Me.lblSymd)
        Me.pnlBody1.Controls.Add(Me.LabelControl7)
        Me.pnlBody1.Controls.Add(Me.lblYsCode)
        Me.pnlBody1.Controls.Add(Me.lblYewe)
        Me.pnlBody1.Controls.Add(Me.lblSex)
        Me.pnlBody1.Controls.Add(Me.cmbGubun)
        Me.pnlBody1.Controls.Add(Me.cmbYewe)
        Me.pnlBody1.Controls.Add(Me.lblWard)
        Me.pnlBody1.Controls.Add(Me.SexCombo)
        Me.pnlBody1.Controls.Add(Me.EndDate)
        Me.pnlBody1.Controls.Add(Me.dtiSymd)
        Me.pnlBody1.Controls.Add(Me.cmbWard)
        Me.pnlBody1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBody1.Location = New System.Drawing.Point(287, 37)
        Me.pnlBody1.Name = "pnlBody1"
        Me.pnlBody1.Size = New System.Drawing.Size(746, 197)
        Me.pnlBody1.TabIndex = 351
        '
        'txtYsCode2
        '
        Me.txtYsCode2.Location = New System.Drawing.Point(87, 142)
        Me.txtYsCode2.MenuManager = Me.BarManager1
        Me.txtYsCode2.Name = "txtYsCode2"
        Me.txtYsCode2.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtYsCode2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtYsCode2.Size = New System.Drawing.Size(150, 22)
        Me.txtYsCode2.TabIndex = 19
        '
        'txtYsCode
        '
        Me.txtYsCode.Location = New System.Drawing.Point(87, 115)
        Me.txtYsCode.MenuManager = Me.BarManager1
        Me.txtYsCode.Name = "txtYsCode"
        Me.txtYsCode.Properties.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtYsCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtYsCode.Size = New System.Drawing.Size(150, 22)
        Me.txtYsCode.TabIndex = 18
        '
        'lblYsMyung2
        '
        Me.lblYsMyung2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblYsMyung2.Appearance.Options.UseFont = True
        Me.lblYsMyung2.Appearance.Options.UseTextOptions = True
        Me.lblYsMyung2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblYsMyung2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblYsMyung2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblYsMyung2.Location = New System.Drawing.Point(243, 141)
        Me.lblYsMyung2.Name = "lblYsMyung2"
        Me.lblYsMyung2.Size = New System.Drawing.Size(374, 22)
        Me.lblYsMyung2.TabIndex = 336
        '
        'lblYsMyung
        '
        Me.lblYsMyung.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblYsMyung.Appearance.Options.UseFont = True
        Me.lblYsMyung.Appearance.Options.UseTextOptions = True
        Me.lblYsMyung.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblYsMyung.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblYsMyung.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblYsMyung.Location = New System.Drawing.Point(243, 113)
        Me.lblYsMyung.Name = "lblYsMyung"
        Me.lblYsMyung.Size = New System.Drawing.Size(374, 22)
        Me.lblYsMyung.TabIndex = 335
        '
        'lblEymd
        '
        Me.lblEymd.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblEymd.Appearance.Options.UseFont = True
        Me.lblEymd.Appearance.Options.UseTextOptions = True
        Me.lblEymd.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEymd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEymd.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEymd.Location = New System.Drawing.Point(243, 33)
        Me.lblEymd.Name = "lblEymd"
        Me.lblEymd.Size = New System.Drawing.Size(77, 22)
        Me.lblEymd.TabIndex = 7
        Me.lblEymd.Text = "죵료일자"
        '
        'lblGubun
        '
        Me.lblGubun.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblGubun.Appearance.Options.UseFont = True
        Me.lblGubun.Appearance.Options.UseTextOptions = True
        Me.lblGubun.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGubun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGubun.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGubun.Location = New System.Drawing.Point(243, 59)
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.Size = New System.Drawing.Size(77, 22)
        Me.lblGubun.TabIndex = 7
        Me.lblGubun.Text = "병실구분"
        '
        'lblBed
        '
        Me.lblBed.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBed.Appearance.Options.UseFont = True
        Me.lblBed.Appearance.Options.UseTextOptions = True
        Me.lblBed.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBed.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBed.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBed.Location = New System.Drawing.Point(444, 5)
        Me.lblBed.Name = "lblBed"
        Me.lblBed.Size = New System.Drawing.Size(77, 22)
        Me.lblBed.TabIndex = 7
        Me.lblBed.Text = "병상수"
        '
        'lblRoom
        '
        Me.lblRoom.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblRoom.Appearance.Options.UseFont = True
        Me.lblRoom.Appearance.Options.UseTextOptions = True
        Me.lblRoom.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRoom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRoom.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRoom.Location = New System.Drawing.Point(243, 5)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(77, 22)
        Me.lblRoom.TabIndex = 7
        Me.lblRoom.Text = "병실"
        '
        'chkDeferBed
        '
        Me.chkDeferBed.Location = New System.Drawing.Point(482, 53)
        Me.chkDeferBed.MenuManager = Me.BarManager1
        Me.chkDeferBed.Name = "chkDeferBed"
        Me.chkDeferBed.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.chkDeferBed.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkDeferBed.Properties.Appearance.Options.UseFont = True
        Me.chkDeferBed.Properties.Appearance.Options.UseForeColor = True
        Me.chkDeferBed.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDeferBed.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDeferBed.Properties.AutoHeight = False
        Me.chkDeferBed.Properties.Caption = "요양병원 9인실이상 감산적용유예"
        Me.chkDeferBed.Size = New System.Drawing.Size(135, 36)
        Me.chkDeferBed.TabIndex = 21
        '
        'chkCountInclude
        '
        Me.chkCountInclude.Location = New System.Drawing.Point(482, 33)
        Me.chkCountInclude.MenuManager = Me.BarManager1
        Me.chkCountInclude.Name = "chkCountInclude"
        Me.chkCountInclude.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.chkCountInclude.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkCountInclude.Properties.Appearance.Options.UseFont = True
        Me.chkCountInclude.Properties.Appearance.Options.UseForeColor = True
        Me.chkCountInclude.Properties.AutoHeight = False
        Me.chkCountInclude.Properties.Caption = "요양병원건수포함"
        Me.chkCountInclude.Size = New System.Drawing.Size(121, 24)
        Me.chkCountInclude.TabIndex = 22
        Me.chkCountInclude.Visible = False
        '
        'txtBigo
        '
        Me.txtBigo.EditValue = ""
        Me.txtBigo.Location = New System.Drawing.Point(87, 168)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBigo.Properties.AutoHeight = False
        Me.txtBigo.Size = New System.Drawing.Size(540, 22)
        Me.txtBigo.TabIndex = 20
        '
        'lblBigo
        '
        Me.lblBigo.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBigo.Appearance.Options.UseFont = True
        Me.lblBigo.Appearance.Options.UseTextOptions = True
        Me.lblBigo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBigo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBigo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBigo.Location = New System.Drawing.Point(7, 168)
        Me.lblBigo.Name = "lblBigo"
        Me.lblBigo.Size = New System.Drawing.Size(77, 22)
        Me.lblBigo.TabIndex = 331
        Me.lblBigo.Text = "비고"
        '
        'txtBed
        '
        Me.txtBed.Location = New System.Drawing.Point(527, 5)
        Me.txtBed.Name = "txtBed"
        Me.txtBed.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBed.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBed.Properties.AutoHeight = False
        Me.txtBed.Size = New System.Drawing.Size(29, 22)
        Me.txtBed.TabIndex = 12
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(326, 6)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRoom.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRoom.Properties.AutoHeight = False
        Me.txtRoom.Size = New System.Drawing.Size(61, 22)
        Me.txtRoom.TabIndex = 11
        '
        'lblSymd
        '
        Me.lblSymd.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSymd.Appearance.Options.UseFont = True
        Me.lblSymd.Appearance.Options.UseTextOptions = True
        Me.lblSymd.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSymd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSymd.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSymd.Location = New System.Drawing.Point(7, 33)
        Me.lblSymd.Name = "lblSymd"
        Me.lblSymd.Size = New System.Drawing.Size(77, 22)
        Me.lblSymd.TabIndex = 7
        Me.lblSymd.Text = "시작일자"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 8.5!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.Location = New System.Drawing.Point(8, 141)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(77, 22)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "약수가(자보)"
        '
        'lblYsCode
        '
        Me.lblYsCode.Appearance.Font = New System.Drawing.Font("돋움", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblYsCode.Appearance.Options.UseFont = True
        Me.lblYsCode.Appearance.Options.UseTextOptions = True
        Me.lblYsCode.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblYsCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblYsCode.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblYsCode.Location = New System.Drawing.Point(7, 115)
        Me.lblYsCode.Name = "lblYsCode"
        Me.lblYsCode.Size = New System.Drawing.Size(77, 22)
        Me.lblYsCode.TabIndex = 7
        Me.lblYsCode.Text = "약수가코드"
        '
        'lblYewe
        '
        Me.lblYewe.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblYewe.Appearance.Options.UseFont = True
        Me.lblYewe.Appearance.Options.UseTextOptions = True
        Me.lblYewe.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblYewe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblYewe.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblYewe.Location = New System.Drawing.Point(7, 87)
        Me.lblYewe.Name = "lblYewe"
        Me.lblYewe.Size = New System.Drawing.Size(77, 22)
        Me.lblYewe.TabIndex = 7
        Me.lblYewe.Text = "예외구분"
        '
        'lblSex
        '
        Me.lblSex.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSex.Appearance.Options.UseFont = True
        Me.lblSex.Appearance.Options.UseTextOptions = True
        Me.lblSex.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSex.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSex.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSex.Location = New System.Drawing.Point(7, 60)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(77, 22)
        Me.lblSex.TabIndex = 7
        Me.lblSex.Text = "성별"
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(326, 59)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbGubun.Properties.Appearance.Options.UseFont = True
        Me.cmbGubun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGubun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGubun.Properties.AutoHeight = False
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Size = New System.Drawing.Size(150, 23)
        Me.cmbGubun.TabIndex = 16
        '
        'cmbYewe
        '
        Me.cmbYewe.Location = New System.Drawing.Point(87, 87)
        Me.cmbYewe.Name = "cmbYewe"
        Me.cmbYewe.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbYewe.Properties.Appearance.Options.UseFont = True
        Me.cmbYewe.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYewe.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbYewe.Properties.AutoHeight = False
        Me.cmbYewe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYewe.Size = New System.Drawing.Size(150, 23)
        Me.cmbYewe.TabIndex = 17
        '
        'lblWard
        '
        Me.lblWard.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWard.Appearance.Options.UseFont = True
        Me.lblWard.Appearance.Options.UseTextOptions = True
        Me.lblWard.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblWard.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblWard.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWard.Location = New System.Drawing.Point(7, 6)
        Me.lblWard.Name = "lblWard"
        Me.lblWard.Size = New System.Drawing.Size(77, 22)
        Me.lblWard.TabIndex = 7
        Me.lblWard.Text = "병동"
        '
        'SexCombo
        '
        Me.SexCombo.Location = New System.Drawing.Point(87, 60)
        Me.SexCombo.Name = "SexCombo"
        Me.SexCombo.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.SexCombo.Properties.Appearance.Options.UseFont = True
        Me.SexCombo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SexCombo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SexCombo.Properties.AutoHeight = False
        Me.SexCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SexCombo.Size = New System.Drawing.Size(150, 23)
        Me.SexCombo.TabIndex = 15
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(326, 33)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Properties.ActionButtonIndex = 1
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.EndDate.Properties.Appearance.Options.UseFont = True
        Me.EndDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EndDate.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.EndDate.Size = New System.Drawing.Size(150, 24)
        Me.EndDate.TabIndex = 14
        '
        'dtiSymd
        '
        Me.dtiSymd.EditValue = Nothing
        Me.dtiSymd.Location = New System.Drawing.Point(87, 33)
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Properties.ActionButtonIndex = 1
        Me.dtiSymd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtiSymd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtiSymd.Properties.Appearance.Options.UseFont = True
        Me.dtiSymd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtiSymd.Properties.AppearanceFocused.Options.UseBackColor = True
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.dtiSymd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiSymd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtiSymd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtiSymd.Size = New System.Drawing.Size(150, 24)
        Me.dtiSymd.TabIndex = 13
        '
        'cmbWard
        '
        Me.cmbWard.Location = New System.Drawing.Point(87, 6)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbWard.Properties.Appearance.Options.UseFont = True
        Me.cmbWard.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbWard.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbWard.Properties.AutoHeight = False
        Me.cmbWard.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWard.Size = New System.Drawing.Size(150, 23)
        Me.cmbWard.TabIndex = 10
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(287, 234)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(746, 3)
        Me.Splitter2.TabIndex = 359
        Me.Splitter2.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.Location = New System.Drawing.Point(243, 87)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(77, 22)
        Me.LabelControl2.TabIndex = 337
        Me.LabelControl2.Text = "예외종류"
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(326, 86)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmbType.Properties.Appearance.Options.UseFont = True
        Me.cmbType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbType.Properties.AutoHeight = False
        Me.cmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbType.Size = New System.Drawing.Size(150, 23)
        Me.cmbType.TabIndex = 338
        '
        'frm병실등록
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1033, 541)
        Me.Controls.Add(Me.sprHistory)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.pnlBody1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.IconOptions.Icon = CType(resources.GetObject("frm병실등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2514, 1506)
        Me.Name = "frm병실등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "병실등록"
        Me.Text = "병실등록"
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.popSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YmdDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YmdDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBody1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody1.ResumeLayout(False)
        CType(Me.txtYsCode2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYsCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeferBed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCountInclude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYewe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SexCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
