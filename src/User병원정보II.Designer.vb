<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class User병원정보II
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(User병원정보II))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.sprWeekDay_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbNightTreat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkWeekDay = New DevExpress.XtraEditors.CheckEdit()
        Me.sprWeekDay = New FarPoint.Win.Spread.FpSpread()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkSunday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMonday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTuesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWednesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkThursday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFriday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSaturday = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dptTime = New DevExpress.XtraEditors.DateEdit()
        CType(Me.sprWeekDay_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNightTreat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWeekDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprWeekDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.chkSunday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTuesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWednesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkThursday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFriday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaturday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dptTime.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dptTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprWeekDay_Sheet1
        '
        Me.sprWeekDay_Sheet1.Reset()
        Me.sprWeekDay_Sheet1.SheetName = "Sheet1"
        Me.sprWeekDay_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprWeekDay_Sheet1.ColumnCount = 10
        Me.sprWeekDay_Sheet1.RowCount = 1
        Me.sprWeekDay_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprWeekDay_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "야간진료관리료"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "일요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "월요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "목요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "금요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "토요일"
        Me.sprWeekDay_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "개문시간"
        Me.sprWeekDay_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ColumnHeader.Rows.Get(0).Height = 36.0!
        Me.sprWeekDay_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(0).Label = "적용일자"
        Me.sprWeekDay_Sheet1.Columns.Get(0).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprWeekDay_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(1).Label = "야간진료관리료"
        Me.sprWeekDay_Sheet1.Columns.Get(1).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(1).Tag = "야간진료관리료"
        Me.sprWeekDay_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(1).Width = 252.0!
        Me.sprWeekDay_Sheet1.Columns.Get(2).CellType = CheckBoxCellType4
        Me.sprWeekDay_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(2).Label = "일요일"
        Me.sprWeekDay_Sheet1.Columns.Get(2).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(2).Tag = "일요일"
        Me.sprWeekDay_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(3).CellType = CheckBoxCellType5
        Me.sprWeekDay_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(3).Label = "월요일"
        Me.sprWeekDay_Sheet1.Columns.Get(3).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(3).Tag = "월요일"
        Me.sprWeekDay_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(4).CellType = CheckBoxCellType6
        Me.sprWeekDay_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(4).Label = "화요일"
        Me.sprWeekDay_Sheet1.Columns.Get(4).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(4).Tag = "화요일"
        Me.sprWeekDay_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(5).CellType = CheckBoxCellType7
        Me.sprWeekDay_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(5).Label = "수요일"
        Me.sprWeekDay_Sheet1.Columns.Get(5).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(5).Tag = "수요일"
        Me.sprWeekDay_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(6).CellType = CheckBoxCellType8
        Me.sprWeekDay_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(6).Label = "목요일"
        Me.sprWeekDay_Sheet1.Columns.Get(6).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(6).Tag = "목요일"
        Me.sprWeekDay_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(7).CellType = CheckBoxCellType9
        Me.sprWeekDay_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(7).Label = "금요일"
        Me.sprWeekDay_Sheet1.Columns.Get(7).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(7).Tag = "금요일"
        Me.sprWeekDay_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(8).CellType = CheckBoxCellType10
        Me.sprWeekDay_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(8).Label = "토요일"
        Me.sprWeekDay_Sheet1.Columns.Get(8).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(8).Tag = "토요일"
        Me.sprWeekDay_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.EditorValue = FarPoint.Win.Spread.CellType.DateTimeEditorValue.DateTime
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2025, 3, 7, 14, 39, 44, 0)
        DateTimeCellType1.UserDefinedFormat = "HH:mm"
        Me.sprWeekDay_Sheet1.Columns.Get(9).CellType = DateTimeCellType1
        Me.sprWeekDay_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(9).Label = "개문시간"
        Me.sprWeekDay_Sheet1.Columns.Get(9).Locked = False
        Me.sprWeekDay_Sheet1.Columns.Get(9).Tag = "개문시간"
        Me.sprWeekDay_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWeekDay_Sheet1.Columns.Get(9).Width = 65.0!
        Me.sprWeekDay_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.DefaultStyle.Locked = False
        Me.sprWeekDay_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprWeekDay_Sheet1.Protect = True
        Me.sprWeekDay_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprWeekDay_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprWeekDay_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprWeekDay_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWeekDay_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWeekDay_Sheet1.SheetCornerStyle.Locked = False
        Me.sprWeekDay_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprWeekDay_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWeekDay_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprWeekDay_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(117, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "야간진료 관리료"
        '
        'cmbNightTreat
        '
        Me.cmbNightTreat.Location = New System.Drawing.Point(126, 4)
        Me.cmbNightTreat.Name = "cmbNightTreat"
        Me.cmbNightTreat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNightTreat.Size = New System.Drawing.Size(119, 18)
        Me.cmbNightTreat.TabIndex = 6
        '
        'chkWeekDay
        '
        Me.chkWeekDay.Location = New System.Drawing.Point(248, 4)
        Me.chkWeekDay.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkWeekDay.Name = "chkWeekDay"
        Me.chkWeekDay.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkWeekDay.Properties.Appearance.Options.UseForeColor = True
        Me.chkWeekDay.Properties.AutoWidth = True
        Me.chkWeekDay.Properties.Caption = "전체"
        Me.chkWeekDay.Size = New System.Drawing.Size(46, 19)
        Me.chkWeekDay.TabIndex = 10
        '
        'sprWeekDay
        '
        Me.sprWeekDay.AccessibleDescription = "sprWeekDay, Sheet1, Row 0, Column 0"
        Me.sprWeekDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprWeekDay.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprWeekDay.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprWeekDay.Location = New System.Drawing.Point(0, 31)
        Me.sprWeekDay.Name = "sprWeekDay"
        Me.sprWeekDay.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprWeekDay_Sheet1})
        Me.sprWeekDay.Size = New System.Drawing.Size(897, 337)
        Me.sprWeekDay.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprWeekDay.TabIndex = 298
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(897, 31)
        Me.PanelControl1.TabIndex = 297
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.cmbNightTreat)
        Me.StackPanel1.Controls.Add(Me.chkWeekDay)
        Me.StackPanel1.Controls.Add(Me.chkSunday)
        Me.StackPanel1.Controls.Add(Me.chkMonday)
        Me.StackPanel1.Controls.Add(Me.chkTuesday)
        Me.StackPanel1.Controls.Add(Me.chkWednesday)
        Me.StackPanel1.Controls.Add(Me.chkThursday)
        Me.StackPanel1.Controls.Add(Me.chkFriday)
        Me.StackPanel1.Controls.Add(Me.chkSaturday)
        Me.StackPanel1.Controls.Add(Me.LabelControl2)
        Me.StackPanel1.Controls.Add(Me.dptTime)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(893, 27)
        Me.StackPanel1.TabIndex = 11
        '
        'chkSunday
        '
        Me.chkSunday.Location = New System.Drawing.Point(297, 4)
        Me.chkSunday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkSunday.Properties.Appearance.Options.UseForeColor = True
        Me.chkSunday.Properties.AutoWidth = True
        Me.chkSunday.Properties.Caption = "일요일"
        Me.chkSunday.Size = New System.Drawing.Size(58, 19)
        Me.chkSunday.TabIndex = 11
        '
        'chkMonday
        '
        Me.chkMonday.Location = New System.Drawing.Point(358, 4)
        Me.chkMonday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkMonday.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonday.Properties.AutoWidth = True
        Me.chkMonday.Properties.Caption = "월요일"
        Me.chkMonday.Size = New System.Drawing.Size(58, 19)
        Me.chkMonday.TabIndex = 17
        '
        'chkTuesday
        '
        Me.chkTuesday.Location = New System.Drawing.Point(419, 4)
        Me.chkTuesday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkTuesday.Properties.Appearance.Options.UseForeColor = True
        Me.chkTuesday.Properties.AutoWidth = True
        Me.chkTuesday.Properties.Caption = "화요일"
        Me.chkTuesday.Size = New System.Drawing.Size(58, 19)
        Me.chkTuesday.TabIndex = 18
        '
        'chkWednesday
        '
        Me.chkWednesday.Location = New System.Drawing.Point(480, 4)
        Me.chkWednesday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkWednesday.Properties.Appearance.Options.UseForeColor = True
        Me.chkWednesday.Properties.AutoWidth = True
        Me.chkWednesday.Properties.Caption = "수요일"
        Me.chkWednesday.Size = New System.Drawing.Size(58, 19)
        Me.chkWednesday.TabIndex = 19
        '
        'chkThursday
        '
        Me.chkThursday.Location = New System.Drawing.Point(541, 4)
        Me.chkThursday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkThursday.Properties.Appearance.Options.UseForeColor = True
        Me.chkThursday.Properties.AutoWidth = True
        Me.chkThursday.Properties.Caption = "목요일"
        Me.chkThursday.Size = New System.Drawing.Size(58, 19)
        Me.chkThursday.TabIndex = 20
        '
        'chkFriday
        '
        Me.chkFriday.Location = New System.Drawing.Point(602, 4)
        Me.chkFriday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkFriday.Properties.Appearance.Options.UseForeColor = True
        Me.chkFriday.Properties.AutoWidth = True
        Me.chkFriday.Properties.Caption = "금요일"
        Me.chkFriday.Size = New System.Drawing.Size(58, 19)
        Me.chkFriday.TabIndex = 21
        '
        'chkSaturday
        '
        Me.chkSaturday.Location = New System.Drawing.Point(663, 4)
        Me.chkSaturday.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkSaturday.Properties.Appearance.Options.UseForeColor = True
        Me.chkSaturday.Properties.AutoWidth = True
        Me.chkSaturday.Properties.Caption = "토요일"
        Me.chkSaturday.Size = New System.Drawing.Size(58, 19)
        Me.chkSaturday.TabIndex = 22
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(727, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(73, 20)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "개문시간"
        '
        'dptTime
        '
        Me.dptTime.EditValue = New Date(2025, 3, 7, 0, 0, 0, 0)
        Me.dptTime.Location = New System.Drawing.Point(806, 1)
        Me.dptTime.Name = "dptTime"
        Me.dptTime.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dptTime.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dptTime.Properties.Appearance.Options.UseFont = True
        Me.dptTime.Properties.AutoHeight = False
        Me.dptTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.dptTime.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.dptTime.Properties.CalendarTimeProperties.MaskSettings.Set("mask", "G")
        Me.dptTime.Properties.CalendarTimeProperties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dptTime.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.dptTime.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.dptTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dptTime.Properties.MaskSettings.Set("mask", "HH : mm ")
        Me.dptTime.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dptTime.Properties.UseMaskAsDisplayFormat = True
        Me.dptTime.Properties.VistaCalendarInitialViewStyle = DevExpress.XtraEditors.VistaCalendarInitialViewStyle.CalendarView
        Me.dptTime.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dptTime.Size = New System.Drawing.Size(62, 24)
        Me.dptTime.TabIndex = 281
        '
        'User병원정보II
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprWeekDay)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "User병원정보II"
        Me.Size = New System.Drawing.Size(897, 368)
        CType(Me.sprWeekDay_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNightTreat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWeekDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprWeekDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.chkSunday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTuesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWednesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkThursday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFriday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaturday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dptTime.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dptTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprWeekDay_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbNightTreat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkWeekDay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sprWeekDay As FarPoint.Win.Spread.FpSpread
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkSunday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTuesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWednesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkThursday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFriday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSaturday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dptTime As DevExpress.XtraEditors.DateEdit
End Class
