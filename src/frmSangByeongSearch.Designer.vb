<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSangByeongSearch
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim CellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSangByeongSearch))
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Me.UserSangByeongSearch1 = New briroLix.UserSangByeongSearch()
        Me.FluentDesignFormContainer1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprCBSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprCBSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCBSk_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprCBSk_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.btn위로이동 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn아래로이동 = New DevExpress.XtraEditors.SimpleButton()
        Me.FluentDesignFormControl1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSend = New DevExpress.XtraEditors.SimpleButton()
        Me.cmsCbsk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FluentDesignFormContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprCBSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCBSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCBSk_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCBSk_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        Me.cmsCbsk.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserSangByeongSearch1
        '
        Me.UserSangByeongSearch1.Dock = DockStyle.Fill
        Me.UserSangByeongSearch1.Location = New Point(0, 0)
        Me.UserSangByeongSearch1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.UserSangByeongSearch1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UserSangByeongSearch1.Name = "UserSangByeongSearch1"
        Me.UserSangByeongSearch1.Size = New Size(526, 482)
        Me.UserSangByeongSearch1.TabIndex = 0
        '
        'FluentDesignFormContainer1
        '
        Me.FluentDesignFormContainer1.Controls.Add(Me.Splitter1)
        Me.FluentDesignFormContainer1.Controls.Add(Me.Panel2)
        Me.FluentDesignFormContainer1.Controls.Add(Me.Panel1)
        Me.FluentDesignFormContainer1.Dock = DockStyle.Fill
        Me.FluentDesignFormContainer1.Location = New Point(0, 68)
        Me.FluentDesignFormContainer1.Name = "FluentDesignFormContainer1"
        Me.FluentDesignFormContainer1.Size = New Size(1042, 482)
        Me.FluentDesignFormContainer1.TabIndex = 1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New Point(516, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New Size(3, 482)
        Me.Splitter1.TabIndex = 8
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserSangByeongSearch1)
        Me.Panel2.Dock = DockStyle.Fill
        Me.Panel2.Location = New Point(516, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Size(526, 482)
        Me.Panel2.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.sprCBSk)
        Me.Panel1.Dock = DockStyle.Left
        Me.Panel1.Location = New Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(516, 482)
        Me.Panel1.TabIndex = 6
        '
        'sprCBSk
        '
        Me.sprCBSk.AccessibleDescription = "sprCBSk, 상병내역, Row 0, Column 0"
        Me.sprCBSk.AllowDragDrop = True
        Me.sprCBSk.BorderStyle = BorderStyle.FixedSingle
        Me.sprCBSk.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprCBSk.Dock = DockStyle.Fill
        Me.sprCBSk.EditModeReplace = True
        Me.sprCBSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCBSk.Location = New Point(0, 0)
        Me.sprCBSk.Name = "sprCBSk"
        Me.sprCBSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCBSk_Sheet1, Me.sprCBSk_Sheet2, Me.sprCBSk_Sheet3})
        Me.sprCBSk.Size = New Size(516, 482)
        Me.sprCBSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprCBSk.TabIndex = 5
        Me.sprCBSk.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Always
        Me.sprCBSk.TabStripInsertTab = False
        Me.sprCBSk.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprCBSk.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprCBSk_Sheet1
        '
        Me.sprCBSk_Sheet1.Reset()
        Me.sprCBSk_Sheet1.SheetName = "상병내역"
        Me.sprCBSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '강제로 열,행 초기화
        Me.sprCBSk_Sheet1.ColumnCount = 3
        Me.sprCBSk_Sheet1.RowCount = 0
        Me.sprCBSk_Sheet1.ActiveColumnIndex = -1
        Me.sprCBSk_Sheet1.ActiveRowIndex = -1
        Me.sprCBSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCBSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "한글명칭"
        Me.sprCBSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "영문명칭"
        Me.sprCBSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        CellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        Me.sprCBSk_Sheet1.Columns.Get(0).CellType = CellType2
        Me.sprCBSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(0).ImeMode = ImeMode.Alpha
        Me.sprCBSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprCBSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprCBSk_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprCBSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(1).CellType = CellType5
        Me.sprCBSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(1).ImeMode = ImeMode.Hangul
        Me.sprCBSk_Sheet1.Columns.Get(1).Label = "한글명칭"
        Me.sprCBSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprCBSk_Sheet1.Columns.Get(1).Tag = "한글명칭"
        Me.sprCBSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(1).VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprCBSk_Sheet1.Columns.Get(2).CellType = CellType4
        Me.sprCBSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCBSk_Sheet1.Columns.Get(2).Label = "영문명칭"
        Me.sprCBSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprCBSk_Sheet1.Columns.Get(2).TabStop = True
        Me.sprCBSk_Sheet1.Columns.Get(2).Tag = "영문명칭"
        Me.sprCBSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet1.Columns.Get(2).VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.Columns.Get(2).Width = 200.0!
        Me.sprCBSk_Sheet1.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.Protect = True
        Me.sprCBSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCBSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.RowHeader.Columns.Get(0).Width = 31.0!
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprCBSk_Sheet1.SheetCornerStyle.BackColor = Nothing
        Me.sprCBSk_Sheet1.SheetCornerStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprCBSk_Sheet2
        '
        Me.sprCBSk_Sheet2.Reset()
        Me.sprCBSk_Sheet2.SheetName = "기초검사"
        Me.sprCBSk_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '강제로 열,행 초기화
        Me.sprCBSk_Sheet2.ColumnCount = 13
        Me.sprCBSk_Sheet2.RowCount = 1
        Me.sprCBSk_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCBSk_Sheet2.Cells.Get(0, 7).Tag = "kc6"
        Me.sprCBSk_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "검사일자"
        Me.sprCBSk_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprCBSk_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprCBSk_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        CellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        CellType3.CalendarSurroundingDaysColor = SystemColors.GrayText
        CellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        CellType3.TimeDefault = New Date(2023, 11, 24, 20, 23, 31, 0)
        Me.sprCBSk_Sheet2.Columns.Get(0).CellType = CellType3
        Me.sprCBSk_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(0).Label = "검사일자"
        Me.sprCBSk_Sheet2.Columns.Get(0).Tag = "검사일자"
        Me.sprCBSk_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCBSk_Sheet2.Columns.Get(0).Width = 70.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2023, 11, 24, 20, 24, 1, 0)
        DateTimeCellType1.UserDefinedFormat = "HH:mm"
        Me.sprCBSk_Sheet2.Columns.Get(1).CellType = DateTimeCellType1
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
        Me.sprCBSk_Sheet2.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.Protect = True
        Me.sprCBSk_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprCBSk_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.SheetCornerStyle.BackColor = Nothing
        Me.sprCBSk_Sheet2.SheetCornerStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet2.SheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprCBSk_Sheet3
        '
        Me.sprCBSk_Sheet3.Reset()
        Me.sprCBSk_Sheet3.SheetName = "자격확인내역"
        Me.sprCBSk_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '강제로 열,행 초기화
        Me.sprCBSk_Sheet3.ColumnCount = 8
        Me.sprCBSk_Sheet3.RowCount = 1
        Me.sprCBSk_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCBSk_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "등록일자"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "종료일자"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "특정"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "공상"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "등록번호"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "상병기호1"
        Me.sprCBSk_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "상병기호2"
        Me.sprCBSk_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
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
        Me.sprCBSk_Sheet3.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.Protect = True
        Me.sprCBSk_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprCBSk_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.SheetCornerStyle.BackColor = Nothing
        Me.sprCBSk_Sheet3.SheetCornerStyle.ForeColor = Nothing
        Me.sprCBSk_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCBSk_Sheet3.SheetCornerStyle.Locked = False
        Me.sprCBSk_Sheet3.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCBSk_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCBSk_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCBSk_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btn위로이동
        '
        Me.btn위로이동.Appearance.Font = New Font("굴림", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.btn위로이동.Appearance.Options.UseFont = True
        Me.btn위로이동.Location = New Point(441, 2)
        Me.btn위로이동.Margin = New Padding(3, 3, 0, 3)
        Me.btn위로이동.Name = "btn위로이동"
        Me.btn위로이동.Size = New Size(35, 30)
        Me.btn위로이동.TabIndex = 8
        Me.btn위로이동.Text = "↑"
        '
        'btn아래로이동
        '
        Me.btn아래로이동.Appearance.Font = New Font("굴림", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.btn아래로이동.Appearance.Options.UseFont = True
        Me.btn아래로이동.Location = New Point(479, 2)
        Me.btn아래로이동.Name = "btn아래로이동"
        Me.btn아래로이동.Size = New Size(35, 30)
        Me.btn아래로이동.TabIndex = 9
        Me.btn아래로이동.Text = "↓"
        '
        'FluentDesignFormControl1
        '
        Me.FluentDesignFormControl1.FluentDesignForm = Me
        Me.FluentDesignFormControl1.Location = New Point(0, 0)
        Me.FluentDesignFormControl1.Name = "FluentDesignFormControl1"
        Me.FluentDesignFormControl1.Size = New Size(1042, 30)
        Me.FluentDesignFormControl1.TabIndex = 3
        Me.FluentDesignFormControl1.TabStop = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Panel3)
        Me.PanelControl1.Controls.Add(Me.StackPanel3)
        Me.PanelControl1.Dock = DockStyle.Top
        Me.PanelControl1.Location = New Point(0, 30)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New Size(1042, 38)
        Me.PanelControl1.TabIndex = 6
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelControl1)
        Me.Panel3.Controls.Add(Me.txtCode)
        Me.Panel3.Controls.Add(Me.btn위로이동)
        Me.Panel3.Controls.Add(Me.btn아래로이동)
        Me.Panel3.Dock = DockStyle.Left
        Me.Panel3.Location = New Point(2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New Size(517, 34)
        Me.Panel3.TabIndex = 10
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New Font("맑은 고딕", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), Image)
        Me.LabelControl1.Location = New Point(3, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New Size(57, 19)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "코드"
        Me.LabelControl1.Visible = False
        '
        'txtCode
        '
        Me.txtCode.Location = New Point(62, 4)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New Font("맑은 고딕", 10.0!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Size = New Size(155, 24)
        Me.txtCode.TabIndex = 10
        Me.txtCode.Visible = False
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.cmdExit)
        Me.StackPanel3.Controls.Add(Me.cmdCancel)
        Me.StackPanel3.Controls.Add(Me.cmdSend)
        Me.StackPanel3.Dock = DockStyle.Right
        Me.StackPanel3.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel3.Location = New Point(790, 2)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New Size(250, 34)
        Me.StackPanel3.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), Image)
        Me.cmdExit.Location = New Point(174, 2)
        Me.cmdExit.Margin = New Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New Size(75, 30)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "종료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Image = CType(resources.GetObject("cmdCancel.ImageOptions.Image"), Image)
        Me.cmdCancel.Location = New Point(97, 2)
        Me.cmdCancel.Margin = New Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New Size(75, 30)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdSend
        '
        Me.cmdSend.Appearance.Options.UseFont = True
        Me.cmdSend.ImageOptions.Image = CType(resources.GetObject("cmdSend.ImageOptions.Image"), Image)
        Me.cmdSend.Location = New Point(20, 2)
        Me.cmdSend.Margin = New Padding(1, 3, 1, 3)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New Size(75, 30)
        Me.cmdSend.TabIndex = 1
        Me.cmdSend.Text = "전송&S"
        '
        'cmsCbsk
        '
        Me.cmsCbsk.Items.AddRange(New ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.cmsCbsk.Name = "ContextMenuStrip1"
        Me.cmsCbsk.Size = New Size(181, 48)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Image = My.Resources.Resources.removepivotfield_16x16
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New Size(180, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'frmSangByeongSearch
        '
        Me.AutoScaleDimensions = New SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(1042, 550)
        Me.ControlContainer = Me.FluentDesignFormContainer1
        Me.Controls.Add(Me.FluentDesignFormContainer1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.FluentDesignFormControl1)
        Me.FluentDesignFormControl = Me.FluentDesignFormControl1
        Me.IconOptions.Image = My.Resources.Resources._48x48
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmSangByeongSearch"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "상병조회"
        Me.TransparencyKey = Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.FluentDesignFormContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprCBSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCBSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCBSk_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCBSk_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        Me.cmsCbsk.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UserSangByeongSearch1 As UserSangByeongSearch
    Friend WithEvents FluentDesignFormContainer1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer
    Friend WithEvents FluentDesignFormControl1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl
    Public WithEvents sprCBSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCBSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprCBSk_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprCBSk_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btn위로이동 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn아래로이동 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents cmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents cmsCbsk As ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
