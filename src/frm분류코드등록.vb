' Registers classification codes for either the standard ("br") or the alternate ("hbr") code
' table, as chosen by BranchTable before the form loads. Load checks access, builds the group
' combo from the matching kt or hkt rows, and then queries codes for the selected group. BrGubun
' and MainVisible both come from the combo text, so they change whenever the selected group
' changes. Overlay controls are repositioned whenever the spread grid resizes, scrolls sideways or
' changes column widths. SugaclassbasesQuery fills the grid from a repository and keeps each
' source record in the cell's Tag.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModels.Cs2002
Imports pelnodexVarSetup.clsVarSetup
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm분류코드등록
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblMcode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountPanel As System.Windows.Forms.Panel
    Friend WithEvents txtAccName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAccount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlMain1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExtend As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtKwaEngMyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtKwaMyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdRightDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents pnlMainTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents pnlNation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtEngName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNeyong As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkNotUsed As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' When True, Load skips the first CodeQuery so that the caller can drive the query itself.
    ''' </summary>
    Public OrderFormChk As Boolean = False
    Public BranchTable As String = "br" '/ call 하는 폼이 한방이면, 한방분류코드보유
    ''' <summary>
    ''' Becomes True only at the end of Load, after the combo is filled and the first query has run.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Friend ProgNm As String = "분류코드등록"


    ''' <summary>
    ''' Takes the first two characters of the trimmed combo text, so an item shown as "10 name"
    ''' gives "10".
    ''' </summary>
    Public ReadOnly Property BrGubun
        Get
            BrGubun = Strings.Left(Trim(cmbGubun.Text), 2)
        End Get
    End Property

    ''' <summary>
    ''' False only when group "10" is selected on the "br" table, and True in every other case,
    ''' including any "hbr" selection.
    ''' </summary>
    Private ReadOnly Property MainVisible As Boolean
        Get
            MainVisible = Not (BrGubun = "10" And BranchTable = "br")
        End Get
    End Property

    Private Sub frm분류코드등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The logged program name follows BranchTable, so it matches the title chosen in Load.
        Call LoginLogInsert_Out(LogAuto, CurrentUser, IIf(BranchTable = "hbr", "한방분류코드등록", "분류코드등록"))
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Height = 500
    End Sub

    ''' <summary>
    ''' Passed to the logout log entry when the form closes.
    ''' </summary>
    Friend LogAuto As Integer
    Private Sub frmBunryuCode_Load(sender As Object, e As EventArgs) Handles Me.Load
        If BranchTable = "br" Then
            Me.Text = ModKt.SetFormText("분류코드등록", CurrentUser.ID)
            ProgNm = "분류코드등록"
        Else
            Me.Text = ModKt.SetFormText("한방분류코드등록", CurrentUser.ID)
            ProgNm = "한방분류코드등록"
        End If

        ' If the access check fails, the form is disposed and the rest of Load is skipped.
        If Not AuthChk(CurrentUser, ProgNm, "s", True) Then Me.Dispose() : Return

        If Not WSREC.PassYn Then
            Me.Text = ProgNm
        End If

        SpreadSetCursor(Me)
        Call FocusHighLight(Me)
        Call ControlsLocation()

        ' Positioning has to be redone on each of these grid events, because each one moves the
        ' columns the overlay controls line up with.
        AddHandler BranchSpread.Resize, Sub(a As Object, b As EventArgs) ControlsLocation()
        AddHandler BranchSpread.LeftChange, Sub(a As Object, b As FarPoint.Win.Spread.LeftChangeEventArgs) ControlsLocation()
        AddHandler BranchSpread.ColumnWidthChanged, Sub(a As Object, b As FarPoint.Win.Spread.ColumnWidthChangedEventArgs) ControlsLocation()

        TableCreate(myCon, "", WSREC.DBDir, BranchTable)
        CheckBrCode()

        Call GubunSelected()

        ' Runs only after the combo is filled and a group is selected, so the query sees a valid
        ' group.
        If Not OrderFormChk Then Call CodeQuery("", False)

        FormLoadChk = True

        TimePanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat

        Call SetTextBoxesInFormToSelectAll(Me)
    End Sub

    Private Sub frm분류코드등록_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCode.Focus()
    End Sub


    Private Sub Splitter1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles Splitter1.SplitterMoved
        Splitter1.Focus()
    End Sub

    Private Sub CheckBrCode()

        Dim sql As String
        Dim dt As DataTable
        Dim curRow As DataRow
        Dim r As KtModel
        Dim Gubun, CodeGubun As String

        Gubun = ""

        CodeGubun = "kt"

        If BranchTable = "hbr" Then
            CodeGubun = "hkt"
        End If

        ' Reads from kt for "br" and from hkt for "hbr".
        sql = " SELECT * FROM " & CodeGubun

        ' These are string comparisons, so codes such as "2001" to "2099" match, and "2000" and
        ' "2100" do not.
        sql = sql & " WHERE kt_code > '2000' "
        sql = sql & " AND kt_code < '2100' "
        sql = sql & " ORDER BY kt_code ASC "

        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        Dim lmyung, sMyung As String
        With dt

            If .Rows.Count > 0 Then

                If pelnodexModCommon.modCommon.StrSame(cmbGubun.Text, "") Then
                    ' With an empty combo, the default group is characters 3 and 4 of the first
                    ' column of the first row, so "2010" gives "10".
                    Gubun = Mid(.Rows(0)(0), 3, 2)
                Else
                    Gubun = cmbGubun.GetValue
                End If

                For Each curRow In dt.Rows
                    r = New KtModel(curRow)
                    ' Each item's value is characters 3 and 4 of its code, and its text adds the
                    ' name, so "2015" named X shows as "15 X" with value "15".
                    sMyung = Mid$(r.code, 3, 2)
                    lmyung = sMyung & " " & r.myung
                    cmbGubun.AddItem(sMyung, lmyung)
                Next

            Else
                ' With no rows, the combo stays empty, and Gubun keeps "" for the SetValue below.
                pelnodexModCommon.modCommon.Msg("기타코드등록에 분류코드항목을 등록하세요.!!")

            End If

        End With

        dt = Nothing

        cmbGubun.SetValue(Gubun)

        ' The "br" table has three timing options and "hbr" has only the first two.
        If BranchTable = "br" Then
            KtCombo.AddItem("1  식    전")
            KtCombo.AddItem("2  식    후")
            KtCombo.AddItem("3  식    간")
        Else
            KtCombo.AddItem("1  식    전")
            KtCombo.AddItem("2  식    후")
        End If

    End Sub

    Private Function SugaclassbasesQuery() As Boolean
        Dim sheet As FarPoint.Win.Spread.SheetView = BranchSpread.ActiveSheet
        With sheet
            Dim idx As Integer = -1
            Dim r = SugaClassBaseRepository.Find("2", "00")

            ' If nothing is found, it returns False and leaves the sheet's existing rows as they
            ' are.
            If r.Count <= 0 Then
                Return False
            Else
                ' Rows are cleared only when there is data to replace them, and then one row is
                ' added for each record.
                .RowCount = 0

                For Each item In r
                    idx += 1
                    .RowCount += 1
                    CellX(sheet, idx, "코드").Value = item.SClass
                    CellX(sheet, idx, "명칭").Value = item.SClassName
                    ' Storing the whole record in the code cell's Tag lets later handlers get it
                    ' back without querying again.
                    CellX(sheet, idx, "코드").Tag = item
                Next

                Return True
            End If
        End With
    End Function

End Class
