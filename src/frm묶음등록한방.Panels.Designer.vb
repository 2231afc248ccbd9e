Partial Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        CType(Me.sprYr_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprYr_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprYr_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprYr_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprYr_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprYr_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        CType(Me.sprYr_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprYr_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprYr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprYr_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprYr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprYr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprYr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.Panel5.Controls.Add(Me.ButtonX14)
        Me.Panel5.Controls.Add(Me.ButtonX13)
        Me.Panel5.Controls.Add(Me.ButtonX12)
        Me.Panel5.Controls.Add(Me.ButtonX11)
        Me.Panel5.Controls.Add(Me.ButtonX10)
        Me.Panel5.Controls.Add(Me.ButtonX9)
        Me.Panel5.Controls.Add(Me.ButtonX8)
        Me.Panel5.Controls.Add(Me.ButtonX15)
        Me.Panel5.Controls.Add(Me.ButtonX16)
        Me.Panel5.Controls.Add(Me.ButtonX17)
        Me.Panel5.Controls.Add(Me.ButtonX18)
        Me.Panel5.Controls.Add(Me.ButtonX19)
        Me.Panel5.Controls.Add(Me.ButtonX20)
        Me.Panel5.Controls.Add(Me.ButtonX21)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 69)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(28, 660)
        Me.Panel5.TabIndex = 2
        Me.Panel5.Tag = "-a"
        'ButtonX14
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Command = Me.Command1
        Me.ButtonX14.CommandParameter = "힣"
        Me.ButtonX14.Location = New System.Drawing.Point(3, 369)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX14.TabIndex = 325
        Me.ButtonX14.Tag = "-a"
        Me.ButtonX14.Text = "하"
        'ButtonX13
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.Command = Me.Command1
        Me.ButtonX13.CommandParameter = "하"
        Me.ButtonX13.Location = New System.Drawing.Point(3, 341)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX13.TabIndex = 324
        Me.ButtonX13.Tag = "-a"
        Me.ButtonX13.Text = "파"
        'ButtonX12
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.Command = Me.Command1
        Me.ButtonX12.CommandParameter = "파"
        Me.ButtonX12.Location = New System.Drawing.Point(3, 313)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX12.TabIndex = 323
        Me.ButtonX12.Tag = "-a"
        Me.ButtonX12.Text = "타"
        'ButtonX11
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Command = Me.Command1
        Me.ButtonX11.CommandParameter = "타"
        Me.ButtonX11.Location = New System.Drawing.Point(3, 285)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX11.TabIndex = 322
        Me.ButtonX11.Tag = "-a"
        Me.ButtonX11.Text = "카"
        'ButtonX10
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Command = Me.Command1
        Me.ButtonX10.CommandParameter = "카"
        Me.ButtonX10.Location = New System.Drawing.Point(3, 257)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 321
        Me.ButtonX10.Tag = "-a"
        Me.ButtonX10.Text = "차"
        'ButtonX9
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Command = Me.Command1
        Me.ButtonX9.CommandParameter = "차"
        Me.ButtonX9.Location = New System.Drawing.Point(3, 229)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 320
        Me.ButtonX9.Tag = "-a"
        Me.ButtonX9.Text = "자"
        'ButtonX8
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Command = Me.Command1
        Me.ButtonX8.CommandParameter = "자"
        Me.ButtonX8.Location = New System.Drawing.Point(3, 200)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 319
        Me.ButtonX8.Tag = "-a"
        Me.ButtonX8.Text = "아"
        'ButtonX15
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX15.Command = Me.Command1
        Me.ButtonX15.CommandParameter = "아"
        Me.ButtonX15.Location = New System.Drawing.Point(3, 172)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX15.TabIndex = 318
        Me.ButtonX15.Tag = "-a"
        Me.ButtonX15.Text = "사"
        'ButtonX16
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX16.Command = Me.Command1
        Me.ButtonX16.CommandParameter = "사"
        Me.ButtonX16.Location = New System.Drawing.Point(3, 144)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX16.TabIndex = 317
        Me.ButtonX16.Tag = "-a"
        Me.ButtonX16.Text = "바"
        'ButtonX17
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX17.Command = Me.Command1
        Me.ButtonX17.CommandParameter = "바"
        Me.ButtonX17.Location = New System.Drawing.Point(3, 116)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX17.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX17.TabIndex = 316
        Me.ButtonX17.Tag = "-a"
        Me.ButtonX17.Text = "마"
        'ButtonX18
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX18.Command = Me.Command1
        Me.ButtonX18.CommandParameter = "마"
        Me.ButtonX18.Location = New System.Drawing.Point(3, 88)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX18.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX18.TabIndex = 315
        Me.ButtonX18.Tag = "-a"
        Me.ButtonX18.Text = "라"
        'ButtonX19
        Me.ButtonX19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX19.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX19.Command = Me.Command1
        Me.ButtonX19.CommandParameter = "라"
        Me.ButtonX19.Location = New System.Drawing.Point(3, 60)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX19.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX19.TabIndex = 314
        Me.ButtonX19.Tag = "-a"
        Me.ButtonX19.Text = "다"
        'ButtonX20
        Me.ButtonX20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX20.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX20.Command = Me.Command1
        Me.ButtonX20.CommandParameter = "다"
        Me.ButtonX20.Location = New System.Drawing.Point(3, 30)
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX20.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX20.TabIndex = 313
        Me.ButtonX20.Tag = "-a"
        Me.ButtonX20.Text = "나"
        'ButtonX21
        Me.ButtonX21.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX21.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX21.Command = Me.Command1
        Me.ButtonX21.CommandParameter = "나"
        Me.ButtonX21.Location = New System.Drawing.Point(3, 3)
        Me.ButtonX21.Name = "ButtonX21"
        Me.ButtonX21.Size = New System.Drawing.Size(20, 22)
        Me.ButtonX21.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX21.TabIndex = 312
        Me.ButtonX21.Tag = "-a"
        Me.ButtonX21.Text = "가"
        'Panel4
        Me.Panel4.Controls.Add(Me.txtYmyung)
        Me.Panel4.Controls.Add(Me.cmbYmyung)
        Me.Panel4.Controls.Add(Me.chkYwon)
        Me.Panel4.Controls.Add(Me.cmbYran)
        Me.Panel4.Controls.Add(Me.cmbYmok)
        Me.Panel4.Controls.Add(Me.cmbYhang)
        Me.Panel4.Controls.Add(Me.YearTreatmentCombo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(478, 69)
        Me.Panel4.TabIndex = 1
        'txtYmyung
        Me.txtYmyung.Border.Class = "TextBoxBorder"
        Me.txtYmyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYmyung.Location = New System.Drawing.Point(114, 39)
        Me.txtYmyung.Name = "txtYmyung"
        Me.txtYmyung.PreventEnterBeep = True
        Me.txtYmyung.Size = New System.Drawing.Size(352, 22)
        Me.txtYmyung.TabIndex = 54
        'cmbYmyung
        Me.cmbYmyung.DisplayMember = "Text"
        Me.cmbYmyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYmyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYmyung.FormattingEnabled = True
        Me.cmbYmyung.ItemHeight = 17
        Me.cmbYmyung.Location = New System.Drawing.Point(3, 39)
        Me.cmbYmyung.Name = "cmbYmyung"
        Me.cmbYmyung.Size = New System.Drawing.Size(105, 23)
        Me.cmbYmyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYmyung.TabIndex = 53
        'chkYwon
        Me.chkYwon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYwon.Location = New System.Drawing.Point(388, 8)
        Me.chkYwon.Name = "chkYwon"
        Me.chkYwon.Size = New System.Drawing.Size(51, 25)
        Me.chkYwon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYwon.TabIndex = 52
        Me.chkYwon.Text = "원내"
        'cmbYran
        Me.cmbYran.DisplayMember = "Text"
        Me.cmbYran.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYran.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYran.FormattingEnabled = True
        Me.cmbYran.ItemHeight = 17
        Me.cmbYran.Location = New System.Drawing.Point(292, 8)
        Me.cmbYran.Name = "cmbYran"
        Me.cmbYran.Size = New System.Drawing.Size(83, 23)
        Me.cmbYran.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYran.TabIndex = 51
        'cmbYmok
        Me.cmbYmok.DisplayMember = "Text"
        Me.cmbYmok.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYmok.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYmok.FormattingEnabled = True
        Me.cmbYmok.ItemHeight = 17
        Me.cmbYmok.Location = New System.Drawing.Point(203, 8)
        Me.cmbYmok.Name = "cmbYmok"
        Me.cmbYmok.Size = New System.Drawing.Size(83, 23)
        Me.cmbYmok.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYmok.TabIndex = 50
        'cmbYhang
        Me.cmbYhang.DisplayMember = "Text"
        Me.cmbYhang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYhang.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYhang.FormattingEnabled = True
        Me.cmbYhang.ItemHeight = 17
        Me.cmbYhang.Location = New System.Drawing.Point(114, 8)
        Me.cmbYhang.Name = "cmbYhang"
        Me.cmbYhang.Size = New System.Drawing.Size(83, 23)
        Me.cmbYhang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYhang.TabIndex = 49
        'YearTreatmentCombo
        Me.YearTreatmentCombo.DisplayMember = "Text"
        Me.YearTreatmentCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.YearTreatmentCombo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.YearTreatmentCombo.FormattingEnabled = True
        Me.YearTreatmentCombo.ItemHeight = 17
        Me.YearTreatmentCombo.Location = New System.Drawing.Point(3, 8)
        Me.YearTreatmentCombo.Name = "YearTreatmentCombo"
        Me.YearTreatmentCombo.Size = New System.Drawing.Size(105, 23)
        Me.YearTreatmentCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.YearTreatmentCombo.TabIndex = 43
        'SuperTabItem2
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "약수가정보"
        'Panel1
        Me.Panel1.Controls.Add(Me.chkChongtoFix)
        Me.Panel1.Controls.Add(Me.chkPrint)
        Me.Panel1.Controls.Add(Me.McCheckBox)
        Me.Panel1.Controls.Add(Me.BuComboBox)
        Me.Panel1.Controls.Add(Me.BuLabel)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.cmbJinchal)
        Me.Panel1.Controls.Add(Me.DateInput)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(478, 66)
        Me.Panel1.TabIndex = 0
        'chkChongtoFix
        Me.chkChongtoFix.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChongtoFix.Location = New System.Drawing.Point(220, 40)
        Me.chkChongtoFix.Name = "chkChongtoFix"
        Me.chkChongtoFix.Size = New System.Drawing.Size(78, 23)
        Me.chkChongtoFix.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkChongtoFix.TabIndex = 50
        Me.chkChongtoFix.Text = "총투고정"
        'chkPrint
        Me.chkPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrint.Location = New System.Drawing.Point(388, 38)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(78, 25)
        Me.chkPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPrint.TabIndex = 48
        Me.chkPrint.Text = "출력안함"
        'McCheckBox
        Me.McCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.McCheckBox.Location = New System.Drawing.Point(304, 38)
        Me.McCheckBox.Name = "McCheckBox"
        Me.McCheckBox.Size = New System.Drawing.Size(78, 25)
        Me.McCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.McCheckBox.TabIndex = 47
        Me.McCheckBox.Text = "풀림여부"
        'BuComboBox
        Me.BuComboBox.DisplayMember = "Text"
        Me.BuComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.BuComboBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BuComboBox.FormattingEnabled = True
        Me.BuComboBox.ItemHeight = 17
        Me.BuComboBox.Location = New System.Drawing.Point(384, 8)
        Me.BuComboBox.Name = "BuComboBox"
        Me.BuComboBox.Size = New System.Drawing.Size(82, 23)
        Me.BuComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BuComboBox.TabIndex = 46
        'BuLabel
        Me.BuLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.BuLabel.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.BuLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BuLabel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BuLabel.ForeColor = System.Drawing.Color.Black
        Me.BuLabel.Location = New System.Drawing.Point(344, 8)
        Me.BuLabel.Name = "BuLabel"
        Me.BuLabel.Size = New System.Drawing.Size(38, 23)
        Me.BuLabel.TabIndex = 45
        Me.BuLabel.Tag = "-h"
        Me.BuLabel.Text = "부서"
        Me.BuLabel.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX3
        Me.LabelX3.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(188, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(54, 24)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 44
        Me.LabelX3.Tag = "-h"
        Me.LabelX3.Text = "진료실"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        'cmbJinchal
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(243, 7)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(77, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 43
        'DateInput
        Me.DateInput.AutoAdvance = True
        Me.DateInput.AutoOverwrite = False
        Me.DateInput.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.DateInput.BackgroundStyle.BackColor2 = System.Drawing.Color.White
        Me.DateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.DateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateInput.ButtonDropDown.Visible = True
        Me.DateInput.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateInput.ForeColor = System.Drawing.Color.Black
        Me.DateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.DateInput.IsPopupCalendarOpen = False
        Me.DateInput.Location = New System.Drawing.Point(60, 7)
        Me.DateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateInput.MonthCalendar.ClearButtonVisible = True
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.DisplayMonth = New Date(2016, 4, 1, 0, 0, 0, 0)
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.TodayButtonVisible = True
        Me.DateInput.Name = "DateInput"
        Me.DateInput.Size = New System.Drawing.Size(122, 22)
        Me.DateInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateInput.TabIndex = 41
        Me.DateInput.Tag = "-h"
        'LabelX1
        Me.LabelX1.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(3, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(51, 22)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 40
        Me.LabelX1.Tag = "-h"
        Me.LabelX1.Text = "적용일"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'mcJinList
        Me.mcJinList.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.mcJinList.Appearance.Options.UseBackColor = True
        Me.mcJinList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mcJinList.Hanbang = True
        Me.mcJinList.Location = New System.Drawing.Point(619, 0)
        Me.mcJinList.Name = "mcJinList"
        Me.mcJinList.Size = New System.Drawing.Size(163, 123)
        Me.mcJinList.TabIndex = 58
        'ExpandableSplitter2
        Me.ExpandableSplitter2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter2.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter2.Expandable = False
        Me.ExpandableSplitter2.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter2.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter2.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter2.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter2.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter2.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter2.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter2.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitter2.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitter2.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter2.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter2.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter2.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter2.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter2.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter2.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter2.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter2.Location = New System.Drawing.Point(478, 40)
        Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
        Me.ExpandableSplitter2.Size = New System.Drawing.Size(6, 868)
        Me.ExpandableSplitter2.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter2.TabIndex = 311
        Me.ExpandableSplitter2.TabStop = False
        'McGroupPanel
        Me.McGroupPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.McGroupPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.McGroupPanel.Controls.Add(Me.Panel3)
        Me.McGroupPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.McGroupPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.McGroupPanel.Location = New System.Drawing.Point(0, 0)
        Me.McGroupPanel.Name = "McGroupPanel"
        Me.McGroupPanel.Size = New System.Drawing.Size(619, 123)
        Me.McGroupPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.McGroupPanel.Style.BackColorGradientAngle = 90
        Me.McGroupPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.McGroupPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.McGroupPanel.Style.BorderBottomWidth = 1
        Me.McGroupPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.McGroupPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.McGroupPanel.Style.BorderLeftWidth = 1
        Me.McGroupPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.McGroupPanel.Style.BorderRightWidth = 1
        Me.McGroupPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.McGroupPanel.Style.BorderTopWidth = 1
        Me.McGroupPanel.Style.CornerDiameter = 4
        Me.McGroupPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.McGroupPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.McGroupPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.McGroupPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.McGroupPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.McGroupPanel.TabIndex = 312
        Me.McGroupPanel.Tag = ""
        Me.McGroupPanel.Text = "묶음등록"
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.LabelX4)
        Me.Panel3.Controls.Add(Me.cmbSgroup)
        Me.Panel3.Controls.Add(Me.LabelX5)
        Me.Panel3.Controls.Add(Me.LabelX10)
        Me.Panel3.Controls.Add(Me.LabelX6)
        Me.Panel3.Controls.Add(Me.cmbMgroup)
        Me.Panel3.Controls.Add(Me.txtCode)
        Me.Panel3.Controls.Add(Me.LabelX9)
        Me.Panel3.Controls.Add(Me.LabelX7)
        Me.Panel3.Controls.Add(Me.cmbLgroup)
        Me.Panel3.Controls.Add(Me.dtiJungji)
        Me.Panel3.Controls.Add(Me.txtMyung)
        Me.Panel3.Controls.Add(Me.LabelX8)
        Me.Panel3.Controls.Add(Me.cmbGrpCheck)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(613, 98)
        Me.Panel3.TabIndex = 57
        'LabelX4
        Me.LabelX4.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(3, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(77, 22)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 41
        Me.LabelX4.Tag = "-h"
        Me.LabelX4.Text = "코드"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'cmbSgroup
        Me.cmbSgroup.DisplayMember = "Text"
        Me.cmbSgroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSgroup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSgroup.FormattingEnabled = True
        Me.cmbSgroup.ItemHeight = 17
        Me.cmbSgroup.Location = New System.Drawing.Point(489, 64)
        Me.cmbSgroup.Name = "cmbSgroup"
        Me.cmbSgroup.Size = New System.Drawing.Size(119, 23)
        Me.cmbSgroup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSgroup.TabIndex = 56
        'LabelX5
        Me.LabelX5.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(3, 34)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(77, 22)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 42
        Me.LabelX5.Tag = "-h"
        Me.LabelX5.Text = "명칭"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX10
        Me.LabelX10.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(411, 64)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(77, 23)
        Me.LabelX10.Symbol = ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 55
        Me.LabelX10.Tag = "-h"
        Me.LabelX10.Text = "소분류"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX6
        Me.LabelX6.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(3, 64)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(77, 23)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 43
        Me.LabelX6.Tag = "-h"
        Me.LabelX6.Text = "대분류"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        'cmbMgroup
        Me.cmbMgroup.DisplayMember = "Text"
        Me.cmbMgroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMgroup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbMgroup.FormattingEnabled = True
        Me.cmbMgroup.ItemHeight = 17
        Me.cmbMgroup.Location = New System.Drawing.Point(287, 64)
        Me.cmbMgroup.Name = "cmbMgroup"
        Me.cmbMgroup.Size = New System.Drawing.Size(122, 23)
        Me.cmbMgroup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbMgroup.TabIndex = 54
        'txtCode
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.Location = New System.Drawing.Point(82, 3)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(116, 22)
        Me.txtCode.TabIndex = 46
        'LabelX9
        Me.LabelX9.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(204, 64)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(77, 23)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 53
        Me.LabelX9.Tag = "-h"
        Me.LabelX9.Text = "중분류"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX7
        Me.LabelX7.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(204, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(77, 22)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 47
        Me.LabelX7.Tag = "-h"
        Me.LabelX7.Text = "중지일자"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        'cmbLgroup
        Me.cmbLgroup.DisplayMember = "Text"
        Me.cmbLgroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLgroup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbLgroup.FormattingEnabled = True
        Me.cmbLgroup.ItemHeight = 17
        Me.cmbLgroup.Location = New System.Drawing.Point(82, 64)
        Me.cmbLgroup.Name = "cmbLgroup"
        Me.cmbLgroup.Size = New System.Drawing.Size(116, 23)
        Me.cmbLgroup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbLgroup.TabIndex = 52
        'dtiJungji
        Me.dtiJungji.AutoAdvance = True
        Me.dtiJungji.AutoOverwrite = False
        Me.dtiJungji.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.dtiJungji.BackgroundStyle.BackColor2 = System.Drawing.Color.White
        Me.dtiJungji.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiJungji.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.dtiJungji.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiJungji.ButtonDropDown.Visible = True
        Me.dtiJungji.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiJungji.ForeColor = System.Drawing.Color.Red
        Me.dtiJungji.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiJungji.IsPopupCalendarOpen = False
        Me.dtiJungji.Location = New System.Drawing.Point(287, 3)
        Me.dtiJungji.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiJungji.MonthCalendar.ClearButtonVisible = True
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.MonthCalendar.DisplayMonth = New Date(2016, 4, 1, 0, 0, 0, 0)
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.MonthCalendar.TodayButtonVisible = True
        Me.dtiJungji.Name = "dtiJungji"
        Me.dtiJungji.Size = New System.Drawing.Size(122, 22)
        Me.dtiJungji.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiJungji.TabIndex = 48
        Me.dtiJungji.Tag = "-h"
        'txtMyung
        Me.txtMyung.Border.Class = "TextBoxBorder"
        Me.txtMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyung.Location = New System.Drawing.Point(82, 34)
        Me.txtMyung.MaxLength = 60
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.PreventEnterBeep = True
    End Sub
End Class
