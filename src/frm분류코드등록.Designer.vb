<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm분류코드등록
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm분류코드등록))
        Me.BranchSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprBr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTop = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrtSet = New DevExpress.XtraEditors.DropDownButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.txtSmyung = New DevExpress.XtraEditors.TextEdit()
        Me.txtScode = New DevExpress.XtraEditors.TextEdit()
        Me.PnlBody = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.pnlMainTop = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGubun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtMyung = New DevExpress.XtraEditors.TextEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblMyung = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel06 = New DevExpress.XtraEditors.PanelControl()
        Me.chkNotUsed = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPer = New DevExpress.XtraEditors.TextEdit()
        Me.txtSeq = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSang = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSebu = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSanjung = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCodeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CodeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.FormatPanel = New DevExpress.XtraEditors.PanelControl()
        Me.txtNeyong = New DevExpress.XtraEditors.MemoEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cmdRightDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.chkAuto = New DevExpress.XtraEditors.CheckEdit()
        Me.txtFormat = New DevExpress.XtraEditors.TextEdit()
        Me.lblNeyong = New DevExpress.XtraEditors.LabelControl()
        Me.lblFormat = New DevExpress.XtraEditors.LabelControl()
        Me.McodePanel = New System.Windows.Forms.Panel()
        Me.lblMcode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMcode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.AccountPanel = New System.Windows.Forms.Panel()
        Me.txtAccName = New DevExpress.XtraEditors.TextEdit()
        Me.txtAccount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlMain1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtExtend = New DevExpress.XtraEditors.TextEdit()
        Me.txtKwaEngMyung = New DevExpress.XtraEditors.TextEdit()
        Me.txtSKwamok = New DevExpress.XtraEditors.TextEdit()
        Me.txtKwaMyung = New DevExpress.XtraEditors.TextEdit()
        Me.cmbKwamok = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.chkCBAuto = New DevExpress.XtraEditors.CheckEdit()
        Me.KtCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TimePanel = New DevExpress.XtraEditors.PanelControl()
        Me.TypeMaskBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.TypeMaskBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.TypeMaskBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.TimeNightCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeEveningCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeAfternoonCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeMorningCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TypeMaskBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.KtLabel = New DevExpress.XtraEditors.LabelControl()
        Me.pnlNation = New DevExpress.XtraEditors.PanelControl()
        Me.txtEngName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblinfo = New DevExpress.XtraEditors.LabelControl()
        Me.popCodeDel = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.BranchSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.txtSmyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBody.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.pnlMainTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMainTop.SuspendLayout()
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel06.SuspendLayout()
        CType(Me.chkNotUsed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSebu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanjung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCodeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormatPanel.SuspendLayout()
        CType(Me.txtNeyong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.McodePanel.SuspendLayout()
        CType(Me.cmbMcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccountPanel.SuspendLayout()
        CType(Me.txtAccName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain1.SuspendLayout()
        CType(Me.txtExtend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKwaEngMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSKwamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKwaMyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKwamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.chkCBAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KtCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimePanel.SuspendLayout()
        CType(Me.TimeNightCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEveningCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeAfternoonCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeMorningCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlNation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNation.SuspendLayout()
        CType(Me.txtEngName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.popCodeDel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BranchSpread
        '
        Me.BranchSpread.AccessibleDescription = "sprBr, Sheet1"
        Me.BranchSpread.BackColor = System.Drawing.Color.White
        Me.BranchSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BranchSpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BranchSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.BranchSpread.Location = New System.Drawing.Point(2, 2)
        Me.BranchSpread.Name = "sprBr"
        Me.BranchSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBr_Sheet1})
        Me.BranchSpread.Size = New System.Drawing.Size(269, 1020)
        Me.BranchSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.BranchSpread.TabIndex = 290
        Me.BranchSpread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprBr_Sheet1
        '
        Me.sprBr_Sheet1.Reset()
        Me.sprBr_Sheet1.SheetName = "Sheet1"
        Me.sprBr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBr_Sheet1.ColumnCount = 2
        Me.sprBr_Sheet1.RowCount = 0
        Me.sprBr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprBr_Sheet1.ActiveColumnIndex = -1
        Me.sprBr_Sheet1.ActiveRowIndex = -1
        Me.sprBr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprBr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprBr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprBr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprBr_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprBr_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprBr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBr_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprBr_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprBr_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprBr_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprBr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBr_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprBr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.DefaultStyle.Locked = False
        Me.sprBr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprBr_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprBr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBr_Sheet1.Protect = True
        Me.sprBr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprBr_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprBr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprBr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.cmdExcel)
        Me.pnlTop.Controls.Add(Me.cmdPrint)
        Me.pnlTop.Controls.Add(Me.cmdPreview)
        Me.pnlTop.Controls.Add(Me.cmdPrtSet)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTop.Location = New System.Drawing.Point(2, 2)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(318, 34)
        Me.pnlTop.TabIndex = 336
        '
        'cmdExcel
        '
        Me.cmdExcel.Appearance.Options.UseFont = True
        Me.cmdExcel.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdExcel.ImageOptions.Image = CType(resources.GetObject("cmdExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExcel.Location = New System.Drawing.Point(1, 2)
        Me.cmdExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(75, 30)
        Me.cmdExcel.TabIndex = 100
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdPrint
        '
        Me.cmdPrint.Appearance.Options.UseFont = True
        Me.cmdPrint.ImageOptions.Image = CType(resources.GetObject("cmdPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(78, 2)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrint.TabIndex = 101
        Me.cmdPrint.Text = "출력"
        '
        'cmdPreview
        '
        Me.cmdPreview.Appearance.Options.UseFont = True
        Me.cmdPreview.ImageOptions.Image = CType(resources.GetObject("cmdPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPreview.Location = New System.Drawing.Point(155, 2)
        Me.cmdPreview.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(75, 30)
        Me.cmdPreview.TabIndex = 102
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdPrtSet
        '
        Me.cmdPrtSet.Appearance.Options.UseFont = True
        Me.cmdPrtSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.cmdPrtSet.ImageOptions.Image = CType(resources.GetObject("cmdPrtSet.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdPrtSet.Location = New System.Drawing.Point(232, 2)
        Me.cmdPrtSet.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdPrtSet.Name = "cmdPrtSet"
        Me.cmdPrtSet.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrtSet.TabIndex = 103
        Me.cmdPrtSet.Text = "설정"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel3)
        Me.PanelControl1.Controls.Add(Me.pnlTop)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(712, 38)
        Me.PanelControl1.TabIndex = 336
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.cmdExit)
        Me.StackPanel3.Controls.Add(Me.cmdCancel)
        Me.StackPanel3.Controls.Add(Me.cmdDelete)
        Me.StackPanel3.Controls.Add(Me.cmdSave)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel3.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel3.Location = New System.Drawing.Point(388, 2)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(322, 34)
        Me.StackPanel3.TabIndex = 328
        '
        'cmdExit
        '
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageOptions.Image = CType(resources.GetObject("cmdExit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(246, 2)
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
        Me.cmdCancel.Location = New System.Drawing.Point(169, 2)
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
        Me.cmdDelete.Location = New System.Drawing.Point(92, 2)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 105
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageOptions.Image = CType(resources.GetObject("cmdSave.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSave.Location = New System.Drawing.Point(15, 2)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 104
        Me.cmdSave.Text = "저장&S"
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.txtSmyung)
        Me.pnlLeft.Controls.Add(Me.txtScode)
        Me.pnlLeft.Controls.Add(Me.BranchSpread)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 38)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(273, 1024)
        Me.pnlLeft.TabIndex = 337
        '
        'txtSmyung
        '
        Me.txtSmyung.EditValue = ""
        Me.txtSmyung.Location = New System.Drawing.Point(54, 61)
        Me.txtSmyung.Name = "txtSmyung"
        Me.txtSmyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtSmyung.Properties.Appearance.Options.UseFont = True
        Me.txtSmyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSmyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSmyung.Properties.AutoHeight = False
        Me.txtSmyung.Properties.NullText = "<empty>"
        Me.txtSmyung.Properties.NullValuePrompt = "명칭"
        Me.txtSmyung.Size = New System.Drawing.Size(354, 21)
        Me.txtSmyung.TabIndex = 327
        Me.txtSmyung.Visible = False
        '
        'txtScode
        '
        Me.txtScode.EditValue = ""
        Me.txtScode.Location = New System.Drawing.Point(3, 61)
        Me.txtScode.Name = "txtScode"
        Me.txtScode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtScode.Properties.Appearance.Options.UseFont = True
        Me.txtScode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtScode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtScode.Properties.AutoHeight = False
        Me.txtScode.Properties.NullText = "<empty>"
        Me.txtScode.Properties.NullValuePrompt = "코드"
        Me.txtScode.Size = New System.Drawing.Size(51, 21)
        Me.txtScode.TabIndex = 326
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.StackPanel1)
        Me.PnlBody.Controls.Add(Me.GroupControl1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(278, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(434, 1024)
        Me.PnlBody.TabIndex = 339
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.pnlMainTop)
        Me.StackPanel1.Controls.Add(Me.Panel1)
        Me.StackPanel1.Controls.Add(Me.Panel06)
        Me.StackPanel1.Controls.Add(Me.FormatPanel)
        Me.StackPanel1.Controls.Add(Me.McodePanel)
        Me.StackPanel1.Controls.Add(Me.AccountPanel)
        Me.StackPanel1.Controls.Add(Me.pnlMain1)
        Me.StackPanel1.Controls.Add(Me.Panel13)
        Me.StackPanel1.Controls.Add(Me.pnlNation)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel1.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(430, 936)
        Me.StackPanel1.TabIndex = 328
        '
        'pnlMainTop
        '
        Me.pnlMainTop.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.pnlMainTop.Appearance.Options.UseBorderColor = True
        Me.pnlMainTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMainTop.Controls.Add(Me.cmbGubun)
        Me.pnlMainTop.Controls.Add(Me.LabelControl1)
        Me.pnlMainTop.Location = New System.Drawing.Point(-3, 0)
        Me.pnlMainTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlMainTop.Name = "pnlMainTop"
        Me.pnlMainTop.Size = New System.Drawing.Size(437, 36)
        Me.pnlMainTop.TabIndex = 1
        '
        'cmbGubun
        '
        Me.cmbGubun.Location = New System.Drawing.Point(102, 7)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGubun.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGubun.Properties.AutoHeight = False
        Me.cmbGubun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGubun.Size = New System.Drawing.Size(175, 23)
        Me.cmbGubun.TabIndex = 1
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
        Me.LabelControl1.Location = New System.Drawing.Point(2, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "구분"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.txtMyung)
        Me.Panel1.Controls.Add(Me.txtCode)
        Me.Panel1.Controls.Add(Me.lblMyung)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Location = New System.Drawing.Point(-3, 36)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 60)
        Me.Panel1.TabIndex = 2
        '
        'txtMyung
        '
        Me.txtMyung.Location = New System.Drawing.Point(102, 34)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtMyung.Properties.Appearance.Options.UseFont = True
        Me.txtMyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMyung.Properties.AutoHeight = False
        Me.txtMyung.Size = New System.Drawing.Size(246, 22)
        Me.txtMyung.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(102, 3)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCode.Properties.AutoHeight = False
        Me.txtCode.Size = New System.Drawing.Size(89, 22)
        Me.txtCode.TabIndex = 2
        '
        'lblMyung
        '
        Me.lblMyung.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblMyung.Appearance.Options.UseFont = True
        Me.lblMyung.Appearance.Options.UseTextOptions = True
        Me.lblMyung.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMyung.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMyung.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMyung.ImageOptions.Image = CType(resources.GetObject("lblMyung.ImageOptions.Image"), System.Drawing.Image)
        Me.lblMyung.Location = New System.Drawing.Point(2, 34)
        Me.lblMyung.Name = "lblMyung"
        Me.lblMyung.Size = New System.Drawing.Size(88, 23)
        Me.lblMyung.TabIndex = 1
        Me.lblMyung.Text = "명칭"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.ImageOptions.Image = CType(resources.GetObject("LabelControl2.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl2.Location = New System.Drawing.Point(2, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "코드"
        '
        'Panel06
        '
        Me.Panel06.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.Panel06.Appearance.Options.UseBorderColor = True
        Me.Panel06.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel06.Controls.Add(Me.chkNotUsed)
        Me.Panel06.Controls.Add(Me.txtPer)
        Me.Panel06.Controls.Add(Me.txtSeq)
        Me.Panel06.Controls.Add(Me.LabelControl5)
        Me.Panel06.Controls.Add(Me.LabelControl6)
        Me.Panel06.Controls.Add(Me.chkSang)
        Me.Panel06.Controls.Add(Me.chkSebu)
        Me.Panel06.Controls.Add(Me.chkSanjung)
        Me.Panel06.Controls.Add(Me.SecondCodeCombo)
        Me.Panel06.Controls.Add(Me.CodeCombo)
        Me.Panel06.Controls.Add(Me.LabelControl3)
        Me.Panel06.Controls.Add(Me.LabelControl4)
        Me.Panel06.Location = New System.Drawing.Point(-3, 96)
        Me.Panel06.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel06.Name = "pnl06"
        Me.Panel06.Size = New System.Drawing.Size(437, 198)
        Me.Panel06.TabIndex = 3
        '
        'chkNotUsed
        '
        Me.chkNotUsed.Location = New System.Drawing.Point(203, 5)
        Me.chkNotUsed.Name = "chkNotUsed"
        Me.chkNotUsed.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkNotUsed.Properties.Appearance.Options.UseForeColor = True
        Me.chkNotUsed.Properties.AutoHeight = False
        Me.chkNotUsed.Properties.Caption = "사용안함"
        Me.chkNotUsed.Size = New System.Drawing.Size(83, 21)
        Me.chkNotUsed.TabIndex = 11
        '
        'txtPer
        '
        Me.txtPer.Location = New System.Drawing.Point(102, 172)
        Me.txtPer.Name = "txtPer"
        Me.txtPer.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtPer.Properties.Appearance.Options.UseFont = True
        Me.txtPer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPer.Properties.AutoHeight = False
        Me.txtPer.Size = New System.Drawing.Size(36, 22)
        Me.txtPer.TabIndex = 10
        '
        'txtSeq
        '
        Me.txtSeq.Location = New System.Drawing.Point(102, 143)
        Me.txtSeq.Name = "txtSeq"
        Me.txtSeq.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtSeq.Properties.Appearance.Options.UseFont = True
        Me.txtSeq.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSeq.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSeq.Properties.AutoHeight = False
        Me.txtSeq.Size = New System.Drawing.Size(36, 22)
        Me.txtSeq.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(2, 173)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "본인부담율"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(2, 143)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl6.TabIndex = 7
        Me.LabelControl6.Text = "순번"
        '
        'chkSang
        '
        Me.chkSang.Location = New System.Drawing.Point(102, 117)
        Me.chkSang.Name = "chkSang"
        Me.chkSang.Properties.AutoHeight = False
        Me.chkSang.Properties.Caption = "해당상병만적용특례"
        Me.chkSang.Size = New System.Drawing.Size(141, 20)
        Me.chkSang.TabIndex = 6
        '
        'chkSebu
        '
        Me.chkSebu.Location = New System.Drawing.Point(102, 90)
        Me.chkSebu.Name = "chkSebu"
        Me.chkSebu.Properties.AutoHeight = False
        Me.chkSebu.Properties.Caption = "세부상병기재대상"
        Me.chkSebu.Size = New System.Drawing.Size(129, 21)
        Me.chkSebu.TabIndex = 5
        '
        'chkSanjung
        '
        Me.chkSanjung.Location = New System.Drawing.Point(102, 63)
        Me.chkSanjung.Name = "chkSanjung"
        Me.chkSanjung.Properties.AutoHeight = False
        Me.chkSanjung.Properties.Caption = "희귀난치성질환 등록 산정특례"
        Me.chkSanjung.Size = New System.Drawing.Size(205, 21)
        Me.chkSanjung.TabIndex = 4
        '
        'SecondCodeCombo
        '
        Me.SecondCodeCombo.Location = New System.Drawing.Point(102, 34)
        Me.SecondCodeCombo.Name = "cmb06_1"
        Me.SecondCodeCombo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SecondCodeCombo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SecondCodeCombo.Properties.AutoHeight = False
        Me.SecondCodeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondCodeCombo.Properties.Items.AddRange(New Object() {"0 전체", "1 입원", "2 외래"})
        Me.SecondCodeCombo.Size = New System.Drawing.Size(89, 23)
        Me.SecondCodeCombo.TabIndex = 3
        '
        'CodeCombo
        '
        Me.CodeCombo.Location = New System.Drawing.Point(102, 4)
        Me.CodeCombo.Name = "cmb06"
        Me.CodeCombo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CodeCombo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CodeCombo.Properties.AutoHeight = False
        Me.CodeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeCombo.Properties.Items.AddRange(New Object() {"00 보     험", "01 보험+급여", "02 의료 급여"})
        Me.CodeCombo.Size = New System.Drawing.Size(89, 23)
        Me.CodeCombo.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(2, 34)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "외래/입원"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(2, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "적용구분"
        '
        'FormatPanel
        '
        Me.FormatPanel.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.FormatPanel.Appearance.Options.UseBorderColor = True
        Me.FormatPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.FormatPanel.Controls.Add(Me.txtNeyong)
        Me.FormatPanel.Controls.Add(Me.chkAuto)
        Me.FormatPanel.Controls.Add(Me.txtFormat)
        Me.FormatPanel.Controls.Add(Me.lblNeyong)
        Me.FormatPanel.Controls.Add(Me.lblFormat)
        Me.FormatPanel.Location = New System.Drawing.Point(-3, 294)
        Me.FormatPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.FormatPanel.Name = "pnl07"
        Me.FormatPanel.Size = New System.Drawing.Size(437, 189)
        Me.FormatPanel.TabIndex = 4
        '
        'txtNeyong
        '
        Me.txtNeyong.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNeyong.Location = New System.Drawing.Point(102, 56)
        Me.txtNeyong.MenuManager = Me.BarManager1
        Me.txtNeyong.Name = "txtNeyong"
        Me.txtNeyong.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtNeyong.Properties.Appearance.Options.UseFont = True
        Me.txtNeyong.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNeyong.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNeyong.Size = New System.Drawing.Size(247, 125)
        Me.txtNeyong.TabIndex = 4
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdRightDelete})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(712, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1062)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(712, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1062)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(712, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1062)
        '
        'cmdRightDelete
        '
        Me.cmdRightDelete.Caption = "코드삭제"
        Me.cmdRightDelete.Id = 0
        Me.cmdRightDelete.ImageOptions.Image = CType(resources.GetObject("cmdRightDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRightDelete.ImageOptions.LargeImage = CType(resources.GetObject("cmdRightDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.cmdRightDelete.Name = "cmdRightDelete"
        '
        'chkAuto
        '
        Me.chkAuto.Location = New System.Drawing.Point(102, 6)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Properties.AutoHeight = False
        Me.chkAuto.Properties.Caption = "자동산정"
        Me.chkAuto.Size = New System.Drawing.Size(75, 16)
        Me.chkAuto.TabIndex = 2
        '
        'txtFormat
        '
        Me.txtFormat.Location = New System.Drawing.Point(102, 27)
        Me.txtFormat.Name = "txtFormat"
        Me.txtFormat.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtFormat.Properties.Appearance.Options.UseFont = True
        Me.txtFormat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFormat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFormat.Properties.AutoHeight = False
        Me.txtFormat.Size = New System.Drawing.Size(247, 22)
        Me.txtFormat.TabIndex = 3
        '
        'lblNeyong
        '
        Me.lblNeyong.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNeyong.Appearance.Options.UseFont = True
        Me.lblNeyong.Appearance.Options.UseTextOptions = True
        Me.lblNeyong.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNeyong.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNeyong.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNeyong.ImageOptions.Image = CType(resources.GetObject("lblNeyong.ImageOptions.Image"), System.Drawing.Image)
        Me.lblNeyong.Location = New System.Drawing.Point(2, 56)
        Me.lblNeyong.Name = "lblNeyong"
        Me.lblNeyong.Size = New System.Drawing.Size(88, 23)
        Me.lblNeyong.TabIndex = 1
        Me.lblNeyong.Text = "내용"
        '
        'lblFormat
        '
        Me.lblFormat.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblFormat.Appearance.Options.UseFont = True
        Me.lblFormat.Appearance.Options.UseTextOptions = True
        Me.lblFormat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFormat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFormat.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFormat.ImageOptions.Image = CType(resources.GetObject("lblFormat.ImageOptions.Image"), System.Drawing.Image)
        Me.lblFormat.Location = New System.Drawing.Point(2, 28)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(88, 23)
        Me.lblFormat.TabIndex = 0
        Me.lblFormat.Text = "형식"
        '
        'McodePanel
        '
        Me.McodePanel.Controls.Add(Me.lblMcode)
        Me.McodePanel.Controls.Add(Me.cmbMcode)
        Me.McodePanel.Location = New System.Drawing.Point(-3, 483)
        Me.McodePanel.Margin = New System.Windows.Forms.Padding(0)
        Me.McodePanel.Name = "pnl14"
        Me.McodePanel.Size = New System.Drawing.Size(437, 30)
        Me.McodePanel.TabIndex = 6
        Me.McodePanel.Visible = False
        '
        'lblMcode
        '
        Me.lblMcode.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblMcode.Appearance.Options.UseFont = True
        Me.lblMcode.Appearance.Options.UseTextOptions = True
        Me.lblMcode.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMcode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMcode.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMcode.ImageOptions.Image = CType(resources.GetObject("lblMcode.ImageOptions.Image"), System.Drawing.Image)
        Me.lblMcode.Location = New System.Drawing.Point(2, 4)
        Me.lblMcode.Name = "lblMcode"
        Me.lblMcode.Size = New System.Drawing.Size(88, 23)
        Me.lblMcode.TabIndex = 126
        Me.lblMcode.Text = "주사목코드"
        '
        'cmbMcode
        '
        Me.cmbMcode.Location = New System.Drawing.Point(102, 4)
        Me.cmbMcode.Name = "cmbMcode"
        Me.cmbMcode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMcode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMcode.Properties.AutoHeight = False
        Me.cmbMcode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMcode.Size = New System.Drawing.Size(175, 23)
        Me.cmbMcode.TabIndex = 132
        '
        'AccountPanel
        '
        Me.AccountPanel.Controls.Add(Me.txtAccName)
        Me.AccountPanel.Controls.Add(Me.txtAccount)
        Me.AccountPanel.Controls.Add(Me.LabelControl8)
        Me.AccountPanel.Controls.Add(Me.LabelControl9)
        Me.AccountPanel.Location = New System.Drawing.Point(-3, 513)
        Me.AccountPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.AccountPanel.Name = "pnl50"
        Me.AccountPanel.Size = New System.Drawing.Size(437, 62)
        Me.AccountPanel.TabIndex = 7
        Me.AccountPanel.Visible = False
        '
        'txtAccName
        '
        Me.txtAccName.Location = New System.Drawing.Point(102, 36)
        Me.txtAccName.Name = "txtAccName"
        Me.txtAccName.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtAccName.Properties.Appearance.Options.UseFont = True
        Me.txtAccName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAccName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAccName.Properties.AutoHeight = False
        Me.txtAccName.Size = New System.Drawing.Size(117, 22)
        Me.txtAccName.TabIndex = 129
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(102, 6)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtAccount.Properties.Appearance.Options.UseFont = True
        Me.txtAccount.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAccount.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAccount.Properties.AutoHeight = False
        Me.txtAccount.Size = New System.Drawing.Size(117, 22)
        Me.txtAccount.TabIndex = 128
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(2, 36)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl8.TabIndex = 127
        Me.LabelControl8.Text = "예금주명"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(2, 6)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl9.TabIndex = 126
        Me.LabelControl9.Text = "계좌번호"
        '
        'pnlMain1
        '
        Me.pnlMain1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.pnlMain1.Appearance.Options.UseBorderColor = True
        Me.pnlMain1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain1.Controls.Add(Me.LabelControl15)
        Me.pnlMain1.Controls.Add(Me.txtExtend)
        Me.pnlMain1.Controls.Add(Me.txtKwaEngMyung)
        Me.pnlMain1.Controls.Add(Me.txtSKwamok)
        Me.pnlMain1.Controls.Add(Me.txtKwaMyung)
        Me.pnlMain1.Controls.Add(Me.cmbKwamok)
        Me.pnlMain1.Controls.Add(Me.LabelControl12)
        Me.pnlMain1.Controls.Add(Me.LabelControl13)
        Me.pnlMain1.Controls.Add(Me.LabelControl10)
        Me.pnlMain1.Controls.Add(Me.LabelControl11)
        Me.pnlMain1.Location = New System.Drawing.Point(-3, 575)
        Me.pnlMain1.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlMain1.Name = "pnlMain1"
        Me.pnlMain1.Size = New System.Drawing.Size(437, 157)
        Me.pnlMain1.TabIndex = 8
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl15.ImageOptions.Image = CType(resources.GetObject("LabelControl15.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl15.Location = New System.Drawing.Point(2, 126)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl15.TabIndex = 130
        Me.LabelControl15.Text = "확인코드"
        '
        'txtExtend
        '
        Me.txtExtend.Location = New System.Drawing.Point(102, 126)
        Me.txtExtend.Name = "txtExtend"
        Me.txtExtend.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtExtend.Properties.Appearance.Options.UseFont = True
        Me.txtExtend.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtExtend.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtExtend.Properties.AutoHeight = False
        Me.txtExtend.Size = New System.Drawing.Size(175, 22)
        Me.txtExtend.TabIndex = 137
        '
        'txtKwaEngMyung
        '
        Me.txtKwaEngMyung.Location = New System.Drawing.Point(102, 96)
        Me.txtKwaEngMyung.Name = "txtKwaEngMyung"
        Me.txtKwaEngMyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtKwaEngMyung.Properties.Appearance.Options.UseFont = True
        Me.txtKwaEngMyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKwaEngMyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtKwaEngMyung.Properties.AutoHeight = False
        Me.txtKwaEngMyung.Size = New System.Drawing.Size(175, 22)
        Me.txtKwaEngMyung.TabIndex = 136
        '
        'txtSKwamok
        '
        Me.txtSKwamok.Location = New System.Drawing.Point(102, 35)
        Me.txtSKwamok.Name = "txtSKwamok"
        Me.txtSKwamok.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtSKwamok.Properties.Appearance.Options.UseFont = True
        Me.txtSKwamok.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSKwamok.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSKwamok.Properties.AutoHeight = False
        Me.txtSKwamok.Size = New System.Drawing.Size(175, 22)
        Me.txtSKwamok.TabIndex = 135
        '
        'txtKwaMyung
        '
        Me.txtKwaMyung.Location = New System.Drawing.Point(102, 65)
        Me.txtKwaMyung.Name = "txtKwaMyung"
        Me.txtKwaMyung.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtKwaMyung.Properties.Appearance.Options.UseFont = True
        Me.txtKwaMyung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKwaMyung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtKwaMyung.Properties.AutoHeight = False
        Me.txtKwaMyung.Size = New System.Drawing.Size(175, 22)
        Me.txtKwaMyung.TabIndex = 134
        '
        'cmbKwamok
        '
        Me.cmbKwamok.Location = New System.Drawing.Point(102, 5)
        Me.cmbKwamok.Name = "cmbKwamok"
        Me.cmbKwamok.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKwamok.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbKwamok.Properties.AutoHeight = False
        Me.cmbKwamok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbKwamok.Size = New System.Drawing.Size(175, 23)
        Me.cmbKwamok.TabIndex = 133
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl12.ImageOptions.Image = CType(resources.GetObject("LabelControl12.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl12.Location = New System.Drawing.Point(2, 96)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl12.TabIndex = 129
        Me.LabelControl12.Text = "영문명칭"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl13.ImageOptions.Image = CType(resources.GetObject("LabelControl13.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl13.Location = New System.Drawing.Point(2, 65)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl13.TabIndex = 128
        Me.LabelControl13.Text = "명칭"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl10.ImageOptions.Image = CType(resources.GetObject("LabelControl10.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl10.Location = New System.Drawing.Point(2, 35)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl10.TabIndex = 127
        Me.LabelControl10.Text = "세부과목"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(2, 5)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl11.TabIndex = 126
        Me.LabelControl11.Text = "과목"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.chkCBAuto)
        Me.Panel13.Controls.Add(Me.KtCombo)
        Me.Panel13.Controls.Add(Me.TimePanel)
        Me.Panel13.Controls.Add(Me.LabelControl7)
        Me.Panel13.Controls.Add(Me.KtLabel)
        Me.Panel13.Location = New System.Drawing.Point(-3, 732)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "pnl13"
        Me.Panel13.Size = New System.Drawing.Size(437, 148)
        Me.Panel13.TabIndex = 5
        Me.Panel13.Visible = False
        '
        'chkCBAuto
        '
        Me.chkCBAuto.Location = New System.Drawing.Point(9, 119)
        Me.chkCBAuto.Name = "chkCBAuto"
        Me.chkCBAuto.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkCBAuto.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkCBAuto.Properties.Appearance.Options.UseFont = True
        Me.chkCBAuto.Properties.Appearance.Options.UseForeColor = True
        Me.chkCBAuto.Properties.AutoHeight = False
        Me.chkCBAuto.Properties.Caption = "처방 용법 자동 입력 등록"
        Me.chkCBAuto.Size = New System.Drawing.Size(182, 19)
        Me.chkCBAuto.TabIndex = 132
        '
        'KtCombo
        '
        Me.KtCombo.Location = New System.Drawing.Point(102, 4)
        Me.KtCombo.Name = "cmbKt"
        Me.KtCombo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KtCombo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.KtCombo.Properties.AutoHeight = False
        Me.KtCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KtCombo.Size = New System.Drawing.Size(176, 23)
        Me.KtCombo.TabIndex = 131
        '
        'TimePanel
        '
        Me.TimePanel.Appearance.BackColor = System.Drawing.Color.White
        Me.TimePanel.Appearance.BorderColor = System.Drawing.Color.Blue
        Me.TimePanel.Appearance.Options.UseBackColor = True
        Me.TimePanel.Appearance.Options.UseBorderColor = True
        Me.TimePanel.Controls.Add(Me.TypeMaskBox4)
        Me.TimePanel.Controls.Add(Me.TypeMaskBox3)
        Me.TimePanel.Controls.Add(Me.TypeMaskBox2)
        Me.TimePanel.Controls.Add(Me.TimeNightCheck)
        Me.TimePanel.Controls.Add(Me.TimeEveningCheck)
        Me.TimePanel.Controls.Add(Me.TimeAfternoonCheck)
        Me.TimePanel.Controls.Add(Me.TimeMorningCheck)
        Me.TimePanel.Controls.Add(Me.TypeMaskBox1)
        Me.TimePanel.Location = New System.Drawing.Point(12, 58)
        Me.TimePanel.LookAndFeel.SkinMaskColor = System.Drawing.Color.White
        Me.TimePanel.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.TimePanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TimePanel.Name = "pnlT"
        Me.TimePanel.Size = New System.Drawing.Size(383, 55)
        Me.TimePanel.TabIndex = 130
        '
        'TypeMaskBox4
        '
        Me.TypeMaskBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypeMaskBox4.Enabled = False
        Me.TypeMaskBox4.Location = New System.Drawing.Point(96, 29)
        Me.TypeMaskBox4.Mask = "##:##"
        Me.TypeMaskBox4.Name = "mtxtT4"
        Me.TypeMaskBox4.Size = New System.Drawing.Size(40, 21)
        Me.TypeMaskBox4.TabIndex = 129
        Me.TypeMaskBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TypeMaskBox3
        '
        Me.TypeMaskBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypeMaskBox3.Enabled = False
        Me.TypeMaskBox3.Location = New System.Drawing.Point(339, 4)
        Me.TypeMaskBox3.Mask = "##:##"
        Me.TypeMaskBox3.Name = "mtxtT3"
        Me.TypeMaskBox3.Size = New System.Drawing.Size(40, 21)
        Me.TypeMaskBox3.TabIndex = 128
        Me.TypeMaskBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TypeMaskBox2
        '
        Me.TypeMaskBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypeMaskBox2.Enabled = False
        Me.TypeMaskBox2.Location = New System.Drawing.Point(217, 4)
        Me.TypeMaskBox2.Mask = "##:##"
        Me.TypeMaskBox2.Name = "mtxtT2"
        Me.TypeMaskBox2.Size = New System.Drawing.Size(40, 21)
        Me.TypeMaskBox2.TabIndex = 127
        Me.TypeMaskBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimeNightCheck
        '
        Me.TimeNightCheck.Location = New System.Drawing.Point(3, 29)
        Me.TimeNightCheck.Name = "chkT4"
        Me.TimeNightCheck.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TimeNightCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeNightCheck.Properties.Appearance.Options.UseFont = True
        Me.TimeNightCheck.Properties.Appearance.Options.UseForeColor = True
        Me.TimeNightCheck.Properties.AutoHeight = False
        Me.TimeNightCheck.Properties.Caption = "취침전(T4)"
        Me.TimeNightCheck.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.TimeNightCheck.Size = New System.Drawing.Size(96, 19)
        Me.TimeNightCheck.TabIndex = 133
        '
        'TimeEveningCheck
        '
        Me.TimeEveningCheck.Location = New System.Drawing.Point(259, 4)
        Me.TimeEveningCheck.Name = "chkT3"
        Me.TimeEveningCheck.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TimeEveningCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeEveningCheck.Properties.Appearance.Options.UseFont = True
        Me.TimeEveningCheck.Properties.Appearance.Options.UseForeColor = True
        Me.TimeEveningCheck.Properties.AutoHeight = False
        Me.TimeEveningCheck.Properties.Caption = "저녁(T3)"
        Me.TimeEveningCheck.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.TimeEveningCheck.Size = New System.Drawing.Size(82, 19)
        Me.TimeEveningCheck.TabIndex = 132
        '
        'TimeAfternoonCheck
        '
        Me.TimeAfternoonCheck.Location = New System.Drawing.Point(138, 4)
        Me.TimeAfternoonCheck.Name = "chkT2"
        Me.TimeAfternoonCheck.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TimeAfternoonCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeAfternoonCheck.Properties.Appearance.Options.UseFont = True
        Me.TimeAfternoonCheck.Properties.Appearance.Options.UseForeColor = True
        Me.TimeAfternoonCheck.Properties.AutoHeight = False
        Me.TimeAfternoonCheck.Properties.Caption = "점심(T2)"
        Me.TimeAfternoonCheck.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.TimeAfternoonCheck.Size = New System.Drawing.Size(82, 19)
        Me.TimeAfternoonCheck.TabIndex = 131
        '
        'TimeMorningCheck
        '
        Me.TimeMorningCheck.Location = New System.Drawing.Point(3, 4)
        Me.TimeMorningCheck.Name = "chkT1"
        Me.TimeMorningCheck.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TimeMorningCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeMorningCheck.Properties.Appearance.Options.UseFont = True
        Me.TimeMorningCheck.Properties.Appearance.Options.UseForeColor = True
        Me.TimeMorningCheck.Properties.AutoHeight = False
        Me.TimeMorningCheck.Properties.Caption = "아침(T1)"
        Me.TimeMorningCheck.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.TimeMorningCheck.Size = New System.Drawing.Size(82, 19)
        Me.TimeMorningCheck.TabIndex = 130
        '
        'TypeMaskBox1
        '
        Me.TypeMaskBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypeMaskBox1.Enabled = False
        Me.TypeMaskBox1.Location = New System.Drawing.Point(96, 4)
        Me.TypeMaskBox1.Mask = "##:##"
        Me.TypeMaskBox1.Name = "mtxtT1"
        Me.TypeMaskBox1.Size = New System.Drawing.Size(40, 21)
        Me.TypeMaskBox1.TabIndex = 126
        Me.TypeMaskBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(2, 34)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl7.TabIndex = 125
        Me.LabelControl7.Text = "투약종류"
        '
        'KtLabel
        '
        Me.KtLabel.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.KtLabel.Appearance.Options.UseFont = True
        Me.KtLabel.Appearance.Options.UseTextOptions = True
        Me.KtLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KtLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.KtLabel.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.KtLabel.ImageOptions.Image = CType(resources.GetObject("lblKt.ImageOptions.Image"), System.Drawing.Image)
        Me.KtLabel.Location = New System.Drawing.Point(2, 4)
        Me.KtLabel.Name = "lblKt"
        Me.KtLabel.Size = New System.Drawing.Size(88, 23)
        Me.KtLabel.TabIndex = 124
        Me.KtLabel.Text = "투약구분"
        '
        'pnlNation
        '
        Me.pnlNation.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.pnlNation.Appearance.Options.UseBorderColor = True
        Me.pnlNation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlNation.Controls.Add(Me.txtEngName)
        Me.pnlNation.Controls.Add(Me.LabelControl14)
        Me.pnlNation.Location = New System.Drawing.Point(-3, 880)
        Me.pnlNation.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlNation.Name = "pnlNation"
        Me.pnlNation.Size = New System.Drawing.Size(437, 60)
        Me.pnlNation.TabIndex = 9
        Me.pnlNation.Visible = False
        '
        'txtEngName
        '
        Me.txtEngName.Location = New System.Drawing.Point(102, 7)
        Me.txtEngName.Name = "txtEngName"
        Me.txtEngName.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.txtEngName.Properties.Appearance.Options.UseFont = True
        Me.txtEngName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEngName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEngName.Properties.AutoHeight = False
        Me.txtEngName.Size = New System.Drawing.Size(246, 22)
        Me.txtEngName.TabIndex = 3
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(2, 7)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "영문명칭"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblinfo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(2, 938)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(430, 84)
        Me.GroupControl1.TabIndex = 321
        Me.GroupControl1.Text = "안내"
        '
        'lblinfo
        '
        Me.lblinfo.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblinfo.Appearance.Options.UseFont = True
        Me.lblinfo.Appearance.Options.UseTextOptions = True
        Me.lblinfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblinfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblinfo.Location = New System.Drawing.Point(2, 21)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(426, 61)
        Me.lblinfo.TabIndex = 306
        Me.lblinfo.Text = "구분을 먼저 선택 후, 좌측 목록을 DoubleClick 하세요."
        '
        'popCodeDel
        '
        Me.popCodeDel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdRightDelete)})
        Me.popCodeDel.Manager = Me.BarManager1
        Me.popCodeDel.Name = "popCodeDel"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(273, 38)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 1024)
        Me.Splitter1.TabIndex = 344
        Me.Splitter1.TabStop = False
        '
        'frm분류코드등록
        '
        Me.ClientSize = New System.Drawing.Size(712, 1062)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("frm분류코드등록.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frm분류코드등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "분류코드등록"
        Me.Text = "분류코드등록"
        CType(Me.BranchSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.txtSmyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBody.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.pnlMainTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMainTop.ResumeLayout(False)
        CType(Me.cmbGubun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel06.ResumeLayout(False)
        CType(Me.chkNotUsed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSebu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanjung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCodeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FormatPanel.ResumeLayout(False)
        CType(Me.txtNeyong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.McodePanel.ResumeLayout(False)
        CType(Me.cmbMcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccountPanel.ResumeLayout(False)
        CType(Me.txtAccName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain1.ResumeLayout(False)
        CType(Me.txtExtend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKwaEngMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSKwamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKwaMyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKwamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.chkCBAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KtCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimePanel.ResumeLayout(False)
        Me.TimePanel.PerformLayout()
        CType(Me.TimeNightCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEveningCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeAfternoonCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeMorningCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlNation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNation.ResumeLayout(False)
        CType(Me.txtEngName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.popCodeDel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
